''' <summary>
''' Collects the size of one localised fire, either its area or its diameter, for the fire numbered
''' fl_CurSeparated, plus the fire-to-ceiling height when only one fire is used. On Load, every text
''' box gets a handler that turns commas into dots and flags bad input. The Continue button
''' validates the entries, derives the missing size, computes the flame length and moves on to the
''' ceiling-impact form, the non-impact form or the multiple-fires list. Each time the form comes
''' forward, Activated rebuilds the layout and restores saved values, and Blocked tells it whether
''' to wipe the entries. The form shares state with other forms through module-level fl_ arrays
''' indexed by fire number, mensagem, titulo and the save-change flags.
''' </summary>
Public Class fl_Utilizador2

    'BUTTONS   
#Region "Button Actions"

    Private Function CheckValues() As Boolean
        ' mensagem is shared module state, so it is cleared before and after use to keep leftover
        ' text out of later checks.
        mensagem = ""
        If HasInvalidValue(Me) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation)
            mensagem = ""
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' All is late-bound, so both the form and its containers can be passed. The loop does not stop
    ''' at the first bad box, so focus ends on the last invalid text box in traversal order.
    ''' </summary>
    Private Function HasInvalidValue(ByVal All) As Boolean
        Dim result As Boolean = False
        For Each ctl As Control In All.controls
            If TypeOf (ctl) Is TextBox Then
                If Not _Geral.TextValueValid(ctl) Then
                    result = True
                    ctl.Select()
                    ctl.Focus()
                End If
            End If
            ' Unlike ValidateTextBoxs, this recursion enters GroupBox and Panel controls whether
            ' or not they are visible or enabled.
            If (TypeOf ctl Is GroupBox) Or (TypeOf ctl Is Panel) Then
                If HasInvalidValue(ctl) Then
                    result = True
                End If
            End If
        Next
        Return result
    End Function
    Private Sub ValidateTextBoxs(ByVal All)
        For Each ctl As Control In All.Controls
            If TypeOf (ctl) Is TextBox Then AddHandler ctl.TextChanged, AddressOf TextChangedEvent
            If (TypeOf ctl Is GroupBox) Or (TypeOf ctl Is Panel) Then
                ' A container is skipped only when it is both hidden and disabled at the time of
                ' the call.
                If ctl.Visible Or ctl.Enabled Then ValidateTextBoxs(ctl)
            End If
        Next
    End Sub
    ''' <summary>
    ''' The comma is swapped for a dot because Val reads only a dot as the decimal point. For
    ''' example, Val("2,5") gives 2 and Val("2.5") gives 2.5.
    ''' </summary>
    Private Sub TextChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mensagem = ""
        If sender.text.contains(",") Then
            ' Setting the text raises TextChanged again, and that second pass finds no comma. The
            ' caret is moved to the end because replacing the text resets it.
            sender.text = sender.text.replace(",", ".")
            sender.selectionstart = Len(sender.text)
        End If
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
        _Geral.TextValueOk(sender, mensagem)
    End Sub

    Private m_Blocked As Boolean
    ''' <summary>
    ''' Set True while Continue or About is working, so the Activated handler does not wipe the area
    ''' and diameter boxes when the form regains focus.
    ''' </summary>
    Public Property Blocked() As Boolean
        Get
            Return m_Blocked
        End Get
        Set(ByVal value As Boolean)
            m_Blocked = value
        End Set
    End Property

    'EXIT    
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sair()
    End Sub
    'BACK 
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' Back returns to Curvas for a single fire or to fl_Multiplos for several, and clears all
        ' three inputs in either case.
        If fl_NumSeparated = 1 Then
            Me.Hide()
            paramétricas = False
            utilizador = False
            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox1.Text = ""
            Curvas.Show()
            Curvas.BringToFront()
        Else
            Me.Hide()
            paramétricas = False
            utilizador = False
            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox1.Text = ""
            fl_Multiplos.Show()
            fl_Multiplos.BringToFront()
        End If
    End Sub
    'NEXT
    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNext.Click
        ' Blocked is reset to False on every early exit, so the next fresh activation can clear
        ' the form again.
        Blocked = True
        If Not CheckValues() Then : Blocked = False : Exit Sub : End If
        Blocked = True : mensagem = "" 'Blocked-> Nova solução para permitir que o utilizador corrija o erro e depois clique Continuar

        'PONTO DIAMETRO/AREA
        If TextBox1.Text = "0" Then TextBox1.Text = ""
        ' An entry of exactly "0" counts as empty, so it triggers the missing-value message below
        ' instead of a zero size.
        If TextBox7.Text = "0" Then TextBox7.Text = ""
        If TextBox8.Text = "0" Then TextBox8.Text = ""

        If ((RadioButton1.Checked) And (TextBox7.Text = "")) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a área máxima do incêndio"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter the maximum area of the fire!"
        End If
        If ((RadioButton2.Checked) And (TextBox1.Text = "")) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o diâmetro do incêndio"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter the diameter of the fire!"
        End If
        If ((TextBox8.Text = "") And (fl_NumSeparated = 1)) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a altura do compartimento"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter the distance from fire source to ceiling!"
        End If
        ' Each check overwrites mensagem, so only the last failing one is shown. The height
        ' message wins over the diameter message, which wins over the area message.
        If mensagem <> "" Then : MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo) : Blocked = False
            Exit Sub
        End If

        ' Val of an empty box is 0, so the confirmation dialog appears only for a diameter above
        ' 10. Cancel clears the box and aborts.
        If Val(TextBox1.Text) > 10 Then
            Dim message As DialogResult = dlgDiametro.ShowDialog
            If message = System.Windows.Forms.DialogResult.Cancel Then
                TextBox1.Text = "" : Blocked = False : Exit Sub
            End If
        End If
        ' The area is turned into the diameter of a circle with that area. For example, an area of
        ' 100 gives sqrt(400/π) ≈ 11.28, which is above 10, so dlgArea asks for confirmation.
        If System.Math.Sqrt(4 * Val(TextBox7.Text) / Math.PI) > 10 Then
            Dim message As DialogResult = dlgArea.ShowDialog
            If message = System.Windows.Forms.DialogResult.Cancel Then
                TextBox7.Text = "" : Blocked = False : Exit Sub
            End If
        End If

        ' Only the chosen input is read, and the other value is derived from it. An area of 3.14
        ' gives a diameter of about 2, and a diameter of 2 gives an area of π·4/4 ≈ 3.14.
        If RadioButton1.Checked Then
            fl_Afi(fl_CurSeparated) = Val(TextBox7.Text)
            fl_D(fl_CurSeparated) = System.Math.Sqrt(4 * fl_Afi(fl_CurSeparated) / Math.PI)
        End If
        If RadioButton2.Checked Then
            fl_D(fl_CurSeparated) = Val(TextBox1.Text)
            fl_Afi(fl_CurSeparated) = Math.PI * fl_D(fl_CurSeparated) ^ 2 / 4
        End If

        ' fl_H is set here only for a single fire. With several fires, the value already held in
        ' fl_H is used in the comparison below.
        If fl_NumSeparated = 1 Then fl_H = Val(TextBox8.Text)

        ' Example: with a diameter of 2 and an fl_Qmax of 4,000,000, 0.0148·4e6^0.4 ≈ 6.47 and
        ' 1.02·2 = 2.04, which gives a flame length of about 4.43.
        fl_Lf(fl_CurSeparated) = (-1.02) * fl_D(fl_CurSeparated) + 0.0148 * fl_Qmax(fl_CurSeparated) ^ 0.4
        fl_LfPeek(fl_CurSeparated) = fl_Lf(fl_CurSeparated) 'Conserva o valor que depois será apresentado no relatório
        ' Only the working value is clamped. The ceiling comparison uses the clamped value, while
        ' fl_LfPeek keeps any negative result.
        If fl_Lf(fl_CurSeparated) < 0 Then fl_Lf(fl_CurSeparated) = 0

        fl_Definido_Afi(fl_CurSeparated) = RadioButton1.Checked

        'CHAMA ESTÁ A ATINGIR TECTO??
        fl_ChamaAtingeTecto(fl_CurSeparated) = True
        ' The flag starts True and is cleared only in the multiple-fire branch. A single fire that
        ' misses the ceiling goes to fl_nAtingeTecto and keeps its flag.
        If fl_Lf(fl_CurSeparated) < fl_H Then
            '-> A chama não atinge o tecto
            If fl_NumSeparated > 1 Then 'Se há mais que um fogo separado
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A chama não atinge o tecto do compartimento. Este incêndio separado não será considerado nos cálculos!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "The flame doesn't impact the ceiling of the compartment. This separated fire won't be considered in the calculations!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo) : Blocked = False
                fl_Definido(fl_CurSeparated) = True : fl_ChamaAtingeTecto(fl_CurSeparated) = False
                fl_Multiplos.UpdateInfo()
                fl_Multiplos.Show()
                fl_Multiplos.BringToFront()
                Me.Hide()
            Else
                Me.Hide() : Blocked = False
                fl_nAtingeTecto.Show()
                fl_nAtingeTecto.BringToFront()
            End If
        Else
            ' The height box is locked once a flame reaches the ceiling.
            TextBox8.Enabled = False
            ' On the last fire, the flags of fires 1 to fl_NumSeparated are scanned. If even one
            ' reaches the ceiling, the form moves on; otherwise it stays and warns.
            If fl_NumSeparated = fl_CurSeparated Then
                Dim a_seguir As Boolean = False
                For u As Integer = 1 To fl_NumSeparated
                    If fl_ChamaAtingeTecto(u) Then a_seguir = True
                Next
                If Not a_seguir Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Nenhum dos fogos localizados atinge o tecto. Não é possível continuar."
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "None of the localised fires impacts the ceiling. Cannot continue."
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo) : Blocked = False
                Else
                    fl_AtingeTecto.Show()
                    fl_AtingeTecto.BringToFront()
                    Me.Hide() : Blocked = False
                End If
            Else
                fl_AtingeTecto.Show()
                fl_AtingeTecto.BringToFront()
                Me.Hide() : Blocked = False
            End If

        End If
    End Sub

#End Region

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Blocked covers the hide and re-show, so reactivating after About keeps the entries.
        Blocked = True
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
        Blocked = False
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

#Region "Aparência"

	'Mostra se este é o fogo separado que precede a um mais estreito. Está sempre a dar conta dos parâmetros actuais.
    Private Sub fl_Utilizador2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        If My.Settings.UserLanguagePreference = "pt" Then mensagem = ("Fogo Localizado")
        If My.Settings.UserLanguagePreference = "en" Then mensagem = ("Localised Fire")

        ' A single fire shows the height row and a taller window. Otherwise the row is hidden and
        ' the title carries the fire number.
        If fl_NumSeparated = fl_CurSeparated And fl_NumSeparated = 1 Then ' Caso apenas 1 incêndio separado seja utilizado
            Me.Text = mensagem
            Label34.Visible = True : Label35.Visible = True : Label36.Visible = True : TextBox8.Visible = True
            Me.Height = 227 ' Janela maior para introduzir a altura limite do fogo
        Else
            Label34.Visible = False : Label35.Visible = False : Label36.Visible = False : TextBox8.Visible = False
            Me.Height = 200 ' Janela menor
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Fogo Localizado - Incêndio separado " & fl_CurSeparated
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Localised Fire - Separated fire " & fl_CurSeparated
            Me.Text = mensagem
            If Not Blocked Then TextBox7.Text = "" : TextBox1.Text = "" 'Só limpa se for uma nova introdução de dados
            If Not Blocked Then RadioButton1.Checked = True 'por defeito começa a rádio-box da área
        End If

        ' This runs after the clearing above, so saved values for a fire already defined in
        ' multiple-fire mode overwrite the blank boxes and reselect the matching radio button.
        If fl_Definido(fl_CurSeparated) And fl_NumSeparated > 1 Then 'Problema na recuperação
            If fl_Definido_Afi(fl_CurSeparated) Then
                RadioButton1.Checked = True
                TextBox7.Text = fl_Afi(fl_CurSeparated)
            Else
                RadioButton2.Checked = True
                TextBox1.Text = fl_D(fl_CurSeparated)
            End If
        End If

        ' The height is editable only while the first fire is being entered.
        If fl_CurSeparated = 1 Then TextBox8.Enabled = True Else TextBox8.Enabled = False

        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Continuar"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Continue"
        butNext.Text = mensagem

        ' mensagem held the title and button text, so it is emptied for the next handler that
        ' builds a message.
        mensagem = ""
    End Sub

#End Region

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The close is cancelled as cancelarFecho says, so this form instance is hidden and then
        ' reused. A user close goes through sair instead.
        e.Cancel = cancelarFecho(e)
        ' A user close shows the form and hands control to _Geral.sair. For any other reason, a
        ' cancelled close just brings the form back.
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Show()
            Me.Focus()
            _Geral.sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If
    End Sub

#Region "Submenu"

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        _Relatório.relatorio2()
    End Sub

#End Region

    ''' <summary>
    ''' The flag that gets set depends on the mode: several fires, QfuncT, or plain user input. The
    ''' same rule is repeated in each text box's TextChanged handler.
    ''' </summary>
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        If fl_NumSeparated > 1 Then
            fl_SaveAsMultiple = True
        ElseIf QfuncT Then
            fl_SaveAsQfunct_Changes = True
        Else
            fl_SaveAsUser_Changes = True
        End If

        If RadioButton1.Checked = True Then
            Panel1.Enabled = True
            Panel2.Enabled = False
            ' Clearing the box that is not in use raises its TextChanged event, which sets the
            ' same save flag again.
            TextBox1.Text = ""
        Else 'Por isso já é sempre RadioButton2.Checked
            Panel1.Enabled = False
            Panel2.Enabled = True
            TextBox7.Text = ""
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If My.Settings.UserLanguagePreference = "pt" Then : mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?" : titulo = "Aviso" : End If
        If My.Settings.UserLanguagePreference = "en" Then : mensagem = "Some data will be lost. Are you sure you want to restart calculation?" : titulo = "Warning" : End If
        Dialog4.Label1.Text = mensagem : Dialog4.Text = titulo
        Dim res As DialogResult = Dialog4.ShowDialog
        ' Only an explicit No keeps the data; any other dialog result goes on to reset everything
        ' and return to MenuInicial.
        If res = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        reiniciarTUDO()
        MenuInicial.Show() : MenuInicial.BringToFront()
        Me.Hide()
    End Sub

    Private Sub fl_Utilizador2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Handlers are attached once, on Load, so containers that are hidden and disabled at this
        ' point never get the comma and validity handling.
        ValidateTextBoxs(Me)
    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        If fl_NumSeparated > 1 Then
            fl_SaveAsMultiple = True
        ElseIf QfuncT Then
            fl_SaveAsQfunct_Changes = True
        Else
            fl_SaveAsUser_Changes = True
        End If
    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        If fl_NumSeparated > 1 Then
            fl_SaveAsMultiple = True
        ElseIf QfuncT Then
            fl_SaveAsQfunct_Changes = True
        Else
            fl_SaveAsUser_Changes = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If fl_NumSeparated > 1 Then
            fl_SaveAsMultiple = True
        ElseIf QfuncT Then
            fl_SaveAsQfunct_Changes = True
        Else
            fl_SaveAsUser_Changes = True
        End If
    End Sub

End Class
