Imports Elefir_EN.My

''' <summary>
''' The temperature graph (Gráfico) and the report (Resultados_FO).
''' </summary>
Public Class ResultsTests
    Implements IDisposable

    ''' <summary>
    ''' After each test, Restart, as the other test classes expect the program.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() _Geral.reiniciarTUDO())
    End Sub

    ''' <summary>
    ''' Runs act on the first visible form of type T once a modal loop shows it, then closes it;
    ''' the function returned gives what act threw.
    ''' </summary>
    Private Shared Function WhenShown(Of T As Form)(ByVal act As Action(Of T)) As Func(Of Exception)
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   Try
                                       act(f)
                                   Catch ex As Exception
                                       failure = ex
                                   Finally
                                       f.Close()
                                   End Try
                               End Sub
        timer.Start()
        Return Function() failure
    End Function

    ''' <summary>
    ''' A 30-minute ISO 834 heating run of an unprotected HE 140 B exposed on four sides.
    ''' </summary>
    Private Shared Sub HeatingRun()
        MyProject.Forms.Splash.Show()
        opção7_1 = False : opção8_1 = False : Navigation.HasLocalizedFire = False
        perfil = "HE" : calcperf("HE 140 B")
        MyProject.Forms.cExposiçãoIH.Option1.Checked = True
        MyProject.Forms.Curvas.Option1.Checked = True
        alfaconv = 25
        temperaturasprot(30 * 60)
    End Sub

    <Fact>
    Public Sub GraphOfAHeatingRunShowsItsCurvesAndCopiesTheirData()
        Ui.Run(Sub()
                   HeatingRun()
                   Dim g = MyProject.Forms.Gráfico
                   g.Show()
                   Dim names = Function() g.AxMSChart1.Series.Select(Function(s) s.Name)
                   Assert.Equal({"Compartment", "Steel"}, names())
                   Assert.Equal(151, g.AxMSChart1.Series(1).Points.Count)
                   Assert.Equal(y_aço(1800), g.AxMSChart1.Series(1).Points.Last().YValues(0))
                   Assert.Contains("Compartment: 841.8 ºC at 30 min / Steel: " & Math.Round(TmaxAço) & " ºC", g.Label1.Text)

                   g.EditToolStripMenuItem.DropDownItems(0).PerformClick()
                   Assert.Equal({"Compartment"}, names())

                   g.CopiarToolStripMenuItem.PerformClick()
                   Dim rows = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None)
                   Assert.Equal(vbTab & "Compartment" & vbTab & "Compartment", rows(0))
                   Assert.Equal("R151" & vbTab & "30.0" & vbTab & "841.796", rows(151))
                   g.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportOfABendingCheckIsEditedSavedAndPrintedToPdf()
        Ui.Run(Sub()
                   MyProject.Forms.Splash.Show()
                   _Geral.reiniciarTUDO()
                   Dim menu = MyProject.Forms.MenuInicial
                   menu.Show()
                   menu.TextBox2.Text = "Beam B1"
                   menu.RadioButton4.Checked = True
                   MyProject.Forms.dlgFlexãoVCTipoAnálise_semtransverso.RadioButton1.Checked = True
                   Ui.AnswerModals(DialogResult.OK)
                   menu.Command2.PerformClick()
                   Dim c = MyProject.Forms.calc_Flexão
                   c.Combo1.SelectedIndex = 1 : c.Combo2.SelectedIndex = c.Combo2.FindString("HE 140 B") : c.Combo3.SelectedItem = "S275"
                   c.optMajorAxis.Checked = True
                   c.optFireResistanceFunctionLoads.Checked = True : c.TextBox4.Text = "20"
                   c.Button2.PerformClick()
                   MyProject.Forms.k1k2.ValorK1_1.Checked = True
                   MyProject.Forms.k1k2.OK_Button.PerformClick()
                   c.Command3.PerformClick()
                   Assert.True(MyProject.Forms.cExposiçãoIH.Visible)
                   HeatingRun()
                   MyProject.Forms.Gráfico.Show()

                   Dim saved As String = IO.Path.GetTempFileName() & ".rtf"
                   Dim pdfs As IO.DirectoryInfo = IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/PDF")
                   Dim started As Date = Now
                   Dim failure = WhenShown(Of Resultados_FO)(Sub(f)
                                                                 Assert.Contains("\pict", value)
                                                                 Assert.Contains("HE 140 B", f.RichTextBox1.Text)
                                                                 Assert.Contains("Steel: 789.6 ºC", f.RichTextBox1.Text)
                                                                 f.Button3.PerformClick()
                                                                 Assert.True(f.RichTextBox1.Visible)
                                                                 f.RichTextBox1.AppendText(vbLf & "Checked: área OK")
                                                                 f.SaveFileDialog1.FileName = saved
                                                                 Ui.AnswerModals(DialogResult.OK)
                                                                 f.butSave.PerformClick()
                                                                 f.Button3.PerformClick()
                                                                 Ui.AnswerModals(DialogResult.OK)
                                                                 f.btnPrint.PerformClick()
                                                             End Sub)
                   MyProject.Forms.Gráfico.Button1.PerformClick()
                   If failure() IsNot Nothing Then Throw failure()
                   MyProject.Forms.Gráfico.Hide()
                   MyProject.Forms.cExposiçãoIH.Hide()

                   Dim rtf As String = IO.File.ReadAllText(saved)
                   Assert.Contains("Project name: Beam B1", rtf)
                   Assert.Contains("checked: \'e1rea ok", rtf.ToLower())
                   ' The PDF printer writes ~/PDF/<title>.pdf a little after the job is sent.
                   Dim text As String = ""
                   For i As Integer = 1 To 150
                       Threading.Thread.Sleep(200)
                       Dim pdf = pdfs.GetFiles("*.pdf").FirstOrDefault(Function(x) x.LastWriteTime >= started)
                       If pdf Is Nothing Then Continue For
                       text = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
                       If text.Contains("Page 2") Then Exit For
                   Next
                   For Each key In {"ELEFIR-EN REPORT", "Project name: Beam B1", "HE 140 B", "= 20 kNm", "Steel: 789.6 ºC", "Checked: área OK", "Demonstration version", "Page 2"}
                       Assert.Contains(key, text)
                   Next
               End Sub)
    End Sub
End Class
