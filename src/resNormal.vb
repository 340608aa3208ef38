Public Class resNormal

    Public Sub Actualizar(Optional ByVal Relatorio As Boolean = False)
    End Sub
End Class
