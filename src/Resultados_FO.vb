' Builds a report of fire results in Portuguese or English and lets the user edit, save, preview
' and print it. When showGraph is set, the Load handler redraws the shared Gráfico chart for each
' chart in turn. Flame length, area, diameter and RHR are drawn once per separated flame, and only
' when Curvas.Option6 is checked; the compartment temperature curve is drawn once either way. For
' each chart it copies an EMF image to the clipboard, runs clip.exe on a file path for that chart,
' and embeds the file at that path in the RTF string value, which finally goes into RichTextBox1.
' The print handlers page through that text with checkPrint and pages, which BeginPrint, Load and
' the view toggle all reset. NeedRefresh links editing to the preview: text changes set it,
' EndPrint clears it, and Button3 rebuilds the preview only while it is set.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Resultados_FO
    ''' <summary>
    ''' Set to True by any change to RichTextBox1's text and to False when a print or preview pass
    ''' ends. Button3_Click rebuilds the preview only while it is True, so edits made in the text
    ''' view appear the next time the preview is shown.
    ''' </summary>
    Public NeedRefresh As Boolean
    ''' <summary>
    ''' Load shows the progress overlay whenever showGraph is set, but hides it only at the end of
    ''' the Option6 branch. Hiding it on every activation is what clears it when that branch is
    ''' skipped.
    ''' </summary>
    Private Sub Resultados_FO_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        pbGráfico.Hide()
    End Sub
    ''' <summary>
    ''' Appends to the shared RTF string value in a fixed order: the four per-flame sections, then
    ''' the temperature section, then the closing text, before assigning it to RichTextBox1. Every
    ''' chart follows the same sequence: set the Y axis, refill the series from a 2-D array, call
    ''' Gráfico.FormatarGrafico, set the caption, copy the chart as EMF to the clipboard, run the
    ''' matching graphXxx, then embed the file at that method's path. The embed must follow
    ''' graphXxx, which waits for clip.exe to exit.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ms, data, h and emf are reused for every chart. Each chart gets a fresh MemoryStream,
        ' and data is replaced before it is read, so the empty array made here is never embedded.
        Dim ms As New MemoryStream, data As Byte() = ms.ToArray(), h As New ClipboardMetafileHelper, emf As System.Drawing.Imaging.Metafile

        ' sufixo precedes the flame number in headings when there is more than one flame. Any
        ' preference other than "en" or "pt" leaves it empty. The If blocks keyed on those two
        ' values then add no heading, caption or message text, while the axis titles that use an
        ' Else fall back to Portuguese.
        Dim sufixo As String = ""
        Dim D_max, D_min As Double
        ' Late-bound holder for the 2-D arrays returned by the graph_ functions. Row 0 holds a
        ' series name in every even column, and later rows hold x in that column and y in the next
        ' one.
        Dim SharedData As Object

        If My.Settings.UserLanguagePreference = "en" Then sufixo = "Flame "
        If My.Settings.UserLanguagePreference = "pt" Then sufixo = "Chama "

        If showGraph = True Then

            Me.Cursor = Cursors.WaitCursor

            pbGráfico.Show()
            pbGráfico.BringToFront()

            ' The four per-flame loops each advance the bar by one per flame. With 3 flames, for
            ' example, the maximum is 13 and the loops bring the value to 12.
            pbGráfico.ProgressBar1.Maximum = (fl_NumSeparated * 4) + 1

            Dim f As Integer = 0

            ' The chart's axis settings persist from one chart to the next, which is why every
            ' chart below sets its own title, limits and interval.
            With Gráfico.AxMSChart1

                ' Only with this option checked are the flame length, area, diameter and RHR
                ' charts produced; the temperature chart after this block is made either way.
                If Curvas.Option6.Checked = True Then

                    value += "{\b\ul S}"

                    For i As Integer = 1 To fl_NumSeparated

                        ' The graph_ functions take no argument, so this shared value is the only
                        ' flame selection they receive; each loop sets it before calling its
                        ' function.
                        fl_CurSeparated = i

                        If My.Settings.UserLanguagePreference = "en" Then
                            .ChartAreas(0).AxisY.Title = "Height [m]"
                        Else
                            .ChartAreas(0).AxisY.Title = "Altura [m]"
                        End If

                        ' The top of the axis is the rounded length plus 1, raised to the rounded
                        ' height plus 1 when the flame reaches within 2 of fl_H. For example, Lf
                        ' 3.4 with H 6 gives 5.4 < 6, so the top is 3 + 1 = 4. Lf 5 with H 6 gives
                        ' 7 < 6 false, so the top is max(5, 6) + 1 = 7.
                        If (fl_Lf(fl_CurSeparated) + 2) < fl_H Then
                            D_max = Math.Round(fl_Lf(fl_CurSeparated), 0) + 1
                        Else
                            D_max = Math.Max(Math.Round(fl_Lf(fl_CurSeparated), 0), Math.Round(fl_H, 0)) + 1
                        End If

                        D_min = 0

                        .ChartAreas(0).AxisY.Maximum = D_max
                        .ChartAreas(0).AxisY.Minimum = D_min
                        ' With the interval equal to the whole range, the grid shows lines only at
                        ' the bottom and the top.
                        .ChartAreas(0).AxisY.MajorGrid.Interval = D_max - D_min

                        SharedData = graph_Lf()
                        .Series.Clear()

                        ' Each pair of columns becomes one series named from row 0. Rows 1 through
                        ' the upper bound minus 1 are added as points.
                        For m As Integer = 0 To SharedData.GetUpperBound(1) Step 2
                            Dim c As String = SharedData(0, m)
                            .Series.Add(c)
                            For n As Integer = 1 To ((SharedData.getupperbound(0) - 1))
                                .Series(c).Points.AddXY(SharedData(n, m), New Object() {SharedData(n, m + 1)})
                            Next
                        Next

                        Gráfico.FormatarGrafico()

                        If My.Settings.UserLanguagePreference = "en" Then
                            Gráfico.Label1.Text = "Maximum flame length: " & FormatarNum(fl_Lf(fl_CurSeparated), 2) & " m"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Gráfico.Label1.Text = "Comprimento máximo da chama: " & FormatarNum(fl_Lf(fl_CurSeparated), 2) & " m"
                        End If

                        ms = New MemoryStream
                        ' The image is loaded as a Metafile from its bytes (Mono can't open a path
                        ' written with "\") to be placed on the clipboard owned by MenuInicial.
                        Gráfico.AxMSChart1.SaveImage(ms, System.Drawing.Imaging.ImageFormat.Emf)
                        data = ms.ToArray()

                        ms.Dispose()

                        ' ms has already been disposed, so the Metafile reads the copied bytes
                        ' through a second stream over data.
                        emf = New System.Drawing.Imaging.Metafile(New MemoryStream(data))
                        ' The chart must be on the clipboard before graphLf runs clip.exe, because
                        ' graphLf is the next step that touches this chart.
                        h.PutEnhMetafileOnClipboard(MenuInicial.Handle, emf)

                        emf.Dispose()

                        ' Deletes any old graficoLf.wmf and waits for clip.exe to exit. Only then
                        ' does GetRtfImage read the file at that same path.
                        graphLf()

                        ' With one flame the heading has no suffix or number; with several, each
                        ' heading ends with, for example, "Flame 2" in English or "Chama 2" in
                        ' Portuguese.
                        If fl_NumSeparated > 1 Then
                            If My.Settings.UserLanguagePreference = "pt" Then
                                value += "\par\par\par\par {\b                                                   COMPRIMENTO DA CHAMA - " & sufixo & i & "}"
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                value += "\par\par\par\par {\b                                                       FLAME LENGTH - " & sufixo & i & "}"
                            End If

                        Else
                            If My.Settings.UserLanguagePreference = "pt" Then
                                value &= "\par\par\par\par {\b                                                   COMPRIMENTO DA CHAMA}"
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                value &= "\par\par\par\par {\b                                                       FLAME LENGTH}"
                            End If
                        End If

                        ' The image is embedded at 498 by 318, and the caption set in Label1 above
                        ' follows it as the next paragraph.
                        value &= "\par " & Elefir_EN.Utilities.Rtf.Helpers.GetRtfImage(dir_Renamed & "\graficoLf.wmf", 498, 318)
                        value &= "\par " & Gráfico.Label1.Text

                        ' The extra line is added only for flames flagged in fl_AvisarLf, and it
                        ' reports fl_LfPeek for that flame.
                        If fl_AvisarLf(fl_CurSeparated) = True Then

                            If My.Settings.UserLanguagePreference = "en" Then value &= "\par" & " Flame length corresponding to RHR peak value: " & FormatarNum(fl_LfPeek(fl_CurSeparated), 2) & " m"

                            If My.Settings.UserLanguagePreference = "pt" Then value &= "\par" & " Comprimento da chama correspondente ao valor máximo do RHR: " & FormatarNum(fl_LfPeek(fl_CurSeparated), 2) & " m"

                        End If

                        f = f + 1
                        pbGráfico.ProgressBar1.Value = f

                        ' Lets the progress bar repaint between charts; other pending UI events
                        ' also run at this point, in the middle of building the report.
                        System.Windows.Forms.Application.DoEvents()

                    Next

                    For i As Integer = 1 To fl_NumSeparated

                        fl_CurSeparated = i

                        If My.Settings.UserLanguagePreference = "en" Then
                            .ChartAreas(0).AxisY.Title = "Area [m2]"
                        Else
                            .ChartAreas(0).AxisY.Title = "Área [m2]"
                        End If

                        ' The area axis tops out 2 above the maximum, for example 12.3 gives 14.3,
                        ' with grid lines only at 0 and at the top.
                        D_max = fl_MaxArea(fl_CurSeparated) + 2
                        D_min = 0

                        .ChartAreas(0).AxisY.Maximum = D_max
                        .ChartAreas(0).AxisY.Minimum = D_min
                        .ChartAreas(0).AxisY.MajorGrid.Interval = D_max - D_min

                        SharedData = graph_Area()
                        .Series.Clear()

                        For m As Integer = 0 To SharedData.GetUpperBound(1) Step 2
                            Dim c As String = SharedData(0, m)
                            .Series.Add(c)
                            For n As Integer = 1 To ((SharedData.getupperbound(0) - 1))
                                .Series(c).Points.AddXY(SharedData(n, m), New Object() {SharedData(n, m + 1)})
                            Next
                        Next

                        Gráfico.FormatarGrafico()
                        If My.Settings.UserLanguagePreference = "en" Then Gráfico.Label1.Text = "Maximum area of the fire:" & FormatarNum(fl_MaxArea(fl_CurSeparated), 2) & " m2"
                        If My.Settings.UserLanguagePreference = "pt" Then Gráfico.Label1.Text = "Área máxima do incêndio: " & FormatarNum(fl_MaxArea(fl_CurSeparated), 2) & " m2"

                        ms = New MemoryStream
                        Gráfico.AxMSChart1.SaveImage(ms, System.Drawing.Imaging.ImageFormat.Emf)
                        data = ms.ToArray()

                        ms.Dispose()

                        emf = New System.Drawing.Imaging.Metafile(New MemoryStream(data))
                        h.PutEnhMetafileOnClipboard(MenuInicial.Handle, emf)

                        emf.Dispose()

                        graphArea()

                        If fl_NumSeparated > 1 Then
                            If My.Settings.UserLanguagePreference = "pt" Then
                                value += "\par\par\par\par {\b                                                   ÁREA DO INCÊNDIO - " & sufixo & i & "}"
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                value += "\par\par\par\par {\b                                                       AREA OF THE FIRE - " & sufixo & i & "}"
                            End If

                        Else
                            If My.Settings.UserLanguagePreference = "pt" Then
                                value &= "\par\par\par\par {\b                                                   ÁREA DO INCÊNDIO}"
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                value &= "\par\par\par\par {\b                                                       AREA OF THE FIRE}"
                            End If
                        End If

                        value &= "\par " & Elefir_EN.Utilities.Rtf.Helpers.GetRtfImage(dir_Renamed & "\graficoArea.wmf", 498, 318)
                        value &= "\par " & Gráfico.Label1.Text

                        f = f + 1
                        pbGráfico.ProgressBar1.Value = f

                        System.Windows.Forms.Application.DoEvents()

                    Next

                    For i As Integer = 1 To fl_NumSeparated

                        fl_CurSeparated = i

                        If My.Settings.UserLanguagePreference = "en" Then
                            .ChartAreas(0).AxisY.Title = "Diameter [m]"
                        Else
                            .ChartAreas(0).AxisY.Title = "Diâmetro [m]"
                        End If

                        ' Same rule as the area chart: fl_MaxDiam 3.96 gives an axis top of 5.96.
                        D_max = fl_MaxDiam(fl_CurSeparated) + 2
                        D_min = 0

                        .ChartAreas(0).AxisY.Maximum = D_max
                        .ChartAreas(0).AxisY.Minimum = D_min
                        .ChartAreas(0).AxisY.MajorGrid.Interval = D_max - D_min

                        SharedData = graph_Diam()
                        .Series.Clear()

                        For m As Integer = 0 To SharedData.GetUpperBound(1) Step 2
                            Dim c As String = SharedData(0, m)
                            .Series.Add(c)
                            For n As Integer = 1 To ((SharedData.getupperbound(0) - 1))
                                .Series(c).Points.AddXY(SharedData(n, m), New Object() {SharedData(n, m + 1)})
                            Next
                        Next

                        Gráfico.FormatarGrafico()

                        If My.Settings.UserLanguagePreference = "en" Then Gráfico.Label1.Text = "Maximum diameter of the fire:" & FormatarNum(fl_MaxDiam(fl_CurSeparated), 2) & " m"
                        If My.Settings.UserLanguagePreference = "pt" Then Gráfico.Label1.Text = "Diâmetro máximo do incêndio: " & FormatarNum(fl_MaxDiam(fl_CurSeparated), 2) & " m"

                        ms = New MemoryStream
                        Gráfico.AxMSChart1.SaveImage(ms, System.Drawing.Imaging.ImageFormat.Emf)
                        data = ms.ToArray()

                        ms.Dispose()

                        emf = New System.Drawing.Imaging.Metafile(New MemoryStream(data))
                        h.PutEnhMetafileOnClipboard(MenuInicial.Handle, emf)

                        emf.Dispose()

                        graphDiam()

                        If fl_NumSeparated > 1 Then

                            If My.Settings.UserLanguagePreference = "pt" Then
                                value += "\par\par\par\par {\b                                                   DIÂMETRO DO INCÊNDIO - " & sufixo & i & "}"
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                value += "\par\par\par\par {\b                                                   DIAMETER OF THE FIRE - " & sufixo & i & "}"
                            End If

                        Else
                            If My.Settings.UserLanguagePreference = "pt" Then
                                value &= "\par\par\par\par {\b                                                   DIÂMETRO DO INCÊNDIO}"
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                value &= "\par\par\par\par {\b                                                   DIAMETER OF THE FIRE}"
                            End If
                        End If

                        value &= "\par " & Elefir_EN.Utilities.Rtf.Helpers.GetRtfImage(dir_Renamed & "\graficoDiam.wmf", 498, 318)
                        value &= "\par " & Gráfico.Label1.Text

                        f = f + 1
                        pbGráfico.ProgressBar1.Value = f

                        System.Windows.Forms.Application.DoEvents()

                    Next

                    For i As Integer = 1 To fl_NumSeparated

                        fl_CurSeparated = i

                        ' The RHR axis title, like the RHR heading below, is the same in both
                        ' languages.
                        .ChartAreas(0).AxisY.Title = "Q [MW]"

                        Dim Q_inicial, Q_volumes_em_chamas As Double

                        ' The default top is fl_Qmax divided by 1000000 to give MW, rounded half
                        ' to even by Math.Round, so 2.5 gives 2 and 3.5 gives 4.
                        D_max = Math.Round(fl_Qmax(fl_CurSeparated) / 1000000, 0)

                        ' Both values are on fl_Qmax's scale. Q_volumes_em_chamas is compared with
                        ' fl_Qmax directly, and Q_inicial is compared with Q_spr, which is divided
                        ' by 1000000 for the MW axis.
                        Q_inicial = fl_Afi(fl_CurSeparated) * fl_RHRf * 1000
                        Q_volumes_em_chamas = (1.4000000000000004 * fl_Av * Math.Sqrt(fl_heq)) * 1000000

                        ' The test is exact equality on Doubles. This branch runs only when
                        ' fl_Qmax matches the product bit for bit; otherwise the default top
                        ' stays.
                        If fl_Qmax(fl_CurSeparated) = Q_volumes_em_chamas Then

                            Dim titau, Q_vol, valor_tau_sprinkler, Q_spr As Double

                            titau = Math.Sqrt((fl_talfa ^ 2 * Q_inicial) / 1000000)

                            Q_vol = ((1000000) / (3 * fl_talfa ^ 2)) * titau ^ 3

                            ' When Q_vol exceeds the threshold, the top drops to Q_spr in MW, but
                            ' only if Q_spr is below Q_inicial; otherwise the fl_Qmax top is kept.
                            ' When Q_vol does not exceed it, the top becomes Q_inicial in MW,
                            ' since Afi*RHRf/1000 equals Q_inicial/1000000.
                            If Q_vol > 0.7 * fl_qfd * 1000000 * fl_Afi(fl_CurSeparated) Then

                                valor_tau_sprinkler = ((3 * fl_talfa ^ 2 * 0.7 * fl_qfd * 1000000 * fl_Afi(fl_CurSeparated)) / 1000000) ^ (1 / 3)

                                Q_spr = 1000000 * (valor_tau_sprinkler / fl_talfa) ^ 2

                                If Q_spr < Q_inicial Then D_max = Math.Round(Q_spr / 1000000, 0)

                            Else
                                ' For example, fl_Afi 10 and fl_RHRf 250 give 10*250/1000 = 2.5,
                                ' which rounds half to even to 2.
                                D_max = Math.Round(fl_Afi(fl_CurSeparated) * fl_RHRf / 1000, 0)
                            End If

                        End If

                        ' Moves the top to the next even number strictly above it: 2 becomes 4, 5
                        ' becomes 6 and 0 becomes 2. The axis therefore never has zero height, and
                        ' the half interval below is always a whole number.
                        If D_max Mod 2 = 0 Then
                            D_max = D_max + 2
                        Else
                            D_max = D_max + 1
                        End If

                        .ChartAreas(0).AxisY.Maximum = D_max
                        .ChartAreas(0).AxisY.Minimum = 0

                        ' Below 10, only the bottom and top grid lines show, for example with a
                        ' top of 8. From 10 to 38 a middle line is added, so a top of 20 gives an
                        ' interval of 10. From 40 up, the chart chooses its own spacing.
                        Select Case D_max
                            Case Is < 10
                                .ChartAreas(0).AxisY.MajorGrid.Interval = D_max
                            Case Is < 40
                                .ChartAreas(0).AxisY.MajorGrid.Interval = D_max / 2
                            Case Else
                                .ChartAreas(0).AxisY.IntervalAutoMode = IntervalAutoMode.VariableCount
                        End Select

                        .Series.Clear()

                        SharedData = graph_Q()

                        ' A name repeated within the array makes Series.Add throw. The Catch then
                        ' removes the earlier series of that name, so the later column pair
                        ' replaces it.
                        For r As Integer = 0 To SharedData.GetUpperBound(1) Step 2
                            Dim c As String = SharedData(0, r)
                            Try
                                .Series.Add(c)
                            Catch ex As Exception
                                .Series.Remove(.Series(c))
                                .Series.Add(c)
                            End Try

                            Dim max As Double = 0

                            ' Unlike the first three charts, this loop reads every row up to the
                            ' upper bound.
                            For n As Integer = 1 To SharedData.getupperbound(0)
                                max = Math.Max(max, SharedData(n, r + 1))

                                ' With Object operands, <> Nothing is also False for a zero x or
                                ' an empty string. Such points are skipped, except in row 1, where
                                ' a point at y = 0 starts the curve at the origin, as in Gráfico.
                                If SharedData(n, r) <> Nothing Then
                                    .Series(c).Points.AddXY(SharedData(n, r), New Object() {SharedData(n, r + 1)})
                                Else
                                    If n = 1 Then .Series(c).Points.AddXY(SharedData(n, r), New Object() {0})
                                End If
                            Next
                        Next

                        Gráfico.FormatarGrafico()

                        If My.Settings.UserLanguagePreference = "en" Then Gráfico.Label1.Text = "Maximum rate of heat release: " & FormatarNum(fl_Qmax(fl_CurSeparated) / 1000000, 2) & " MW"
                        If My.Settings.UserLanguagePreference = "pt" Then Gráfico.Label1.Text = "Taxa máxima de libertação de calor: " & FormatarNum(fl_Qmax(fl_CurSeparated) / 1000000, 2) & " MW"

                        ms = New MemoryStream
                        Gráfico.AxMSChart1.SaveImage(ms, System.Drawing.Imaging.ImageFormat.Emf)
                        data = ms.ToArray()

                        ms.Dispose()

                        emf = New System.Drawing.Imaging.Metafile(New MemoryStream(data))
                        h.PutEnhMetafileOnClipboard(MenuInicial.Handle, emf)

                        emf.Dispose()

                        graphQ()

                        ' Unlike the other sections, the heading needs no language branch; only
                        ' the flame suffix and number change.
                        If fl_NumSeparated > 1 Then
                            value += "\par\par\par\par {\b                                                                            RHR - " & sufixo & i & "}"
                        Else
                            value &= "\par\par\par\par {\b                                                                            RHR}"
                        End If

                        value &= "\par " & Elefir_EN.Utilities.Rtf.Helpers.GetRtfImage(dir_Renamed & "\graficoQ.wmf", 498, 318)
                        value &= "\par " & Gráfico.Label1.Text

                        f = f + 1
                        pbGráfico.ProgressBar1.Value = f

                        System.Windows.Forms.Application.DoEvents()

                    Next

                    pbGráfico.Hide()

                End If

                Me.BringToFront()

                ' Variable-count interval mode is set for the temperature chart, and the branches
                ' below then give it an explicit major-grid interval.
                .ChartAreas(0).AxisY.IntervalAutoMode = IntervalAutoMode.VariableCount

                ' Either flag selects the compartment-only data. Any other case uses
                ' graph_CompartimentoAço and adds the steel maxima to the caption.
                If opção7_1 = True Or opção8_1 = True Then

                    .Series.Clear()

                    SharedData = graph_Compartimento()

                    D_max = Math.Max(TmaxComp, temperatura_critica)
                    ' Rounds the larger temperature to hundreds and adds 100. For example, 843
                    ' gives 800 + 100 = 900, and 850 rounds half to even to 800, also giving 900.
                    ' The interval is then the top divided by 100, here 9, and for non-negative
                    ' values the top is always at least 50 above the larger temperature.
                    D_max = (Math.Round(D_max / 100, 0) * 100) + 100
                    D_min = 0

                    .ChartAreas(0).AxisY.Maximum = D_max
                    .ChartAreas(0).AxisY.MajorGrid.Interval = D_max / 100

                    If My.Settings.UserLanguagePreference = "en" Then
                        Gráfico.Label1.Text = "[Maximum temperature] Compartment: " & FormatarNum(TmaxComp, 1) & " ºC"
                        Gráfico.Label1.Text += " at " & FormatarNum(tempoMaxComp, 2) & " min"
                    End If

                    If My.Settings.UserLanguagePreference = "pt" Then
                        Gráfico.Label1.Text = "[Temperatura máxima] Compartimento: " & FormatarNum(TmaxComp, 1) & " ºC"
                        Gráfico.Label1.Text += " aos " & FormatarNum(tempoMaxComp, 2) & " min"
                    End If

                    If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par\par\par {\b                                   TEMPERATURA DO COMPARTIMENTO DE INCÊNDIO}"
                    If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par\par\par {\b                                          FIRE COMPARTMENT TEMPERATURE}"

                Else
                    SharedData = graph_CompartimentoAço()
                    D_max = Math.Max(TmaxComp, temperatura_critica)

                    .Series.Clear()

                    ' Same rounding as the other branch, written straight onto the axis, with the
                    ' interval read back from it.
                    .ChartAreas(0).AxisY.Maximum = (Math.Round(D_max / 100, 0) * 100) + 100
                    .ChartAreas(0).AxisY.MajorGrid.Interval = .ChartAreas(0).AxisY.Maximum / 100

                    If My.Settings.UserLanguagePreference = "en" Then
                        Gráfico.Label1.Text = "[Maximum temperature] Compartment: " & FormatarNum(TmaxComp, 1) & " ºC"
                        Gráfico.Label1.Text += " at " & FormatarNum(tempoMaxComp, 2) & " min"

                        Gráfico.Label1.Text += " / Steel: " & FormatarNum(TmaxAço, 1) & " ºC"
                        Gráfico.Label1.Text += " at " & FormatarNum(tempoMaxAço, 2) & " min"
                    End If

                    If My.Settings.UserLanguagePreference = "pt" Then
                        Gráfico.Label1.Text = "[Temperatura máxima] Compartimento: " & FormatarNum(TmaxComp, 1) & " ºC"
                        Gráfico.Label1.Text += " aos " & FormatarNum(tempoMaxComp, 2) & " min"

                        Gráfico.Label1.Text += " / Aço: " & FormatarNum(TmaxAço, 1) & " ºC"
                        Gráfico.Label1.Text += " aos " & FormatarNum(tempoMaxAço, 2) & " min"
                    End If

                    If My.Settings.UserLanguagePreference = "pt" Then value &= "\par\par\par\par {\b                     TEMPERATURA DO COMPARTIMENTO DE INCÊNDIO E AÇO}"
                    If My.Settings.UserLanguagePreference = "en" Then value &= "\par\par\par\par {\b                         FIRE COMPARTMENT AND STEEL TEMPERATURE}"

                End If


                If My.Settings.UserLanguagePreference = "en" Then .ChartAreas(0).AxisY.Title = "Temperature [" & Chr(176) & "C]"
                If My.Settings.UserLanguagePreference = "pt" Then .ChartAreas(0).AxisY.Title = "Temperatura [" & Chr(176) & "C]"

                .Series.Clear()

                For m As Integer = 0 To SharedData.GetUpperBound(1) Step 2
                    Dim c As String = SharedData(0, m)
                    Try
                        .Series.Add(c)
                    Catch ex As Exception
                        .Series.Remove(.Series(c))
                        .Series.Add(c)
                    End Try
                    ' Rows whose x value fails the <> Nothing test are skipped here, with no row-1
                    ' exception as in the RHR chart.
                    For n As Integer = 1 To ((SharedData.getupperbound(0)))
                        If SharedData(n, m) <> Nothing Then .Series(c).Points.AddXY(SharedData(n, m), New Object() {SharedData(n, m + 1)})
                    Next
                Next

                Gráfico.FormatarGrafico()

                ms = New MemoryStream
                Gráfico.AxMSChart1.SaveImage(ms, System.Drawing.Imaging.ImageFormat.Emf)
                data = ms.ToArray()

                ms.Dispose()

                h = New ClipboardMetafileHelper
                emf = New System.Drawing.Imaging.Metafile(New MemoryStream(data))
                h.PutEnhMetafileOnClipboard(MenuInicial.Handle, emf)

                emf.Dispose()

                graphTT()

                value &= "\par " & Elefir_EN.Utilities.Rtf.Helpers.GetRtfImage(dir_Renamed & "\graficoTT.wmf", 498, 318)
                value &= "\par " & Gráfico.Label1.Text

                ms.Dispose()
            End With
        End If

        ' Appends the closing text and brace for the RTF group held in value. When showGraph is
        ' False, this is the only text added.
        value &= "\f1\fs22\par}"

        RichTextBox1.Rtf = value

        'Assign Pages
        checkPrint = 0
        ' Resetting the character index and page counter before invalidating makes the rebuilt
        ' preview start at the first character with page 1.
        pages = 1
        PrintPreviewControl1.InvalidatePreview()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This deletes any file left at the path, then runs clip.exe with the path, both quoted as
    ''' folders may hold spaces, and blocks until it exits. graphLf, graphArea, graphDiam and graphQ
    ''' do the same for their own files.
    ''' </summary>
    Private Sub graphTT()
        Dim path As String = dir_Renamed & "\graficoTT.wmf"
        ' Kill runs only when Dir finds a file at the path, so a missing file raises no error.
        If Dir(path) <> "" Then
            Kill(path)
        End If
        Shell("""" & ElefirDir & "\clip.exe"" """ & path & """", AppWinStyle.MinimizedFocus, True)
    End Sub

    Private Sub graphLf()
        Dim path As String = dir_Renamed & "\graficoLf.wmf"
        If Dir(path) <> "" Then
            Kill(path)
        End If
        Shell("""" & ElefirDir & "\clip.exe"" """ & path & """", AppWinStyle.MinimizedFocus, True)
    End Sub

    Private Sub graphArea()
        Dim path As String = dir_Renamed & "\graficoArea.wmf"
        If Dir(path) <> "" Then
            Kill(path)
        End If
        Shell("""" & ElefirDir & "\clip.exe"" """ & path & """", AppWinStyle.MinimizedFocus, True)
    End Sub

    Private Sub graphDiam()
        Dim path As String = dir_Renamed & "\graficoDiam.wmf"
        If Dir(path) <> "" Then
            Kill(path)
        End If
        Shell("""" & ElefirDir & "\clip.exe"" """ & path & """", AppWinStyle.MinimizedFocus, True)
    End Sub

    Private Sub graphQ()
        Dim path As String = dir_Renamed & "\graficoQ.wmf"
        If Dir(path) <> "" Then
            Kill(path)
        End If
        Shell("""" & ElefirDir & "\clip.exe"" """ & path & """", AppWinStyle.MinimizedFocus, True)
    End Sub

    Private Sub exitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves the report chosen in the dialog, as RTF or plain text depending on the file name.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSave.Click
        With SaveFileDialog1
            .Filter = "Rich Text Files (*.rtf)|*.rtf"
            ' Specify which file is active when the dialog box is opened. Note that the file filter must be set before initializing this property. 
            ' 1 = first extension—in other words, use the first extension in the filter.
            .FilterIndex = 1
            .Title = "Save Report As"
            ' Ensure that path to file is valid.
            .CheckPathExists = True
            ' Ensure that long file names are used.
            .ValidateNames = True
            ' If the user enters shortcut, resolve the shortcut. If the user enters a shortcut to a file, FileName is the path to the linked file, not to the shortcut itself. 
            .DereferenceLinks = True
            ' Set initial directory as My Documents.
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' Display the dialog box in window; Cancel writes nothing.
            If .ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            Try
                ' If the user provided a file, try to save it.
                If .FileName <> "" Then
                    ' Set additional save settings.
                    RichTextBox1.AutoWordSelection = True
                    RichTextBox1.ScrollBars = RichTextBoxScrollBars.Vertical
                    RichTextBox1.WordWrap = True
                    ' Check if file is RTF. If it is, save it in RichText format; otherwise, save it as plain text.
                    If .FileName.Substring(.FileName.Length - 3).ToUpper() = "RTF" Then
                        RichTextBox1.SaveFile(.FileName, RichTextBoxStreamType.RichText)
                    Else
                        RichTextBox1.SaveFile(.FileName, RichTextBoxStreamType.PlainText)
                    End If
                End If
            Catch ex As Exception
                ' If the file cannot be saved, show an error message.
                If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar guardar." & vbCrLf & vbCrLf & "Verifique se tem permissão de escrita!"
                If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to save." & vbCrLf & vbCrLf & "Check if you have write permission!"
                ' The message box appears only for the "pt" or "en" preference; any other value
                ' shows nothing.
                If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
                If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Load appends to value rather than assigning it. Emptying it here keeps this report's text
    ''' out of the next one built.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        value = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index of the next RichTextBox1 character to print. Each PrintPage passes it to
    ''' RichTextBox1.Print and stores the index returned.
    ''' </summary>
    Private checkPrint As Integer
    ''' <summary>
    ''' Number printed in the footer of the page being drawn. Once a pass ends, it is one more than
    ''' the number of pages printed.
    ''' </summary>
    Private pages As Integer = 0
    ''' <summary>
    ''' Runs at the start of every print or preview pass, so each pass begins at character 0 and
    ''' page 1. The preview is set to one row while the pages are still being counted.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        checkPrint = 0
        pages = 1
        PrintPreviewControl1.Rows = 1

    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' After 3 pages, pages is 4, so the preview shows 3 rows, one page per row, and never
        ' fewer than 1.
        PrintPreviewControl1.Rows = Math.Max(pages - 1, 1)
        NeedRefresh = False
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Fills the page with text from checkPrint onward. The result is kept as the start for the
        ' next page and compared with TextLength at the end. The header and footer are drawn
        ' afterwards on the same Graphics.
        checkPrint = RichTextBox1.Print(checkPrint, RichTextBox1.TextLength, e)

        Dim ybot As Integer = 10
        Dim f As New Font(RichTextBox1.Font, FontStyle.Regular)

        Dim myText As String = ""
        Dim buga As String = ""
        Dim cen As Integer

        ' Colons are removed from the text of MenuInicial's version label before it is printed at
        ' the left of the footer.
        myText = "          Elefir-EN " & Replace(MenuInicial.lblVersion.Text, ":", "")

        If SL.isRegistered Then
            buga = "Software registered"
        Else
            buga = "Demonstration version"
        End If

        Dim strSize As SizeF = e.Graphics.MeasureString("Page " & pages, f)

        ' Places the footer baseline 50 units plus the text height above the bottom of the page
        ' bounds.
        ybot = e.PageBounds.Height - strSize.Height - 50

        ' The page number is right-aligned 50 units in from the right edge. The version text sits
        ' at x = 0, and buga is centred over the page width less 50.
        e.Graphics.DrawString("Page " & pages, f, Brushes.Black, e.PageBounds.Width - e.PageBounds.Left - 50 - strSize.Width, ybot)

        e.Graphics.DrawString(myText, f, Brushes.Black, 0, ybot)

        strSize = e.Graphics.MeasureString(buga, f)
        cen = (e.PageBounds.Width - strSize.Width - 50) / 2

        e.Graphics.DrawString(buga, f, Brushes.Black, cen, ybot)

        ' Incremented after the footer is drawn, so the next page shows the next number and
        ' EndPrint can derive the page count.
        pages += 1

        e.Graphics.DrawLine(Pens.Black, e.PageBounds.Left + 30, ybot - 10, e.PageBounds.Right - 30, ybot - 10)

        Dim f2 As New Font(f.Name, f.Size + 4, FontStyle.Bold)
        e.Graphics.DrawString("ELEFIR-EN  REPORT", f2, Brushes.Black, 75, 30)

        e.Graphics.DrawImage(My.Resources.Chama, New RectangleF(30, 20, 48, 48))

        ' strSize now measures buga rather than the page number, so the header rule sits 60 units
        ' below that text's height.
        e.Graphics.DrawLine(Pens.Black, e.PageBounds.Left + 30, strSize.Height + 60, e.PageBounds.Right - 30, strSize.Height + 60)

        ' Determine whether there are more pages to print
        If checkPrint < RichTextBox1.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        PageSetupDialog1.ShowDialog()
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Mono's previews leave their controller on the document and reuse any such one they
            ' find, so each print or dialog preview starts from a plain one.
            PrintDocument1.PrintController = New StandardPrintController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        PrintDocument1.PrintController = New StandardPrintController
        PrintPreviewDialog1.ShowDialog()
        PrintDocument1.PrintController = New StandardPrintController
    End Sub

    ''' <summary>
    ''' Switches between the editable text and the print preview. Print and Page Setup are visible
    ''' exactly when the caption has just been set to Editar or Edit. In English, a caption other
    ''' than Edit or View Report is left unchanged while those buttons are shown.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If My.Settings.UserLanguagePreference = "pt" Then
            If Button3.Text = "Editar" Then
                Button3.Text = "Ver Relatório"
                btnPrint.Visible = False
                btnPageSetup.Visible = False
            Else
                Button3.Text = "Editar"
                btnPrint.Visible = True
                btnPageSetup.Visible = True
            End If
        Else
            If Button3.Text = "Edit" Then
                Button3.Text = "View Report"
                btnPrint.Visible = False
                btnPageSetup.Visible = False
            Else
                If Button3.Text = "View Report" Then Button3.Text = "Edit"
                btnPrint.Visible = True
                btnPageSetup.Visible = True
            End If
        End If

        RichTextBox1.Visible = Not RichTextBox1.Visible
        PrintPreviewControl1.Visible = Not PrintPreviewControl1.Visible
        ' On entering the preview, the counters are reset. The pages are rebuilt only if the text
        ' changed since the last pass ended; otherwise the existing preview is shown.
        If PrintPreviewControl1.Visible = True Then
            checkPrint = 0
            pages = 1
            If NeedRefresh Then PrintPreviewControl1.InvalidatePreview()
        End If

    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        NeedRefresh = True
    End Sub
End Class
