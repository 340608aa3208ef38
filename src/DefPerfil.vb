Public Class DefPerfil

End Class
