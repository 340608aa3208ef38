''' <summary>
''' Shows fire results on a chart: compartment or flame temperature, optionally with steel
''' temperature, and, when Curvas.Option6 is checked, flame height, heat release rate, fire area and
''' fire diameter for each flame. Each view fetches a 2-D array from a graph_ function and turns
''' each pair of columns into a chart series. It then calls FormatarGrafico, which styles the series
''' and fits both axes through AjustarEixo, and writes the maxima to Label1. Becoming visible
''' rebuilds the temperature view and the Edit menu, whose items are created at run time by
''' addMenuItems or reverteMenuItems and wired with AddHandler. Views share module-level state such
''' as TmaxComp, temperatura_critica, fl_CurSeparated and vaiSair: flame views set fl_CurSeparated
''' before drawing, and vaiSair suppresses the rebuild while the form is only hidden for a dialog.
''' </summary>
Public Class Gráfico

    ''' <summary>
    ''' Returns to Curvas after clearing the maxima that size the temperature axis. The critical
    ''' time and temperature are zeroed only when calctempo or calctemp are set; otherwise their
    ''' values carry over.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        showGraph = False
        If calctempo Then tempo_critico = 0
        If calctemp Then temperatura_critica = 0
        ' These are zeroed because CompartimentoAço_Click and Gráfico_VisibleChanged take the Y
        ' axis maximum from TmaxComp and print both maxima on Label1, so stale values would widen
        ' the next chart.
        TmaxAço = 0
        TmaxComp = 0
        Me.Visible = False
        Curvas.BringToFront()
        Curvas.Show()
    End Sub

    ''' <summary>
    ''' Asks for confirmation in the saved UI language, then resets through reiniciarTUDO and
    ''' returns to MenuInicial. mensagem and titulo are shared fields set only for "pt" and "en", so
    ''' any other preference shows whatever text they last held.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim rresult As Windows.Forms.DialogResult
        If My.Settings.UserLanguagePreference() = "pt" Then
            mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            titulo = "Aviso"
        End If
        If My.Settings.UserLanguagePreference() = "en" Then
            mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            titulo = "Warning"
        End If
        Dialog4.Label1.Text = mensagem
        Dialog4.Text = titulo
        rresult = Dialog4.ShowDialog()

        ' Only an explicit No result aborts; any other result from Dialog4 goes on to the reset.
        If rresult = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        reiniciarTUDO()
        MenuInicial.Show()
        MenuInicial.BringToFront()
        Me.Visible = False
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' vaiSair stays True while the form is hidden and shown again, so Gráfico_VisibleChanged
        ' skips its rebuild and the view the user had open, for example a flame view, survives the
        ' dialog.
        vaiSair = True

        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.BringToFront()
        Me.Focus()

        vaiSair = False
    End Sub

    ''' <summary>
    ''' Draws only the temperature curves from graph_Compartimento. It handles UndoToolStripMenuItem
    ''' and is also attached at run time to the first Edit-menu entry. The Y maximum is not preset
    ''' here, so it comes from the fit in FormatarGrafico, or stays at its last value when no step
    ''' fits.
    ''' </summary>
    Private Sub Compartimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If My.Settings.UserLanguagePreference() = "en" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Temperature [" + ChrW(186) + "C]"
        End If
        If My.Settings.UserLanguagePreference() = "pt" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Temperatura [" + ChrW(186) + "C]"
        End If
        Dim tamanho As Object
        tamanho = graph_Compartimento()
        AxMSChart1.Series.Clear()

        ' VariableCount lets the chart choose the Y label spacing itself until AjustarEixo fixes a
        ' step.
        AxMSChart1.ChartAreas.Item(0).AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        AxMSChart1.ChartAreas.Item(0).AxisY.MinorTickMark.Interval = 10
        AxMSChart1.ChartAreas.Item(0).AxisY.MinorTickMark.Enabled = False
        AxMSChart1.ChartAreas.Item(0).AxisY.MinorGrid.Interval = 10

        Dim serie As String
        Dim T1, T2, max_T1, max_T2 As Double
        max_T2 = 0
        max_T1 = 0

        ' Array layout: in each even column j, row 0 holds the series name, and rows 1 to the
        ' upper bound hold x in column j and y in column j+1. Step 2 walks the column pairs, so an
        ' array whose second upper bound is 3 yields two series.
        For j = 0 To tamanho.GetUpperBound(1) Step 2
            serie = tamanho(0, j)
            ' SeriesCollection.Add throws when a series of that name already exists, so the catch
            ' drops the old series and adds an empty one. The newest data for a name therefore
            ' replaces any earlier series of the same name; the other views use the same pattern.
            Try
                AxMSChart1.Series.Add(serie)
            Catch ex As Exception
                AxMSChart1.Series.Remove(AxMSChart1.Series(serie))
                AxMSChart1.Series.Add(serie)
            End Try
            For i = 1 To tamanho.getupperbound(0)
                T1 = tamanho(i, j)
                T2 = tamanho(i, j + 1)
                max_T2 = Math.Max(max_T2, T2)
                max_T1 = Math.Max(max_T1, T1)
                AxMSChart1.Series(serie).Points.AddXY(tamanho(i, j), New Object() {tamanho(i, j + 1)})
            Next
        Next

        ' FormatarGrafico must run after all points are added, because its axis fit scans the
        ' points currently held by every series.
        FormatarGrafico()
        ' If the preference is neither "en" nor "pt", Label1 and the axis title keep their
        ' previous text.
        If My.Settings.UserLanguagePreference() = "en" Then
            If Not Navigation.HasLocalizedFire Then
                Label1.Text = "[Maximum temperature] Compartment: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
            Else
                Label1.Text = "[Maximum temperature] Flame: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
            End If
            Label1.Text += " at " + CStr(FormatarNum(tempoMaxComp, 2)) + " min"
        End If

        If My.Settings.UserLanguagePreference() = "pt" Then
            If Not Navigation.HasLocalizedFire Then
                Label1.Text = "[Temperatura m" + ChrW(225) + "xima] Compartimento: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
            Else
                Label1.Text = "[Temperatura m" + ChrW(225) + "xima] Chama: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
            End If

            Label1.Text += " aos " + CStr(FormatarNum(tempoMaxComp, 2)) + " min"
        End If
    End Sub

    ''' <summary>
    ''' Draws the compartment or flame temperature together with the steel temperature from
    ''' graph_CompartimentoAço, and adds the steel maximum and its time to the label. The Edit entry
    ''' that calls it is disabled when opção7_1 or opção8_1 is set.
    ''' </summary>
    Private Sub CompartimentoAço_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        Dim tamanho As Object
        tamanho = graph_CompartimentoAço()
        AxMSChart1.Series.Clear()
        Dim serie As String
        If My.Settings.UserLanguagePreference() = "en" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Temperature [ºC]"
        End If
        If My.Settings.UserLanguagePreference() = "pt" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Temperatura [ºC]"
        End If


        For j = 0 To tamanho.GetUpperBound(1) Step 2
            serie = tamanho(0, j)
            Try
                AxMSChart1.Series.Add(serie)
            Catch ex As Exception
                AxMSChart1.Series.Remove(AxMSChart1.Series(serie))
                AxMSChart1.Series.Add(serie)
            End Try
            For i = 1 To tamanho.getupperbound(0)
                AxMSChart1.Series.Item(serie).Points.AddXY(tamanho(i, j), New Object() {tamanho(i, j + 1)})
            Next
        Next

        Dim max As Double
        max = Math.Max(TmaxComp, temperatura_critica)
        ' Rounds the larger of TmaxComp and temperatura_critica to hundreds and adds 100. For
        ' example, 843 gives Round(8.43) = 8, so the maximum is 900 and the grid interval is 9.
        ' Math.Round rounds halves to even, so 850 gives 900 but 950 gives 1100. FormatarGrafico
        ' may replace both values when one of its steps fits.
        AxMSChart1.ChartAreas.Item(0).AxisY.Maximum = Math.Round(max / 100, 0) * 100 + 100
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = AxMSChart1.ChartAreas.Item(0).AxisY.Maximum / 100

        FormatarGrafico()
        If My.Settings.UserLanguagePreference() = "en" Then
            If Not Navigation.HasLocalizedFire Then
                Label1.Text = "[Maximum temperature] Compartment: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
            Else
                Label1.Text = "[Maximum temperature] Flame: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
            End If
            Label1.Text += " at " + CStr(Math.Round(tempoMaxComp, 2)) + " min"
            ' The steel maximum is rounded to whole degrees, while the compartment value goes
            ' through FormatarNum.
            Label1.Text += " / Steel: " + CStr(Math.Round(TmaxAço)) + " " + ChrW(186) + "C"
            Label1.Text += " at " + CStr(Math.Round(tempoMaxAço, 2)) + " min"
        End If

        If My.Settings.UserLanguagePreference() = "pt" Then
            If Not Navigation.HasLocalizedFire Then
                Label1.Text = "[Temperatura m" + ChrW(225) + "xima] Compartimento: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
            Else
                Label1.Text = "[Temperatura m" + ChrW(225) + "xima] Chama: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
            End If

            Label1.Text += " aos " + CStr(Math.Round(tempoMaxComp, 2)) + " min"
            Label1.Text += " / A" + ChrW(231) + "o: " + CStr(Math.Round(TmaxAço)) + " " + ChrW(186) + "C"
            Label1.Text += " aos " + CStr(Math.Round(tempoMaxAço, 2)) + " min"
        End If
    End Sub

    ''' <summary>
    ''' Closing is cancelled as cancelarFecho says, so any other close never disposes this form.
    ''' For a user close the form is shown and brought to the front before sair runs. For any other
    ''' cancelled close it is only brought back.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = cancelarFecho(e)

        If e.CloseReason = CloseReason.UserClosing Then
            Me.Show()
            Me.BringToFront()
            Me.Focus()
            ' sair runs for every user close, after the form has been shown and brought to the
            ' front, whatever cancelarFecho returned.
            sair()
        ElseIf Not e.Cancel Then
            Exit Sub
        Else
            Me.Show()
            Me.BringToFront()
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Applies fixed styling to the chart area, the legend and every series, then fits both axes to
    ''' the largest X and Y found over all points. Limits set by the caller before this call survive
    ''' only when no step in the AjustarEixo chains fits.
    ''' </summary>
    Sub FormatarGrafico()
        ' MAJOR: linhas horizontais da grelha
        AxMSChart1.ChartAreas.Item(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        AxMSChart1.ChartAreas.Item(0).AxisX.MajorGrid.LineColor = Color.LightGray
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.LineColor = Color.LightGray

        ' Area do grafico rectangularo
        AxMSChart1.ChartAreas.Item(0).BorderWidth = 1
        AxMSChart1.ChartAreas.Item(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        AxMSChart1.ChartAreas.Item(0).BorderColor = Color.Black

        'Y AXIS'
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.LineColor = Color.LightGray
        ' The grid copies the axis label step as it is at this moment, so it follows whatever step
        ' an earlier fit left on the axis.
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = AxMSChart1.ChartAreas.Item(0).AxisY.Interval

        'X AXIS - mudar interval
        AxMSChart1.ChartAreas.Item(0).AxisX.Minimum = 0

        'Legenda
        AxMSChart1.Legends.Item(0).TextWrapThreshold = 25
        AxMSChart1.Legends.Item(0).MaximumAutoSize = 50
        AxMSChart1.Legends.Item(0).Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
        AxMSChart1.Legends.Item(0).Alignment = StringAlignment.Center

        If My.Settings.UserLanguagePreference() = "en" Then
            AxMSChart1.ChartAreas.Item(0).AxisX.Title = "Time [min]"
        Else
            AxMSChart1.ChartAreas.Item(0).AxisX.Title = "Tempo [min]"
        End If
        Dim nserie As Integer = 0
        ' Colours are assigned by position: the first fourteen series (nserie 0 to 13) get fixed
        ' colours, and a fifteenth or later series keeps the colour it already had. All series
        ' become 2-pixel lines without markers.
        For Each sr As DataVisualization.Charting.Series In AxMSChart1.Series
            ' Formatar series
            If nserie = 0 Then sr.Color = Color.FromArgb(&H0, &HC0, &H0)

            If nserie = 1 Then sr.Color = Color.FromArgb(&HC0, &H0, &H0)
            If nserie = 2 Then sr.Color = Color.FromArgb(&H0, &H0, &HC0)
            If nserie = 3 Then sr.Color = Color.FromArgb(&HC0, &HC0, &H0)
            If nserie = 4 Then sr.Color = Color.FromArgb(&H0, &HC0, &HC0)
            If nserie = 5 Then sr.Color = Color.FromArgb(&HC0, &H0, &HC0)
            If nserie = 6 Then sr.Color = Color.FromArgb(&HC0, &HC0, &HC0)
            If nserie = 7 Then sr.Color = Color.FromArgb(&H0, &HFF, &H0)

            If nserie = 8 Then sr.Color = Color.FromArgb(&HFF, &H0, &H0)
            If nserie = 9 Then sr.Color = Color.FromArgb(&H0, &H0, &HFF)
            If nserie = 10 Then sr.Color = Color.FromArgb(&HFF, &HFF, &H0)
            If nserie = 11 Then sr.Color = Color.FromArgb(&H0, &HFF, &HFF)
            If nserie = 12 Then sr.Color = Color.FromArgb(&HFF, &H0, &HFF)
            If nserie = 13 Then sr.Color = Color.FromArgb(&H0, &H0, &H0)

            nserie += 1
            sr.ChartType = DataVisualization.Charting.SeriesChartType.Line
            sr.BorderWidth = 2
            sr.MarkerSize = 2
            sr.MarkerStyle = DataVisualization.Charting.MarkerStyle.None
        Next

        'Ajustar eixos
        Dim tMaxX, tMaxY As Double
        ' Both maxima start at 0, so with no points, or with only negative values, they stay 0. No
        ' step then fits, and the axes keep what the caller set.
        tMaxY = 0
        tMaxX = 0
        For Each sr As DataVisualization.Charting.Series In AxMSChart1.Series
            For Each dp As DataVisualization.Charting.DataPoint In sr.Points
                tMaxX = Math.Max(tMaxX, dp.XValue)
                tMaxY = Math.Max(tMaxY, dp.YValues(0))
            Next
        Next

        ' The X chain tries steps from 1000 down to 0.1 and stops at the first whose count
        ' Int(max/step) lies within its bounds, mostly 5 to 10. For tMaxX = 120, steps 1000, 500,
        ' 200 and 100 give counts 0, 0, 0 and 1. Step 50 gives 2, below its minimum of 4. Step 20
        ' gives 6, so the axis runs from 0 to 120 in steps of 20. A tMaxX of 11000 or more fits no
        ' step and the X axis keeps its range.
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 1000, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 500, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 200, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 100, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 50, 4, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 20, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 10, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 5, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 2, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 1, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 0.5, 5, 10) = True Then
        ElseIf AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisX, tMaxX, 0.1, 1, 10) = True Then
        End If


        ' The Y chain passes YMais1 = True, so the axis always ends one step above the data. For
        ' tMaxY = 843, steps 1000, 500 and 200 give counts 0, 1 and 4 and fail. Step 100 gives 8
        ' and fits, so the axis runs from 0 to 900. Each Exit Sub ends the search at the first
        ' fit, and a tMaxY of 16000 or more fits nothing.
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 1000, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 500, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 200, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 100, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 50, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 20, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 10, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 5, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 2, 5, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 1, 5, 15, True) = True Then
            Exit Sub
        End If
        ' Values from 1 up to 5 land on the 0.5 step, because its minimum count is only 2. For
        ' example, 3.2 gives a count of 6 and a maximum of 0.5 × 7 = 3.5. Values from 0.1 up to 1
        ' land on the 0.1 step, and anything under 0.1 fits nothing.
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 0.5, 2, 15, True) = True Then
            Exit Sub
        End If
        If AjustarEixo(AxMSChart1.ChartAreas.Item(0).AxisY, tMaxY, 0.1, 1, 15, True) = True Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Sets the axis and returns True only when Int(Maximo/Intervalo) lies between NumMinimo and
    ''' NumeroMaximo inclusive. Otherwise it leaves the axis untouched and returns False, and the
    ''' callers then try the next step. On a fit the label step, the grid step and a minimum of 0
    ''' are all set.
    ''' </summary>
    Private Function AjustarEixo(ByRef Eixo As DataVisualization.Charting.Axis, ByVal Maximo As Double, ByVal Intervalo As Double, ByVal NumMinimo As Double, ByVal NumeroMaximo As Double, Optional ByVal YMais1 As Boolean = False) As Boolean
        Dim testin As Double
        testin = Int(Maximo / Intervalo)
        If Int(Maximo / Intervalo) >= NumMinimo And Int(Maximo / Intervalo) <= NumeroMaximo Then
            Eixo.MajorGrid.Interval = Intervalo
            Eixo.Interval = Intervalo
            Eixo.Minimum = 0
            ' When the maximum is an exact multiple of the step and YMais1 is False, the axis ends
            ' at the data maximum; in every other case it ends at the next multiple above. For
            ' example, X = 130 with step 20 ends at 20 × (6 + 1) = 140, X = 120 ends at 120, and a
            ' Y of 120 would end at 140.
            If Math.IEEERemainder(Maximo, Intervalo) = 0 And YMais1 = False Then
                Eixo.Maximum = Maximo
            Else
                Eixo.Maximum = Intervalo * (Int(Maximo / Intervalo) + 1)
            End If
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Hides the form while relatorio runs. This handler does not set vaiSair, so unless vaiSair is
    ''' already True, the Me.Show below fires Gráfico_VisibleChanged. The chart then returns to the
    ''' temperature view with a rebuilt Edit menu.
    ''' </summary>
    Private Sub RelatórioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teaseMenuItem.Click
        Me.Hide()
        relatorio()
        Me.Show()
        Me.BringToFront()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the default view each time the form becomes visible while vaiSair is False; hiding
    ''' also fires this event, but Visible is then False and nothing happens. opção7_1 or opção8_1
    ''' selects temperature-only data; otherwise the steel curves are included and the label adds
    ''' the steel maximum. Finally the Edit menu is rebuilt, with flame entries only when
    ''' Curvas.Option6 is checked.
    ''' </summary>
    Private Sub Gráfico_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True And vaiSair = False Then
            If My.Settings.UserLanguagePreference() = "en" Then
                AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Temperature [" + ChrW(186) + "C]"
            End If
            If My.Settings.UserLanguagePreference() = "pt" Then
                AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Temperatura [" + ChrW(186) + "C]"
            End If
            Dim serie As String
            Dim tamanho As Object
            Dim max As Double
            If opção7_1 Or opção8_1 Then
                tamanho = graph_Compartimento()
                ' Uses the same rounding to hundreds as CompartimentoAço_Click.
                ' temperatura_critica takes part in the maximum even in this temperature-only
                ' branch.
                AxMSChart1.ChartAreas.Item(0).AxisY.Maximum = Math.Round(Math.Max(TmaxComp, temperatura_critica) / 100, 0) * 100 + 100
                AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = AxMSChart1.ChartAreas.Item(0).AxisY.Maximum / 100

                If My.Settings.UserLanguagePreference() = "en" Then
                    If Not Navigation.HasLocalizedFire Then
                        Label1.Text = "[Maximum temperature] Compartment: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
                    Else
                        Label1.Text = "[Maximum temperature] Flame: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
                    End If
                    Label1.Text += " at " + CStr(Math.Round(tempoMaxComp, 2)) + " min"

                End If

                If My.Settings.UserLanguagePreference() = "pt" Then
                    If Not Navigation.HasLocalizedFire Then
                        Label1.Text = "[Temperatura m" + ChrW(225) + "xima] Compartimento: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
                    Else
                        Label1.Text = "[Temperatura m" + ChrW(225) + "xima] Chama: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
                    End If

                    Label1.Text += " aos " + CStr(Math.Round(tempoMaxComp, 2)) + " min"
                End If
            Else
                tamanho = graph_CompartimentoAço()
                max = Math.Max(TmaxComp, temperatura_critica)
                AxMSChart1.ChartAreas.Item(0).AxisY.Maximum = Math.Round(max / 100, 0) * 100 + 100
                AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = AxMSChart1.ChartAreas.Item(0).AxisY.Maximum / 100
                If My.Settings.UserLanguagePreference() = "en" Then
                    If Not Navigation.HasLocalizedFire Then
                        Label1.Text = "[Maximum temperature] Compartment: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
                    Else
                        Label1.Text = "[Maximum temperature] Flame: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
                    End If
                    Label1.Text += " at " + CStr(Math.Round(tempoMaxComp, 2)) + " min"
                    Label1.Text += " / Steel: " + CStr(Math.Round(TmaxAço)) + " " + ChrW(186) + "C"
                    Label1.Text += " at " + CStr(Math.Round(tempoMaxAço, 2)) + " min"
                End If

                If My.Settings.UserLanguagePreference() = "pt" Then
                    If Not Navigation.HasLocalizedFire Then
                        Label1.Text = "[Temperatura m" + ChrW(225) + "xima] Compartimento: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
                    Else
                        Label1.Text = "[Temperatura m" + ChrW(225) + "xima] Chama: " + FormatarNum(TmaxComp, 1) + " " + ChrW(186) + "C"
                    End If

                    Label1.Text += " aos " + CStr(Math.Round(tempoMaxComp, 2)) + " min"
                    Label1.Text += " / A" + ChrW(231) + "o: " + CStr(Math.Round(TmaxAço)) + " " + ChrW(186) + "C"
                    Label1.Text += " aos " + CStr(Math.Round(tempoMaxAço, 2)) + " min"
                End If

            End If
            ' Series are cleared only after the label text is built and before any point is added,
            ' so the label and the curves both come from the data fetched above.
            AxMSChart1.Series.Clear()
            For j = 0 To tamanho.GetUpperBound(1) Step 2
                serie = tamanho(0, j)
                Try
                    AxMSChart1.Series.Add(serie)
                Catch ex As Exception
                    AxMSChart1.Series.Remove(AxMSChart1.Series(serie))
                    AxMSChart1.Series.Add(serie)
                End Try
                For i = 1 To tamanho.getupperbound(0)
                    ' The y cell is compared with Nothing as an Object. An empty cell, and under
                    ' late binding a numeric zero as well, adds no point; Compartimento_Click and
                    ' CompartimentoAço_Click add such rows.
                    If tamanho(i, j + 1) <> Nothing Then
                        AxMSChart1.Series.Item(serie).Points.AddXY(tamanho(i, j), New Object() {tamanho(i, j + 1)})
                    End If
                Next
            Next

            FormatarGrafico()
            ' Both menu builders clear the Edit drop-down and create new items each time, so
            ' repeated shows never stack handlers on the same item.
            If Curvas.Option6.Checked Then
                addMenuItems()
            Else
                reverteMenuItems()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the full Edit menu: the two temperature views, a separator, the flame height, heat
    ''' release, area and diameter views, another separator, and the report. With fl_NumSeparated
    ''' above 1, each flame view becomes a submenu with one entry per flame, then a separator and a
    ''' "Show All" entry. Otherwise the four flame items are themselves clickable and act on the
    ''' current fl_CurSeparated.
    ''' </summary>
    Private Sub addMenuItems()

        EditToolStripMenuItem.DropDownItems.Clear()
        Dim item1, item2, itemT As New ToolStripMenuItem
        Dim itemLf As ToolStripMenuItem
        Dim itemRHR As ToolStripMenuItem
        Dim itemAfi As ToolStripMenuItem
        Dim itemDiam As ToolStripMenuItem
        Dim sep1, sep2 As New ToolStripSeparator

        itemLf = New ToolStripMenuItem
        itemRHR = New ToolStripMenuItem
        itemAfi = New ToolStripMenuItem
        itemDiam = New ToolStripMenuItem

        Dim ItemAllLfV, ItemAllAfi, ItemAllDiam As ToolStripMenuItem
        Dim ItemAll As New ToolStripMenuItem
        ItemAllLfV = New ToolStripMenuItem
        ItemAllAfi = New ToolStripMenuItem
        ItemAllDiam = New ToolStripMenuItem

        Dim itemName As String = ""
        Dim itemNameArea As String = ""
        Dim itemLf1, itemRHR1, itemAfi1, itemDiam1 As ToolStripMenuItem

        If My.Settings.UserLanguagePreference() = "pt" Then
            If Not Navigation.HasLocalizedFire Then
                item1.Text = "Temperatura do compartimento de incêndio"
                item2.Text = "Temperatura do compartimento de incêndio e aço"
            Else
                item1.Text = "Temperatura da chama"
                item2.Text = "Temperatura da chama e do aço"
            End If

            itemT.Text = "Relatório"
            itemLf.Text = "Comprimento da chama"
            itemRHR.Text = "RHR"
            itemAfi.Text = "Área do incêndio"
            itemDiam.Text = "Diâmetro do incêndio"
            itemName = "Chama "
            itemNameArea = "Área do incêndio "
        End If

        If My.Settings.UserLanguagePreference() = "en" Then
            If Not Navigation.HasLocalizedFire Then
                item1.Text = "Fire compartment temperature"
                item2.Text = "Fire compartment and steel temperature"
            Else
                item1.Text = "Flame temperature"
                item2.Text = "Flame and steel temperature"
            End If
            itemT.Text = "Report"
            itemLf.Text = "Flame length"
            itemRHR.Text = "RHR"
            itemAfi.Text = "Area of the fire"
            itemDiam.Text = "Diameter of the fire"
            itemName = "Flame "
            itemNameArea = "Area of the fire "
        End If

        If fl_NumSeparated > 1 Then
            For i = 1 To fl_NumSeparated
                itemRHR1 = New ToolStripMenuItem
                itemLf1 = New ToolStripMenuItem
                itemAfi1 = New ToolStripMenuItem
                itemDiam1 = New ToolStripMenuItem

                ' Each entry's text must end in the flame number, because the ClickDoMenu_
                ' handlers read fl_CurSeparated back from that suffix.
                itemRHR1.Text = itemName & CStr(i)
                itemLf1.Text = itemName & CStr(i)
                itemAfi1.Text = itemName & CStr(i)
                itemDiam1.Text = itemName & CStr(i)

                itemRHR.DropDownItems.Add(itemRHR1)
                itemLf.DropDownItems.Add(itemLf1)
                itemAfi.DropDownItems.Add(itemAfi1)
                itemDiam.DropDownItems.Add(itemDiam1)

                AddHandler itemLf1.Click, AddressOf ClickDoMenu_LfV
                AddHandler itemRHR1.Click, AddressOf ClickDoMenu_RHRV
                AddHandler itemAfi1.Click, AddressOf ClickDoMenu_Afi
                AddHandler itemDiam1.Click, AddressOf ClickDoMenu_Diam
            Next
        End If

        ' RHR for all flames
        If fl_NumSeparated > 1 Then

            If My.Settings.UserLanguagePreference() = "en" Then ItemAll.Text = "Show All Flames"
            If My.Settings.UserLanguagePreference() = "pt" Then ItemAll.Text = "Mostrar Todas as Chamas"
            ' Flame length all
            If My.Settings.UserLanguagePreference() = "en" Then ItemAllLfV.Text = "Show All Flames"
            If My.Settings.UserLanguagePreference() = "pt" Then ItemAllLfV.Text = "Mostrar Todas as Chamas"
            ' Area all
            If My.Settings.UserLanguagePreference() = "en" Then ItemAllAfi.Text = "Show All Flames"
            If My.Settings.UserLanguagePreference() = "pt" Then ItemAllAfi.Text = "Mostrar Todas as Chamas"
            'Diam all
            If My.Settings.UserLanguagePreference() = "en" Then ItemAllDiam.Text = "Show All Flames"
            If My.Settings.UserLanguagePreference() = "pt" Then ItemAllDiam.Text = "Mostrar Todas as Chamas"

            ' Adding the string "-" to a drop-down creates a separator, which here divides the
            ' per-flame entries from the "Show All" entry.
            itemRHR.DropDownItems.Add("-")
            itemRHR.DropDownItems.Add(ItemAll)
            itemLf.DropDownItems.Add("-")
            itemLf.DropDownItems.Add(ItemAllLfV)
            itemAfi.DropDownItems.Add("-")
            itemAfi.DropDownItems.Add(ItemAllAfi)
            itemDiam.DropDownItems.Add("-")
            itemDiam.DropDownItems.Add(ItemAllDiam)
        End If

        EditToolStripMenuItem.DropDownItems.Add(item1)
        EditToolStripMenuItem.DropDownItems.Add(item2)
        EditToolStripMenuItem.DropDownItems.Add(sep1)
        EditToolStripMenuItem.DropDownItems.Add(itemLf)
        EditToolStripMenuItem.DropDownItems.Add(itemRHR)
        EditToolStripMenuItem.DropDownItems.Add(itemAfi)
        EditToolStripMenuItem.DropDownItems.Add(itemDiam)
        EditToolStripMenuItem.DropDownItems.Add(sep2)
        EditToolStripMenuItem.DropDownItems.Add(itemT)

        ' The steel view is disabled in the same modes in which Gráfico_VisibleChanged draws
        ' temperature only.
        If opção7_1 Or opção8_1 Then item2.Enabled = False

        AddHandler item1.Click, AddressOf Compartimento_Click
        AddHandler item2.Click, AddressOf CompartimentoAço_Click
        AddHandler itemT.Click, AddressOf RelatórioToolStripMenuItem_Click
        ' RHR for all flames
        If fl_NumSeparated > 1 Then
            AddHandler ItemAll.Click, AddressOf ClickDoMenu_RHRALL ' RHR for all flames
            ' Flame length all
            AddHandler ItemAllLfV.Click, AddressOf ClickDoMenu_LfVALL
            ' Area all
            AddHandler ItemAllAfi.Click, AddressOf ClickDoMenu_AfiALL
            'Diam all
            AddHandler ItemAllDiam.Click, AddressOf ClickDoMenu_DiamALL
        Else
            ' Lf
            AddHandler itemLf.Click, AddressOf ClickDoMenu_Lf
            ' RHR
            AddHandler itemRHR.Click, AddressOf ClickDoMenu_RHR
            ' Area
            AddHandler itemAfi.Click, AddressOf ClickDoMenu_Afi
            ' Diam
            AddHandler itemDiam.Click, AddressOf ClickDoMenu_Diam
        End If

    End Sub

    ''' <summary>
    ''' Builds the short Edit menu used when Curvas.Option6 is not checked: the two temperature
    ''' views and the report, with the same language texts and the same disabling of the steel view.
    ''' </summary>
    Private Sub reverteMenuItems()
        EditToolStripMenuItem.DropDownItems.Clear()
        Dim item1, item2, itemT As New ToolStripMenuItem
        Dim sep1 As New ToolStripSeparator

        If My.Settings.UserLanguagePreference() = "pt" Then
            If Not Navigation.HasLocalizedFire Then
                item1.Text = "Temperatura do compartimento de incêndio"
                item2.Text = "Temperatura do compartimento de incêndio e aço"
            Else
                item1.Text = "Temperatura da chama"
                item2.Text = "Temperatura da chama e do aço"
            End If
            itemT.Text = "Relatório"
        End If

        If My.Settings.UserLanguagePreference() = "en" Then
            If Not Navigation.HasLocalizedFire Then
                item1.Text = "Fire compartment temperature"
                item2.Text = "Fire compartment and steel temperature"
            Else
                item1.Text = "Flame temperature"
                item2.Text = "Flame and steel temperature"
            End If
            itemT.Text = "Report"
        End If

        EditToolStripMenuItem.DropDownItems.Add(item1)
        EditToolStripMenuItem.DropDownItems.Add(item2)
        EditToolStripMenuItem.DropDownItems.Add(sep1)
        EditToolStripMenuItem.DropDownItems.Add(itemT)
        If opção7_1 Or opção8_1 Then item2.Enabled = False
        AddHandler item1.Click, AddressOf Compartimento_Click
        AddHandler item2.Click, AddressOf CompartimentoAço_Click
        AddHandler itemT.Click, AddressOf RelatórioToolStripMenuItem_Click
    End Sub

    ''' <summary>
    ''' Takes the flame number from the trailing digits of the clicked entry's text. The loop runs
    ''' upward and keeps the last match, so "Flame 12" first matches 2 and then 12, and ends at 12.
    ''' A text with no trailing flame number leaves fl_CurSeparated as it was.
    ''' </summary>
    Private Sub ClickDoMenu_Afi(ByVal sender As Object, ByVal e As EventArgs)
        Dim menuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        For i = 1 To fl_NumSeparated
            If menuItem.Text.EndsWith(CStr(i)) Then
                fl_CurSeparated = i
            End If
        Next
        MenuArea()
    End Sub
    ''' <summary>
    ''' Same suffix parsing as ClickDoMenu_Afi, then draws the diameter view.
    ''' </summary>
    Private Sub ClickDoMenu_Diam(ByVal sender As Object, ByVal e As EventArgs)
        Dim menuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        For i = 1 To fl_NumSeparated
            If menuItem.Text.EndsWith(CStr(i)) Then
                fl_CurSeparated = i
            End If
        Next
        MenuDiam()
    End Sub
    ''' <summary>
    ''' Same suffix parsing, then draws the flame height view.
    ''' </summary>
    Private Sub ClickDoMenu_LfV(ByVal sender As Object, ByVal e As EventArgs)
        Dim menuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        For i = 1 To fl_NumSeparated
            If menuItem.Text.EndsWith(CStr(i)) Then
                fl_CurSeparated = i
            End If
        Next
        MenuLfV()
    End Sub
    ''' <summary>
    ''' Single-flame entry: draws flame height for whatever fl_CurSeparated already holds.
    ''' </summary>
    Private Sub ClickDoMenu_Lf(ByVal sender As Object, ByVal e As EventArgs)
        MenuLfV()
    End Sub

    ''' <summary>
    ''' Plots fire area against time for flame fl_CurSeparated. With Clear True the chart is emptied
    ''' first. ClickDoMenu_AfiALL passes False after the first flame, so each flame's series
    ''' accumulates and the label reports the largest maximum over all flames.
    ''' </summary>
    Private Sub MenuArea(Optional ByVal Clear As Boolean = True)
        If My.Settings.UserLanguagePreference() = "en" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Area [m2]"
        End If
        If My.Settings.UserLanguagePreference() = "pt" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Área [m2]"
        End If
        Dim tamanho As Object
        tamanho = graph_Area()


        Dim max, min, maxY As Double
        ' The Y axis gets 2 m² of headroom above this flame's maximum area, and a single grid step
        ' spans the whole range. FormatarGrafico may replace both values when one of its steps
        ' fits.
        max = fl_MaxArea(fl_CurSeparated) + 2
        min = 0
        AxMSChart1.ChartAreas.Item(0).AxisY.Maximum = max
        AxMSChart1.ChartAreas.Item(0).AxisY.Minimum = min
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = max - min

        ' The array that gets plotted is the one fetched after calc_Lf runs; the earlier
        ' graph_Area result only precedes it.
        calc_Lf()
        tamanho = graph_Area()
        Dim serie As String
        If Clear Then AxMSChart1.Series.Clear()
        For j = 0 To tamanho.GetUpperBound(1) Step 2
            serie = tamanho(0, j)
            Try
                AxMSChart1.Series.Add(serie)
            Catch ex As Exception
                AxMSChart1.Series.Remove(AxMSChart1.Series(serie))
                AxMSChart1.Series.Add(serie)
            End Try
            ' The loop stops one row short of the upper bound, so the array's last row is not
            ' plotted.
            For i = 1 To tamanho.getupperbound(0) - 1
                AxMSChart1.Series.Item(serie).Points.AddXY(tamanho(i, j), New Object() {tamanho(i, j + 1)})
            Next
        Next
        FormatarGrafico()

        maxY = 0
        If Not Clear Then
            ' This loop overwrites fl_CurSeparated and leaves it at fl_NumSeparated. The ALL
            ' handlers set it again before each call, so afterwards the last flame stays current.
            If fl_NumSeparated >= 1 Then
                For i = 1 To fl_NumSeparated
                    fl_CurSeparated = i
                    maxY = Math.Max(fl_MaxArea(fl_CurSeparated), maxY)
                Next
            End If
        Else
            maxY = fl_MaxArea(fl_CurSeparated)
        End If
        If My.Settings.UserLanguagePreference() = "en" Then Label1.Text = "Maximum area of the fire: " + CStr(Math.Round(maxY, 2)) + " m2"
        If My.Settings.UserLanguagePreference() = "pt" Then Label1.Text = _
                                                                        "Área máxima do incêndio: " + CStr(Math.Round(maxY, 2)) + " m2"
    End Sub
    ''' <summary>
    ''' Follows the same flow as MenuArea for fire diameter from graph_Diam, labelled in metres,
    ''' with the reported maximum taken from fl_MaxDiam. The preset Y range still comes from
    ''' fl_MaxArea plus 2.
    ''' </summary>
    Private Sub MenuDiam(Optional ByVal Clear As Boolean = True)
        If My.Settings.UserLanguagePreference() = "en" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Diameter [m]"
        End If
        If My.Settings.UserLanguagePreference() = "pt" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Diâmetro [m]"
        End If
        Dim tamanho As Object
        tamanho = graph_Diam()

        Dim max, min, maxY As Double
        max = fl_MaxArea(fl_CurSeparated) + 2
        min = 0
        AxMSChart1.ChartAreas.Item(0).AxisY.Maximum = max
        AxMSChart1.ChartAreas.Item(0).AxisY.Minimum = min
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = max - min

        calc_Lf()
        tamanho = graph_Diam()
        Dim serie As String
        If Clear Then AxMSChart1.Series.Clear()
        For j = 0 To tamanho.GetUpperBound(1) Step 2
            serie = tamanho(0, j)
            Try
                AxMSChart1.Series.Add(serie)
            Catch ex As Exception
                AxMSChart1.Series.Remove(AxMSChart1.Series(serie))
                AxMSChart1.Series.Add(serie)
            End Try
            For i = 1 To tamanho.getupperbound(0) - 1
                AxMSChart1.Series.Item(serie).Points.AddXY(tamanho(i, j), New Object() {tamanho(i, j + 1)})
            Next
        Next
        FormatarGrafico()

        maxY = 0
        If Not Clear Then
            If fl_NumSeparated >= 1 Then
                For i = 1 To fl_NumSeparated
                    fl_CurSeparated = i
                    maxY = Math.Max(fl_MaxDiam(fl_CurSeparated), maxY)
                Next
            End If
        Else
            maxY = fl_MaxDiam(fl_CurSeparated)
        End If
        If My.Settings.UserLanguagePreference() = "en" Then Label1.Text = "Maximum diameter of the fire: " + CStr(Math.Round(maxY, 2)) + " m"
        If My.Settings.UserLanguagePreference() = "pt" Then Label1.Text = _
                                                                        "Diâmetro máximo do incêndio: " + CStr(Math.Round(maxY, 2)) + " m"
    End Sub

    ''' <summary>
    ''' Follows the same flow as MenuArea for flame height from graph_Lf, with the reported maximum
    ''' taken from fl_Lf.
    ''' </summary>
    Private Sub MenuLfV(Optional ByVal Clear As Boolean = True)
        If My.Settings.UserLanguagePreference() = "en" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Height [m]"
        End If
        If My.Settings.UserLanguagePreference() = "pt" Then
            AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Altura [m]"
        End If
        Dim tamanho As Object
        tamanho = graph_Lf()

        Dim max, min, maxY As Double
        ' The range covers the larger of the rounded flame length and the rounded fl_H, plus 1.
        ' For example, fl_Lf = 3.6 and fl_H = 3 give Max(4, 3) + 1 = 5.
        max = Math.Max(Math.Round(fl_Lf(fl_CurSeparated), 0), Math.Round(fl_H, 0)) + 1
        min = 0
        AxMSChart1.ChartAreas.Item(0).AxisY.Maximum = max
        AxMSChart1.ChartAreas.Item(0).AxisY.Minimum = min
        AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = max - min

        calc_Lf()
        tamanho = graph_Lf()
        Dim serie As String
        If Clear Then AxMSChart1.Series.Clear()
        For j = 0 To tamanho.GetUpperBound(1) Step 2
            serie = tamanho(0, j)
            Try
                AxMSChart1.Series.Add(serie)
            Catch ex As Exception
                AxMSChart1.Series.Remove(AxMSChart1.Series(serie))
                AxMSChart1.Series.Add(serie)
            End Try
            For i = 1 To tamanho.getupperbound(0) - 1
                AxMSChart1.Series.Item(serie).Points.AddXY(tamanho(i, j), New Object() {tamanho(i, j + 1)})
            Next
        Next
        FormatarGrafico()

        maxY = 0
        If Not Clear Then
            If fl_NumSeparated >= 1 Then
                For i = 1 To fl_NumSeparated
                    fl_CurSeparated = i
                    maxY = Math.Max(fl_Lf(fl_CurSeparated), maxY)
                Next
            End If
        Else
            maxY = fl_Lf(fl_CurSeparated)
        End If
        If My.Settings.UserLanguagePreference() = "en" Then Label1.Text = "Maximum flame length: " + CStr(Math.Round(maxY, 2)) + " m"
        If My.Settings.UserLanguagePreference() = "pt" Then Label1.Text = _
                                                                        "Comprimento máximo da chama: " + CStr(Math.Round(maxY, 2)) + " m"
    End Sub

    ''' <summary>
    ''' Same suffix parsing as ClickDoMenu_Afi, then draws the heat release view for that flame.
    ''' </summary>
    Private Sub ClickDoMenu_RHRV(ByVal sender As Object, ByVal e As EventArgs)
        Dim menuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        For i = 1 To fl_NumSeparated
            If menuItem.Text.EndsWith(CStr(i)) Then
                fl_CurSeparated = i
            End If
        Next
        MenuRHR()
    End Sub
    ''' <summary>
    ''' Draws every flame on one chart: the first call clears it and later calls add to it. With
    ''' fl_NumSeparated at 0, nothing is drawn or cleared.
    ''' </summary>
    Private Sub ClickDoMenu_AfiALL(ByVal sender As Object, ByVal e As EventArgs)
        Dim Clear As Boolean = True
        For i = 1 To fl_NumSeparated
            fl_CurSeparated = i
            MenuArea(Clear)
            Clear = False
        Next
    End Sub
    ''' <summary>
    ''' Same accumulate pattern for diameters.
    ''' </summary>
    Private Sub ClickDoMenu_DiamALL(ByVal sender As Object, ByVal e As EventArgs)
        Dim Clear As Boolean = True
        For i = 1 To fl_NumSeparated
            fl_CurSeparated = i
            MenuDiam(Clear)
            Clear = False
        Next
    End Sub
    ''' <summary>
    ''' Same accumulate pattern for flame heights.
    ''' </summary>
    Private Sub ClickDoMenu_LfVALL(ByVal sender As Object, ByVal e As EventArgs)
        Dim Clear As Boolean = True
        For i = 1 To fl_NumSeparated
            fl_CurSeparated = i
            MenuLfV(Clear)
            Clear = False
        Next
    End Sub
    ''' <summary>
    ''' Same accumulate pattern for heat release curves.
    ''' </summary>
    Private Sub ClickDoMenu_RHRALL(ByVal sender As Object, ByVal e As EventArgs)
        Dim Clear As Boolean = True
        For i = 1 To fl_NumSeparated
            fl_CurSeparated = i
            MenuRHR(Clear)
            Clear = False
        Next
    End Sub
    Private Sub ClickDoMenu_RHR(ByVal sender As Object, ByVal e As EventArgs)
        MenuRHR()
    End Sub

    ''' <summary>
    ''' Plots the heat release rate in MW for flame fl_CurSeparated. The Y maximum starts from
    ''' fl_Qmax in MW, rounded, and is recomputed from a growth curve when fl_Qmax equals Qmax_ter.
    ''' The label always reports fl_Qmax itself, not this axis value.
    ''' </summary>
    Private Sub MenuRHR(Optional ByVal Clear As Boolean = True)
        AxMSChart1.ChartAreas.Item(0).AxisY.Title = "Q [MW]"
        Dim Qmax As Double = Math.Round(fl_Qmax(fl_CurSeparated) / 1000000, 0)
        ' Divided by 1,000,000, Qmax_t2 equals fl_Afi × fl_RHRf / 1000, the value used in the
        ' fallback branch below.
        Dim Qmax_t2 As Double = fl_Afi(fl_CurSeparated) * fl_RHRf * 1000
        Dim Qmax_ter As Double = 1.4000000000000004 * fl_Av * Math.Sqrt(fl_heq) * 1000000
        ' This is an exact Double equality, so the branch runs only when fl_Qmax holds precisely
        ' this product.
        If fl_Qmax(fl_CurSeparated) = Qmax_ter Then
            ' t_aux is the time at which the curve 1e6·(t/fl_talfa)² reaches Qmax_t2, and Qmax_aux
            ' is that curve's integral from 0 to t_aux; its derivative is 1e6·t²/fl_talfa².
            Dim t_aux As Double = Math.Sqrt(((fl_talfa ^ 2) * Qmax_t2) / (1000 ^ 2))
            Dim Qmax_aux As Double = (1000 ^ 2) / (3 * (fl_talfa ^ 2)) * (t_aux ^ 3)
            ' When that integral exceeds 0.7 × fl_qfd × 1e6 × fl_Afi, t_aux2 is the time at which
            ' the integral equals that limit, and Qmax_aux2 is the curve's value at that time. It
            ' replaces the axis value only if it is below Qmax_t2.
            If Qmax_aux > 0.7 * fl_qfd * 1000000 * fl_Afi(fl_CurSeparated) Then
                Dim t_aux2 As Double = ((3 * (fl_talfa ^ 2) * 0.7 * fl_qfd * 1000000 * fl_Afi(fl_CurSeparated)) / (1000 ^ 2)) ^ (1 / 3)
                Dim Qmax_aux2 As Double = 1000000 * (t_aux2 / fl_talfa) ^ 2
                If Qmax_aux2 < Qmax_t2 Then
                    Qmax = Math.Round(Qmax_aux2 / 1000000, 0)
                Else
                    ' O valor inicial está correto
                End If
            Else
                Qmax = Math.Round((fl_Afi(fl_CurSeparated) * fl_RHRf / 1000), 0)
            End If
        End If

        ' Raises Qmax to the next even number strictly above it: 7 becomes 8, and 8 becomes 10.
        If Qmax Mod 2 = 0 Then
            Qmax += 2
        Else
            Qmax += 1
        End If

        AxMSChart1.ChartAreas.Item(0).AxisY.Maximum = Qmax
        AxMSChart1.ChartAreas.Item(0).AxisY.Minimum = 0
        ' Below 10, a single grid step spans the axis (8 gives one line at 8). Below 40 there are
        ' two steps (24 gives 12). Larger values let the chart choose. FormatarGrafico may still
        ' refit the axis.
        Select Case Qmax
            Case Is < 10
                AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = Qmax
            Case Is < 40
                AxMSChart1.ChartAreas.Item(0).AxisY.MajorGrid.Interval = Qmax / 2
            Case Else
                AxMSChart1.ChartAreas.Item(0).AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        End Select

        Dim tamanho As Object
        tamanho = graph_Q()
        Dim serie As String
        If Clear Then AxMSChart1.Series.Clear()


        Dim Qmax_aux1, Qmax_aux3, max As Double
        max = 0
        For j = 0 To tamanho.GetUpperBound(1) Step 2
            serie = tamanho(0, j)
            Try
                AxMSChart1.Series.Add(serie)
            Catch ex As Exception
                AxMSChart1.Series.Remove(AxMSChart1.Series(serie))
                AxMSChart1.Series.Add(serie)
            End Try
            For i = 1 To tamanho.getupperbound(0)
                Qmax_aux1 = tamanho(i, j)
                Qmax_aux3 = tamanho(i, j + 1)
                max = Math.Max(Qmax_aux1, max)
                ' The time cell is tested against Nothing. An empty or zero time in the first row
                ' is drawn as (0, 0), so the curve starts at the origin; such cells in later rows
                ' add no point.
                If tamanho(i, j) <> Nothing Then
                    AxMSChart1.Series.Item(serie).Points.AddXY(Qmax_aux1, Qmax_aux3)
                ElseIf i = 1 Then
                    AxMSChart1.Series.Item(serie).Points.AddXY(0, 0)
                End If
            Next
        Next
        FormatarGrafico()

        ' Qmax_aux1 is reused here for the reported maximum. In accumulate mode it is the largest
        ' fl_Qmax over all flames, and the loop leaves fl_CurSeparated at fl_NumSeparated.
        Qmax_aux1 = 0
        If Not Clear Then
            If fl_NumSeparated >= 1 Then
                For i = 1 To fl_NumSeparated
                    fl_CurSeparated = i
                    Qmax_aux1 = Math.Max(fl_Qmax(fl_CurSeparated), Qmax_aux1)
                Next
            End If
        Else
            Qmax_aux1 = fl_Qmax(fl_CurSeparated)
        End If
        If My.Settings.UserLanguagePreference() = "en" Then Label1.Text = "Maximum rate of heat release: " + CStr(Math.Round(Qmax_aux1 / 1000000, 2)) + " MW"
        If My.Settings.UserLanguagePreference() = "pt" Then Label1.Text = _
                                                                        "Taxa máxima de libertação de calor: " + CStr(Math.Round(Qmax_aux1 / 1000000, 2)) + " MW"
    End Sub

    ''' <summary>
    ''' Same confirm-and-reset flow as Button3_Click, but it hides the form with Hide instead of
    ''' setting Visible.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim rresult As Windows.Forms.DialogResult
        If My.Settings.UserLanguagePreference() = "pt" Then
            mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            titulo = "Aviso"
        End If
        If My.Settings.UserLanguagePreference() = "en" Then
            mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            titulo = "Warning"
        End If
        Dialog4.Label1.Text = mensagem
        Dialog4.Text = titulo
        rresult = Dialog4.ShowDialog()

        If rresult = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        reiniciarTUDO()
        MenuInicial.Show()
        MenuInicial.BringToFront()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Only the right button opens ContextMenuStrip1, at the coordinates carried by the chart's
    ''' mouse event.
    ''' </summary>
    Private Sub AxMSChart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AxMSChart1.MouseDown
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Show(Me, New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Copies the plotted data to the clipboard as tab-separated text. The first line holds the
    ''' series names. Each following line starts with "R" and a point index, then holds the x and y
    ''' of that point from each series in turn, formatted by FormatarNum with 1 and 3.
    ''' </summary>
    Private Sub CopiarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarToolStripMenuItem.Click
        Dim RowList As New Collection
        Dim row As String
        Dim rowCount As Integer = 1
        Dim rowHeaders As String = ""
        For Each sr As DataVisualization.Charting.Series In AxMSChart1.Series
            If rowHeaders = "" Then rowHeaders = vbTab + sr.Name Else rowHeaders += vbTab + sr.Name
            rowHeaders += vbTab + sr.Name
            For Each dp As DataVisualization.Charting.DataPoint In sr.Points
                ' The Collection is keyed "R1", "R2" and so on. The first series creates each row,
                ' and later series append their x and y to it.
                If RowList.Contains("R" & rowCount) = False Then
                    RowList.Add("R" & rowCount & vbTab & FormatarNum(dp.XValue, 1) & vbTab & FormatarNum(dp.YValues(0), 3), "R" & rowCount)
                Else
                    row = (RowList.Item("R" & rowCount))
                    row = row & vbTab & FormatarNum(dp.XValue, 1) & vbTab & FormatarNum(dp.YValues(0), 3)
                    ' Collection has no replace, so the row is removed and added back. After the
                    ' removal Count drops by one: when rowCount ≤ Count, adding with Before =
                    ' rowCount puts the row back at its old 1-based position, and otherwise it
                    ' goes to the end, where it already was. For example, with three rows,
                    ' updating R2 leaves Count at 2, so R2 goes in before the old R3.
                    RowList.Remove("R" & rowCount)
                    If rowCount <= RowList.Count Then
                        RowList.Add(row, "R" & rowCount, rowCount)
                    Else
                        RowList.Add(row, "R" & rowCount)
                    End If
                End If
                rowCount += 1
            Next
            ' rowCount restarts at 1 for each series, so point n of every series lands on row n.
            rowCount = 1
        Next
        For Each row In RowList
            rowHeaders = rowHeaders & vbCrLf & row
        Next
        Clipboard.SetText(rowHeaders)
    End Sub

    Private Sub Gráfico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load only sets the Y title font (Arial, 22 pt). The rest of the styling is reapplied by
        ' FormatarGrafico on each draw.
        AxMSChart1.ChartAreas.Item(0).AxisY.TitleFont = New System.Drawing.Font("Arial", 22, FontStyle.Regular, GraphicsUnit.Point)
    End Sub

    ''' <summary>
    ''' Mirrors the report menu item, including the rebuild that Me.Show triggers through
    ''' Gráfico_VisibleChanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        relatorio()
        Me.Show()
        Me.BringToFront()
        Me.Focus()
    End Sub
End Class
