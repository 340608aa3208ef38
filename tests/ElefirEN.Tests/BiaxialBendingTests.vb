Imports Elefir_EN.My

''' <summary>
''' Bi-axial bending (calc_BIFlexão) and bi-axial bending with axial force
''' (calc_FlexãoTracção), from the main menu in demo mode.
''' </summary>
Public Class BiaxialBendingTests

    ''' <summary>
    ''' The main menu (after the splash), a clean state, the option picked and Next; then
    ''' HE 140 B and the loads on the form that opens.
    ''' </summary>
    Private Shared Function Abrir(ByVal opção As Func(Of MenuInicial, RadioButton), ByVal cargas As String()) As frmFlexãoDesviada
        ' The splash's Load sets the demo mode; Start Demo itself is left to the start test.
        If Not _Geral.demo Then
            MyProject.Forms.Splash.Show()
            MyProject.Forms.Splash.Hide()
        End If
        ' Mono saves the settings it never read as blanks, which calcfy cannot read back.
        MySettings.Default.UserGamaM0 = "1.0"
        MySettings.Default.UserGamaMfi = "1.0"
        MySettings.Default.Save()
        _Geral.reiniciarTUDO()
        For Each f As Form In New Form() {MyProject.Forms.ResultadosMec, MyProject.Forms.resFlexãoTracção, MyProject.Forms.cExposiçãoIH}
            f.Hide()
        Next
        Dim menu = MyProject.Forms.MenuInicial
        menu.Show()
        opção(menu).Checked = True
        menu.Command2.PerformClick()
        Dim calc As frmFlexãoDesviada = If(_Geral.opção10b, CType(MyProject.Forms.calc_BIFlexão, frmFlexãoDesviada), MyProject.Forms.calc_FlexãoTracção)
        Assert.True(calc.Visible)
        calc.Combo1.Text = "HE"
        Perfil(calc, "HE 140 B")
        Dim caixas = If(_Geral.opção10b, {MyProject.Forms.calc_BIFlexão.txtMyFiEd, MyProject.Forms.calc_BIFlexão.txtMzFiEd},
                        {MyProject.Forms.calc_FlexãoTracção.TextBox1, MyProject.Forms.calc_FlexãoTracção.TextBox2, MyProject.Forms.calc_FlexãoTracção.TextBox3})
        For i As Integer = 0 To caixas.Length - 1
            caixas(i).Text = cargas(i)
        Next
        Return calc
    End Function

    Private Shared Sub Perfil(ByVal calc As frmFlexãoDesviada, ByVal nome As String)
        calc.Combo2.SelectedItem = calc.Combo2.Items.Cast(Of String)().First(Function(s) s.StartsWith(nome))
    End Sub

    <Fact>
    Public Sub BiaxialBendingAtATemperatureIsCheckedReportedGoesBackAndRestarts()
        Ui.Run(Sub()
                   Dim calc = Abrir(Function(m) m.RadioButton10, {"10", "3"})
                   calc.RadioButton3.Checked = True
                   calc.TextBox4.Text = "500"
                   calc.Command3.PerformClick()
                   Dim res = MyProject.Forms.resFlexãoTracção
                   Assert.True(res.Visible)
                   Assert.False(calc.Visible)
                   Assert.Equal("Critical temperature: 500.0 ºC", res.Label4.Text)
                   Assert.Equal("The cross-sectional resistance is verified!", res.Label1.Text)
                   Assert.Contains("6.41", res.Label6.Text)
                   Assert.Equal("0.186 < 1.0", res.Label2.Text)

                   Dim seen = Ui.AnswerModals(DialogResult.Cancel)
                   res.Button1.PerformClick()
                   Assert.NotEmpty(seen)
                   Assert.Contains("ELEMENT SUBMITTED TO BI-AXIAL BENDING}", _Geral.value)
                   Assert.Contains("M\dn3\fs15 z,fi,Ed\up0\fs18  = 3 kNm", _Geral.value)
                   Assert.Contains("\par\par The cross-sectional resistance is verified!\par (Eq. 6.41", _Geral.value)

                   res.Button2.PerformClick()
                   Assert.False(res.Visible)
                   Assert.True(calc.Visible)

                   calc.Command3.PerformClick()
                   Ui.AnswerModals(DialogResult.Yes)
                   res.Button3.PerformClick()
                   Assert.False(res.Visible)
                   Assert.True(MyProject.Forms.MenuInicial.Visible)
                   Assert.False(_Geral.opção10b)
               End Sub)
    End Sub

    <Fact>
    Public Sub BendingWithAxialForceGivesTheCriticalTemperature()
        Ui.Run(Sub()
                   Dim calc = Abrir(Function(m) m.RadioButton5, {"100", "20", "5"})
                   Assert.True(calc.RadioButton1.Checked)
                   calc.Command3.PerformClick()
                   Dim res = MyProject.Forms.ResultadosMec
                   Assert.True(res.Visible)
                   Assert.Equal("HE 140 B (Class 1)", res.Label6.Text)
                   Assert.Equal("Critical temperature: 595.2 ºC", res.lblCriticalTemperatureResult1.Text)
                   Assert.Equal("It is due to the bending moment, taking into account the effect of the axial force.", res.Label9.Text)
                   Assert.False(_Geral.calctemp)
                   ' Back returns to this check.
                   res.Button2.PerformClick()
                   Assert.True(calc.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' The time modes hand on to the exposure form of the section (I/H here).
    ''' </summary>
    <Fact>
    Public Sub TimeModesGoOnToTheExposureForm()
        Ui.Run(Sub()
                   Dim calc = Abrir(Function(m) m.RadioButton5, {"100", "20", "5"})
                   calc.RadioButton2.Checked = True
                   calc.Command3.PerformClick()
                   Assert.True(MyProject.Forms.cExposiçãoIH.Visible)
                   Assert.False(MyProject.Forms.ResultadosMec.Visible)
                   Assert.Equal("Critical temperature: 595.2 ºC", MyProject.Forms.ResultadosMec.lblCriticalTemperatureResult1.Text)
                   Assert.True(_Geral.calctempo)

                   calc = Abrir(Function(m) m.RadioButton10, {"10", "3"})
                   calc.RadioButton4.Checked = True
                   calc.TextBox5.Text = "30"
                   calc.Command3.PerformClick()
                   Assert.True(MyProject.Forms.cExposiçãoIH.Visible)
                   Assert.False(calc.Visible)
                   Assert.True(_Geral.calctemp)
                   Assert.Equal(1800, _Geral.tempo_critico)
                   Assert.Equal("Critical time: 30.0 min", MyProject.Forms.resFlexãoTracção.Label4.Text)

                   ' Unprotected under ISO 834: 789.6 ºC after 30 minutes, where the section is
                   ' checked (Curvas.CalcMechanicResponse).
                   MyProject.Forms.cExposiçãoIH.Option3.Checked = True
                   MyProject.Forms.cExposiçãoIH.Command3.PerformClick()
                   MyProject.Forms.Curvas.Option1.Checked = True
                   MyProject.Forms.Curvas.Command1.PerformClick()
                   Ui.Pump()
                   Assert.True(MyProject.Forms.resNormal.Visible And MyProject.Forms.resFlexãoTracção.Visible)
                   Assert.Equal("Cross-sectional resistance is not verified!", MyProject.Forms.resFlexãoTracção.Label1.Text)
                   MyProject.Forms.resNormal.Hide()
               End Sub)
    End Sub

    ''' <summary>
    ''' Refusals leave the form up and show no result: another section in demo mode, a missing
    ''' temperature, a moment beyond the resistance at 20 ºC (verifica20C); and a check that fails
    ''' at the temperature is shown in red.
    ''' </summary>
    <Fact>
    Public Sub RefusalsAndAFailedCheck()
        Ui.Run(Sub()
                   Dim calc = Abrir(Function(m) m.RadioButton5, {"100", "20", "5"})
                   Dim tentar = Sub(esperado As String)
                                    Ui.AnswerModals(DialogResult.OK)
                                    calc.Command3.PerformClick()
                                    Ui.Pump()
                                    Assert.True(calc.Visible)
                                    Assert.False(MyProject.Forms.resFlexãoTracção.Visible)
                                    Assert.Contains(esperado, _Geral.mensagem)
                                End Sub
                   Perfil(calc, "HE 160 B")
                   tentar("Only HEB 140")
                   Perfil(calc, "HE 140 B")
                   ' A section the user defines is refused too, even typed as HE 140 B.
                   Dim dp = MyProject.Forms.DefPerfil
                   ThermalTests.AoMostrar(dp, Sub()
                                                  dp.RadioButton1.Checked = True
                                                  dp.txtH.Text = "140" : dp.txtB.Text = "140" : dp.txtTw.Text = "7" : dp.txtTf.Text = "12" : dp.txtR.Text = "12"
                                                  dp.OK_Button.PerformClick()
                                              End Sub)
                   calc.Combo1.SelectedIndex = 12
                   tentar("Only HEB 140")
                   calc.Combo1.SelectedIndex = 1
                   Perfil(calc, "HE 140 B")
                   calc.RadioButton3.Checked = True
                   tentar("Please enter a temperature!")
                   MyProject.Forms.calc_FlexãoTracção.TextBox2.Text = "60"
                   calc.TextBox4.Text = "500"
                   tentar("about the y-y axis is higher")

                   MyProject.Forms.calc_FlexãoTracção.TextBox2.Text = "20"
                   calc.TextBox4.Text = "700"
                   calc.Command3.PerformClick()
                   Dim res = MyProject.Forms.resFlexãoTracção
                   Assert.True(res.Visible)
                   Assert.Equal("Cross-sectional resistance is not verified!", res.Label1.Text)
                   Assert.Equal(Drawing.Color.Red, res.Label2.ForeColor)
               End Sub)
    End Sub

    ''' <summary>
    ''' HE 140 B under 100 kN tension is class 1; wider flanges (outstand over 10 ε, then over 14 ε
    ''' with ε = 0.85 at S235) make it class 3 about y, then 4; class 3 is checked elastically (Eq. 6.42).
    ''' About z the tension leaves (A − N / fy) / (4 tf) = 81 mm of each outstand compressed, so
    ''' the wide flange stays class 1.
    ''' </summary>
    <Fact>
    Public Sub ClassesFollowTheOutstandLimitsAndClass3IsCheckedElastically()
        Ui.Run(Sub()
                   Abrir(Function(m) m.RadioButton5, {"100", "20", "5"})
                   _Geral.fy20 = 235
                   _Geral.MyfiEd = 20
                   _Geral.MzfiEd = 5
                   Assert.Equal(1S, classeFTy(100, 1))
                   Assert.Equal(1S, classeFTz(100, 1))
                   _Geral.b = 300
                   Assert.Equal(3S, classeFTy(100, 1))
                   Assert.Equal(1S, classeFTz(100, 1))
                   _Geral.b = 400
                   Assert.Equal(4S, classeFTy(100, 1))

                   _Geral.mensagem = ""
                   verifFT3(500, 100, 20, 5)
                   Assert.Contains("6.42", MyProject.Forms.resFlexãoTracção.Label6.Text)
                   Assert.Equal("179.720 MPa < 183.300 MPa", MyProject.Forms.resFlexãoTracção.Label2.Text)
                   _Geral.calcperf("HE 140 B")
               End Sub)
    End Sub
End Class
