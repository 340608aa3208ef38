''' <summary>
''' The fire curve: ISO 834 (Option1), hydrocarbon (Option3), parametric (Option4), user-defined
''' (Option5) and localised (Option6), with the moisture delay of a protection (Frame4). Next runs
''' the heating routines of _Curvas for the nominal and user-defined curves, or opens the input
''' forms of the parametric and localised fires. Label3/Label4 (exposure and protection) are written
''' by the form that opens this one.
''' </summary>
Public Class Curvas

    ''' <summary>
    ''' Shows the results form of the given fire; the heating routines must have run. The form
    ''' words the result and the resistance at the temperature reached (Actualizar on show).
    ''' </summary>
    Friend Sub CalcMechanicResponse(ByVal tipo As enumMechanicResponseType)
        Dim resultados As Form = resNormal
        Navigation.HasLocalizedFire = (tipo = enumMechanicResponseType.Localized)
        Select Case tipo
            Case enumMechanicResponseType.Outras : resultados = resOutras
            Case enumMechanicResponseType.Utilizador : resultados = resUtilizador
            Case enumMechanicResponseType.Parametric : resultados = resParametrica
            Case enumMechanicResponseType.Localized : resultados = resFogoLocalizado
        End Select
        Me.Hide()
        ' The bi-axial checks at a given time (RadioButton4): the check of the cross-section at the
        ' temperature reached, on resFlexãoTracção under the time its Label4 holds (the reports
        ' read it), behind the results form, which must be the one activated.
        If opção10 And calctemp Then
            If Val(classe) > 2 Then verifFT3(temperatura_critica, NfiEd, MyfiEd, MzfiEd) Else verifFT12(temperatura_critica, NfiEd, MyfiEd, MzfiEd)
            ' A load above the resistance there has been told by the check itself; the form of an
            ' earlier run is not left up.
            resFlexãoTracção.Visible = (mensagem = "")
        End If
        ' Bending with compression at a given time (RadioButton8): the member checked at the
        ' temperature reached, on resFlexãoComposta under the time its Label4 holds; as above, no
        ' result of an earlier run is left up when the check stops.
        If opção6 And calctemp Then
            Dim tempo As String = resFlexãoComposta.Label4.Text
            If Not calc_FlexãoComposta.VerificarTemperatura() Then resFlexãoComposta.Hide()
            resFlexãoComposta.Label4.Text = tempo
        End If
        resultados.Show()
        resultados.BringToFront()
        ' The check at the temperature reached stands below the results, so both can be read.
        Dim verificação As Form = If(opção10, CType(resFlexãoTracção, Form), resFlexãoComposta)
        If (opção10 Or opção6) And calctemp And verificação.Visible Then
            resultados.Top = Math.Max(0, (Screen.FromControl(resultados).WorkingArea.Height - resultados.Height - verificação.Height) \ 2)
            verificação.Location = New Point(resultados.Left, resultados.Bottom)
        End If
    End Sub

    ''' <summary>
    ''' The steel (or gas) temperature at tempo_critico, or the time to reach temperatura_critica,
    ''' of the unprotected or protected member under the chosen curve.
    ''' </summary>
    Private Sub Aquecimento(ByVal tipo As enumMechanicResponseType)
        mensagem = ""
        If protecção = False And (opção7 Or calctemp) Then temperatura_critica = temperaturasprot(tempo_critico)
        If protecção = False And (opção8 Or calctempo) Then tempo_critico = temposprot(temperatura_critica)
        If protecção = True And (opção7 Or calctemp) Then temperatura_critica = temperaturaprot(tempo_critico)
        If protecção = True And (opção8 Or calctempo) Then tempo_critico = tempoprot(temperatura_critica)
        If opção7_1 Then temp_compartimento = tetagaz(tempo_critico)
        If mensagem <> "" Then
            pbResultados.Close()
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            mensagem = ""
            Exit Sub
        End If
        CalcMechanicResponse(tipo)
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Dim resposta As DialogResult
        calcTempoAtraso = RadioButton1.Checked
        normal = Option1.Checked
        paramétricas = Option4.Checked
        ' Convection coefficients of EN 1991-1-2: 25 W/m²K for the standard fire, 50 for the
        ' hydrocarbon fire, 35 for the natural fire models; the user gives it with the curve.
        Select Case True
            Case Option1.Checked
                alfaconv = 25
                Aquecimento(enumMechanicResponseType.Normal)
            Case Option3.Checked
                alfaconv = 50
                Aquecimento(enumMechanicResponseType.Outras)
            Case Option5.Checked
                If xlTT.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
                alfaconv = Val(xlTT.TextBox1.Text)
                Aquecimento(enumMechanicResponseType.Utilizador)
            Case Option4.Checked, Option6.Checked
                ' Dialog5: Yes for the data of the user, No for the data of the Eurocode.
                resposta = Dialog5.ShowDialog()
                If resposta <> Windows.Forms.DialogResult.Yes And resposta <> Windows.Forms.DialogResult.No Then Exit Sub
                Me.Hide()
                alfaconv = 35
                If Option4.Checked Then
                    utilizador = (resposta = Windows.Forms.DialogResult.Yes)
                    If utilizador Then pUtilizador.Show() Else pCompartimento.Show()
                ElseIf resposta = Windows.Forms.DialogResult.No Then
                    QfuncT = False
                    fl_Incêndio.Show()
                Else
                    ' A table of the rate of heat release for each fire (Dialog5.ComboBox1: how many).
                    QfuncT = True
                    fl_NumSeparated = Dialog5.ComboBox1.SelectedIndex + 1
                    fl_CurSeparated = 1
                    If fl_NumSeparated > 1 Then
                        fl_Multiplos.UpdateInfo()
                        fl_Multiplos.Show()
                    ElseIf fl_xlQ.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        fl_Utilizador2.Show()
                    Else
                        Me.Show()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Back to the exposure form, or to Form10 for a compartment-only analysis or a typed section
    ''' factor.
    ''' </summary>
    Private Sub Command5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command5.Click
        Dim anterior As Form = Navigation.ExpositionForm
        If Navigation.HasCompartmentOnly Or defMassividade Then anterior = Form10
        Me.Hide()
        anterior.Show()
        anterior.BringToFront()
    End Sub

    ''' <summary>
    ''' Back to the protection form that went on to this one (enabled for a protected member only):
    ''' dlgEspessura after the property table, else Revestimento.
    ''' </summary>
    Private Sub Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command6.Click
        Me.Hide()
        If revInterpol Then
            dlgEspessura.Show()
            dlgEspessura.BringToFront()
        Else
            Revestimento.Show()
            Revestimento.BringToFront()
        End If
    End Sub

    Private Sub Curvas_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The moisture delay applies to a protection only.
        Frame4.Enabled = protecção
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
