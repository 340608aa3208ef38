''' <summary>
''' Edits a two-column time and value table in DataGridView1 for the current fire (fl_CurSeparated
''' of fl_NumSeparated) and hands it to the rest of the program through shared globals. The Next
''' button is the main path: it checks folder permissions, writes the grid to data\QfuncT.ini,
''' rebuilds tabelaQ, validates the table and stores it in TabelasQ. It then sets QfuncT, runs
''' calc_maxQ and closes with OK. OpenRHRCurve and SaveRHRCurve move the same rows to and from .rhr
''' files in the "a;b;" line format, and UpdateList refills the grid from TabelasQ. The shared
''' message variables mensagem and titulo are overwritten by many handlers, so each handler sets
''' them just before use.
''' </summary>
Public Class fl_xlQ
    Private gravou As Boolean

    ''' <summary>
    ''' Backing field for Blocked. The Next handler sets it True on entry and resets it to False on
    ''' each of its return paths.
    ''' </summary>
    Private m_Blocked As Boolean
    Public Property Blocked() As Boolean
        Get
            Blocked = m_Blocked
        End Get

        Set(ByVal value As Boolean)
            m_Blocked = value
        End Set
    End Property

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' sair is an outside routine; the menu item only forwards to it.
        sair()
    End Sub

    Private Sub Abrir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        OpenRHRCurve()
    End Sub

    Private Sub Guardar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        SaveRHRCurve()
    End Sub

    Private Sub Command3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butNext.Click
        ' Raised for the whole validation and save sequence; every early Exit Sub below clears it
        ' again first.
        Blocked = True
        Dim p As New clsPermissions
        ' Write access to the data folder is checked before anything is written, because the
        ' StreamWriter below would otherwise fail on QfuncT.ini.
        If p.CanWrite(dir_Renamed + "\data") = False Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Não possui permissões de escrita na pasta " + dir_Renamed + "." + vbCrLf + vbCrLf + "Para executar o Elefir-EN necessita de ter permissão de escrita nesta pasta." + vbCrLf + vbCrLf + "Contacte o administrador do computador."
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "You don't have write permission on the folder " + dir_Renamed + "." + vbCrLf + vbCrLf + "To run Elefir-EN you need to have write permission on this folder." + vbCrLf + vbCrLf + "Contact your system administrator."

            dlgPermissions.Label1.Text = mensagem
            ' The shared message text is cleared once the dialog label holds it, so later handlers
            ' do not show it by accident.
            mensagem = ""
            dlgPermissions.BringToFront()
            dlgPermissions.ShowDialog()
            Blocked = False
            Exit Sub
        End If

        ' False means overwrite: QfuncT.ini is recreated from the grid on every Next, with no old
        ' rows kept.
        Dim x As System.IO.StreamWriter = New System.IO.StreamWriter(dir_Renamed + "\data\QfuncT.ini", False, System.Text.Encoding.Default)
        Try
            Dim Counter, Array_Elements As Int16
            Dim a, b As String
            ' Reset to a single column so no values from an earlier pass stay in the shared table.
            ' With no data rows the loop never runs and only this fresh column remains.
            ReDim tabelaQ(1, 0)

            ' RowCount - 2 skips the grid's trailing new-row line. For example, three filled rows
            ' give RowCount 4 and Counter runs 0 to 2.
            For Counter = 0 To DataGridView1.RowCount - 2

                a = DataGridView1.Rows(Counter).Cells(0).Value
                b = DataGridView1.Rows(Counter).Cells(1).Value
                ' Blank cells are written and stored as "0", so the file and the table always have
                ' one value per column for every row.
                If a = "" Then a = "0"
                If b = "" Then b = "0"


                x.WriteLine(a & ";" & b & ";")
                Array_Elements = Counter

                ' Preserve grows the table by one column per row. Only the last dimension of a VB
                ' array can be resized with Preserve, which is why rows map to the second index.
                ReDim Preserve tabelaQ(1, Array_Elements)
                ' Val reads the leading number and gives 0 for text it cannot parse, so a cell
                ' like "abc" is stored as 0.
                tabelaQ(0, Array_Elements) = Val(a)
                tabelaQ(1, Array_Elements) = Val(b)
            Next

            x.Close()
        Finally
            If Not x Is Nothing Then
                DirectCast(x, IDisposable).Dispose()
            End If
        End Try

        ' When éCrescente rejects the table, the form stays open and the user is asked to sort
        ' ascending.
        If éCrescente(tabelaQ) = False Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Ordene por ordem crescente!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Sort in ascending order!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Blocked = False
        ElseIf Not tabelaQ(0, 0) = 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a taxa de libertação de calor no instante t=0!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Enter the rate of heat release for time t=0!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Blocked = False
        Else
            ' The per-fire slot in TabelasQ is filled only when there are several separated fires.
            If fl_NumSeparated > 1 Then TabelasQ(fl_CurSeparated) = tabelaQ

            QfuncT = True
            calc_maxQ()

            ' When the computed peak for the current fire exceeds 5.0E+07, dlgQ2 asks for
            ' confirmation. Cancel clears the stored table and leaves this form open for editing.
            If fl_Qmax(fl_CurSeparated) > 5.0E+07 Then
                Dim resp As DialogResult
                resp = dlgQ2.ShowDialog

                If resp = Windows.Forms.DialogResult.Cancel Then
                    TabelasQ(fl_CurSeparated) = Nothing
                    Blocked = False
                    Exit Sub
                End If
            End If

            If fl_NumSeparated = fl_CurSeparated Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If


            ' Relabels the button for the form's next showing: Continue when the current fire is
            ' the last one, Next otherwise.
            If fl_CurSeparated = fl_NumSeparated Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Continuar"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Continue"
                butNext.Text = mensagem
            Else
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Seguinte"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Next"
                butNext.Text = mensagem
            End If
            Blocked = False
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command2.Click
        ' Cancel marks the table as not defined and returns the fire counter to the first fire.
        QfuncT = False
        fl_CurSeparated = 1
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub InserirLinhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InserirLinhaToolStripMenuItem.Click
        ' One blank row is inserted per selected row, always at the first selected index. Each
        ' insertion pushes the selection down, so r blank rows end up above the first selected
        ' row.
        Dim r As Integer = DataGridView1.SelectedRows.Count()

        Dim i As Integer


        For i = 0 To r - 1
            DataGridView1.Rows.Insert(DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected))
        Next
    End Sub

    Private Sub EliminarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim r As Integer = DataGridView1.SelectedRows.Count()

        Dim i As Integer


        ' Removes the first selected row r times. Failures, such as removing the uncommitted new
        ' row or GetFirstRow returning -1 when nothing is selected, are swallowed and the loop
        ' goes on.
        For i = 0 To r - 1
            Try
                DataGridView1.Rows.RemoveAt(DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected))
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Any cell edit raises a changed flag. Which flag depends on whether several separated
        ' fires are being defined.
        If fl_NumSeparated > 1 Then
            fl_SaveAsMultiple = True
        Else
            fl_SaveAsQfunct_Changes = True
        End If
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu's vertical position is derived from the row index at 22 pixels per row. A
            ' right click at Y=5 on row 2 places it at (2+1)*22+5 = 71 pixels from the grid's top.
            ContextMenuStrip1.Show(DataGridView1, e.X, (e.RowIndex + 1) * 22 + e.Y)
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If My.Settings.UserLanguagePreference = "pt" Then
            mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            titulo = "Aviso"
        End If

        If My.Settings.UserLanguagePreference = "en" Then
            mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            titulo = "Warning"

        End If

        Dialog4.Label1.Text = mensagem
        Dialog4.Text = titulo

        Dim resp As DialogResult = Dialog4.ShowDialog()

        ' Only an explicit No cancels. Any other result from Dialog4 goes on to reset everything.
        If resp = Windows.Forms.DialogResult.No Then

            Exit Sub
        End If

        Dim fls As Integer
        ' The fire count is read before reiniciarTUDO runs, so the result below reflects the count
        ' in effect when restart was requested.
        fls = fl_NumSeparated

        reiniciarTUDO()
        MenuInicial.Show()
        MenuInicial.BringToFront()
        fl_Multiplos.Hide()
        Curvas.Hide()
        Curvas.Hide()
        Me.Hide()

        ' Abort tells the caller that several separated fires were in progress; Cancel is used for
        ' a single fire.
        If fls > 1 Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort

        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub fl_xlQ_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Taxa de libertação de calor"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Rate of heat release"

        ' The plain title is used only when there is exactly one fire. Otherwise the title carries
        ' the current fire number, for example "Rate of heat release - Separated fire 2".
        If fl_NumSeparated = fl_CurSeparated And fl_NumSeparated = 1 Then
            Me.Text = mensagem
        Else
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Taxa de libertação de calor - Incêndio separado " & fl_CurSeparated
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Rate of heat release - Separated fire " & fl_CurSeparated
            Me.Text = mensagem
        End If


        ' On every activation the button reads Continue for the last fire and Next otherwise.
        If fl_CurSeparated = fl_NumSeparated Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Continuar"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Continue"
        Else
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Seguinte"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Next"
        End If
        butNext.Text = mensagem
        ' Cleared so the button label does not leak into later messages.
        mensagem = ""
    End Sub

    Public Sub UpdateList()
        ' A fire whose fl_Definido flag is False gets an empty grid instead of stale rows.
        If fl_Definido(fl_CurSeparated) = False Then
            DataGridView1.Rows.Clear()
            Exit Sub
        End If
        Me.DataGridView1.Rows.Clear()
        ' Truncates to the single new-row line before appending, so the loaded rows are the only
        ' data rows.
        Me.DataGridView1.RowCount = 1
        Dim c As Object = TabelasQ(fl_CurSeparated)
        Dim row(1) As String
        Dim i As Integer
        ' One grid row per column of the stored table; a table whose second dimension has upper
        ' bound 2 yields three rows.
        For i = 0 To UBound(c, 2)

            row(0) = c(0, i)
            row(1) = c(1, i)
            Me.DataGridView1.Rows.Add(row)
        Next

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' vaiSair stays True only while the About box is open and this form is hidden, and is
        ' reset once the form is shown again.
        vaiSair = True
        Me.Hide()
        About.ShowDialog()

        Me.Show()
        Me.BringToFront()
        Me.Focus()
        vaiSair = False
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click

    End Sub

    Private Sub OpenRHRCurve()

        With OpenFileDialog1
            If My.Settings.UserLanguagePreference = "pt" Then
                .Filter = "Ficheiros (*.rhr)|*.rhr|Todos os ficheiros (*.*)|*.*"

            End If


            If My.Settings.UserLanguagePreference = "en" Then
                .Filter = "Files (*.rhr)|*.rhr|All files (*.*)|*.*"

            End If

            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then .Title = "Abrir:"
            If My.Settings.UserLanguagePreference = "en" Then .Title = "Open:"

            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            Try
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    If Not .FileName = "" Then

                        Using sr As IO.StreamReader = New IO.StreamReader(.FileName, System.Text.Encoding.Default)
                            Dim line As String
                            Dim tokens() As String
                            ' Clears existing data rows so the file's rows replace the grid
                            ' contents rather than adding to them.
                            Me.DataGridView1.RowCount = 1

                            Do

                                line = sr.ReadLine

                                If line Is Nothing Then
                                    Exit Do
                                End If

                                ' The line is given a trailing ";" and tabs are read as
                                ' separators. For example, "0<tab>100" becomes "0;100;" and splits
                                ' into "0", "100" and an empty trailing token, which is not added:
                                ' the grid has two columns (Mono's grid fails on a third value).
                                If Not line.EndsWith(";") Then line = line & ";"

                                line = line.Replace(vbTab, ";")
                                tokens = line.Split(";")
                                ' Appending ";" ensures at least two tokens. An empty line becomes
                                ' ";" and adds a row of two blanks, which Next later saves as 0
                                ' and 0.
                                DataGridView1.Rows.Add(tokens(0), tokens(1))


                            Loop Until line Is Nothing

                            sr.Close()

                        End Using


                    End If
                End If
            Catch err As Exception

                ' On any read or parse error, rows already loaded from the file are discarded.
                Me.DataGridView1.RowCount = 1

                If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar abrir o ficheiro." & vbCrLf & vbCrLf & "O ficheiro está corrompido ou não é um ficheiro de dados válido!"
                If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to open the file." & vbCrLf & vbCrLf & "The file is corrupted or it is not a valid data file!"
                If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
                If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End Try
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenRHRCurve()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveRHRCurve()
    End Sub

    Private Sub SaveRHRCurve()

        With SaveFileDialog1
            If My.Settings.UserLanguagePreference = "pt" Then .Filter = "Ficheiros (*.rhr)|*.rhr|Todos os ficheiros (*.*)|*.*"


            If My.Settings.UserLanguagePreference = "en" Then .Filter = "Files (*.rhr)|*.rhr|All files (*.*)|*.*"


            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then .Title = "Guardar Como:"
            If My.Settings.UserLanguagePreference = "en" Then .Title = "Save As:"

            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            Try
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    If Not .FileName = "" Then

                        Using sw As IO.StreamWriter = New IO.StreamWriter(.FileName, False, System.Text.Encoding.Default)

                            ' The same loop and "a;b;" format as the Next handler, so a saved .rhr
                            ' file loads back through OpenRHRCurve unchanged.
                            Dim Counter As Int16
                            Dim a, b As String


                            ' Skips the trailing new-row line, as in the Next handler. Blank cells
                            ' are saved as "0".
                            For Counter = 0 To DataGridView1.RowCount - 2

                                a = DataGridView1.Rows(Counter).Cells(0).Value
                                b = DataGridView1.Rows(Counter).Cells(1).Value
                                If a = "" Then a = "0"
                                If b = "" Then b = "0"

                                sw.WriteLine(a & ";" & b & ";")


                            Next

                            sw.Close()
                        End Using


                    End If
                End If
            Catch err As Exception

                If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar guardar." & vbCrLf & vbCrLf & "Verifique se tem permissão de escrita!"
                If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to save." & vbCrLf & vbCrLf & "Check if you have write permission!"

                If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
                If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")

            End Try
        End With
    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
