Public Class dlgTemperatura

End Class
