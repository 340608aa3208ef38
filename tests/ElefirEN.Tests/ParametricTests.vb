Imports System.IO
Imports Elefir_EN.My

''' <summary>
''' The parametric fire on an unprotected HE 140 B in tension (mode d, 500 kN: critical
''' temperature 591.8 ºC), exposed on four sides, from the compartment (pCompartimento, pCamadas,
''' pAberturas, pIncêndio) or from user parameters (pUtilizador), from Curvas (Option4) and Dialog5
''' to resParametrica.
''' </summary>
Public Class ParametricTests
    ''' <summary>
    ''' The default instances are the UI thread's: read them there.
    ''' </summary>
    Private Shared ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' The tension check and its exposure on to Curvas, the parametric fire chosen there, and an
    ''' empty compartment.
    ''' </summary>
    Private Shared Sub Membro()
        ' Every open form is hidden, not just the check forms, so a parametric form left by an
        ' earlier test cannot stay visible.
        For Each w In Application.OpenForms.Cast(Of Form)().ToList()
            w.Hide()
        Next
        Dim f = MemberTests.Abrir(Of calc_Tracção)(Function(m) m.RadioButton1)
        ' Mode (d) with 500 kN gives the 591.8 ºC critical temperature the results are later
        ' compared against.
        f.Option4.Checked = True
        f.TextBox1.Text = "500"
        ' Clicked directly rather than through Calcular, since this input raises no message.
        f.Command3.PerformClick()
        Ui.Pump()
        ThermalTests.ExposiçãoIH()
        ' Option4 is the parametric curve on Curvas; Curvas(...) then clicks Next from here.
        Forms.Curvas.Option4.Checked = True
        ' Fresh arrays of 7 layer and 5 opening entries, so surfaces and openings from an earlier
        ' test cannot carry over into this one.
        _Paramétricas.p_Camadas = New _Paramétricas.p_Camada(6) {}
        _Paramétricas.p_Aberturas = New _Paramétricas.pAbertura(4) {}
        With Forms.pCompartimento
            ' The count labels on pCompartimento are blanked so counts shown later come from this
            ' test's inputs.
            For Each l In { .Label18, .Label20, .Label22, .Label23, .Label24, .Label25, .Label26, .Label27, .Label28, .Label29}
                l.Text = ""
            Next
        End With
    End Sub

    ''' <summary>
    ''' Next on Curvas, Dialog5 answered: Yes for the user parameters, No for the compartment.
    ''' </summary>
    Private Shared Sub Curvas(ByVal resposta As DialogResult)
        Assert.True(Forms.Curvas.Visible)
        ' Dialog5 is modal, so its answer is registered before Next; exactly one dialog must
        ' appear.
        Dim seen = Ui.AnswerModals(resposta)
        Forms.Curvas.Command1.PerformClick()
        Ui.Pump()
        Assert.Single(seen)
    End Sub

    ''' <summary>
    ''' A 3 m high, 5 m deep, 4 m wide room of 0.2 m of concrete (b = √(2300·1.6·1000) = 1918.3),
    ''' with a 2 m by 1.5 m window on wall 1 (O = 3·√2/94 = 0.0451 m½), through the forms.
    ''' </summary>
    Private Shared Sub Compartimento(Optional ByVal janela As String = "1.5")
        Dim c = Forms.pCompartimento
        Curvas(DialogResult.No)
        Assert.True(c.Visible)
        ' Answering No leaves the user-parameter flag off.
        Assert.False(_Geral.utilizador)
        c.TextBox1.Text = "3" : c.TextBox2.Text = "5" : c.TextBox3.Text = "4"
        ' Six surfaces, indices 0 to 5, each given the same 0.2 m concrete layer.
        For s As Integer = 0 To 5
            c.ComboBox1.SelectedIndex = s
            c.Button1.PerformClick()
            Dim l = Forms.pCamadas
            Assert.True(l.Visible)
            ' Only surfaces with an index above 1 offer openings, through Button1 on pCamadas.
            Assert.Equal(s > 1, l.Button1.Visible)
            l.ComboBox1.SelectedIndex = 0
            l.TextBox1.Text = "0.2" : l.TextBox2.Text = "2300" : l.TextBox3.Text = "1.6" : l.TextBox4.Text = "1000"
            ' Surfaces other than index 2 are saved without an opening; index 2 goes on to
            ' pAberturas.
            If s <> 2 Then l.Command3.PerformClick() : Continue For
            l.Button1.PerformClick()
            Dim a = Forms.pAberturas
            Assert.Equal("Wall 1", a.Text)
            a.TextBox5.Text = "2" : a.TextBox6.Text = janela
            a.Command3.PerformClick()
            ' The one opening has been counted on the compartment form.
            Assert.Equal("1", c.Label23.Text)
        Next
        Assert.True(c.Visible)
        Assert.Equal("1", c.Label28.Text)
    End Sub

    <Fact>
    Public Sub CompartmentFireHeatsTheUnprotectedSection()
        Ui.Run(Sub()
                   Membro()
                   Compartimento()
                   Forms.pCompartimento.Command3.PerformClick()
                   Dim i = Forms.pIncêndio
                   Assert.True(i.Visible)
                   ' Floor 20 m² and total area 2·(15 + 12 + 20) = 94 m², with a 3 m² window.
                   Assert.Equal(0.0451, Math.Round(_Paramétricas.p_O, 4))
                   ' δq1 of a 20 m² floor; qf,d = 511 · 0.8 · 1.08 with every δn at 1.
                   Assert.Equal("1.08", i.TextBox14.Text)
                   i.TextBox11.Text = "511"
                   i.ComboBox2.SelectedIndex = 1
                   ' 511 · 0.8 · 1.08 = 441.5 MJ/m².
                   Assert.Equal("441.5 MJ/m²", i.Label77.Text)
                   i.CheckBox1.Checked = True
                   Assert.Equal("269.3 MJ/m²", i.Label77.Text)
                   ' Unchecked again, so the fire runs on 441.5 MJ/m².
                   i.CheckBox1.Checked = False
                   ' Calculate raises one question; No is the answer used in this run.
                   Dim seen = Ui.AnswerModals(DialogResult.No)
                   i.Command3.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Dim r = Forms.resParametrica
                   Assert.True(r.Visible)
                   Assert.Equal(1918.3, Math.Round(_Paramétricas.p_b, 1))
                   Assert.Equal("Ventilation controlled fire.", r.Label6.Text)
                   Assert.Equal("HE 140 B (unprotected)", r.Label10.Text)
                   Assert.Equal("721.8 ºC", r.Label12.Text)
                   Assert.Equal("24.98 min", r.Label14.Text)
                   Assert.Equal("694.2 ºC", r.Label13.Text)
                   Assert.Equal("30.63 min", r.Label38.Text)
                   ' The member from Membro reaches its 591.8 ºC after 19.7 minutes, ahead of the
                   ' 24.98 min shown beside 721.8 ºC.
                   Assert.Equal("The critical temperature of 591.8 °C is reached after 19.7 minutes.", r.Label9.Text)

                   ' The report: compartment, layers, openings and fire load, then the results.
                   seen = Ui.AnswerModals(DialogResult.OK)
                   ' The Customize menu item builds the report into _Geral.value; its one modal is
                   ' answered with OK.
                   r.CustomizeToolStripMenuItem.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.Contains("PARAMETRIC FIRE CURVE", _Geral.value)
                   Assert.Contains("Height, H (max. 4 m): 3 m", _Geral.value)
                   Assert.Contains("{\ul Wall 1}\tab Thickness", _Geral.value)
                   Assert.Contains("Opening 1\tab 2\tab 1.5", _Geral.value)
                   Assert.Contains("Occupancy: ", _Geral.value)
                   Assert.Contains("O = 0.0451", _Geral.value)
                   Assert.Contains("721.8 ºC", _Geral.value)

                   ' Button2 hides the results and goes back to Curvas.
                   r.Button2.PerformClick()
                   Assert.True(Forms.Curvas.Visible)
                   Assert.False(r.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' Clicks the button with this text in the next file dialog (Mono draws it as a modal form),
    ''' a second after it opens: Mono's dialog lists its folder on a thread that fails once the
    ''' dialog is gone.
    ''' </summary>
    Friend Shared Sub Clicar(ByVal texto As String)
        ' Each 100 ms tick counts a tick on which the button is found; once found on more than 10
        ' ticks, about a second, the timer stops and clicks it.
        Dim timer As New Timer With {.Interval = 100}
        Dim vezes As Integer = 0
        Dim todos As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(todos(x)))
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       Dim b = todos(f).OfType(Of Button)().FirstOrDefault(Function(x) x.Text = texto)
                                       If b IsNot Nothing Then vezes += 1
                                       If vezes > 10 Then timer.Stop() : b.PerformClick() : Exit For
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' A new file in a folder of its own, which the file dialogs list quickly.
    ''' </summary>
    Private Shared Function NovoFicheiro(ByVal nome As String) As String
        ' CreateDirectory does nothing if the folder exists, and File.Delete does not fail on a
        ' missing file, so repeated runs start without the file.
        Dim pasta = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ElefirEN.Tests.thermal")).FullName
        File.Delete(Path.Combine(pasta, nome))
        Return Path.Combine(pasta, nome)
    End Function

    <Fact>
    Public Sub UserParametersFromAFileHeatTheUnprotectedSection()
        Ui.Run(Sub()
                   Membro()
                   Curvas(DialogResult.Yes)
                   Dim u = Forms.pUtilizador
                   Assert.True(u.Visible)
                   ' Floor area 20, total area 94, b = 1918.3, O = 0.0451 and 441.5 MJ/m², the
                   ' compartment test's values.
                   Dim valores() As String = {"20", "94", "20", "1918.3", "0.0451", "441.5"}
                   Dim caixas() As TextBox = {u.TextBox1, u.TextBox2, u.TextBox3, u.TextBox4, u.TextBox5, u.TextBox6}
                   For i As Integer = 0 To 5
                       caixas(i).Text = valores(i)
                   Next
                   Dim ficheiro = NovoFicheiro("utilizador.thermal")
                   u.SaveFileDialog1.FileName = ficheiro
                   ' The clicker starts before the menu click, because the save dialog is modal
                   ' and blocks until it is closed.
                   Clicar("Save")
                   u.SaveToolStripMenuItem.PerformClick()
                   Ui.Pump()
                   ' The first line of the saved file identifies a user-defined parametric curve.
                   Assert.Equal("#parametric curve userdefined 1.0", File.ReadLines(ficheiro).First())

                   ' Back; Dialog5 opens it (no number of fires asked): Yes, the user parameters.
                   For Each c In caixas
                       c.Text = ""
                   Next
                   u.Command2.PerformClick()
                   Dim d = Forms.Dialog5
                   d.OpenFileDialog1.FileName = ficheiro
                   ' Two timers run at once: one presses "Open file..." on Dialog5, the other
                   ' "Open" in the file dialog that follows.
                   Clicar("Open file...")
                   Clicar("Open")
                   Forms.Curvas.Command1.PerformClick()
                   Ui.Pump()
                   Assert.False(d.ComboBox1.Visible)
                   Assert.True(u.Visible)
                   ' The six boxes hold the saved values again.
                   Assert.Equal(valores, caixas.Select(Function(c) c.Text).ToArray())

                   u.Command3.PerformClick()
                   Ui.Pump()
                   Dim r = Forms.resParametrica
                   Assert.True(r.Visible)
                   Assert.True(_Geral.utilizador)
                   Assert.Equal("Ventilation controlled fire.", r.Label6.Text)
                   ' 0.1 ºC below the compartment run, whose b and O these boxes hold rounded.
                   Assert.Equal("721.7 ºC", r.Label12.Text)
                   Assert.Equal("694.1 ºC", r.Label13.Text)

                   r.Button1.PerformClick()
                   Assert.True(Forms.Gráfico.Visible)

                   ' A fuel controlled fire (qt,d = 42.6 MJ/m²): its k of A.2 leaves the shared one.
                   _Geral.k = 0.5
                   Forms.Gráfico.Hide()
                   u.Show()
                   ' b = 1000, O = 0.1 and 200 MJ/m² give a fuel-controlled fire.
                   u.TextBox4.Text = "1000" : u.TextBox5.Text = "0.1" : u.TextBox6.Text = "200"
                   Dim seen = Ui.AnswerModals(DialogResult.No)
                   u.Command3.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.Equal("Fuel controlled fire.", r.Label6.Text)
                   Assert.Equal(0.5, _Geral.k)
               End Sub)
    End Sub

    <Fact>
    Public Sub CompartmentFileRoundTrip()
        Ui.Run(Sub()
                   Membro()
                   Compartimento()
                   Dim c = Forms.pCompartimento
                   c.Command3.PerformClick()
                   Dim i = Forms.pIncêndio
                   ' Fire load 600 and a typed "18" in ComboBox2, so the round trip also covers a
                   ' value that is not a list item.
                   i.TextBox11.Text = "600"
                   i.ComboBox2.Text = "18"
                   Dim ficheiro = NovoFicheiro("compartimento.thermal")
                   ' The save goes through pCompartimento's dialog, though it is started from
                   ' pIncêndio's menu.
                   c.SaveFileDialog1.FileName = ficheiro
                   Clicar("Save")
                   i.SaveToolStripMenuItem.PerformClick()
                   Ui.Pump()
                   ' After a save the unsaved-changes flag is off.
                   Assert.False(_Paramétricas.p_SaveAsCurva_Changes)

                   ' Membro resets the layer and opening arrays and the count labels, so
                   ' everything asserted after Open comes from the file.
                   Membro()
                   Curvas(DialogResult.No)
                   c.TextBox1.Text = "" : i.TextBox11.Text = ""
                   Assert.True(c.Open(ficheiro))
                   Assert.Equal("3", c.TextBox1.Text)
                   Assert.Equal("1", c.Label22.Text)
                   Assert.Equal("1", c.Label23.Text)
                   ' The last of the seven layer entries was filled from the file.
                   Assert.Equal("Normal weight concrete", _Paramétricas.p_Camadas(6).Material1)
                   Assert.Equal(2300, _Paramétricas.p_Camadas(6).Densidade1)
                   ' The opening's 1.5 from pAberturas is back in entry 1.
                   Assert.Equal(1.5, _Paramétricas.p_Aberturas(1).b1)
                   Assert.Equal("600", i.TextBox11.Text)
                   Assert.Equal("18", i.ComboBox2.Text)

                   ' The layers come back in pCamadas.
                   c.ComboBox1.SelectedIndex = 5
                   c.Button1.PerformClick()
                   Assert.Equal("0.2", Forms.pCamadas.TextBox1.Text)
                   Assert.False(Forms.pCamadas.CheckBox1.Checked)
                   Forms.pCamadas.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub CompartmentChecksLayersOpeningFactorAndFloorArea()
        Ui.Run(Sub()
                   Membro()
                   Curvas(DialogResult.No)
                   Dim c = Forms.pCompartimento
                   c.TextBox1.Text = "3" : c.TextBox2.Text = "5" : c.TextBox3.Text = "4"
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   ' Dimensions without any layer are refused before the fire form opens.
                   c.Command3.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.Equal("Please define floor layers", _Geral.mensagem)

                   ' A layer needs its thickness.
                   c.Button1.PerformClick()
                   Forms.pCamadas.ComboBox1.SelectedIndex = 0
                   seen = Ui.AnswerModals(DialogResult.OK)
                   Forms.pCamadas.Command3.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.StartsWith("Please define the material, thickness", _Geral.mensagem)
                   Assert.True(Forms.pCamadas.Visible)
                   ' Cancel on the layer form, then back to Curvas, where Compartimento starts
                   ' again.
                   Forms.pCamadas.Command2.PerformClick()
                   c.Command2.PerformClick()

                   ' A 2 m by 0.2 m window: O = 0.4·√2/94 = 0.0060 m½.
                   Compartimento("0.2")
                   seen = Ui.AnswerModals(DialogResult.OK)
                   c.Command3.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.Contains("Opening factor (O = 0.0060 m½)", _Geral.mensagem)
                   ' After the opening-factor message the fire form is not opened.
                   Assert.False(Forms.pIncêndio.Visible)

                   ' Over 500 m² of floor Dialog1 asks; Cancel clears the box.
                   seen = Ui.AnswerModals(DialogResult.Cancel)
                   ' The change alone, with no click, raises Dialog1: 200 m × the 4 m already
                   ' entered gives 800 m².
                   c.TextBox2.Text = "200"
                   Ui.Pump()
                   Assert.Single(seen)
                   ' seen holds the text of each modal answered, here the one that names the 500
                   ' m² limit.
                   Assert.Contains("500 m²", seen(0))
                   Assert.Equal("", c.TextBox2.Text)

                   ' User parameters: O within 0.02 to 0.20.
                   c.Command2.PerformClick()
                   Curvas(DialogResult.Yes)
                   Dim u = Forms.pUtilizador
                   For Each caixa In {u.TextBox1, u.TextBox2, u.TextBox3, u.TextBox4, u.TextBox6}
                       caixa.Text = "1"
                   Next
                   ' 0.25 is above the 0.20 upper limit.
                   u.TextBox5.Text = "0.25"
                   seen = Ui.AnswerModals(DialogResult.OK)
                   u.Command3.PerformClick()
                   Ui.Pump()
                   Assert.Single(seen)
                   Assert.StartsWith("Opening factor not allowed", _Geral.mensagem)
               End Sub)
    End Sub
End Class
