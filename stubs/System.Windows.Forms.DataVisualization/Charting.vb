' Stand-in for System.Windows.Forms.DataVisualization (the chart control), whose Mono copy throws
' NotImplementedException. A renderer stand-in: only the members the program calls, drawing the
' chart area with axis titles, ranges and grid, line series in their colours, and a legend, and
' saving that drawing as an image.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Global.System.Windows.Forms.DataVisualization.Charting
    Public Enum AntiAliasingStyles
        None
        All
    End Enum
    Public Enum ChartColorPalette
        None
    End Enum
    Public Enum SeriesChartType
        Line
    End Enum
    Public Enum MarkerStyle
        None
        Circle
    End Enum
    Public Enum TextAntiAliasingQuality
        Normal
    End Enum
    Public Enum ChartDashStyle
        NotSet
        Solid
    End Enum
    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum

    Public Class Grid
        Public Property Interval As Double
        Public Property LineDashStyle As ChartDashStyle
        ''' <summary>
        ''' Grid lines default to light grey here, while the library's Grid.LineColor defaults to
        ''' black.
        ''' </summary>
        Public Property LineColor As Color = Color.LightGray
    End Class

    Public Class TickMark
        Public Property Interval As Double
        Public Property Enabled As Boolean = True
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Arial", 8)
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property IntervalAutoMode As IntervalAutoMode
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MinorTickMark As New TickMark
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle
        Public Property BorderColor As Color = Color.Black
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property TextWrapThreshold As Integer
        Public Property MaximumAutoSize As Single
        Public Property Font As Font = New Font("Arial", 8)
        Public Property Alignment As StringAlignment
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Add(New DataPoint With {.XValue = Convert.ToDouble(xValue), .YValues = Array.ConvertAll(yValue, Function(v) Convert.ToDouble(v))})
            Return Count - 1
        End Function
        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property CustomProperties As String
        Public Property MarkerSize As Integer
        Public Property MarkerStyle As MarkerStyle
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits Collection(Of Legend)
    End Class

    ' Adding or clearing series redraws the chart (once the caller has filled them).
    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Friend Owner As Control
        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            Owner?.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Invalidate()
        End Sub
        Public Overloads Function Add(name As String) As Series
            If Me.Any(Function(x) x.Name = name) Then Throw New ArgumentException("A series named " & name & " already exists.")
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function
        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Dim found = Me.FirstOrDefault(Function(s) s.Name = name)
                If found Is Nothing Then Throw New ArgumentException("No series named " & name & ".")
                Return found
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property AntiAliasing As AntiAliasingStyles
        Public Property IsSoftShadows As Boolean
        Public Property Palette As ChartColorPalette
        Public Property PaletteCustomColors As Color() = {}
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality
        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Legends As New LegendCollection
        Public ReadOnly Property Series As New SeriesCollection

        Private Shared ReadOnly DefaultColors As Color() = {Color.Red, Color.Blue, Color.Green, Color.DarkOrange, Color.Purple, Color.Brown, Color.Teal, Color.Magenta}

        Public Sub New()
            Series.Owner = Me
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' Writes the chart as drawn on screen in the format asked. An EMF can't be recorded here, so
        ' an EMF holds the drawing as one bitmap record (EMR_STRETCHDIBITS).
        Public Sub SaveImage(imageStream As IO.Stream, format As Imaging.ImageFormat)
            Using bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(BackColor)
                    Draw(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                If format.Equals(Imaging.ImageFormat.Emf) Then WriteEmf(bmp, imageStream) Else bmp.Save(imageStream, format)
            End Using
        End Sub

        ' Header, the bitmap as a bottom-up 32-bit DIB, end of file; sizes at 96 dpi.
        Private Shared Sub WriteEmf(bmp As Bitmap, imageStream As IO.Stream)
            Dim w As Integer = bmp.Width, h As Integer = bmp.Height
            Dim bits(w * h * 4 - 1) As Byte
            bmp.RotateFlip(RotateFlipType.RotateNoneFlipY)
            Dim locked = bmp.LockBits(New Rectangle(0, 0, w, h), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppRgb)
            Runtime.InteropServices.Marshal.Copy(locked.Scan0, bits, 0, bits.Length)
            bmp.UnlockBits(locked)
            Dim record As Integer = 80 + 40 + bits.Length
            Dim o As New IO.BinaryWriter(imageStream)
            For Each v As Integer In {1, 88, 0, 0, w - 1, h - 1, 0, 0, w * 2540 \ 96, h * 2540 \ 96, &H464D4520, &H10000, 88 + record + 20, 3, 1, 0, 0, 0, 1024, 768, 271, 203,
                                      81, record, 0, 0, w - 1, h - 1, 0, 0, 0, 0, w, h, 80, 40, 120, bits.Length, 0, &HCC0020, w, h,
                                      40, w, h, &H200001, 0, bits.Length, 0, 0, 0, 0}
                o.Write(v)
            Next
            o.Write(bits)
            For Each v As Integer In {14, 20, 0, 16, 20}
                o.Write(v)
            Next
            o.Flush()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        Private Function SeriesColor(index As Integer) As Color
            Dim s As Series = Series(index)
            If Not s.Color.IsEmpty Then Return s.Color
            If PaletteCustomColors IsNot Nothing AndAlso index < PaletteCustomColors.Length Then Return PaletteCustomColors(index)
            Return DefaultColors(index Mod DefaultColors.Length)
        End Function

        ' Range of an axis: its Minimum/Maximum where set, else the data's.
        Private Shared Sub Range(axis As Axis, values As IEnumerable(Of Double), ByRef min As Double, ByRef max As Double)
            Dim list = values.Where(Function(v) Not Double.IsNaN(v)).ToList()
            min = If(Double.IsNaN(axis.Minimum), If(list.Count > 0, Math.Min(0, list.Min()), 0), axis.Minimum)
            max = If(Double.IsNaN(axis.Maximum), If(list.Count > 0, list.Max(), 1), axis.Maximum)
            If max <= min Then max = min + 1
        End Sub

        Private Shared Function StepOf(axis As Axis, min As Double, max As Double) As Double
            Dim stepValue As Double = If(axis.MajorGrid.Interval > 0, axis.MajorGrid.Interval, axis.Interval)
            ' Here a set interval that would give more than 50 steps is replaced by a 1, 2 or 5
            ' step near a tenth of the range (0 to 1200 gives raw 120, magnitude 100, step 200).
            ' The library keeps the interval it is given. IntervalAutoMode, the minor grid and the
            ' tick marks are not used.
            If stepValue <= 0 OrElse (max - min) / stepValue > 50 Then
                Dim raw = (max - min) / 10
                Dim mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
                stepValue = {1, 2, 5, 10}.Select(Function(m) m * mag).First(Function(v) v >= raw)
            End If
            Return stepValue
        End Function

        Private Sub Draw(g As Graphics, bounds As Rectangle)
            If ChartAreas.Count = 0 Then Return
            ' Smoothing is always on here, whatever AntiAliasing says, unlike the library, which
            ' follows that property.
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Only the first chart area is drawn, and every series goes into it whatever its
            ' ChartArea names. The library draws each area and places series by name.
            Dim area As ChartArea = ChartAreas(0)
            Dim legendFont As Font = If(Legends.Count > 0, Legends(0).Font, Font)
            Dim legendHeight As Integer = If(Series.Count > 0, CInt(g.MeasureString("X", legendFont).Height) + 6, 0)
            Dim titleX As SizeF = g.MeasureString(If(area.AxisX.Title, ""), area.AxisX.TitleFont)
            Dim titleY As SizeF = g.MeasureString(If(area.AxisY.Title, ""), area.AxisY.TitleFont)
            Dim plot As New Rectangle(bounds.Left + CInt(titleY.Height) + 45, bounds.Top + 10, 0, 0)
            plot.Width = bounds.Right - 15 - plot.Left
            plot.Height = bounds.Bottom - legendHeight - CInt(titleX.Height) - 25 - plot.Top
            If plot.Width < 10 OrElse plot.Height < 10 Then Return

            Dim xmin, xmax, ymin, ymax As Double
            Range(area.AxisX, Series.SelectMany(Function(s) s.Points).Select(Function(p) p.XValue), xmin, xmax)
            Range(area.AxisY, Series.SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0)), ymin, ymax)
            Dim px = Function(x As Double) CSng(plot.Left + (x - xmin) / (xmax - xmin) * plot.Width)
            Dim py = Function(y As Double) CSng(plot.Bottom - (y - ymin) / (ymax - ymin) * plot.Height)

            Using gridPen As New Pen(area.AxisX.MajorGrid.LineColor), axisFont As New Font("Arial", 8)
                Dim stepX = StepOf(area.AxisX, xmin, xmax)
                Dim v As Double = Math.Ceiling(xmin / stepX) * stepX
                While v <= xmax + stepX / 1000
                    g.DrawLine(gridPen, px(v), plot.Top, px(v), plot.Bottom)
                    Dim label = Math.Round(v, 6).ToString(Globalization.CultureInfo.InvariantCulture)
                    Dim size = g.MeasureString(label, axisFont)
                    g.DrawString(label, axisFont, Brushes.Black, px(v) - size.Width / 2, plot.Bottom + 2)
                    v += stepX
                End While
                gridPen.Color = area.AxisY.MajorGrid.LineColor
                Dim stepY = StepOf(area.AxisY, ymin, ymax)
                v = Math.Ceiling(ymin / stepY) * stepY
                While v <= ymax + stepY / 1000
                    g.DrawLine(gridPen, plot.Left, py(v), plot.Right, py(v))
                    Dim label = Math.Round(v, 6).ToString(Globalization.CultureInfo.InvariantCulture)
                    Dim size = g.MeasureString(label, axisFont)
                    g.DrawString(label, axisFont, Brushes.Black, plot.Left - size.Width - 2, py(v) - size.Height / 2)
                    v += stepY
                End While
            End Using
            Using borderPen As New Pen(area.BorderColor, area.BorderWidth)
                g.DrawRectangle(borderPen, plot)
            End Using
            g.DrawString(area.AxisX.Title, area.AxisX.TitleFont, Brushes.Black, plot.Left + (plot.Width - titleX.Width) / 2, plot.Bottom + 18)
            Dim state = g.Save()
            g.TranslateTransform(bounds.Left + 2, plot.Top + (plot.Height + titleY.Width) / 2)
            g.RotateTransform(-90)
            g.DrawString(area.AxisY.Title, area.AxisY.TitleFont, Brushes.Black, 0, 0)
            g.Restore(state)

            g.SetClip(plot)
            For i As Integer = 0 To Series.Count - 1
                ' Each series is drawn as plain lines at least 2 pixels wide, with no markers,
                ' whatever its ChartType, MarkerStyle or a thinner BorderWidth says. The library
                ' draws markers when MarkerStyle asks for them and uses BorderWidth as set.
                Dim pts = Series(i).Points.Select(Function(p) New PointF(px(p.XValue), py(p.YValues(0)))).ToArray()
                Using pen As New Pen(SeriesColor(i), Math.Max(2, Series(i).BorderWidth))
                    If pts.Length > 1 Then g.DrawLines(pen, pts)
                End Using
            Next
            g.ResetClip()

            ' The legend is one row of colour boxes and names under the plot, ignoring its
            ' Alignment and TextWrapThreshold. The library's legend docks to the right by default.
            Dim lx As Single = plot.Left
            Dim ly As Single = bounds.Bottom - legendHeight
            For i As Integer = 0 To Series.Count - 1
                Using brush As New SolidBrush(SeriesColor(i))
                    g.FillRectangle(brush, lx, ly + 4, 14, 8)
                End Using
                g.DrawString(Series(i).Name, legendFont, Brushes.Black, lx + 18, ly)
                lx += 30 + g.MeasureString(Series(i).Name, legendFont).Width
            Next
        End Sub
    End Class
End Namespace
