' Checks the bending input form, copies the chosen axis, mode and geometry into shared fields,
' then shows results in ResultadosMec or opens an exposure form that carries the fire calculation
' on. Each failed check overwrites mensagem, so only the last failing check is reported before the
' routine stops. The opção4_x/opção5_x flags record the axis (4 major, 5 minor) and the mode (_1
' moment from loads, _2 given temperature, _3 given time), and the second Select Case branches on
' them. With Silent set, the yield check, the confirmation dialog and the result and exposure
' forms are skipped and mensagem is cleared on exit, though validation and class 4 message boxes
' still appear.
Partial Public Class calc_Flexão
    Inherits frmSecçãoAço

    '------------------------------------------
    'FUNÇÃO: Calcular
    '------------------------------------------
    Sub Calcular(Optional ByVal Silent As Boolean = False)
        Dim valid As Boolean, opçãoTemp As String
        Dim momento As Double, DialogResult As DialogResult
        Dim NRd As Double, NRd_Temp As Double

        ' CheckValues runs first and gets the Silent flag, so the checks below only run once it
        ' passes.
        If Not CheckValues(Silent) Then Exit Sub

        ' mensagem collects the message from the checks below, so it must start empty or an old
        ' message would block this run.
        mensagem = ""

        ' Zeros are blanked so the later empty-text checks treat 0 as missing; for example "0" in
        ' Text4 becomes "" and the bracing-length message at the empty check fires.
        If Val(Text4.Text) = 0 Then Text4.Text = ""
        If Val(Text2.Text) = 0 Then Text2.Text = ""
        If Val(TextBox4.Text) = 0 Then TextBox4.Text = ""

        ' With lateral-torsional buckling selected, both a loading type (EncLat) and a length
        ' between restraints are required; without it, the adaptation factors must be defined.
        If optWith_LTB.Checked Then
            If EncLat = False Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Defina o tipo de carregamento para a verificação à encurvadura lateral"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter loading for lateral torsional verification"
            End If

            ' This check is placed after the EncLat check, so a missing length replaces the
            ' loading message when both are missing.
            If Text4.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor para o comprimento entre pontos de contraventamento"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter buckling length between lateral torsional restraints"
            End If

        Else
            ' lblK1 shows "?" until the adaptation factors have been chosen, so "?" means they are
            ' still undefined.
            If lblK1.Text = "?" Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Defina os factores de adaptação!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please define the adaptation factors!"
            End If
            '--------------------------------------------------
        End If

        ' Both axis options clear means no axis is chosen; this message replaces any earlier one.
        If optMajorAxis.Checked = False And optWeakAxis.Checked = False Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Escolha o eixo de flexão!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please choose the bending axis!"
        End If

        ' Frame2 stays usable only for the major axis; for the minor axis the no-LTB option is
        ' forced on. Only the flag family of the selected axis is kept, and the other family is
        ' cleared so a stale flag cannot match in the later Select Case True.
        If optMajorAxis.Checked = True Then
            Frame2.Enabled = True
            opção4 = True
            opção5 = False
            opção5_1 = False
            opção5_2 = False
            opção5_3 = False
        Else
            Frame2.Enabled = False
            optNO_LTB.Checked = True
            opção5 = True
            opção4 = False
            opção4_1 = False
            opção4_2 = False
            opção4_3 = False
        End If

        'ver qual a opção que está selecionada (Momento de Dimensionamento, Temperatura Crítica ou Tempo Crítico)
        valid = True

        '-----------------
        Select Case valid

            ' Select Case on a True value runs the first Case whose expression is True, so the
            ' order of the cases sets priority, and if no mode option is checked no case runs and
            ' its flags stay cleared.
            Case optCriticalTemperatureFunctionLoads.Checked Or optFireResistanceFunctionLoads.Checked 'momento de dimenionamento ou tempo crítico
                ' The moment comes from Text1 for critical temperature from loads and from
                ' TextBox4 for fire resistance from loads; it is stored in MyfiEd or MzfiEd by
                ' axis.
                If optCriticalTemperatureFunctionLoads.Checked = True Then momento = Val(Text1.Text) Else momento = Val(TextBox4.Text)
                If optMajorAxis.Checked = True Then
                    opção4_1 = True
                    opção4_2 = False
                    opção4_3 = False
                    MyfiEd = momento
                Else
                    opção5_1 = True
                    opção5_2 = False
                    opção5_3 = False
                    MzfiEd = momento
                End If

                ' Zero or negative moments are rejected; an empty box gives 0 through Val and also
                ' lands here.
                If momento <= 0 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o momento flector actuante!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a design moment!"
                End If

            Case optLoadFunctionTemperature.Checked 'temperatura critica
                If optMajorAxis.Checked = True Then
                    opção4_1 = False
                    opção4_2 = True
                    opção4_3 = False
                Else
                    opção5_1 = False
                    opção5_2 = True
                    opção5_3 = False
                End If
                ' The temperature range accepted is 20 up to but not including 1200.
                temperatura_critica = Val(Text2.Text)
                If temperatura_critica < 20 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O valor da temperatura tem que ser igual ou superior a 20ºC!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "Temperature must be equal or greater than 20ºC!"
                End If
                If temperatura_critica >= 1200 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O valor da temperatura tem que ser inferior a 1200ºC!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "Temperature must be lower than 1200ºC!"
                End If
                ' Checked last, so an empty box (including one blanked from "0" above) reports
                ' "enter a temperature" rather than the below-20 message.
                If Text2.Text = "" Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a temperatura!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a temperature!"
                End If

            Case optLoadFunctionTime.Checked 'tempo crítico
                If optMajorAxis.Checked = True Then
                    opção4_1 = False
                    opção4_2 = False
                    opção4_3 = True
                Else
                    opção5_1 = False
                    opção5_2 = False
                    opção5_3 = True
                End If
                ' The time is typed in minutes and stored in seconds; for example 30 becomes 1800,
                ' and the 240 minute limit equals 14400.
                tempo_critico = Val(Text3.Text) * 60 '(em minutos)
                If tempo_critico <= 0 Or tempo_critico / 60 > 240 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o tempo crítico, máximo 240 minutos!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a critical time, maximum 240 minutes!"
                End If
        End Select
        '-------------------

        'versão demo
        If demo And secção <> "HE 140 B" Then
            ' The demo check runs after all others, so on a demo build with another section its
            ' message replaces any earlier one.
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Versão de demonstração. Admite somente HEB 140!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Demo version. Only HEB 140 allowed!"
        End If

        ' Only one message, the last one set, is shown, and the routine stops before any field is
        ' changed.
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        ' Sets the axis flag again after the checks, without clearing the other axis flag.
        If optMajorAxis.Checked = True Then opção4 = True Else opção5 = True 'flexão em relação ao eixo de maior inércia, eixo yy ou eixo Major
        'flexão em relação ao eixo de menor inércia, eixo zz, ou eixo Minor

        perfil = Combo1.Text 'perfil
        tipo_aço = Combo3.SelectedIndex 'tipo de aço

        ' The typed length is divided by 10; for example 3000 becomes 300.
        lficontr = Val(Text4.Text) / 10 '(em cm)
        k1 = Val(lblK1.Text)
        k2 = Val(lblK2.Text)

        If Silent = False Then
            'verificação para a intresecção da alma com o banzo
            If tf > tw Then
                ' The yield check uses the thicker of flange (tf) and web (tw); if calcfy returns
                ' False the routine stops quietly.
                valid = calcfy(tf, False)
            Else
                valid = calcfy(tw, False)
            End If
            If valid = False Then Exit Sub

            ' mensagem was empty after the check above, so only the calcfy call in between can
            ' have set it; Dialog2 then asks whether to continue, and OK clears the message and
            ' goes on.
            If mensagem <> "" Then
                DialogResult = Dialog2.ShowDialog()
                If DialogResult = Windows.Forms.DialogResult.OK Then
                    mensagem = ""
                Else
                    Exit Sub
                End If
            End If
        End If 'Silent=false

        ' Index 12 is the CHS entry, whose section name is taken straight from the combo text.
        If Combo1.SelectedIndex = 12 Then secção = Combo1.Text

        ' These two flags default to the time-based path; the given-time case swaps them below.
        calctempo = True : calctemp = False

        'classe do perfil tubular
        If Combo1.SelectedIndex = 12 Then 'perfis tubulares CHS
            ' For CHS the class comes from fixed slots of classeM chosen by the DefPerfil radio
            ' buttons. Str puts a leading space before positive numbers, so class 2 becomes " 2"
            ' and the label reads "(Classe 2)".
            If DefPerfil.RadioButton1.Checked Then classe = Str(classeM(1))
            If DefPerfil.RadioButton2.Checked Then classe = Str(classeM(10))
            If DefPerfil.RadioButton3.Checked Then classe = Str(classeM(9))

            'exposição - ver se o perfil é um I ou um tubular CHS
            If DefPerfil.RadioButton1.Checked = True Then Navigation.isProfileI = True Else Navigation.isProfileI = False

        Else 'todos os outros perfis (exceto CHS) porque não têm aparecem as 3 hipóteses

            If Combo1.SelectedIndex <= 8 Then Navigation.isProfileI = True Else Navigation.isProfileI = False 'exposição - ver se o perfil é um I
            classe = Str(classeM(Combo1.SelectedIndex))
        End If

        'se tiver encurvadura lateral
        res_label9 = True : res_label5 = False

        ' Result labels are reset to the default layout each run, so nothing from a previous run
        ' stays visible.
        ResultadosMec.Label9.Visible = True
        ResultadosMec.Label5.Visible = False
        ResultadosMec.Label10.Visible = False
        ResultadosMec.Label11.Text = ""
        ResultadosMec.Label14.Visible = False
        ResultadosMec.Label1.Visible = False
        ResultadosMec.gggg.Visible = False

        ' Label14 carries the subscript "y,θ" that is placed after "k" in the reduction-factor
        ' text.
        ResultadosMec.Label14.Text = "y,θ"

        ' escolha
        Select Case True

            ' The flags set earlier pick exactly one case per axis. The moment value M is taken
            ' from the field written for the selected axis.
            Case opção4_1 Or opção5_1
                If opção4_1 = True Then M = MyfiEd 'z
                If opção5_1 = True Then M = MzfiEd 'y

                'cálculo da temperatura crítica
                temperatura_critica = temp_crit_M(M, Val(classe))

                ' mensagem is empty on entry here, so a non-empty value can only come from
                ' temp_crit_M, and the routine stops before showing anything.
                If mensagem <> "" Then Exit Sub

                ' The section name is cut to 21 characters and trimmed before it is shown in
                ' Label6.
                secção = Strings.Left(secção, 21).Trim

                'resultados dos desenhos (momento resistênte)
                With ResultadosMec 'resultados

                    If My.Settings.UserLanguagePreference = "pt" Then
                        .Label6.Text = secção & " (Classe" & classe
                        If perfil = "CHS" Then .Label6.Text += " / considerando compressão"
                        .Label6.Text += ")"

                        .lblCriticalTemperatureResult1.Text = "Temperatura crítica: " & FormatarNum(temperatura_critica, 1) & " ºC"

                        .Label9.Text = "Momento actuante: " & FormatarNum(M, 3) & " kNm"

                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        .Label6.Text = secção & " (Class" & classe & ""
                        If perfil = "CHS" Then .Label6.Text += " / considering compression"

                        .Label6.Text += ")"

                        .lblCriticalTemperatureResult1.Text = "Critical temperature: " & FormatarNum(temperatura_critica, 1) & " ºC"

                        .Label9.Text = "Design moment: " & FormatarNum(M, 3) & " kNm"
                    End If

                    ' Class 4 sections show neither the reduction factor nor the u0 value.
                    If Val(classe) <> 4 Then
                        ' With LTB loading, the text leaves spaces after "k" and Label14 is moved
                        ' into that gap; the x position differs because the Portuguese lead-in is
                        ' longer than the English one.
                        If EncLat Then ' encurvadura lateral
                            .Label14.Visible = True
                            .Label1.Visible = True

                            If My.Settings.UserLanguagePreference = "pt" Then
                                .Label1.Text = "(Factor de redução, k     : " & FormatarNum(kfy(temperatura_critica), 3) & ")"
                                .Label14.Location = New System.Drawing.Point(325, 13)

                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                .Label1.Text = "(Reduction factor, k     : " & FormatarNum(kfy(temperatura_critica), 3) & ")"
                                .Label14.Location = New System.Drawing.Point(314, 13)
                            End If

                        Else 'temperatura na alma ou no banzo
                            ' Without LTB loading, u0 is shown instead; res_label5 keeps track
                            ' that Label5 is visible.
                            .Label5.Visible = True
                            res_label5 = True
                            .Label10.Visible = True
                            .Label10.Text = FormatarNum(u0, 3)
                        End If
                    End If

                    ' Label2 is shown only when modYoung is set.
                    If modYoung = True Then
                        .Label2.Location = New System.Drawing.Point(5, 39)
                        .Label2.Visible = True
                    End If
                End With

                '------------------

                If optCriticalTemperatureFunctionLoads.Checked = True Then
                    ' In critical-temperature mode the result form is the end point; Silent clears
                    ' mensagem and leaves before any form opens.
                    If Silent = True Then mensagem = "" : Exit Sub
                    ResultadosMec.Show()
                    ResultadosMec.BringToFront()

                Else

                    ' The fire-resistance path goes on to an exposure form; Silent stops here with
                    ' the results computed but nothing shown.
                    If Silent = True Then mensagem = "" : Exit Sub

                    ' The label for a user-defined profile depends on language, so it is compared
                    ' in the current language; its DefPerfil radio button sends it to the matching
                    ' circular or box exposure form.
                    opçãoTemp = "Outro"
                    If My.Settings.UserLanguagePreference = "en" Then opçãoTemp = "Other"

                    If perfil = "CHS" Or (perfil = opçãoTemp And DefPerfil.RadioButton3.Checked = True) Then
                        cExposiçãoC.Show()
                        cExposiçãoC.BringToFront()
                    ElseIf perfil = "SHS" Or perfil = "RHS" Or (perfil = opçãoTemp And DefPerfil.RadioButton2.Checked = True) Then
                        ' The "_fraco" image variant is used when bending is about the minor axis.
                        cExposiçãoSR.Picture1.Image = My.Resources._4s_SR
                        If opção5_1 Then cExposiçãoSR.Picture1.Image = My.Resources._4s_SR_fraco
                        ' The k1 factor selected in k1k2 decides which exposure options start
                        ' checked or enabled; with LTB loading, Options 1 and 2 are then
                        ' re-enabled whatever k1 is.
                        If k1k2.ValorK1_1.Checked Then
                            cExposiçãoSR.Option1.Checked = True
                            cExposiçãoSR.Option2.Enabled = False

                        ElseIf k1k2.ValorK1_07.Checked Then
                            cExposiçãoSR.Option1.Enabled = False
                            cExposiçãoSR.Option2.Checked = True
                            cExposiçãoSR.Option3.Checked = True
                            cExposiçãoSR.Option3.Enabled = True
                            cExposiçãoSR.Option4.Enabled = True

                        ElseIf k1k2.ValorK1_085.Checked Then
                            cExposiçãoSR.Option1.Enabled = False
                            cExposiçãoSR.Option2.Checked = True
                            cExposiçãoSR.Option3.Enabled = True
                            cExposiçãoSR.Option4.Enabled = True
                        End If

                        If EncLat = True Then
                            cExposiçãoSR.Option1.Enabled = True
                            cExposiçãoSR.Option2.Enabled = True
                        End If

                        cExposiçãoSR.Show()
                        cExposiçãoSR.BringToFront()
                    ElseIf perfil = "L" Then
                        cExposiçãoL.Show()
                        cExposiçãoL.BringToFront()

                    Else 'Exposição a 3 ou 4 faces
                        ' Every profile not matched above (I, H and others) uses the 3- or 4-face
                        ' exposure form, with the same k1 and minor-axis rules as the box form.
                        cExposiçãoIH.Picture1.Image = My.Resources._4s
                        If opção5_1 Then cExposiçãoIH.Picture1.Image = My.Resources._4s_fraco
                        If k1k2.ValorK1_1.Checked Then
                            cExposiçãoIH.Option1.Checked = True
                            cExposiçãoIH.Option2.Enabled = False

                        ElseIf k1k2.ValorK1_07.Checked Then
                            cExposiçãoIH.Option1.Enabled = False
                            cExposiçãoIH.Option2.Checked = True
                            cExposiçãoIH.Option3.Checked = True
                            cExposiçãoIH.Option3.Enabled = True
                            cExposiçãoIH.Option4.Enabled = True
                            cExposiçãoIH.Option5.Enabled = True

                        ElseIf k1k2.ValorK1_085.Checked Then
                            cExposiçãoIH.Option1.Enabled = False
                            cExposiçãoIH.Option2.Checked = True
                            cExposiçãoIH.Option3.Checked = False
                            cExposiçãoIH.Option4.Checked = False
                            cExposiçãoIH.Option5.Checked = False
                            cExposiçãoIH.Option3.Enabled = True
                            cExposiçãoIH.Option4.Enabled = True
                            cExposiçãoIH.Option5.Enabled = True
                        End If

                        If EncLat = True Then
                            cExposiçãoIH.Option1.Enabled = True
                            cExposiçãoIH.Option2.Enabled = True
                        End If

                        cExposiçãoIH.Show()
                        cExposiçãoIH.BringToFront()
                    End If

                End If

            ' Given-temperature mode computes a resistance, which is refused for class 4 sections
            ' with a message even when Silent.
            Case opção4_2 Or opção5_2 'temperatura crítica
                If Val(classe) = 4 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Este perfil é de classe 4! O Elefir-EN só calcula o momento resistente para secções de classe 1, 2 ou 3."
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "This is a class 4 profile! Elefir-EN only calculates the design moment resistance for class 1, 2 or 3 sections."
                    MsgBox(mensagem, vbExclamation, titulo)
                    Exit Sub
                End If

                secção = Strings.Left(secção, 21).Trim

                '-----------
                'kE = min(20 , kTheta) --> nas tabelas, qdo a temperatura é inferior a 20 ºC, temp = 20 ºC

                NRd = MRd(20, True)
                NRd_Temp = Math.Min(MRd(temperatura_critica, False), NRd)

                ' u0 is set to 1 because no bending factor is computed in this mode.
                u0 = 1 'não foi calculado o factor de flexão

                'resultados dos desenhos
                With ResultadosMec 'resultados
                    .Label14.Visible = True
                    .Label1.Visible = True

                    If My.Settings.UserLanguagePreference = "pt" Then
                        .Label6.Text = secção & " (Classe" & classe
                        If perfil = "CHS" Then .Label6.Text += " / considerando compressão"
                        .Label6.Text += ")"

                        .lblCriticalTemperatureResult1.Text = "Temperatura: " & FormatarNum(temperatura_critica, 1) & " ºC"

                        .Label1.Text = "(Factor de redução, k     : " & FormatarNum(kfy(temperatura_critica), 3) & ")"

                        .Label14.Location = New System.Drawing.Point(325, 13)

                        .Label9.Text = "Momento flector resistente: " & FormatarNum(NRd_Temp, 3) & " kNm"
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        .Label6.Text = secção & " (Class" & classe
                        If perfil = "CHS" Then .Label6.Text += " / considering compression"
                        .Label6.Text += ")"

                        .lblCriticalTemperatureResult1.Text = "Temperature: " & FormatarNum(temperatura_critica, 1) & " ºC"

                        .Label1.Text = "(Reduction factor, k     : " & FormatarNum(kfy(temperatura_critica), 3) & ")"
                        .Label14.Location = New System.Drawing.Point(314, 13)

                        ' Only the English text tells LTB resistance apart from plain resistance.
                        If EncLat Then
                            .Label9.Text = "Design LTB moment resistance: " & FormatarNum(NRd_Temp, 3) & " kNm"
                        Else
                            .Label9.Text = "Design moment resistance: " & FormatarNum(NRd_Temp, 3) & " kNm"
                        End If

                    End If

                    ' When the result equals the room-temperature value and there is no LTB
                    ' loading, a note says it is the EN 1993-1-1 room-temperature resistance.
                    If NRd_Temp = NRd Then 'se tiver reduzido
                        If EncLat Then
                            .gggg.Visible = False
                        Else
                            If My.Settings.UserLanguagePreference = "pt" Then .gggg.Text = "Este é o momento resistente à temperatura ambiente de acordo com a EN 1993-1-1."
                            If My.Settings.UserLanguagePreference = "en" Then .gggg.Text = "This is the design moment resistance at room temperature according to EN 1993-1-1."
                            .gggg.Visible = True
                        End If
                    End If

                    ' Silent leaves after the labels are filled but before the form opens.
                    If Silent = True Then mensagem = "" : Exit Sub
                    .Show()

                    .BringToFront()
                End With

            ' Given-time mode has the same class 4 refusal as the given-temperature mode.
            Case opção4_3 Or opção5_3 'tempo crítico
                If Val(classe) = 4 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Este perfil é de classe 4! O Elefir-EN só calcula o momento resistente para secções de classe 1, 2 ou 3."
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "This is a class 4 profile! Elefir-EN only calculates the design moment resistance for class 1, 2 or 3 sections."
                    MsgBox(mensagem, vbExclamation, titulo)
                    Exit Sub
                End If

                ' Swaps the flags set at the start so the exposure form follows the
                ' temperature-based path.
                calctemp = True : calctempo = False

                ' Silent leaves before any exposure form opens.
                If Silent = True Then mensagem = "" : Exit Sub

                ' Profile routing matches the fire-resistance branch above, with the minor-axis
                ' image now keyed on opção5_3.
                opçãoTemp = "Outro"
                If My.Settings.UserLanguagePreference = "en" Then opçãoTemp = "Other"
                If perfil = "CHS" Or (perfil = opçãoTemp And DefPerfil.RadioButton3.Checked = True) Then
                    cExposiçãoC.Show()
                    cExposiçãoC.BringToFront()
                ElseIf perfil = "SHS" Or perfil = "RHS" Or (perfil = opçãoTemp And DefPerfil.RadioButton2.Checked = True) Then
                    cExposiçãoSR.Picture1.Image = My.Resources._4s_SR
                    If opção5_3 Then cExposiçãoSR.Picture1.Image = My.Resources._4s_SR_fraco
                    If k1k2.ValorK1_1.Checked Then
                        cExposiçãoSR.Option1.Checked = True
                        cExposiçãoSR.Option2.Enabled = False
                    ElseIf k1k2.ValorK1_07.Checked Then
                        cExposiçãoSR.Option1.Enabled = False
                        cExposiçãoSR.Option2.Checked = True
                        cExposiçãoSR.Option3.Checked = True
                        cExposiçãoSR.Option3.Enabled = True
                        cExposiçãoSR.Option4.Enabled = True

                    ElseIf k1k2.ValorK1_085.Checked Then
                        ' In this k1 branch Option4 is checked rather than Option3, unlike the
                        ' matching branch in the loads case.
                        cExposiçãoSR.Option1.Enabled = False
                        cExposiçãoSR.Option2.Checked = True
                        cExposiçãoSR.Option4.Checked = True
                        cExposiçãoSR.Option3.Enabled = True
                        cExposiçãoSR.Option4.Enabled = True
                    End If

                    If EncLat = True Then
                        cExposiçãoSR.Option1.Enabled = True
                        cExposiçãoSR.Option2.Enabled = True
                    End If

                    cExposiçãoSR.Show()
                    cExposiçãoSR.BringToFront()
                ElseIf perfil = "L" Then
                    cExposiçãoL.Show()
                    cExposiçãoL.BringToFront()
                Else 'Exposição a 3 ou 4 faces
                    cExposiçãoIH.Picture1.Image = My.Resources._4s
                    If opção5_3 Then cExposiçãoIH.Picture1.Image = My.Resources._4s_fraco
                    If k1k2.ValorK1_1.Checked Then
                        cExposiçãoIH.Option1.Checked = True
                        cExposiçãoIH.Option2.Enabled = False
                    ElseIf k1k2.ValorK1_07.Checked Then
                        cExposiçãoIH.Option1.Enabled = False
                        cExposiçãoIH.Option2.Checked = True
                        cExposiçãoIH.Option3.Checked = True
                        cExposiçãoIH.Option3.Enabled = True
                        cExposiçãoIH.Option4.Enabled = True
                        cExposiçãoIH.Option5.Enabled = True

                    ElseIf k1k2.ValorK1_085.Checked Then
                        cExposiçãoIH.Option1.Enabled = False
                        cExposiçãoIH.Option2.Checked = True
                        cExposiçãoIH.Option3.Checked = False
                        cExposiçãoIH.Option4.Checked = False
                        cExposiçãoIH.Option5.Checked = False
                        cExposiçãoIH.Option3.Enabled = True
                        cExposiçãoIH.Option4.Enabled = True
                        cExposiçãoIH.Option5.Enabled = True
                    End If

                    If EncLat = True Then
                        cExposiçãoIH.Option1.Enabled = True
                        cExposiçãoIH.Option2.Enabled = True
                    End If

                    cExposiçãoIH.Show()
                    cExposiçãoIH.BringToFront()
                End If
        End Select

        ' The input form is hidden once a result or exposure form has been opened, or when no mode
        ' case matched.
        Me.Hide()

    End Sub
    '------------------------------------------

End Class
