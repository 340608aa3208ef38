''' <summary>
''' End moments M1 (TextBox1) and M2 (TextBox2), in kNm, varying linearly along the member.
''' </summary>
Public Class frmMomExt

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only both end moments at zero are refused, so a single zero end moment is accepted.
        If Val(TextBox1.Text) = 0 And Val(TextBox2.Text) = 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza os momentos nas extremidades!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter the end moments!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If
        Me.Hide()
        ' With tipo 0, Definir uses no load or length, so betaM is 1.8 - 0.7·psi; for example, M1
        ' = 10 and M2 = -5 give psi = -0.5 and betaM = 2.15.
        frmDiagMomentos.Definir(Val(TextBox1.Text), Val(TextBox2.Text), 0, 0, 1, DiagramaMomentosY_tipo.MomExt)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click, Me.FormClosing
        frmDiagMomentos.Reabrir(Me, e)
    End Sub

End Class
