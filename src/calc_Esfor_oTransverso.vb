''' <summary>
''' Shear (opção3) parallel to the web (RadioButton1) or to the flanges (RadioButton2); mode (d)
''' is RadioButton3 with its load in TextBox1.
''' </summary>
Public Class calc_EsforçoTransverso

    Private Sub Option_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged, Option2.CheckedChanged, Option3.CheckedChanged, RadioButton3.CheckedChanged
        mostrarModos(Option1, Panel1, Option2, Panel2, Option3, Panel3, RadioButton3, Panel4)
    End Sub

    Protected Overrides Sub Calcular()
        Dim caixaCarga As TextBox = If(RadioButton3.Checked, TextBox1, Text1)
        Dim falta As String = ""
        If Not RadioButton1.Checked And Not RadioButton2.Checked Then falta = ptEn("Escolha a direcção do esforço transverso!", "Please choose the shear direction!")
        If Not Entrada(caixaCarga, "Introduza o esforço transverso actuante!", "Please enter a design shear force!", falta) Then Exit Sub

        ' opção3_1: the load is given (modes a and d); opção3_2: shear parallel to the web.
        opção3_1 = Option1.Checked Or RadioButton3.Checked
        opção3_2 = RadioButton1.Checked
        Dim V As Double = Val(caixaCarga.Text)
        Av = areaDeCorte(Combo1.SelectedIndex)
        classe = ""

        If opção3_1 Then
            ' calcTempV gives its own message when V is above the resistance at t=0.
            temperatura_critica = calcTempV(V)
            If mensagem <> "" Then Exit Sub
            resultadoCarga(secção, ptEn("Esforço transverso: ", "Design shear: ") & FormatarNum(V, 3) & " kN", True)
        ElseIf Option2.Checked Then
            resultadoTemperatura(secção, ptEn("Esforço transverso resistente: ", "Design shear resistance: ") & FormatarNum(calcV(temperatura_critica), 3) & " kN")
        End If
        Concluir(RadioButton2.Checked)
    End Sub
End Class
