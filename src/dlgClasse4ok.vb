Public Class dlgClasse4ok

End Class
