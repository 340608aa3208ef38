''' <summary>
''' A form that collects the value r for a flame reaching the compartment ceiling, for either a
''' single fire or each of several separated fires. On activation it works out which separated fire
''' is current, sets its caption and button text, and refills the text box from the stored r once
''' that fire is defined. The button stores r and then either offers saving and calculates (single
''' fire) or marks the fire defined and returns to fl_Multiplos. Load hooks every nested TextBox to
''' a handler that turns commas into dots, and CheckValues rechecks them all before use.
''' ShownSeparated remembers which fire the box last displayed so stale text is cleared.
''' </summary>
Public Class fl_AtingeTecto
    Public Gravou_User As Boolean
    Public Gravou_RHR As Boolean
    ''' <summary>
    ''' Index of the separated fire whose value the text box last showed; 0 means none, which forces
    ''' a clear on the next activation.
    ''' </summary>
    Private ShownSeparated As Integer = 0

    Private Function CheckValues() As Boolean
        mensagem = ""
        If HasInvalidValue(Me) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
            ' The message is set only for "pt" or "en"; any other preference shows an empty box.
            MsgBox(mensagem, MsgBoxStyle.Exclamation)
            mensagem = ""
            Return False
        Else : Return True
        End If
    End Function

    ''' <summary>
    ''' Recurses through GroupBox and Panel children only, and keeps going after a failure, so every
    ''' invalid box is selected and focus ends on the last invalid one visited.
    ''' </summary>
    Private Function HasInvalidValue(ByVal All) As Boolean
        Dim hasnovalue As Boolean = False
        For Each control As Control In All.controls
            If TypeOf control Is TextBox Then
                If TextValueValid(control) = False Then
                    hasnovalue = True
                    control.Select()
                    control.Focus()
                End If
            End If
            If TypeOf control Is GroupBox Or TypeOf control Is Panel Then
                If HasInvalidValue(control) Then hasnovalue = True
            End If
        Next
        Return hasnovalue
    End Function

    Private Sub ValidateTextBoxs(ByVal All)
        For Each control As Control In All.Controls
            If TypeOf control Is TextBox Then
                ' Load runs once per form instance, so each TextBox gets this handler once.
                AddHandler control.TextChanged, AddressOf TextChangedEvent
            End If
            If TypeOf control Is GroupBox Or TypeOf control Is Panel Then
                ValidateTextBoxs(control)
            End If
        Next
    End Sub

    Private Sub TextChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        mensagem = ""
        ' Val stops at a comma, so "2,5" would read as 2; after replacement it is "2.5". Setting
        ' Text raises TextChanged again, but that pass finds no comma and stops.
        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")
            ' Replacing the text resets the caret, so it is moved back to the end to keep typing
            ' natural.
            sender.selectionstart = Len(sender.text)
        End If
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
        TextValueOk(sender, mensagem)
    End Sub

    Private Sub fl_AtingeTecto_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The separate save item is offered only when there is a single fire.
        If fl_NumSeparated = 1 Then
            ToolStripMenuItem1.Visible = True
            ToolStripSeparator2.Visible = True
        Else
            ToolStripMenuItem1.Visible = False
            ToolStripSeparator2.Visible = False
        End If
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A chama atinge o tecto do compartimento"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Flame impacts ceiling of compartment"
        If fl_NumSeparated = fl_CurSeparated And fl_NumSeparated = 1 Then
            Me.Text = mensagem
        Else
            ' Skips forward past fires whose flame does not reach the ceiling, capped at
            ' fl_MaxNumFL. For example, with current fire 2 flagged False and fire 3 True, it
            ' stops at 3 and the caption ends with " - Separated fire 3".
            While fl_ChamaAtingeTecto(fl_CurSeparated) = False
                fl_CurSeparated += 1
                If fl_CurSeparated = fl_MaxNumFL Then Exit While
            End While
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = mensagem & " - Incêndio separado " & fl_CurSeparated
            If My.Settings.UserLanguagePreference = "en" Then mensagem = mensagem & " - Separated fire " & fl_CurSeparated
            Me.Text = mensagem
            If fl_CurSeparated <> ShownSeparated Then Me.TextBox1.Text = ""
            ShownSeparated = fl_CurSeparated
        End If

        If 1 = fl_NumSeparated Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Calcular"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Calculate"
            butNext.Text = mensagem
        Else
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Ok"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Ok"
            butNext.Text = mensagem
            If fl_Definido(fl_CurSeparated) = True Then TextBox1.Text = fl_r(fl_CurSeparated)
        End If
        mensagem = ""
    End Sub

    ''' <summary>
    ''' Returns False when the dialog is cancelled, because the result is never assigned; QfuncT
    ''' picks which writer receives the file name and the current r text.
    ''' </summary>
    Public Function SaveAs() As Boolean
        With SaveFileDialog1
            If My.Settings.UserLanguagePreference = "pt" Then .Filter = "Ficheiros térmicos do Elefir-EN (*.thermal)|*.thermal|Todos os ficheiros (*.*)|*.*"
            If My.Settings.UserLanguagePreference = "en" Then .Filter = "Elefir-EN thermal files (*.thermal)|*.thermal|All files (*.*)|*.*"
            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then .Title = "Guardar como"
            If My.Settings.UserLanguagePreference = "en" Then .Title = "Save as"
            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                If QfuncT Then
                    SaveAs = fl_SaveAsQfunct(.FileName, True, Me.TextBox1.Text)
                Else : SaveAs = fl_SaveAsUser(.FileName, True, Me.TextBox1.Text)
                End If
            End If
        End With
    End Function

    Private Sub fl_AtingeTecto_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            If My.Settings.UserLanguagePreference = "pt" Then Me.PictureBox1.Image = My.Resources.fl3
            If My.Settings.UserLanguagePreference = "en" Then Me.PictureBox1.Image = My.Resources.fl4
        ElseIf Not vaiSair Then
            ' Hidden for anything but About (which sets vaiSair), so the next showing starts clean.
            ShownSeparated = 0
        End If
    End Sub

    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNext.Click
        ' Validation runs before the empty check, so an empty box must pass CheckValues before it
        ' can reach the "Enter r!" prompt.
        If CheckValues() = False Then Exit Sub
        mensagem = ""
        If TextBox1.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o valor de r!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Enter r!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        ' Stored before branching, so both the single-fire and multiple-fire paths keep the value.
        fl_r(fl_CurSeparated) = Val(TextBox1.Text)

        If fl_NumSeparated = 1 Then
            ' If the save offer returns False, the calculation is abandoned.
            If Not fl_OferecerGravar(AddressOf SaveAs) Then Exit Sub
        Else
            ' With several fires, this form only records r for the current one and hands control
            ' back to fl_Multiplos to refresh its information.
            Me.Hide()
            fl_Definido(fl_CurSeparated) = True
            fl_Multiplos.UpdateInfo()
            fl_Multiplos.Show()
            fl_Multiplos.BringToFront()
            fl_Multiplos.Focus()
            Exit Sub
        End If

        fl_Calcular(True, Me)

    End Sub

    ''' <summary>
    ''' Goes back to the input form that matches the current mode, QfuncT or not.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        If QfuncT Then
            fl_Utilizador2.Show()
            fl_Utilizador2.BringToFront()
        Else
            fl_Incêndio.Show()
            fl_Incêndio.BringToFront()
        End If
        Me.Hide()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled as cancelarFecho says, so this form instance stays alive for reuse;
        ' a close by the user goes through sair() instead.
        e.Cancel = cancelarFecho(e)
        ' A close by the user is routed to sair() with this form shown; other closes that
        ' cancelarFecho cancels just bring the form back.
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Show()
            Me.Focus()
            sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If
    End Sub

    Private Sub fl_AtingeTecto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ValidateTextBoxs(Me)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim A As DialogResult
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
        ' Any result other than No continues with the restart.
        A = Dialog4.ShowDialog
        If A = Windows.Forms.DialogResult.No Then Exit Sub

        ' Resets everything and returns to the initial menu, hiding this form and Curvas.
        reiniciarTUDO()
        Curvas.Hide()
        Curvas.Hide()
        MenuInicial.Show()
        MenuInicial.BringToFront()
        Me.Hide()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Setting vaiSair keeps VisibleChanged from resetting ShownSeparated while About hides
        ' this form, so the shown value is kept.
        vaiSair = True
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.BringToFront()
        Me.Focus()
        vaiSair = False
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        SaveAs()
    End Sub

    ''' <summary>
    ''' This also fires when Activated fills or clears the box from code. The flag marked depends on
    ''' mode: multiple fires, QfuncT, or user input.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If fl_NumSeparated > 1 Then
            fl_SaveAsMultiple = True
        Else
            If QfuncT Then
                fl_SaveAsQfunct_Changes = True
            Else : fl_SaveAsUser_Changes = True
            End If
        End If
    End Sub

End Class
