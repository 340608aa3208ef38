Imports Elefir_EN.My

''' <summary>
''' Bending (calc_Flexão) from the main menu, with or without lateral torsional buckling
''' (encLateral) and the adaptation factors (k1k2), in its four modes; the LTB coefficient tables
''' and the class rules it rests on.
''' </summary>
Public Class BendingTests
    Implements IDisposable

    ''' <summary>
    ''' After each test, Restart: calc_Flexão back to no LTB, the first option and cleared boxes.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() _Geral.reiniciarTUDO())
    End Sub

    ''' <summary>
    ''' Main menu, Bending, first choice of the analysis dialog: calc_Flexão with HE 140 B.
    ''' </summary>
    Friend Shared Function AbrirFlexão() As calc_Flexão
        ' The splash's Load sets the data folder and, unregistered, the demo mode.
        If _Geral.dir_Renamed = "" Then MyProject.Forms.Splash.Show()
        Assert.True(_Geral.demo)
        ' The partial factors as saved settings, which calcfy reloads.
        MySettings.Default.UserGamaM0 = "1.0"
        MySettings.Default.UserGamaMfi = "1.0"
        MySettings.Default.Save()
        _Geral.reiniciarTUDO()
        MyProject.Forms.ResultadosMec.Hide()
        MyProject.Forms.cExposiçãoIH.Hide()
        Dim menu = MyProject.Forms.MenuInicial
        menu.Show()
        menu.RadioButton4.Checked = True
        MyProject.Forms.dlgFlexãoVCTipoAnálise_semtransverso.RadioButton1.Checked = True
        Ui.AnswerModals(DialogResult.OK)
        menu.Command2.PerformClick()
        Ui.Pump()
        Dim f = MyProject.Forms.calc_Flexão
        Assert.True(f.Visible)
        Assert.True(f.optNO_LTB.Checked)
        Assert.Equal("?", f.lblK1.Text)
        f.Combo1.SelectedIndex = 1
        f.Combo2.SelectedIndex = f.Combo2.FindString("HE 140 B")
        f.Combo3.SelectedIndex = 0
        Return f
    End Function

    ''' <summary>
    ''' k1k2 from Button2: the caller hides, OK writes k1 and k2 on it and shows it again.
    ''' </summary>
    Friend Shared Sub DefinirK(ByVal f As calc_Flexão, ByVal k1 As RadioButton)
        f.Button2.PerformClick()
        Dim k = MyProject.Forms.k1k2
        Assert.True(k.Visible)
        Assert.False(f.Visible)
        Assert.False(k.Panel1.Visible)
        k1.Checked = True
        k.OK_Button.PerformClick()
        Assert.False(k.Visible)
        Assert.True(f.Visible)
    End Sub

    ''' <summary>
    ''' LTB about the major axis, 3 m between restraints: butDefine opens encLateral (this form
    ''' hides), whose OK brings C1, C2 and Mcr back. caso -1: end moments, ratio valor; otherwise
    ''' that transverse load case, load valor.
    ''' </summary>
    Private Shared Sub DefinirEncLat(ByVal f As calc_Flexão, ByVal caso As Integer, ByVal valor As String)
        f.optMajorAxis.Checked = True
        f.optWith_LTB.Checked = True
        Assert.False(f.Frame1.Visible)
        Assert.True(f.GroupBox1.Visible)
        f.Text4.Text = "3000"
        f.butDefine.PerformClick()
        Dim lat = MyProject.Forms.encLateral
        Assert.True(lat.Visible)
        Assert.False(f.Visible)
        If caso < 0 Then
            lat.ComboBox1.SelectedIndex = 0
            lat.TextBox1.Text = valor
        Else
            lat.ComboBox1.SelectedIndex = 1
            lat.ComboExperiencia.SelectedIndex = caso
            lat.TextBox5.Text = valor
        End If
        lat.Command3.PerformClick()
        Assert.True(f.Visible)
        Assert.Equal(138, f.GroupBox1.Height)
    End Sub

    <Fact>
    Public Sub CriticalTemperatureWithoutLtbMajorAxis()
        Ui.Run(Sub()
                   Dim f = AbrirFlexão()
                   f.optMajorAxis.Checked = True
                   f.optCriticalTemperatureFunctionLoads.Checked = True
                   f.Text1.Text = "20"
                   DefinirK(f, MyProject.Forms.k1k2.ValorK1_07)
                   Assert.Equal("0.70", f.lblK1.Text)
                   Assert.Equal("1.00", f.lblK2.Text)
                   f.Command3.PerformClick()
                   Dim r = MyProject.Forms.ResultadosMec
                   Assert.True(r.Visible)
                   Assert.False(f.Visible)
                   ' mu0 = 20 / (245.4 * 0.235 / 0.7) = 0.2428, between ky = 0.47 (600 ºC) and 0.23 (700 ºC).
                   Assert.Equal("Critical temperature: 694.7 ºC", r.lblCriticalTemperatureResult1.Text)
                   Assert.Equal("HE 140 B (Class 1)", r.Label6.Text)
                   Assert.Equal("0.243", r.Label10.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CriticalTemperatureWithLtbTwoPointLoads()
        Ui.Run(Sub()
                   Dim f = AbrirFlexão()
                   DefinirEncLat(f, 4, "10")
                   ' Two point loads at the quarter points, k = 1: C1, C2 from EncLat_CTransv.dat; M = F L / 4.
                   Assert.Equal("1.046", f.TextBox1.Text)
                   Assert.Equal("0.430", f.TextBox2.Text)
                   Assert.Equal("7.500", f.Text1.Text)
                   Assert.Equal("7.500", f.TextBox4.Text)
                   Assert.False(f.Text1.Enabled)
                   Dim mcr3 As Double = Val(f.TextBox3.Text)
                   ' A new length recomputes the moment (same rule) and Mcr, in both moment boxes.
                   f.Text4.Text = "4000"
                   Assert.Equal("10.000", f.Text1.Text)
                   Assert.Equal("10.000", f.TextBox4.Text)
                   Assert.True(Val(f.TextBox3.Text) < mcr3)
                   f.Command3.PerformClick()
                   Dim r = MyProject.Forms.ResultadosMec
                   Assert.True(r.Visible)
                   Assert.Equal("Design moment: 10.000 kNm", r.Label9.Text)
                   Assert.StartsWith("Critical temperature: ", r.lblCriticalTemperatureResult1.Text)
                   Assert.True(r.Label1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResistanceAtTemperatureMinorAxis()
        Ui.Run(Sub()
                   Dim f = AbrirFlexão()
                   f.optWeakAxis.Checked = True
                   Assert.False(f.Frame2.Enabled)
                   f.optLoadFunctionTemperature.Checked = True
                   Assert.True(f.Text2.Visible)
                   Assert.False(f.Text1.Visible)
                   f.Text2.Text = "500"
                   DefinirK(f, MyProject.Forms.k1k2.ValorK1_1)
                   f.Command3.PerformClick()
                   Dim r = MyProject.Forms.ResultadosMec
                   Assert.True(r.Visible)
                   ' Wpl,z 119.8 cm3, fy 235, ky,500 = 0.78.
                   Assert.Equal("Design moment resistance: 21.959 kNm", r.Label9.Text)
                   Assert.Equal("Temperature: 500.0 ºC", r.lblCriticalTemperatureResult1.Text)
                   Assert.False(r.gggg.Visible)
                   Assert.True(_Geral.opção5_2)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResistanceAtTemperatureWithLtbEndMoments()
        Ui.Run(Sub()
                   Dim f = AbrirFlexão()
                   f.optLoadFunctionTemperature.Checked = True
                   f.Text2.Text = "500"
                   DefinirEncLat(f, -1, "0")
                   ' psi = 0, k = 1: EncLat_MomExtr.dat.
                   Assert.Equal("1.880", f.TextBox1.Text)
                   Assert.True(f.Text1.Enabled)
                   f.Command3.PerformClick()
                   Dim r = MyProject.Forms.ResultadosMec
                   Assert.True(r.Visible)
                   Assert.StartsWith("Design LTB moment resistance: ", r.Label9.Text)
                   Dim mRd As Double = Val(r.Label9.Text.Substring(30))
                   Assert.InRange(mRd, 1, 21.959 * 245.4 / 119.8)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeWithLtbGoesOnToTheExposure()
        Ui.Run(Sub()
                   Dim f = AbrirFlexão()
                   f.optLoadFunctionTime.Checked = True
                   f.Text3.Text = "30"
                   DefinirEncLat(f, 0, "10")
                   f.Command3.PerformClick()
                   Dim c = MyProject.Forms.cExposiçãoIH
                   Assert.True(c.Visible)
                   Assert.False(f.Visible)
                   Assert.True(_Geral.calctemp)
                   Assert.Equal(1800.0, _Geral.tempo_critico)
                   Assert.True(c.Option1.Enabled And c.Option2.Enabled)
                   Assert.Same(f, _Geral.Navigation.MechanicalForm)
               End Sub)
    End Sub

    <Fact>
    Public Sub FireResistanceMinorAxisGoesOnToTheExposure()
        Ui.Run(Sub()
                   Dim f = AbrirFlexão()
                   f.optWeakAxis.Checked = True
                   f.optFireResistanceFunctionLoads.Checked = True
                   f.TextBox4.Text = "10"
                   DefinirK(f, MyProject.Forms.k1k2.ValorK1_085)
                   f.Command3.PerformClick()
                   Dim c = MyProject.Forms.cExposiçãoIH
                   Assert.True(c.Visible)
                   Assert.True(_Geral.opção5_1)
                   Assert.Equal(10.0, _Geral.MzfiEd)
                   Assert.True(_Geral.temperatura_critica > 500)
                   Assert.True(c.Option2.Checked)
                   Assert.False(c.Option1.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' C1, C2, C3 from the shipped tables: transverse loads (k = 1, k = 0.5 and between), end
    ''' moments (between table rows), end moments with a uniform load or a point load.
    ''' </summary>
    <Fact>
    Public Sub LtbCoefficientLookup()
        Ui.Run(Sub()
                   AbrirFlexão()
                   _Geral.opção4 = True
                   _Geral.k = 1
                   _Geral.calcEncLat2(0)
                   Assert.Equal({1.132, 0.459, 0.525}, {_Geral.C1, _Geral.C2, _Geral.C3})
                   _Geral.k = 0.75
                   _Geral.calcEncLat2(2)
                   Assert.Equal(1.2175, _Geral.C1, 6)
                   Assert.Equal(2.39, _Geral.C3, 6)
                   _Geral.k = 1
                   _Geral.calcEncLat1(0.6)
                   Assert.Equal(1.32 + 0.4 * (1.14 - 1.32), _Geral.C1, 6)
                   Assert.Equal(0, _Geral.C2)
                   _Geral.calcEncLat1(-1)
                   Assert.Equal(2.75, _Geral.C1, 6)
                   ' End moments M = 36 kNm and psi.M, psi = 1, with q = 8 kN/m over 6 m: mu = 1.
                   Dim lat = MyProject.Forms.encLateral
                   lat.TextBox1.Text = "1"
                   lat.ComboExperiencia.SelectedIndex = 1
                   lat.TextBox3.Text = "8"
                   lat.TextBox4.Text = "36"
                   lat.RadioButton4.Checked = True
                   MyProject.Forms.calc_Flexão.Text4.Text = "6000"
                   _Geral.calcEncLat2(1)
                   Assert.Equal({1.066, 0.216}, {_Geral.C1, _Geral.C2})
                   ' Hogging end moments: the other table pair.
                   lat.RadioButton5.Checked = True
                   _Geral.calcEncLat2(1)
                   Assert.Equal({4.757, 1.913}, {_Geral.C1, _Geral.C2})
                   ' No length yet: mu = 0, the end moments alone.
                   MyProject.Forms.calc_Flexão.Text4.Text = ""
                   _Geral.calcEncLat2(1)
                   Assert.Equal({1.0, 0.0}, {_Geral.C1, _Geral.C2})
               End Sub)
    End Sub

    ''' <summary>
    ''' The class follows the bending axis: a section whose flange outstand is class 4 in major-axis
    ''' bending is class 3 about the minor axis; a higher fy lowers epsilon.
    ''' </summary>
    <Fact>
    Public Sub ClassRules()
        Ui.Run(Sub()
                   _Geral.ActualTipoAco = enumTiposAco.Carbono
                   _Geral._E_ = 210
                   _Geral.h = 300 : _Geral.b = 300 : _Geral.tw = 10 : _Geral.r = 10 : _Geral.tf = 10.5
                   _Geral.fy20 = 235
                   _Geral.opção4 = True : _Geral.opção5 = False
                   Assert.Equal(4S, _Flexão.classeM(1))
                   _Geral.opção4 = False : _Geral.opção5 = True
                   Assert.Equal(3S, _Flexão.classeM(1))
                   _Geral.tf = 20
                   Assert.Equal(1S, _Flexão.classeM(1))
                   _Geral.fy20 = 355
                   Assert.Equal(2S, _Flexão.classeM(1))
                   _Geral.opção5 = False
               End Sub)
    End Sub
End Class
