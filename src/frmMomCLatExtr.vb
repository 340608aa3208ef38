''' <summary>
''' End moments M1 (TextBox1) and M2 (TextBox2) in kNm plus a lateral load in TextBox4: a point
''' load F at mid-span (RadioButton1, kN) or a distributed load q (RadioButton2, kN/m), over the
''' member length TextBox7 (mm, set and locked by calc_FlexãoComposta).
''' </summary>
Public Class frmMomCLatExtr

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If frmMomCargLat.SemCarga(TextBox4) Then Exit Sub
        Me.Hide()
        If RadioButton1.Checked Then
            frmDiagMomentos.Definir(Val(TextBox1.Text), Val(TextBox2.Text), 1, Val(TextBox4.Text), Val(TextBox7.Text) / 1000, DiagramaMomentosY_tipo.Pontual_CLat_Ext)
        Else
            frmDiagMomentos.Definir(Val(TextBox1.Text), Val(TextBox2.Text), 2, Val(TextBox4.Text), Val(TextBox7.Text) / 1000, DiagramaMomentosY_tipo.Distribuida_CLat_Ext)
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        frmMomCargLat.MostrarCarga(RadioButton1.Checked, Label1, Label2, PictureBox1)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click, Me.FormClosing
        frmDiagMomentos.Reabrir(Me, e)
    End Sub

End Class
