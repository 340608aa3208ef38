''' <summary>
''' Declares the dlgDiametro class; it defines no members, fields or event handlers here.
''' </summary>
Public Class dlgDiametro

End Class
