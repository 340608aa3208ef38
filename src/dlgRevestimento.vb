''' <summary>
''' Modal dialog whose OK and Cancel buttons record the user's choice twice, as the form's
''' DialogResult and in the shared _Geral.revInterpol flag, then close.
''' </summary>
Public Class dlgRevestimento

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' The flag is set before Close, so it already holds the choice when ShowDialog returns.
        _Geral.revInterpol = True
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        _Geral.revInterpol = False
        Me.Close()
    End Sub

End Class
