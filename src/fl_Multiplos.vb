Public Class fl_Multiplos

    Public Sub UpdateInfo()
    End Sub
End Class
