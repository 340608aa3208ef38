Partial Module _Relatório
    
    ''' <summary>
    ''' Writes a heading and then one result line for the checked option. Next come k1 and k2, one
    ''' of two label texts and the span length. Select Case True takes the first case whose Checked
    ''' is True, and if no button is checked, nothing is written for that block.
    ''' </summary>
    Public Sub r_flexãoVC() 'FLEXÃO DE VIGAS CONTÍNUAS
        With calc_FlexãoVC

            ' Only "pt" and "en" produce a heading; any other preference value skips the title,
            ' but the rest of the section is still appended.
            If My.Settings.UserLanguagePreference = "pt" Then value = value + "\par\par {\b\ul VIGA CONTÍNUA SUJEITA A FLEXÃO EM TORNO DO EIXO FORTE}"
            If My.Settings.UserLanguagePreference = "en" Then value = value + "\par\par {\b\ul CONTINUOUS BEAM SUBMITTED TO BENDING ABOUT THE MAJOR AXIS}"
            value = value + "\par"

            Select Case True
                Case .RadioButton5.Checked
                    value = value + "\par " + .RadioButton5.Text + ": "
                    ' RadioButton5 and RadioButton6 both print qfi, so the two options differ in
                    ' the report only by the caption taken from the button.
                    value = value + "q\dn3\fs15 fi,Ed\up0\fs18  = " + CStr(qfi) + " kN/m"
                Case .RadioButton4.Checked
                    value = value + "\par " + .RadioButton4.Text + ": "
                    ' CStr writes the full unrounded value in the current culture's format, unlike
                    ' the FormatarNum calls used in r_flexãoTracção.
                    value = value + "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " + CStr(temperatura_critica) + " ºC"
                Case .RadioButton3.Checked
                    value = value + "\par " + .RadioButton3.Text + ": "
                    ' tempo_critico is divided by 60 before being labelled min, so a stored 1800
                    ' is reported as 30 min.
                    value = value + "t\dn3\fs15 cr\up0\fs18  = " + CStr(tempo_critico / 60) + " min"
                Case .RadioButton6.Checked
                    value = value + "\par " + .RadioButton6.Text + ": "
                    value = value + "q\dn3\fs15 fi,Ed\up0\fs18  = " + CStr(qfi) + " kN/m"
            End Select


            'valores
            '***************************************************************************
            value = value + "\par\par{\ul " + .Frame1.Text + "}"

            ' k1 and k2 are copied from label captions, so the report repeats exactly what the
            ' form currently displays rather than a recomputed number.
            value = value + "\par " + .Label19.Text + ": k\dn3\fs15 1\up0\fs18  = " + .Label30.Text
            value = value + "\par " + .Label15.Text + ": k\dn3\fs15 2\up0\fs18  = " + .Label31.Text

            'END
            '***************************************************************************

            Select Case True
                Case .RadioButton1.Checked
                    value = value + "\par\par " + .Label4.Text
                Case .RadioButton2.Checked
                    value = value + "\par\par " + .Label5.Text
            End Select


            ' Val reads only the leading numeric part and always uses "." as the decimal point:
            ' "6000 mm" gives 6000, while empty or non-numeric text gives 0.
            value = value + "\par L = " + CStr(Val(.TextBox1.Text)) + " mm"
        End With
    End Sub

    ''' <summary>
    ''' Follows the same pattern as r_flexãoVC but reads calc_Flexão, reports the moment MzfiEd in
    ''' kNm instead of a line load, and adds no length line.
    ''' </summary>
    Public Sub r_flexãoEixoFraco() 'FLEXÃO EM TORNO DO EIXO FRACO
        With calc_Flexão
            If My.Settings.UserLanguagePreference = "pt" Then value = value + "\par\par {\b\ul ELEMENTO SUJEITO A FLEXÃO EM TORNO DO EIXO FRACO}"
            If My.Settings.UserLanguagePreference = "en" Then value = value + "\par\par {\b\ul ELEMENT SUBMITTED TO BENDING ABOUT THE MINOR AXIS}"
            value = value + "\par"
            Select Case True
                Case .optCriticalTemperatureFunctionLoads.Checked
                    value = value + "\par " + .optCriticalTemperatureFunctionLoads.Text + ": "
                    ' Both load-based options print the same MzfiEd value; only the caption text
                    ' distinguishes them.
                    value = value + "M\dn3\fs15 fi,Ed\up0\fs18  = " + CStr(MzfiEd) + " kNm"
                Case .optLoadFunctionTemperature.Checked
                    value = value + "\par " + .optLoadFunctionTemperature.Text + ": "
                    value = value + "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " + CStr(temperatura_critica) + " ºC"
                Case .optLoadFunctionTime.Checked
                    value = value + "\par " + .optLoadFunctionTime.Text + ": "
                    value = value + "t\dn3\fs15 cr\up0\fs18  = " + CStr(tempo_critico / 60) + " min"
                Case .optFireResistanceFunctionLoads.Checked
                    value = value + "\par " + .optFireResistanceFunctionLoads.Text + ": "
                    value = value + "M\dn3\fs15 fi,Ed\up0\fs18  = " + CStr(MzfiEd) + " kNm"
            End Select

            'valores
            '***************************************************************************
            value = value + "\par\par{\ul " + .Frame1.Text + "}"

            value = value + "\par " + .Label4.Text + ": k\dn3\fs15 1\up0\fs18  = " + .lblK1.Text
            value = value + "\par " + .Label5.Text + ": k\dn3\fs15 2\up0\fs18  = " + .lblK2.Text

            'END
            '***************************************************************************

        End With
    End Sub
    ''' <summary>
    ''' opção10b chooses between two forms. When False, calc_FlexãoTracção is used and the axial
    ''' force is reported along with both moments; when True, calc_BIFlexão is used and only the two
    ''' moments are reported.
    ''' </summary>
    Public Sub r_flexãoTracção() 'FLEXÃO E TRACÇÃO SIMPLES
        If opção10b = False Then

            With calc_FlexãoTracção

                If My.Settings.UserLanguagePreference = "pt" Then value = value + "\par\par {\b\ul ELEMENTO SUJEITO A FLEXÃO DESVIADA E ESFORÇO AXIAL}"
                If My.Settings.UserLanguagePreference = "en" Then value = value + "\par\par {\b\ul ELEMENT SUBMITTED TO BI-AXIAL BENDING AND AXIAL FORCE}"

                ' The force and moments are inserted as the raw textbox text, not parsed, so
                ' whatever was typed, units or spaces included, appears unchanged.
                value = value + "\par\par " + .Label3.Text + " N\dn3\fs15 b,fi,Ed\up0\fs18  = " + .TextBox1.Text + " kN"
                value = value + "\par\par M\dn3\fs15 y,fi,Ed\up0\fs18  = " + .TextBox2.Text + " kNm"
                value = value + "\par M\dn3\fs15 z,fi,Ed\up0\fs18  = " + .TextBox3.Text + " kNm"
                Select Case True
                    Case .RadioButton1.Checked
                        value = value + "\par " + .RadioButton1.Text + ": "
                        value = value + "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " + FormatarNum(temperatura_critica, 1) + " ºC"
                    Case .RadioButton2.Checked
                        ' Jumping to label 1 leaves the Select without writing any result line;
                        ' because label 1 directly follows End Select, this behaves like an empty
                        ' Case.
                        GoTo 1
                    Case .RadioButton3.Checked
                        ' RadioButton1 and RadioButton3 write the same critical-temperature line
                        ' and differ only by their caption.
                        value = value + "\par " + .RadioButton3.Text + ": "
                        value = value + "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " + FormatarNum(temperatura_critica, 1) + " ºC"
                    Case .RadioButton4.Checked
                        value = value + "\par " + .RadioButton4.Text + ": "
                        ' The time is divided by 60 and passed to FormatarNum with 2, while
                        ' temperatures above are passed with 1.
                        value = value + "t\dn3\fs15 cr\up0\fs18  = " + FormatarNum(tempo_critico / 60, 2) + " min"
                End Select
1:
            End With

        Else

            With calc_BIFlexão

                If My.Settings.UserLanguagePreference = "pt" Then value = value + "\par\par {\b\ul ELEMENTO SUJEITO A FLEXÃO DESVIADA}"
                If My.Settings.UserLanguagePreference = "en" Then value = value + "\par\par {\b\ul ELEMENT SUBMITTED TO BI-AXIAL BENDING}"

                value = value + "\par\par M\dn3\fs15 y,fi,Ed\up0\fs18  = " + .txtMyFiEd.Text + " kNm"
                value = value + "\par M\dn3\fs15 z,fi,Ed\up0\fs18  = " + .txtMzFiEd.Text + " kNm"
                Select Case True
                    Case .RadioButton1.Checked
                        value = value + "\par " + .RadioButton1.Text + ": "
                        value = value + "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " + FormatarNum(temperatura_critica, 1) + " ºC"
                    Case .RadioButton2.Checked
                        ' Like GoTo 1 in the other branch, this skips to just after End Select, so
                        ' this option contributes no result line.
                        GoTo 2
                    Case .RadioButton3.Checked
                        value = value + "\par " + .RadioButton3.Text + ": "
                        value = value + "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " + FormatarNum(temperatura_critica, 1) + " ºC"
                    Case .RadioButton4.Checked
                        value = value + "\par " + .RadioButton4.Text + ": "
                        value = value + "t\dn3\fs15 cr\up0\fs18  = " + FormatarNum(tempo_critico / 60, 2) + " min"
                End Select
2:
            End With

        End If
    End Sub

    ''' <summary>
    ''' Appends sections in a fixed order: heading, the chosen result, buckling lengths and ratios,
    ''' the axial force, the y and then z moment diagrams, the most unfavourable section, and
    ''' finally the lateral torsional buckling block.
    ''' </summary>
    Public Sub r_flexãoComposta() 'FLEXÃO COMPOSTA

        With calc_FlexãoComposta

            'Titulo
            '***************************************************************************
            If My.Settings.UserLanguagePreference = "pt" Then value = value + "\par\par {\b\ul ELEMENTO SUJEITO A FLEXÃO COMPOSTA}"
            If My.Settings.UserLanguagePreference = "en" Then value = value + "\par\par {\b\ul ELEMENT SUBMITTED TO BENDING AND COMPRESSION}"
            'END
            '***************************************************************************


            Select Case True
                ' RadioButton5 and RadioButton6 write only their caption, with no accompanying
                ' value.
                Case .RadioButton5.Checked
                    value = value + "\par\par " + .RadioButton5.Text
                Case .RadioButton6.Checked
                    value = value + "\par\par " + .RadioButton6.Text
                Case .RadioButton7.Checked
                    value = value + "\par\par " + .RadioButton7.Text + ": "
                    value = value + "\f1 q\dn3\f0\fs15 cr\up0\fs18  = " + CStr(temperatura_critica) + " ºC"
                Case .RadioButton8.Checked
                    value = value + "\par\par " + .RadioButton8.Text + ": "
                    value = value + "t\dn3\fs15 cr\up0\fs18  = " + CStr(tempo_critico / 60) + " min"
            End Select

            ' Both buckling lengths go through Val, so a blank box is reported as 0 mm.
            value = value + "\par\par " + .GroupBox5.Text + " L\dn2\fs15 y\up0\fs18  = " + CStr(Val(.TextBox4.Text)) + " mm; L\dn2\fs15 z\up0\fs18  = " + CStr(Val(.TextBox5.Text)) + " mm"
            value = value + "\par " + .Frame3.Text
            Select Case True
                ' Option1 reports only the y ratio and Option2 only the z ratio; any other state,
                ' including neither being checked, reports both.
                Case .Option1.Checked
                    value = value + " l\dn2\fs15 y,fi\up0\fs18 /L\dn2\fs15 y\up0\fs18 = " + .txtBuckY.Text
                Case .Option2.Checked
                    value = value + " l\dn2\fs15 z,fi\up0\fs18 /L\dn2\fs15 z\up0\fs18 = " + .txtBuckZ.Text
                Case Else
                    value = value + " l\dn2\fs15 y,fi\up0\fs18 /L\dn2\fs15 y\up0\fs18 = " + .txtBuckY.Text + "; l\dn2\fs15 z,fi\up0\fs18 /L\dn2\fs15 z\up0\fs18 = " + .txtBuckZ.Text
            End Select

            value = value + "\par " + .Label3.Text + " N\dn2\fs15 b,fi,Ed\up0\fs18  = " + .TextBox3.Text + " kN"

            ' The y diagram is classified by its values. With M1 = 0 and M2 = 0 it is treated as
            ' lateral load only, even when MQ is also 0. With MQ = 0 it is end moments only.
            ' Otherwise it is combined. For example, M1 = 10, M2 = 0, MQ = 8 reaches the combined
            ' branch, which also prints Mmax.
            If momdef_y = True Then
                If momY_M1 = 0 And momY_M2 = 0 Then
                    value = value + "\par\par {\b " + .Label4.Text + " - " + frmMomCargLat.Text + "}"
                    value = value + "\par M\dn3\fs15 Q\up0\fs18  = " + CStr(momY_MQ) + " kNm"
                    ' momY_tipo 1 reports a point load F in kN and 2 a distributed load q in kN/m;
                    ' any other value adds no load line.
                    Select Case momY_tipo
                        Case 1
                            value = value + "\par " + frmMomCargLat.RadioButton1.Text + ": F = " + CStr(momY_carga) + " kN"
                        Case 2
                            value = value + "\par " + frmMomCargLat.RadioButton2.Text + ": q = " + CStr(momY_carga) + " kN/m"
                    End Select
                ElseIf momY_MQ = 0 Then
                    value = value + "\par\par {\b " + .Label4.Text + " - " + frmMomExt.Text + "}"
                    value = value + "\par M\dn3\fs15 1\up0\fs18  = " + CStr(momY_M1) + " kNm"
                    value = value + "\par M\dn3\fs15 2\up0\fs18  = " + CStr(momY_M2) + " kNm"
                Else
                    value = value + "\par\par {\b " + .Label4.Text + " - " + frmMomCLatExtr.Text + "}"
                    value = value + "\par M\dn3\fs15 1\up0\fs18  = " + CStr(momY_M1) + " kNm"
                    value = value + "\par M\dn3\fs15 2\up0\fs18  = " + CStr(momY_M2) + " kNm"
                    value = value + "\par M\dn3\fs15 Q\up0\fs18  = " + CStr(momY_MQ) + " kNm"
                    value = value + "\par M\dn3\fs15 max\up0\fs18  = " + CStr(momy_Mmax) + " kNm"
                    Select Case momY_tipo
                        Case 1
                            value = value + "\par " + frmMomCLatExtr.RadioButton1.Text + ": F = " + CStr(momY_carga) + " kN"
                        Case 2
                            value = value + "\par " + frmMomCLatExtr.RadioButton2.Text + ": q = " + CStr(momY_carga) + " kN/m"
                    End Select
                End If
            End If

            ' Mirrors the y block using Label5 and the momZ_ variables, with the same three-way
            ' classification by M1, M2 and MQ.
            If momdef_z = True Then
                If momZ_M1 = 0 And momZ_M2 = 0 Then
                    value = value + "\par\par {\b " + .Label5.Text + " - " + frmMomCargLat.Text + "}"
                    value = value + "\par M\dn3\fs15 Q\up0\fs18  = " + CStr(momZ_MQ) + " kNm"
                    Select Case momZ_tipo
                        Case 1
                            value = value + "\par " + frmMomCargLat.RadioButton1.Text + ": F = " + CStr(momZ_carga) + " kN"
                        Case 2
                            value = value + "\par " + frmMomCargLat.RadioButton2.Text + ": q = " + CStr(momZ_carga) + " kN/m"
                    End Select
                ElseIf momZ_MQ = 0 Then
                    value = value + "\par\par {\b " + .Label5.Text + " - " + frmMomExt.Text + "}"
                    value = value + "\par M\dn3\fs15 1\up0\fs18  = " + CStr(momZ_M1) + " kNm"
                    value = value + "\par M\dn3\fs15 2\up0\fs18  = " + CStr(momZ_M2) + " kNm"
                Else
                    value = value + "\par\par {\b " + .Label5.Text + " - " + frmMomCLatExtr.Text + "}"
                    value = value + "\par M\dn3\fs15 1\up0\fs18  = " + CStr(momZ_M1) + " kNm"
                    value = value + "\par M\dn3\fs15 2\up0\fs18  = " + CStr(momZ_M2) + " kNm"
                    value = value + "\par M\dn3\fs15 Q\up0\fs18  = " + CStr(momZ_MQ) + " kNm"
                    value = value + "\par M\dn3\fs15 max\up0\fs18  = " + CStr(momZ_Mmax) + " kNm"
                    Select Case momZ_tipo
                        Case 1
                            value = value + "\par " + frmMomCLatExtr.RadioButton1.Text + ": F = " + CStr(momZ_carga) + " kN"
                        Case 2
                            value = value + "\par " + frmMomCLatExtr.RadioButton2.Text + ": q = " + CStr(momZ_carga) + " kN/m"
                    End Select
                End If
            End If

            ' The worst section is printed only when both diagrams are defined and ly equals lz.
            ' The position and moments are read from _FlexãoC fields, which must have been filled
            ' by the calculation; the same x is shown for both axes.
            If momdef_y = True And momdef_z = True Then
                If ly = lz Then
                    If My.Settings.UserLanguagePreference = "en" Then value = value + "\par\par Most unfavourable section:"
                    If My.Settings.UserLanguagePreference = "pt" Then value = value + "\par\par Secção mais desfavorável:"
                    value = value + "\par M\dn3\fs15 y \up0\fs18(x=" + FormatarNum(_FlexãoC._desc_x, 2) + " m)  \fs18  = " + FormatarNum(_FlexãoC._desc_My, 3) + " kNm   ;    M\dn3\fs15 z \up0\fs18(x=" + FormatarNum(_FlexãoC._desc_x, 2) + " m)  \fs18  = " + FormatarNum(_FlexãoC._desc_Mz, 3) + " kNm"
                End If
            End If

            ' RadioButton2 adds a single statement, and RadioButton1 adds the full buckling block;
            ' if neither is checked, the section ends after the moments.
            Select Case True
                Case .RadioButton2.Checked
                    If My.Settings.UserLanguagePreference = "en" Then value = value + "\par\par Lateral torsional buckling not allowed."
                    If My.Settings.UserLanguagePreference = "pt" Then value = value + "\par\par Não há encurvadura lateral."
                Case .RadioButton1.Checked
                    If My.Settings.UserLanguagePreference = "en" Then value = value + "\par\par Lateral torsional buckling is allowed."
                    If My.Settings.UserLanguagePreference = "pt" Then value = value + "\par\par Há encurvadura lateral."

                    ' When radioChangeYes is not checked, r_LTB appends its own text here, between
                    ' the buckling statement and the length line. The same condition controls
                    ' whether C1 and C2 are written, while Mcr is written either way.
                    If .radioChangeYes.Checked = False Then r_LTB()

                    ' The lateral buckling length is parsed with Val, so any trailing text is
                    ' ignored and non-numeric input is reported as 0 mm.
                    value = value + "\par " + .Label19.Text + " " + CStr(Val(.txtEncLatL.Text)) + " mm"
                    If .radioChangeYes.Checked = False Then
                        value = value + "\par C\dn3\fs15 1\up0\fs18  = " + .TextBox9.Text
                        value = value + "\par C\dn3\fs15 2\up0\fs18  = " + .TextBox8.Text
                    End If
                    value = value + "\par M\dn3\fs15 cr\up0\fs18  = " + .txtMcr.Text + " kNm"
            End Select

        End With
    End Sub

End Module
