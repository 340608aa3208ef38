Imports System.Reflection
Imports Elefir_EN.My

''' <summary>
''' Bending with compression (calc_FlexãoComposta) with its moment diagrams, in demo mode
''' (HE 140 B, S235), and the interaction rules it rests on (_FlexãoC).
''' </summary>
Public Class BendingCompressionTests

    ''' <summary>
    ''' Main menu -> "Bending and axial compression" -> Next, with HE 140 B and the given axes
    ''' (1 y, 2 z, 3 both), lengths, buckling ratios and axial load.
    ''' </summary>
    Private Shared Function Abrir(ByVal eixos As Integer, ByVal L As String, ByVal ky As String, ByVal kz As String, ByVal N As String) As calc_FlexãoComposta
        ' When the app is not yet in demo mode, the splash is shown, the next modal is answered No
        ' and Button2 is clicked. Pump then lets the queued window messages run before the menu is
        ' used. Once _Geral.demo is true, this whole block is skipped.
        If Not _Geral.demo Then
            MyProject.Forms.Splash.Show()
            Ui.AnswerModals(DialogResult.No)
            MyProject.Forms.Splash.Button2.PerformClick()
            Ui.Pump()
        End If
        Dim menu = MyProject.Forms.MenuInicial
        menu.Show()
        menu.RadioButton6.Checked = True
        menu.Command2.PerformClick()
        Dim f = MyProject.Forms.calc_FlexãoComposta
        Assert.True(f.Visible)
        f.Combo1.SelectedIndex = 1
        ' FindString returns -1 when no item starts with the profile text, and a SelectedIndex of
        ' -1 leaves no profile chosen at all.
        f.Combo2.SelectedIndex = f.Combo2.FindString("HE 140 B")
        f.Combo3.SelectedIndex = 0
        f.RadioButton5.Checked = True
        ' Exactly one axis option ends up checked only for eixos 1, 2 or 3. Any other value leaves
        ' all three unchecked.
        f.Option1.Checked = (eixos = 1)
        f.Option2.Checked = (eixos = 2)
        f.Option3.Checked = (eixos = 3)
        ' The length box of the unused axis is emptied: eixos 2 clears TextBox4, eixos 1 clears
        ' TextBox5, and eixos 3 puts L in both.
        f.TextBox4.Text = If(eixos = 2, "", L)
        f.TextBox5.Text = If(eixos = 1, "", L)
        f.txtBuckY.Text = ky
        f.txtBuckZ.Text = kz
        f.TextBox3.Text = N
        Return f
    End Function

    ''' <summary>
    ''' Defines a diagram through the axis button: tipo 1 end moments (M1, M2), 2 lateral load
    ''' (point?, load), 3 both (point?, M1, M2, load).
    ''' </summary>
    Private Shared Sub Diagrama(ByVal botao As Button, ByVal tipo As Integer, ByVal pontual As Boolean, ByVal ParamArray v() As String)
        ' The axis button opens frmDiagMomentos. Its radio buttons pick the diagram kind, and OK
        ' moves on to the sub-form for that kind.
        botao.PerformClick()
        Dim d = MyProject.Forms.frmDiagMomentos
        Assert.True(d.Visible)
        d.RadioButton1.Checked = (tipo = 1)
        d.RadioButton2.Checked = (tipo = 2)
        d.RadioButton3.Checked = (tipo = 3)
        d.OK_Button.PerformClick()
        ' v is read by position: tipo 1 takes two values, tipo 2 one and tipo 3 three. A shorter
        ' array throws IndexOutOfRangeException. pontual has no effect for tipo 1.
        Select Case tipo
            Case 1
                MyProject.Forms.frmMomExt.TextBox1.Text = v(0)
                MyProject.Forms.frmMomExt.TextBox2.Text = v(1)
                MyProject.Forms.frmMomExt.OK_Button.PerformClick()
            Case 2
                Dim m = MyProject.Forms.frmMomCargLat
                m.RadioButton1.Checked = pontual
                m.RadioButton2.Checked = Not pontual
                m.TextBox1.Text = v(0)
                m.OK_Button.PerformClick()
            Case 3
                Dim m = MyProject.Forms.frmMomCLatExtr
                m.RadioButton1.Checked = pontual
                m.RadioButton2.Checked = Not pontual
                m.TextBox1.Text = v(0)
                m.TextBox2.Text = v(1)
                m.TextBox4.Text = v(2)
                m.OK_Button.PerformClick()
        End Select
        ' After the sub-form's OK, the bending form is up again and the axis button must read
        ' Change.
        Assert.True(MyProject.Forms.calc_FlexãoComposta.Visible)
        Assert.Equal("Change", botao.Text)
    End Sub

    <Fact>
    Public Sub CriticalTemperatureAboutYFromEndMoments()
        Ui.Run(Sub()
                   Dim f = Abrir(1, "3000", "1", "", "100")
                   Diagrama(f.butMajorAxis, 1, False, "20", "-10")
                   ' End moments 20 and -10 give ψ = -10 / 20 = -0.5, so βM,ψ = 1.8 - 0.7ψ = 1.8 +
                   ' 0.35 = 2.15. The design moment is the larger end value, 20.
                   Assert.True(_Geral.momdef_y)
                   Assert.Equal(2.15, _Geral.betaMy, 6)
                   Assert.Equal(20, _Geral.MyfiEd, 6)
                   f.Command3.PerformClick()
                   Dim r = MyProject.Forms.ResultadosFlexãoComposta
                   Assert.True(r.Visible)
                   Assert.Equal("HE 140 B (Class 1)", r.lblProfile.Text)
                   ' The temperature used later and the first result are checked on separate
                   ' labels. Only the start of the result label is compared.
                   Assert.Equal("Critical temperature used in the next calculations: 625.8 ºC", r.lblCriticalTemperature.Text)
                   Assert.StartsWith("Critical temperature: 629.0 ºC", r.cclblCriticalTemperatureResult1.Text)
                   r.butBack.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub FireResistanceAboutZFromPointLoadGoesToExposure()
        Ui.Run(Sub()
                   Dim f = Abrir(2, "3000", "", "0.7", "150")
                   Diagrama(f.butMinorAxis, 2, True, "8")
                   ' A point load of 8 at midspan of the 3000 mm span gives P L / 4 = 8 × 3 / 4 =
                   ' 6, and βM,Q for a point load is 1.4.
                   Assert.Equal(6, _Geral.MzfiEd, 6)
                   Assert.Equal(1.4, _Geral.betaMz, 6)
                   ' RadioButton6 sends the calculation on to the exposure form instead of a
                   ' results form. Only a range is checked for the critical temperature, not its
                   ' value.
                   f.RadioButton6.Checked = True
                   f.Command3.PerformClick()
                   Assert.True(MyProject.Forms.cExposiçãoIH.Visible)
                   Assert.False(f.Visible)
                   Assert.InRange(_Geral.temperatura_critica, 400, 800)
                   ' MyProject.Forms keeps one default instance of each form for the whole run, so
                   ' the exposure form is hidden here. Otherwise a later test would find it still
                   ' visible.
                   MyProject.Forms.cExposiçãoIH.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub ResistanceAtTemperatureBothAxesWithLateralTorsionalBuckling()
        Ui.Run(Sub()
                   Dim f = Abrir(3, "3000", "1", "1.2", "100")
                   Diagrama(f.butMajorAxis, 3, False, "10", "-5", "12")
                   ' The lateral load of 12 on 3 m gives q L² / 8 = 12 × 9 / 8 = 13.5. The y
                   ' diagram type records end moments together with the lateral load.
                   Assert.Equal(13.5, _Geral.momY_MQ, 6)
                   Assert.Equal(_FlexãoC.DiagramaMomentosY_tipo.Distribuida_CLat_Ext, _FlexãoC.DiagramaMomentosY)
                   Diagrama(f.butMinorAxis, 1, False, "3", "3")
                   ' Equal end moments 3 and 3 give ψ = 1, so βM,ψ = 1.8 - 0.7 = 1.1.
                   Assert.Equal(1.1, _Geral.betaMz, 6)
                   ' lz,fi/L > 1 with Ly = Lz: the user gives Mcr.
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   f.RadioButton1.Checked = True
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.True(f.GroupBox4.Visible And f.txtMcr.Enabled)
                   f.txtMcr.Text = "150"
                   ' RadioButton7 with 500 in Text2 checks the member at a given temperature,
                   ' which the results form then shows as the critical temperature.
                   f.RadioButton7.Checked = True
                   f.Text2.Text = "500"
                   f.Command3.PerformClick()
                   Dim r = MyProject.Forms.resFlexãoComposta
                   Assert.True(r.Visible)
                   Assert.Equal("Critical temperature: 500.0 ºC", r.Label4.Text)
                   Assert.Contains("(Eq. 4.21 b), EN 1993-1-2)", r.Label1.Text)
                   Assert.True(r.Label6.Visible)
                   r.butBack.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ResistanceAtTimeBothAxesGoesToExposure()
        Ui.Run(Sub()
                   ' No flag of an earlier check may take the exposure form's Back elsewhere.
                   _Geral.reiniciarTUDO()
                   Dim f = Abrir(3, "4000", "0.7", "0.7", "200")
                   Diagrama(f.butMajorAxis, 2, False, "5")
                   Diagrama(f.butMinorAxis, 3, True, "2", "0", "4")
                   ' RadioButton8 with 30 in Text3 asks for the check at a given time.
                   f.RadioButton8.Checked = True
                   f.Text3.Text = "30"
                   f.Command3.PerformClick()
                   Assert.Equal("Critical time: 30.0 min", MyProject.Forms.resFlexãoComposta.Label4.Text)
                   Assert.True(MyProject.Forms.cExposiçãoIH.Visible)
                   ' The critical time is kept in seconds: 30 min × 60 = 1800.
                   Assert.Equal(1800, _Geral.tempo_critico)
                   ' Back: nothing was calculated before the fire.
                   MyProject.Forms.cExposiçãoIH.Command2.PerformClick()
                   Assert.True(f.Visible)
                   ' After 10 min of ISO 834 (431.4 ºC) the member is checked at that temperature.
                   f.Text3.Text = "10"
                   f.Command3.PerformClick()
                   MyProject.Forms.cExposiçãoIH.Option3.Checked = True
                   MyProject.Forms.cExposiçãoIH.Command3.PerformClick()
                   MyProject.Forms.Curvas.Option1.Checked = True
                   MyProject.Forms.Curvas.Command1.PerformClick()
                   Dim r = MyProject.Forms.resFlexãoComposta
                   Assert.True(MyProject.Forms.resNormal.Visible And r.Visible)
                   Assert.Equal("Critical time: 10.0 min", r.Label4.Text)
                   ' Label1 and Label2 are joined with a space, so one string holds both the
                   ' verdict and the ratio 0.909 against 1.0.
                   Assert.Equal("The interaction formula is verified! (Eq. 4.21 a), EN 1993-1-2) 0.909 < 1.0", r.Label1.Text & " " & r.Label2.Text)
                   ' Hydrocarbon: 200 kN is above the resistance reached; no earlier result is left up.
                   MyProject.Forms.resNormal.Button2.PerformClick()
                   MyProject.Forms.Curvas.Option3.Checked = True
                   ' Exactly one modal, answered OK, is expected from the hydrocarbon curve.
                   ' Afterwards resOutras is up and the earlier check form r is hidden.
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   MyProject.Forms.Curvas.Command1.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.True(MyProject.Forms.resOutras.Visible)
                   Assert.False(r.Visible)
                   ' File > New on the results form takes the check beside it away too.
                   r.Show()
                   ' Yes answers the modal that New raises. Pump lets the hiding run before both
                   ' forms are checked; Or requires both to be hidden.
                   Ui.AnswerModals(DialogResult.Yes)
                   MyProject.Forms.resOutras.ToolStripMenuItem1.PerformClick()
                   Ui.Pump()
                   Assert.False(r.Visible Or MyProject.Forms.resOutras.Visible)
                   ' Restart on the check takes the results form away too.
                   r.Show()
                   MyProject.Forms.resOutras.Show()
                   Ui.AnswerModals(DialogResult.Yes)
                   r.butRestart.PerformClick()
                   Ui.Pump()
                   Assert.False(r.Visible Or MyProject.Forms.resOutras.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub CalculateWithoutDiagramAsksForIt()
        Ui.Run(Sub()
                   ' Both diagram flags are cleared, because the shared _Geral keeps them from
                   ' earlier tests and a diagram left defined would let the calculation go on.
                   _Geral.momdef_y = False
                   _Geral.momdef_z = False
                   Dim f = Abrir(1, "3000", "1", "", "100")
                   ' The results form is hidden first, so its Visible check below reflects only
                   ' this click.
                   MyProject.Forms.ResultadosFlexãoComposta.Hide()
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   f.Command3.PerformClick()
                   Ui.Pump()
                   ' The refusal leaves its text in _Geral.mensagem, which is read after the
                   ' single modal has been answered.
                   Assert.Equal("Please define the bending diagrams!", _Geral.mensagem)
                   Assert.Single(seen)
                   Assert.True(f.Visible)
                   Assert.False(MyProject.Forms.ResultadosFlexãoComposta.Visible)
                   ' A diagram defined after the message stands when the form is activated again.
                   Diagrama(f.butMajorAxis, 1, False, "20", "-10")
                   ' OnActivated is protected on Form, so it is reached through reflection to
                   ' raise Activated on f without any focus change. The y diagram flag must still
                   ' be set afterwards.
                   GetType(Form).GetMethod("OnActivated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {EventArgs.Empty})
                   Assert.True(_Geral.momdef_y)
                   f.Command3.PerformClick()
                   Assert.StartsWith("Critical temperature: 629.0 ºC", MyProject.Forms.ResultadosFlexãoComposta.cclblCriticalTemperatureResult1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub InteractionRules()
        Ui.Run(Sub()
                   Dim f = Abrir(3, "3000", "1", "1", "100")
                   Diagrama(f.butMajorAxis, 1, False, "8", "8")
                   Diagrama(f.butMinorAxis, 2, False, "2")
                   f.Command3.PerformClick()
                   ' The buckling checks at the critical temperatures the searches find are at
                   ' their limit; the elastic (class 3) one is not above the plastic one.
                   Dim t12 = _FlexãoC.temp_crit_NM(1)
                   _Geral.temperatura_critica = t12
                   ' verifNMclasse12 takes no temperature argument, so the search result is put in
                   ' _Geral.temperatura_critica first. u0 is then compared to 1 at three decimals.
                   _FlexãoC.verifNMclasse12(_Geral.NfiEd, _Geral.MyfiEd, _Geral.MzfiEd, _Geral.betaMy, _Geral.betaMz, _Geral.betaMLT, _Geral.lfiy, _Geral.lfiz, _Geral.lficontr)
                   Assert.Equal(1, _Geral.u0, 3)
                   Dim t3 = _FlexãoC.temp_crit_NM(3)
                   _Geral.temperatura_critica = t3
                   _FlexãoC.verifNMclasse3(_Geral.NfiEd, _Geral.MyfiEd, _Geral.MzfiEd, _Geral.betaMy, _Geral.betaMz, _Geral.betaMLT, _Geral.lfiy, _Geral.lfiz, _Geral.lficontr)
                   Assert.Equal(1, _Geral.u0, 3)
                   Assert.InRange(t3, 20, t12)
                   ' A class 4 section is not computed: cancelling the dialog marks mensagem.
                   Ui.AnswerModals(DialogResult.Cancel)
                   Assert.Equal(0, _FlexãoC.temp_crit_NM(4))
                   Assert.Equal("0", _Geral.mensagem)

                   ' Class rules (EN 1993-1-1 Table 5.2 with the fire epsilon, 0.85 sqrt(235/fy)) on
                   ' welded I sections in S235: a slender web in bending (y) is class 3, with more
                   ' compression class 4; so are wide flanges in bending about z.
                   _Geral.fy20 = 235
                   ' A matches the plates in cm²: web (600 - 2 × 10) × 6 = 3480 mm² plus flanges 2
                   ' × 200 × 10 = 4000 mm² gives 74.8 cm². With ε = 0.85, the web's c/t = 580 / 6
                   ' ≈ 96.7 lies between 83ε ≈ 70.6 and 124ε ≈ 105.4, so the section is class 3.
                   _Geral.h = 600 : _Geral.b = 200 : _Geral.tw = 6 : _Geral.tf = 10 : _Geral.r = 0 : _Geral.A = 74.8
                   Assert.Equal(3, _FlexãoC.classeNMy(0, 1))
                   Assert.Equal(4, _FlexãoC.classeNMy(500, 1))
                   ' A = (300 - 24) × 10 + 2 × 300 × 12 = 2760 + 7200 = 9960 mm², or 99.6 cm². r
                   ' keeps the 0 set above.
                   _Geral.h = 300 : _Geral.b = 300 : _Geral.tw = 10 : _Geral.tf = 12 : _Geral.A = 99.6
                   Assert.Equal(3, _FlexãoC.classeNMz(0, 1))
                   Assert.Equal(4, _FlexãoC.classeNMz(2000, 1))
                   ' calcperf is given the profile text still on the form, HE 140 B, after the
                   ' section values were set by hand above.
                   _Geral.calcperf(f.Combo2.Text)
               End Sub)
    End Sub

End Class
