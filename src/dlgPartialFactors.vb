''' <summary>
''' The partial factors γM0 and γM,fi for carbon and stainless steel. calcfy reloads them from the
''' saved settings before every calculation, so OK saves them there.
''' </summary>
Public Class dlgPartialFactors

    Private Sub dlgPartialFactors_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtGamaM0CarbonSteel.Text = My.Settings.UserGamaM0
        txtGamaMfiCarbonSteel.Text = My.Settings.UserGamaMfi
        txtGamaM0StainlessSteel.Text = My.Settings.UserGamaM0SS
        txtGamaMfiStainlessSteel.Text = My.Settings.UserGamaMfiSS
    End Sub

    ''' <summary>
    ''' Every factor must be a positive number (a decimal comma is taken as a point); otherwise the
    ''' dialog stays open on the first wrong box.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        For Each txt As TextBox In New TextBox() {txtGamaM0CarbonSteel, txtGamaMfiCarbonSteel, txtGamaM0StainlessSteel, txtGamaMfiStainlessSteel}
            txt.Text = txt.Text.Replace(",", ".")
            If Not IsNumeric(txt.Text) OrElse Val(txt.Text) <= 0 Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a positive number!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                txt.Focus()
                Exit Sub
            End If
        Next
        My.Settings.UserGamaM0 = txtGamaM0CarbonSteel.Text
        My.Settings.UserGamaMfi = txtGamaMfiCarbonSteel.Text
        My.Settings.UserGamaM0SS = txtGamaM0StainlessSteel.Text
        My.Settings.UserGamaMfiSS = txtGamaMfiStainlessSteel.Text
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
