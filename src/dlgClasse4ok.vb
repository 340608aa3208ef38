''' <summary>
''' A Class 4 cross-section: OK ("Continue") goes on with a critical temperature of 350 ºC,
''' Cancel ("Stop") ends the calculation (the callers then set mensagem = "0").
''' </summary>
Public Class dlgClasse4ok

End Class
