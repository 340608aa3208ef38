''' <summary>
''' Lateral load only: a point load F at mid-span (RadioButton1, kN) or a distributed load q
''' (RadioButton2, kN/m) in TextBox1, over the member length TextBox3 (mm, set and locked by
''' calc_FlexãoComposta).
''' </summary>
Public Class frmMomCargLat

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If SemCarga(TextBox1) Then Exit Sub
        Me.Hide()
        If RadioButton1.Checked Then
            frmDiagMomentos.Definir(0, 0, 1, Val(TextBox1.Text), Val(TextBox3.Text) / 1000, DiagramaMomentosY_tipo.Pontual)
        Else
            frmDiagMomentos.Definir(0, 0, 2, Val(TextBox1.Text), Val(TextBox3.Text) / 1000, DiagramaMomentosY_tipo.Distribuida)
        End If
    End Sub

    ''' <summary>
    ''' True, after a message, when the load box holds no load (also for frmMomCLatExtr).
    ''' </summary>
    Friend Shared Function SemCarga(ByVal caixa As TextBox) As Boolean
        If Val(caixa.Text) <> 0 Then Return False
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a carga!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter load!"
        MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        Return True
    End Function

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        MostrarCarga(RadioButton1.Checked, Label1, Label2, PictureBox1)
    End Sub

    ''' <summary>
    ''' Symbol, unit and picture of the load: F in kN for a point load, q in kN/m for a distributed
    ''' one (also for frmMomCLatExtr).
    ''' </summary>
    Friend Shared Sub MostrarCarga(ByVal pontual As Boolean, ByVal simbolo As Label, ByVal unidade As Label, ByVal figura As PictureBox)
        simbolo.Text = If(pontual, "F =", "q =")
        unidade.Text = If(pontual, "kN", "kN/m")
        figura.Image = If(pontual, My.Resources.MomLatCargaConc, My.Resources.MomLatCargaDist)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click, Me.FormClosing
        frmDiagMomentos.Reabrir(Me, e)
    End Sub

End Class
