' Builds the fire sections of a report as RTF text by appending to the shared string value, with
' one Sub for each fire input form and its results. Each Sub reads label, text box, check box and
' radio button state straight off its form, along with module-level results, so the caller must
' call the Subs in the order the sections should appear. Section headings and unit words are
' chosen by My.Settings.UserLanguagePreference, and only "pt" and "en" produce them.
' r_flUtilizador calls the two ceiling Subs once for each separated flame, passing the flame index
' through fl_CurSeparated.
Partial Module _Relatório

    Public Sub r_pIncêndio()

        With pIncêndio

            ' The two language tests are independent. With any other preference no heading is
            ' added, but the body lines below are still appended.
            If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par\par {\b\ul INCÊNDIO}"
            If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par\par {\b\ul FIRE}"

            ' With RadioButton3 checked, the design fire load is entered directly. Only TextBox13
            ' and its unit are written, and the occupancy, factor groups and computed Label77
            ' value are skipped.
            If .RadioButton3.Checked Then
                value = value & "\par\par " & .Label72.Text & " q\dn3\fs15 f,d\up0\fs18  = " & .TextBox13.Text & " " & .Label82.Text
            Else

                value = value & "\par\par " & .Label10.Text & ": " & .ComboBox1.Text
                ' The unit word is hard-coded per language here, while the label text comes from
                ' the form.
                If My.Settings.UserLanguagePreference = "pt" Then value = value & "\par " & .Label31.Text & ": " & .ComboBox2.Text & " minutos"
                If My.Settings.UserLanguagePreference = "en" Then value = value & "\par " & .Label31.Text & ": " & .ComboBox2.Text & " minutes"
                value = value & "\par " & .Label32.Text & ": " & .TextBox11.Text & " MJ/m²"

                '-------- Figuras -------
                value = value & "\par\par {\b " & .GroupBox1.Text & "}"
                ' \f1 switches to font 1 for the single letter, and \f0 returns to font 0 before
                ' the subscript index. Each factor line is written with its text box value whether
                ' or not its check box is ticked.
                value = value & "\par " & .CheckBox1.Text & ": \f1 d\dn3\f0\fs15 n1\up0\fs18  = " & .TextBox1.Text
                value = value & "\par " & .CheckBox2.Text & " \f1 d\dn3\f0\fs15 n2\up0\fs18  = " & .TextBox2.Text

                value = value & "\par\par {\b " & .GroupBox2.Text & "}"
                value = value & "\par " & .CheckBox3.Text & ": \f1 d\dn3\f0\fs15 n3\up0\fs18  = " & .TextBox3.Text
                value = value & "\par " & .CheckBox4.Text & ": \f1 d\dn3\f0\fs15 n4\up0\fs18  = " & .TextBox4.Text
                value = value & "\par " & .CheckBox5.Text & ": \f1 d\dn3\f0\fs15 n5\up0\fs18  = " & .TextBox5.Text

                value = value & "\par\par {\b " & .GroupBox3.Text & "}"
                value = value & "\par " & .CheckBox6.Text & ": \f1 d\dn3\f0\fs15 n6\up0\fs18  = " & .TextBox6.Text
                value = value & "\par " & .CheckBox7.Text & ": \f1 d\dn3\f0\fs15 n7\up0\fs18  = " & .TextBox7.Text
                value = value & "\par " & .CheckBox8.Text & ": \f1 d\dn3\f0\fs15 n8\up0\fs18  = " & .TextBox8.Text
                value = value & "\par " & .CheckBox9.Text & ": \f1 d\dn3\f0\fs15 n9\up0\fs18  = " & .TextBox9.Text
                value = value & "\par " & .CheckBox10.Text & ": \f1 d\dn3\f0\fs15 n10\up0\fs18  = " & .TextBox10.Text

                '-------- Figuras -------

                value = value & "\par\par " & .Label72.Text & " q\dn3\fs15 f,d\up0\fs18  = " & .Label77.Text
            End If

        End With

        With pUtilizador
            ' These lines use module-level results instead of pUtilizador's text boxes. Str puts a
            ' leading space before non-negative numbers and Trim removes it, so p_tlim = 0.25
            ' gives Str(15) = " 15" and "15" in the text.
            value = value & "\par " & .Label1.Text & " t\dn3\fs15 lim\up0\fs18  = " & Str(p_tlim * 60).Trim & " " & .Label17.Text
            ' A_f is the product of the two stored dimensions, so 10 by 5 gives "50".
            value = value & "\par " & .Label2.Text & " A\dn3\fs15 f\up0\fs18  = " & Str(p_comprimento * p_largura).Trim & " " & .Label19.Text
            value = value & "\par " & .Label3.Text & " A\dn3\fs15 t\up0\fs18  = " & Str(p_areat).Trim & " " & .Label18.Text
            ' b and O go through FormatarNum with 1 and 4 as the second argument, unlike the
            ' Str-formatted lines above.
            value = value & "\par " & .Label4.Text & " b = " & FormatarNum(p_b, 1) & " " & .Label20.Text
            value = value & "\par " & .Label5.Text & " O = " & FormatarNum(p_O, 4) & " " & .Label21.Text
        End With

    End Sub

    ''' <summary>
    ''' Follows the same layout as r_pIncêndio for the localised-fire form, with the time unit in
    ''' seconds and an extra kW/m² line from TextBox16. Geometry lines that r_pIncêndio does not
    ''' have come after it.
    ''' </summary>
    Public Sub r_flIncêndio()

        With fl_Incêndio

            If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul FOGO LOCALIZADO}"
            If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul LOCALISED FIRE}"

            If .RadioButton3.Checked Then
                value = value & "\par\par " & .Label72.Text & " q\dn3\fs15 f,d\up0\fs18  = " & .TextBox13.Text & " " & .Label82.Text
            Else

                value = value & "\par\par " & .Label10.Text & ": " & .ComboBox1.Text
                If My.Settings.UserLanguagePreference = "pt" Then value = value & "\par " & .Label31.Text & ": " & .ComboBox2.Text & " segundos"
                If My.Settings.UserLanguagePreference = "en" Then value = value & "\par " & .Label31.Text & ": " & .ComboBox2.Text & " seconds"
                value = value & "\par " & .Label35.Text & ": " & .TextBox16.Text & " kW/m²"
                value = value & "\par " & .Label32.Text & ": " & .TextBox11.Text & " MJ/m²"

                ''-------- Figuras -------
                value = value & "\par\par {\b " & .GroupBox1.Text & "}"
                value = value & "\par " & .CheckBox1.Text & ": \f1 d\dn3\f0\fs15 n1\up0\fs18  = " & .TextBox1.Text
                value = value & "\par " & .CheckBox2.Text & " \f1 d\dn3\f0\fs15 n2\up0\fs18  = " & .TextBox2.Text

                value = value & "\par\par {\b " & .GroupBox2.Text & "}"
                value = value & "\par " & .CheckBox3.Text & ": \f1 d\dn3\f0\fs15 n3\up0\fs18  = " & .TextBox3.Text
                value = value & "\par " & .CheckBox4.Text & ": \f1 d\dn3\f0\fs15 n4\up0\fs18  = " & .TextBox4.Text
                value = value & "\par " & .CheckBox5.Text & ": \f1 d\dn3\f0\fs15 n5\up0\fs18  = " & .TextBox5.Text

                value = value & "\par\par {\b " & .GroupBox3.Text & "}"
                value = value & "\par " & .CheckBox6.Text & ": \f1 d\dn3\f0\fs15 n6\up0\fs18  = " & .TextBox6.Text
                value = value & "\par " & .CheckBox7.Text & ": \f1 d\dn3\f0\fs15 n7\up0\fs18  = " & .TextBox7.Text
                value = value & "\par " & .CheckBox8.Text & ": \f1 d\dn3\f0\fs15 n8\up0\fs18  = " & .TextBox8.Text
                value = value & "\par " & .CheckBox9.Text & ": \f1 d\dn3\f0\fs15 n9\up0\fs18  = " & .TextBox9.Text
                value = value & "\par " & .CheckBox10.Text & ": \f1 d\dn3\f0\fs15 n10\up0\fs18  = " & .TextBox10.Text

                '-------- Figuras -------

                value = value & "\par\par " & .Label72.Text & " q\dn3\fs15 f,d\up0\fs18  = " & .Label77.Text

            End If

            ' fl_H is concatenated directly, so its text follows the current culture's number
            ' format.
            value = value & "\par " & .Label107.Text & " " & .Label98.Text & " " & fl_H & " " & .Label103.Text

            ' RadioButton5 decides whether the fire size is reported as area A_fi from TextBox17
            ' or as diameter D from TextBox21. Exactly one of the two lines is written.
            If .RadioButton5.Checked Then
                value = value & "\par " & .Label45.Text & " A\dn3\fs15 fi\up0\fs18  = " & .TextBox17.Text & " " & .Label97.Text
            Else
                value = value & "\par " & .Label88.Text & " D = " & .TextBox21.Text & " " & .Label90.Text
            End If

            ' The h_eq and A_v lines appear only when RadioButton7 is checked; otherwise nothing
            ' follows the size line.
            If .RadioButton7.Checked Then
                value = value & "\par " & .Label108.Text & " h\dn3\fs15 eq\up0\fs18  = " & .TextBox20.Text & " " & .Label84.Text
                value = value & "\par " & .Label101.Text & " A\dn3\fs15 v\up0\fs18  = " & .TextBox18.Text & " " & .Label87.Text

            End If

        End With

    End Sub

    ''' <summary>
    ''' Writes the parametric curve inputs exactly as typed in pUtilizador's text boxes. Unlike the
    ''' tail of r_pIncêndio, no number is reformatted.
    ''' </summary>
    Public Sub r_pUtilizador()

        With pUtilizador

            If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul CURVA DE INCÊNDIO PARAMÉTRICA}"
            If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul PARAMETRIC FIRE CURVE}"

            value = value & "\par\par " & .Label1.Text & " t\dn3\fs15 lim\up0\fs18  = " & .TextBox1.Text & " " & .Label17.Text
            value = value & "\par " & .Label2.Text & " A\dn3\fs15 f\up0\fs18  = " & .TextBox3.Text & " " & .Label19.Text
            value = value & "\par " & .Label3.Text & " A\dn3\fs15 t\up0\fs18  = " & .TextBox2.Text & " " & .Label18.Text
            value = value & "\par " & .Label4.Text & " b = " & .TextBox4.Text & " " & .Label20.Text
            value = value & "\par " & .Label5.Text & " O = " & .TextBox5.Text & " " & .Label21.Text
            value = value & "\par " & .Label6.Text & " q\dn3\fs15 f,d\up0\fs18  = " & .TextBox6.Text & " " & .Label22.Text
        End With

    End Sub

    Public Sub r_flUtilizador()

        ' loopChama holds the word put before each flame number. It stays empty for a language
        ' other than pt or en.
        Dim loopChama As String

        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul FOGO LOCALIZADO}"
        If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul LOCALISED FIRE}"

        With fl_Utilizador2

            value = value & "\par\par " & .Label36.Text & " " & .Label35.Text & " " & fl_H & " " & .Label34.Text

            loopChama = ""

            If My.Settings.UserLanguagePreference = "pt" Then
                loopChama = "Chama "
                If fl_NumSeparated > 1 Then value = value & "\par\par Número de incêndios localizados separados: " & fl_NumSeparated
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                If fl_NumSeparated > 1 Then value = value & "\par\par Number of separated localised fires: " & fl_NumSeparated
                loopChama = "Flame "
            End If

            ' With a single fire, only index 1 of fl_Afi and fl_D is written and no ceiling
            ' subsection is added. Both branches read the arrays from index 1 upward.
            If fl_NumSeparated > 1 Then
                For i As Integer = 1 To fl_NumSeparated

                    value = value & "\par\par " & loopChama & i & ":"

                    value = value & "\par " & .RadioButton1.Text & " A\dn3\fs15 fi\up0\fs18  = " & FormatarNum(fl_Afi(i), 1) & " " & .Label30.Text
                    value = value & "\par " & .RadioButton2.Text & " D = " & FormatarNum(fl_D(i), 1) & " " & .Label3.Text

                    ' fl_CurSeparated must be set before the ceiling calls, because
                    ' r_flAtingeTecto reads fl_r at this index instead of taking a parameter. For
                    ' fl_NumSeparated = 3, the loop writes Flame 1 to Flame 3, each followed by
                    ' its own ceiling subsection.
                    fl_CurSeparated = i

                    ' fl_ChamaAtingeTecto(i) picks which subsection follows this flame's size
                    ' lines.
                    If fl_ChamaAtingeTecto(i) Then
                        Call r_flAtingeTecto()
                    Else
                        Call r_flnAtingeTecto()
                    End If

                Next
            Else
                value = value & "\par " & .RadioButton1.Text & " A\dn3\fs15 fi\up0\fs18  = " & FormatarNum(fl_Afi(1), 1) & " " & .Label30.Text
                value = value & "\par " & .RadioButton2.Text & " D = " & FormatarNum(fl_D(1), 1) & " " & .Label3.Text
            End If
        End With

    End Sub


    ''' <summary>
    ''' Writes the subsection for a flame that does not reach the ceiling. When it is called from
    ''' the loop in r_flUtilizador, fl_NumSeparated is above 1, so that path adds the note that the
    ''' fire was left out instead of the fl_z line.
    ''' </summary>
    Public Sub r_flnAtingeTecto()

        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b\ul Chama não atinge tecto do compartimento}"
        If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b\ul Flame doesn't impact the ceiling of the compartment}"

        ' Only the single-fire case gets the fl_z value between fl_nAtingeTecto's two labels.
        If fl_NumSeparated = 1 Then

            With fl_nAtingeTecto

                value = value & "\par\par " & .Label1.Text & " " & fl_z & " " & .Label2.Text

            End With

        Else

            If My.Settings.UserLanguagePreference = "en" Then value = value & "\par\par This localised fire wasn't considered in the calculations."
            If My.Settings.UserLanguagePreference = "pt" Then value = value & "\par\par Este fogo localizado não foi considerado nos cálculos."

        End If

    End Sub

    Public Sub r_flAtingeTecto()

        If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par {\b Chama atinge tecto do compartimento}"
        If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par {\b Flame impacts the ceiling of the compartment}"

        With fl_AtingeTecto

            ' The value comes from fl_r at fl_CurSeparated, so it belongs to whichever flame index
            ' the caller stored last.
            value = value & "\par\par " & .Label1.Text & " " & fl_r(fl_CurSeparated) & " " & .Label2.Text

        End With

    End Sub

End Module
