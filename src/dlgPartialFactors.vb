Public Class dlgPartialFactors

End Class
