Imports System.IO
Imports Elefir_EN.My

''' <summary>
''' The thermal chain: Jan.Form10, the exposure forms, Jan.Curvas, the heating routines of _Curvas and the
''' results forms of the nominal and user-defined curves.
''' </summary>
Public Class ThermalTests
    ''' <summary>
    ''' The default instances of the forms (those of the UI thread).
    ''' </summary>
    Private Shared ReadOnly Property Jan As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' The program at its main menu, with everything restarted.
    ''' </summary>
    Friend Shared Sub MenuPrincipal()
        ' The splash is shown and hidden only while dir_Renamed is still empty, so whatever
        ' showing it sets up has happened before reiniciarTUDO.
        If _Geral.dir_Renamed = "" Then Jan.Splash.Show() : Jan.Splash.Hide()
        _Geral.reiniciarTUDO()
        ' A snapshot list is walked so the loop does not enumerate the live OpenForms collection
        ' while forms change state.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Hide()
        Next
        Jan.MenuInicial.Show()
    End Sub

    ''' <summary>
    ''' Runs acção once the form is shown (a modal dialog included), from its message loop.
    ''' </summary>
    Friend Shared Sub AoMostrar(ByVal f As Form, ByVal acção As Action)
        ' Polling every 100 ms lets the action be queued before a call that opens f modally and
        ' blocks; the tick then runs inside that dialog's own message loop.
        Dim relógio As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler relógio.Tick, Sub()
                                     ' Until f is visible, the timer keeps ticking and the action
                                     ' waits.
                                     If Not f.Visible Then Exit Sub
                                     relógio.Stop()
                                     acção()
                                 End Sub
        relógio.Start()
    End Sub

    ''' <summary>
    ''' Menu thermal analysis (RadioButton8 time, RadioButton9 temperature) for the steel or the
    ''' compartment only -> Form10.
    ''' </summary>
    Private Shared Sub Form10Aço(ByVal botão As RadioButton, ByVal valor As String, Optional ByVal aço As Boolean = True)
        MenuPrincipal()
        botão.Checked = True
        ' The answer is queued before Command2 is clicked, because dlgCompAco opens modally and
        ' the click does not return until OK closes it.
        AoMostrar(Jan.dlgCompAco, Sub()
                                  Jan.dlgCompAco.RadioButton1.Checked = Not aço
                                  Jan.dlgCompAco.RadioButton2.Checked = aço
                                  Jan.dlgCompAco.OK_Button.PerformClick()
                              End Sub)
        Jan.MenuInicial.Command2.PerformClick()
        Ui.Pump()
        Assert.True(Jan.Form10.Visible)
        ' Text1 holds the time in minutes or the temperature in ºC, depending on which menu button
        ' was checked.
        Jan.Form10.Text1.Text = valor
    End Sub

    Private Shared Sub HE140B()
        ' Combo1 is set before Combo2 is searched, so FindString runs on the list present after
        ' that choice; DemoVersionRefusesOtherSections shows index 0 of that list being refused.
        Jan.Form10.Combo1.SelectedIndex = 1
        Jan.Form10.Combo2.SelectedIndex = Jan.Form10.Combo2.FindString("HE 140 B")
    End Sub

    ''' <summary>
    ''' Form10 for 30 minutes with the typed section factor A_m/V = 200 1/m, on to Curvas.
    ''' </summary>
    Private Shared Sub FactorDigitado()
        Form10Aço(Jan.MenuInicial.RadioButton8, "30")
        ' With this choice and a typed Text2, Command3 leads straight to Curvas and skips the
        ' exposure forms, as TypedSectionFactorGoesStraightToCurvasAndIntoTheReport checks.
        Jan.Form10.Combo1.SelectedIndex = 13
        Jan.Form10.Text2.Text = "200"
        Jan.Form10.Command3.PerformClick()
    End Sub

    ''' <summary>
    ''' Next on cExposiçãoIH for four sides, unprotected.
    ''' </summary>
    Friend Shared Sub ExposiçãoIH()
        Jan.cExposiçãoIH.Option1.Checked = True
        Jan.cExposiçãoIH.Option3.Checked = True
        ' Next leads on to Jan.Curvas, whose Label3 then describes the chosen exposure.
        Jan.cExposiçãoIH.Command3.PerformClick()
    End Sub

    Private Shared Sub Curva(ByVal opção As RadioButton)
        Assert.True(Jan.Curvas.Visible)
        opção.Checked = True
        Jan.Curvas.Command1.PerformClick()
        ' The pump gives the results form time to be shown before the callers assert on it.
        Ui.Pump()
    End Sub

    <Fact>
    Public Sub SteelTemperatureAfter30MinutesOfIso834()
        Ui.Run(Sub()
                   Form10Aço(Jan.MenuInicial.RadioButton8, "30")
                   HE140B()
                   Jan.Form10.Command3.PerformClick()
                   Assert.True(Jan.cExposiçãoIH.Visible)
                   ExposiçãoIH()
                   Assert.Equal("Unprotected profile, exposed to fire on all sides", Jan.Curvas.Label3.Text)
                   Curva(Jan.Curvas.Option1)
                   Assert.True(Jan.resNormal.Visible)
                   ' A_m/V = P/A = 0.81 / 42.96e-4; k_sh = 0.9 (2(b+h)/A)/(A_m/V) for an I section.
                   Assert.Equal("188.5", Jan.resNormal.Label5.Text)
                   Assert.Equal("117.3", Jan.resNormal.Label10.Text)
                   ' The 30 minutes typed in Form10 are held in seconds: 30 × 60 = 1800.
                   Assert.Equal(1800, _Geral.tempo_critico)
                   ' EN 1993-1-2 (4.25) stepped by 1 s with k_sh A_m/V = 117.3 gives 789.6 ºC.
                   Assert.InRange(_Geral.temperatura_critica, 789.4, 789.9)
                   ' The label shows the same value rounded by FormatarNum to one decimal.
                   Assert.Contains(_Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC", Jan.resNormal.Label3.Text)
                   Assert.False(Jan.pbResultados.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub GasTemperatureAfter30MinutesOfIso834()
        Ui.Run(Sub()
                   Form10Aço(Jan.MenuInicial.RadioButton8, "30", False)
                   ' With the compartment only, no section is asked for, so the frame holding the
                   ' section choice is hidden.
                   Assert.False(Jan.Form10.Frame1.Visible)
                   Jan.Form10.Command3.PerformClick()
                   ' Without a steel member, the exposure description frame in Curvas is hidden as
                   ' well.
                   Assert.False(Jan.Curvas.Frame2.Visible)
                   Curva(Jan.Curvas.Option1)
                   ' θg = 20 + 345 log10(8·30 + 1) = 841.8 ºC.
                   Assert.Equal("After 30.0 minutes, the compartment has a temperature of 841.8 ºC.", Jan.resNormal.Label3.Text)
                   Assert.False(Jan.resNormal.Panel2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeToReach500DegreesInTheHydrocarbonFire()
        Ui.Run(Sub()
                   Form10Aço(Jan.MenuInicial.RadioButton9, "500")
                   HE140B()
                   Jan.Form10.Command3.PerformClick()
                   ExposiçãoIH()
                   ' Option3 is the hydrocarbon curve, and its result goes to resOutras rather
                   ' than resNormal.
                   Curva(Jan.Curvas.Option3)
                   Assert.True(Jan.resOutras.Visible)
                   ' The same integration with α_c = 50 under the hydrocarbon curve passes 500 ºC at 233 s.
                   Assert.InRange(_Geral.tempo_critico, 232, 235)
                   ' The time is shown in minutes to one decimal; for example, 233 s / 60 = 3.88,
                   ' shown as 3.9.
                   Assert.Contains("500.0 °C is reached after " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutes", Jan.resOutras.Label9.Text)
                   ' Back: the result of the run is cleared and Jan.Curvas shown again.
                   Jan.resOutras.Button2.PerformClick()
                   ' Going back resets tempo_critico to 0, so a later run cannot read a stale
                   ' time.
                   Assert.Equal(0, _Geral.tempo_critico)
                   Assert.True(Jan.Curvas.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TypedSectionFactorGoesStraightToCurvasAndIntoTheReport()
        Ui.Run(Sub()
                   FactorDigitado()
                   Assert.True(_Geral.defMassividade)
                   Assert.False(Jan.cExposiçãoIH.Visible)
                   Curva(Jan.Curvas.Option1)
                   Assert.Equal(200, _Geral.massividade)
                   ' The typed factor is used unchanged as ksh_mass, whereas the HE 140 B case
                   ' turns 188.5 into 117.3.
                   Assert.Equal(200, _Geral.ksh_mass)
                   ' A higher factor (200 against 117.3) heats the steel faster, so it reaches
                   ' about 828 ºC against 789.6 ºC at 30 minutes.
                   Assert.InRange(_Geral.temperatura_critica, 828, 828.4)
                   ' value is emptied first so the assertion only sees text from
                   ' r_tempoTemperatura.
                   _Geral.value = ""
                   _Relatório.r_tempoTemperatura()
                   Assert.Contains("Am/V = 200 m-1", _Geral.value)
                   ' Back from Jan.Curvas goes to Jan.Form10, not to an exposure form.
                   Jan.resNormal.Button2.PerformClick()
                   Jan.Curvas.Command5.PerformClick()
                   Assert.True(Jan.Form10.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DemoVersionRefusesOtherSections()
        Ui.Run(Sub()
                   Form10Aço(Jan.MenuInicial.RadioButton8, "30")
                   Jan.Form10.Combo1.SelectedIndex = 1
                   Jan.Form10.Combo2.SelectedIndex = 0
                   ' Exactly one modal is expected, the refusal, which is closed with OK.
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   Jan.Form10.Command3.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   ' After the refusal the program stays on Form10 and does not move on to an
                   ' exposure form.
                   Assert.True(Jan.Form10.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TensionModeCGoesThroughExposureAndCurvasToTheResistance()
        Ui.Run(Sub()
                   Dim f = MemberTests.Abrir(Of calc_Tracção)(Function(m) m.RadioButton1)
                   ' Option3 with 30 in Text3 makes Calcular go through the exposure form, Curvas
                   ' and the fire curve.
                   f.Option3.Checked = True
                   f.Text3.Text = "30"
                   MemberTests.Calcular(f)
                   Dim expo = Jan.cExposiçãoIH
                   Assert.True(expo.Visible)
                   ' Back and forth: Curvas -> exposure -> the member check.
                   ExposiçãoIH()
                   Jan.Curvas.Command5.PerformClick()
                   Assert.True(expo.Visible)
                   ' Command2 on the exposure form goes back to the member check, which must then
                   ' be calculated again.
                   expo.Command2.PerformClick()
                   Assert.True(f.Visible)
                   MemberTests.Calcular(f)
                   ExposiçãoIH()
                   Curva(Jan.Curvas.Option1)
                   Dim r = Jan.resNormal
                   Assert.True(r.Visible)
                   Assert.InRange(_Geral.temperatura_critica, 789.4, 789.9)
                   ' The expected resistance is recomputed with calcNtrac from the area, critical
                   ' temperature and fy20 of this same run, both rounded to one decimal.
                   Assert.Equal("Design tension force resistance: " & _Geral.FormatarNum(calcNtrac(_Geral.A, _Geral.temperatura_critica, _Geral.fy20), 1) & " kN", r.Label15.Text)
                   ' Graph: the temperatures of the run.
                   r.Button1.PerformClick()
                   Assert.True(Jan.Gráfico.Visible)
                   Jan.Gráfico.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub ProtectedCircularSectionGoesToTheProtectionForms()
        Ui.Run(Sub()
                   MenuPrincipal()
                   ' perfil is set directly instead of through a member form, which is enough for
                   ' cExposiçãoC to treat the section as circular.
                   _Geral.perfil = "CHS"
                   Dim c = Jan.cExposiçãoC
                   c.Show()
                   c.Option4.Checked = True
                   ' Whatever modal Command3 opens is closed with Cancel; the texts it returns are
                   ' not checked here.
                   Ui.AnswerModals(DialogResult.Cancel)
                   c.Command3.PerformClick()
                   Ui.Pump()
                   Assert.True(_Geral.protecção)
                   Assert.True(Jan.Revestimento.Visible)
                   Assert.False(c.Visible)
                   Assert.Equal("Profile with contour encasement", Jan.Curvas.Label3.Text)
                   Assert.True(Jan.Curvas.Command6.Enabled)
                   ' The contour encasement choice is stored as cExposição = 1 and enables
                   ' Command6 in Curvas.
                   Assert.Equal(1, _Geral.cExposição)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserDefinedCurveFromXlTT()
        Ui.Run(Sub()
                   FactorDigitado()
                   ' xlTT opens modally from Curvas' Command1, so the rows are filled and Command3
                   ' pressed from the dialog's own loop.
                   AoMostrar(Jan.xlTT, Sub()
                                       ' Time and temperature pairs (0, 20), (10, 800) and (60,
                                       ' 800): a rise to 800 ºC held until 60.
                                       Curva(Jan.xlTT, {"0", "20", "10", "800", "60", "800"})
                                       Jan.xlTT.TextBox1.Text = "25"
                                       ' The single modal that Command3 raises is answered No.
                                       Ui.AnswerModals(DialogResult.No)
                                       Jan.xlTT.Command3.PerformClick()
                                   End Sub)
                   Curva(Jan.Curvas.Option5)
                   Assert.True(Jan.resUtilizador.Visible)
                   Assert.Equal(25, _Geral.alfaconv)
                   ' TmaxComp is the highest gas temperature of the typed curve, 800.
                   Assert.Equal(800, _Curvas.TmaxComp)
                   ' The steel lags behind the gas, so it stays below the 800 ºC plateau.
                   Assert.InRange(_Geral.temperatura_critica, 700, 800)
                   Assert.Contains(_Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC", Jan.resUtilizador.Label9.Text)
                   ' The accepted curve is written to TT.txt with one row per line, separated by
                   ' semicolons, starting with the first pair.
                   Assert.Equal("0;20;", File.ReadAllLines(Path.Combine("/usr/share/Elefir-EN/data", "TT.txt"))(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' Fills the grid from a flat array read in pairs (time, then temperature); an odd length would
    ''' make valores(i + 1) run past the end.
    ''' </summary>
    Private Shared Sub Curva(ByVal f As Elefir_EN.xlTT, ByVal valores() As String)
        f.DataGridView1.Rows.Clear()
        For i As Integer = 0 To valores.Length - 1 Step 2
            f.DataGridView1.Rows.Add(valores(i), valores(i + 1))
        Next
    End Sub

    <Fact>
    Public Sub XlTTChecksTheOrderAndTheStartOfTheRowsItReads()
        Ui.Run(Sub()
                   MenuPrincipal()
                   ' A separate instance is used so that the default Jan.xlTT is left untouched;
                   ' it is disposed at the end.
                   Dim dialogo As New Elefir_EN.xlTT
                   dialogo.Show()
                   dialogo.TextBox1.Text = "25"
                   ' The first set has times that go back (30 then 20), and the second does not
                   ' start at 0; each must be refused.
                   For Each linhas In {New String() {"0", "20", "30", "800", "20", "900"}, New String() {"10", "20", "30", "800"}}
                       ' The last curve accepted is ascending: the check must read the new rows.
                       _Geral.mTemperatura = New Double(,) {{0, 10}, {20, 500}}
                       Curva(dialogo, linhas)
                       Dim seen = Ui.AnswerModals(DialogResult.OK)
                       dialogo.Command3.PerformClick()
                       Ui.Pump()
                       Assert.Single(seen)
                       ' A refused curve leaves the dialog open without DialogResult.OK.
                       Assert.NotEqual(DialogResult.OK, dialogo.DialogResult)
                   Next
                   ' .temp files: rows of time and temperature, TAB accepted; .thermal: header and alphac.
                   Dim ficheiro As String = Path.GetTempFileName()
                   File.WriteAllText(ficheiro, "0" & vbTab & "20" & vbLf & "10" & vbTab & "500" & vbLf)
                   ' Open returns True once it has read the file into the grid; the tab between
                   ' columns is accepted.
                   Assert.True(dialogo.Open(ficheiro))
                   ' Item(1, 1) is column 1 of row 1: the temperature of the second pair, 500.
                   Assert.Equal("500", dialogo.DataGridView1.Item(1, 1).Value)
                   File.WriteAllText(ficheiro, "#user-defined curve 1.0" & vbLf & "alphac=35" & vbLf & "0;20;" & vbLf)
                   Assert.True(dialogo.Open(ficheiro))
                   ' The alphac line of the .thermal header fills TextBox1.
                   Assert.Equal("35", dialogo.TextBox1.Text)
                   ' One data row is read, and the test expects RowCount to be 2.
                   Assert.Equal(2, dialogo.DataGridView1.RowCount)
                   File.Delete(ficheiro)
                   dialogo.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub MoistureDelayHoldsTheProtectedSteelAt100Degrees()
        Ui.Run(Sub()
                   MenuPrincipal()
                   Jan.Curvas.Option1.Checked = True
                   ' The section data is loaded directly with calcperf, since temperaturaprot is
                   ' called here without going through Form10.
                   _Geral.calcperf("HE 140 B")
                   _Geral.perfil = "HE"
                   _Geral.revInterpol = False
                   ' esp_prot is the protection thickness in metres, used as 0.02² in the delay
                   ' formula.
                   _Geral.esp_prot = 0.02
                   ' Index 0 counts the plateau seconds without the delay and index 1 with it.
                   Dim patamar(1) As Integer
                   For Each atraso As Boolean In {False, True}
                       ' 10 % of moisture in 800 kg/m³ with λ = 0.2 W/mK: t_v = 8000 · 0.02² min = 192 s.
                       _Geral.densprot = 800 : _Geral.condtprot = 0.2 : _Geral.caloreprot = 1700 : _Geral.teorHumidade = 10
                       _Geral.calcTempoAtraso = atraso
                       ' The protected heating is run for 1800 s, filling y_aço with one
                       ' temperature per step.
                       _Curvas.temperaturaprot(1800)
                       Dim y = _Curvas.y_aço
                       ' In VB True is -1, so -atraso is 0 for False and 1 for True; the count
                       ' covers the steps at or above 100 ºC where the temperature is unchanged
                       ' from the step before.
                       patamar(-atraso) = Enumerable.Range(1, y.Length - 1).Count(Function(i) y(i) >= 100 And y(i) = y(i - 1))
                   Next
                   Assert.Equal(0, patamar(0))
                   ' With the delay on, the steel stays flat for 192 steps, which matches t_v =
                   ' 192 s.
                   Assert.Equal(192, patamar(1))
                   ' tv is kept in minutes: 192 s / 60 = 3.2.
                   Assert.Equal(3.2, _Geral.tv, 6)
               End Sub)
    End Sub
End Class
