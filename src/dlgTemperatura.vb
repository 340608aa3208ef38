''' <summary>
''' Chooses how ky,θ and the critical temperature of carbon steel are evaluated: kfy_calc 0 is the
''' interpolation in table 3.1, 1 is expression (4.22). Splash reads the choice from the settings
''' at every start.
''' </summary>
Public Class dlgTemperatura

    Private Sub dlgTemperatura_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        RadioButton1.Checked = (kfy_calc = 0)
        RadioButton2.Checked = (kfy_calc = 1)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        kfy_calc = If(RadioButton2.Checked, 1, 0)
        My.Settings.HowToEvaluateTemperature = kfy_calc
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
