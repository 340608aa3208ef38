''' <summary>
''' The user's options: the automatic update check and its interval in days, and UserKsh (1
''' ignores the shadow effect: calc_ksh gives 1).
''' </summary>
Public Class frmOptions

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CheckBox1.Checked = My.Settings.AutomaticUpdateCheck
        NumericUpDown1.Value = My.Settings.AutomaticUpdateInterval
        CheckBox2.Checked = (My.Settings.UserKsh = 1)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.AutomaticUpdateCheck = CheckBox1.Checked
        My.Settings.AutomaticUpdateInterval = NumericUpDown1.Value
        My.Settings.UserKsh = If(CheckBox2.Checked, 1, 0)
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
