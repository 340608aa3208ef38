' Backs a dialog where the user edits a fire curve as time and temperature pairs in a two-column
' grid, plus a convection coefficient in TextBox1. OK validates the grid and the coefficient. It
' then writes the pairs both to TT.txt in the data folder and to the shared mTemperatura array,
' checks the curve against the selected calculation, and closes with DialogResult OK. Open,
' Import, SaveAs and Export move the same pairs between the grid and text files of "time;temp;"
' lines; .thermal files also carry a header line and an alphac line. HasChanged is set by grid and
' text edits, cleared by saving or by Open, and decides whether OK first offers to save.
Imports System.IO

Public Class xlTT

#Region "Variáveis privadas"
    ''' <summary>
    ''' Backing field for HasChanged. It starts False, so OK does not ask to save until a cell or
    ''' TextBox1 has been edited.
    ''' </summary>
    Private m_alterado As Boolean = False
#End Region

#Region "Propriedades"

    ' Get ou set se a cura do fogo foi alterada
    Public Property HasChanged() As Boolean
        Get
            Return m_alterado
        End Get
        Set(ByVal value As Boolean)
            m_alterado = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Zero passes, because only values below Comparer are rejected. The value is compared with
    ''' its fraction, so 19.6 fails a Comparer of 20. IsNumeric runs first, so CDbl never sees
    ''' plain text.
    ''' </summary>
    Private Function isNumericPositive(ByVal v As String, Optional ByVal Comparer As Single = 0) As Boolean
        If Not IsNumeric(v) Then Return False
        If CDbl(v) < Comparer Then Return False
        Return True
    End Function

    ''' <summary>
    ''' The checks run in a fixed order: folder permission, coefficient, cell values, writing
    ''' TT.txt and mTemperatura, ascending order, t=0, the save prompt, the duration checks for the
    ''' selected calculation, then the load calculation. TT.txt and mTemperatura are already
    ''' rewritten when the order check or any later check stops the OK.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click

        '///Ok-botão clique (evento)
        Dim k As clsPermissions
        Dim i, n As Integer
        Dim row As Short
        Dim f As StreamWriter
        Dim p1, p2 As String


        ' The permission check guards the data folder because TT.txt is rewritten there further
        ' down.
        k = New clsPermissions

        'verificar permissões de escrita na pasta Dados
        If Not k.CanWrite(dir_Renamed & "\data") Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Não possui permissões de escrita na pasta " & dir_Renamed & "." & vbNewLine & vbNewLine & "Para executar o Elefir-EN necessita de ter permissão de escrita nesta pasta." & vbNewLine & vbNewLine & "Contacte o administrador do computador."
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "You don't have write permission on the folder " & dir_Renamed & "." & vbNewLine & vbNewLine & "To run Elefir-EN you need to have write permission on this folder." & vbNewLine & vbNewLine & "Contact your system administrator."

            ' The shared mensagem is handed to the dialog label and then emptied, so no later
            ' check starts with this text.
            dlgPermissions.Label1.Text = mensagem
            mensagem = ""
            dlgPermissions.BringToFront()
            dlgPermissions.ShowDialog()

            ' Leaving here returns before any file or array is touched.
            Exit Sub
        End If

        '///Alpha c
        If Not ValorValido(TextBox1) And TextBox1.Visible Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor numérico positivo para o coeficiente de transferência de calor por convecção!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a positive number for the coefficient of heat transfer by convection!"

            MsgBox(mensagem, MsgBoxStyle.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        '///Table input
        mensagem = ""
        ' The bound RowCount - 2 leaves out the grid's last row, the new-row placeholder that the
        ' delete menu also protects with IsNewRow. An empty cell becomes "" through
        ' Convert.ToString, fails IsNumeric, and stops the OK with the time message.
        For i = 0 To DataGridView1.RowCount - 2
            If Not isNumericPositive(Convert.ToString(DataGridView1.Item(0, i).Value)) Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Verifique os valores da curva, o tempo tem de ser positivo!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please check the values of the curve, the time must be positive!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)

                Exit Sub
            End If

            ' Temperatures use a Comparer of 20, so "20" passes and "19.9" fails. Times use the
            ' default 0, so "0" passes and "-1" fails.
            If Not isNumericPositive(Convert.ToString(DataGridView1.Item(1, i).Value), 20) Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "As temperaturas têm de ser iguais ou superiores a 20ºC!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Temperatures must be greater or equal to 20ºC!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)

                Exit Sub
            End If
        Next


        '///Text file
        f = New StreamWriter(dir_Renamed & "\data\TT.txt", False, System.Text.Encoding.Default)
        Try
            For row = 0 To DataGridView1.RowCount - 2
                p1 = DataGridView1.Rows(row).Cells(0).Value
                p2 = DataGridView1.Rows(row).Cells(1).Value

                If p1 = "" Or p2 = "" Then Continue For

                ' Same "time;temp;" line layout that SaveAs and Export write and that Open and
                ' Import read back.
                f.WriteLine(p1 & ";" & p2 & ";")

                ' ReDim Preserve can only resize the last dimension, which is why points are
                ' columns: (0, n) is time and (1, n) is temperature. The first pass resizes to a
                ' single column, so points left from an earlier, longer curve are dropped. For
                ' example, three rows give a 2 x 3 array.
                ReDim Preserve mTemperatura(1, row)
                ' Val always reads a dot as the decimal separator, whatever the culture, which
                ' matches the comma-to-dot rewriting done for TextBox1.
                mTemperatura(0, row) = Val(p1)
                mTemperatura(1, row) = Val(p2)
            Next

            f.Close()
        Finally
            ' Dispose in Finally closes the file even if a WriteLine throws midway; after the
            ' normal Close it does nothing further.
            If f IsNot Nothing Then f.Dispose()
        End Try

        'YES crescente
        If Not éCrescente(mTemperatura) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Ordene por ordem crescente!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Sort in ascending order!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        ' The first point must be at exactly time 0. An ascending curve that starts at 5 is still
        ' rejected here.
        If mTemperatura(0, 0) <> 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a temperatura no instante t=0!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Enter the temperature for time t=0!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        '///Resto
        If HasChanged Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Deseja gravar os dados térmicos?"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Do you wish to save thermal data?"
            Dialog4.Label1.Text = mensagem
            Dialog4.Text = titulo
            Select Case Dialog4.ShowDialog

                Case Windows.Forms.DialogResult.Yes
                    If SaveAs() = False Then Exit Sub
                Case Else
                    HasChanged = False
            End Select

        End If

        'se quero tempo resistência igual à duração do incêndio, o incêndio tem de ter uma fase de arrefecimento
        mensagem = ""

        ' Select Case True runs only the first case whose flag is True, so if several flags are
        ' set, only the earliest listed check applies.
        Select Case True
            Case espCalcular_allFire
                Dim T_aux As Boolean = False

                ' Looks for any drop between consecutive temperatures. For temperatures 20, 800,
                ' 600 the drop is found at n = 2. A curve that never decreases, such as 20, 800,
                ' 900, leaves T_aux False and is refused.
                For n = 1 To mTemperatura.GetLength(1) - 1
                    If mTemperatura(1, n) < mTemperatura(1, n - 1) Then
                        T_aux = True
                        Exit For
                    End If
                Next

                If T_aux = False Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Este tipo de cálculo não é permitido para curvas sem fase decrescente!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "This type of calculation is not permitted for fire curves without cooling phase!"
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                    Exit Sub
                End If


            Case espCalcular
                ' The last time point is scaled by 60 before the comparison. If the last time is
                ' 90, the limit is 5400: a required 6000 is refused, while exactly 5400 passes
                ' because the test is strict.
                If espTempoResist > mTemperatura(0, mTemperatura.GetLength(1) - 1) * 60 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O tempo de resistência ao fogo requerido é superior à duração da curva de incêndio!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "The required resistance time is higher than the duration of the fire!"
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                    Exit Sub
                End If

            Case calctemp
                ' Same scaled limit as above, applied to tempo_critico. A last time of 90 refuses
                ' any tempo_critico above 5400.
                If tempo_critico > mTemperatura(0, mTemperatura.GetLength(1) - 1) * 60 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O tempo de cálculo é superior à duração da curva de incêndio!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "The calculation time is higher than the duration of the fire!"
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                    Exit Sub
                End If
        End Select

        ' The load input is the text of the other form's TextBox1 divided by 1000, so "250"
        ' becomes 0.25. This form is brought forward before the message box so the message appears
        ' over it.
        If opção4b Then
            qfi = calc_cargaVC(Val(calc_FlexãoVC.TextBox1.Text) / 1000)
            If mensagem <> "" Then
                Me.Show()
                Me.BringToFront()
                Me.Focus()
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                Exit Sub
            End If
        ElseIf opção4c Then
            qfi = calc_cargaVC_semtransverso(Val(calc_FlexãoVC_semtransverso.TextBox1.Text) / 1000)
            If mensagem <> "" Then
                Me.Show()
                Me.BringToFront()
                Me.Focus()
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                Exit Sub
            End If
        End If

        ' Setting DialogResult to OK is what a caller using ShowDialog reads. It is reached only
        ' after every check above has passed.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub


    ''' <summary>
    ''' Cancel leaves TT.txt, mTemperatura and HasChanged untouched.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub Guardar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The Boolean result is ignored here; only OK_Button_Click acts on it.
        SaveAs()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    Private Sub InserirLinhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InserirLinhaToolStripMenuItem.Click
        ' The count is taken before the loop, so the inserts do not change how many passes run.
        ' Each blank row is inserted at the index of the current first selected row, so all the
        ' new rows end up just above the selected block.
        Dim count As Integer = DataGridView1.SelectedRows.Count
        For i As Integer = 0 To count - 1
            DataGridView1.Rows.Insert(DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected))
        Next
    End Sub

    Private Sub EliminarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim count As Integer = DataGridView1.SelectedRows.Count
        For i As Integer = 0 To count - 1
            ' After a removal, the next selected row becomes the first one, so the same lookup
            ' walks through the whole selection. The new-row placeholder can't be removed, so it
            ' is passed over.
            Dim idx As Integer = DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If Not DataGridView1.Rows(idx).IsNewRow Then DataGridView1.Rows.RemoveAt(idx)
        Next
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Open sets the flag back to False after filling the grid and TextBox1.
        HasChanged = True
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu's Y offset is built from the row index. A right-click on row 2 at e.Y = 5
            ' gives 3 * 22 + 5 = 71 pixels below the grid's top.
            ContextMenuStrip1.Show(DataGridView1, e.X, (e.RowIndex + 1) * 22 + e.Y)
        End If
    End Sub
    ''' <summary>
    ''' Both the message and the title follow the language setting. Only a No answer cancels; any
    ''' other dialog result goes on to reset everything.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim Rst As DialogResult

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
        Rst = Dialog4.ShowDialog

        If Rst = Windows.Forms.DialogResult.No Then Exit Sub

        reiniciarTUDO()

        ' After the reset, the Curvas form is hidden, MenuInicial is shown in front, and this
        ' dialog is hidden rather than closed.
        Curvas.Hide()
        Curvas.Hide()
        MenuInicial.Show()
        MenuInicial.BringToFront()

        Me.Hide()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        HasChanged = True
        ' mensagem is emptied and then refilled with the language prompt, because ValueOk shows
        ' its tooltip from the shared mensagem.
        mensagem = "" 'reinicia seja por que razão for

        ' The calls are late-bound through sender. Replacing a comma with a dot turns "1,5" into
        ' "1.5". Setting Text raises TextChanged again, so a nested call validates the
        ' already-rewritten text. The caret is then moved to the end, because assigning Text
        ' resets it.
        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")

            CType(sender, TextBox).SelectionStart = Len(sender.text)
        End If

        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor numérico positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a positive number!"

        ValueOk(sender, mensagem, True)
    End Sub

    ''' <summary>
    ''' The colour is the only state kept. Non-numeric text is always red. A negative number, or a
    ''' lone "-" typed as the start of one, is red only when OnlyPositive is set. Zero counts as
    ''' valid. Empty text is red but shows no tooltip, so the tooltip appears only for visible bad
    ''' input. The result is True exactly when the text is not red; for example "-3" with
    ''' OnlyPositive gives False.
    ''' </summary>
    Public Function ValueOk(ByVal obj As System.Windows.Forms.TextBox, ByVal txt As String, Optional ByVal OnlyPositive As Boolean = False) As Boolean
        Dim n As Double

        If IsNumeric(obj.Text) Then
            n = CDbl(obj.Text)
            If n < 0 Then
                If OnlyPositive Then
                    obj.ForeColor = Color.Red
                Else
                    obj.ForeColor = Color.FromName("WindowText")
                End If
            Else
                obj.ForeColor = Color.FromName("WindowText")
            End If
        ElseIf obj.Text = "-" Then
            If OnlyPositive Then
                obj.ForeColor = Color.Red
            Else
                obj.ForeColor = Color.FromName("WindowText")
            End If
        Else
            obj.ForeColor = Color.Red
        End If

        If obj.ForeColor = Color.Red And obj.Text <> "" Then

            ToolTip1.ToolTipIcon = ToolTipIcon.None
            ToolTip1.ToolTipTitle = ""
            ToolTip1.ShowAlways = True
            ToolTip1.Show(mensagem, obj)
        Else
            ToolTip1.Hide(obj)
        End If

        If obj.ForeColor = Color.Red Then
            ValueOk = False
        Else
            ValueOk = True
        End If
    End Function

    ''' <summary>
    ''' Relies on ValueOk having coloured the box after the latest text change. Empty text is always
    ''' invalid, even though ValueOk shows no tooltip for it.
    ''' </summary>
    Public Function ValorValido(ByVal x As TextBox) As Boolean
        If x.Text = "" Then
            ValorValido = False
        ElseIf x.ForeColor = Color.Red Then
            ValorValido = False
        Else
            ValorValido = True
        End If
    End Function

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub xlTT_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated runs each time the form gains focus, so the layout follows the current flags.
        ' With GroupBox1.Height 100 and Command2.Height 23, both buttons move to Top 370 and the
        ' form shrinks to 433.
        If protecção Or Navigation.HasCompartmentOnly Then
            GroupBox1.Visible = False
            Command2.Top = 533 - GroupBox1.Height - 40 - Command2.Height
            Command3.Top = 533 - GroupBox1.Height - 40 - Command2.Height
            Me.Height = 533 - GroupBox1.Height
        Else
            GroupBox1.Visible = True
            Command2.Top = 493 - Command2.Height
            Command3.Top = 493 - Command2.Height
            Me.Height = 533
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' vaiSair is True only while About is open modally and this form is hidden; the form is
        ' shown and focused again once ShowDialog returns.
        vaiSair = True
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.BringToFront()
        Me.Focus()
        vaiSair = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Import()
    End Sub


    ''' <summary>
    ''' Passing myFile skips the file dialog. The result stays False when the dialog is cancelled or
    ''' reading fails, and becomes True only after the whole file is loaded.
    ''' </summary>
    Public Function Open(Optional ByVal myFile As String = "") As Boolean
        With OpenFileDialog1
            If My.Settings.UserLanguagePreference = "pt" Then .Filter = "Ficheiros térmicos do Elefir-EN (*.thermal)|*.thermal|Curvas do utilizador (*.temp)|*.temp|Todos os ficheiros (*.*)|*.*"
            If My.Settings.UserLanguagePreference = "en" Then .Filter = "Elefir-EN thermal files (*.thermal)|*.thermal|User defined curves (*.temp)|*.temp|All files (*.*)|*.*"

            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then .Title = "Abrir"
            If My.Settings.UserLanguagePreference = "en" Then .Title = "Open"

            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            Try
                If myFile <> "" Then
                    .FileName = myFile
                Else
                    If Not .ShowDialog(Me) = DialogResult.OK Then
                        Exit Function
                    End If
                End If

                Dim fileReader As StreamReader = New StreamReader(.FileName, System.Text.Encoding.Default)
                Dim l As String
                Dim parts() As String
                Dim novo As Boolean

                Using fileReader

                    ' An empty file makes ReadLine return Nothing. ToLower then throws, and the
                    ' Catch below reports a corrupt file.
                    l = fileReader.ReadLine()
                    ' The header is compared case-insensitively. Without it, novo is False, and
                    ' the first line read is kept as the first data row instead of being skipped.
                    If Not l.ToLower = "#user-defined curve 1.0" Then
                        novo = False
                    Else
                        novo = True

                        l = fileReader.ReadLine()
                        parts = Split(l, "=")

                        ' Only a line starting with "alphac" fills TextBox1. That raises
                        ' TextChanged, which validates the value and sets HasChanged, which is
                        ' cleared again at the end.
                        If parts(0) = "alphac" Then TextBox1.Text = parts(1)

                    End If

                    Dim row As Short = -1

                    ' Setting RowCount to 1 drops all the previous data and keeps only the new-row
                    ' placeholder before loading.
                    DataGridView1.RowCount = 1
                    Do
                        If novo Then
                            l = fileReader.ReadLine()
                        End If
                        ' From here on novo is always True, so every later pass reads a fresh
                        ' line.
                        novo = True

                        If l Is Nothing Then
                            Exit Do
                        End If

                        row += 1
                        ' "10<tab>500" becomes "10;500;" and splits into "10", "500" and "";
                        ' only the two columns are added (Mono refuses more values than columns).
                        If Not l.EndsWith(";") Then
                            l &= ";"
                        End If

                        ' Tabs become semicolons, so tab-separated .temp lines parse like
                        ' semicolon lines.
                        l = l.Replace(vbTab, ";") ' ou seja, se ficheiro .temp mantém retro-compatibilidade
                        parts = l.Split(";") ' new
                        If parts.Length = 1 Then parts = l.Split(vbTab)

                        ' A line with a single value, such as "10", becomes "10;" and loads as
                        ' time 10 with an empty temperature, which OK later rejects.
                        DataGridView1.Rows.Add(parts(0), parts(1))

                    Loop While l IsNot Nothing

                    fileReader.Close()
                    HasChanged = False
                    Open = True
                End Using

            Catch ex As Exception
                ' Any failure while reading resets the grid to just the placeholder row, so no
                ' partial curve is left behind.
                DataGridView1.RowCount = 1
                If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar abrir o ficheiro." & vbNewLine & vbNewLine & "O ficheiro está corrompido ou não é um ficheiro de dados válido!"
                If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to open the file." & vbNewLine & vbNewLine & "The file is corrupted or it is not a valid data file!"
                If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
                If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End Try
        End With
    End Function

    ''' <summary>
    ''' Choosing the .temp filter (index 2) writes only data lines. Any other filter adds the header
    ''' and the alphac line that Open uses to restore TextBox1. A cancelled dialog returns False. An
    ''' exception also leaves the result False, since it is never assigned, which keeps OK from
    ''' closing.
    ''' </summary>
    Private Function SaveAs() As Boolean
        With SaveFileDialog1
            If My.Settings.UserLanguagePreference = "pt" Then .Filter = "Ficheiros térmicos do Elefir-EN (*.thermal)|*.thermal|Curva do utilizador (*.temp)|*.temp|Todos os ficheiros (*.*)|*.*"
            If My.Settings.UserLanguagePreference = "en" Then .Filter = "Elefir-EN thermal files (*.thermal)|*.thermal|User defined curves (*.temp)|*.temp|All files (*.*)|*.*"

            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then .Title = "Guardar como"
            If My.Settings.UserLanguagePreference = "en" Then .Title = "Save as"

            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            Try

                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If .FileName <> "" Then
                        Dim filewriter As StreamWriter = New StreamWriter(.FileName, False, System.Text.Encoding.Default)

                        Using filewriter
                            If .FilterIndex <> 2 Then
                                filewriter.WriteLine("#user-defined curve 1.0")
                                filewriter.WriteLine("alphac=" & TextBox1.Text)
                            End If

                            Dim row As Short
                            Dim strTime As String
                            Dim strTemp As String

                            For row = 0 To DataGridView1.RowCount - 2
                                strTime = DataGridView1.Rows(row).Cells(0).Value
                                strTemp = DataGridView1.Rows(row).Cells(1).Value

                                ' A Nothing cell counts as empty, because VB compares Nothing as
                                ' equal to "", so rows with a blank time or temperature are left
                                ' out.
                                If strTime = "" Or strTemp = "" Then Continue For

                                filewriter.WriteLine(strTime & ";" & strTemp & ";") 'importante o último ; para compatibilidade com a versão 1.1
                            Next

                            filewriter.Close()
                        End Using
                    End If
                    ' Reached for any OK from the dialog, even when FileName is empty and nothing
                    ' was written.
                    HasChanged = False
                    SaveAs = True
                Else
                    SaveAs = False
                End If
            Catch ex As Exception
                If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar guardar." & vbNewLine & vbNewLine & "Verifique se tem permissão de escrita!"
                If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to save." & vbNewLine & vbNewLine & "Check if you have write permission!"
                If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
                If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End Try
        End With
    End Function

    ''' <summary>
    ''' Reads the same line format as Open but recognises no header and never touches TextBox1. It
    ''' also leaves HasChanged as it was.
    ''' </summary>
    Private Sub Import()
        With OpenFileDialog1
            If My.Settings.UserLanguagePreference = "pt" Then .Filter = "Ficheiros (*.temp)|*.temp|Todos os ficheiros (*.*)|*.*"
            If My.Settings.UserLanguagePreference = "en" Then .Filter = "Files (*.temp)|*.temp|All files (*.*)|*.*"

            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then .Title = "Importar curva"
            If My.Settings.UserLanguagePreference = "en" Then .Title = "Import curve"

            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            Try

                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If .FileName <> "" Then
                        Dim fileReader As StreamReader = New StreamReader(.FileName, System.Text.Encoding.Default)
                        Dim l As String
                        Dim split() As String

                        Using fileReader
                            Dim row As Short = -1

                            ' Existing grid rows are discarded before the file is read.
                            DataGridView1.RowCount = 1
                            Do
                                l = fileReader.ReadLine()
                                If l Is Nothing Then
                                    Exit Do
                                End If
                                row += 1
                                If Not l.EndsWith(";") Then
                                    l &= ";"
                                End If

                                l = l.Replace(vbTab, ";") ' ou seja, se ficheiro .temp mantém retro-compatibilidade
                                split = l.Split(";") ' new
                                If split.Length = 1 Then
                                    split = l.Split(vbTab) 'DEPRECATED
                                End If
                                DataGridView1.Rows.Add(split(0), split(1))

                            Loop While l IsNot Nothing

                            fileReader.Close()
                        End Using
                    End If
                End If
            Catch ex As Exception
                ' As in Open, an unreadable file leaves only the placeholder row.
                DataGridView1.RowCount = 1
                If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar abrir o ficheiro." & vbNewLine & vbNewLine & "O ficheiro está corrompido ou não é um ficheiro de dados válido!"
                If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to open the file." & vbNewLine & vbNewLine & "The file is corrupted or it is not a valid data file!"
                If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
                If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Writes the same lines as SaveAs with the .temp filter but leaves HasChanged set.
    ''' Button1_Click ignores its result.
    ''' </summary>
    Private Function Export() As Boolean
        With SaveFileDialog1
            If My.Settings.UserLanguagePreference = "pt" Then .Filter = "Ficheiros (*.temp)|*.temp|Todos os ficheiros (*.*)|*.*"
            If My.Settings.UserLanguagePreference = "en" Then .Filter = "Files (*.temp)|*.temp|All files (*.*)|*.*"

            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then .Title = "Exportar curva"
            If My.Settings.UserLanguagePreference = "en" Then .Title = "Export curve"

            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            Try
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If .FileName <> "" Then
                        Dim filewriter As StreamWriter = New StreamWriter(.FileName, False, System.Text.Encoding.Default)

                        Using filewriter

                            Dim row As Short
                            Dim strTime As String
                            Dim strTemp As String

                            For row = 0 To DataGridView1.RowCount - 2
                                strTime = DataGridView1.Rows(row).Cells(0).Value
                                strTemp = DataGridView1.Rows(row).Cells(1).Value

                                If strTime = "" Or strTemp = "" Then Continue For
                                filewriter.WriteLine(strTime & ";" & strTemp & ";")
                            Next

                            filewriter.Close()
                        End Using
                    End If
                    Export = True
                Else
                    Export = False
                End If
            Catch ex As Exception
                If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar guardar." & vbNewLine & vbNewLine & "Verifique se tem permissão de escrita!"
                If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to save." & vbNewLine & vbNewLine & "Check if you have write permission!"
                If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
                If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End Try
        End With
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Export()
    End Sub

    Private Sub xlTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The GroupBox2 caption is cleared each time the form loads.
        GroupBox2.Text = ""
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Open()
    End Sub

End Class
