''' <summary>
''' Several separated localised fires (2 to fl_MaxNumFL) under one ceiling at the height H. Each
''' fire is given by its heat-release table (fl_xlQ) and its size (fl_Utilizador2), and fire
''' fl_CurSeparated is the one being defined. A fire whose flame does not reach the ceiling is left
''' out of the calculation; the others heat the member together (fl_densfluxo).
''' </summary>
Public Class fl_Multiplos

    ''' <summary>
    ''' Lists the fires with their state; Calculate is enabled once all are defined.
    ''' </summary>
    Public Sub UpdateInfo()
        If fl_NumSeparated < NumericUpDown1.Minimum Then fl_NumSeparated = NumericUpDown1.Value
        NumericUpDown1.Value = fl_NumSeparated
        Dim linha As String
        Dim todos As Boolean = True
        ListBox1.Items.Clear()
        For i As Integer = 1 To fl_NumSeparated
            linha = ""
            If Not fl_Definido(i) Then
                todos = False
                If My.Settings.UserLanguagePreference = "pt" Then linha = "Incêndio " & i & ": não definido"
                If My.Settings.UserLanguagePreference = "en" Then linha = "Fire " & i & ": not defined"
            ElseIf fl_ChamaAtingeTecto(i) Then
                If My.Settings.UserLanguagePreference = "pt" Then linha = "Incêndio " & i & ": A = " & FormatarNum(fl_Afi(i), 2) & " m², r = " & fl_r(i) & " m"
                If My.Settings.UserLanguagePreference = "en" Then linha = "Fire " & i & ": A = " & FormatarNum(fl_Afi(i), 2) & " m², r = " & fl_r(i) & " m"
            Else
                If My.Settings.UserLanguagePreference = "pt" Then linha = "Incêndio " & i & ": A = " & FormatarNum(fl_Afi(i), 2) & " m², não atinge o tecto (não considerado)"
                If My.Settings.UserLanguagePreference = "en" Then linha = "Fire " & i & ": A = " & FormatarNum(fl_Afi(i), 2) & " m², doesn't impact the ceiling (not considered)"
            End If
            ListBox1.Items.Add(linha)
        Next
        ' The fire just defined stays selected, or the next one when there is one.
        ListBox1.SelectedIndex = Math.Min(fl_CurSeparated, fl_NumSeparated) - 1
        If fl_Definido(fl_CurSeparated) And fl_CurSeparated < fl_NumSeparated Then ListBox1.SelectedIndex = fl_CurSeparated
        butNext.Enabled = todos
    End Sub

    Private Sub fl_Multiplos_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then UpdateInfo()
    End Sub

    ''' <summary>
    ''' The count typed by the user; the designer's and UpdateInfo's settings do not change it.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If Not Me.Visible Or fl_NumSeparated = NumericUpDown1.Value Then Exit Sub
        fl_NumSeparated = NumericUpDown1.Value
        fl_SaveAsMultiple = True
        UpdateInfo()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
        TextValueOk(TextBox1, mensagem)
        fl_SaveAsMultiple = True
    End Sub

    ''' <summary>
    ''' Defines the selected fire: its table (fl_xlQ), then its size (fl_Utilizador2), which tests
    ''' the flame against H and goes on to r or back here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, ListBox1.DoubleClick
        mensagem = ""
        If Val(TextBox1.Text) <= 0 Or Not TextValueValid(TextBox1) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a altura do compartimento"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter the distance from fire source to ceiling!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If
        fl_H = Val(TextBox1.Text)
        fl_CurSeparated = Math.Max(ListBox1.SelectedIndex, 0) + 1
        fl_xlQ.UpdateList()
        Select Case fl_xlQ.ShowDialog()
            Case Windows.Forms.DialogResult.OK
                Me.Hide()
                fl_Utilizador2.Show()
                fl_Utilizador2.BringToFront()
            Case Windows.Forms.DialogResult.Abort
                ' The table's File > New restarted the program.
                Me.Hide()
            Case Else
                ' Cancel leaves the table mode and fire 1; several fires are always tables.
                QfuncT = True
                UpdateInfo()
        End Select
    End Sub

    ''' <summary>
    ''' Heats the member under the fires that reach the ceiling, as fl_AtingeTecto does for one.
    ''' </summary>
    Private Sub butNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNext.Click
        Dim a_seguir As Boolean = False
        For u As Integer = 1 To fl_NumSeparated
            If fl_ChamaAtingeTecto(u) Then a_seguir = True
        Next
        If Not a_seguir Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Nenhum dos fogos localizados atinge o tecto. Não é possível continuar."
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "None of the localised fires impacts the ceiling. Cannot continue."
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If
        QfuncT = True
        fl_Calcular(True, Me)
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Hide()
        Curvas.Show()
        Curvas.BringToFront()
    End Sub

    Private Sub fl_Multiplos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        fecharJanela(Me, e)
    End Sub

End Class
