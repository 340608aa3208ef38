Imports Elefir_EN.My

''' <summary>
''' Tension, compression and shear from MenuInicial, in demo mode (HE 140 B, S235:
''' A = 42.96 cm², A·fy = 1009.56 kN), to ResultadosMec or the exposure form.
''' </summary>
Public Class MemberTests
    ''' <summary>
    ''' The check T opened by the menu radio and Next, after a restart, on HE 140 B.
    ''' </summary>
    Friend Shared Function Abrir(Of T As frmVerificaçãoSimples)(ByVal escolha As Func(Of MenuInicial, RadioButton)) As T
        ' The splash's Load sets the language, the data folder and the demo mode.
        If _Geral.dir_Renamed = "" Then MyProject.Forms.Splash.Show() : MyProject.Forms.Splash.Hide()
        ' The partial factors as saved settings (calcfy reloads them) and the tabulated k_y,θ.
        With MySettings.Default
            ' With both partial factors at 1.0 the resistance at t = 0 is A·fy itself, 1009.56 kN,
            ' which the results and messages in these tests are checked against.
            .UserGamaM0 = "1.0" : .UserGamaMfi = "1.0"
            .Save()
        End With
        _Geral.kfy_calc = 0
        _Geral.reiniciarTUDO()
        ' Hides check forms left by earlier tests, so each test starts from the menu with no check
        ' window in the way.
        For Each w In Application.OpenForms.OfType(Of frmVerificaçãoSimples)().ToList()
            w.Hide()
        Next
        MyProject.Forms.ResultadosMec.Hide()
        Dim menu = MyProject.Forms.MenuInicial
        menu.Show()
        ' The radio must be checked before Next, because Command2 opens the check that matches the
        ' checked radio.
        escolha(menu).Checked = True
        menu.Command2.PerformClick()
        ' Single throws unless exactly one open form of type T is found, so a second instance of
        ' the check would fail here.
        Dim f = Application.OpenForms.OfType(Of T)().Single()
        Assert.True(f.Visible)
        f.Combo1.SelectedIndex = 1
        ' HE 140 B is the only section the demo accepts; any other gives the "Demo version"
        ' message at Calculate.
        f.Combo2.SelectedIndex = f.Combo2.FindString("HE 140 B")
        Return f
    End Function

    ''' <summary>
    ''' Calculate; with a message (or dialog) expected, it is answered and must be seen.
    ''' </summary>
    Friend Shared Sub Calcular(ByVal f As frmVerificaçãoSimples, Optional ByVal mensagem As Boolean = False, Optional ByVal resposta As DialogResult = DialogResult.OK)
        ' The answerer is set up before the click because the message box is modal and would block
        ' the click. Without a message expected, seen stays Nothing and is never read.
        Dim seen = If(mensagem, Ui.AnswerModals(resposta), Nothing)
        f.Command3.PerformClick()
        ' Lets the queued modal open and be answered before the results are asserted.
        Ui.Pump()
        If mensagem Then Assert.Single(seen)
    End Sub

    <Fact>
    Public Sub TensionLoadGivesCriticalTemperatureAndTemperatureGivesResistance()
        Ui.Run(Sub()
                   Dim f = Abrir(Of calc_Tracção)(Function(m) m.RadioButton1)
                   Dim r = MyProject.Forms.ResultadosMec
                   ' Mode (a): a design load in, a critical temperature out.
                   f.Text1.Text = "500"
                   Calcular(f)
                   Assert.True(r.Visible)
                   Assert.False(f.Visible)
                   Assert.Equal("Critical temperature: 591.8 ºC", r.lblCriticalTemperatureResult1.Text)
                   Assert.Equal("Design axial load: 500.000 kN", r.Label9.Text)
                   ' The load ratio μ0 = 500 / 1009.56 = 0.4953, shown as 0.495.
                   Assert.Equal("0.495", r.Label10.Text)
                   Assert.True(_Geral.opção1_1)

                   ' The report reads what HideWindow tagged: the μ0 line, not the hidden k line.
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   ' Button1 builds the report, which is left in _Geral.value; the one modal it
                   ' raises is answered with OK.
                   r.Button1.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.Contains("ELEMENT SUBMITTED TO TENSION", _Geral.value)
                   ' The report text carries RTF control words, so the subscript and font-size
                   ' codes are part of the expected string.
                   Assert.Contains("N\dn3\fs15 fi,Ed\up0\fs18  = 500 kN", _Geral.value)
                   Assert.Contains("Critical temperature: 591.8", _Geral.value)
                   Assert.Contains("0.495", _Geral.value)
                   Assert.DoesNotContain("Reduction factor", _Geral.value)

                   ' Back from the results returns to the same check form, with its inputs kept.
                   r.Button2.PerformClick()
                   Assert.True(f.Visible)
                   ' Option2 switches to mode (b), which hides the load box and reads a
                   ' temperature from Text2.
                   f.Option2.Checked = True
                   Assert.False(f.Text1.Visible)
                   f.Text2.Text = "500"
                   Calcular(f)
                   Assert.Equal("Temperature: 500.0 ºC", r.lblCriticalTemperatureResult1.Text)
                   Assert.Equal("(Reduction factor, k     : 0.780)", r.Label1.Text)
                   ' The resistance is k·A·fy: 0.780 × 1009.56 = 787.457 kN.
                   Assert.Equal("Design tension force resistance: 787.457 kN", r.Label9.Text)
                   ' μ0 only belongs to the load-driven modes, so its label is hidden once a
                   ' temperature is given.
                   Assert.False(r.Label10.Visible)

                   ' (d): the critical temperature, then the exposure form of an I section.
                   r.Button2.PerformClick()
                   f.Option4.Checked = True
                   f.TextBox1.Text = "500"
                   Calcular(f)
                   Assert.True(MyProject.Forms.cExposiçãoIH.Visible)
                   ' The same 500 kN load gives the same 591.8 ºC as in mode (a), now kept for the
                   ' exposure form.
                   Assert.Equal(591.8, Math.Round(_Geral.temperatura_critica, 1))
                   Assert.True(_Geral.calctempo)
                   MyProject.Forms.cExposiçãoIH.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub CompressionLoadGivesCriticalTemperatureAndTemperatureGivesBucklingResistance()
        Ui.Run(Sub()
                   Dim f = Abrir(Of calc_Compressão)(Function(m) m.RadioButton2)
                   Dim r = MyProject.Forms.ResultadosMec
                   ' Member length; without it the check stops with "Please enter the member
                   ' length!", as the input-error test shows.
                   f.TextBox2.Text = "3000"
                   f.RadioButton1.Checked = True
                   f.txtBuckY.Text = "1"
                   f.txtBuckZ.Text = "1"
                   ' At 470 kN the critical temperature is only 267.0 ºC, below the 400 ºC that
                   ' the 300 kN case goes past.
                   f.Text1.Text = "470"
                   Calcular(f)
                   Assert.Equal("Critical temperature: 267.0 ºC", r.lblCriticalTemperatureResult1.Text)
                   ' A load that holds at 400 ºC after one that did not is found by the secant search.
                   r.Button2.PerformClick()
                   f.Text1.Text = "300"
                   Calcular(f)
                   Assert.True(r.Visible)
                   Assert.Equal("HE 140 B (Class 1)", r.Label6.Text)
                   Assert.Equal("Critical temperature: 533.6 ºC", r.lblCriticalTemperatureResult1.Text)
                   Assert.Equal("Critical axis: z-z (weak axis)", r.Label11.Text)
                   ' The weak axis governs, and its buckling length is stored here, checked as
                   ' 300.
                   Assert.Equal(300, _Compressão.lfizc)

                   r.Button2.PerformClick()
                   f.Option2.Checked = True
                   f.Text2.Text = "500"
                   Calcular(f)
                   ' Mode (b) at 500 ºC gives the buckling resistance about the critical axis
                   ' found above.
                   Assert.Equal("Design buckling resistance: 352.387 kN", r.Label9.Text)

                   ' (c): the time, then the exposure form, to find the temperature reached.
                   r.Button2.PerformClick()
                   f.Option3.Checked = True
                   f.Text3.Text = "30"
                   Calcular(f)
                   Assert.True(MyProject.Forms.cExposiçãoIH.Visible)
                   Assert.True(_Geral.calctemp)
                   ' Mode (c) stores the time in seconds: 30 min × 60 = 1800 s.
                   Assert.Equal(1800, _Geral.tempo_critico)
                   MyProject.Forms.cExposiçãoIH.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub ShearLoadGivesCriticalTemperatureAndTemperatureGivesResistance()
        Ui.Run(Sub()
                   Dim f = Abrir(Of calc_EsforçoTransverso)(Function(m) m.RadioButton3)
                   Dim r = MyProject.Forms.ResultadosMec
                   ' RadioButton1 is the direction with the web as shear area; RadioButton2 below
                   ' uses the flanges.
                   f.RadioButton1.Checked = True
                   f.Text1.Text = "100"
                   Calcular(f)
                   ' Web: A - 2·b·tf + (tw + 2r)·tf = 1308 mm², V_Rd,0 = 177.47 kN.
                   Assert.Equal(1308, Math.Round(_Geral.Av, 3))
                   Assert.Equal("Critical temperature: 569.8 ºC", r.lblCriticalTemperatureResult1.Text)
                   ' μ0 = 100 / 177.466 = 0.5635, shown as 0.563.
                   Assert.Equal("0.563", r.Label10.Text)

                   r.Button2.PerformClick()
                   f.RadioButton2.Checked = True
                   f.Option2.Checked = True
                   f.Text2.Text = "500"
                   Calcular(f)
                   ' Flanges: 2·b·tf = 3360 mm².
                   Assert.Equal("Design shear resistance: 355.583 kN", r.Label9.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub InputErrorsAndLoadsAboveTheResistanceAtTimeZeroStopTheCheck()
        Ui.Run(Sub()
                   Dim r = MyProject.Forms.ResultadosMec
                   Dim f = Abrir(Of calc_Tracção)(Function(m) m.RadioButton1)
                   ' 1200 kN is above the 1009.56 kN resistance at t = 0, so Calculate refuses it
                   ' with one message.
                   f.Text1.Text = "1200"
                   Calcular(f, True)
                   Assert.Contains("design tension resistance for time t=0 (=1009.560 kN)", _Geral.mensagem)
                   f.Option2.Checked = True
                   f.Text2.Text = "1200"
                   Calcular(f, True)
                   ' The temperature limit is exclusive: 1200 ºC itself is refused.
                   Assert.Equal("Temperature must be lower than 1200ºC!", _Geral.mensagem)
                   f.Text2.Text = "500"
                   ' A valid temperature on a non-demo section is refused for the section alone.
                   f.Combo2.SelectedIndex = f.Combo2.FindString("HE 100 B")
                   Calcular(f, True)
                   Assert.Equal("Demo version. Only HEB 140 allowed!", _Geral.mensagem)

                   Dim c = Abrir(Of calc_Compressão)(Function(m) m.RadioButton2)
                   ' Only the y factor and the load are given; the member length is left empty,
                   ' and that is what the message reports.
                   c.txtBuckY.Text = "1"
                   c.Text1.Text = "300"
                   Calcular(c, True)
                   Assert.Equal("Please enter the member length!", _Geral.mensagem)

                   Dim v = Abrir(Of calc_EsforçoTransverso)(Function(m) m.RadioButton3)
                   v.Text1.Text = "200"
                   ' With a load but no direction chosen, the direction is the first thing
                   ' reported.
                   Calcular(v, True)
                   Assert.Equal("Please choose the shear direction!", _Geral.mensagem)
                   v.RadioButton1.Checked = True
                   Calcular(v, True)
                   ' 200 kN exceeds the web's 177.466 kN at t = 0.
                   Assert.Contains("The design shear is higher than the design resistance shear for time t=0 (=177.466 kN)", _Geral.mensagem)
                   ' After a refused input the results stay hidden and the check form stays open
                   ' for correction.
                   Assert.False(r.Visible)
                   Assert.True(v.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClassFourCompressionTakes350DegreesOrIsRefused()
        Ui.Run(Sub()
                   Dim f = Abrir(Of calc_Compressão)(Function(m) m.RadioButton2)
                   Dim r = MyProject.Forms.ResultadosMec
                   ' A steel of one's own, fy = 2000 MPa as frmOtherSteel would set it: class 4.
                   Ui.AnswerModals(DialogResult.OK)
                   f.Combo3.SelectedIndex = f.Combo3.FindStringExact("Other...")
                   Ui.Pump()
                   _Geral.fy20 = 2000
                   f.TextBox2.Text = "3000"
                   f.txtBuckY.Text = "1"
                   f.Text1.Text = "300"
                   ' A class 4 section raises a question first; Cancel stops the check, so no
                   ' results appear.
                   Calcular(f, True, DialogResult.Cancel)
                   Assert.False(r.Visible)
                   ' OK accepts the class 4 section, whose critical temperature is the fixed 350.0
                   ' ºC rather than one computed from the load, so μ0 is not shown.
                   Calcular(f, True)
                   Assert.Equal("HE 140 B (Class 4)", r.Label6.Text)
                   Assert.Equal("Critical temperature: 350.0 ºC", r.lblCriticalTemperatureResult1.Text)
                   Assert.False(r.Label10.Visible)

                   r.Button2.PerformClick()
                   f.Option2.Checked = True
                   f.Text2.Text = "500"
                   ' Cleared so that the assertion below proves the refused check wrote no
                   ' resistance.
                   r.Label9.Text = ""
                   Calcular(f, True)
                   ' With a temperature given, a class 4 section is refused with a message instead
                   ' of a resistance.
                   Assert.StartsWith("This is a class 4 profile!", _Geral.mensagem)
                   Assert.Equal("", r.Label9.Text)
               End Sub)
    End Sub
End Class
