' Builds the RTF text of a calculation report by appending fragments to the shared string value,
' one section per routine: a header with project name, date and partial factors, the inputs chosen
' for tension, compression, shear, bending and continuous-beam cases, a results block and a graph
' heading. Each routine reads its data directly from open forms (control Text, Checked and Tag)
' and from module-level variables, and writes only by concatenation. The order in which callers
' invoke the routines is therefore the order of the sections in the report. Headings and fixed
' sentences are in Portuguese or English according to My.Settings.UserLanguagePreference, and any
' other value leaves them out.
Partial Module _Relatório

    Public Sub r_resultados()
        ' When opção7 or opção8 is set, no results block is written at all. When opção6 is set,
        ' the work is handed to the combined-bending routine, which has its own form.
        If opção7 Or opção8 Then
            Exit Sub
        ElseIf opção6 = True Then
            Call r_resultadosFlexaoComposta()
            Exit Sub
        Else
            With ResultadosMec
                ' The two language tests are independent, so a preference other than "pt" or "en"
                ' adds no heading but still adds the result lines below.
                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul RESULTADOS}"
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul RESULTS}"

                If opção6 = False Then
                    value &= "\par\par " & .lblCriticalTemperatureResult1.Text
                    If .Label11.Text <> "" Then value &= "\par " & .Label11.Text
                    ' Optional labels are written only when their Tag equals the string "True". A
                    ' Tag left as Nothing compares as empty, so that label is skipped.
                    If .hahaha.Tag = "True" Then value &= "\par " & .hahaha.Text
                    If .Label2.Tag = "True" Then value &= "\par " & .Label2.Text
                    ' Raw line breaks are not paragraph marks in RTF, so they are replaced with
                    ' spaces to keep the label's words separated on one line.
                    If .Label9.Tag = "True" Then value &= "\par " & Replace(.Label9.Text, vbNewLine, " ")
                    If .gggg.Tag = "True" Then value &= "\par " & .gggg.Text
                    If .Label5.Tag = "True" Then value &= "\par " & .Label5.Text & " " & .Label10.Text

                    ' The moment check is printed only under opção9_2 and when lblMom1 is flagged.
                    ' Ed is the acting moment, lblMomSignal holds the comparison sign, and Rd is
                    ' the resistance.
                    If opção9_2 Then
                        If .lblMom1.Tag = "True" Then
                            ' ShearAffect chooses the resistance symbol: with shear it gains a V
                            ' in the subscript, for example M z,V,fi,Rd instead of M z,fi,Rd.
                            ' opção4 picks the y axis over the z axis.
                            If ShearAffect = False Then
                                If opção4 Then
                                    value &= "\par M\dn3\fs15 y,fi,Ed\up0\fs18=" & .lblMomfiEd.Text & " " & .lblMomSignal.Text & " M\dn3\fs15 y,fi,Rd\up0\fs18=" & .lblMomfiRd.Text & ""
                                Else
                                    value &= "\par M\dn3\fs15 z,fi,Ed\up0\fs18=" & .lblMomfiEd.Text & " " & .lblMomSignal.Text & " M\dn3\fs15 z,fi,Rd\up0\fs18=" & .lblMomfiRd.Text & ""
                                End If
                            Else
                                If opção4 Then
                                    value &= "\par M\dn3\fs15 y,fi,Ed\up0\fs18=" & .lblMomfiEd.Text & " " & .lblMomSignal.Text & " M\dn3\fs15 y,V,fi,Rd\up0\fs18=" & .lblMomfiRd.Text & ""
                                Else
                                    value &= "\par M\dn3\fs15 z,fi,Ed\up0\fs18=" & .lblMomfiEd.Text & " " & .lblMomSignal.Text & " M\dn3\fs15 z,V,fi,Rd\up0\fs18=" & .lblMomfiRd.Text & ""
                                End If
                            End If
                        End If
                    End If
                Else
                    ' The heading for the resisting element comes first. The cross-section lines
                    ' follow only when Label13 is not flagged; otherwise Label13's text replaces
                    ' them.
                    value &= "\par\par " & .lblResistanceElement.Text

                    value &= "\par " & .lblCriticalTemperatureResult1.Text
                    If .Label2.Tag = "True" Then value &= "\par " & .Label2.Text
                    If .abcabc.Tag = "True" Then value &= "\par " & .abcabc.Text
                    If .Label13.Tag = "True" Then
                        value &= "\par\par " & .Label13.Text
                    Else
                        value &= "\par\par " & .lblCrossSection.Text
                        value &= "\par " & .lblCriticalTemperatureResult2.Text
                    End If
                    value &= "\par\par " & .lblCriticalTemperature.Text
                End If
            End With
        End If
    End Sub

    Public Sub r_resultadosFlexaoComposta()
        If opção7 Or opção8 Then
            Exit Sub
        Else
            ' Uses the RTFText of the critical-temperature controls rather than Text. These
            ' fragments are inserted as RTF, so any formatting they carry is kept.
            With ResultadosFlexãoComposta
                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul RESULTADOS}"
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul RESULTS}"

                If opção6 = False Then
                    value &= "\par\par " & .cclblCriticalTemperatureResult1.RTFText
                    If .lblModYoung.Tag = "True" Then value &= "\par " & .lblModYoung.Text
                    If .Label5.Tag = "True" Then value &= "\par " & .Label5.Text & " " & .Label10.Text
                Else
                    ' The element name is wrapped in its own group so the bold ends at the closing
                    ' brace.
                    value &= "\par\par{\b " & .lblElement.Text & "}"
                    value &= "\par " & .cclblCriticalTemperatureResult1.RTFText
                    If .lblModYoung.Tag = "True" Then value &= "\par " & .lblModYoung.Text
                    If .lblEncLat.Tag = "True" Then value &= "\par " & .lblEncLat.Text
                    If .Label13.Tag = "True" Then
                        value &= "\par\par " & .Label13.Text
                    Else
                        value &= "\par\par " & .cclblCriticalTemperatureResult2.RTFText
                    End If
                    value &= "\par\par " & .lblCriticalTemperature.Text
                End If
            End With
        End If
    End Sub

    Public Sub r_grafico()
        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul GRÁFICO}"
        If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul GRAPH}"
        ' Only the heading is written here. The routine also raises showGraph, which is the sole
        ' effect that marks the graph as requested.
        showGraph = True
    End Sub

    Public Sub r_cabeçalho()
        If My.Settings.UserLanguagePreference = "pt" Then
            ' Tab stops are given in twips, and the English layout uses different last two stops.
            ' They are set before any text so the whole report uses them.
            value &= "\tx3000\tx4250\tx6000\tx7850"
            value &= "\fs20{\b RELATÓRIO DO ELEFIR-EN}"
            value &= "\par\par \fs18 Nome do projecto: " & MenuInicial.TextBox2.Text
            ' In a custom format the "/" is replaced by the current culture's date separator. Day
            ' and month are always two digits.
            value &= "\par Data: " & Date.Today.ToString("dd/MM/yyyy") & "\par"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            value &= "\tx3000\tx4250\tx5500\tx6750"
            value &= "\fs22{\b ELEFIR-EN REPORT}"
            value &= "\par\par \fs18 Project name: " & MenuInicial.TextBox2.Text
            value &= "\par Date: " & Date.Today.ToString("dd/MM/yyyy") & "\par"
        End If
        ' Font 1 is selected for the single symbol letter and \f0 switches back before the
        ' subscript. The partial factors are formatted with two decimals by FormatarNum.
        value &= "\f1 g\dn3\f0\fs15 M0\up0\fs18  = " & FormatarNum(gamaM0, 2)
        value &= "\par\f1 g\dn3\f0\fs15 M,fi\up0\fs18  = " & FormatarNum(gamaMfi, 2)
    End Sub

    Public Sub r_tracção()
        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul ELEMENTO SUJEITO A TRACÇÃO}"
        If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul ELEMENT SUBMITTED TO TENSION}"
        value &= "\par"
        With calc_Tracção
            ' Comparing True with each Checked picks the first checked option in this order. If
            ' none is checked, the section gets the heading and nothing more.
            Dim calc As Boolean = True
            If calc = .Option1.Checked Then
                value &= "\par " & .Option1.Text & ": "
                value &= "N\dn3\fs15 fi,Ed\up0\fs18  = " & .Text1.Text & " kN"
            ElseIf calc = .Option2.Checked Then
                value &= "\par " & .Option2.Text & ": "
                value &= "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " & .Text2.Text & " ºC"
            ElseIf calc = .Option3.Checked Then
                value &= "\par " & .Option3.Text & ": "
                value &= "t\dn3\fs15 cr\up0\fs18  = " & .Text3.Text & " min"
            ElseIf calc = .Option4.Checked Then
                value &= "\par " & .Option4.Text & ": "
                value &= "N\dn3\fs15 fi,Ed\up0\fs18  = " & .TextBox1.Text & " kN"
            End If
        End With
    End Sub

    Public Sub r_compressão()
        With calc_Compressão
            If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul ELEMENTO SUJEITO A COMPRESSÃO}"
            If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul ELEMENT SUBMITTED TO COMPRESSION}"
            value &= "\par"
            ' Val reads only the leading number and uses "." as the decimal mark. For example,
            ' "3000 mm" gives 3000, "2,5" gives 2 and an empty box gives 0.
            value &= "\par " & .GroupBox1.Text & " " & .Label13.Text & " " & Val(.TextBox2.Text) & " mm"

            Dim calc1 As Boolean = True
            ' Option4 reports only the y buckling-length ratio and Option5 only the z ratio. Any
            ' other state, including neither checked, prints both.
            If calc1 = .Option4.Checked Then
                value &= "\par " & .Frame3.Text & "l\dn2\fs15 y,fi\up0\fs18 /L\dn2\fs15 y\up0\fs18 = " & .txtBuckY.Text
            ElseIf calc1 = .Option5.Checked Then
                value &= "\par " & .Frame3.Text & "l\dn2\fs15 z,fi\up0\fs18 /L\dn2\fs15 z\up0\fs18 = " & .txtBuckZ.Text
            Else
                value &= "\par " & .Frame3.Text & "l\dn2\fs15 y,fi\up0\fs18 /L\dn2\fs15 y\up0\fs18 = " & .txtBuckY.Text & "; l\dn2\fs15 z,fi\up0\fs18 /L\dn2\fs15 z\up0\fs18 = " & .txtBuckZ.Text
            End If

            Dim calc As Boolean = True
            If calc = .Option1.Checked Then
                value &= "\par " & .Option1.Text & ": "
                value &= "N\dn3\fs15 fi,Ed\up0\fs18  = " & .Text1.Text & " kN"
            ElseIf calc = .Option2.Checked Then
                value &= "\par " & .Option2.Text & ": "
                value &= "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " & .Text2.Text & " ºC"
            ElseIf calc = .Option3.Checked Then
                value &= "\par " & .Option3.Text & ": "
                value &= "t\dn3\fs15 cr\up0\fs18  = " & .Text3.Text & " min"
            ElseIf calc = .RadioButton2.Checked Then
                value &= "\par " & .RadioButton2.Text & ": "
                value &= "N\dn3\fs15 fi,Ed\up0\fs18  = " & .TextBox3.Text & " kN"
            End If
        End With
    End Sub

    Public Sub r_esforçoTransverso()
        With calc_EsforçoTransverso
            If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul ELEMENTO SUJEITO A ESFORÇO TRANSVERSO}"
            If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul ELEMENT SUBMITTED TO SHEAR}"
            value &= "\par"
            ' The choice between RadioButton1 and RadioButton2 is reported only for profiles other
            ' than CHS and SHS. Among those, it appears only for the generic "Outro"/"Other"
            ' profile while DefPerfil.RadioButton3 is unchecked.
            If perfil <> "CHS" And perfil <> "SHS" Then
                If (perfil = "Outro" Or perfil = "Other") And DefPerfil.RadioButton3.Checked = False Then
                    Dim calc As Boolean = True
                    ' If RadioButton1 is not checked, RadioButton2's text is printed even when
                    ' neither button is checked.
                    If calc = .RadioButton1.Checked Then
                        value &= "\par " & .RadioButton1.Text
                    Else
                        value &= "\par " & .RadioButton2.Text
                    End If
                End If
            End If

            Dim calc1 As Boolean = True
            If calc1 = .Option1.Checked Then
                value &= "\par " & .Option1.Text & ": "
                value &= "V\dn3\fs15 fi,Ed\up0\fs18  = " & .Text1.Text & " kN"
            ElseIf calc1 = .Option2.Checked Then
                value &= "\par " & .Option2.Text & ": "
                value &= "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " & .Text2.Text & " ºC"
            ElseIf calc1 = .Option3.Checked Then
                value &= "\par " & .Option3.Text & ": "
                value &= "t\dn3\fs15 cr\up0\fs18  = " & .Text3.Text & " min"
            ElseIf calc1 = .RadioButton3.Checked Then
                value &= "\par " & .RadioButton3.Text & ": "
                value &= "V\dn3\fs15 fi,Ed\up0\fs18  = " & .TextBox1.Text & " kN"
            End If
        End With
    End Sub

    Public Sub r_flexãoEixoForte()
        With calc_Flexão
            If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul ELEMENTO SUJEITO A FLEXÃO EM TORNO DO EIXO FORTE}"
            If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul ELEMENT SUBMITTED TO BENDING ABOUT THE MAJOR AXIS}"
            value &= "\par"
            Dim calc As Boolean = True
            If calc = .optCriticalTemperatureFunctionLoads.Checked Then
                value &= "\par " & .optCriticalTemperatureFunctionLoads.Text & ": "
                ' Bending values come from module-level variables (MyfiEd, temperatura_critica,
                ' tempo_critico) rather than from the form's text boxes. They are written with
                ' default string conversion.
                value &= "M\dn3\fs15 fi,Ed\up0\fs18  = " & MyfiEd & " kNm"
            ElseIf calc = .optLoadFunctionTemperature.Checked Then
                value &= "\par " & .optLoadFunctionTemperature.Text & ": "
                value &= "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " & temperatura_critica & " ºC"
            ElseIf calc = .optLoadFunctionTime.Checked Then
                value &= "\par " & .optLoadFunctionTime.Text & ": "
                ' The stored critical time is divided by 60 for the min label. For example, 1800
                ' prints as 30 and 90 prints as 1.5.
                value &= "t\dn3\fs15 cr\up0\fs18  = " & tempo_critico / 60 & " min"
            ElseIf calc = .optFireResistanceFunctionLoads.Checked Then
                value &= "\par " & .optFireResistanceFunctionLoads.Text & ": "
                value &= "M\dn3\fs15 fi,Ed\up0\fs18  = " & MyfiEd & " kNm"
            End If
            Dim calc1 As Boolean = True
            ' Without lateral torsional buckling, the correction factors k1 and k2 from the form
            ' are listed under Frame1's title.
            If calc1 = .optNO_LTB.Checked Then
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par Lateral torsional buckling not allowed."
                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par Não há encurvadura lateral."
                value &= "\par\par{\ul " & .Frame1.Text & "}"
                value &= "\par " & .Label4.Text & ": k\dn3\fs15 1\up0\fs18  = " & .lblK1.Text
                value &= "\par " & .Label5.Text & ": k\dn3\fs15 2\up0\fs18  = " & .lblK2.Text
            ElseIf calc1 = .optWith_LTB.Checked Then
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par Lateral torsional buckling is allowed."
                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par Há encurvadura lateral."
                ' r_LTB is called before the length line, so its output appears above it. It is
                ' skipped, together with C1 and C2, when RadioButton3 is checked, while Mcr is
                ' printed in both cases.
                If .RadioButton3.Checked = False Then Call r_LTB()
                value &= "\par " & .Label9.Text & " " & Val(.Text4.Text) & " mm"
                If .RadioButton3.Checked = False Then
                    value &= "\par C\dn3\fs15 1\up0\fs18  = " & .TextBox1.Text
                    value &= "\par C\dn3\fs15 2\up0\fs18  = " & .TextBox2.Text
                End If
                value &= "\par M\dn3\fs15 cr\up0\fs18  = " & .TextBox3.Text & " kNm"
            End If
        End With
    End Sub

    Public Sub r_flexãoVC_semtransverso()
        With calc_FlexãoVC_semtransverso
            If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul VIGA CONTÍNUA SUJEITA A FLEXÃO EM TORNO DO EIXO FORTE}"
            If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul CONTINUOUS BEAM SUBMITTED TO BENDING ABOUT THE MAJOR AXIS}"
            value &= "\par"
            Dim calc As Boolean = True
            If calc = .RadioButton5.Checked Then
                value &= "\par " & .RadioButton5.Text & ": "
                ' qfi is formatted with three decimals. The first and last options both print the
                ' same qfi, labelled with their own option text.
                value &= "q\dn3\fs15 fi,Ed\up0\fs18  = " & FormatarNum(qfi, 3) & " kN/m"
            ElseIf calc = .RadioButton4.Checked Then
                value &= "\par " & .RadioButton4.Text & ": "
                value &= "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " & temperatura_critica & " ºC"
            ElseIf calc = .RadioButton3.Checked Then
                value &= "\par " & .RadioButton3.Text & ": "
                value &= "t\dn3\fs15 cr\up0\fs18  = " & tempo_critico / 60 & " min"
            ElseIf calc = .RadioButton6.Checked Then
                value &= "\par " & .RadioButton6.Text & ": "
                value &= "q\dn3\fs15 fi,Ed\up0\fs18  = " & FormatarNum(qfi, 3) & " kN/m"
            End If
            value &= "\par\par{\ul " & .Frame1.Text & "}"
            ' k1 and k2 are always listed for the continuous beam, unlike the simple bending
            ' section where they depend on the buckling choice.
            value &= "\par " & .Label19.Text & ": k\dn3\fs15 1\up0\fs18  = " & .Label30.Text
            value &= "\par " & .Label15.Text & ": k\dn3\fs15 2\up0\fs18  = " & .Label31.Text

            Dim calc1 As Boolean = True
            ' The span description comes from Label4 or Label5 according to the checked button. If
            ' neither is checked, only the length is printed.
            If calc1 = .RadioButton1.Checked Then
                value &= "\par\par " & .Label4.Text
            ElseIf calc1 = .RadioButton2.Checked Then
                value &= "\par\par " & .Label5.Text
            End If
            ' The length passes through Val, so a box holding "6000" prints L = 6000 mm and a
            ' non-numeric entry prints 0.
            value &= "\par L = " & Val(.TextBox1.Text) & " mm"
        End With
    End Sub

End Module
