' Builds the lateral torsional buckling section of a report and the start of its results section
' as RTF text, appending each piece to the shared string value. r_LTB reads the current state of
' the encLateral form's controls and chooses which lines to write from the radio buttons, combo
' box selections and the flag opção6. The language comes from My.Settings.UserLanguagePreference.
' Every call appends, so the order in which callers run these methods is the order of the report's
' text.
Partial Module _Relatório

    Public Sub r_LTB()
        With encLateral
            ' Only "pt" and "en" produce a heading; any other preference skips the heading but
            ' still appends the lines below.
            If My.Settings.UserLanguagePreference = "pt" Then value += "\par\par {\b ENCURVADURA LATERAL}"
            If My.Settings.UserLanguagePreference = "en" Then value += "\par\par {\b LATERAL TORSIONAL BUCKLING}"
            value += "\par " & .GroupBox2.Text & " "
            Dim Case1 As Boolean = True
            ' Select Case True picks the first checked radio button; if none is checked, nothing
            ' follows the GroupBox2 caption.
            Select Case Case1
                Case .RadioButton1.Checked
                    value += .RadioButton1.Text
                Case .RadioButton2.Checked
                    value += .RadioButton2.Text
                Case .RadioButton3.Checked
                    value += .RadioButton3.Text
            End Select
            value += "\par " & .Label1.Text & " " & .ComboBox1.Text
            ' Index 1 adds the ComboExperiencia details; any other index falls to the generic
            ' lines in the Else branch.
            If .ComboBox1.SelectedIndex = 1 Then
                value += "\par " & .Label2.Text & " " & .ComboExperiencia.Text
                ' Indices 1 and 3 differ only in the unit given to TextBox3 (kN/m versus kN); an
                ' index outside 0 to 4, such as -1 with nothing selected, adds nothing here.
                Select Case .ComboExperiencia.SelectedIndex
                    Case 0, 2, 4
                        value += "\par " & .Label4.Text & " k\dn3\fs15 z\up0\fs18  = " & .txtKz.Text & "; k\dn3\fs15 w\up0\fs18  = " & .txtKw.Text
                        value += "\par " & .Label29.Text & " " & .Label28.Text & " = " & .TextBox5.Text & " " & .Label27.Text
                    Case 1
                        ' With opção6 set, the moment is the computed MyfiEdLT rounded to three
                        ' decimals by FormatarNum; otherwise the typed TextBox4 value is used.
                        If opção6 = True Then
                            ' \f1 switches to font 1 of the document's font table for the symbol
                            ' y, and \f0 switches back.
                            value += "\par " & .Label3.Text & " \f1 y\f0  = " & .TextBox1.Text
                            value += "\par " & .Label4.Text & " k\dn3\fs15 z\up0\fs18  = " & .txtKz.Text & "; k\dn3\fs15 w\up0\fs18  = " & .txtKw.Text
                            value += "\par " & .Label16.Text & " " & .Label18.Text & " = " & .TextBox3.Text & " kN/m"
                            value += "\par " & .Label17.Text & " M\dn3\fs15 fi,Ed\up0\fs18  = " & FormatarNum(MyfiEdLT, 3) & " kNm"
                        Else
                            value += "\par " & .Label3.Text & " \f1 y\f0  = " & .TextBox1.Text
                            value += "\par " & .Label4.Text & " k\dn3\fs15 z\up0\fs18  = " & .txtKz.Text & "; k\dn3\fs15 w\up0\fs18  = " & .txtKw.Text
                            value += "\par " & .Label16.Text & " " & .Label18.Text & " = " & .TextBox3.Text & " kN/m"
                            value += "\par " & .Label17.Text & " M = " & .TextBox4.Text & " kNm"
                        End If
                    Case 3
                        If opção6 = True Then
                            value += "\par " & .Label3.Text & " \f1 y\f0  = " & .TextBox1.Text
                            value += "\par " & .Label4.Text & " k\dn3\fs15 z\up0\fs18  = " & .txtKz.Text & "; k\dn3\fs15 w\up0\fs18  = " & .txtKw.Text
                            value += "\par " & .Label16.Text & " " & .Label18.Text & " = " & .TextBox3.Text & " kN"
                            value += "\par " & .Label17.Text & " M\dn3\fs15 fi,Ed\up0\fs18  = " & FormatarNum(MyfiEdLT, 3) & " kNm"
                        Else
                            value += "\par " & .Label3.Text & " \f1 y\f0  = " & .TextBox1.Text
                            value += "\par " & .Label4.Text & " k\dn3\fs15 z\up0\fs18  = " & .txtKz.Text & "; k\dn3\fs15 w\up0\fs18  = " & .txtKw.Text
                            value += "\par " & .Label16.Text & " " & .Label18.Text & " = " & .TextBox3.Text & " kN"
                            value += "\par " & .Label17.Text & " M = " & .TextBox4.Text & " kNm"
                        End If
                End Select
            Else
                value += "\par " & .Label3.Text & " \f1 y\f0  = " & .TextBox1.Text
                value += "\par " & .Label4.Text & " k\dn3\fs15 z\up0\fs18  = " & .txtKz.Text & "; k\dn3\fs15 w\up0\fs18  = " & .txtKw.Text
                ' And evaluates both sides; the moment line appears only when opção6 is set and lz
                ' differs from ly.
                If opção6 = True And lz <> ly Then
                    value += "\par " & .Label34.Text & " M = " & .TextBox6.Text & " kNm"
                End If
            End If
        End With
    End Sub

    Public Sub resultados_pt()
        ' Unlike resultados_en, this heading is written whatever the language preference.
        value += "\par\par {\b\ul RESULTADOS}"
        value += "\par\par Características geométricas do perfil:"
        Dim Case1 As Boolean = True
        ' When both opção1 and opção2 are false, no area line is written.
        Select Case Case1
            Case opção1
                value += "\par Área = " & A
            Case opção2
                value += "\par Área = " & A
        End Select
    End Sub

    Public Sub resultados_en()
        ' Only the heading is written, and only when the preference is "en".
        If My.Settings.UserLanguagePreference = "en" Then value += "\par\par {\b\ul RESULTS}"
    End Sub

End Module
