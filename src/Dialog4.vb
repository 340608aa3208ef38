''' <summary>
''' A Yes/No question: the caller sets Label1 and the caption and reads the result of ShowDialog.
''' Yes_Button and No_Button close it with their DialogResult.
''' </summary>
Public Class Dialog4

    ''' <summary>
    ''' Closing the window answers No, as Esc does, so no caller takes it for Yes. Mono raises
    ''' this before it sets Cancel, .NET after.
    ''' </summary>
    Private Sub Dialog4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.Cancel Or Me.DialogResult = DialogResult.None Then Me.DialogResult = DialogResult.No
    End Sub
End Class
