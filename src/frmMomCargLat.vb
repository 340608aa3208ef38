''' <summary>
''' Lateral load only: a point load F at mid-span (RadioButton1, kN) or a distributed load q
''' (RadioButton2, kN/m) in TextBox1, over the member length TextBox3 (mm, set and locked by
''' calc_FlexãoComposta).
''' </summary>
Public Class frmMomCargLat

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Val(TextBox1.Text) = 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a carga!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter load!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If
        Me.Hide()
        If RadioButton1.Checked Then
            frmDiagMomentos.Definir(0, 0, 1, Val(TextBox1.Text), Val(TextBox3.Text) / 1000, DiagramaMomentosY_tipo.Pontual)
        Else
            frmDiagMomentos.Definir(0, 0, 2, Val(TextBox1.Text), Val(TextBox3.Text) / 1000, DiagramaMomentosY_tipo.Distribuida)
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Label1.Text = If(RadioButton1.Checked, "F =", "q =")
        Label2.Text = If(RadioButton1.Checked, "kN", "kN/m")
        PictureBox1.Image = If(RadioButton1.Checked, My.Resources.MomLatCargaConc, My.Resources.MomLatCargaDist)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click, Me.FormClosing
        frmDiagMomentos.Reabrir(Me, e)
    End Sub

End Class
