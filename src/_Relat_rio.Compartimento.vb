' Appends the fire-compartment part of an RTF report to the shared string value, reading its text
' from the pCompartimento, pCamadas and pAberturas forms and the p_Camadas and p_Aberturas arrays.
' It writes a language-dependent heading, the compartment dimensions, six wall-layer tables and,
' after the third to sixth tables, an optional pillar table. value is only appended to and never
' reset, so the output lands after whatever earlier report routines wrote. The pCamadas column
' captions are shortened for Portuguese while the tables are built and lengthened again at the
' end.
Imports System.Web

Partial Module _Relatório

#Region "8. Compartimento"

    ' *********************
    ' 8. Compartimento
    Public Sub r_pCompartimento()

        With My.Forms.pCompartimento

            ' The heading is added only for "pt" or "en"; with any other language setting, no
            ' heading is written.
            If My.Settings.UserLanguagePreference = "pt" Then value += "\par\par {\b\ul CURVA DE INCÊNDIO PARAMÉTRICA}"
            If My.Settings.UserLanguagePreference = "en" Then value += "\par\par {\b\ul PARAMETRIC FIRE CURVE}"

            ' The group box captions act as sub-headings, so the report follows the form's own
            ' language.
            value += "\par\par {\b " + .GroupBox1.Text + "}"

            ' Each dimension reads a caption label followed by the raw text box value with " m"
            ' appended. The value is not parsed or checked, so an empty box prints just the
            ' caption and "m".
            value += "\par " + .Label5.Text + " " + .TextBox1.Text + " m"
            value += "\par " + .Label4.Text + " " + .TextBox2.Text + " m"
            value += "\par " + .Label6.Text + " " + .TextBox3.Text + " m"

            value += "\par\par {\b " + .GroupBox2.Text + "}"

        End With

        ' Shortens the two pCamadas captions used as column titles below, so the header rows stay
        ' within the tab columns. The change is made on the live form, so it must be undone at the
        ' end of the routine.
        If My.Settings.UserLanguagePreference = "pt" Then My.Forms.pCamadas.Label8.Text = "Condutiv. Térmica" : My.Forms.pCamadas.Label9.Text = "Calor Esp."

        ' ********************
        ' Compartimento
        ' ********************

        ' Paredes
        With My.Forms.pCamadas

            ' Each wall table has two header rows under the same tab stops: the section caption
            ' plus Label5, Label7, Label8 and Label9, then Label6 with Label10 to Label13.
            value += "\par\par {\ul " + My.Forms.pCompartimento.Label12.Text + "}\tab " + .Label5.Text + "\tab " + .Label7.Text + "\tab " + .Label8.Text + "\tab " + .Label9.Text
            value += "\par " + .Label6.Text + "\tab " + .Label10.Text + "\tab " + .Label11.Text + "\tab " + .Label12.Text + "\tab " + .Label13.Text

        End With
        ' Parede 1
        value += "\par {\i " & p_Camadas(1).Material1 & "\tab " & p_Camadas(1).S1 & "\tab " & p_Camadas(1).Densidade1 & "\tab " & p_Camadas(1).condTermica1 & "\tab " & p_Camadas(1).calorEspec1
        ' The italic group opened on the row above is not closed here; the leading "}" of the next
        ' section's header closes it. That keeps the second layer, when present, in italics too.
        If p_Camadas(1).Material2 <> "" Then
            value += "\par " & p_Camadas(1).Material2 & "\tab " & p_Camadas(1).S2 & "\tab " & p_Camadas(1).Densidade2 & "\tab " & p_Camadas(1).condTermica2 & "\tab " & p_Camadas(1).calorEspec2
        End If

        ' Parede 2
        With My.Forms.pCamadas

            ' The leading "}" closes the italic group left open by the previous table, so this
            ' header must follow those rows directly.
            value += "} \par\par {\ul " + My.Forms.pCompartimento.Label13.Text + "}\tab " + .Label5.Text + "\tab " + .Label7.Text + "\tab " + .Label8.Text + "\tab " + .Label9.Text
            value += "\par " + .Label6.Text + "\tab " + .Label10.Text + "\tab " + .Label11.Text + "\tab " + .Label12.Text + "\tab " + .Label13.Text

        End With
        value += "\par {\i " & p_Camadas(2).Material1 & "\tab " & p_Camadas(2).S1 & "\tab " & p_Camadas(2).Densidade1 & "\tab " & p_Camadas(2).condTermica1 & "\tab " & p_Camadas(2).calorEspec1
        ' A second layer row is written only when Material2 is non-empty; otherwise the table has
        ' a single data row.
        If p_Camadas(2).Material2 <> "" Then
            value += "\par " & p_Camadas(2).Material2 & "\tab " & p_Camadas(2).S2 & "\tab " & p_Camadas(2).Densidade2 & "\tab " & p_Camadas(2).condTermica2 & "\tab " & p_Camadas(2).calorEspec2
        End If

        With My.Forms.pCamadas

            ' The "}" closes the second table's italic group. From this table on, each data row
            ' opens and closes its own italic group.
            value += "} \par\par {\ul " + My.Forms.pCompartimento.Label14.Text + "}\tab " + .Label5.Text + "\tab " + .Label7.Text + "\tab " + .Label8.Text + "\tab " + .Label9.Text
            value += "\par " + .Label6.Text + "\tab " + .Label10.Text + "\tab " + .Label11.Text + "\tab " + .Label12.Text + "\tab " + .Label13.Text

        End With

        value += "\par {\i " & p_Camadas(3).Material1 & "\tab " & p_Camadas(3).S1 & "\tab " & p_Camadas(3).Densidade1 & "\tab " & p_Camadas(3).condTermica1 & "\tab " & p_Camadas(3).calorEspec1 & "}"
        If p_Camadas(3).Material2 <> "" Then
            value += "\par {\i " & p_Camadas(3).Material2 & "\tab " & p_Camadas(3).S2 & "\tab " & p_Camadas(3).Densidade2 & "\tab " & p_Camadas(3).condTermica2 & "\tab " & p_Camadas(3).calorEspec2 & "}"
        End If

        ' Pilares parede 1
        If Val(My.Forms.pCompartimento.Label23.Text) <> 0 Then

            ' Val reads the leading number from the count label; text with no leading digits gives
            ' 0, which skips the whole pillar block. The caption row reuses Label11 from
            ' pCompartimento and the h and b column captions from pAberturas.
            value += "\par\par\tab " + My.Forms.pCompartimento.Label11.Text + "\tab " + My.Forms.pAberturas.Label18.Text + "\tab " + My.Forms.pAberturas.Label19.Text
            value += "\par\tab {\i " & My.Forms.pAberturas.Label14.Text & "\tab " & p_Aberturas(1).h1 & "\tab " & p_Aberturas(1).b1 & "}"

            ' The count picks the number of rows. For example, a label "2" passes the <> 0 and <>
            ' 1 tests but fails <> 2, giving rows h1/b1 and h2/b2. Any count other than 0, 1 or 2,
            ' such as 3 or 5, gives all three rows.
            If Val(My.Forms.pCompartimento.Label23.Text) <> 1 Then
                value += "\par\tab {\i " & My.Forms.pAberturas.Label15.Text & "\tab " & p_Aberturas(1).h2 & "\tab " & p_Aberturas(1).b2 & "}"
                ' The third row is the most this block can print, whatever the count.
                If Val(My.Forms.pCompartimento.Label23.Text) <> 2 Then value += "\par\tab {\i " & My.Forms.pAberturas.Label16.Text & "\tab " & p_Aberturas(1).h3 & "\tab " & p_Aberturas(1).b3 & "}"
            End If
        End If

        ' Parede 3
        With My.Forms.pCamadas

            ' Same layout as the tables above, but for p_Camadas(4) under Label15. Sections and
            ' arrays are paired by position, not by the wording of the comments.
            value += "\par\par {\ul " + My.Forms.pCompartimento.Label15.Text + "}\tab " + .Label5.Text + "\tab " + .Label7.Text + "\tab " + .Label8.Text + "\tab " + .Label9.Text
            value += "\par " + .Label6.Text + "\tab " + .Label10.Text + "\tab " + .Label11.Text + "\tab " + .Label12.Text + "\tab " + .Label13.Text

        End With

        value += "\par {\i " & p_Camadas(4).Material1 & "\tab " & p_Camadas(4).S1 & "\tab " & p_Camadas(4).Densidade1 & "\tab " & p_Camadas(4).condTermica1 & "\tab " & p_Camadas(4).calorEspec1 & "}"
        If p_Camadas(4).Material2 <> "" Then
            value += "\par {\i " & p_Camadas(4).Material2 & "\tab " & p_Camadas(4).S2 & "\tab " & p_Camadas(4).Densidade2 & "\tab " & p_Camadas(4).condTermica2 & "\tab " & p_Camadas(4).calorEspec2 & "}"
        End If

        ' Pilares parede 3
        If Val(My.Forms.pCompartimento.Label25.Text) <> 0 Then

            ' p_Aberturas(2) belongs to the count in Label25, just as p_Aberturas(1) went with
            ' Label23.
            value += "\par\par\tab " + My.Forms.pCompartimento.Label11.Text + "\tab " + My.Forms.pAberturas.Label18.Text + "\tab " + My.Forms.pAberturas.Label19.Text
            value += "\par\tab {\i " & My.Forms.pAberturas.Label14.Text & "\tab " & p_Aberturas(2).h1 & "\tab " & p_Aberturas(2).b1 & "}"

            If Val(My.Forms.pCompartimento.Label25.Text) <> 1 Then
                value += "\par\tab {\i " & My.Forms.pAberturas.Label15.Text & "\tab " & p_Aberturas(2).h2 & "\tab " & p_Aberturas(2).b2 & "}"
                If Val(My.Forms.pCompartimento.Label25.Text) <> 2 Then value += "\par\tab {\i " & My.Forms.pAberturas.Label16.Text & "\tab " & p_Aberturas(2).h3 & "\tab " & p_Aberturas(2).b3 & "}"
            End If
        End If

        ' Parede 5
        With My.Forms.pCamadas

            value += "\par\par {\ul " + My.Forms.pCompartimento.Label16.Text + "}\tab " + .Label5.Text + "\tab " + .Label7.Text + "\tab " + .Label8.Text + "\tab " + .Label9.Text
            value += "\par " + .Label6.Text + "\tab " + .Label10.Text + "\tab " + .Label11.Text + "\tab " + .Label12.Text + "\tab " + .Label13.Text

        End With

        value += "\par {\i " & p_Camadas(5).Material1 & "\tab " & p_Camadas(5).S1 & "\tab " & p_Camadas(5).Densidade1 & "\tab " & p_Camadas(5).condTermica1 & "\tab " & p_Camadas(5).calorEspec1 & "}"
        If p_Camadas(5).Material2 <> "" Then
            value += "\par {\i " & p_Camadas(5).Material2 & "\tab " & p_Camadas(5).S2 & "\tab " & p_Camadas(5).Densidade2 & "\tab " & p_Camadas(5).condTermica2 & "\tab " & p_Camadas(5).calorEspec2 & "}"
        End If

        ' Pilares parede 5
        If Val(My.Forms.pCompartimento.Label27.Text) <> 0 Then

            ' The third pillar block pairs Label27 with p_Aberturas(3) and uses the same 0, 1, 2
            ' or more row rule.
            value += "\par\par\tab " + My.Forms.pCompartimento.Label11.Text + "\tab " + My.Forms.pAberturas.Label18.Text + "\tab " + My.Forms.pAberturas.Label19.Text
            value += "\par\tab {\i " & My.Forms.pAberturas.Label14.Text & "\tab " & p_Aberturas(3).h1 & "\tab " & p_Aberturas(3).b1 & "}"

            If Val(My.Forms.pCompartimento.Label27.Text) <> 1 Then
                value += "\par\tab {\i " & My.Forms.pAberturas.Label15.Text & "\tab " & p_Aberturas(3).h2 & "\tab " & p_Aberturas(3).b2 & "}"
                If Val(My.Forms.pCompartimento.Label27.Text) <> 2 Then value += "\par\tab {\i " & My.Forms.pAberturas.Label16.Text & "\tab " & p_Aberturas(3).h3 & "\tab " & p_Aberturas(3).b3 & "}"
            End If
        End If

        ' Parede 7
        With My.Forms.pCamadas

            value += "\par\par {\ul " + My.Forms.pCompartimento.Label17.Text + "}\tab " + .Label5.Text + "\tab " + .Label7.Text + "\tab " + .Label8.Text + "\tab " + .Label9.Text
            value += "\par " + .Label6.Text + "\tab " + .Label10.Text + "\tab " + .Label11.Text + "\tab " + .Label12.Text + "\tab " + .Label13.Text

        End With

        value += "\par {\i " & p_Camadas(6).Material1 & "\tab " & p_Camadas(6).S1 & "\tab " & p_Camadas(6).Densidade1 & "\tab " & p_Camadas(6).condTermica1 & "\tab " & p_Camadas(6).calorEspec1 & "}"
        If p_Camadas(6).Material2 <> "" Then
            value += "\par {\i " & p_Camadas(6).Material2 & "\tab " & p_Camadas(6).S2 & "\tab " & p_Camadas(6).Densidade2 & "\tab " & p_Camadas(6).condTermica2 & "\tab " & p_Camadas(6).calorEspec2 & "}"
        End If

        ' Pilares parede 7
        If Val(My.Forms.pCompartimento.Label29.Text) <> 0 Then

            ' The last pillar block pairs Label29 with p_Aberturas(4) after the sixth wall table.
            value += "\par\par\tab " + My.Forms.pCompartimento.Label11.Text + "\tab " + My.Forms.pAberturas.Label18.Text + "\tab " + My.Forms.pAberturas.Label19.Text
            value += "\par\tab {\i " & My.Forms.pAberturas.Label14.Text & "\tab " & p_Aberturas(4).h1 & "\tab " & p_Aberturas(4).b1 & "}"

            If Val(My.Forms.pCompartimento.Label29.Text) <> 1 Then
                value += "\par\tab {\i " & My.Forms.pAberturas.Label15.Text & "\tab " & p_Aberturas(4).h2 & "\tab " & p_Aberturas(4).b2 & "}"
                If Val(My.Forms.pCompartimento.Label29.Text) <> 2 Then value += "\par\tab {\i " & My.Forms.pAberturas.Label16.Text & "\tab " & p_Aberturas(4).h3 & "\tab " & p_Aberturas(4).b3 & "}"
            End If
        End If

        ' Restores the longer Portuguese captions shortened before the tables, so the pCamadas
        ' form shows them again. For "en" neither step runs, and the captions are left as they
        ' were.
        If My.Settings.UserLanguagePreference = "pt" Then My.Forms.pCamadas.Label8.Text = "Condutividade Térmica" : My.Forms.pCamadas.Label9.Text = "Calor Específico"

    End Sub

#End Region

End Module
