''' <summary>
''' Collects a table of temperature-dependent properties for a protection material: a name, a
''' humidity value in TextBox2 and four numeric columns per grid row, the first of which is compared
''' with 20 ºC. The forward button checks the name, the humidity colour state that TextChanged sets
''' through ValueOk, and every cell. It then writes the rows to a language-specific .ini under
''' _Geral.dir_Renamed and mirrors them into _Geral.revTemp before the ordering and 20 ºC checks
''' decide whether dlgEspessura opens. Open and Save use a .prot file that holds the name line
''' followed by the same semicolon rows. _Geral.mensagem carries both message-box text and tooltip
''' text, so callers set it before showing anything.
''' </summary>
Public Class revTemperatura
    ''' <summary>
    ''' A box counts as valid only when it is non-empty and not painted red, so this relies on
    ''' ValueOk having run through TextChanged. For example, a lone "-" in TextBox2 is painted red
    ''' because negatives are not allowed there, so it fails here.
    ''' </summary>
    Private Function ValorValido(ByVal x As TextBox) As Boolean
        If x.Text = "" Then Return False
        If x.ForeColor = Color.Red Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Colours the box red or WindowText and returns False exactly when it ended up red. The
    ''' tooltip text is taken from _Geral.mensagem, which the caller sets just before the call.
    ''' Empty text is not numeric and is not "-", so it turns red and returns False, but no tooltip
    ''' is shown for it.
    ''' </summary>
    Public Function ValueOk(ByVal obj As TextBox, ByVal txt As String, Optional ByVal OnlyPositive As Boolean = False) As Boolean

        ' Check if it is a number
        If IsNumeric(obj.Text) Then
            ' The implicit String to Double conversion is only reached after IsNumeric has
            ' accepted the text.
            Dim number As Double = obj.Text
            ' Check if the number is positive
            If number < 0 Then
                ' For example, "-3" with OnlyPositive turns red, while "0" is not negative and
                ' keeps the normal colour.
                If OnlyPositive Then ' we do not allow the negative numbers
                    obj.ForeColor = Color.Red
                Else
                    obj.ForeColor = Color.FromName("WindowText")
                End If
            Else
                obj.ForeColor = Color.FromName("WindowText")
            End If
        Else
            ' IsNumeric rejects a lone minus sign, so this branch lets the user start typing a
            ' negative number when negatives are allowed.
            If obj.Text = "-" Then
                If OnlyPositive Then ' we do not allow the negative numbers
                    obj.ForeColor = Color.Red
                Else
                    obj.ForeColor = Color.FromName("WindowText")
                End If
            Else
                ' Every other non-numeric text, including the empty string, is marked invalid.
                obj.ForeColor = Color.Red
            End If
        End If

        ' Empty red text is excluded so that a cleared box does not pop up a tooltip.
        If obj.ForeColor = Color.Red And obj.Text <> "" Then

            ToolTip1.ToolTipIcon = ToolTipIcon.None
            ToolTip1.ToolTipTitle = ""
            ToolTip1.ShowAlways = True
            ToolTip1.Active = True
            ToolTip1.Show(_Geral.mensagem, obj)

        Else
            ' Deactivating the tooltip after hiding it stops ShowAlways from bringing it back for
            ' this box.
            ToolTip1.Hide(obj)
            ToolTip1.Active = False
        End If

        If obj.ForeColor = Color.Red Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Comparer is an inclusive lower bound. A null grid cell reaches here as "" through CStr,
    ''' fails IsNumeric and therefore counts as invalid. For example, "abc" and "-0.5" give False,
    ''' and "0" gives True.
    ''' </summary>
    Private Function isNumericPositive(ByVal v As String, Optional ByVal Comparer As Single = 0.0) As Boolean
        If Not IsNumeric(v) Then Return False
        ' CDbl keeps the fraction for the comparison, and zero passes with the default Comparer.
        If CDbl(v) < Comparer Then Return False
        Return True
    End Function

    ''' <summary>
    ''' The checks run in a fixed order: the name, then the humidity, then every grid cell. After
    ''' that the file and _Geral.revTemp are written, and only then are the ordering and the first
    ''' temperature checked. As a result, a table rejected by those last two checks has still
    ''' overwritten the .ini and revTemp.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Dim arqResult As String

        If TextBox1.Text = "" Then

            If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza um nome para este material"
            If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Please enter a name for this material"
            MsgBox(_Geral.mensagem, vbExclamation, _Geral.titulo)

        Else

            ' TextBox2's validity is read from the colour that TextBox2_TextChanged set, not by
            ' parsing the text again.
            If Not ValorValido(TextBox2) Then

                If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza um valor numérico positivo para o teor de água!"
                If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Please enter a positive number for humidity content!"
                MsgBox(_Geral.mensagem, vbInformation)
                TextBox2.Focus()

            Else
                Dim i, j As Integer

                ' RowCount - 2 leaves out the grid's last row, as the write loops below do. Every
                ' cell of every other row must hold a number of at least 0.
                For i = 0 To DataGridView1.RowCount - 2
                    For j = 0 To DataGridView1.ColumnCount - 1
                        If isNumericPositive(CStr(DataGridView1.Item(j, i).Value), 0) = False Then
                            If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Verifique os valores! Todos os valores têm de ser números positivos!"
                            If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Invalid values! All values must be positive numbers!"
                            MsgBox(_Geral.mensagem, vbExclamation, _Geral.titulo)
                            ' The first bad cell stops the handler before anything is written.
                            Exit Sub
                        End If
                    Next
                Next

                arqResult = ""
                If My.Settings.UserLanguagePreference = "pt" Then arqResult = "\data\revTemperatura_pt.ini"
                If My.Settings.UserLanguagePreference = "en" Then arqResult = "\data\revTemperatura_en.ini"
                ' False overwrites any previous file. Encoding.Default keeps the same encoding
                ' that Open_Click reads with.
                Using sw As New System.IO.StreamWriter(_Geral.dir_Renamed & arqResult, False, System.Text.Encoding.Default)
                    Dim i1 As Short
                    Dim v1, v2, v3, v4, v5 As String
                    For i1 = 0 To DataGridView1.RowCount - 2 ' não percorre a última linha
                        v1 = DataGridView1.Rows.Item(i1).Cells.Item(0).Value
                        v2 = DataGridView1.Rows.Item(i1).Cells.Item(1).Value
                        v3 = DataGridView1.Rows.Item(i1).Cells.Item(2).Value
                        v4 = DataGridView1.Rows.Item(i1).Cells.Item(3).Value
                        v5 = TextBox2.Text
                        ' Empty values are written as "0" so that every row always has five
                        ' fields.
                        If v1 = "" Then v1 = "0"
                        If v2 = "" Then v2 = "0"
                        If v3 = "" Then v3 = "0"
                        If v4 = "" Then v4 = "0"
                        If v5 = "" Then v5 = "0"
                        ' Each row becomes five fields, each followed by ';', with the humidity
                        ' repeated on every row. For example, cells 20, 850, 1000, 0.2 with
                        ' humidity 2 give "20;850;1000;0.2;2;".
                        sw.WriteLine(v1 & ";" & v2 & ";" & v3 & ";" & v4 & ";" & v5 & ";")

                        ' ReDim Preserve can only resize the last dimension, so rows live in the
                        ' second index. Resizing to (4, 0) on the first row trims any longer
                        ' earlier table, and after n rows the array is exactly 5 by n.
                        ReDim Preserve _Geral.revTemp(4, i1)
                        ' Val reads a leading number with '.' as the decimal separator in any
                        ' culture, which is why TextBox2 swaps commas for dots. For example,
                        ' Val("1.5") is 1.5.
                        _Geral.revTemp(0, i1) = Val(v1)
                        _Geral.revTemp(1, i1) = Val(v2)
                        _Geral.revTemp(2, i1) = Val(v3)
                        _Geral.revTemp(3, i1) = Val(v4)
                        _Geral.revTemp(4, i1) = Val(v5)

                    Next
                    sw.Close()
                End Using

                If Not _Geral.éCrescente(_Geral.revTemp) Then
                    If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Ordene por ordem crescente!"
                    If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Sort in ascending order!"
                    MsgBox(_Geral.mensagem, vbExclamation, _Geral.titulo)
                Else
                    ' The table must start at 20. For example, a first row at 25 ºC passes the
                    ' ordering check but is stopped here.
                    If _Geral.revTemp(0, 0) <> 20 Then
                        If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza as características do material de protecção a 20ºC!"
                        If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Enter the protection material characteristics at 20ºC!"
                        MsgBox(_Geral.mensagem, vbExclamation, _Geral.titulo)
                    Else
                        ' para onde vamos?
                        dlgEspessura.Show()
                        ' The next dialog is shown before this form hides, so the application
                        ' always has a visible window.
                        dlgEspessura.BringToFront()
                        Me.Hide()
                    End If
                End If


            End If

        End If


    End Sub

    ''' <summary>
    ''' This form is hidden first, then the previous step is chosen. When _Geral.defMassividade is
    ''' set, the calculation is reset and Form10 opens. Otherwise the exposure form is picked from
    ''' _Geral.perfil and, for the "other" profile, from DefPerfil's radio buttons, tested in the
    ''' order written.
    ''' </summary>
    Friend Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click

        Me.Hide()

        ' The "other" profile name is compared in the current language, and any language other
        ' than "en" uses the Portuguese label.
        Dim outro As String = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then outro = "Other"

        If Not _Geral.defMassividade Then
            ' para onde vamos?
            If (_Geral.perfil = "CHS" Or (_Geral.perfil = outro And DefPerfil.RadioButton3.Checked = True)) Then
                cExposiçãoC.Show()
                cExposiçãoC.BringToFront()
            ElseIf (_Geral.perfil = "SHS" Or _Geral.perfil = "RHS" Or (_Geral.perfil = outro And DefPerfil.RadioButton2.Checked = True)) Then
                cExposiçãoSR.Show()
                cExposiçãoSR.BringToFront()
            ElseIf _Geral.perfil = "L" Then
                cExposiçãoL.Show()
                cExposiçãoL.BringToFront()
            ElseIf _Geral.perfil = outro And DefPerfil.RadioButton5.Checked = True Then
                cExposiçãoC.Show()
                cExposiçãoC.BringToFront()
            ElseIf _Geral.perfil = outro And DefPerfil.RadioButton4.Checked = True Then
                cExposiçãoSR.Show()
                cExposiçãoSR.BringToFront()
            Else
                ' Any other profile ends here, including the "other" profile when none of
                ' RadioButton2 to RadioButton5 is checked.
                cExposiçãoIH.Show()
                cExposiçãoIH.BringToFront()
            End If
        Else
            ' The reset runs before Form10 is shown, so Form10 opens on cleared _Geral state.
            _Geral.reiniciar()
            Form10.Show()
            Form10.BringToFront()
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        _Geral.sair()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled as cancelarFecho says. A user close is handed to _Geral.sair, and
        ' other cancelled closes just bring the form back.
        e.Cancel = cancelarFecho(e)
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Show()
            Me.BringToFront()
            Me.Focus()
            _Geral.sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.BringToFront()
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The first line fills TextBox1, and each later line fills one grid row plus TextBox2. A line
    ''' with fewer than five fields makes ss(4) throw, and the Catch block then clears the form.
    ''' </summary>
    Private Sub Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, ToolStripMenuItem2.Click
        With OpenFileDialog1
            If My.Settings.UserLanguagePreference = "pt" Then _
             .Filter = "Ficheiros (*.prot)|*.prot|Todos os ficheiros (*.*)|*.*"
            If My.Settings.UserLanguagePreference = "en" Then _
                .Filter = "Files (*.prot)|*.prot|All files (*.*)|*.*"
            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then .Title = "Abrir:"
            If My.Settings.UserLanguagePreference = "en" Then .Title = "Open:"
            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' Cancelling the dialog leaves the form unchanged.
            If .ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Try
                If .FileName <> "" Then
                    Using MyReader As New System.IO.StreamReader(.FileName, System.Text.Encoding.Default)
                        TextBox1.Text = MyReader.ReadLine

                        ' Shrinking to one row drops the previous table before the file's rows are
                        ' added.
                        DataGridView1.RowCount = 1
                        While True
                            Dim s As String = MyReader.ReadLine
                            If s Is Nothing Then Exit While
                            ' The trailing ';' that the save code writes yields an empty sixth
                            ' field. Only the four grid columns are added: Mono's grid throws on
                            ' values beyond its columns.
                            Dim ss() As String = s.Split(CChar(";"))
                            DataGridView1.Rows.Add(ss.Take(DataGridView1.ColumnCount).ToArray())
                            ' Every line overwrites the humidity, so the last line wins. Files
                            ' written by this form repeat the same value on every line, so the
                            ' result does not change.
                            TextBox2.Text = ss(4)
                        End While

                        MyReader.Close()
                    End Using
                End If

            Catch exc As Exception

                ' On any read or parse error, all three inputs are reset so that no half-loaded
                ' table remains.
                TextBox1.Text = ""
                TextBox2.Text = ""
                DataGridView1.RowCount = 1

                If My.Settings.UserLanguagePreference = "pt" Then _
                    _Geral.err_mensagem = "Ocorreu um erro ao tentar abrir o ficheiro." & ControlChars.CrLf & ControlChars.CrLf & _
                    "O ficheiro está corrompido ou não é um ficheiro de dados válido!"
                If My.Settings.UserLanguagePreference = "en" Then _
                    _Geral.err_mensagem = "An error occurred while trying to open the file." & ControlChars.CrLf & ControlChars.CrLf & _
                    "The file is corrupted or it is not a valid data file!"
                If My.Settings.UserLanguagePreference = "pt" Then _
                    MsgBox(_Geral.err_mensagem, MsgBoxStyle.Critical, "Erro")
                If My.Settings.UserLanguagePreference = "en" Then _
                    MsgBox(_Geral.err_mensagem, MsgBoxStyle.Critical, "Error")
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Only the name is checked here, not the numbers. The layout is a name line followed by the
    ''' same rows Command3 writes, which is what Open_Click reads back. _Geral.revTemp is not
    ''' updated.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, ToolStripMenuItem1.Click
        If TextBox1.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza um nome para este material"
            If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Please enter a name for this material"
            MsgBox(_Geral.mensagem, vbExclamation, _Geral.titulo)
        Else
            With SaveFileDialog1
                If My.Settings.UserLanguagePreference = "pt" Then _
                    .Filter = "Ficheiros (*.prot)|*.prot|Todos os ficheiros (*.*)|*.*"
                If My.Settings.UserLanguagePreference = "en" Then _
                    .Filter = "Files (*.prot)|*.prot|All files (*.*)|*.*"
                .FilterIndex = 1
                If My.Settings.UserLanguagePreference = "pt" Then .Title = "Guardar Como:"
                If My.Settings.UserLanguagePreference = "en" Then .Title = "Save As:"
                .CheckPathExists = True
                .ValidateNames = True
                .DereferenceLinks = True
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                If .ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Try
                    If .FileName <> "" Then
                        Using MyWriter As New System.IO.StreamWriter(.FileName, False, System.Text.Encoding.Default)
                            MyWriter.WriteLine(TextBox1.Text)
                            Dim i As Short
                            Dim v1, v2, v3, v4, v5 As String
                            For i = 0 To DataGridView1.RowCount - 2
                                v1 = DataGridView1.Rows.Item(i).Cells.Item(0).Value
                                v2 = DataGridView1.Rows.Item(i).Cells.Item(1).Value
                                v3 = DataGridView1.Rows.Item(i).Cells.Item(2).Value
                                v4 = DataGridView1.Rows.Item(i).Cells.Item(3).Value
                                v5 = TextBox2.Text
                                If v1 = "" Then v1 = "0"
                                If v2 = "" Then v2 = "0"
                                If v3 = "" Then v3 = "0"
                                If v4 = "" Then v4 = "0"
                                If v5 = "" Then v5 = "0"
                                MyWriter.WriteLine(v1 & ";" & v2 & ";" & v3 & ";" & v4 & ";" & v5 & ";")
                            Next
                            MyWriter.Close()
                        End Using
                    End If
                Catch exc As Exception

                    If My.Settings.UserLanguagePreference = "pt" Then _
                        _Geral.err_mensagem = "Ocorreu um erro ao tentar guardar." & ControlChars.CrLf & ControlChars.CrLf & _
                        "Verifique se tem permissão de escrita!"
                    If My.Settings.UserLanguagePreference = "en" Then _
                        _Geral.err_mensagem = "An error occurred while trying to save." & ControlChars.CrLf & ControlChars.CrLf & _
                        "Check if you have write permission!"
                    If My.Settings.UserLanguagePreference = "pt" Then _
                        MsgBox(_Geral.err_mensagem, MsgBoxStyle.Critical, "Erro")
                    If My.Settings.UserLanguagePreference = "en" Then _
                        MsgBox(_Geral.err_mensagem, MsgBoxStyle.Critical, "Error")

                End Try
            End With
        End If
    End Sub

    Private Sub CopyCells()
        If DataGridView1.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            ' GetClipboardContent packs the selected cells, including tab-separated text, which
            ' PasteCells can split again.
            Clipboard.SetDataObject(DataGridView1.GetClipboardContent())
        End If
    End Sub

    Private Sub CopyRows()
        Dim count As Integer = DataGridView1.SelectedRows.Count
        If count > 0 Then
            ' The selected-rows collection itself is placed on the clipboard, not text.
            Clipboard.SetDataObject(DataGridView1.SelectedRows)
        End If
    End Sub
    Private Sub PasteRows()
        ' Insert the object from the clipboard at the first selected row
        DataGridView1.Rows.Insert(DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected), Clipboard.GetDataObject())
    End Sub
    ''' <summary>
    ''' The paste target is the bounding box of the selected cells. Multi-line or tabbed text is
    ''' laid out from its top-left corner and clipped to the grid, and also to the box when more
    ''' than one cell is selected. For example, with only cell (row 2, column 1) selected,
    ''' "1\t2\t3\r\n4\t5\t6" fills columns 1 to 3 of rows 2 and 3, stopping early at the new-row
    ''' line.
    ''' </summary>
    Private Sub PasteCells()
        If DataGridView1.SelectedCells.Count < 1 Then
            Exit Sub
        End If
        'Find the boders of the copied cells area
        Dim startRow As Integer = DataGridView1.Rows.Count
        Dim startColumn As Integer = DataGridView1.Columns.Count
        Dim endRow As Integer = 0
        Dim endColumn As Integer = 0
        Dim cellCount As Integer = DataGridView1.SelectedCells.Count
        For Each cell As DataGridViewCell In DataGridView1.SelectedCells
            If cell.RowIndex < startRow Then
                startRow = cell.RowIndex
            End If
            If cell.RowIndex > endRow Then
                endRow = cell.RowIndex
            End If
            If cell.ColumnIndex < startColumn Then
                startColumn = cell.ColumnIndex
            End If
            If cell.ColumnIndex > endColumn Then
                endColumn = cell.ColumnIndex
            End If
        Next
        Dim RowInClipboard(), InRowColumnsValues() As String
        Dim line As String
        Dim iRowInClipboard, iInRowColumnsValue As Integer
        'if the Clipboard contains the symbol for line end, then treat it as multiple lines
        If Clipboard.GetText.Contains(Environment.NewLine) Or Clipboard.GetText.Contains(vbTab) Then
            line = Clipboard.GetText()
            RowInClipboard = line.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
            For iRowInClipboard = 0 To RowInClipboard.Length - 1
                ' Text that ends with a newline leaves an empty last piece, which is skipped
                ' rather than pasted as a blank row.
                If iRowInClipboard = RowInClipboard.Length - 1 AndAlso RowInClipboard(iRowInClipboard) = "" Then Exit For
                InRowColumnsValues = RowInClipboard(iRowInClipboard).Split(vbTab)
                ' Pasting stops past the last row, at the new-row line, or below the selection box
                ' when several cells are selected.
                If startRow >= DataGridView1.Rows.Count Or DataGridView1.Rows(startRow).IsNewRow Or (cellCount > 1 And startRow > endRow) Then
                    Exit For
                Else
                    For iInRowColumnsValue = 0 To InRowColumnsValues.Length - 1
                        ' Columns are clipped the same way, at the grid's right edge or at the
                        ' box's right edge.
                        If startColumn + iInRowColumnsValue >= DataGridView1.Columns.Count Or (cellCount > 1 And startColumn + iInRowColumnsValue > endColumn) Then
                            Exit For
                        End If
                        DataGridView1.Rows(startRow).Cells(startColumn + iInRowColumnsValue).Value = InRowColumnsValues(iInRowColumnsValue)
                    Next
                    ' Each clipboard line moves down one grid row.
                    startRow = startRow + 1
                End If
            Next
        Else
            'Put it as it is in all the copied cells
            line = Clipboard.GetText().Trim
            For Each cell As DataGridViewCell In DataGridView1.SelectedCells
                cell.Value = line
            Next
        End If
    End Sub

    Private Sub CopiarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        CopyRows()
    End Sub
    Private Sub ColarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        PasteRows()
    End Sub

    ''' <summary>
    ''' Runs once per selected row, each time inserting at the current first selected index. That
    ''' row shifts down after each insert, so the empty rows pile up above it.
    ''' </summary>
    Private Sub InserirToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InserirToolStripMenuItem.Click
        Dim count As Integer = DataGridView1.SelectedRows.Count
        Dim i As Integer
        For i = 0 To count - 1
            ' insert an empty row before the first selected row
            DataGridView1.Rows.Insert(DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected))
        Next
    End Sub

    ''' <summary>
    ''' Each pass removes the current first selected row, so the next pass finds the next one. The
    ''' new-row line is never removed.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim count As Integer = DataGridView1.SelectedRows.Count
        Dim i As Integer
        For i = 0 To count - 1
            ' remove the first selected row
            Dim idx As Integer = DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If Not DataGridView1.Rows(idx).IsNewRow Then DataGridView1.Rows.RemoveAt(idx)
        Next
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The menu is placed as if the header and each row were 22 pixels tall. For example,
            ' row 2 clicked at e.Y = 5 opens it 71 pixels down.
            ContextMenuStrip2.Show(DataGridView1, e.X, (e.RowIndex + 1) * 22 + e.Y)
        End If
    End Sub


    ''' <summary>
    ''' _Geral.titulo is also changed here, so later message boxes use "Aviso" or "Warning" as their
    ''' title.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem3.Click
        If My.Settings.UserLanguagePreference = "pt" Then
            _Geral.mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            _Geral.titulo = "Aviso"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            _Geral.mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            _Geral.titulo = "Warning"
        End If

        Dialog4.Label1.Text = _Geral.mensagem
        Dialog4.Text = _Geral.titulo
        Dim result As DialogResult = Dialog4.ShowDialog()
        ' No, or closing the dialog, keeps the calculation. Yes restarts everything.
        If result = DialogResult.No Then
            ' sair
        Else
            ' refazer
            _Geral.reiniciarTUDO()
            ' After the full reset, control returns to the start menu and this form hides.
            MenuInicial.Show()
            MenuInicial.BringToFront()

            Me.Hide()
        End If

    End Sub

    Private Sub revTemperatura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting "0" raises TextChanged, which colours the box valid, so ValorValido passes when
        ' the user changes nothing.
        TextBox2.Text = "0"
    End Sub

    ''' <summary>
    ''' The text is changed on every keystroke: commas become dots so Val can read decimals later.
    ''' Assigning the text raises this handler again, and that second pass finds no comma. The
    ''' message is set before ValueOk because the tooltip shows _Geral.mensagem.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        _Geral.mensagem = ""
        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")
            ' Moving the caret to the end keeps typing at the end after the replacement.
            CType(sender, TextBox).SelectionStart = Len(sender.text)
        End If
        If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza um valor numérico positivo!"
        If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Please enter a positive number!"
        ValueOk(CType(sender, TextBox), _Geral.mensagem, True)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' _Geral.vaiSair is held True only while About is shown modally and this form is hidden.
        _Geral.vaiSair = True
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.BringToFront()
        Me.Focus()
        _Geral.vaiSair = False
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        ' The report customisation is handled entirely by _Relatório.relatorio3.
        _Relatório.relatorio3()
    End Sub

End Class
