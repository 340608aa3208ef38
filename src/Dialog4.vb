''' <summary>
''' A Yes/No question: the caller sets Label1 and the caption and reads the result of ShowDialog.
''' Yes_Button and No_Button close it with their DialogResult.
''' </summary>
Public Class Dialog4

End Class
