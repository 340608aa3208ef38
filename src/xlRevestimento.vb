' Edits the table of protection materials (a name plus four numeric columns) kept in a
' semicolon-delimited file chosen by the language setting. The file is loaded into the grid when
' the form opens. Rows are inserted and deleted through a context menu on the row headers.
' Command3 validates every row and then rewrites the same file, so whatever it saves is read back
' unchanged on the next load. After saving, it refreshes the open Revestimento form's list and
' closes.
Imports System.IO
Imports System.Text

Public Class xlRevestimento
    Private Sub xlRevestimento_Load(sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ficheiro As StreamReader
        Dim linha As String
        Dim ficheiroFinal As String = ""

        If My.Settings.UserLanguagePreference = "pt" Then ficheiroFinal = "\data\revestimento_pt.ini"

        If My.Settings.UserLanguagePreference = "en" Then ficheiroFinal = "\data\revestimento_en.ini"

        ' Encoding.Default is also the encoding Command3 uses to write, so accented names survive
        ' the round trip.
        ficheiro = New StreamReader(dir_Renamed & ficheiroFinal, System.Text.Encoding.Default)

        Using ficheiro
            Do
                linha = ficheiro.ReadLine
                If linha Is Nothing Then Exit Do
                ' Each line ends with ";", as Command3 writes it; the empty field after it is
                ' dropped so that the row gets one value per column.
                Dim linhas As String() = linha.TrimEnd(";"c).Split(";"c)
                ' A line with fewer fields than columns fills only the leading cells. The later
                ' numeric cells stay empty until the user edits them.
                Me.DataGridView1.Rows.Add(linhas)
            Loop While linha IsNot Nothing

            ficheiro.Close()

        End Using
    End Sub

    Private Sub Command2_Click(sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Comparer defaults to 0, so zero counts as valid. For example, "0" and "3.5" pass, "-1"
    ''' fails, and "abc" fails at the IsNumeric check.
    ''' </summary>
    Private Function isNumericPositive(ByVal v As String, Optional Comparer As Single = Nothing) As Boolean
        If Not IsNumeric(v) Then Return False

        If CDbl(v) < Comparer Then Return False

        Return True

    End Function

    Private Sub Command3_Click(sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' The loop stops one short of RowCount, leaving out the grid's trailing new-row entry. The
        ' write loop below uses the same bound.
        For I As Integer = 0 To Me.DataGridView1.RowCount - 2
            Try
                ' Under late binding, an unset cell (Nothing) compares equal to "", so blank and
                ' never-edited names are both rejected.
                If DataGridView1.Item(0, I).Value = "" Then

                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Introduza nomes para todos os materiais de protecção!"
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "Please enter the name for all the protection materials!"
                    End If

                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                    Exit Sub


                End If

                ' An untouched numeric cell has a Nothing value, so ToString throws here. The
                ' Catch below turns that into the same invalid-values message.
                For a As Integer = 1 To Me.DataGridView1.ColumnCount - 1
                    If Not isNumericPositive(DataGridView1.Item(a, I).Value.ToString) Then
                        If My.Settings.UserLanguagePreference = "pt" Then
                            mensagem = "Verifique os valores! Todos os valores têm de ser números positivos!"
                        End If

                        If My.Settings.UserLanguagePreference = "en" Then
                            mensagem = "Invalid values! All values must be positive numbers!"
                        End If

                        MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                        Exit Sub


                    End If
                Next

            Catch ex As Exception

                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Verifique os valores! Todos os valores têm de ser números positivos!"
                End If

                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Invalid values! All values must be positive numbers!"
                End If

                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                Exit Sub

            End Try

        Next

        Dim tmp_file As String = ""

        If My.Settings.UserLanguagePreference = "pt" Then tmp_file = "\data\revestimento_pt.ini"

        If My.Settings.UserLanguagePreference = "en" Then tmp_file = "\data\revestimento_en.ini"

        ' Passing False overwrites the whole file, so rows deleted in the grid disappear from it.
        Using writer As StreamWriter = New StreamWriter(dir_Renamed & tmp_file, False, System.Text.Encoding.Default)
            'Write x lines of data to the file
            For i As Short = 0 To Me.DataGridView1.RowCount - 2
                Dim x0 As String = CStr(Me.DataGridView1.Rows(i).Cells(0).Value)
                ' Decimal commas (e.g. from Portuguese Windows settings) are stored as periods.
                Dim x1 As String = Me.DataGridView1.Rows(i).Cells(1).Value.ToString.Replace(",", ".")
                Dim x2 As String = Me.DataGridView1.Rows(i).Cells(2).Value.ToString.Replace(",", ".")
                Dim x3 As String = Me.DataGridView1.Rows(i).Cells(3).Value.ToString.Replace(",", ".")
                Dim x4 As String = Me.DataGridView1.Rows(i).Cells(4).Value.ToString.Replace(",", ".")
                ' Each line gets exactly five fields and a trailing ";", which the load routine
                ' strips before splitting.
                writer.WriteLine(x0 & ";" & x1 & ";" & x2 & ";" & x3 & ";" & x4 & ";")
            Next
            writer.Close()
        End Using
        ' The other form re-reads its list only if it is already open. Otherwise it picks up the
        ' new file when it next loads.
        If My.Forms.Revestimento.IsLoaded Then
            My.Forms.Revestimento.ActualizarLista()
        End If
        Me.Close()

    End Sub

    Private Sub InserirLinhaToolStripMenuItem_Click(sender As System.Object, ByVal e As System.EventArgs) Handles InserirLinhaToolStripMenuItem.Click
        ' Each pass inserts a blank row at the first selected row's index, which pushes the
        ' selection down by one. With two rows selected starting at index 3, blanks land at 3 and
        ' 4, and the selection ends at 5.
        Dim Cont_Rows As Integer = Me.DataGridView1.SelectedRows.Count
        For I As Integer = 0 To Cont_Rows - 1
            Me.DataGridView1.Rows.Insert(Me.DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected), New Object() {})
        Next

    End Sub

    Private Sub EliminarToolStripMenuItem_Click(sender As System.Object, ByVal e As System.EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim Cont_Rows As Integer = Me.DataGridView1.SelectedRows.Count
        For I As Integer = 0 To Cont_Rows - 1
            ' Removing the first selected row each pass lets the next selected row become first.
            ' The grid's new-row entry is never removed.
            Dim idx As Integer = Me.DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If Not Me.DataGridView1.Rows(idx).IsNewRow Then Me.DataGridView1.Rows.RemoveAt(idx)
        Next
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' Only a right-click on a row header opens the insert/delete menu.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Show expects coordinates relative to the form's client area, so the screen cursor
            ' position is converted to client coordinates.
            ContextMenuStrip1.Show(Me, Me.PointToClient(System.Windows.Forms.Cursor.Position))
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
