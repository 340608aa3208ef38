' Runs a fire-design check of a steel member under axial compression and bending, in one of three
' modes picked by radio buttons: compute a critical temperature, check at a given temperature, or
' record a given critical time. Command3_Click validates the form, derives the buckling lengths,
' the design axial load and the section class, and then either finds the critical temperature
' itself, calls VerificarTemperatura, or opens an exposure form. Both methods share form-level
' state such as mensagem, classe, temperatura_critica, the momdef flags and the _desc_ fields that
' record the governing position. A message left in mensagem by any callee stops the flow. Results
' go into the default instances of the result forms, which are then shown.
Imports System.Math
Partial Public Class calc_FlexãoComposta
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the inputs and then branches on the mode. RadioButton5 or RadioButton6 compute the
    ''' critical temperature here. RadioButton7 checks at the entered temperature through
    ''' VerificarTemperatura. RadioButton8 stores the entered time and opens an exposure form. The
    ''' form hides itself only if the chosen branch ends without an early Exit Sub.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click

        ' The moment flags are saved before a "none" axis clears them, so the diagrams the user
        ' defined can be restored later; backup_momdef_next marks that a saved copy is waiting.
        backup_momdef_y = momdef_y
        backup_momdef_z = momdef_z
        backup_momdef_next = True

        ' An axis set to "none" (compared case-insensitively) counts as having no bending diagram
        ' for this run.
        If butMajorAxis.Text.ToLower = "none" Then
            momdef_y = False
        End If
        If butMinorAxis.Text.ToLower = "none" Then
            momdef_z = False
        End If

        If CheckValues() = False Then Exit Sub

        ' Each failing check below overwrites mensagem, so only the last failing check in this
        ' order is shown. For example, an empty temperature first sets the below-20 message,
        ' because Val of empty text is 0, and that message is then replaced by the request to
        ' enter a temperature.
        mensagem = ""
        ' Fields that read as zero are blanked, so the checks below, which test for empty text,
        ' treat a zero entry as missing. Val also returns 0 for non-numeric text, so such text is
        ' blanked as well.
        If Val(txtBuckZ.Text) = 0 Then : txtBuckZ.Text = "" : End If
        If Val(txtBuckY.Text) = 0 Then : txtBuckY.Text = "" : End If
        If Val(TextBox3.Text) = 0 Then : TextBox3.Text = "" : End If
        If Val(TextBox4.Text) = 0 Then : TextBox4.Text = "" : End If
        If Val(TextBox5.Text) = 0 Then : TextBox5.Text = "" : End If
        If Val(txtEncLatL.Text) = 0 Then : txtEncLatL.Text = "" : End If
        If Val(Text2.Text) = 0 Then : Text2.Text = "" : End If
        If Val(Text3.Text) = 0 Then : Text3.Text = "" : End If

        ' When lateral torsional buckling is selected, a critical moment is required. The message
        ' depends on UserMustDefineMcr and on whether the Mcr field is visible.
        If RadioButton1.Checked = True Then
            If EncLat = False Or Val(txtMcr.Text) = 0 Or txtMcr.Visible = False Then
                If UserMustDefineMcr = False Then
                    If txtMcr.Visible = True Then
                        mensagem = T("Please define the value of the elastic critical moment!")
                    Else
                        mensagem = T("Please define loading for lateral torsional buckling verification!")
                    End If
                Else
                    mensagem = T("Please define the value of the elastic critical moment or choose not to allow lateral torsional buckling verification!")
                End If
            End If

            If txtEncLatL.Text = "" Then
                mensagem = T("Please enter a length between lateral restraints!")
            End If

            ' calcEncLat runs with the restraint length scaled by 1/10, like the other lengths. It
            ' runs when ComboExperiencia is at index 1 and no message is pending, or at index 3
            ' even with a message pending.
            If (mensagem = "" And encLateral.ComboExperiencia.SelectedIndex = 1) Or encLateral.ComboExperiencia.SelectedIndex = 3 Then
                calcEncLat(Val(txtEncLatL.Text) / 10)
            End If
        End If

        If momdef_y = False And momdef_z = False Then
            mensagem = T("Please define the bending diagrams!")
        End If

        If TextBox3.Text = "" Then
            mensagem = T("Please enter an axial compression load!")
        End If

        ' Option2 needs the z data, Option1 needs the y data, and Option3 needs both. Each
        ' selected axis needs a buckling coefficient and a system length.
        If Option2.Checked = True Or Option3.Checked = True Then

            If txtBuckZ.Text = "" Then
                mensagem = T("Please enter a buckling coefficient about z - z axis!")
            End If
            If TextBox5.Text = "" Then
                mensagem = T("Please enter system length Lz!")
            End If

        End If
        If Option1.Checked = True Or Option3.Checked = True Then

            If txtBuckY.Text = "" Then
                mensagem = T("Please enter a buckling coefficient about y - y axis!")
            End If
            If TextBox4.Text = "" Then
                mensagem = T("Please enter system length Ly!")
            End If

        End If

        ' The effective length factor must be at least 0.5, and focus moves to the failing field.
        ' If both factors fail, the z message wins because it is set last.
        If (Option1.Checked = True Or Option3.Checked = True) And Val(txtBuckY.Text) < 0.5 Then
            mensagem = T("The effective length factor ly,fi/L cannot be less than 0.5.")
            txtBuckY.Focus()
        End If

        If (Option2.Checked = True Or Option3.Checked = True) And Val(txtBuckZ.Text) < 0.5 Then
            mensagem = T("The effective length factor lz,fi/L cannot be less than 0.5.")
            txtBuckZ.Focus()
        End If

        ' Accepted temperatures are 20 ≤ T < 1200. A zero entry was blanked earlier, so it gets
        ' the empty-field message instead.
        If RadioButton7.Checked = True Then

            If Val(Text2.Text) < 20 Then
                mensagem = T("Temperature must be equal or greater than 20ºC!")
            End If
            If Val(Text2.Text) >= 1200 Then
                mensagem = T("Temperature must be lower than 1200ºC!")
            End If
            If Text2.Text = "" Then
                mensagem = T("Please enter a temperature!")
            End If

        End If

        ' Times above 240 minutes are rejected. Zero was blanked earlier and gets the empty-field
        ' message.
        If RadioButton8.Checked = True Then

            If Val(Text3.Text) > 240 Then
                mensagem = T("The maximum time for analysis is 240 minutes!")
            End If
            If Text3.Text = "" Then
                mensagem = T("Please enter a critical time!")
            End If

        End If

        If demo = True And secção <> "HE 140 B" Then
            mensagem = T("Demo version. Only HEB 140 allowed!")
        End If

        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        Dim tipoPerfil As Short
        Dim respon As Boolean
        Dim resposta As DialogResult
        Dim F As Double
        Dim perfil6 As String
        Dim perfil8 As String
        Dim i, d, temp_critica As Double
        Dim M As Double
        Dim result As ResultadosFlexãoComposta
        Dim textCrit_y_T As String()
        Dim ccLabel As ccLabelUserControl.ccLabel

        ' Lengths from the text boxes are scaled by 1/10. Positions along the member later run
        ' from 0 to ly/100.
        ly = Val(TextBox4.Text) / 10
        lz = Val(TextBox5.Text) / 10
        opção6 = True
        perfil = Combo1.Text
        tipo_aço = Combo3.SelectedIndex

        ' fy is looked up from the larger of tf and tw. A False result stops the run. A message
        ' that calcfy leaves in mensagem is shown through Dialog2, and only OK lets the
        ' calculation continue.
        If tf > tw Then
            respon = calcfy(tf, False)
        Else
            respon = calcfy(tw, False)
        End If

        If respon = False Then
            Exit Sub
        End If

        If mensagem <> "" Then
            resposta = Dialog2.ShowDialog()
            If resposta = DialogResult.OK Then
                mensagem = ""
            Else
                Exit Sub
            End If
        End If

        ' Index 12 is the user-defined profile. Its name comes from the combo text, and its
        ' tipoPerfil comes from the DefPerfil buttons (1, 10 or 9) instead of from the list index.
        If Combo1.SelectedIndex = 12 Then
            secção = Combo1.Text
        End If

        ' When the user must supply Mcr, betaMLT takes the value of betaMy.
        If EncLat = True Then
            If UserMustDefineMcr = True Then
                betaMLT = betaMy
            End If
        End If

        ' A buckling length is the coefficient times the system length, on the same 1/10 scale.
        ' For example, coefficient 0.7 and 3000 give lfiy = 210.
        lfiy = Val(txtBuckY.Text) * Val(TextBox4.Text) / 10
        lfiz = Val(txtBuckZ.Text) * Val(TextBox5.Text) / 10
        lficontr = Val(txtEncLatL.Text) / 10
        NfiEd = Val(TextBox3.Text)

        calctempo = True
        calctemp = False

        ' The section name is cut to its first 21 characters and trimmed before it is displayed.
        secção = Strings.Left(secção, 21).Trim

        If Combo1.SelectedIndex = 12 Then
            If DefPerfil.RadioButton1.Checked = True Then
                tipoPerfil = 1
            End If
            If DefPerfil.RadioButton2.Checked = True Then
                tipoPerfil = 10
            End If
            If DefPerfil.RadioButton3.Checked = True Then
                tipoPerfil = 9
            End If
        Else
            tipoPerfil = Combo1.SelectedIndex
        End If

        If tipoPerfil <= 8 Then
            Navigation.isProfileI = True
        Else
            Navigation.isProfileI = False
        End If

        ' The class comes from the axes that carry bending; with both axes, the higher class
        ' governs (2 about y and 3 about z give 3). Str puts a leading space before positive
        ' numbers, and Trim removes it. The earlier bending-diagram check ensures that one of
        ' these three cases applies.
        If momdef_y = True And momdef_z = False Then
            classe = Str(classeNMy(NfiEd, tipoPerfil)).Trim
        End If

        If momdef_z = True And momdef_y = False Then
            classe = Str(classeNMz(NfiEd, tipoPerfil)).Trim
        End If

        If momdef_y = True And momdef_z = True Then
            classe = Str(Max(classeNMy(NfiEd, tipoPerfil), classeNMz(NfiEd, tipoPerfil))).Trim
        End If

        res_label9 = False

        res_label5 = False

        ResultadosFlexãoComposta.Label5.Visible = False
        ResultadosFlexãoComposta.Label10.Visible = False

        ResultadosFlexãoComposta.lblProfile.Text = secção & " (Class"

        ' In Portuguese the label reads "Classe", so an "e" is appended to the shared prefix.
        If My.Settings.UserLanguagePreference = "pt" Then
            ResultadosFlexãoComposta.lblProfile.Text &= "e"
        End If

        ResultadosFlexãoComposta.lblProfile.Text &= " " & classe & ")"

        ResultadosFlexãoComposta.lblElement.Visible = True
        ResultadosFlexãoComposta.lblCrossSection.Visible = True
        ResultadosFlexãoComposta.lblCriticalTemperature.Visible = True

        resFlexãoComposta.Label10.Visible = False
        resFlexãoComposta.Label11.Visible = False
        ' Label11 holds the y,θ subscript, which VerificarTemperatura places beside the k in
        ' Label10.
        resFlexãoComposta.Label11.Text = "y,θ"

        ' Select Case True runs the first case whose condition is True, so the mode follows from
        ' which radio button is checked.
        Select Case True
            Case RadioButton5.Checked Or RadioButton6.Checked
                'se a encurvadura é condicionante a temperatura crítica deve ser dada pelo menor valor que verifique a verificação da resistencia á encurvadura.
                'se a resistencia da secção é condicionante a temperatura crítica deve ser dada pelo valor que equivale á tempertaura ne que a resis. da sec=encurv.

                'encurvadura:
                d = temp_crit_NM(Val(classe))

                ' A failure in temp_crit_NM shows up in mensagem, and the run stops here without a
                ' message box.
                If mensagem <> "" Then
                    Exit Sub
                End If

                'resistencia da sec:

                If classe = 4 Then
                    ' A class 4 section gets a fixed 350 for the buckling, section and final
                    ' critical temperatures.
                    d = 350
                    M = 350
                    temperatura_critica = 350
                Else


                    ' With bending about both axes and ly equal to lz, the section check is
                    ' repeated along the member, using the two moments CalcularMomento gives at
                    ' each position.
                    If momdef_y = True And momdef_z = True Then
                        If ly = lz Then

                            ' 9999 is a starting value that the first lower result replaces.
                            temp_critica = 9999


                            ' Positions step by 1% of the length, e.g. ly = 300 gives L = 3 and
                            ' steps of 0.03. Accumulated floating-point steps can end the loop
                            ' just short of L, so the end point is evaluated separately below.
                            For i = 0 To ly / 100 Step 0.01 * (ly / 100)
                                F = temp_FT(Val(classe), NfiEd, CalcularMomento(i, True), CalcularMomento(i, False))
                                ' A message from temp_FT stops the run and records the position
                                ' and moments that raised it in the _desc_ fields.
                                If mensagem <> "" Then
                                    _desc_My = CalcularMomento(i, True)
                                    _desc_Mz = CalcularMomento(i, False)
                                    _desc_x = i
                                    Exit Sub
                                End If

                                ' The lowest temperature so far and its position and moments are
                                ' kept. Ties keep the earlier position because the test is strict.
                                If F < temp_critica Then
                                    _desc_My = CalcularMomento(i, True)
                                    _desc_Mz = CalcularMomento(i, False)
                                    _desc_x = i
                                    temp_critica = F
                                End If
                            Next

                            F = temp_FT(Val(classe), NfiEd, CalcularMomento(ly / 100, True), CalcularMomento(ly / 100, False))
                            If mensagem <> "" Then
                                _desc_My = CalcularMomento(ly / 100, True)
                                _desc_Mz = CalcularMomento(ly / 100, False)
                                _desc_x = ly / 100
                                Exit Sub
                            End If

                            If F < temp_critica Then
                                _desc_My = CalcularMomento(ly / 100, True)
                                _desc_Mz = CalcularMomento(ly / 100, False)
                                _desc_x = ly / 100
                                temp_critica = F
                            End If

                            ' temp_FT is called once more at the governing position, so its last
                            ' call is the one at that point.
                            temp_critica = temp_FT(Val(classe), NfiEd, _desc_My, _desc_Mz)

                            M = temp_critica

                        Else
                            'na realidade o valor de M já nao importa visto que só interessa a temperatura da encurvadura(d)
                            M = 9999
                        End If
                    Else

                        ' With a single moment axis, the design moments are used directly and no
                        ' scan is made. An axis without a diagram (e.g. "None") adds no moment,
                        ' whatever an earlier diagram of it left in MyfiEd or MzfiEd.
                        M = temp_FT(Val(classe), NfiEd, If(momdef_y, MyfiEd, 0), If(momdef_z, MzfiEd, 0))

                        ' A message from temp_FT stops the run here as well.
                        If mensagem <> "" Then
                            Exit Sub
                        End If


                    End If

                    ' The lower of the two temperatures governs; for example, d = 540 and M = 580
                    ' give 540. When ly differs from lz, M holds the 9999 marker, so d is used,
                    ' and the displays below test for M = 9999 to report that the section needs a
                    ' separate check.
                    temperatura_critica = Min(d, M)
                End If

                ' result refers to the default form instance. Setting it to Nothing later only
                ' drops this reference.
                result = ResultadosFlexãoComposta

                If My.Settings.UserLanguagePreference = "pt" Then

                    result.lblProfile.Text = secção & " (Classe " & classe

                    If perfil = "CHS" Then
                        result.lblProfile.Text &= " / considerando compressão"
                    End If

                    result.lblProfile.Text &= ")"

                    result.lblCrossSection.Text = "Resistência do elemento à encurvadura"

                    ' Each temperature is shown with its kfy reduction factor, rounded to three
                    ' decimals.
                    textCrit_y_T = {FormatarNum(d, 1), FormatarNum(kfy(d), 3)}
                    result.cclblCriticalTemperatureResult1.Text = T("Temperatura crítica: %0 ºC  (Factor de redução, k<sub>y,<sym>q</sym></sub>: %1)", textCrit_y_T)
                    If modYoung = True Then result.cclblCriticalTemperatureResult1.Text &= vbCrLf & vbCrLf & result.lblModYoung.Text

                    If M = 9999 Then
                        result.Label13.Text = "Como Ly ≠ Lz, a resistência da secção transversal deve ser verificada usando a opção ""Elemento sujeito a flexão e esforço axial (verificação da secção transversal)"" do menu inicial."
                        result.cclblCriticalTemperatureResult2.Text = ""
                        result.lblCrossSection.Visible = False
                        result.Label13.Visible = True
                    Else
                        result.lblCrossSection.Text = ""
                        textCrit_y_T = {FormatarNum(M, 1), FormatarNum(kfy(M), 3)}
                        result.cclblCriticalTemperatureResult2.Text = "<b>Resistência da secção transversal</b>" & vbCrLf & T("Temperatura crítica: %0 ºC  (Factor de redução, k<sub>y,<sym>q</sym></sub>: %1)", textCrit_y_T)
                        result.lblCrossSection.Visible = True
                        result.Label13.Visible = False
                    End If

                    result.lblCriticalTemperature.Text = "Temperatura crítica a usar nos cálculos seguintes: " & FormatarNum(temperatura_critica, 1) & " ºC"

                End If

                If My.Settings.UserLanguagePreference = "en" Then
                    result.lblProfile.Text = secção & " (Class " & classe
                    If perfil = "CHS" Then
                        result.lblProfile.Text &= " / considering compression"
                    End If
                    result.lblProfile.Text &= ")"

                    result.lblCrossSection.Text = "Buckling resistance of the element"

                    ccLabel = (result.cclblCriticalTemperatureResult1)

                    textCrit_y_T = {FormatarNum(d, 1), FormatarNum(kfy(d), 3)}
                    ccLabel.Text = T("Critical temperature: %0 ºC  (Reduction factor, k<sub>y,<sym>q</sym></sub>: %1)", textCrit_y_T)

                    If modYoung = True Then
                        ccLabel = result.cclblCriticalTemperatureResult1
                        ccLabel.Text &= vbCrLf & vbCrLf & result.lblModYoung.Text
                    End If

                    ' The English branch puts the notice in cclblCriticalTemperatureResult2 and
                    ' hides Label13. The Portuguese branch shows it in Label13 and empties
                    ' Result2.
                    If M = 9999 Then
                        result.cclblCriticalTemperatureResult2.Text = "As Ly ≠ Lz, the resistance of the cross-section should be checked using the option ""Element submitted to bending and axial force (cross-sectional verification)"" in the main menu."
                        result.lblCrossSection.Visible = False
                        result.Label13.Visible = False
                    Else
                        result.lblCrossSection.Text = ""
                        textCrit_y_T = {FormatarNum(M, 1), FormatarNum(kfy(M), 3)}
                        result.cclblCriticalTemperatureResult2.Text = "<b>Resistance of the cross-section</b>" & vbCrLf & T("Critical temperature: %0 ºC  (Reduction factor, k<sub>y,<sym>q</sym></sub>: %1)", textCrit_y_T)
                        result.lblCrossSection.Visible = True
                        result.Label13.Visible = False
                    End If
                    result.lblCriticalTemperature.Text = "Critical temperature used in the next calculations: " & FormatarNum(temperatura_critica, 1) & " ºC"
                End If

                result.lblEncLat.Visible = False

                ' The note names the EN 1993-1-2 interaction formula that governed. tNM_LTB below
                ' tNM selects 4.21d for class 3 and 4.21b otherwise; the other outcome selects
                ' 4.21c for class 3 and 4.21a otherwise.
                If EncLat = True Then
                    If tNM_LTB < tNM Then
                        If Val(classe) = 3 Then
                            If My.Settings.UserLanguagePreference = "pt" Then
                                result.lblEncLat.Text = "A temperatura crítica foi condicionada pela fórmula de interacção (4.21d) da EN 1993-1-2."
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                result.lblEncLat.Text = "The critical temperature was conditioned by the interaction formula (4.21d) from EN 1993-1-2."
                            End If
                        Else
                            If My.Settings.UserLanguagePreference = "pt" Then
                                result.lblEncLat.Text = "A temperatura crítica foi condicionada pela fórmula de interacção (4.21b) da EN 1993-1-2."
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                result.lblEncLat.Text = "The critical temperature was conditioned by the interaction formula (4.21b) from EN 1993-1-2."
                            End If
                        End If
                    Else
                        If Val(classe) = 3 Then
                            If My.Settings.UserLanguagePreference = "pt" Then
                                result.lblEncLat.Text = "A temperatura crítica foi condicionada pela fórmula de interacção (4.21c) da EN 1993-1-2."
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                result.lblEncLat.Text = "The critical temperature was conditioned by the interaction formula (4.21c) from EN 1993-1-2."
                            End If
                        Else
                            If My.Settings.UserLanguagePreference = "pt" Then
                                result.lblEncLat.Text = "A temperatura crítica foi condicionada pela fórmula de interacção (4.21a) da EN 1993-1-2."
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                result.lblEncLat.Text = "The critical temperature was conditioned by the interaction formula (4.21a) from EN 1993-1-2."
                            End If
                        End If
                    End If
                    ' lblEncLat stays hidden; its text is shown by appending it to the first
                    ' result label.
                    result.lblEncLat.Visible = False
                    ccLabel = result.cclblCriticalTemperatureResult1
                    ccLabel.Text &= vbCrLf & vbCrLf & result.lblEncLat.Text
                End If

                ' The result labels are stacked only after their texts are set, so their heights
                ' are known. The final line gets a 12 px gap if it still ends more than 24 px
                ' inside GroupBox2, and otherwise a 2 px gap.
                result.cclblCriticalTemperatureResult1.Top = result.lblElement.Top + result.lblCrossSection.Height
                result.cclblCriticalTemperatureResult2.Top = result.cclblCriticalTemperatureResult1.Top + result.cclblCriticalTemperatureResult1.Height + 12

                If result.cclblCriticalTemperatureResult2.Top + result.cclblCriticalTemperatureResult2.Height + 24 < result.GroupBox2.Top + result.GroupBox2.Height Then
                    result.lblCriticalTemperature.Top = result.cclblCriticalTemperatureResult2.Top + result.cclblCriticalTemperatureResult2.Height + 12
                Else
                    result.lblCriticalTemperature.Top = result.cclblCriticalTemperatureResult2.Top + result.cclblCriticalTemperatureResult2.Height + 2
                End If

                result = Nothing

                ' RadioButton5 only displays the temperatures. RadioButton6 goes on to the
                ' exposure form that matches the profile shape.
                If RadioButton5.Checked = True Then
                    ResultadosFlexãoComposta.Show()
                    ResultadosFlexãoComposta.BringToFront()
                Else

                    ' Equality with M means the section check gave the governing temperature, so
                    ' the user is told. For class 4 both values are 350, so this notice appears in
                    ' that case too.
                    If temperatura_critica = M Then
                        If My.Settings.UserLanguagePreference = "en" Then
                            MsgBox("The critical temperature used in the next calculations is based on the resistance of the cross-section.", MsgBoxStyle.Exclamation, titulo)
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            MsgBox("A temperatura crítica usada nos próximos cálculos é baseada na resistência da secção transversal.", MsgBoxStyle.Exclamation, titulo)
                        End If
                    End If

                    ' perfil6 holds the localized name of the user-defined entry, so perfil can be
                    ' compared with it in either language. CHS, or a user shape with RadioButton3,
                    ' opens cExposiçãoC. SHS, RHS, or RadioButton2 opens cExposiçãoSR. Every other
                    ' profile opens cExposiçãoIH.
                    perfil6 = "Outro"
                    If My.Settings.UserLanguagePreference = "en" Then
                        perfil6 = "Other"
                    End If
                    If perfil = "CHS" Or (perfil = perfil6 And DefPerfil.RadioButton3.Checked = True) Then
                        cExposiçãoC.Show()
                        cExposiçãoC.BringToFront()
                    ElseIf perfil = "SHS" Or perfil = "RHS" Or (perfil = perfil6 And DefPerfil.RadioButton2.Checked = True) Then
                        cExposiçãoSR.Picture1.Image = My.Resources._4s_SR
                        cExposiçãoSR.Show()
                        cExposiçãoSR.BringToFront()
                    Else
                        cExposiçãoIH.Picture1.Image = My.Resources._4s
                        cExposiçãoIH.Show()
                        cExposiçãoIH.BringToFront()
                    End If

                End If

            Case RadioButton7.Checked

                ' Checks at a given temperature are refused for class 4, and the form stays open.
                If Val(classe) = 4 Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Este perfil é de classe 4! A verificação da resistência à encurvadura só é possível para secções de classe 1, 2 ou 3."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "This is a class 4 profile! The verification of buckling resistance is only possible for class 1, 2 or 3 sections."
                    End If

                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                    Exit Sub
                End If

                ' The entered temperature becomes temperatura_critica and is checked at once. A
                ' False return leaves this form open.
                temperatura_critica = Val(Text2.Text)
                If Not VerificarTemperatura() Then Exit Sub

            Case RadioButton8.Checked

                ' Time-based runs are refused for class 4 as well.
                If Val(classe) = 4 Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Este perfil é de classe 4! A verificação da resistência à encurvadura só é possível para secções de classe 1, 2 ou 3."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "This is a class 4 profile! The verification of buckling resistance is only possible for class 1, 2 or 3 sections."
                    End If

                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                    Exit Sub
                End If

                ' calctemp and calctempo are swapped from the values set before the Select, which
                ' marks a time-based run. tempo_critico is in seconds, so 30 min gives 1800.
                calctemp = True
                calctempo = False
                tempo_critico = Val(Text3.Text) * 60

                perfil8 = "Outro"

                If My.Settings.UserLanguagePreference = "en" Then
                    perfil8 = "Other"
                End If

                ' Only the labels of resFlexãoComposta are filled here; no check runs in this
                ' branch. Unlike the other branches, a user shape with RadioButton3 also gets the
                ' compression note.
                With resFlexãoComposta

                    If My.Settings.UserLanguagePreference = "pt" Then
                        .Label3.Text = secção & " (Classe " & classe
                        If perfil = "CHS" Or (perfil = perfil8 And DefPerfil.RadioButton3.Checked = True) Then
                            .Label3.Text &= " / considerando compressão"
                        End If
                        .Label3.Text &= ")"
                        .Label4.Text = "Tempo crítico: " & FormatarNum(tempo_critico / 60, 1) & " min"
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        .Label3.Text = secção & " (Class " & classe
                        If perfil = "CHS" Or (perfil = perfil8 And DefPerfil.RadioButton3.Checked = True) Then
                            .Label3.Text &= " / considering compression"
                        End If
                        .Label3.Text &= ")"
                        .Label4.Text = "Critical time: " & FormatarNum(tempo_critico / 60, 1) & " min"
                    End If

                End With

                If perfil = "CHS" Or (perfil = perfil8 And DefPerfil.RadioButton3.Checked = True) Then
                    cExposiçãoC.Show()
                    cExposiçãoC.BringToFront()
                ElseIf perfil = "SHS" Or perfil = "RHS" Or (perfil = perfil8 And DefPerfil.RadioButton2.Checked = True) Then
                    cExposiçãoSR.Picture1.Image = My.Resources._4s_SR
                    cExposiçãoSR.Show()
                    cExposiçãoSR.BringToFront()
                Else
                    cExposiçãoIH.Picture1.Image = My.Resources._4s
                    cExposiçãoIH.Show()
                    cExposiçãoIH.BringToFront()
                End If

        End Select

        ' This line is reached only when the branch did not exit early, or when no mode button was
        ' checked.
        Me.Hide()

    End Sub

    ''' <summary>
    ''' The check at temperatura_critica: at the temperature given (RadioButton7), or at the one
    ''' reached after the time given (RadioButton8, from Curvas.CalcMechanicResponse). False when a
    ''' check stopped with its message.
    ''' </summary>
    Friend Function VerificarTemperatura() As Boolean
        Dim Muc1y, Muc2y, Muy As Double
        Dim Muc1z, Muc2z, Muz As Double
        Dim indicadorded As Boolean
        Dim maior_Class3, maior_Class12 As Double
        Dim resFC As resFlexãoComposta

        ' The section is first checked with the design moments, and an axis without a diagram adds
        ' zero. Classes above 2 use verifFT3, and the others use verifFT12.
        If Val(classe) > 2 Then
            verifFT3(temperatura_critica, NfiEd, If(momdef_y, MyfiEd, 0), If(momdef_z, MzfiEd, 0))
        Else
            verifFT12(temperatura_critica, NfiEd, If(momdef_y, MyfiEd, 0), If(momdef_z, MzfiEd, 0))
        End If

        If mensagem <> "" Then
            Return False
        End If

        ' The member check receives the design loads, the factors betaMy, betaMz and betaMLT, and
        ' the buckling lengths lfiy, lfiz and lficontr. Any message it leaves makes the function
        ' return False.
        If Val(classe) <= 2 Then

            verifNMclasse12(NfiEd, MyfiEd, MzfiEd, betaMy, betaMz, betaMLT, lfiy, lfiz, lficontr)

        Else

            verifNMclasse3(NfiEd, MyfiEd, MzfiEd, betaMy, betaMz, betaMLT, lfiy, lfiz, lficontr)

        End If

        If mensagem <> "" Then
            Return False
        End If

        ' indicadorded stays True unless both axes bend and ly differs from lz. In that case the
        ' result form asks for a separate cross-section check.
        indicadorded = True

        If Val(classe) > 2 Then

            ' With both moments and ly equal to lz, the section is checked at the same 1% steps as
            ' in Command3_Click, keeping the position where uClass3 is largest. Because the test
            ' is >=, a later equal value moves the position; Muy starts at 0.
            If momdef_y = True And momdef_z = True Then
                If ly = lz Then
                    Muy = 0
                    maior_Class3 = 0
                    For Muc1y = 0 To ly / 100 Step 0.01 * (ly / 100)
                        verifFT3(temperatura_critica, NfiEd, CalcularMomento(Muc1y, True), CalcularMomento(Muc1y, False))
                        maior_Class3 = uClass3
                        If mensagem <> "" Then
                            _desc_My = CalcularMomento(Muc1y, True)
                            _desc_Mz = CalcularMomento(Muc1y, False)
                            _desc_x = Muc1y
                            Return False
                        End If

                        If maior_Class3 >= Muy Then
                            _desc_My = CalcularMomento(Muc1y, True)
                            _desc_Mz = CalcularMomento(Muc1y, False)
                            _desc_x = Muc1y
                            Muy = maior_Class3
                        End If
                    Next

                    ' The end point is checked separately, in case the stepping loop stopped just
                    ' short of it.
                    verifFT3(temperatura_critica, NfiEd, CalcularMomento(ly / 100, True), CalcularMomento(ly / 100, False))
                    maior_Class3 = uClass3
                    If mensagem <> "" Then

                        _desc_My = CalcularMomento(ly / 100, True)
                        _desc_Mz = CalcularMomento(ly / 100, False)
                        _desc_x = ly / 100
                        Return False
                    End If

                    If maior_Class3 >= Muy Then
                        _desc_My = CalcularMomento(ly / 100, True)
                        _desc_Mz = CalcularMomento(ly / 100, False)
                        _desc_x = ly / 100
                        Muy = maior_Class3
                    End If

                    ' A final call at the governing position leaves verifFT3's last evaluation at
                    ' that point before the results are shown.
                    verifFT3(temperatura_critica, NfiEd, _desc_My, _desc_Mz)
                    Muc2y = uClass3
                Else
                    indicadorded = False
                End If
            Else

                ' With one bending axis, the section check runs again with the design moments
                ' after the member check.
                verifFT3(temperatura_critica, NfiEd, If(momdef_y, MyfiEd, 0), If(momdef_z, MzfiEd, 0))
                If mensagem <> "" Then
                    Return False
                End If


            End If

        Else

            ' Classes 1 and 2 repeat the same scan with verifFT12, keeping the position where u0
            ' is largest.
            If momdef_y = True And momdef_z = True Then
                If ly = lz Then
                    Muz = 0
                    maior_Class12 = 0
                    For Muc1z = 0 To ly / 100 Step 0.01 * (ly / 100)
                        verifFT12(temperatura_critica, NfiEd, CalcularMomento(Muc1z, True), CalcularMomento(Muc1z, False))
                        maior_Class12 = u0
                        If mensagem <> "" Then

                            _desc_My = CalcularMomento(Muc1z, True)
                            _desc_Mz = CalcularMomento(Muc1z, False)
                            _desc_x = Muc1z
                            Return False
                        End If

                        If maior_Class12 >= Muz Then
                            _desc_My = CalcularMomento(Muc1z, True)
                            _desc_Mz = CalcularMomento(Muc1z, False)
                            _desc_x = Muc1z
                            Muz = maior_Class12
                        End If
                    Next

                    verifFT12(temperatura_critica, NfiEd, CalcularMomento(ly / 100, True), CalcularMomento(ly / 100, False))
                    maior_Class12 = u0
                    If mensagem <> "" Then
                        _desc_My = CalcularMomento(ly / 100, True)
                        _desc_Mz = CalcularMomento(ly / 100, False)
                        _desc_x = ly / 100
                        Return False
                    End If
                    If maior_Class12 >= Muz Then
                        _desc_My = CalcularMomento(ly / 100, True)
                        _desc_Mz = CalcularMomento(ly / 100, False)
                        _desc_x = ly / 100
                        Muz = maior_Class12
                    End If

                    ' The last verifFT12 call is made at the governing position.
                    verifFT12(temperatura_critica, NfiEd, _desc_My, _desc_Mz)
                    Muc2z = u0
                Else
                    indicadorded = False
                End If
            Else

                verifFT12(temperatura_critica, NfiEd, If(momdef_y, MyfiEd, 0), If(momdef_z, MzfiEd, 0))
                If mensagem <> "" Then
                    Return False
                End If


            End If

        End If

        ' resFC is the default instance of the result form, filled and shown below.
        resFC = resFlexãoComposta

        resFC.Label5.Visible = False
        resFC.Label10.Visible = True
        resFC.Label11.Visible = True

        If My.Settings.UserLanguagePreference = "pt" Then
            resFC.Label3.Text = secção & " (Classe " & classe
            If perfil = "CHS" Then
                resFC.Label3.Text &= " / considerando compressão"
            End If
            resFC.Label3.Text &= ")"
            resFC.Label4.Text = "Temperatura crítica: " & FormatarNum(temperatura_critica, 1) & " ºC"
            resFC.Label10.Text = "(Factor de redução, k     : " & FormatarNum(kfy(temperatura_critica), 3) & ")"
            ' Label11, which shows the y,θ subscript, is moved into the spaces after k in Label10.
            ' Its x position differs by language because the text before k differs in length.
            resFC.Label11.Location = New Point(325, 33)

            ' Without the combined scan, the section lines are hidden and Label9 asks for a
            ' separate cross-section check.
            If indicadorded = False Then
                resFC.Label6.Visible = False
                resFC.Label7.Visible = False
                resFC.Label8.Visible = False
                resFC.Label9.Text = "A resistência da secção transversal deve ser verificada usando a opção ""Elemento sujeito a flexão e esforço axial (verificação da secção transversal)"" do menu inicial."
                resFC.Label9.Visible = True
            Else
                resFC.Label6.Visible = True
                resFC.Label7.Visible = True
                resFC.Label8.Visible = True
                resFC.Label9.Visible = False
            End If

        End If

        If My.Settings.UserLanguagePreference = "en" Then
            resFC.Label3.Text = secção & " (Class " & classe
            If perfil = "CHS" Then
                resFC.Label3.Text &= " / considering compression"
            End If
            resFC.Label3.Text &= ")"
            resFC.Label4.Text = "Critical temperature: " & FormatarNum(temperatura_critica, 1) & " ºC"
            resFC.Label10.Text = "(Reduction factor, k     : " & FormatarNum(kfy(temperatura_critica), 3) & ")"
            resFC.Label11.Location = New Point(314, 33)

            If indicadorded = False Then
                resFC.Label6.Visible = False
                resFC.Label7.Visible = False
                resFC.Label8.Visible = False
                resFC.Label9.Text = "The resistance of the cross-section should be checked using the option ""Element submitted to bending and axial force (cross-sectional verification)"" in the main menu."
                resFC.Label9.Visible = True
            Else
                resFC.Label6.Visible = True
                resFC.Label7.Visible = True
                resFC.Label8.Visible = True
                resFC.Label9.Visible = False
            End If
        End If

        ' Returning True tells the caller that the check finished and its results are on display.
        resFC.Show()
        resFC.BringToFront()

        resFC = Nothing
        Return True
    End Function

End Class
