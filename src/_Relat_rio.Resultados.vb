' Builds the results part of an RTF report by appending to the shared string value, one routine
' per results form. Each routine optionally writes a bold underlined RESULTS/RESULTADOS heading,
' calls the form's Actualizar(True) so its labels hold current text, then copies label and group
' box captions into RTF paragraphs with inline formatting. Shared flags (opção7_1, opção8_1,
' opção3a, opção9_x, protecção, defMassividade, espCalcular, espCalcular_allFire, calcTempoAtraso)
' pick which lines appear. The same flags must match those the forms used when they filled their
' labels.
Partial Module _Relatório

    ''' <summary>
    ''' Appends to value and never resets it, so it must run after earlier report sections and
    ''' before value is used.
    ''' </summary>
    Public Sub r_resParametrica(Optional ByVal EscreveLinhaResultados As Boolean = True)

        With resParametrica

            ' Callers pass False to skip the heading when another section already wrote it. Only
            ' the "pt" and "en" language settings write a heading; any other setting writes none.
            If EscreveLinhaResultados = True Then

                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul RESULTADOS}"
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul RESULTS}"

            End If

            ' Must come before any label is read; the labels below are read as text only, so
            ' without this call they would show results from the last refresh.
            .Actualizar(True)

            ' When either opção7_1 or opção8_1 is set, the A/V and ksh lines are left out and the
            ' report shows the single message in Label8 further down.
            If opção7_1 = False And opção8_1 = False Then

                value &= "\par\par " & .Label24.Text & " [A\dn3\fs15 " & .Label2.Text & "\up0\fs18 /V] = " & .Label11.Text & " m\up5\fs10 -1\dn0\fs18 "
                If opção3a = True Then value &= " " & .Label39.Text
                ' The ksh-corrected factor line is written only when both protecção and
                ' defMassividade are False.
                If protecção = False And defMassividade = False Then
                    value &= "\par " & .Label28.Text & " k\dn3\fs15 sh\up0\fs18  [A\dn3\fs15 m\up0\fs18 /V] = " & .Label22.Text & " m\up5\fs10 -1\dn0\fs18 "
                End If

            End If

            ' {\b ...} bolds only the group box caption; the braces confine the bold to that
            ' group.
            value &= "\par\par {\b " & .GroupBox2.Text & "}"
            value &= "\par " & .Label3.Text & " " & .Label12.Text
            value &= "\par " & .Label5.Text & " " & .Label14.Text
            value &= "\par " & .Label6.Text

            ' The same condition as above: Label8 replaces the whole second group.
            If opção7_1 = True Or opção8_1 = True Then

                value &= "\par\par " & .Label8.Text

            Else

                value &= "\par\par {\b " & .GroupBox3.Text & "}"
                value &= "\par " & .Label4.Text & " " & .Label13.Text
                ' Tag is compared with the string "True". The extra " / text" pair is appended to
                ' the same paragraph only when the form set that tag.
                If .Label26.Tag = "True" Then value &= " / " & .Label26.Text & " " & .Label27.Text
                value &= "\par " & .Label7.Text & " " & .Label38.Text
                ' With espCalcular_allFire the line shows "q_max < q_cr" plus Label36. \f1
                ' switches to the second font in the font table for the q symbol, and \f0 switches
                ' back.
                If espCalcular_allFire Then
                    value &= "\par\f1 q\dn3\f0\fs15 max\up0\fs18  < \f1 q\dn3\f0\fs15 cr\up0\fs18  " & .Label36.Text
                Else
                    value &= "\par " & .Label9.Text
                End If

            End If

            ' Line breaks inside Label15 are turned into spaces so its text stays one RTF
            ' paragraph. An empty Label15 writes nothing.
            If (opção9_2 = True Or opção9_1 = True) And (.Label15.Text <> "") Then value &= "\par " & Replace(.Label15.Text, ControlChars.NewLine, " ")
            ' Here Label15 is written as-is, followed by the design and resisting moment line.
            ' With opção9_3 plus 9_1 or 9_2 and a non-empty Label15, Label15 is written twice.
            If opção9_3 = True Then
                value &= "\par\par " & .Label15.Text
                value &= "\par M\dn3\fs15 fi,Ed\up0\fs18  = " & .lblMomfiEd.Text & " " & .lblMomSignal.Text & "  M\dn3\fs15 fi,Rd\up0\fs18  = " & .lblMomfiRd.Text
            End If

        End With

    End Sub

    ''' <summary>
    ''' Follows the same order as r_resParametrica, and also reports flame lengths for each
    ''' separated fire, read from the fl_ arrays.
    ''' </summary>
    Public Sub r_resFogoLocalizado(Optional ByVal EscreveLinhaResultados As Boolean = True)

        With resFogoLocalizado

            If EscreveLinhaResultados = True Then

                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul RESULTADOS}"
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul RESULTS}"

            End If

            ' Refresh before reading labels, as above; the fl_ arrays are read directly and are
            ' not refreshed by this call.
            .Actualizar(True)

            If opção7_1 = False And opção8_1 = False Then

                value &= "\par\par " & .Label23.Text & " [A\dn3\fs15 " & .Label2.Text & "\up0\fs18 /V] = " & .Label11.Text & " m\up5\fs10 -1\dn0\fs18 "
                If opção3a = True Then value &= " " & .Label40.Text
                If protecção = False And defMassividade = False Then
                    value &= "\par " & .Label22.Text & " k\dn3\fs15 sh\up0\fs18  [A\dn3\fs15 m\up0\fs18 /V] = " & .Label19.Text & " m\up5\fs10 -1\dn0\fs18 "
                End If

            End If

            ' A single fire uses the two summary labels of the form. More than one fire writes a
            ' numbered block per fire. Zero or fewer writes nothing, because the loop body never
            ' runs.
            If fl_NumSeparated = 1 Then

                value &= "\par\par {\b " & .GroupBox4.Text & "}"

                value &= "\par " & .Label38.Text
                value &= "\par " & .Label39.Text

            Else

                ' The arrays are indexed from 1 to fl_NumSeparated, so each fl_ array needs at
                ' least that many elements.
                For i As Integer = 1 To fl_NumSeparated

                    value &= "\par\par {\b " & .GroupBox4.Text & " " & i & "}"
                    ' Sets the shared fl_CurSeparated to each index in turn. After the loop it
                    ' holds the last index, fl_NumSeparated.
                    fl_CurSeparated = i

                    ' A zero ceiling time selects the "flame doesn't impact the ceiling" wording.
                    ' Any other value prints the ceiling time and the horizontal length.
                    If fl_Lf_H_t(fl_CurSeparated) = 0 Then

                        ' Times are divided by 60 before formatting, so 900 becomes 15 in the
                        ' "min" text. Lengths keep their stored value in m.
                        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par Comprimento máximo, Lf: " & FormatarNum(fl_Lf(fl_CurSeparated), 2) & " m aos " & FormatarNum(fl_Lf_t(fl_CurSeparated) / 60, 2) & " min"
                        If My.Settings.UserLanguagePreference = "en" Then value &= "\par Maximum length, Lf: " & FormatarNum(fl_Lf(fl_CurSeparated), 2) & " m at " & FormatarNum(fl_Lf_t(fl_CurSeparated) / 60, 2) & " min"

                        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par A chama não atinge o tecto do compartimento."
                        If My.Settings.UserLanguagePreference = "en" Then value &= "\par The flame doesn't impact the ceiling of the compartment."

                    Else

                        ' This branch indexes with i, the earlier one with fl_CurSeparated; both
                        ' hold the same value inside the loop.
                        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par Comprimento máximo sem tecto, Lf: " & FormatarNum(fl_Lf(i), 2) & " m aos " & FormatarNum(fl_Lf_t(i) / 60, 2) & " min"
                        If My.Settings.UserLanguagePreference = "en" Then value &= "\par Maximum length without ceiling, Lf: " & FormatarNum(fl_Lf(i), 2) & " m at " & FormatarNum(fl_Lf_t(i) / 60, 2) & " min"

                        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par Instante em que atinge o tecto do compartimento: " & FormatarNum(fl_Lf_H_t(i) / 60, 2) & " min"
                        If My.Settings.UserLanguagePreference = "en" Then value &= "\par Time to reach the ceiling of the compartment: " & FormatarNum(fl_Lf_H_t(i) / 60, 2) & " min"

                        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par Comprimento máximo horizontal, Lh: " & FormatarNum(fl_Lhmax(i), 2) & " m aos " & FormatarNum(fl_Lhmax_t(i) / 60, 2) & " min"
                        If My.Settings.UserLanguagePreference = "en" Then value &= "\par Maximum horizontal length, Lh: " & FormatarNum(fl_Lhmax(i), 2) & " m at " & FormatarNum(fl_Lhmax_t(i) / 60, 2) & " min"

                    End If

                Next

            End If

            value &= "\par\par {\b " & .GroupBox2.Text & "}"
            value &= "\par " & .Label29.Text & " " & .Label12.Text
            value &= "\par " & .Label5.Text & " " & .Label14.Text

            ' Label3 is written only when its Tag is the string "True".
            If .Label3.Tag = "True" Then value &= "\par " & .Label3.Text

            If opção7_1 = True Or opção8_1 = True Then

                value &= "\par\par " & .Label30.Text

            Else

                value &= "\par\par {\b " & .GroupBox3.Text & "}"
                value &= "\par " & .Label4.Text & " " & .Label13.Text
                ' Same Tag-gated suffix as in r_resParametrica, here with Label25/Label26.
                If .Label25.Tag = "True" Then value &= " / " & .Label25.Text & " " & .Label26.Text
                value &= "\par " & .Label7.Text & " " & .Label45.Text
                If espCalcular_allFire = True Then
                    value &= "\par\f1 q\dn3\f0\fs15 max\up0\fs18  < \f1 q\dn3\f0\fs15 cr\up0\fs18  " & .Label36.Text
                Else
                    value &= "\par " & .Label9.Text
                End If

            End If

            If (opção9_2 = True Or opção9_1 = True) And (.Label15.Text <> "") Then value &= "\par " & Replace(.Label15.Text, ControlChars.NewLine, " ")
            If opção9_3 = True Then
                value &= "\par\par " & .Label15.Text
                value &= "\par M\dn3\fs15 fi,Ed\up0\fs18  = " & .lblMomfiEd.Text & " " & .lblMomSignal.Text & "  M\dn3\fs15 fi,Rd\up0\fs18  = " & .lblMomfiRd.Text
            End If

        End With

    End Sub

    ''' <summary>
    ''' Follows the same layout and label numbers as r_resParametrica, except that Label6 is the
    ''' opção3a suffix and there is no extra Label6 line after the first group.
    ''' </summary>
    Public Sub r_resUtilizador(Optional ByVal EscreveLinhaResultados As Boolean = True)

        With resUtilizador

            If EscreveLinhaResultados = True Then

                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul RESULTADOS}"
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul RESULTS}"

            End If

            .Actualizar(True)

            If opção7_1 = False And opção8_1 = False Then

                value &= "\par\par " & .Label24.Text & " [A\dn3\fs15 " & .Label2.Text & "\up0\fs18 /V] = " & .Label11.Text & " m\up5\fs10 -1\dn0\fs18 "
                If opção3a = True Then value &= " " & .Label6.Text
                If protecção = False And defMassividade = False Then
                    value &= "\par " & .Label28.Text & " k\dn3\fs15 sh\up0\fs18  [A\dn3\fs15 m\up0\fs18 /V] = " & .Label22.Text & " m\up5\fs10 -1\dn0\fs18 "
                End If

            End If

            value &= "\par\par {\b " & .GroupBox2.Text & "}"
            value &= "\par " & .Label3.Text & " " & .Label12.Text
            value &= "\par " & .Label5.Text & " " & .Label14.Text

            If opção7_1 = True Or opção8_1 = True Then

                value &= "\par\par " & .Label8.Text

            Else

                value &= "\par\par {\b " & .GroupBox3.Text & "}"
                value &= "\par " & .Label4.Text & " " & .Label13.Text
                If .Label26.Tag = "True" Then value &= " / " & .Label26.Text & " " & .Label27.Text
                value &= "\par " & .Label7.Text & " " & .Label38.Text
                If espCalcular_allFire Then
                    value &= "\par\f1 q\dn3\f0\fs15 max\up0\fs18  < \f1 q\dn3\f0\fs15 cr\up0\fs18  " & .Label36.Text
                Else
                    value &= "\par " & .Label9.Text
                End If

            End If

            If (opção9_2 = True Or opção9_1 = True) And (.Label15.Text <> "") Then value &= "\par " & Replace(.Label15.Text, ControlChars.NewLine, " ")
            If opção9_3 = True Then
                value &= "\par\par " & .Label15.Text
                value &= "\par M\dn3\fs15 fi,Ed\up0\fs18  = " & .lblMomfiEd.Text & " " & .lblMomSignal.Text & "  M\dn3\fs15 fi,Rd\up0\fs18  = " & .lblMomfiRd.Text
            End If

        End With

    End Sub

    ''' <summary>
    ''' Unlike the other routines, this one has no opção7_1/opção8_1 or opção9 branches. It always
    ''' writes the form title, both factor lines (subject to protecção/defMassividade) and both
    ''' groups.
    ''' </summary>
    Public Sub r_resOutras(Optional ByVal EscreveLinhaResultados As Boolean = True)

        With resOutras

            If EscreveLinhaResultados = True Then

                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul RESULTADOS}"
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul RESULTS}"

            End If

            .Actualizar(True)
            value &= "\par\par {\b " & .Text & "}"
            value &= "\par\par " & .Label23.Text & " [A\dn3\fs15 " & .Label2.Text & "\up0\fs18 /V] = " & .Label11.Text & " m\up5\fs10 -1\dn0\fs18 "
            If opção3a = True Then value &= " " & .Label29.Text
            If protecção = False And defMassividade = False Then
                value &= "\par " & .Label22.Text & " k\dn3\fs15 sh\up0\fs18  [A\dn3\fs15 m\up0\fs18 /V] = " & .Label19.Text & " m\up5\fs10 -1\dn0\fs18 "
            End If
            value &= "\par\par {\b " & .GroupBox2.Text & "}"
            value &= "\par " & .Label3.Text & " " & .Label12.Text
            value &= "\par " & .Label5.Text & " " & .Label14.Text
            value &= "\par\par {\b " & .GroupBox1.Text & "}"
            ' The " / Label25 Label26" suffix is written every time; it does not depend on a Tag.
            value &= "\par " & .Label4.Text & " " & .Label13.Text & " / " & .Label25.Text & " " & .Label26.Text
            value &= "\par " & .Label7.Text & " " & .Label15.Text
            ' This routine tests espCalcular rather than espCalcular_allFire, and puts Label31
            ' before Label36 in the q_max < q_cr line.
            If espCalcular Then
                value &= "\par\f1 q\dn3\f0\fs15 max\up0\fs18  < \f1 q\dn3\f0\fs15 cr\up0\fs18  " & .Label31.Text & " " & .Label36.Text
            Else
                value &= "\par " & .Label9.Text
            End If

        End With

    End Sub

    ''' <summary>
    ''' When protecção is set, the text of the Curvas form is written before this form is refreshed.
    ''' Curvas itself is not refreshed here.
    ''' </summary>
    Public Sub r_resNormal(Optional ByVal EscreveLinhaResultados As Boolean = True)

        With resNormal

            If EscreveLinhaResultados = True Then

                If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul RESULTADOS}"
                If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul RESULTS}"

            End If


            If protecção Then
                value &= "\par\par " & Curvas.Label5.Text
                ' calcTempoAtraso picks which of the two radio button captions follows
                ' Curvas.Label5.
                If calcTempoAtraso Then value &= " " & Curvas.RadioButton1.Text Else value &= " " & Curvas.RadioButton2.Text
            End If

            .Actualizar(True)
            value &= "\par\par {\b " & .Text & "}"

            If opção7_1 = True Or opção8_1 = True Then

                value &= "\par\par " & .Label3.Text

            Else

                value &= "\par\par " & .Label16.Text & " [A\dn3\fs15 " & .Label2.Text & "\up0\fs18 /V] = " & .Label5.Text & " m\up5\fs10 -1\dn0\fs18 "
                If opção3a = True Then value &= " " & .Label20.Text
                If protecção = False And defMassividade = False Then
                    value &= "\par " & .Label11.Text & " k\dn3\fs15 sh\up0\fs18  [A\dn3\fs15 m\up0\fs18 /V] = " & .Label10.Text & " m\up5\fs10 -1\dn0\fs18 "
                End If

                If espCalcular_allFire Then

                    ' Label3 is hidden for the search over the whole fire; Label17 below holds the thickness.

                ElseIf calcTempoAtraso = True Then

                    ' Cuts Label3 from one character before its last "(" to the end, dropping the
                    ' space and the bracketed tail; e.g. "t = 30 min (R30)" becomes "t = 30 min".
                    ' The text must contain "(" after its first character, or Remove gets a
                    ' negative index and throws.
                    value &= "\par\par " & .Label3.Text.Remove(.Label3.Text.LastIndexOf("(") - 1)

                    If My.Settings.UserLanguagePreference = "en" Then value &= ", considering a delay time"
                    If My.Settings.UserLanguagePreference = "pt" Then value &= ", considerando o tempo de atraso"

                    ' tv is formatted with 0 decimals and ends the sentence that starts with the
                    ' trimmed Label3 text.
                    value &= ", t\dn3\fs15 v\up0\fs18  = " & FormatarNum(tv, 0) & " min."

                Else

                    value &= "\par\par " & .Label3.Text

                End If

                ' espCalcular forces both lines out even when their Tags are not "True". Newlines
                ' are flattened to spaces so each label becomes one paragraph.
                If .Label15.Tag = "True" Or espCalcular Then value &= "\par " & Replace(.Label15.Text, ControlChars.NewLine, " ")
                If .Label17.Tag = "True" Or espCalcular Then value &= "\par " & Replace(.Label17.Text, ControlChars.NewLine, " ")
                If opção9_3 = True Then
                    value &= "\par M\dn3\fs15 fi,Ed\up0\fs18  = " & .lblMomfiEd.Text & " " & .lblMomSignal.Text & "  M\dn3\fs15 fi,Rd\up0\fs18  = " & .lblMomfiRd.Text
                End If

            End If

        End With

    End Sub


End Module
