''' <summary>
''' Base of the two continuous-beam checks (plastic collapse of a span under a uniform load qfi,
''' major axis): calc_FlexãoVC (with the shear interaction, opção4b) and
''' calc_FlexãoVC_semtransverso (opção4c). RadioButton1/2 = end span / interior span (the flag
''' opção4b1/opção4c1), TextBox1 = span in mm, Text1 = qfi in kN/m. Options: RadioButton5 =
''' critical temperature (ResultadosMec), RadioButton6 = then the fire resistance time,
''' RadioButton4 = load resistance at the temperature in Text2, RadioButton3 = at the time in
''' Text3; the time modes go on to the exposure forms.
''' </summary>
Public MustInherit Class frmVigaContínua

    ''' <summary>
    ''' True for calc_FlexãoVC: the shear interaction, its flags (opção4b...) and functions
    ''' (calc_tempVC, calc_cargaVC); False for calc_FlexãoVC_semtransverso (opção4c...).
    ''' </summary>
    Protected Overridable ReadOnly Property ComCorte() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected Overrides ReadOnly Property ComK2() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Sub Opção_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged, RadioButton6.CheckedChanged
        Activar(Text1, RadioButton5.Checked Or RadioButton6.Checked)
        Activar(Text2, RadioButton4.Checked)
        Activar(Text3, RadioButton3.Checked)
    End Sub

    Protected Overrides Sub Calcular(ByVal Silent As Boolean)
        If CheckValues(Silent) = False Then Exit Sub

        mensagem = ""
        If Val(Text1.Text) = 0 Then Text1.Text = ""
        If Val(TextBox1.Text) = 0 Then TextBox1.Text = ""

        Select Case True
            Case RadioButton5.Checked Or RadioButton6.Checked
                qfi = Val(Text1.Text)
                If Text1.Text = "" Then mensagem = ptEn("Introduza a carga actuante!", "Please enter the design load!")
            Case RadioButton4.Checked
                LerTemperatura(Text2)
            Case Else
                LerTempo(Text3)
        End Select
        If TextBox1.Text = "" Then mensagem = ptEn("Introduza o vão!", "Please enter the span!")

        Dim índice As Short = Preparar(Silent)
        If índice < 0 Then Exit Sub

        ' The end span (one end continuous) and which of the three result kinds is asked: _1
        ' critical temperature, _2 at a temperature, _3 at a time.
        If ComCorte Then
            opção4b1 = RadioButton1.Checked
            opção4b_1 = RadioButton5.Checked Or RadioButton6.Checked
            opção4b_2 = RadioButton4.Checked
            opção4b_3 = RadioButton3.Checked
        Else
            opção4c1 = RadioButton1.Checked
            opção4c_1 = RadioButton5.Checked Or RadioButton6.Checked
            opção4c_2 = RadioButton4.Checked
            opção4c_3 = RadioButton3.Checked
        End If
        ' L in metres, as the functions take it.
        Dim L As Double = Val(TextBox1.Text) / 1000

        classe = Str(classeM(índice))
        If Val(classe) = 4 Then
            mensagem = ptEn("Este perfil é de classe 4! O Elefir-EN só calcula o momento resistente para secções de classe 1, 2 ou 3.", "This is a class 4 profile! Elefir-EN only calculates the design moment resistance for class 1, 2 or 3 sections.")
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        Select Case True
            Case RadioButton5.Checked Or RadioButton6.Checked
                temperatura_critica = If(ComCorte, calc_tempVC(L), calc_tempVC_semtransverso(L))
            Case RadioButton4.Checked
                qfi = If(ComCorte, calc_cargaVC(L), calc_cargaVC_semtransverso(L))
            Case Else
                ' The exposure form and the fire give the temperature; the load resistance
                ' follows from it (xlTT, resParametrica, resFogoLocalizado).
                calctemp = True
                calctempo = False
        End Select
        ' A message of the calculation: the load or the shear is too high.
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        If RadioButton4.Checked Then
            Resultados(True, ptEn("Carga resistente: ", "Design load resistance: ") & FormatarNum(qfi, 3) & " kN/m")
        ElseIf Not RadioButton3.Checked Then
            Resultados(False, ptEn("Carga actuante: ", "Design load: ") & FormatarNum(qfi, 3) & " kN/m")
        End If
        If Not Silent Then Concluir(RadioButton5.Checked Or RadioButton4.Checked)
    End Sub
End Class
