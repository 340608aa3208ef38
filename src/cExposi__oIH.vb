''' <summary>
''' Exposure of an I or H section: sides exposed (Option1 four, Option2 three), protection (Option3
''' none, Option4 contour, Option5 hollow encasement) and, for shear (Panel1), the section factor of
''' the web or flanges alone (RadioButton1, 2/t). Back as cExposiçãoC.
''' </summary>
Public Class cExposiçãoIH

    ''' <summary>
    ''' The picture follows the options: three-sided images for Option2, the "fraco" set for the
    ''' weak axis, as cExposiçãoSR.
    ''' </summary>
    Private Sub RefreshOptions()
        Dim nome As String = If(Option2.Checked, "_3", "_4")
        If Option3.Checked Then nome &= "s"
        If Option4.Checked Then nome &= "c"
        If Option5.Checked Then nome &= "cx"
        If opção5 OrElse (opção3 AndAlso calc_EsforçoTransverso.RadioButton2.Checked) Then nome &= "_fraco"
        Picture1.Image = My.Resources.ResourceManager.GetObject(nome)
    End Sub

    Private Sub Options_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged, Option2.CheckedChanged, Option3.CheckedChanged, Option4.CheckedChanged, Option5.CheckedChanged
        If sender.Checked Then
            sender.Font = New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            RefreshOptions()
        Else
            sender.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub

    Private Sub cExposiçãoIH_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The web or flanges alone only for shear of an open section (reiniciar hides it).
        If Visible And opção3 Then Panel1.Visible = True
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        protecção = False
        Me.Hide()
        For Each opção As RadioButton In New RadioButton() {Option1, Option2, Option3, Option4, Option5}
            opção.Enabled = True
        Next
        Option1.Checked = True
        Option3.Checked = True
        cExposiçãoC.Voltar()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' The web (or flanges) alone: the section factor 2/t and the results worded for that part.
        opção3a = Panel1.Visible And RadioButton1.Checked
        Navigation.OnlyWeb = opção3a
        Navigation.OnlyWebText = If(calc_EsforçoTransverso.RadioButton1.Checked, "web has", "flanges have")
        If Option1.Checked Then Seguir(Me, 2, Option3, Option4, Option5, ptEn(", exposto ao fogo nos quatro lados", ", exposed to fire on all sides"))
        If Option2.Checked Then Seguir(Me, 2, Option3, Option4, Option5, ptEn(", exposto ao fogo em três lados", ", exposed to fire on three sides"))
    End Sub

    ''' <summary>
    ''' Next of the exposure forms with the three protections (none, contour, hollow encasement):
    ''' the k1 check, Curvas.Label3 (protection and the sides' text), then Curvas or the protection.
    ''' </summary>
    Friend Shared Sub Seguir(ByVal janela As Form, ByVal exposição As Byte, ByVal nenhuma As RadioButton, ByVal contorno As RadioButton, ByVal caixão As RadioButton, ByVal lados As String)
        If Not cExposiçãoC.K1Confirmado(nenhuma.Checked) Then Exit Sub
        mensagem = ""
        If Not (nenhuma.Checked Or contorno.Checked Or caixão.Checked) Then
            mensagem = ptEn("Escolha um tipo de protecção!", "Please choose a section protection!")
            MsgBox(mensagem, vbExclamation, titulo)
            Exit Sub
        End If
        If nenhuma.Checked Then Curvas.Label3.Text = ptEn("Perfil sem revestimento", "Unprotected profile") & lados
        If contorno.Checked Then Curvas.Label3.Text = ptEn("Perfil com revestimento no contorno", "Profile with contour encasement") & lados
        If caixão.Checked Then Curvas.Label3.Text = ptEn("Perfil com revestimento em caixão", "Profile with hollow encasement") & lados
        If Not cExposiçãoC.Proteger(Not nenhuma.Checked) Then Exit Sub
        cExposição = exposição
        Navigation.ExpositionForm = janela
        janela.Hide()
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        relatorio4()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
