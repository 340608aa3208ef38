Imports Elefir_EN.My

''' <summary>
''' The temperature graph (Gráfico) and the report (Resultados_FO).
''' </summary>
Public Class ResultsTests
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
        opção7_1 = False : opção8_1 = False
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
End Class
