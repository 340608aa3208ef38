''' <summary>
''' Also empty: its body declares no fields, methods or event handlers at all.
''' </summary>
Public Class pbResultados

End Class
