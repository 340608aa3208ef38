' Stand-in for the outside control RichTextBoxPrintCtrl (a RichTextBox that prints a range of
' its text), not available here. Print lays the plain text out in the page's margins with the
' control's font, prints one page and returns the offset where the next page starts.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Global.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        Public Function Print(charFrom As Integer, charTo As Integer, e As PrintPageEventArgs) As Integer
            Dim bounds As Rectangle = e.MarginBounds
            Dim rest As String = Text.Substring(Math.Min(charFrom, Text.Length), Math.Max(0, Math.Min(charTo, Text.Length) - charFrom))
            Dim fitted As Integer, lines As Integer
            Using format As New StringFormat(StringFormatFlags.LineLimit)
                e.Graphics.MeasureString(rest, Font, bounds.Size, format, fitted, lines)
                e.Graphics.DrawString(rest.Substring(0, fitted), Font, Brushes.Black, bounds, format)
            End Using
            Return charFrom + fitted
        End Function
    End Class
End Namespace
