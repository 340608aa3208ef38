''' <summary>
''' The adaptation factors k1 (non-uniform temperature across the section) and k2 (along the
''' beam). The form that opens it hides itself; OK sets k1 and k2, writes them on that form and
''' shows it again.
''' </summary>
Public Class k1k2

    ''' <summary>
    ''' The opening form, from the flags its job sets: calc_FlexãoEsfTransverso (opçãoB, which
    ''' also sets opção4), calc_Flexão (opção4/opção5), calc_FlexãoVC (opção4b) or
    ''' calc_FlexãoVC_semtransverso (opção4c).
    ''' </summary>
    Private Function Chamador() As Form
        If opçãoB Then Return calc_FlexãoEsfTransverso
        If opção4 Or opção5 Then Return calc_Flexão
        If opção4b Then Return calc_FlexãoVC
        Return calc_FlexãoVC_semtransverso
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ValorK1_1.Checked Then k1 = 1.0
        If ValorK1_07.Checked Then k1 = 0.7
        If ValorK1_085.Checked Then k1 = 0.85
        If RadioButton4.Checked Then k2 = 0.85 Else k2 = 1.0

        ' The continuous beams show k2 as "span/support".
        If opçãoB Then
            calc_FlexãoEsfTransverso.Label30.Text = FormatarNum(k1, 2)
            calc_FlexãoEsfTransverso.Label31.Text = FormatarNum(k2, 2)
        ElseIf opção4 Or opção5 Then
            calc_Flexão.lblK1.Text = FormatarNum(k1, 2)
            calc_Flexão.lblK2.Text = FormatarNum(k2, 2)
        ElseIf opção4b Then
            calc_FlexãoVC.Label30.Text = FormatarNum(k1, 2)
            calc_FlexãoVC.Label31.Text = "1.0/" & FormatarNum(k2, 2)
        Else
            calc_FlexãoVC_semtransverso.Label30.Text = FormatarNum(k1, 2)
            calc_FlexãoVC_semtransverso.Label31.Text = "1.0/" & FormatarNum(k2, 2)
        End If
        Voltar()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Voltar()
    End Sub

    Private Sub k1k2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The default instance is kept; closing it by hand goes back like Cancel.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Voltar()
    End Sub

    Private Sub Voltar()
        Me.Hide()
        Chamador.Show()
        Chamador.BringToFront()
    End Sub
End Class
