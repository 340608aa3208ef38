''' <summary>
''' Declares the dlgQ2 class; it defines no members, fields or event handlers here.
''' </summary>
Public Class dlgQ2

End Class
