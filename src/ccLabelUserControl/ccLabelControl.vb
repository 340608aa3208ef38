' Draws text written in a small tag markup in a UserControl. The supported tags are <red>,
' <green>, <s>/<sym>, <b>, <sub>, <sup> and <br>, plus line breaks and the escapes &lt and &gt.
' Setting Text repaints the control and also calls RedrawContents directly, and Paint calls
' RedrawContents as well. RedrawContents lays the text out word by word, wraps at Width unless
' AutoSize is on, and then resizes the control to what it drew. RTFText turns part of the same
' markup into RTF. DimensionData lets the designer edit the owner's location and size as one
' expandable property.
Imports System.Drawing
Imports System.ComponentModel

Namespace ccLabelUserControl
Public Class ccLabel
    Inherits UserControl

    Public Enum TextAlignOptions
        Left
        Middle
        Right
    End Enum

    ''' <summary>
    ''' Holds the raw markup; RedrawContents and RTFText both parse it on every call.
    ''' </summary>
    Private m_Text As String
    ''' <summary>
    ''' When True, RedrawContents never wraps and sets the width from the widest line; when False,
    ''' text wraps at the current Width.
    ''' </summary>
    Private m_AutoSize As Boolean
    Private m_TextAlign As TextAlignOptions

    ' For the multi-alignment. Will use Dimensions.Location & Dimensions.MySize
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Dimensions() As DimensionData
        Get
            ' Each read returns a new wrapper holding only a reference to this control, so edits
            ' through it change this control directly.
            Return New DimensionData(Me)
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
    End Sub

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
    Browsable(True)> _
    Public Overrides Property Text() As String
        Get
            Return Me.m_Text
        End Get
        Set(ByVal Value As String)

            ' Assigning the same text returns early, so no redraw or resize happens.
            If Value = Me.m_Text Then
                Return
            End If

            Me.m_Text = Value

            ' Refresh repaints through Paint, which already calls RedrawContents. The direct call
            ' also sizes the control while its form is hidden, where no Paint runs.
            Me.Refresh()
            ' The Using block disposes the Graphics object; what is drawn here is replaced by the
            ' next Paint.
            Using grafico As Graphics = Me.CreateGraphics()
                RedrawContents(grafico)
            End Using


        End Set
    End Property

    <Browsable(True), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Overrides Property AutoSize() As Boolean
        Get
            Return Me.m_AutoSize
        End Get
        Set(ByVal value As Boolean)
            If value = Me.m_AutoSize Then
                Return
            End If
            Me.m_AutoSize = value
            Me.Refresh()

            Me.Refresh()
        End Set
    End Property

    <Browsable(True), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property TextAlign() As TextAlignOptions
        Get
            Return Me.m_TextAlign
        End Get
        Set(ByVal value As TextAlignOptions)
            Me.m_TextAlign = value
        End Set
    End Property

    ' Convert string into one used for display in RichTextBox
    Public ReadOnly Property RTFText() As String
        Get
            ' The replacements run in order, so tags are converted before "&lt" and "&gt" become
            ' angle brackets. For example, "a&ltb" yields "a<b" and is never mistaken for a tag.
            ' The tags <red>, <green>, <sup> and <br> pass through unchanged.
            Dim rtf As String = Me.m_Text

            rtf = Replace(rtf, "<sym>", "\f1")
            rtf = Replace(rtf, "</sym>", "\f0")

            rtf = Replace(rtf, "<s>", "\f1") ' switch to "symbol" font
            rtf = Replace(rtf, "</s>", "\f0") ' switch to regular font

            rtf = Replace(rtf, "<sub>", "\dn3\fs15") ' subscript
            rtf = Replace(rtf, "</sub>", "\up0\fs18") ' switch to regular

            rtf = Replace(rtf, "</sub>", "\up0\fs18") ' switch to regular

            ' <b> opens an RTF group with bold on, and the closing brace ends that group, which
            ' ends the bold.
            rtf = Replace(rtf, "<b>", "{\b ")
            rtf = Replace(rtf, "</b>", "}")

            rtf = Replace(rtf, vbCrLf, "\line ")

            ' Special Espaco =<
            rtf = Replace(rtf, "&lt", "<")
            ' Special Espaco =>
            rtf = Replace(rtf, "&gt", ">")
            ' Special Espaco =!
            rtf = Replace(rtf, "≠", "{\field{\*\fldinst SYMBOL 185 \\f ""Symbol"" \\s 12}}")

            Return rtf
        End Get
    End Property

    Public Sub RedrawContents(ByVal e As Graphics)
        'Declare local variables
        Dim i, j As Integer
        Dim t As String
        Dim subscript As Boolean
        Dim pos_x, pos_y_max As Integer
        Dim pos_x_max As Integer

        Dim strFormat As StringFormat = StringFormat.GenericTypographic()
        strFormat.FormatFlags = StringFormatFlags.NoWrap
        strFormat.FormatFlags += StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.FitBlackBox

        ' texto a mostrar
        Dim TextoRenderizar As String = m_Text

        ' Convert newlines to "<br>" strings
        TextoRenderizar = Replace(TextoRenderizar, vbCrLf, "<br>")

        ' Each piece after the first starts with a tag name ending in ">". For example, "a<b>x</b>
        ' y" splits into "a", "b>x" and "/b> y". Those pieces draw "a", a bold "x", and then " y"
        ' in regular weight.
        Dim listaPalavras() As String = Split(TextoRenderizar, "<")

        ' fonte a usar
        Dim corRenderizada As Color
        Dim fonte As Font

        Dim CharSpace As Size
        Dim altLinha As Integer = 0
        Dim AlturaCarater As Size
        ' set render hint
        e.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixel
        ' usado para obter tamanho da letra
        AlturaCarater = TextRenderer.MeasureText(e, "O", Me.Font)

        ' Using a private copy lets TrocarFonte dispose each previous font without touching
        ' Me.Font.
        fonte = New Font(Me.Font.Name, Me.Font.Size)

        Dim offsetSubscript As Single = 0
        corRenderizada = Me.ForeColor

        Dim strArray(1) As String
        Dim skip As Boolean = False
        For i = 0 To UBound(listaPalavras)
            ' A piece with no ">" is plain text; this covers the first piece and a "<" that is
            ' never closed.
            If listaPalavras(i).Contains(">") Then
                t = ""
                strArray(0) = listaPalavras(i).Substring(0, listaPalavras(i).IndexOf(">")) 'command name
                strArray(1) = listaPalavras(i).Substring(listaPalavras(i).IndexOf(">") + 1) 'command parameters (=the rest of the string)

                ' An unknown tag name falls to Case Else and is drawn as text, so "<x>y" draws
                ' "xy".
                Select Case strArray(0)
                    Case "red"
                        corRenderizada = Color.Red
                    Case "green"
                        corRenderizada = Color.FromArgb(0, 200, 0)
                    Case "/red", "/green"
                        corRenderizada = Me.ForeColor
                    Case "s", "sym"
                        ' Switching to the symbol font keeps the current size but drops bold; the
                        ' closing tag returns to the control's font family.
                        fonte = TrocarFonte(fonte, New Font("symbol", fonte.Size))
                    Case "/s", "/sym"
                        fonte = TrocarFonte(fonte, New Font(Me.Font.Name, fonte.Size))
                    Case "b"
                        fonte = TrocarFonte(fonte, New Font(fonte.Name, fonte.Size, FontStyle.Bold))
                    Case "/b"
                        fonte = TrocarFonte(fonte, New Font(fonte.Name, fonte.Size, FontStyle.Regular))
                    Case "sub"
                        subscript = True
                        ' For a 10 pt control font, <sub> drops the size to 80% of the current
                        ' size (8 pt) and moves the drawing position down 5 units. A nested <sub>
                        ' shrinks the text and lowers it again.
                        fonte = TrocarFonte(fonte, New Font(fonte.Name, CSng(fonte.Size * 0.8)))
                        CharSpace = TextRenderer.MeasureText(e, "O", fonte)
                        offsetSubscript += Me.Font.Size / 2
                    Case "/sub"
                        ' The offset is removed only when in subscript. The size returns to the
                        ' control's font size, not to the size in use before <sub>.
                        If subscript = True Then offsetSubscript -= Me.Font.Size / 2
                        fonte = TrocarFonte(fonte, New Font(fonte.Name, Me.Font.Size))
                        subscript = False
                    Case "sup"
                        subscript = False
                        ' <sup> only shrinks the font to 70%; it has no vertical offset, so the
                        ' text is drawn at the current line position.
                        fonte = TrocarFonte(fonte, New Font(fonte.Name, CSng(fonte.Size * 0.7)))
                    Case "/sup"
                        fonte = TrocarFonte(fonte, New Font(fonte.Name, Me.Font.Size))
                    Case "br"
                        ' Each <br>, including every CRLF converted above, moves down by the
                        ' height of "O" in the current font and back to the left edge.
                        CharSpace = e.MeasureString("O", fonte).ToSize()
                        offsetSubscript += CharSpace.Height
                        pos_x = 0
                    Case Else
                        t = strArray(0)
                End Select
                t &= strArray(1)
            Else
                t = listaPalavras(i)
            End If

            ' verificar "menor/maior" 
            If t.Contains("&lt") Then
                t = t.Replace("&lt", "<")
            End If
            If t.Contains("&gt") Then
                t = t.Replace("&gt", ">")
            End If

            ' Repeated spaces produce empty entries, which the check below skips, so they add no
            ' width.
            Dim palavrasDaLinha() As String = t.Split(New Char() {" "c})

            For j = 0 To UBound(palavrasDaLinha)
                If palavrasDaLinha(j) <> "" Then
                    ' end of word
                    Dim Palavra As String = palavrasDaLinha(j)

                    If j < UBound(palavrasDaLinha) Then
                        ' set proper size for font
                        If t.StartsWith(" ") Then Palavra = " " & Palavra
                        ' Every word except the last in a piece is measured with a trailing space.
                        ' Text that directly follows a tag therefore has no gap before it.
                        ' The space is measured before a "|" taken off again, since Mono does not
                        ' count a trailing space.
                        CharSpace = TextRenderer.MeasureText(e, Palavra & " |", fonte, New Size(0, 0), TextFormatFlags.NoPadding)
                        CharSpace.Width -= TextRenderer.MeasureText(e, "|", fonte, New Size(0, 0), TextFormatFlags.NoPadding).Width
                    Else
                        CharSpace = TextRenderer.MeasureText(e, Palavra, fonte, New Size(0, 0), TextFormatFlags.NoPadding)
                    End If

                    ' Outside AutoSize, a word that would cross Width starts a new line, which
                    ' moves down by the word's padded height. A word wider than the control is
                    ' still drawn whole on its new line.
                    If Not m_AutoSize Then
                        ' change line if char size goes out of boundaries
                        If pos_x + CharSpace.Width > Me.Width Then
                            CharSpace = TextRenderer.MeasureText(e, Palavra, fonte)
                            pos_x = 0
                            If subscript = False Then offsetSubscript += CharSpace.Height Else offsetSubscript += CharSpace.Height
                        Else
                        End If
                    Else
                    End If

                    ' put a char on screen
                    TextRenderer.DrawText(e, Palavra, fonte, New Point(pos_x, CInt(offsetSubscript)), corRenderizada)

                    ' increment space
                    pos_x += CharSpace.Width
                    pos_x_max = Math.Max(pos_x, pos_x_max)
                    ' CharSpace.Height is reused as this word's bottom edge. For example, height
                    ' 15 at offset 5 gives 22, and pos_y_max keeps the lowest bottom seen.
                    CharSpace.Height = CInt(CharSpace.Height + (offsetSubscript + 2))
                    pos_y_max = Math.Max(CharSpace.Height, pos_y_max)
                End If
            Next
        Next

        ' Only the font in use at the end remains here; each earlier one was disposed by
        ' TrocarFonte.
        fonte.Dispose()

        ' reajusta altura
        If m_AutoSize Then
            ' pos_x_max is the right edge of the widest line drawn.
            Me.Width = pos_x_max + 3
            Me.MinimumSize = New Size(pos_x_max, pos_y_max)

            ' acerta altura do label...
            Me.Height = pos_y_max
        Else
            ' With AutoSize off, only the height follows the drawn text and the width is left as
            ' it was.
            Me.Height = pos_y_max
        End If
    End Sub

    ''' <summary>
    ''' Disposes the old font and returns the new one, so callers must assign the result back and
    ''' never reuse the old font.
    ''' </summary>
    Private Shared Function TrocarFonte(ByVal antiga As Font, ByVal nova As Font) As Font
        antiga.Dispose()
        Return nova
    End Function

    Private Sub ccLabel_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

    End Sub

    Private Sub ccLabel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ccLabel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' renderizar conteudo segundo Text…
        RedrawContents(e.Graphics)

    End Sub

    Private Sub ccLabel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub
End Class

''' <summary>
''' The ExpandableObjectConverter shows Dimensions as an expandable node in the property grid. With
''' Content serialization, the designer writes Location and MySize through it.
''' </summary>
<TypeConverter(GetType(ExpandableObjectConverter))> _
Public Class DimensionData
    ''' <summary>
    ''' Every get and set below forwards to this control, so the class stores no size or location of
    ''' its own.
    ''' </summary>
    Private owner As Control

    Friend Sub New(ByVal owner As Control)
        Me.owner = owner
    End Sub

    Public Property Location() As Point
        Get
            Return owner.Location
        End Get
        Set(ByVal Value As Point)
            owner.Location = Value
        End Set
    End Property

    Public Property MySize() As Size
        Get
            Return owner.Size
        End Get
        Set(ByVal Value As Size)
            owner.Size = Value
        End Set
    End Property

End Class
End Namespace
