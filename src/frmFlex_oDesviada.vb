Imports System.Math

''' <summary>
''' Base of the two bi-axial bending checks, calc_BIFlexão (no axial force, opção10b) and
''' calc_FlexãoTracção (with axial force): the options, Calculate and the menus. Each form gives
''' its design values through LerEsforços. RadioButton1 = critical temperature (ResultadosMec),
''' RadioButton2 = critical temperature then fire resistance time, RadioButton3 = check at the
''' temperature in TextBox4 (resFlexãoTracção), RadioButton4 = check at the time in TextBox5; the
''' time modes go on to the exposure forms.
''' </summary>
Public MustInherit Class frmFlexãoDesviada
    Inherits frmSecçãoAço

    ''' <summary>
    ''' Puts the design values of the form into NfiEd, MyfiEd and MzfiEd.
    ''' </summary>
    Protected MustOverride Sub LerEsforços()

    Private Sub frmFlexãoDesviada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregarListas()
    End Sub

    Private Sub RadioButton34_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        TextBox4.Enabled = RadioButton3.Checked
        TextBox5.Enabled = RadioButton4.Checked
        If Not RadioButton3.Checked Then TextBox4.Text = ""
        If Not RadioButton4.Checked Then TextBox5.Text = ""
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Navigation.MechanicalForm = Me
        If CheckValues() = False Then Exit Sub

        mensagem = ""
        If Val(TextBox4.Text) = 0 Then TextBox4.Text = ""
        If Val(TextBox5.Text) = 0 Then TextBox5.Text = ""
        LerEsforços()

        If MyfiEd = 0 And MzfiEd = 0 Then
            mensagem = T("Please enter a design moment!")
        End If

        If RadioButton3.Checked Then
            If Val(TextBox4.Text) < 20 Then mensagem = T("Temperature must be equal or greater than 20ºC!")
            If Val(TextBox4.Text) >= 1200 Then mensagem = T("Temperature must be lower than 1200ºC!")
            If TextBox4.Text = "" Then mensagem = T("Please enter a temperature!")
        End If

        If RadioButton4.Checked Then
            If Val(TextBox5.Text) > 240 Then mensagem = T("The maximum time for analysis is 240 minutes!")
            If TextBox5.Text = "" Then mensagem = T("Please enter a critical time!")
        End If

        If demo = True And secção <> "HE 140 B" Then
            mensagem = T("Demo version. Only HEB 140 allowed!")
        End If

        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        If Not LerAço() Then Exit Sub

        Dim tipoPerfil As Short = ÍndicePerfil()
        secção = Strings.Left(secção, 21).Trim
        Navigation.isProfileI = tipoPerfil <= 8

        ' The less favourable of the two axes governs.
        classe = Str(Max(classeFTy(NfiEd, tipoPerfil), classeFTz(NfiEd, tipoPerfil))).Trim

        If verifica20C() = False Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        calctempo = True
        calctemp = False

        Select Case True
            Case RadioButton1.Checked Or RadioButton2.Checked
                temperatura_critica = temp_FT(Val(classe), NfiEd, MyfiEd, MzfiEd)
                ' temp_FT has shown its own message, or the class 4 dialog was cancelled.
                If mensagem <> "" Then Exit Sub

                With ResultadosMec
                    .Label2.Visible = False
                    .Label5.Visible = False
                    .Label10.Visible = False
                    .gggg.Visible = False
                    .Label11.Text = ""
                    .Label1.Visible = Val(classe) <> 4
                    .Label14.Visible = Val(classe) <> 4
                    .Label14.Text = "y,θ"
                    ' textoRes tells whether the axial force reduced the moment resistances; it
                    ' is empty without axial force.
                    .Label9.Visible = textoRes <> ""
                    If My.Settings.UserLanguagePreference = "pt" Then
                        .Label6.Text = secção & " (Classe " & classe & ")"
                        .lblCriticalTemperatureResult1.Text = "Temperatura crítica: " & FormatarNum(temperatura_critica, 1) & " ºC"
                        .Label1.Text = "(Factor de redução, k     : " & FormatarNum(kfy(temperatura_critica), 3) & ")"
                        .Label14.Location = New System.Drawing.Point(325, 13)
                        .Label9.Text = "É devida ao " & textoRes
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        .Label6.Text = secção & " (Class " & classe & ")"
                        .lblCriticalTemperatureResult1.Text = "Critical temperature: " & FormatarNum(temperatura_critica, 1) & " ºC"
                        .Label1.Text = "(Reduction factor, k     : " & FormatarNum(kfy(temperatura_critica), 3) & ")"
                        .Label14.Location = New System.Drawing.Point(314, 13)
                        .Label9.Text = "It is due to the " & textoRes
                    End If
                End With

                If RadioButton1.Checked Then
                    ResultadosMec.Show()
                    ResultadosMec.BringToFront()
                Else
                    MostrarExposição()
                End If

            Case RadioButton3.Checked
                If ClasseQuatro() Then Exit Sub
                temperatura_critica = Val(TextBox4.Text)
                resFlexãoTracção.Label4.Text = T("Critical temperature: %0 ºC", FormatarNum(temperatura_critica, 1))

                If Val(classe) > 2 Then
                    verifFT3(temperatura_critica, NfiEd, MyfiEd, MzfiEd)
                Else
                    verifFT12(temperatura_critica, NfiEd, MyfiEd, MzfiEd)
                End If
                If mensagem <> "" Then Exit Sub

                resFlexãoTracção.Show()
                resFlexãoTracção.BringToFront()

            Case RadioButton4.Checked
                If ClasseQuatro() Then Exit Sub
                calctemp = True
                calctempo = False
                tempo_critico = Val(TextBox5.Text) * 60
                resFlexãoTracção.Label4.Text = T("Critical time: %0 min", FormatarNum(tempo_critico / 60, 1))
                MostrarExposição()
        End Select

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Class 4 sections are only given the critical temperature: True, after saying so.
    ''' </summary>
    Private Function ClasseQuatro() As Boolean
        If Val(classe) <> 4 Then Return False
        mensagem = T("This is a class 4 profile! Elefir-EN only calculates the design resistance for class 1, 2 or 3 sections.")
        MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        Return True
    End Function

    ''' <summary>
    ''' The exposure form of the section's shape: circular, square or rectangular hollow, or I/H.
    ''' </summary>
    Private Sub MostrarExposição()
        Dim exposição As Form = ExposiçãoDoPerfil(False)
        exposição.Show()
        exposição.BringToFront()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub

    Private Sub ComoCalcularATemperaturaCríticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComoCalcularATemperaturaCríticaToolStripMenuItem.Click
        Dim tcr As New dlgTemperatura
        tcr.ShowDialog()
        tcr.Dispose()
    End Sub

    Private Sub ReductionFactorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReductionFactorsToolStripMenuItem.Click
        Dim frmSteel As New frmSteelProperties
        frmSteel.ShowDialog()
        frmSteel.Dispose()
    End Sub

End Class
