Public Class pUtilizador

    Public Function Open(ByVal FileName As String) As Boolean
        Return False
    End Function
End Class
