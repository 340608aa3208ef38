Imports Elefir_EN.My

''' <summary>
''' Localised fires, for HE 140 B in tension after 30 minutes (mode (c)), exposed
''' on four sides and unprotected. Curvas (Option6) is set as it leaves the globals before it opens
''' fl_Incêndio, fl_xlQ or fl_Multiplos.
''' </summary>
Public Class LocalisedFireTests
    Private Shared Sub Preparar(Optional ByVal tabela As Boolean = False, Optional ByVal fogos As Integer = 1)
        If _Geral.dir_Renamed = "" Then MyProject.Forms.Splash.Show() : MyProject.Forms.Splash.Hide()
        ' Unprotected: Restart keeps the protection while a temperature table is on (as
        ' ProtectionTests leave it).
        _Geral.revInterpol = False
        _Geral.reiniciarTUDO()
        For Each w In Application.OpenForms.Cast(Of Form)().ToList()
            w.Hide()
        Next
        Dim menu = MyProject.Forms.MenuInicial
        menu.Show()
        menu.RadioButton1.Checked = True
        menu.Command2.PerformClick()
        Dim f = MyProject.Forms.calc_Tracção
        f.Combo1.SelectedIndex = 1
        f.Combo2.SelectedIndex = f.Combo2.FindString("HE 140 B")
        f.Option3.Checked = True
        f.Text3.Text = "30"
        f.Command3.PerformClick()
        Dim ih = MyProject.Forms.cExposiçãoIH
        Assert.True(ih.Visible)
        ih.Option1.Checked = True
        ih.Hide()
        MyProject.Forms.Curvas.Option6.Checked = True
        _Geral.alfaconv = 25
        _Geral.Navigation.HasLocalizedFire = True
        _FogoLocalizado.QfuncT = tabela
        _FogoLocalizado.fl_NumSeparated = fogos
        _FogoLocalizado.fl_CurSeparated = 1
        Array.Clear(_FogoLocalizado.fl_Definido, 0, _FogoLocalizado.fl_Definido.Length)
    End Sub

    ''' <summary>
    ''' fl_Incêndio for an occupancy of the list, with the fire area and the height H.
    ''' </summary>
    Private Shared Function Incendio(ByVal ocupacao As String, ByVal area As String, ByVal altura As String) As fl_Incêndio
        Dim f = MyProject.Forms.fl_Incêndio
        f.Show()
        Assert.Equal(10, f.ComboBox1.Items.Count)
        ' A new selection reads the occupancy again and resets the δni boxes.
        f.ComboBox1.SelectedIndex = -1
        f.ComboBox1.SelectedIndex = f.ComboBox1.FindStringExact(ocupacao)
        f.TextBox12.Text = "0.8"
        f.TextBox15.Text = "1.0"
        f.RadioButton4.Checked = True
        f.RadioButton8.Checked = True
        f.RadioButton5.Checked = True
        f.TextBox17.Text = area
        f.TextBox19.Text = altura
        Return f
    End Function

    ''' <summary>
    ''' Runs action on the modal form T once it is open: the dialog holds the caller meanwhile.
    ''' </summary>
    Private Shared Sub NoModal(Of T As Form)(ByVal action As Action(Of T))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Modal)
                                   If f Is Nothing Then Exit Sub
                                   timer.Stop()
                                   action(f)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The heat-release table typed in fl_xlQ (minutes, MW) and Continue.
    ''' </summary>
    Private Shared Sub Tabela(ByVal ParamArray linhas As String())
        NoModal(Of fl_xlQ)(Sub(q)
                               q.DataGridView1.Rows.Clear()
                               For Each l In linhas
                                   q.DataGridView1.Rows.Add(l.Split(";"c))
                               Next
                               q.butNext.PerformClick()
                           End Sub)
    End Sub

    ''' <summary>
    ''' Calculate on the flame form, declining to save; the form hides when the steel is heated.
    ''' </summary>
    Private Shared Sub Calcular(ByVal f As Form, ByVal botao As Button)
        Dim seen = Ui.AnswerModals(DialogResult.No)
        botao.PerformClick()
        Ui.Pump()
        Assert.Contains(seen, Function(t) t.Contains("Do you wish to save thermal data?"))
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub EurocodeFireReachingTheCeilingHeatsTheSteel()
        Ui.Run(Sub()
                   Preparar()
                   Dim f = Incendio("Library", "10", "3")
                   Assert.Equal("1824", f.TextBox11.Text)
                   Assert.Equal("500", f.TextBox16.Text)
                   Assert.Equal("150", f.ComboBox2.Text)
                   ' m 0.8, δq1 1.04 (10 m²), δq2 1.0, δni 1: qf,d = 1824 · 0.8 · 1.04.
                   Assert.Equal("1.04", f.TextBox14.Text)
                   Assert.Equal("1517.6 MJ/m²", f.Label77.Text)
                   ' A given qf,d is typed in and stays when the height is edited.
                   f.RadioButton3.Checked = True
                   f.TextBox13.Text = "1200"
                   f.TextBox19.Text = "3.0"
                   Assert.Equal("1200", f.TextBox13.Text)
                   Assert.Equal("1517.6 MJ/m²", f.Label77.Text)
                   f.RadioButton4.Checked = True
                   Assert.Equal("1517.6", f.TextBox13.Text)
                   ' The report (Tools > Report) reads the captions and values of the form.
                   _Geral.value = ""
                   _Relatório.r_flIncêndio()
                   Assert.Contains("Occupancy: Library\par Fire growth rate, tα: 150 seconds", _Geral.value)
                   Assert.Contains("Distance from fire source to ceiling, H = 3 m", _Geral.value)
                   Assert.Contains("Maximum area of the fire, A\dn3\fs15 fi\up0\fs18  = 10 m²", _Geral.value)
                   f.Command3.PerformClick()
                   ' Q = 10 m² · 500 kW/m² = 5 MW, D = 3.57 m: Lf = -1.02 D + 0.0148 Q^0.4 = 3.44 m.
                   Dim a = MyProject.Forms.fl_AtingeTecto
                   Assert.True(a.Visible)
                   Assert.False(f.Visible)
                   Assert.Equal(5000000.0, _FogoLocalizado.fl_Qmax(1), 3)
                   Assert.Equal(3.44, _FogoLocalizado.fl_Lf(1), 2)
                   a.TextBox1.Text = "1"
                   Calcular(a, a.butNext)
                   Assert.Equal(646.3, Math.Round(_Geral.temperatura_critica, 1))

                   Dim r = MyProject.Forms.resFogoLocalizado
                   r.Actualizar(True)
                   Assert.Equal("Maximum length without ceiling, Lf: 3.44 m at 5.60 min", r.Label38.Text)
                   Assert.Equal("Time to reach the ceiling of the compartment: 4.47 min", r.Label39.Text)
                   Assert.Equal("Maximum horizontal length, Lh: 2.78 m at 5.60 min", r.Label44.Text)
                   Assert.Equal("Fuel controlled fire.", r.Label3.Text)
                   Assert.Equal("After 30.0 minutes, the profile has a temperature of 646.3 ºC.", r.Label9.Text)
                   ' The graph's maximum diameter is this fire's, not an earlier, larger one's.
                   _FogoLocalizado.fl_MaxDiam(1) = 9
                   _FogoLocalizado.graph_Diam()
                   Assert.Equal(3.57, Math.Round(_FogoLocalizado.fl_MaxDiam(1), 2))

                   ' The same fire on the member protected by 5 mm of board with 10 % moisture, which
                   ' holds the steel at 100 ºC for 12 s: the flame's temperature goes on meanwhile.
                   _Geral.esp_prot = 0.005
                   _Geral.densprot = 800 : _Geral.condtprot = 0.2 : _Geral.caloreprot = 1700 : _Geral.teorHumidade = 10
                   _Geral.calcTempoAtraso = True
                   _Curvas.fl_temperaturaprot(1800)
                   Dim y = _Curvas.y_aço, c = _Curvas.y_curva
                   Assert.Equal(0, Enumerable.Range(1, y.Length - 1).Count(Function(i) y(i) >= 100 And y(i) = y(i - 1) And c(i) = c(i - 1)))
                   ' A shorter run shows its own peaks.
                   _Curvas.fl_temperaturaprot(600)
                   Assert.Equal(_Curvas.y_aço.Max(), _Curvas.TmaxAço)
                   Assert.Equal(_Curvas.y_curva.Max(), _Curvas.TmaxComp)
                   ' The time to 500 ºC with properties from a table, taken at the mean of the steel
                   ' and the flame.
                   _Geral.calcTempoAtraso = False
                   _Geral.revInterpol = True
                   _Geral.revTemp = New Double(,) {{20, 400, 800}, {800, 762, 722}, {0.2, 0.25, 0.3}, {1700, 1700, 1700}, {0, 0, 0}}
                   _Geral.esp_prot = 0.02
                   Dim t = _Curvas.fl_tempoprot(500)
                   _Geral.revInterpol = False
                   Assert.Equal(59.9, Math.Round(t / 60, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub EurocodeFireBelowTheCeilingHeatsTheSteelAtHeightZ()
        Ui.Run(Sub()
                   Preparar()
                   Dim f = Incendio("Office", "10", "3")
                   f.Command3.PerformClick()
                   ' Q = 2.5 MW: Lf = 1.73 m < H.
                   Dim n = MyProject.Forms.fl_nAtingeTecto
                   Assert.True(n.Visible)
                   Assert.False(_FogoLocalizado.fl_ChamaAtingeTecto(1))
                   n.TextBox1.Text = "2"
                   Calcular(n, n.butNext)
                   Assert.Equal(2, _FogoLocalizado.fl_z)
                   Assert.Equal(412.9, Math.Round(_Geral.temperatura_critica, 1))
                   Dim r = MyProject.Forms.resFogoLocalizado
                   r.Actualizar(True)
                   Assert.Equal("The flame doesn't impact the ceiling of the compartment.", r.Label39.Text)
                   ' For the compartment only, the flame temperature at the time is shown on the form.
                   _Geral.opção7_1 = True
                   r.Actualizar(True)
                   _Geral.opção7_1 = False
                   Assert.True(r.Visible And r.Label30.Visible)
                   Assert.StartsWith("After 30.0 minutes, the flame has a temperature of", r.Label30.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserHeatReleaseTableHeatsTheSteel()
        Ui.Run(Sub()
                   Preparar(tabela:=True)
                   Tabela("0;0", "10;5", "20;5", "30;0")
                   Assert.Equal(DialogResult.OK, MyProject.Forms.fl_xlQ.ShowDialog())
                   Assert.Equal(5000000.0, _FogoLocalizado.fl_Qmax(1), 3)
                   Dim u = MyProject.Forms.fl_Utilizador2
                   u.Show()
                   u.RadioButton1.Checked = True
                   u.TextBox7.Text = "10"
                   u.TextBox8.Text = "3"
                   u.butNext.PerformClick()
                   Dim a = MyProject.Forms.fl_AtingeTecto
                   Assert.True(a.Visible)
                   a.TextBox1.Text = "1"
                   Calcular(a, a.butNext)
                   Assert.Equal(468.7, Math.Round(_Geral.temperatura_critica, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub SeveralFiresFromTablesHeatTheSteelTogether()
        Ui.Run(Sub()
                   Preparar(tabela:=True, fogos:=3)
                   Dim m = MyProject.Forms.fl_Multiplos
                   m.Show()
                   Assert.Equal(3, m.ListBox1.Items.Count)
                   Assert.Equal("Fire 3: not defined", m.ListBox1.Items(2))
                   m.TextBox1.Text = "3"
                   Dim u = MyProject.Forms.fl_Utilizador2
                   Dim a = MyProject.Forms.fl_AtingeTecto
                   ' Fires 1 and 2 of 5 MW reach the ceiling right above the member; fire 3 of 1 MW
                   ' does not (Lf = 0.08 m) and is left out.
                   For Each q In {"5", "5", "1"}
                       Assert.False(m.butNext.Enabled)
                       Tabela("0;0", "10;" & q, "20;" & q, "30;0")
                       m.Button1.PerformClick()
                       Assert.True(u.Visible)
                       u.RadioButton1.Checked = True
                       u.TextBox7.Text = "10"
                       ' The fire left out is told so in a message.
                       Dim seen = If(q = "1", Ui.AnswerModals(DialogResult.OK), Nothing)
                       u.butNext.PerformClick()
                       If q = "5" Then
                           Assert.True(a.Visible)
                           a.TextBox1.Text = "0"
                           a.butNext.PerformClick()
                       Else
                           Assert.Single(seen)
                       End If
                       Assert.True(m.Visible)
                   Next
                   Assert.Equal("Fire 2: A = 10.00 m², r = 0 m", m.ListBox1.Items(1))
                   Assert.Equal("Fire 3: A = 10.00 m², doesn't impact the ceiling (not considered)", m.ListBox1.Items(2))

                   ' Two fluxes of 61 kW/m² pass the 100 kW/m² cap of Annex C: Cancel stops.
                   Dim aviso = Ui.AnswerModals(DialogResult.Cancel)
                   m.butNext.PerformClick()
                   Ui.Pump()
                   Assert.Contains(aviso, Function(t) t.Contains("greater than 100 kW/m²"))
                   Assert.True(m.Visible)
                   Ui.AnswerModals(DialogResult.OK)
                   m.butNext.PerformClick()
                   Ui.Pump()
                   Assert.False(m.Visible)
                   Assert.Equal(742.3, Math.Round(_Geral.temperatura_critica, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub WarningLimitsStopOnlyOnCancel()
        Ui.Run(Sub()
                   Preparar()
                   ' 100 m² is a circle of 11.3 m: dlgArea; Cancel clears the area.
                   Dim f = Incendio("Library", "100", "3")
                   Dim seen = Ui.AnswerModals(DialogResult.Cancel)
                   f.Command3.PerformClick()
                   Assert.Contains(seen, Function(t) t.Contains("maximum area of the fire is greater than 10 m"))
                   Assert.Equal("", f.TextBox17.Text)
                   f.RadioButton6.Checked = True
                   f.TextBox21.Text = "12"
                   seen = Ui.AnswerModals(DialogResult.Cancel)
                   f.Command3.PerformClick()
                   Assert.Contains(seen, Function(t) t.Contains("The diameter of the fire is greater than 10 m"))
                   Assert.Equal("", f.TextBox21.Text)

                   ' 78 m² at 1000 kW/m² is 78 MW: dlgQ; Cancel stays, Continue goes on (Lf = 11.07 m).
                   f.RadioButton5.Checked = True
                   f.TextBox17.Text = "78"
                   f.TextBox16.Text = "1000"
                   seen = Ui.AnswerModals(DialogResult.Cancel)
                   f.Command3.PerformClick()
                   Assert.Contains(seen, Function(t) t.Contains("greater than 50 MW"))
                   Assert.True(f.Visible)
                   Ui.AnswerModals(DialogResult.OK)
                   f.Command3.PerformClick()
                   Assert.Equal(11.07, _FogoLocalizado.fl_Lf(1), 2)
                   Dim a = MyProject.Forms.fl_AtingeTecto
                   Assert.True(a.Visible)
                   a.Command3.PerformClick()
                   Assert.True(f.Visible)

                   ' At 20 kW/m² the flame length (C.1) is negative: a message, no flame form.
                   f.TextBox16.Text = "20"
                   Ui.AnswerModals(DialogResult.OK)
                   f.Command3.PerformClick()
                   Assert.Equal(0, _FogoLocalizado.fl_Lf(1))
                   Assert.True(_FogoLocalizado.fl_LfPeek(1) < 0)
                   Assert.True(f.Visible)
                   Assert.False(a.Visible)

                   ' A table above 50 MW: dlgQ2; Cancel keeps the table open.
                   f.Hide()
                   NoModal(Of fl_xlQ)(Sub(q)
                                          q.DataGridView1.Rows.Clear()
                                          q.DataGridView1.Rows.Add("0", "0")
                                          q.DataGridView1.Rows.Add("10", "60")
                                          seen = Ui.AnswerModals(DialogResult.Cancel)
                                          q.butNext.PerformClick()
                                          Assert.True(q.Visible)
                                          q.Command2.PerformClick()
                                      End Sub)
                   Assert.Equal(DialogResult.Cancel, MyProject.Forms.fl_xlQ.ShowDialog())
                   Assert.Contains(seen, Function(t) t.Contains("of the table is greater than 50 MW"))
                   Assert.False(_FogoLocalizado.QfuncT)
               End Sub)
    End Sub

    <Fact>
    Public Sub MaximumHeatReleaseIsTheLeastOfFuelVentilationAndFireLoad()
        Ui.Run(Sub()
                   _FogoLocalizado.QfuncT = False
                   _FogoLocalizado.fl_CurSeparated = 1
                   _FogoLocalizado.fl_Afi(1) = 10
                   _FogoLocalizado.fl_RHRf = 250
                   _FogoLocalizado.fl_talfa = 300
                   _FogoLocalizado.fl_qfd = 500
                   _FogoLocalizado.fl_Av = 0
                   _FogoLocalizado.fl_heq = 0
                   ' Fuel: 10 m² · 250 kW/m², reached at tg = 300 · sqrt(2.5) s.
                   _FogoLocalizado.calc_maxQ()
                   Assert.Equal(2500000.0, _FogoLocalizado.fl_Qmax(1), 3)
                   Assert.Equal(474.34, _FogoLocalizado.tg, 2)
                   ' Ventilation: 1.4 Av sqrt(heq) MW.
                   _FogoLocalizado.fl_Av = 1
                   _FogoLocalizado.fl_heq = 1
                   _FogoLocalizado.calc_maxQ()
                   Assert.Equal(1400000.0, _FogoLocalizado.fl_Qmax(1), 3)
                   ' 20 MJ/m²: 70 % of the load burns before the growth ends, at 335.6 s.
                   _FogoLocalizado.fl_Av = 0
                   _FogoLocalizado.fl_qfd = 20
                   _FogoLocalizado.calc_maxQ()
                   Assert.Equal(1.2515, _FogoLocalizado.fl_Qmax(1) / 1000000.0, 4)
                   Assert.Equal(335.6, _FogoLocalizado.tdecay, 1)
                   Assert.Equal(_FogoLocalizado.tg, _FogoLocalizado.tdecay)
                   ' A table: its largest value, over its duration; Q interpolated between rows.
                   _FogoLocalizado.QfuncT = True
                   _FogoLocalizado.tabelaQ = New Double(,) {{0, 10, 20}, {0, 3, 1}}
                   _FogoLocalizado.calc_maxQ()
                   Assert.Equal(3000000.0, _FogoLocalizado.fl_Qmax(1), 3)
                   Assert.Equal(1200, _FogoLocalizado.tfinal)
                   Assert.Equal(2000000.0, _FogoLocalizado.calc_Q(900), 3)
                   _FogoLocalizado.QfuncT = False
               End Sub)
    End Sub

    <Fact>
    Public Sub LocalisedThermalFilesOpenAsSaved()
        Ui.Run(Sub()
                   Preparar()
                   Dim f = Incendio("Office", "12", "2.5")
                   f.CheckBox1.Checked = True
                   f.CheckBox2.Checked = True
                   f.RadioButton2.Checked = True
                   f.RadioButton7.Checked = True
                   f.TextBox18.Text = "4"
                   f.TextBox20.Text = "1.5"
                   f.TextBox15.Text = "1.2"
                   Dim ficheiro = IO.Path.Combine(IO.Path.GetTempPath(), "elefir-i13.thermal")
                   Assert.True(_FogoLocalizado.fl_SaveAsUser(ficheiro, True, "1.5"))
                   f.ComboBox1.SelectedIndex = 0
                   f.RadioButton8.Checked = True
                   f.TextBox17.Text = ""
                   f.TextBox15.Text = "1.0"
                   Assert.True(_FogoLocalizado.fl_OpenFile(ficheiro))
                   Assert.Equal(10, f.ComboBox1.Items.Count)
                   Assert.Equal("Office", f.ComboBox1.Text)
                   Assert.Equal("0.61", f.TextBox1.Text)
                   Assert.True(f.RadioButton2.Checked)
                   Assert.Equal("0.7", f.TextBox2.Text)
                   Assert.Equal({"12", "2.5", "4", "1.5", "1.2"}, {f.TextBox17.Text, f.TextBox19.Text, f.TextBox18.Text, f.TextBox20.Text, f.TextBox15.Text})
                   Assert.True(f.RadioButton7.Checked)
                   Assert.Equal("1.5", MyProject.Forms.fl_AtingeTecto.TextBox1.Text)
                   Assert.False(_FogoLocalizado.QfuncT)

                   ' A heat-release table, a fire of 2 m diameter, flame below the ceiling at z = 2 m.
                   Dim q = MyProject.Forms.fl_xlQ
                   q.DataGridView1.Rows.Clear()
                   q.DataGridView1.Rows.Add("0", "0")
                   q.DataGridView1.Rows.Add("15", "2.5")
                   Dim u = MyProject.Forms.fl_Utilizador2
                   u.RadioButton2.Checked = True
                   u.TextBox1.Text = "2"
                   u.TextBox8.Text = "4"
                   Assert.True(_FogoLocalizado.fl_SaveAsQfunct(ficheiro, False, "2"))
                   q.DataGridView1.Rows.Clear()
                   u.RadioButton1.Checked = True
                   u.TextBox8.Text = ""
                   Assert.True(_FogoLocalizado.fl_OpenFile(ficheiro))
                   Assert.True(_FogoLocalizado.QfuncT)
                   Assert.Equal("15", q.DataGridView1.Rows(1).Cells(0).Value)
                   Assert.Equal("2.5", q.DataGridView1.Rows(1).Cells(1).Value)
                   Assert.True(u.RadioButton2.Checked)
                   Assert.Equal({"2", "4"}, {u.TextBox1.Text, u.TextBox8.Text})
                   Assert.Equal("2", MyProject.Forms.fl_nAtingeTecto.TextBox1.Text)
                   IO.File.Delete(ficheiro)
               End Sub)
    End Sub
End Class
