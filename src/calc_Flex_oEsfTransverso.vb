''' <summary>
''' Bending with shear (MenuInicial RadioButton7, dlgFlexãoVCTipoAnálise first choice, opçãoB):
''' VfiEd in TextBox2 and MfiEd in TextBox3, about the major (RadioButton8, opção4) or minor
''' (RadioButton9, opção5) axis. Options: RadioButton7 = critical temperature (ResultadosMec),
''' RadioButton1 = then the fire resistance time (opção9_1), RadioButton6 = check at the
''' temperature in Text1 (opção9_2), RadioButton5 = check at the time in Text3 (opção9_3); the
''' time modes go on to the exposure forms.
''' </summary>
Public Class calc_FlexãoEsfTransverso

    Private Sub Opção_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged, RadioButton6.CheckedChanged
        Activar(Text1, RadioButton6.Checked)
        Activar(Text3, RadioButton5.Checked)
    End Sub

    Protected Overrides Sub Calcular(ByVal Silent As Boolean)
        If CheckValues(Silent) = False Then Exit Sub

        mensagem = ""
        Dim VfiEd As Double = Val(TextBox2.Text)
        Dim MfiEd As Double = Val(TextBox3.Text)
        If VfiEd <= 0 Then mensagem = ptEn("Introduza o esforço transverso actuante!", "Please enter a design shear force!")
        If MfiEd <= 0 Then mensagem = ptEn("Introduza o momento flector actuante!", "Please enter a design moment!")
        If RadioButton6.Checked Then LerTemperatura(Text1)
        If RadioButton5.Checked Then LerTempo(Text3)
        If RadioButton8.Checked = False And RadioButton9.Checked = False Then mensagem = ptEn("Escolha o eixo de flexão!", "Please choose the bending axis!")

        Dim índice As Short = Preparar(Silent)
        If índice < 0 Then Exit Sub

        opção4 = RadioButton8.Checked
        opção5 = RadioButton9.Checked
        opção9_1 = RadioButton7.Checked Or RadioButton1.Checked
        opção9_2 = RadioButton6.Checked
        opção9_3 = RadioButton5.Checked
        classe = Str(classeMV(índice))
        Av = areaDeCorte(índice)

        ' The checks at 20 ºC, and at the temperature given for the check at a temperature (class 4
        ' is refused there too).
        If Not RadioButton6.Checked Then temperatura_critica = 20
        If Not Verifica_MrdEsfTrans() Then Exit Sub

        Select Case True
            Case opção9_1
                ' The critical temperature, in steps of 0.05 ºC: the first at which the moment
                ' resistance, reduced for the shear, or the shear resistance is exceeded; the text
                ' names the one that ran out.
                Do While temperatura_critica < 1200 And calcMrd_EsfTrans(VfiEd) >= MfiEd And calcV(temperatura_critica) >= VfiEd
                    temperatura_critica += 0.05
                Loop
                If calcV(temperatura_critica) < VfiEd Then
                    textoRes = ptEn("esforço transverso.", "shear force.")
                ElseIf ShearAffect Then
                    textoRes = ptEn("momento flector tendo em conta o efeito do esforço transverso.", "bending moment, taking into account the effect of shear.")
                Else
                    textoRes = ptEn("momento flector não sendo necessário ter em conta o efeito do esforço transverso.", "bending moment. It was not necessary to take into account the effect of shear.")
                End If
                Resultados(False, ptEn("É devida ao ", "It is due to the ") & textoRes)

            Case opção9_2
                Dim MfiRd As Double = calcMrd_EsfTrans(VfiEd)
                Resultados(True, ptEn("Momento flector resistente: ", "Design moment resistance: ") & FormatarNum(MfiRd, 3) & " kNm" & textoRes)
                With ResultadosMec
                    .lblMomfiEd.Text = FormatarNum(MfiEd, 3) & " kNm"
                    .lblMomfiRd.Text = FormatarNum(MfiRd, 3) & " kNm"
                    .lblMomSignal.Text = If(MfiRd > MfiEd, "<", ">")
                    For Each l As Label In New Label() {.lblMom1, .lblMomfiEd, .lblMomSignal, .lblMomfiRd}
                        l.ForeColor = If(MfiRd > MfiEd, Drawing.Color.Black, Drawing.Color.Red)
                    Next
                End With

            Case Else
                ' The fire gives the temperature; the result forms compare MfiEd with
                ' calcMrd_EsfTrans there.
                calctemp = True
                calctempo = False
        End Select
        If Not Silent Then Concluir(RadioButton7.Checked Or RadioButton6.Checked)
    End Sub
End Class
