Partial Module _Relatório

    ''' <summary>
    ''' Builds the full report into the shared string value, then shows it modally. Each r_ sub
    ''' appends to value, so the call order here is the section order in the report.
    ''' </summary>
    Public Sub relatorio()

        ' Only this variant resets showGraph and calls r_grafico; the numbered variants leave
        ' showGraph as it is.
        showGraph = False

        ' Utiliza-se um padrão de tipo de letra para o alfabeto latino e outro para o grego
        value = "{\rtf1\f0\fs22{\fonttbl{\f0\fnil\fcharset0 Arial;}{\f1\fnil\fcharset2 Symbol;}}"

        ' Chama os 3 subs que escrevem o cabeçalho, as temperaturas dos gases e o perfil da secção;
        r_cabeçalho()
        ' Header, temperature method and section always come first, in this order, in every report
        ' variant.
        r_temperatura()
        r_perfil()

        ' Chama o sub que escreve o tipo de verificação de segurança efectuada;
        Select Case True
            ' Select Case True runs only the first case whose flag is True, so the order of the
            ' cases decides which check text is written when several flags are set. With no flag
            ' set, the time-temperature text is written.
            Case opçãoB
                r_flexãoEsfTransverso()
            Case opção1
                r_tracção()
            Case opção2
                r_compressão()
            Case opção3
                r_esforçoTransverso()
            ' Here opção4 is tested before opção4b and opção4c. relatorio1 to relatorio4 test it
            ' after them, so with opção4 and opção4b both set, this writes the strong-axis text
            ' where they write r_flexãoVC.
            Case opção4
                r_flexãoEixoForte()
            Case opção4b
                r_flexãoVC()
            Case opção4c
                r_flexãoVC_semtransverso()
            Case opção5
                r_flexãoEixoFraco()
            Case opção6
                r_flexãoComposta()
            Case opção10
                r_flexãoTracção()
            Case Else
                r_tempoTemperatura()
        End Select

        'Escreve a classificação das piores exposições;
        r_cExposição()

        'Escreve o tipo de protecção
        If protecção Then
            r_protecção()
        End If

        ' Becomes False once a combined-bending or bending-tension RESULTS section has been
        ' written. It is passed to the curve result subs below.
        Dim procedeResults As Boolean = True

        ' ESCREVE OS RESULTADOS e define o tipo de curva com que se efectuou a análise;
        If (opção6 And (calc_FlexãoComposta.RadioButton7.Checked Or calc_FlexãoComposta.RadioButton8.Checked)) Then

            ' With RadioButton8 checked, this also writes exposure, protection and fire
            ' parameters, after the ones already written above.
            r_resFlexãoComposta()
            procedeResults = False

        End If

        ' opção10b takes precedence. When it is set, calc_BIFlexão's buttons decide, but the text
        ' still comes from r_resFlexãoTracção.
        If (opção10 And Not opção10b) Then

            If (calc_FlexãoTracção.RadioButton3.Checked Or calc_FlexãoTracção.RadioButton4.Checked) Then

                r_resFlexãoTracção()
                procedeResults = False

            End If

        ElseIf opção10b Then

            If (calc_BIFlexão.RadioButton3.Checked Or calc_BIFlexão.RadioButton4.Checked) Then

                r_resFlexãoTracção()
                procedeResults = False

            End If

        End If

        ' Only the first checked curve option is used. normal is reached only when Option4,
        ' Option5 and Option6 are all unchecked. Anything else falls to r_resOutras.
        Select Case True
            Case Curvas.Option4.Checked

                If utilizador Then

                    'Escreve os parâmetros;
                    r_pUtilizador()

                Else

                    'Escreve os parâmetros;
                    r_pCompartimento()
                    r_pIncêndio()

                End If

                'Chama o sub que escreve os resultados quando se efectua uma análise não-normal;
                r_resParametrica(procedeResults)

            Case Curvas.Option5.Checked
                r_resUtilizador(procedeResults)

            Case Curvas.Option6.Checked

                If QfuncT Then

                    r_flUtilizador()

                Else
                    r_flIncêndio()

                End If

                'Texto especial em caso de um único foco que não atinja o tecto, ou que, 
                '   após uma análise para 2 focos, eliminam-se as curvas que não atingem o tecto
                If fl_NumSeparated = 1 Then
                    ' Equal values count as reaching the ceiling. Only a strictly smaller
                    ' fl_Lf(fl_CurSeparated) gives the not-reaching text.
                    If fl_Lf(fl_CurSeparated) < fl_H Then
                        r_flnAtingeTecto()
                    Else
                        r_flAtingeTecto()
                    End If
                End If

                r_resFogoLocalizado(procedeResults)

            Case normal
                r_resNormal(procedeResults)

            Case Else
                r_resOutras(procedeResults)

        End Select

        ' The chart is added after all text sections, just before the window opens.
        r_grafico()

        ' Apareça a janela que mostra o relatório;
        Dim abrir As New Resultados_FO
        ' A new window instance per call. The other variants show the default Resultados_FO
        ' instance. Code after ShowDialog waits until the window closes.
        abrir.ShowDialog()
        abrir.Dispose()

    End Sub

    ''' <summary>
    ''' Same sequence as relatorio, but without the showGraph reset and the chart, and with
    ''' opção4b/opção4c tested before opção4.
    ''' </summary>
    Public Sub relatorio1()

        ' Utiliza-se um padrão de tipo de letra para o alfabeto latino e outro para o grego
        value = "{\rtf\f0\fs22{\fonttbl{\f0\fnil\fcharset0 Arial;}{\f1\fnil\fcharset2 Symbol;}}"
        ' Chama os 3 subs que escrevem o cabeçalho, as temperaturas dos gases e o perfil da secção;
        r_cabeçalho()
        r_temperatura()
        r_perfil()

        ' Chama o sub que escreve o tipo de verificação de segurança efectuada;
        Select Case True
            Case opçãoB
                r_flexãoEsfTransverso()
            Case opção1
                r_tracção()
            Case opção2
                r_compressão()
            Case opção3
                r_esforçoTransverso()
            Case opção4b
                r_flexãoVC()
            Case opção4c
                r_flexãoVC_semtransverso()
            Case opção4
                r_flexãoEixoForte()
            Case opção5
                r_flexãoEixoFraco()
            Case opção6
                r_flexãoComposta()
            Case opção10
                r_flexãoTracção()
            Case Else
                r_tempoTemperatura()
        End Select

        'Escreve a classificação das piores exposições;
        r_cExposição()

        'Escreve o tipo de protecção
        If protecção Then
            r_protecção()
        End If

        Dim procedeResults As Boolean = True

        ' ESCREVE OS RESULTADOS e define o tipo de curva com que se efectuou a análise;
        If (opção6 And (calc_FlexãoComposta.RadioButton7.Checked Or calc_FlexãoComposta.RadioButton8.Checked)) Then

            r_resFlexãoComposta()
            procedeResults = False

        End If

        If (opção10 And Not opção10b) Then

            If (calc_FlexãoTracção.RadioButton3.Checked Or calc_FlexãoTracção.RadioButton4.Checked) Then

                r_resFlexãoTracção()
                procedeResults = False

            End If

        ElseIf opção10b Then

            If (calc_BIFlexão.RadioButton3.Checked Or calc_BIFlexão.RadioButton4.Checked) Then

                r_resFlexãoTracção()
                procedeResults = False

            End If

        End If

        Select Case True
            Case Curvas.Option4.Checked

                If utilizador Then

                    'Escreve os parâmetros;
                    r_pUtilizador()

                Else

                    'Escreve os parâmetros;
                    r_pCompartimento()
                    r_pIncêndio()

                End If

                'Chama o sub que escreve os resultados quando se efectua uma análise não-normal;
                r_resParametrica(procedeResults)

            Case Curvas.Option5.Checked
                r_resUtilizador(procedeResults)

            Case Curvas.Option6.Checked

                If QfuncT Then

                    r_flUtilizador()

                Else
                    r_flIncêndio()

                End If

                'Texto especial em caso de um único foco que não atinja o tecto, ou que, 
                '   após uma análise para 2 focos, eliminam-se as curvas que não atingem o tecto
                If fl_NumSeparated = 1 Then
                    If fl_Lf(fl_CurSeparated) < fl_H Then
                        r_flnAtingeTecto()
                    Else
                        r_flAtingeTecto()
                    End If
                End If

                r_resFogoLocalizado(procedeResults)

            Case normal
                r_resNormal(procedeResults)

            Case Else
                r_resOutras(procedeResults)

        End Select

        ' Apareça a janela que mostra o relatório;
        Resultados_FO.ShowDialog()
    End Sub

    ''' <summary>
    ''' Report without parameters or results: it stops after exposure and protection.
    ''' </summary>
    Public Sub relatorio2()
        ' Utiliza-se um padrão de tipo de letra para o alfabeto latino e outro para o grego
        value = "{\rtf\f0\fs22{\fonttbl{\f0\fnil\fcharset0 Arial;}{\f1\fnil\fcharset2 Symbol;}}"
        ' Chama os 3 subs que escrevem o cabeçalho, as temperaturas dos gases e o perfil da secção;
        r_cabeçalho()
        r_temperatura()
        r_perfil()

        ' Chama o sub que escreve o tipo de verificação de segurança efectuada;
        Select Case True
            Case opçãoB
                r_flexãoEsfTransverso()
            Case opção1
                r_tracção()
            Case opção2
                r_compressão()
            Case opção3
                r_esforçoTransverso()
            Case opção4b
                r_flexãoVC()
            Case opção4c
                r_flexãoVC_semtransverso()
            Case opção4
                r_flexãoEixoForte()
            Case opção5
                r_flexãoEixoFraco()
            Case opção6
                r_flexãoComposta()
            Case opção10
                r_flexãoTracção()
            Case Else
                r_tempoTemperatura()
        End Select

        'Escreve a classificação das piores exposições;
        r_cExposição()

        'Escreve o tipo de protecção
        If protecção Then r_protecção()

        ' Apareça a janela que mostra o relatório;
        Resultados_FO.ShowDialog()

    End Sub

    ''' <summary>
    ''' Results are written before the exposure classification, and protection is never written
    ''' here.
    ''' </summary>
    Public Sub relatorio3()
        'Todos os resultados ausentes
        ' Utiliza-se um padrão de tipo de letra para o alfabeto latino e outro para o grego
        value = "{\rtf\f0\fs22{\fonttbl{\f0\fnil\fcharset0 Arial;}{\f1\fnil\fcharset2 Symbol;}}"
        ' Chama os 3 subs que escrevem o cabeçalho, as temperaturas dos gases e o perfil da secção;
        r_cabeçalho()
        r_temperatura()
        r_perfil()

        ' Chama o sub que escreve o tipo de verificação de segurança efectuada;
        Select Case True
            Case opçãoB
                r_flexãoEsfTransverso()
            Case opção1
                r_tracção()
            Case opção2
                r_compressão()
            Case opção3
                r_esforçoTransverso()
            Case opção4b
                r_flexãoVC()
            Case opção4c
                r_flexãoVC_semtransverso()
            Case opção4
                r_flexãoEixoForte()
            Case opção5
                r_flexãoEixoFraco()
            Case opção6
                r_flexãoComposta()
            Case opção10
                r_flexãoTracção()
            Case Else
                r_tempoTemperatura()
        End Select

        'ESCREVE OS RESULTADOS e define o tipo de curva com que se efectuou a análise;
        r_resultados()

        'Escreve a classificação das piores exposições;
        r_cExposição()

        ' Apareça a janela que mostra o relatório;
        Resultados_FO.ShowDialog()

    End Sub

    ''' <summary>
    ''' Simplified report with no exposure or protection sections. Results are left out when
    ''' calctemp is True.
    ''' </summary>
    Public Sub relatorio4()
        'Versão Simplificada do Relatório
        ' Utiliza-se um padrão de tipo de letra para o alfabeto latino e outro para o grego

        value = "{\rtf\f0\fs22{\fonttbl{\f0\fnil\fcharset0 Arial;}{\f1\fnil\fcharset2 Symbol;}}"
        ' Chama os 3 subs que escrevem o cabeçalho, as temperaturas dos gases e o perfil da secção;
        r_cabeçalho()
        r_temperatura()
        r_perfil()

        ' Chama o sub que escreve o tipo de verificação de segurança efectuada;
        Select Case True
            Case opçãoB
                r_flexãoEsfTransverso()
            Case opção1
                r_tracção()
            Case opção2
                r_compressão()
            Case opção3
                r_esforçoTransverso()
            Case opção4b
                r_flexãoVC()
            Case opção4c
                r_flexãoVC_semtransverso()
            Case opção4
                r_flexãoEixoForte()
            Case opção5
                r_flexãoEixoFraco()
            Case opção6
                r_flexãoComposta()
            Case opção10
                r_flexãoTracção()
            Case Else
                r_tempoTemperatura()
        End Select

        ' ESCREVE OS RESULTADOS e define o tipo de curva com que se efectuou a análise;
        If Not calctemp Then
            r_resultados()
        End If

        ' Closes the group opened by {\rtf in the header.
        value = value & "}"

        ' Apareça a janela que mostra o relatório;
        Resultados_FO.ShowDialog()
    End Sub

    ''' <summary>
    ''' Always writes the combined-bending check and its results, whatever the opção flags are.
    ''' </summary>
    Public Sub relatorio5() ' Flexão composta

        ' Utiliza-se um padrão de tipo de letra para o alfabeto latino e outro para o grego

        value = "{\rtf\f0\fs22{\fonttbl{\f0\fnil\fcharset0 Arial;}{\f1\fnil\fcharset2 Symbol;}}"
        ' Chama os 3 subs que escrevem o cabeçalho, as temperaturas dos gases e o perfil da secção;
        r_cabeçalho()
        r_temperatura()
        r_perfil()
        r_flexãoComposta()
        r_resFlexãoComposta()

        value = value & "}"

        ' Apareça a janela que mostra o relatório;
        Resultados_FO.ShowDialog()

    End Sub

    ''' <summary>
    ''' Always writes the bending-tension check and its results, whatever the opção flags are.
    ''' </summary>
    Public Sub relatorio6() ' Flexão tracção

        ' Utiliza-se um padrão de tipo de letra para o alfabeto latino e outro para o grego

        value = "{\rtf\f0\fs22{\fonttbl{\f0\fnil\fcharset0 Arial;}{\f1\fnil\fcharset2 Symbol;}}"
        ' Chama os 3 subs que escrevem o cabeçalho, as temperaturas dos gases e o perfil da secção;
        r_cabeçalho()
        r_temperatura()
        r_perfil()
        r_flexãoTracção()
        r_resFlexãoTracção(True)

        value = value & "}"

        ' Apareça a janela que mostra o relatório;
        Resultados_FO.ShowDialog()

    End Sub

    ''' <summary>
    ''' Reads calc_FlexãoTracção and resFlexãoTracção even when it is called for opção10b.
    ''' EscreveLinhaResultados is not read in the body.
    ''' </summary>
    Public Sub r_resFlexãoTracção(Optional ByVal EscreveLinhaResultados As Boolean = True)
        With calc_FlexãoTracção
            ' With RadioButton4 checked, exposure, protection and fire parameters are written
            ' here. relatorio6 relies on this, since it calls none of them itself.
            If .RadioButton4.Checked Then
                'Escreve a classificação das piores exposições;
                r_cExposição()

                'Escreve o tipo de protecção
                If protecção Then r_protecção()

                'Escreve os parâmetros;
                If Curvas.Option4.Checked Then

                    If utilizador Then
                        'Escreve os parâmetros;
                        r_pUtilizador()
                    Else
                        'Escreve os parâmetros;
                        r_pCompartimento()
                        r_pIncêndio()
                    End If

                ElseIf Curvas.Option6.Checked Then

                    If QfuncT Then
                        r_flUtilizador()
                    Else
                        r_flIncêndio()
                    End If

                    If fl_Lf(fl_CurSeparated) < fl_H Then
                        r_flnAtingeTecto()
                    Else
                        r_flAtingeTecto()
                    End If

                End If

            End If

            'Escreve os resultados;
            If My.Settings.UserLanguagePreference = "pt" Then
                ' A language setting other than "pt" or "en" leaves out the RESULTS heading, but
                ' the label lines below are still written.
                value = value & "\par\par {\b\ul RESULTADOS}"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                value = value & "\par\par {\b\ul RESULTS}"
            End If

            With resFlexãoTracção
                ' Lines are written in the order Label4, Label1, Label6, Label2, not in label
                ' number order.
                value = value & "\par\par " & .Label4.Text
                value = value & "\par\par " & .Label1.Text
                value = value & "\par " & .Label6.Text
                value = value & "\par " & .Label2.Text

                ' The extra line depends on the label's Tag holding "True", not on whether the
                ' label is visible.
                If .Label5.Tag = "True" Then
                    value = value & "\par\par " & .Label5.Text
                End If
            End With
        End With

    End Sub

    ''' <summary>
    ''' Same layout as r_resFlexãoTracção. RadioButton8 plays the part of RadioButton4, and
    ''' relatorio5 depends on it for exposure, protection and parameters.
    ''' </summary>
    Public Sub r_resFlexãoComposta()
        With calc_FlexãoComposta
            ' Unlike the bending-tension version, the fire-curve branch does not check
            ' fl_NumSeparated before the ceiling test.
            If .RadioButton8.Checked Then
                'Escreve a classificação das piores exposições;
                r_cExposição()

                'Escreve o tipo de protecção
                If protecção Then r_protecção()

                'Escreve os parâmetros;
                If Curvas.Option4.Checked Then

                    If utilizador Then
                        'Escreve os parâmetros;
                        r_pUtilizador()
                    Else
                        'Escreve os parâmetros;
                        r_pCompartimento()
                        r_pIncêndio()
                    End If

                ElseIf Curvas.Option6.Checked Then

                    If QfuncT Then
                        r_flUtilizador()
                    Else
                        r_flIncêndio()
                    End If

                    If fl_Lf(fl_CurSeparated) < fl_H Then
                        r_flnAtingeTecto()
                    Else
                        r_flAtingeTecto()
                    End If

                End If

            End If

            'Escreve os resultados;
            If My.Settings.UserLanguagePreference = "pt" Then
                value = value & "\par\par {\b\ul RESULTADOS}"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                value = value & "\par\par {\b\ul RESULTS}"
            End If

            With resFlexãoComposta
                value = value & "\par\par " & .Label4.Text
                value = value & "\par\par " & .Label1.Text
                value = value & "\par " & .Label2.Text
                ' When Label9's Tag is "True", Label9 alone replaces the three lines Label6,
                ' Label8 and Label7.
                If .Label9.Tag = "True" Then
                    value = value & "\par\par " & .Label9.Text
                Else

                    value = value & "\par\par " & .Label6.Text
                    value = value & "\par " & .Label8.Text
                    value = value & "\par " & .Label7.Text

                End If
                If .Label5.Tag = "True" Then
                    value = value & "\par\par " & .Label5.Text
                End If

            End With

        End With

    End Sub

    ' Sub que escreve o método de cálculo da temperatura em EN ou PT;
    Public Sub r_temperatura()

        ' Both kfy_calc and the steel type must match. kfy_calc 0 selects the table interpolation
        ' and 1 selects expression (4.22), but only for enumTiposAco.Carbono.
        If (kfy_calc = 0 And ActualTipoAco = enumTiposAco.Carbono) Then 'Interpolação tabela EN 1993 1-2

            If My.Settings.UserLanguagePreference = "en" Then
                value = value & "\par\par Temperature evaluated using interpolation on the table 3.1 from EN 1993-1-2."
            End If

            If My.Settings.UserLanguagePreference = "pt" Then
                value = value & "\par\par Temperatura calculada utilizando interpolação na tabela 3.1 da EN 1993-1-2."
            End If

        ElseIf (kfy_calc = 1 And ActualTipoAco = enumTiposAco.Carbono) Then 'expressão (4.22)

            If My.Settings.UserLanguagePreference = "en" Then
                value = value & "\par\par Temperature evaluated using the expression (4.22) from EN 1993-1-2."
            End If

            If My.Settings.UserLanguagePreference = "pt" Then
                value = value & "\par\par Temperatura calculada utilizando a expressão (4.22) dada na EN 1993-1-2."
            End If

        Else

            ' Any non-carbon steel lands here whatever kfy_calc is, as does carbon steel with any
            ' kfy_calc other than 0 or 1.
            If My.Settings.UserLanguagePreference = "en" Then
                value = value & "\par\par Temperature evaluated using Annex C from EN 1993-1-2."
            End If

            If My.Settings.UserLanguagePreference = "pt" Then
                value = value & "\par\par Temperatura calculada utilizando o Anexo C da EN 1993-1-2."
            End If

        End If

    End Sub

End Module
