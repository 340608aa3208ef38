''' <summary>
''' Warning before a localised fire beyond the limits of EN 1991-1-2, Annex C; the callers stop only
''' on Cancel. dlgQ2, dlgArea and dlgDiametro are the same dialog with their own text.
''' </summary>
Public Class dlgQ

End Class
