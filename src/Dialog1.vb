''' <summary>
''' Warning of pCompartimento when the floor area passes 500 m², the limit of the parametric fire
''' curves: Continue (OK) keeps the dimension, Cancel clears it. The buttons set the result.
''' </summary>
Public Class Dialog1

End Class
