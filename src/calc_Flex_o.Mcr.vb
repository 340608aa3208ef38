Partial Public Class calc_Flexão
    Inherits frmSecçãoAço

    ''' <summary>
    ''' C1, C2 (TextBox1, TextBox2) from the loading set in encLateral, and the elastic critical
    ''' moment Mcr (TextBox3) for the length between lateral restraints in Text4 [mm].
    ''' </summary>
    Private Sub refreshC1C2Mcr()
        If EncLat = False Then Exit Sub

        Dim lat As encLateral = encLateral
        tipo_aço = Combo3.SelectedIndex
        calcfy(1, True)

        If lat.ComboBox1.SelectedIndex = 0 Then
            calcEncLat1(Val(lat.TextBox1.Text))
        ElseIf lat.ComboBox1.SelectedIndex = 1 Then
            calcEncLat2(lat.ComboExperiencia.SelectedIndex)
        End If
        If lat.RadioButton1.Checked Then
            zg = h * 0.1 / 2
        ElseIf lat.RadioButton2.Checked Then
            zg = 0#
        Else
            zg = -h * 0.1 / 2
        End If

        ' With user-defined values (RadioButton3), Mcr follows the C1 and C2 typed in.
        If RadioButton3.Checked Then
            C1 = Val(TextBox1.Text)
            C2 = Val(TextBox2.Text)
        Else
            TextBox1.Text = FormatarNum(C1, 3)
            TextBox2.Text = FormatarNum(C2, 3)
        End If
        TextBox3.Text = FormatarNum(C1 * 9.869604401089358 * _E_ * Inz / (k * Val(Text4.Text) / 10) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (((k * Val(Text4.Text)) / 10) ^ 2 * _E_ / 2.6 * It / (9.869604401089358 * _E_ * Inz)) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg), 3)
    End Sub

    Protected Overrides Sub AçoAlterado()
        If EncLat Then refreshC1C2Mcr()
    End Sub
End Class
