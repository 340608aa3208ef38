Public Class dlgEspessura

End Class
