Imports Elefir_EN.My

''' <summary>
''' A protected HE 140 B in tension (four sides, contour protection) under
''' ISO 834, from the protection forms on to Curvas; then the heating routine that Curvas runs
''' for the mode reads what the forms set.
''' </summary>
Public Class ProtectionTests
    ''' <summary>
    ''' The tension check in a thermal mode, then the exposure form's Next for a protected section
    ''' and the choice in dlgRevestimento.
    ''' </summary>
    Private Shared Sub Proteger(ByVal modo As Action(Of calc_Tracção), ByVal tabela As Boolean)
        Dim f = MemberTests.Abrir(Of calc_Tracção)(Function(m) m.RadioButton1)
        modo(f)
        MemberTests.Calcular(f)
        Dim expo = MyProject.Forms.cExposiçãoIH
        Assert.True(expo.Visible)
        ' Four sides (Frame1) and contour protection (Frame2), each in its own frame.
        expo.Option1.Checked = True
        expo.Option4.Checked = True
        Assert.True(expo.Option1.Checked)
        For Each w As Form In New Form() {MyProject.Forms.Curvas, MyProject.Forms.revTemperatura, MyProject.Forms.dlgEspessura}
            w.Hide()
        Next
        Dim d = MyProject.Forms.dlgRevestimento
        ThermalTests.AoMostrar(d, Sub() If tabela Then d.OK_Button.PerformClick() Else d.Cancel_Button.PerformClick())
        expo.Command3.PerformClick()
        Assert.False(expo.Visible)
        Assert.True(_Geral.protecção And MyProject.Forms.Curvas.Command6.Enabled)
        Assert.Equal(2, _Geral.cExposição)
        Assert.Equal(tabela, _Geral.revInterpol)
        _Geral.calcTempoAtraso = False
        MyProject.Forms.Curvas.Option1.Checked = True
    End Sub

    <Fact>
    Public Sub LibraryMaterialWithGivenOrSearchedThicknessGoesOnToCurvas()
        Ui.Run(Sub()
                   ' (d): 500 kN gives θcr = 591.8 ºC; the time to reach it is sought.
                   Proteger(Sub(f)
                                f.Option4.Checked = True
                                f.TextBox1.Text = "500"
                            End Sub, False)
                   Dim biblioteca = _Geral.dir_Renamed & "\data\revestimento_en.ini"
                   Dim original = If(IO.File.Exists(biblioteca), IO.File.ReadAllBytes(biblioteca), Nothing)
                   Dim r = MyProject.Forms.Revestimento
                   Try
                       IO.File.WriteAllLines(biblioteca, {"Board;800;0.2;1700;20;", "Sprayed mineral fibre;300;0.12;1200;1;"})
                       r.Show()
                       r.ActualizarLista()
                   Finally
                       If original Is Nothing Then IO.File.Delete(biblioteca) Else IO.File.WriteAllBytes(biblioteca, original)
                   End Try
                   Assert.Equal(2, r.Combo1.Items.Count)
                   r.Combo1.SelectedIndex = 1
                   Assert.Equal("= 0.12 W/mK", r.Label12.Text)
                   Assert.True(r.Option2.Enabled)
                   r.Option1.Checked = True
                   r.Text1.Text = "20"
                   r.Command3.PerformClick()
                   Dim c = MyProject.Forms.Curvas
                   Assert.True(c.Visible)
                   Assert.False(r.Visible)
                   Assert.Equal("Sprayed mineral fibre - 20.0 mm", c.Label4.Text)
                   Assert.Equal(New Double() {300, 0.12, 1200, 1, 0.02}, New Double() {_Geral.densprot, _Geral.condtprot, _Geral.caloreprot, _Geral.teorHumidade, _Geral.esp_prot})
                   Assert.False(_Geral.espCalcular)
                   Dim t = _Curvas.tempoprot(_Geral.temperatura_critica)
                   Assert.Equal(84.6, Math.Round(t / 60, 1))
                   ' 100 mm never reach 800 ºC in 360 minutes: the result is the time of the steel's
                   ' peak in this run, whatever an earlier run reached.
                   _Geral.esp_prot = 0.1
                   t = _Curvas.tempoprot(800)
                   Assert.True(_Curvas.notTmax)
                   Assert.Equal(360, Math.Round(t / 60, 1))
                   _Geral.esp_prot = 0.02

                   ' The thinnest protection that lasts 90 minutes; a resistance that is no number
                   ' stops on a message.
                   c.Hide()
                   r.Show()
                   r.Option2.Checked = True
                   Assert.False(r.Text1.Enabled)
                   r.Text2.Text = "ninety"
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   r.Command3.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.True(r.Visible)
                   r.Text2.Text = "90"
                   r.Command3.PerformClick()
                   ' A section factor typed in an earlier thermal analysis is not this member's.
                   MyProject.Forms.Form10.Show()
                   MyProject.Forms.Form10.Hide()
                   MyProject.Forms.Form10.Combo1.SelectedIndex = 13
                   MyProject.Forms.Form10.Text2.Text = "40"
                   Assert.True(c.Visible)
                   Assert.Equal("Sprayed mineral fibre - thickness to be calculated", c.Label4.Text)
                   Assert.True(_Geral.espCalcular)
                   Assert.False(_Geral.espCalcular_allFire)
                   Assert.Equal(5400, _Geral.espTempoResist)
                   t = _Curvas.tempoprot(_Geral.temperatura_critica)
                   Assert.Equal(22, Math.Round(_Geral.esp_prot * 1000))
                   Assert.Equal(91.9, Math.Round(t / 60, 1))
                   ' A shear check with the web's factor, 2 / tw = 286 m-1, searches with it too.
                   _Geral.opção3 = True
                   MyProject.Forms.cExposiçãoIH.RadioButton1.Checked = True
                   MyProject.Forms.calc_EsforçoTransverso.RadioButton1.Checked = True
                   _Curvas.tempoprot(_Geral.temperatura_critica)
                   _Geral.opção3 = False
                   MyProject.Forms.cExposiçãoIH.RadioButton1.Checked = False
                   MyProject.Forms.calc_EsforçoTransverso.RadioButton1.Checked = False
                   Assert.Equal(29, Math.Round(_Geral.esp_prot * 1000))

                   ' For the whole fire the routines take the duration themselves.
                   c.Hide()
                   r.Show()
                   r.Option3.Checked = True
                   r.Command3.PerformClick()
                   Assert.True(_Geral.espCalcular And _Geral.espCalcular_allFire)
                   ' The results show the thickness of the whole fire: hydrocarbon, then ISO 834
                   ' with no result line of an earlier search.
                   c.Option3.Checked = True
                   c.Command1.PerformClick()
                   Dim espessura = Function() "Minimum required thickness: " & _Geral.FormatarNum(_Geral.esp_prot * 1000, 0) & " mm"
                   Assert.True(MyProject.Forms.resOutras.Visible And MyProject.Forms.resOutras.Label36.Visible)
                   Assert.Equal("/  " & espessura(), MyProject.Forms.resOutras.Label36.Text)
                   MyProject.Forms.resOutras.Button2.PerformClick()
                   c.Option1.Checked = True
                   c.Command1.PerformClick()
                   Dim n = MyProject.Forms.resNormal
                   Assert.True(n.Visible And n.Label17.Visible)
                   Assert.False(n.Label3.Visible)
                   Assert.Equal(" " & espessura(), n.Label17.Text)
                   n.Hide()
                   c.Hide()
               End Sub)
    End Sub

    ''' <summary>
    ''' The property table, kept through a .prot file, then the thickness in dlgEspessura. In
    ''' mode (c) no routine searches a thickness, so dlgEspessura offers only a given one.
    ''' </summary>
    <Fact>
    Public Sub TemperatureTableWithThicknessGoesOnToCurvas()
        Ui.Run(Sub()
                   ' (c): the temperature reached after 30 minutes.
                   Proteger(Sub(f)
                                f.Option3.Checked = True
                                f.Text3.Text = "30"
                            End Sub, True)
                   Dim t = MyProject.Forms.revTemperatura
                   t.Show()
                   Tabela(t, "20", "400", "800")
                   t.TextBox1.Text = "Board"
                   t.TextBox2.Text = "5"

                   Dim prot = IO.Path.Combine(IO.Path.GetTempPath(), "board.prot")
                   IO.File.Delete(prot)
                   t.SaveFileDialog1.FileName = prot
                   Confirmar("Save")
                   t.Button2.PerformClick()
                   Assert.Equal({"Board", "20;800;0.2;1700;5;", "400;762;0.25;1700;5;", "800;722;0.3;1700;5;"}, IO.File.ReadAllLines(prot))
                   Tabela(t, "30")
                   t.OpenFileDialog1.FileName = prot
                   Confirmar("Open")
                   t.Button1.PerformClick()
                   Assert.Equal(4, t.DataGridView1.RowCount)
                   IO.File.Delete(prot)

                   t.Command3.PerformClick()
                   Dim e = MyProject.Forms.dlgEspessura
                   Assert.True(e.Visible)
                   Assert.False(t.Visible)
                   Assert.Equal(New Double(,) {{20, 400, 800}, {800, 762, 722}, {0.2, 0.25, 0.3}, {1700, 1700, 1700}, {5, 5, 5}}, _Geral.revTemp)
                   Assert.False(e.Option2.Enabled)
                   Assert.False(e.Option3.Enabled)
                   e.Text1.Text = "25"
                   e.Command3.PerformClick()
                   Dim c = MyProject.Forms.Curvas
                   Assert.True(c.Visible)
                   Assert.False(e.Visible)
                   Assert.Equal("Board - 25.0 mm", c.Label4.Text)
                   Assert.Equal(0.025, _Geral.esp_prot)
                   Assert.False(_Geral.espCalcular)
                   Assert.Equal(271.8, Math.Round(_Curvas.temperaturaprot(_Geral.tempo_critico), 1))
                   ' A shorter run shows its own gas peak, ISO 834 at 10 minutes.
                   _Curvas.temperaturaprot(600)
                   Assert.Equal(678.4, Math.Round(_Curvas.TmaxComp, 1))
                   ' Back to the protection: the thickness, the form that went on to Curvas.
                   c.Command6.PerformClick()
                   Assert.True(e.Visible)
                   e.Hide()
               End Sub)
    End Sub

    ''' <summary>
    ''' Clicks the button of the next file dialog, which takes the file name set beforehand.
    ''' </summary>
    Private Shared Sub Confirmar(ByVal botão As String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
                                       timer.Stop()
                                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = botão).PerformClick()
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Rows of the table at the given temperatures: from 800 kg/m³ and 0.2 W/mK at 20 ºC, ρ falls
    ''' 1 kg/m³ each 10 ºC and λ rises 0.05 W/mK each 400 ºC; c = 1700 J/kgK.
    ''' </summary>
    Private Shared Sub Tabela(ByVal t As revTemperatura, ByVal ParamArray temperaturas() As String)
        t.DataGridView1.RowCount = 1
        For Each temperatura In temperaturas
            Dim v = Val(temperatura)
            t.DataGridView1.Rows.Add(temperatura, CStr(800 - Math.Max(v - 20, 0) / 10), CStr(0.2 + Math.Floor(v / 400) * 0.05), "1700")
        Next
    End Sub

    ''' <summary>
    ''' The table must go up in temperature and start at 20 ºC; otherwise Next stays on the table.
    ''' </summary>
    <Fact>
    Public Sub TemperatureTableMustAscendFrom20Degrees()
        Ui.Run(Sub()
                   If _Geral.dir_Renamed = "" Then MyProject.Forms.Splash.Show() : MyProject.Forms.Splash.Hide()
                   Dim t = MyProject.Forms.revTemperatura
                   MyProject.Forms.dlgEspessura.Hide()
                   t.Show()
                   t.TextBox1.Text = "Board"
                   For Each caso In {({"20", "800", "400"}, "Sort in ascending order!"),
                                     ({"100", "400"}, "Enter the protection material characteristics at 20ºC!")}
                       Tabela(t, caso.Item1)
                       Dim seen = Ui.AnswerModals(DialogResult.OK)
                       t.Command3.PerformClick()
                       Ui.Pump()
                       Assert.Single(seen)
                       Assert.Equal(caso.Item2, _Geral.mensagem)
                       Assert.True(t.Visible)
                       Assert.False(MyProject.Forms.dlgEspessura.Visible)
                   Next
                   t.Hide()
               End Sub)
    End Sub
End Class
