''' <summary>
''' Thermal analysis only (MenuInicial RadioButton8: temperature after a time, opção7; RadioButton9:
''' time to reach a temperature, opção8). Text1 is the time [min] or the temperature [ºC]; Frame1
''' (hidden for the compartment only) the section from the catalogue, "Other" (DefPerfil) or, as
''' entry 13, a section factor typed in Text2 [1/m], and carbon (RadioButton1) or stainless steel.
''' </summary>
Public Class Form10

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregarListas()
        Combo1.Items.Add(ptEn("Factor de massividade", "Section factor"))
    End Sub

    ''' <summary>
    ''' Entry 13 is the typed section factor: Text2 in place of the section list.
    ''' </summary>
    Protected Overrides Sub Combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim factor As Boolean = (Combo1.SelectedIndex = 13)
        Label4.Visible = factor
        Text2.Visible = factor
        Label3.Visible = factor
        If factor Then Combo2.Visible = False Else MyBase.Combo1_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        If Not CheckValues() Then Exit Sub
        mensagem = ""
        If opção7 Then LerTempo(Text1) Else LerTemperatura(Text1)
        calctemp = opção7
        calctempo = opção8

        ' The section is read even for the compartment only, whose routines heat a steel member too.
        perfil = Combo1.Text
        If Combo1.SelectedIndex >= 12 Then secção = Combo1.Text
        defMassividade = Not Navigation.HasCompartmentOnly And Combo1.SelectedIndex = 13
        If defMassividade Then
            ' A typed section factor is a user section ("Other") for calc_ksh.
            perfil = Combo1.Items(12)
            If Val(Text2.Text) <= 0 Then mensagem = ptEn("Introduza o factor de massividade!", "Please enter the section factor!")
        ElseIf Not Navigation.HasCompartmentOnly And demo And secção <> "HE 140 B" Then
            mensagem = ptEn("Versão de demonstração. Admite somente HEB 140!", "Demo version. Only HEB 140 allowed!")
        End If
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            mensagem = ""
            Exit Sub
        End If
        If RadioButton1.Checked Then ActualTipoAco = enumTiposAco.Carbono Else ActualTipoAco = enumTiposAco.InoxidavelCold

        Me.Hide()
        If Navigation.HasCompartmentOnly Or defMassividade Then
            protecção = False
            Curvas.Command6.Enabled = False
            Curvas.Frame2.Visible = defMassividade
            Curvas.Frame4.Visible = defMassividade
            Curvas.Command6.Visible = defMassividade
            Curvas.Label3.Text = ptEn("Perfil sem revestimento, factor de massividade " & Text2.Text & " m-1", "Unprotected profile, section factor " & Text2.Text & " m-1")
            Curvas.Label4.Text = ptEn("Sem material de protecção", "No protection material")
            Curvas.Show()
            Curvas.BringToFront()
            Exit Sub
        End If

        ' The exposure form of the shape, as revTemperatura goes back to it.
        Dim exposição As Form = cExposiçãoIH
        Dim outro As String = Combo1.Items(12)
        If perfil = "CHS" Or (perfil = outro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton5.Checked)) Then
            exposição = cExposiçãoC
        ElseIf perfil = "SHS" Or perfil = "RHS" Or (perfil = outro And (DefPerfil.RadioButton2.Checked Or DefPerfil.RadioButton4.Checked)) Then
            exposição = cExposiçãoSR
        ElseIf perfil = "L" Then
            exposição = cExposiçãoL
        End If
        exposição.Show()
        exposição.BringToFront()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
