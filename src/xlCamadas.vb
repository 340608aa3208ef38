' Edits a table of materials, each a name followed by three numeric values, kept in a
' semicolon-separated data file chosen by the user's language setting. Loading fills the grid from
' that file. A context menu on the row headers inserts or removes rows. Saving checks every row,
' rewrites the whole file in the same format that loading reads, and closes the form.
Imports System.IO

Public Class xlCamadas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives True for any numeric string not below Comparer, so with the default 0 the string "0"
    ''' passes while "-1" and "abc" fail.
    ''' </summary>
    Private Function isNumericPositive(ByVal v As String, Optional ByVal Comparer As Single = 0) As Boolean
        If Not IsNumeric(v) Then
            Return False
        Else
            ' Only values below Comparer are rejected.
            If CDbl(v) < Comparer Then Return False
        End If
        Return True
    End Function

    Private Sub xlCamadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim arq As StreamReader, texto As String, strArray() As String
        Dim xreference As String = ""

        ' Only "pt" and "en" pick a file. Loading and saving choose it by the same rule, so the
        ' form writes back to the file it read.
        If My.Settings.UserLanguagePreference = "pt" Then xreference = "\data\camadas_pt.ini"
        If My.Settings.UserLanguagePreference = "en" Then xreference = "\data\camadas_en.ini"

        arq = New StreamReader(dir_Renamed & xreference, System.Text.Encoding.Default)
        Using arq
            Do
                texto = arq.ReadLine
                If texto Is Nothing Then Exit Do
                ' Each line ends with ";", as Command3 writes it; the empty field after it is
                ' dropped so that the row gets one value per column.
                strArray = texto.TrimEnd(";"c).Split(";"c)
                DataGridView1.Rows.Add(strArray)
            Loop Until texto Is Nothing
            arq.Close()
        End Using
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' The bound RowCount - 2 leaves out the grid's last row, both here and in the save loop
        ' below.
        For i As Integer = 0 To DataGridView1.RowCount - 2
            Try
                ' An empty name stops the whole save with a message, and nothing is written.
                If DataGridView1.Item(0, i).Value = "" Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza nomes para todos os materiais!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter the name for all the materials!"
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                    Exit Sub
                End If
                ' Every column after the name must pass isNumericPositive with the default 0, so
                ' zero is accepted.
                For j = 1 To DataGridView1.ColumnCount - 1
                    If (Not isNumericPositive(DataGridView1.Item(j, i).Value.ToString)) Then
                        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Verifique os valores! Todos os valores têm de ser números positivos!"
                        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Invalid values! All values must be positive numbers!"
                        MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                        Exit Sub
                    End If
                Next
            Catch ex As Exception
                ' A numeric cell with no value makes ToString throw, which ends up here with the
                ' same message as a non-numeric value.
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Verifique os valores! Todos os valores têm de ser números positivos!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Invalid values! All values must be positive numbers!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                Exit Sub
            End Try
        Next

        Dim xreference As String = ""

        If My.Settings.UserLanguagePreference = "pt" Then xreference = "\data\camadas_pt.ini"
        If My.Settings.UserLanguagePreference = "en" Then xreference = "\data\camadas_en.ini"

        ' Passing False overwrites the file. Each row becomes one line, and every field is
        ' followed by ";", which is the layout the load splits.
        Using arq = New IO.StreamWriter(dir_Renamed & xreference, False, System.Text.Encoding.Default)
            Dim i As Short
            Dim v1, v2, v3, v4 As String
            For i = 0 To DataGridView1.RowCount - 2
                v1 = DataGridView1.Rows(i).Cells(0).Value
                ' Commas become dots, so "2,5" is stored as "2.5".
                v2 = DataGridView1.Rows(i).Cells(1).Value.ToString.Replace(",", ".")
                v3 = DataGridView1.Rows(i).Cells(2).Value.ToString.Replace(",", ".")
                v4 = DataGridView1.Rows(i).Cells(3).Value.ToString.Replace(",", ".")
                arq.WriteLine(v1 & ";" & v2 & ";" & v3 & ";" & v4 & ";")
            Next
            arq.Close()
        End Using

        ' The form closes only after a successful save, because each failed check exits earlier
        ' and leaves it open.
        Me.Close()
    End Sub

    Private Sub InserirLinhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InserirLinhaToolStripMenuItem.Click
        Dim numRows As Integer = DataGridView1.SelectedRows.Count

        ' Each pass inserts a blank row before the topmost selected row, so three selected rows
        ' give three new rows above the selection.
        For k = 0 To (numRows - 1)
            DataGridView1.Rows.Insert(DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected))
        Next
    End Sub

    Private Sub EliminarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim numRows As Integer = DataGridView1.SelectedRows.Count

        For k = 0 To (numRows - 1)
            ' Removing the first selected row lets the next pass find the next selected one. The
            ' grid's new-entry row is never removed.
            Dim idx As Integer = DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If Not DataGridView1.Rows(idx).IsNewRow Then DataGridView1.Rows.RemoveAt(idx)
        Next
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' Only a right click on a row header opens the insert/delete menu.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Show takes coordinates relative to Me, so the cursor's screen position is converted
            ' to the form's client coordinates.
            ContextMenuStrip1.Show(Me, Me.PointToClient(Cursor.Position))
        End If
    End Sub

End Class
