' Builds the fire-design parts of an RTF report by appending to the shared string value: the
' bending-and-shear, time/temperature and exposure sections, then the protection section. The text
' comes from controls on the calculation forms and from module-level flags and results. The Subs
' only append, so the order in which callers run them is the order the sections appear. Headings
' follow UserLanguagePreference ("pt" or "en"; with any other value the heading is skipped), while
' the body repeats control texts as they stand.
Partial Module _Relatório

#Region "Mecânica"

    ''' <summary>
    ''' Select Case True takes the first checked radio button in the listed order and prints its
    ''' text. Only the RadioButton6 and RadioButton5 cases add a computed value. If no button is
    ''' checked, no method line is written, but the loads and k factors still follow.
    ''' </summary>
    Sub r_flexãoEsfTransverso()
        With calc_FlexãoEsfTransverso
            If My.MySettings.Default.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul ELEMENTO SUJEITO A FLEXÃO E ESFORÇO TRANSVERSO}"
            If My.MySettings.Default.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul ELEMENT SUBMITTED TO BENDING AND SHEAR}"
            value &= "\par"
            Select Case True
                Case .RadioButton7.Checked
                    value &= "\par " & .RadioButton7.Text & ": "
                Case .RadioButton6.Checked
                    value &= "\par " & .RadioButton6.Text & ": "
                    value &= "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " & temperatura_critica & " ºC"
                Case .RadioButton5.Checked
                    value &= "\par " & .RadioButton5.Text & ": "
                    ' tempo_critico is divided by 60 and printed in minutes without rounding, so
                    ' 1800 prints as 30 and 1850 as 30.8333….
                    value &= "t\dn3\fs15 cr\up0\fs18  = " & tempo_critico / 60 & " min"
                Case .RadioButton1.Checked
                    value &= "\par " & .RadioButton1.Text & ": "
            End Select
            ' The loads are the raw TextBox texts, so the report shows exactly what was typed
            ' rather than a parsed number.
            value &= "\par\par " & .Label9.Text & " V\dn3\fs15 fi,Ed\up0\fs18  = " & .TextBox2.Text & " kN"
            value &= "\par\par " & .Label25.Text & " M\dn3\fs15 fi,Ed\up0\fs18  = " & .TextBox3.Text & " kNm"
            value &= "\par\par{\ul " & .Frame1.Text & "}"
            value &= "\par " & .Label4.Text & ": k\dn3\fs15 1\up0\fs18  = " & .Label30.Text
            value &= "\par " & .Label5.Text & ": k\dn3\fs15 2\up0\fs18  = " & .Label31.Text
        End With
    End Sub

    ''' <summary>
    ''' opção7 picks which heading is printed: True gives temperature as a function of time, False
    ''' gives time as a function of temperature.
    ''' </summary>
    Sub r_tempoTemperatura()
        With Form10
            If opção7 = True Then
                If My.MySettings.Default.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul TEMPERATURA EM FUNÇÃO DO TEMPO}"
                If My.MySettings.Default.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul TEMPERATURE FUNCTION OF TIME}"
            Else
                If My.MySettings.Default.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul TEMPO EM FUNÇÃO DA TEMPERATURA}"
                If My.MySettings.Default.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul TIME FUNCTION OF TEMPERATURE}"
            End If
            ' When opção7_1 is True the section line is left out and only the final Label1/Text1
            ' line is written.
            If opção7_1 = False Then
                ' Entry 13 of Combo1 (typed section factor) prints the Text2 value with its m-1 unit
                ' instead of secção.
                If .Combo1.SelectedIndex = 13 Then
                    value &= "\par\par " & .Frame1.Text & " " & .Combo1.Text & " - " & .Label4.Text & " " & .Text2.Text & " m-1"
                Else
                    ' All other entries print the module variable secção rather than the combo
                    ' text.
                    value &= "\par\par " & .Frame1.Text & " " & secção
                End If
            End If
            value &= "\par\par " & .Label1.Text & " " & .Text1.Text & " " & .Label2.Text
        End With
    End Sub

    Sub r_cExposição()
        ' With either flag True the whole exposure section, heading included, is left out.
        If opção7_1 = True Or opção8_1 = True Then Exit Sub
        If My.MySettings.Default.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul EXPOSIÇÃO}"
        If My.MySettings.Default.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul EXPOSURE}"
        ' When defMassividade is True, the section is just the heading plus Curvas.Label3, and the
        ' cExposição forms are not read.
        If defMassividade = True Then
            value &= "\par\par " & Curvas.Label3.Text : Exit Sub
        End If
        ' cExposição chooses the form that supplies the text. Values other than 1 to 4 leave only
        ' the heading. Cases 2 and 4 write two option groups, and the second group starts with a
        ' single \par so it sits on the next line.
        Select Case cExposição
            Case 1
                With cExposiçãoC
                    Select Case True
                        Case .Option3.Checked : value &= "\par\par " & .Frame2.Text & " " & .Option3.Text
                        Case .Option4.Checked : value &= "\par\par " & .Frame2.Text & " " & .Option4.Text
                        Case .Option5.Checked : value &= "\par\par " & .Frame2.Text & " " & .Option5.Text
                    End Select
                End With
            Case 2
                With cExposiçãoIH
                    Select Case True
                        Case .Option1.Checked : value &= "\par\par " & .Frame1.Text & " " & .Option1.Text
                        Case .Option2.Checked : value &= "\par\par " & .Frame1.Text & " " & .Option2.Text
                    End Select
                    Select Case True
                        Case .Option3.Checked : value &= "\par " & .Frame2.Text & " " & .Option3.Text
                        Case .Option4.Checked : value &= "\par " & .Frame2.Text & " " & .Option4.Text
                        Case .Option5.Checked : value &= "\par " & .Frame2.Text & " " & .Option5.Text
                    End Select
                End With
            Case 3
                With cExposiçãoL
                    Select Case True
                        Case .Option3.Checked : value &= "\par\par " & .Frame2.Text & " " & .Option3.Text
                        Case .Option4.Checked : value &= "\par\par " & .Frame2.Text & " " & .Option4.Text
                        Case .Option5.Checked : value &= "\par\par " & .Frame2.Text & " " & .Option5.Text
                    End Select
                End With
            Case 4
                With cExposiçãoSR
                    Select Case True
                        Case .Option1.Checked : value &= "\par\par " & .Frame1.Text & " " & .Option1.Text
                        Case .Option2.Checked : value &= "\par\par " & .Frame1.Text & " " & .Option2.Text
                    End Select
                    Select Case True
                        Case .Option3.Checked : value &= "\par " & .Frame2.Text & " " & .Option3.Text
                        Case .Option4.Checked : value &= "\par " & .Frame2.Text & " " & .Option4.Text
                    End Select
                End With
        End Select
    End Sub

#End Region

#Region "Protecção"

    ''' <summary>
    ''' revInterpol chooses the source of the material data: the revTemp table when True, the
    ''' Revestimento labels otherwise.
    ''' </summary>
    Sub r_protecção()
        If My.MySettings.Default.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul PROTECÇÃO}"
        If My.MySettings.Default.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul PROTECTION}"
        If revInterpol Then
            With Revestimento
                value &= "\par\par " & .Frame2.Text & " " & revTemperatura.TextBox1.Text
                ' Thickness is printed only when espCalcular is False. esp_prot is multiplied by
                ' 1000 for millimetres, so 0.02 prints as 20 mm.
                If espCalcular = False Then value &= "\par " & .Label2.Text & " " & esp_prot * 1000 & " mm"
            End With
            If My.MySettings.Default.UserLanguagePreference = "pt" Then value &= "\par\par Temperatura\tab Massa Esp.\tab Condutiv. Térmica\tab Calor Específico"
            If My.MySettings.Default.UserLanguagePreference = "en" Then value &= "\par\par Temperature\tab Unit mass\tab Condutivity\tab Specific heat"
            value &= "\par [ºC]\tab [kg/m³]\tab [W/mK]\tab [J/kgK]"
            ' Each column of revTemp becomes one italic row. Rows 0 to 3 supply the four
            ' tab-separated values under the headers above. If the second dimension is empty, no
            ' rows are written.
            For i As Byte = 0 To revTemp.GetLength(1) - 1
                value &= "\par {\i " & revTemp(0, i) & "\tab " & revTemp(1, i) & "\tab " & revTemp(2, i) & "\tab " & revTemp(3, i) & "}"
            Next
            ' The water content is read from row 4, column 0 only, so it is a single value for the
            ' whole table.
            If My.MySettings.Default.UserLanguagePreference = "pt" Then value &= "\par\par Teor de água: " & revTemp(4, 0) & "%"
            If My.MySettings.Default.UserLanguagePreference = "en" Then value &= "\par\par Humidity Content: " & revTemp(4, 0) & "%"
        Else
            With Revestimento
                value &= "\par\par " & .Frame2.Text & " " & .Combo1.Text
                If espCalcular = False Then value &= "\par " & .Label2.Text & " " & esp_prot * 1000 & " mm"
                ' Each \f1 … \f0 pair switches the middle label to font 1 and back to font 0
                ' before the unit label.
                value &= "\par " & .Label4.Text & " \f1 " & .Label7.Text & " \f0 " & .Label11.Text
                value &= "\par " & .Label5.Text & " \f1 " & .Label8.Text & " \f0 " & .Label12.Text
                value &= "\par " & .Label6.Text & " " & .Label9.Text & " " & .Label13.Text
                value &= "\par " & .Label19.Text & " " & .Label20.Text & " " & .Label21.Text
            End With
        End If
    End Sub

#End Region
    
End Module
