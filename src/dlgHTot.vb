''' <summary>
''' Ends the dialog with a result for its caller: butNext only sets DialogResult to OK, which under
''' ShowDialog ends the modal loop, while Cancel_Button sets Cancel and closes explicitly.
''' </summary>
Public Class dlgHTot

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub butNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNext.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
