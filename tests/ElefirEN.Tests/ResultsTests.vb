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
        ' xUnit builds a new instance of the class for each test and disposes it afterwards, so
        ' reiniciarTUDO runs after every test here, pass or fail.
        Ui.Run(Sub() _Geral.reiniciarTUDO())
    End Sub

    ''' <summary>
    ''' A 30-minute ISO 834 heating run of an unprotected HE 140 B exposed on four sides.
    ''' </summary>
    Private Shared Sub HeatingRun()
        ' Splash is shown and hidden only while dir_Renamed is still empty, as on a fresh start.
        If _Geral.dir_Renamed = "" Then MyProject.Forms.Splash.Show() : MyProject.Forms.Splash.Hide()
        ' These options and the localized fire are cleared so that the run below uses the nominal
        ' curve chosen on Curvas.
        opção7_1 = False : opção8_1 = False : Navigation.HasLocalizedFire = False
        ' calcperf loads the HE 140 B dimensions into the section globals that the heating routine
        ' reads.
        perfil = "HE" : calcperf("HE 140 B")
        ' Option1 is exposure on four sides, and Curvas' Option1 is the ISO 834 curve.
        MyProject.Forms.cExposiçãoIH.Option1.Checked = True
        MyProject.Forms.Curvas.Option1.Checked = True
        ' 25 W/m²K is the convective coefficient used with the standard fire curve.
        alfaconv = 25
        ' The duration is in seconds: 30 × 60 = 1800.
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
                   ' The 151 points run from the start to 1800 s, so the last point must equal
                   ' y_aço(1800).
                   Assert.Equal(151, g.AxMSChart1.Series(1).Points.Count)
                   Assert.Equal(y_aço(1800), g.AxMSChart1.Series(1).Points.Last().YValues(0))
                   ' The gas value follows ISO 834, 20 + 345·log10(8·30 + 1) = 20 + 345 × 2.382 ≈
                   ' 841.8 ºC.
                   Assert.Contains("Compartment: 841.8 ºC at 30 min / Steel: " & Math.Round(TmaxAço) & " ºC", g.Label1.Text)

                   ' The first Edit item removes the Steel series, so only Compartment remains.
                   g.EditToolStripMenuItem.DropDownItems(0).PerformClick()
                   Assert.Equal({"Compartment"}, names())

                   ' A right click on the chart opens the copy menu.
                   GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g.AxMSChart1, {New MouseEventArgs(MouseButtons.Right, 1, 10, 10, 0)})
                   Assert.True(g.ContextMenuStrip1.Visible)
                   g.ContextMenuStrip1.Close()
                   g.CopiarToolStripMenuItem.PerformClick()
                   Dim rows = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None)
                   ' The copied text has a tab-separated header row, so rows(151) is the 151st
                   ' point: its time in minutes, then the gas temperature to three decimals.
                   Assert.Equal(vbTab & "Compartment" & vbTab & "Compartment", rows(0))
                   Assert.Equal("R151" & vbTab & "30.0" & vbTab & "841.796", rows(151))
                   g.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportOfABendingCheckIsEditedSavedAndPrintedToPdf()
        Ui.Run(Sub()
                   ' Fire resistance time of HE 140 B for 20 kNm: θcr, then the exposure form.
                   Dim c = BendingTests.AbrirFlexão()
                   ' The project name typed here must appear in the saved report.
                   MyProject.Forms.MenuInicial.TextBox2.Text = "Beam B1"
                   c.optMajorAxis.Checked = True
                   c.optFireResistanceFunctionLoads.Checked = True : c.TextBox4.Text = "20"
                   BendingTests.DefinirK(c, MyProject.Forms.k1k2.ValorK1_1)
                   ' Command3 computes θcr for 20 kNm and opens the exposure form. HeatingRun then
                   ' provides the temperatures that the graph and the report show.
                   c.Command3.PerformClick()
                   Assert.True(MyProject.Forms.cExposiçãoIH.Visible)
                   HeatingRun()
                   MyProject.Forms.Gráfico.Show()

                   ' The file is deleted first, so the text read back must come from this run's
                   ' save.
                   Dim saved As String = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "ElefirEN.Tests.report")).FullName, "report.rtf")
                   IO.File.Delete(saved)
                   Dim pdfs As IO.DirectoryInfo = IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/PDF")
                   ' Only PDFs written after this moment count. Older files in the folder are
                   ' ignored.
                   Dim started As Date = Now
                   ' Drive opens the report with Gráfico's Button1 and runs the steps below on it.
                   ShellTests.Drive(Of Resultados_FO)(AddressOf MyProject.Forms.Gráfico.Button1.PerformClick,
                                                      Sub(f)
                                                          Assert.Contains("\pict", value)
                                                          Assert.Contains("HE 140 B", f.RichTextBox1.Text)
                                                          Assert.Contains("Steel: 789.6 ºC", f.RichTextBox1.Text)
                                                          f.Button3.PerformClick()
                                                          Assert.True(f.RichTextBox1.Visible)
                                                          f.RichTextBox1.AppendText(vbLf & "Checked: área OK")
                                                          f.SaveFileDialog1.FileName = saved
                                                          ' This arranges the click on the file dialog's Save
                                                          ' button, which butSave opens next with the name set
                                                          ' above.
                                                          ParametricTests.Clicar("Save")
                                                          f.butSave.PerformClick()
                                                          ' Save, then Cancel: the file stays as saved.
                                                          f.RichTextBox1.AppendText(vbLf & "Not saved")
                                                          ' The next save dialog is answered with Cancel, so
                                                          ' "Not saved" must not reach the file.
                                                          Ui.AnswerModals(DialogResult.Cancel)
                                                          f.butSave.PerformClick()
                                                          f.Button3.PerformClick()
                                                          ' OK answers the print dialog that btnPrint opens.
                                                          Ui.AnswerModals(DialogResult.OK)
                                                          f.btnPrint.PerformClick()
                                                          f.Button2.PerformClick()
                                                      End Sub)
                   MyProject.Forms.Gráfico.Hide()
                   MyProject.Forms.cExposiçãoIH.Hide()

                   Dim rtf As String = IO.File.ReadAllText(saved)
                   Assert.Contains("Project name: Beam B1", rtf)
                   ' RTF writes á as the hex escape \'e1, and lowercasing makes the match ignore
                   ' case.
                   Assert.Contains("checked: \'e1rea ok", rtf.ToLower())
                   Assert.DoesNotContain("Not saved", rtf)
                   ' The PDF printer writes ~/PDF/<title>.pdf a little after the job is sent.
                   Dim text As String = ""
                   ' The loop polls for up to 150 × 200 ms = 30 s.
                   For i As Integer = 1 To 150
                       Threading.Thread.Sleep(200)
                       Dim pdf = pdfs.GetFiles("*.pdf").FirstOrDefault(Function(x) x.LastWriteTime >= started)
                       If pdf Is Nothing Then Continue For
                       text = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
                       ' The loop retries until the text holds the line added in the editor, which
                       ' marks this run's report.
                       If text.Contains("Checked: área OK") Then Exit For
                   Next
                   ' Each key is checked in turn: the title, the project, the section, the load,
                   ' the result, the added line, the version notice and the page footer.
                   For Each key In {"ELEFIR-EN REPORT", "Project name: Beam B1", "HE 140 B", "= 20 kNm", "Steel: 789.6 ºC", "Checked: área OK", "Demonstration version", "Page 1"}
                       Assert.Contains(key, text)
                   Next
               End Sub)
    End Sub
End Class
