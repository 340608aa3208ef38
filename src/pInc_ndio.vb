Public Class pIncêndio

    Public Sub LoadMe(Optional ByVal MakeChanges As Boolean = False)
    End Sub
End Class
