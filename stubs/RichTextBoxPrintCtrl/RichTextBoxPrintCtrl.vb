' Stand-in for the outside control RichTextBoxPrintCtrl (a RichTextBox that prints a range of
' its text), not available here. Print lays the plain text out line by line in the page's margins
' with the control's font, prints one page and returns the offset where the next page starts.
' Rtf takes what the Windows control takes: Mono's RichTextBox shows raw non-ASCII characters as
' "?" and fails on a second picture (it draws none), so they go in as \uN? escapes and the
' pictures are left out.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Global.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        Public Shadows Property Rtf As String
            Get
                Return MyBase.Rtf
            End Get
            Set(value As String)
                MyBase.Rtf = Regex.Replace(Regex.Replace(value, "\{\\pict[^}]*\}", ""), "[^\x00-\x7F]", Function(c) "\u" & AscW(c.Value) & "?")
            End Set
        End Property

        Public Function Print(charFrom As Integer, charTo As Integer, e As PrintPageEventArgs) As Integer
            ' On a printer page (not a preview, drawn at the screen's 96 dpi) Mono places text in
            ' points whatever the page unit, while lines and images follow the unit. In points
            ' scaled to hundredths of an inch, both land where the page's bounds say, for this text
            ' and what the caller draws after it; text then comes out at 72% of its size, so the
            ' control's own text is drawn with a font that much larger.
            Dim f As Font = Font
            If e.Graphics.DpiX <> 96 Then
                e.Graphics.PageUnit = GraphicsUnit.Point
                e.Graphics.ScaleTransform(0.72F, 0.72F)
                f = New Font(Font.FontFamily, Font.SizeInPoints / 0.72F, Font.Style)
            End If
            Dim bounds As Rectangle = e.MarginBounds
            Dim all As String = Text
            Dim last As Integer = Math.Min(charTo, all.Length)
            Dim pos As Integer = charFrom, y As Single = bounds.Top
            While pos < last
                Dim lineEnd As Integer = all.IndexOf(ControlChars.Lf, pos, last - pos)
                If lineEnd < 0 Then lineEnd = last
                Dim line As String = all.Substring(pos, lineEnd - pos)
                Dim height As Single = e.Graphics.MeasureString(line & " ", f, bounds.Width).Height
                If y + height > bounds.Bottom AndAlso y > bounds.Top Then Exit While
                e.Graphics.DrawString(line, f, Brushes.Black, New RectangleF(bounds.Left, y, bounds.Width, height))
                y += height
                pos = lineEnd + 1
            End While
            Return Math.Min(pos, last)
        End Function
    End Class
End Namespace
