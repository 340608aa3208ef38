''' <summary>
''' An empty class: it declares no fields, methods or event handlers of its own.
''' </summary>
Public Class pbGráfico

End Class
