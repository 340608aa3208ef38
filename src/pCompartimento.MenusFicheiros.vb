' Handles the compartment window's menus, closing behaviour and thermal-file save and load. Save
' writes a tab-separated text file in a fixed order: a header line, a line of three text box
' values, six layer lines from p_Camadas, four opening lines from p_Aberturas, then thirteen lines
' of pIncêndio control values. Open reads the lines back in exactly that order, so any change to
' one method must be mirrored in the other. Both clear p_SaveAsCurva_Changes only on success and
' report errors through err_mensagem and a localized message box. Restart and close requests are
' routed to reiniciarTUDO and sair instead of closing this form.
Option Explicit On
Option Strict On

Imports System.IO
Imports System.Text

Partial Public Class pCompartimento
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each time the form becomes visible, unless vaiSair is set, the geometry picture is swapped
    ''' to match the language setting; a language other than pt or en leaves the current image in
    ''' place.
    ''' </summary>
    Private Sub pCompartimento_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True And vaiSair = False Then
            If My.Settings.UserLanguagePreference = "pt" Then PictureBox1.Image = My.Resources.geometria_pt
            If My.Settings.UserLanguagePreference = "en" Then PictureBox1.Image = My.Resources.geometria_en
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled as cancelarFecho says, so this form is only hidden or shown. A user
        ' close is routed to sair(), and any other cancelled close brings the form back.
        e.Cancel = cancelarFecho(e)
        If (e.CloseReason = CloseReason.UserClosing) Then
            Me.Show()
            Me.Focus()
            sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Call sair()
    End Sub
    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        relatorio2()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The About dialog runs modally while this form is hidden, so Show and Focus only run once
        ' the dialog has been closed.
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' mensagem and titulo are shared fields, so with a language other than pt or en the
    ''' confirmation reuses whatever text they last held.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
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
        Dim result As DialogResult = Dialog4.ShowDialog
        ' Only a No answer aborts; any other result, including Cancel when the dialog is closed
        ' from its title bar, goes on to reset everything.
        If result = Windows.Forms.DialogResult.No Then Exit Sub

        ' The data is reset before the start menu is shown, and this form is only hidden, matching
        ' the close handling above that keeps the form alive.
        reiniciarTUDO()
        MenuInicial.Show()
        MenuInicial.BringToFront()
        Me.Hide()
    End Sub

    Private Sub SaveCompartmentPropertiesAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCompartmentPropertiesAsToolStripMenuItem.Click
        [Save]()
    End Sub

    Private Sub OpenCompartmentPropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenCompartmentPropertiesToolStripMenuItem.Click
        ' The OpenFileDialog gets its filter from ptEn; Open runs only after OK, and its Boolean
        ' result is ignored here.
        OpenFileDialog1.Filter = ptEn("Ficheiros térmicos do Elefir-EN (*.thermal)|*.thermal|Todos os ficheiros (*.*)|*.*", "Elefir-EN thermal files (*.thermal)|*.thermal|All files (*.*)|*.*")
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Open(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Returns True after the user confirms the dialog and the writing finishes, and False on
    ''' cancel; on an exception the message is shown and the function ends without a Return, so it
    ''' yields the default False.
    ''' </summary>
    Public Function [Save]() As Boolean
        Dim dialog As SaveFileDialog = SaveFileDialog1

        ' Filter and title are set only for pt or en; with any other language the shared
        ' SaveFileDialog1 keeps whatever filter and title it last had.
        If My.Settings.UserLanguagePreference = "pt" Then dialog.Filter = "Ficheiros térmicos do Elefir-EN (*.thermal)|*.thermal|Todos os ficheiros (*.*)|*.*"
        If My.Settings.UserLanguagePreference = "en" Then dialog.Filter = "Elefir-EN thermal files (*.thermal)|*.thermal|All files (*.*)|*.*"
        dialog.FilterIndex = 1

        If My.Settings.UserLanguagePreference = "pt" Then dialog.Title = "Guardar como"
        If My.Settings.UserLanguagePreference = "en" Then dialog.Title = "Save as"
        dialog.CheckPathExists = True
        dialog.ValidateNames = True
        dialog.DereferenceLinks = True
        dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Try
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                If dialog.FileName <> "" Then
                    ' Passing False overwrites an existing file rather than appending, and the
                    ' encoding matches the one Open reads with.
                    Using writer As StreamWriter = New StreamWriter(dialog.FileName, False, System.Text.Encoding.Default)
                        ' Open compares its first line to this header without regard to case and
                        ' rejects the file otherwise.
                        writer.WriteLine("#parametric curve 1.0")
                        ' Fields are tab-separated, so a tab typed into a text box would shift
                        ' every later field when Open splits the line.
                        writer.WriteLine(TextBox1.Text & ChrW(9) & TextBox2.Text & ChrW(9) & TextBox3.Text)

                        ' Layers use indices 1 to 6 and openings 1 to 4. Numbers are turned into
                        ' text with the current culture and Open parses them the same way, so 0.5
                        ' saved under Portuguese settings becomes "0,5" and reads back as 0.5 only
                        ' under a culture that also uses a comma as its decimal separator.
                        For n As Integer = 1 To 6
                            writer.WriteLine(p_Camadas(n).Material1 & ChrW(9) & p_Camadas(n).Material2 & ChrW(9) & p_Camadas(n).S1 & ChrW(9) & p_Camadas(n).S2 & ChrW(9) & p_Camadas(n).calorEspec1 & ChrW(9) & p_Camadas(n).calorEspec2 & ChrW(9) & p_Camadas(n).condTermica1 & ChrW(9) & p_Camadas(n).condTermica2 & ChrW(9) & p_Camadas(n).Densidade1 & ChrW(9) & p_Camadas(n).Densidade2)
                        Next
                        ' Each opening line holds the three heights and then the three widths,
                        ' which Open reads at positions 0 to 5.
                        For nn As Integer = 1 To 4
                            writer.WriteLine(p_Aberturas(nn).h1 & ChrW(9) & p_Aberturas(nn).h2 & ChrW(9) & p_Aberturas(nn).h3 & ChrW(9) & p_Aberturas(nn).b1 & ChrW(9) & p_Aberturas(nn).b2 & ChrW(9) & p_Aberturas(nn).b3)
                        Next

                        With pIncêndio
                            ' Combo boxes are stored as their selected index, and ComboBox2 also
                            ' stores its text, so Open can restore the text after selecting the
                            ' index.
                            writer.WriteLine(.ComboBox1.SelectedIndex & ChrW(9) & .ComboBox2.SelectedIndex & ChrW(9) & .ComboBox2.Text & ChrW(9) & .TextBox11.Text)
                            ' Check and radio states go through Bool2Num, and Open reverses them
                            ' with CShort and Num2Bool, so each written value must parse as a
                            ' Short.
                            writer.WriteLine(Bool2Num(.CheckBox1.Checked) & ChrW(9) & .TextBox1.Text)
                            writer.WriteLine(Bool2Num(.CheckBox2.Checked) & ChrW(9) & .TextBox2.Text & ChrW(9) & Bool2Num(.RadioButton1.Checked) & ChrW(9) & Bool2Num(.RadioButton2.Checked))
                            writer.WriteLine(Bool2Num(.CheckBox3.Checked) & ChrW(9) & .TextBox3.Text)
                            writer.WriteLine(Bool2Num(.CheckBox4.Checked) & ChrW(9) & .TextBox4.Text)
                            writer.WriteLine(Bool2Num(.CheckBox5.Checked) & ChrW(9) & .TextBox5.Text)
                            writer.WriteLine(Bool2Num(.CheckBox6.Checked) & ChrW(9) & .TextBox6.Text)
                            writer.WriteLine(Bool2Num(.CheckBox7.Checked) & ChrW(9) & .TextBox7.Text)
                            writer.WriteLine(Bool2Num(.CheckBox8.Checked) & ChrW(9) & .TextBox8.Text)
                            writer.WriteLine(Bool2Num(.CheckBox9.Checked) & ChrW(9) & .TextBox9.Text)
                            ' This is the only checkbox line with a third field, CheckBox11, which
                            ' Open reads at position 2.
                            writer.WriteLine(Bool2Num(.CheckBox10.Checked) & ChrW(9) & .TextBox10.Text & ChrW(9) & Bool2Num(.CheckBox11.Checked))
                            writer.WriteLine(.TextBox14.Text & ChrW(9) & .TextBox15.Text)
                            writer.WriteLine(.TextBox12.Text)
                            writer.WriteLine(Bool2Num(.RadioButton3.Checked) & ChrW(9) & Bool2Num(.RadioButton4.Checked) & ChrW(9) & .TextBox13.Text)
                        End With
                        writer.Close()
                    End Using
                End If
                ' Reached even when the dialog returns OK with an empty file name, in which case
                ' nothing is written but the flag is still cleared.
                p_SaveAsCurva_Changes = False
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure while creating or writing the file lands here; lines already written
            ' before the failure remain in the file once the Using block disposes the writer.
            If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar guardar." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) & "Verifique se tem permissão de escrita!"
            If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to save." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) & "Check if you have write permission!"
            If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, vbCritical, "Erro")
            If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, vbCritical, "Error")
        End Try
        dialog = Nothing
    End Function


    ''' <summary>
    ''' Open a compartment file
    ''' </summary>
    ''' <param name="Filename">Filename to open</param>
    Public Function Open(ByVal Filename As String) As Boolean
        ' An empty name skips all reading and the function returns False; every read or conversion
        ' failure below is caught by the single handler at the end.
        Try
            If Filename <> "" Then

                Using Leitor As StreamReader = New StreamReader(Filename, System.Text.Encoding.Default)
                    Dim texto As String
                    Dim Sep() As String
                    ' ReadLine returns Nothing on an empty file, so ToLower then throws, and the
                    ' handler reports that the file is corrupted.
                    texto = Leitor.ReadLine
                    ' A header mismatch shows its own message and exits, returning False before
                    ' any control or array entry has been changed.
                    If texto.ToLower <> "#parametric curve 1.0" Then
                        If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ficheiro térmico inválido!"
                        If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "Invalid thermal file!"
                        If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, vbCritical, "Erro")
                        If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, vbCritical, "Error")
                        Exit Function
                    End If
                    texto = Leitor.ReadLine
                    ' A line with too few fields throws an index error caught below, while extra
                    ' fields are ignored. Values already assigned from earlier lines stay in
                    ' place, so a failed load can leave a partial mix.
                    Sep = texto.Split(CChar(ChrW(9)))
                    TextBox1.Text = Sep(0)
                    TextBox2.Text = Sep(1)
                    TextBox3.Text = Sep(2)

                    For j As Integer = 1 To 6
                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        p_Camadas(j).Material1 = Sep(0)
                        p_Camadas(j).Material2 = Sep(1)
                        ' CType parses with the current culture, mirroring how Save formatted the
                        ' numbers.
                        p_Camadas(j).S1 = CType(Sep(2), Double)
                        p_Camadas(j).S2 = CType(Sep(3), Double)
                        p_Camadas(j).calorEspec1 = CType(Sep(4), Double)
                        p_Camadas(j).calorEspec2 = CType(Sep(5), Double)
                        p_Camadas(j).condTermica1 = CType(Sep(6), Double)
                        p_Camadas(j).condTermica2 = CType(Sep(7), Double)
                        p_Camadas(j).Densidade1 = CType(Sep(8), Double)
                        p_Camadas(j).Densidade2 = CType(Sep(9), Double)
                    Next
                    ' p_tipo runs once, after all six layers are filled and before any opening is
                    ' read.
                    p_tipo()
                    For k As Integer = 1 To 4
                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        ' The count restarts for each wall and includes an opening only when its
                        ' width times its height is positive. For example, h1=2, b1=1, h2=0, b2=3,
                        ' h3=1.5, b3=0.8 gives products 2, 0 and 1.2, so the label shows "2".
                        Dim abertura As Integer = 0
                        p_Aberturas(k).h1 = CDbl(Sep(0))
                        p_Aberturas(k).h2 = CDbl(Sep(1))
                        p_Aberturas(k).h3 = CDbl(Sep(2))
                        p_Aberturas(k).b1 = CDbl(Sep(3))
                        p_Aberturas(k).b2 = CDbl(Sep(4))
                        p_Aberturas(k).b3 = CDbl(Sep(5))
                        If p_Aberturas(k).b1 * p_Aberturas(k).h1 > 0 Then abertura += 1
                        If p_Aberturas(k).b2 * p_Aberturas(k).h2 > 0 Then abertura += 1
                        If p_Aberturas(k).b3 * p_Aberturas(k).h3 > 0 Then abertura += 1
                        If abertura > 0 Then

                            ' Walls 1 to 4 map to Label23, Label25, Label27 and Label29 in that
                            ' order; a zero count blanks the label instead of showing "0".
                            Select Case k
                                Case 1
                                    Label23.Text = CStr(abertura)
                                Case 2
                                    Label25.Text = CStr(abertura)
                                Case 3
                                    Label27.Text = CStr(abertura)
                                Case 4
                                    Label29.Text = CStr(abertura)
                            End Select
                        Else
                            Select Case k
                                Case 1
                                    Label23.Text = ""
                                Case 2
                                    Label25.Text = ""
                                Case 3
                                    Label27.Text = ""
                                Case 4
                                    Label29.Text = ""
                            End Select
                        End If

                    Next

                    With pIncêndio
                        ' LoadMe(True) is called before any pIncêndio control is assigned, so the
                        ' file's values are applied after it runs.
                        .LoadMe(True)
                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .ComboBox1.SelectedIndex = CInt(Sep(0))
                        .ComboBox2.SelectedIndex = CInt(Sep(1))
                        ' Text is assigned after SelectedIndex, so the saved text replaces
                        ' whatever the selected item displayed.
                        .ComboBox2.Text = Sep(2)
                        .TextBox11.Text = Sep(3)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox1.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox1.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox2.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox2.Text = Sep(1)
                        ' When a radio button is checked, WinForms unchecks the other buttons in
                        ' the same container, so if both of these saved values were 1 the later
                        ' assignment would be the one left checked.
                        .RadioButton1.Checked = Num2Bool(CShort(Sep(2)))
                        .RadioButton2.Checked = Num2Bool(CShort(Sep(3)))

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox3.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox3.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox4.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox4.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox5.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox5.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox6.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox6.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox7.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox7.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox8.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox8.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox9.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox9.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .CheckBox10.Checked = Num2Bool(CShort(Sep(0)))
                        .TextBox10.Text = Sep(1)
                        ' The third field on this line restores CheckBox11, matching the extra
                        ' field Save writes for it.
                        .CheckBox11.Checked = Num2Bool(CShort(Sep(2)))

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .TextBox14.Text = Sep(0)
                        .TextBox15.Text = Sep(1)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .TextBox12.Text = Sep(0)

                        texto = Leitor.ReadLine
                        Sep = texto.Split(CChar(ChrW(9)))
                        .RadioButton3.Checked = Num2Bool(CShort(Sep(0)))
                        .RadioButton4.Checked = Num2Bool(CShort(Sep(1)))
                        .TextBox13.Text = Sep(2)
                    End With
                    ' The changes flag is cleared only after every line has been read and assigned
                    ' without error.
                    p_SaveAsCurva_Changes = False
                    Return True
                End Using
            End If
        Catch ex As Exception
            ' Covers a missing or locked file, an unparsable number and a short line alike; the
            ' function returns False, and fields assigned before the failure keep their new
            ' values.
            If My.Settings.UserLanguagePreference = "pt" Then err_mensagem = "Ocorreu um erro ao tentar abrir o ficheiro." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) & "O ficheiro está corrompido ou não é um ficheiro de compartimento válido!"
            If My.Settings.UserLanguagePreference = "en" Then err_mensagem = "An error occurred while trying to open the file." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) & "The file is corrupted or it is not a valid compartment file!"
            If My.Settings.UserLanguagePreference = "pt" Then MsgBox(err_mensagem, vbCritical, "Erro")
            If My.Settings.UserLanguagePreference = "en" Then MsgBox(err_mensagem, vbCritical, "Error")
        End Try
    End Function

End Class
