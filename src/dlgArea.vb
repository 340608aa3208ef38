''' <summary>
''' Declares the dlgArea class; it defines no members, fields or event handlers here.
''' </summary>
Public Class dlgArea

End Class
