Public Class Revestimento

    Public ReadOnly Property IsLoaded() As Boolean
        Get
            Return Created
        End Get
    End Property

    Public Sub ActualizarLista()
    End Sub
End Class
