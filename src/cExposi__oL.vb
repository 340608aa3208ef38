''' <summary>
''' Exposure of an angle: protection (Option3 none, Option4 contour, Option5 hollow encasement).
''' Back as cExposiçãoC, Next as cExposiçãoIH.Seguir.
''' </summary>
Public Class cExposiçãoL

    Private Sub Options_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option3.CheckedChanged, Option4.CheckedChanged, Option5.CheckedChanged
        ' Both the newly checked and the newly unchecked button raise this event, so the bold font
        ' follows the selection and only the checked one changes the picture.
        If sender.Checked Then
            sender.Font = New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            If Option3.Checked Then Picture1.Image = My.Resources._4s_L
            If Option4.Checked Then Picture1.Image = My.Resources._4c_L
            If Option5.Checked Then Picture1.Image = My.Resources._4cx_L
        Else
            sender.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        protecção = False
        Me.Hide()
        ' Option3 is checked again so the form reopens with no protection, in line with protecção
        ' being reset above.
        Option3.Checked = True
        cExposiçãoC.Voltar()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' Passes exposure code 3 and an empty sides text, so Curvas.Label3 holds only the
        ' protection wording. Seguir returns early and leaves this form open when k1 is not
        ' confirmed or no protection is chosen.
        cExposiçãoIH.Seguir(Me, 3, Option3, Option4, Option5, "")
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        relatorio4()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
