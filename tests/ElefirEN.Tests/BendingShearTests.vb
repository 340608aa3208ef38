Imports Elefir_EN.My

''' <summary>
''' Continuous beams without and with the shear interaction
''' (calc_FlexãoVC_semtransverso, calc_FlexãoVC) and bending with shear
''' (calc_FlexãoEsfTransverso), from the main menu in demo mode. The adaptation factors are put in
''' Label30/31 as k1k2 writes them.
''' </summary>
Public Class BendingShearTests

    ''' <summary>
    ''' The main menu with a clean state, the option, the dialog's choice (second: continuous
    ''' beam), OK and Next; then HE 140 B and k1 = 0.7, k2 = 0.85 on the form that opens.
    ''' </summary>
    Private Shared Function Abrir(ByVal opção As Func(Of MenuInicial, RadioButton), ByVal dlg As Form, ByVal segunda As Boolean) As frmFlexãoK1K2
        If Not _Geral.demo Then
            MyProject.Forms.Splash.Show()
            MyProject.Forms.Splash.Hide()
        End If
        ' Both partial factors are fixed at 1.0 and saved, so the compared numbers do not depend
        ' on settings left from another run.
        MySettings.Default.UserGamaM0 = "1.0"
        MySettings.Default.UserGamaMfi = "1.0"
        MySettings.Default.Save()
        _Geral.reiniciarTUDO()
        ' Calculation forms from earlier tests stay open, and the Single below needs exactly one
        ' of them visible, so every open frmFlexãoK1K2 is hidden.
        For Each f As Form In Application.OpenForms.OfType(Of frmFlexãoK1K2)().ToList()
            f.Hide()
        Next
        ' The results and exposure forms are hidden, so later Visible checks see only what this
        ' run shows.
        MyProject.Forms.ResultadosMec.Hide()
        MyProject.Forms.cExposiçãoIH.Hide()
        Dim menu = MyProject.Forms.MenuInicial
        menu.Show()
        opção(menu).Checked = True
        ' The dialog's radio button is looked up by its Name in Controls; segunda picks
        ' RadioButton2. It is set before Command2, so the OK answer closes the dialog with that
        ' choice.
        CType(dlg.Controls(If(segunda, "RadioButton2", "RadioButton1")), RadioButton).Checked = True
        Ui.AnswerModals(DialogResult.OK)
        menu.Command2.PerformClick()
        ' Single throws unless exactly one frmFlexãoK1K2 is visible, namely the one the menu just
        ' opened.
        Dim calc As frmFlexãoK1K2 = Application.OpenForms.OfType(Of frmFlexãoK1K2)().Single(Function(f) f.Visible)
        calc.Combo1.Text = "HE"
        calc.Combo2.SelectedItem = calc.Combo2.Items.Cast(Of String)().First(Function(s) s.StartsWith("HE 140 B "))
        calc.Label30.Text = "0.70"
        ' frmVigaContínua writes k2 as a span/support pair; the other forms take a single value.
        calc.Label31.Text = If(TypeOf calc Is frmVigaContínua, "1.0/0.85", "1.0")
        Return calc
    End Function

    Private Shared Function Viga(ByVal comCorte As Boolean, ByVal vão As String, ByVal carga As String) As frmVigaContínua
        Dim calc As frmVigaContínua
        ' With shear, the menu option is RadioButton7 with dlgFlexãoVCTipoAnálise; without shear,
        ' it is RadioButton4 with the _semtransverso dialog. Both take the second choice. The
        ' assignment throws InvalidCastException if the form that opens is not a frmVigaContínua.
        If comCorte Then
            calc = Abrir(Function(m) m.RadioButton7, MyProject.Forms.dlgFlexãoVCTipoAnálise, True)
        Else
            calc = Abrir(Function(m) m.RadioButton4, MyProject.Forms.dlgFlexãoVCTipoAnálise_semtransverso, True)
        End If
        calc.TextBox1.Text = vão
        calc.Text1.Text = carga
        Return calc
    End Function

    Private Shared Function Corte(ByVal cortante As String, ByVal momento As String) As calc_FlexãoEsfTransverso
        ' This uses the same option and dialog as the beam with shear, but the first choice. CType
        ' throws if the opened form is not calc_FlexãoEsfTransverso.
        Dim calc = CType(Abrir(Function(m) m.RadioButton7, MyProject.Forms.dlgFlexãoVCTipoAnálise, False), calc_FlexãoEsfTransverso)
        calc.TextBox2.Text = cortante
        calc.TextBox3.Text = momento
        Return calc
    End Function

    <Fact>
    Public Sub ContinuousBeamWithoutShearGivesTheCriticalTemperature()
        Ui.Run(Sub()
                   Dim calc = Viga(False, "6000", "10")
                   Assert.IsType(Of calc_FlexãoVC_semtransverso)(calc)
                   calc.Command3.PerformClick()
                   Dim res = MyProject.Forms.ResultadosMec
                   Assert.True(res.Visible)
                   Assert.False(calc.Visible)
                   Assert.Equal("HE 140 B (Class 1)", res.Label6.Text)
                   Assert.Equal("Critical temperature: 647.3 ºC", res.lblCriticalTemperatureResult1.Text)
                   Assert.Equal("Design load: 10.000 kN/m", res.Label9.Text)
                   ' Without the shear interaction, the note hahaha stays hidden. With it (next
                   ' test), the temperature drops from 647.3 to 647.2 ºC and the note shows.
                   Assert.False(res.hahaha.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContinuousBeamWithShearGivesTheCriticalTemperatureAndTheShearNote()
        Ui.Run(Sub()
                   Dim calc = Viga(True, "6000", "10")
                   Assert.IsType(Of calc_FlexãoVC)(calc)
                   calc.Command3.PerformClick()
                   Dim res = MyProject.Forms.ResultadosMec
                   Assert.True(res.Visible)
                   Assert.Equal("Critical temperature: 647.2 ºC", res.lblCriticalTemperatureResult1.Text)
                   Assert.Equal("This value is due to the bending moment taking into account the effect of shear.", res.hahaha.Text)
                   Assert.True(res.hahaha.Visible)

                   Ui.AnswerModals(DialogResult.Cancel)
                   res.Button1.PerformClick()
                   Assert.Contains("{\b\ul CONTINUOUS BEAM SUBMITTED TO BENDING ABOUT THE MAJOR AXIS}\par\par Critical temperature: q\dn3\fs15 fi,Ed\up0\fs18  = 10 kN/m", _Geral.value)
                   Assert.Contains("Non-uniform temperature along the beam (span/support): k\dn3\fs15 2\up0\fs18  = 1.0/0.85\par\par Continuous at one end", _Geral.value)
                   Assert.Contains("\par L = 6000 mm", _Geral.value)
                   Assert.Contains("\par Critical temperature: 647.2 ºC\par This value is due to the bending moment", _Geral.value)
                   ' Button2 hides the results and brings the calculation form back.
                   res.Button2.PerformClick()
                   Assert.True(calc.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub BendingAndShearGivesTheCriticalTemperatureAndTheCheckAtATemperature()
        Ui.Run(Sub()
                   Dim calc = Corte("50", "20")
                   calc.Command3.PerformClick()
                   Dim res = MyProject.Forms.ResultadosMec
                   Assert.True(res.Visible)
                   ' In critical-temperature mode the comparison sign is hidden. It shows only in
                   ' the check at a given temperature further down.
                   Assert.False(res.lblMomSignal.Visible)
                   Assert.Equal("Critical temperature: 678.4 ºC", res.lblCriticalTemperatureResult1.Text)
                   ' At 50 kN and 20 kNm the shear governs at 678.4 ºC. At 35 kNm the moment
                   ' governs, at the lower 617.1 ºC.
                   Assert.Equal("It is due to the shear force.", res.Label9.Text)
                   res.Button2.PerformClick()
                   ' With more moment, the moment resistance reduced for the shear runs out first.
                   calc.TextBox3.Text = "35"
                   calc.Command3.PerformClick()
                   Assert.Equal("Critical temperature: 617.1 ºC", res.lblCriticalTemperatureResult1.Text)
                   Assert.Equal("It is due to the bending moment, taking into account the effect of shear.", res.Label9.Text)
                   res.Button2.PerformClick()
                   calc.TextBox3.Text = "20"
                   ' RadioButton6 with 600 in Text1 checks the section at 600 ºC, as the report
                   ' text below confirms.
                   calc.RadioButton6.Checked = True
                   calc.Text1.Text = "600"
                   calc.Command3.PerformClick()
                   Assert.Equal("Design moment resistance: 38.574 kNm. It was necessary to take into account the effect of shear", res.Label9.Text)
                   ' The three labels are joined with spaces, giving moment, sign and resistance
                   ' in one string.
                   Assert.Equal("20.000 kNm < 38.574 kNm", res.lblMomfiEd.Text & " " & res.lblMomSignal.Text & " " & res.lblMomfiRd.Text)
                   Assert.True(res.lblMomSignal.Visible)

                   Ui.AnswerModals(DialogResult.Cancel)
                   res.Button1.PerformClick()
                   Assert.Contains("M\dn3\fs15 y,fi,Ed\up0\fs18=20.000 kNm < M\dn3\fs15 y,V,fi,Rd\up0\fs18=38.574 kNm", _Geral.value)
                   Assert.Contains("Resistance at a given temperature: \f1 q\dn3\f0\fs15 cr\up0\fs18  = 600 ºC", _Geral.value)
                   Assert.Contains("Bending moment: M\dn3\fs15 fi,Ed\up0\fs18  = 20 kNm", _Geral.value)
                   ' At 500 ºC the resistance at 20 ºC governs; 70 kN is under half of its shear
                   ' resistance, so that moment resistance is not reduced.
                   res.Button2.PerformClick()
                   calc.TextBox2.Text = "70"
                   calc.Text1.Text = "500"
                   calc.Command3.PerformClick()
                   ' Without the shear reduction, the moment resistance rises from 38.574 to
                   ' 57.669 kNm.
                   Assert.Equal("20.000 kNm < 57.669 kNm", res.lblMomfiEd.Text & " " & res.lblMomSignal.Text & " " & res.lblMomfiRd.Text)
               End Sub)
    End Sub
    ''' <summary>
    ''' The time modes hand on to the exposure form, its sides preset from k1 (0.7: three sides,
    ''' unprotected), and the exposure form's new k1 is calculated back through MechanicalForm.
    ''' </summary>
    <Fact>
    Public Sub TimeModesGoOnToTheExposureFormWhichCalculatesBackWithItsK1()
        Ui.Run(Sub()
                   Dim calc = Viga(True, "6000", "10")
                   ' ValorK1_07 is checked on the k1k2 form before the beam is calculated in its
                   ' time mode, RadioButton6.
                   MyProject.Forms.k1k2.ValorK1_07.Checked = True
                   calc.RadioButton6.Checked = True
                   calc.Command3.PerformClick()
                   Dim expo = MyProject.Forms.cExposiçãoIH
                   Assert.True(expo.Visible)
                   Assert.False(calc.Visible)
                   Assert.True(expo.Option3.Checked And expo.Option2.Enabled And Not expo.Option1.Enabled)
                   Assert.True(_Geral.calctempo And _Geral.opção4b_1)
                   ' The beam form itself is kept as Navigation.MechanicalForm. Its critical
                   ' temperature is already in _Geral when the exposure form comes up.
                   Assert.Same(calc, _Geral.Navigation.MechanicalForm)
                   Assert.Equal(647.2, Math.Round(_Geral.temperatura_critica, 1))

                   ' With k1 raised to 0.85, CalcularIntermedio writes the new k1 into Label30 and
                   ' lowers the temperature from 647.2 to 615.4 ºC, while the beam form stays
                   ' hidden.
                   _Geral.k1 = 0.85
                   _Geral.Navigation.MechanicalForm.CalcularIntermedio()
                   Assert.Equal("0.85", calc.Label30.Text)
                   Assert.Equal(615.4, Math.Round(_Geral.temperatura_critica, 1))
                   Assert.False(calc.Visible)

                   ' Corte goes through Abrir again, which resets _Geral and hides the exposure
                   ' form. The exposure form comes back only through this Command3.
                   Dim esf = Corte("50", "20")
                   esf.RadioButton5.Checked = True
                   esf.Text3.Text = "30"
                   esf.Command3.PerformClick()
                   Assert.True(expo.Visible)
                   Assert.True(_Geral.calctemp And _Geral.opção9_3)
                   ' The time is kept in seconds: 30 min × 60 = 1800.
                   Assert.Equal(1800, _Geral.tempo_critico)

                   ' Back from the exposure form goes to the beam at a given time.
                   Dim viga2 = Viga(False, "6000", "")
                   ' RadioButton3 with 30 in Text3 selects the beam at a given time.
                   viga2.RadioButton3.Checked = True
                   viga2.Text3.Text = "30"
                   viga2.Command3.PerformClick()
                   expo.Command2.PerformClick()
                   Assert.True(viga2.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' Refusals leave the form up: no factors, no span, a load above the resistance at 20 ºC
    ''' (calc_tempVC), a shear above the resistance at 20 ºC (Verifica_MrdEsfTrans), another
    ''' section in demo mode.
    ''' </summary>
    <Fact>
    Public Sub RefusalsLeaveTheFormUp()
        Ui.Run(Sub()
                   Dim viga1 = Viga(True, "6000", "10")
                   Dim calc As frmFlexãoK1K2 = viga1
                   ' tentar answers the refusal's modal OK, clicks Calculate and pumps. The lambda
                   ' captures the variable calc, so after calc is reassigned below, it works on
                   ' the bending-with-shear form.
                   Dim tentar = Sub(esperado As String)
                                    Ui.AnswerModals(DialogResult.OK)
                                    calc.Command3.PerformClick()
                                    Ui.Pump()
                                    Assert.True(calc.Visible)
                                    Assert.False(MyProject.Forms.ResultadosMec.Visible)
                                    Assert.Contains(esperado, _Geral.mensagem)
                                End Sub
                   ' A "?" in Label30 means no factors are chosen, as New also leaves it.
                   calc.Label30.Text = "?"
                   tentar("Please define the adaptation factors!")
                   calc.Label30.Text = "0.70"
                   viga1.TextBox1.Text = ""
                   tentar("Please enter the span!")
                   viga1.TextBox1.Text = "6000"
                   viga1.Text1.Text = "30"
                   tentar("The design load is higher than the design load resistance for time t=0")

                   calc = Corte("200", "20")
                   tentar("The design shear is higher than the design resistance shear")
                   calc.Combo2.SelectedItem = calc.Combo2.Items.Cast(Of String)().First(Function(s) s.StartsWith("HE 160 B "))
                   tentar("Only HEB 140")
               End Sub)
    End Sub

    ''' <summary>
    ''' At a temperature the load resistance is that of the span's plastic mechanism: interior span
    ''' q = 8 (Mspan + Msupport) / L², end span q = Msupport / ((L/2 - x) L) with the span hinge at x;
    ''' Mspan = Mpl kfy / k1, Msupport = Mpl kfy / (k1 k2).
    ''' </summary>
    <Fact>
    Public Sub TheLoadResistanceFollowsTheMechanismOfTheSpan()
        Ui.Run(Sub()
                   Dim calc = Viga(False, "6000", "")
                   ' RadioButton4 with 600 in Text2 asks for the load resistance at 600 ºC.
                   ' RadioButton2 takes the interior-span mechanism, and RadioButton1 further down
                   ' the end span.
                   calc.RadioButton4.Checked = True
                   calc.Text2.Text = "600"
                   calc.RadioButton2.Checked = True
                   calc.Command3.PerformClick()
                   ' Mspan = Wply × 0.235 × 0.47 / 0.7, with S235, ky,θ = 0.47 at 600 ºC (EN
                   ' 1993-1-2 Table 3.1) and k1 = 0.7. Msupport divides again by k2 = 0.85. With L
                   ' = 6 m, L² = 36.
                   Dim vão = _Geral.Wply * 0.235 * 0.47 / 0.7
                   Dim apoio = vão / 0.85
                   Assert.Equal(8 * (vão + apoio) / 36, _Geral.qfi, 6)
                   Assert.Equal("Design load resistance: " & FormatarNum(_Geral.qfi, 3) & " kN/m", MyProject.Forms.ResultadosMec.Label9.Text)

                   ' The calculation hid the form, so it is shown again before the end span is
                   ' chosen.
                   calc.Show()
                   calc.RadioButton1.Checked = True
                   calc.Command3.PerformClick()
                   ' The hinge position is x = (-0.85 + √(0.85² + 0.85)) × 6: 1.4725 has root ≈
                   ' 1.2135, minus 0.85 gives 0.3635, times 6 ≈ 2.18 m. The resistance is then
                   ' Msupport / ((3 - 2.18) × 6) ≈ Msupport / 4.91.
                   Dim x = (-0.85 + Math.Sqrt(0.85 ^ 2 + 0.85)) * 6
                   Assert.Equal(apoio / ((3 - x) * 6), _Geral.qfi, 6)
               End Sub)
    End Sub

    ''' <summary>
    ''' Cancel on the analysis dialog keeps no continuous-beam flag (it would classify a later
    ''' calc_Flexão about y and reset a form never loaded); New on the form resets it for the menu.
    ''' </summary>
    <Fact>
    Public Sub CancelKeepsNoFlagAndNewGoesBackToTheMenu()
        Ui.Run(Sub()
                   Dim calc = Viga(True, "6000", "10")
                   ' Yes answers the modal that New raises. Afterwards the menu is up, Label31 is
                   ' back to 1.0/? and opção4b is cleared.
                   Ui.AnswerModals(DialogResult.Yes)
                   calc.ToolStripMenuItem1.PerformClick()
                   Dim menu = MyProject.Forms.MenuInicial
                   Assert.True(menu.Visible)
                   Assert.False(calc.Visible)
                   Assert.Equal("1.0/?", calc.Label31.Text)
                   Assert.False(_Geral.opção4b)

                   ' The second choice is preset on the dialog, so only the Cancel decides what
                   ' happens.
                   CType(MyProject.Forms.dlgFlexãoVCTipoAnálise.Controls("RadioButton2"), RadioButton).Checked = True
                   ' Command2 blocks while the dialog is modal. A 100 ms WinForms timer still
                   ' ticks inside the modal loop, finds the modal dlgFlexãoVCTipoAnálise, stops
                   ' itself and clicks Cancel.
                   Dim t As New Timer With {.Interval = 100}
                   AddHandler t.Tick, Sub()
                                          For Each d As dlgFlexãoVCTipoAnálise In Application.OpenForms.OfType(Of dlgFlexãoVCTipoAnálise)().Where(Function(f) f.Modal).ToList()
                                              t.Stop()
                                              d.Cancel_Button.PerformClick()
                                          Next
                                      End Sub
                   t.Start()
                   menu.Command2.PerformClick()
                   Assert.True(menu.Visible)
                   ' After Cancel the menu stays up and opção4b stays False.
                   Assert.False(_Geral.opção4b)
               End Sub)
    End Sub
End Class
