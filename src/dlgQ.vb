Public Class dlgQ

End Class
