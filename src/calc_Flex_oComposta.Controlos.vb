' Runs the input form for combined bending. Option1, Option2 and Option3 pick bending about the
' major axis, the minor axis or both, and RadioButton1/RadioButton2 switch lateral-torsional
' buckling (LTB) on or off. That choice opens or hides its details in GroupBox4, and RefreshSize
' then re-fits the form height. The flags EncLat, UserMustDefineMcr, momdef_y and momdef_z are
' shared by every handler here. The axis buttons check the lengths, hide this form and hand over
' to frmDiagMomentos. Editing a length or the buckling ratio clears the defined diagrams or the
' LTB choice, so work has to go in order: lengths, then moment diagrams, then LTB.
Option Explicit On
Imports System.Windows.Forms

Partial Public Class calc_FlexãoComposta
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents butMajorAxis As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' When visible, its height plus 5 is added to the form height by RefreshSize.
    ''' </summary>
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Holds the LTB details. Only shown while EncLat is set, and its height comes from whichever
    ''' of Panel1 or Panel2 is visible.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label

    ''' <summary>
    ''' Handles both options, so one switch raises this twice. The kz checks run only on the call
    ''' where RadioButton1 is the sender and is checked, which is once per switch to "LTB applies"
    ''' (after EnableLTB neither option is checked, so RadioButton2 then raises nothing).
    ''' </summary>
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, _
      RadioButton2.CheckedChanged

        ' Val reads only the leading number and stops at the first character it cannot parse. So
        ' "1,5" gives 1 and lands in the "= 1" branch below, while "1.5" gives 1.5 and lands here.
        If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked = True And sender Is RadioButton1 Then
            ' This is a plain string comparison, so "5" and "5.0" count as different lengths.
            If TextBox4.Text = TextBox5.Text Then
                UserDefineMcr(T("Since lz,fi/L > 1.0, the Elastic Critical Moment (Mcr) has to be defined by the user."))
            Else
                MsgBox("Since lz,fi/L > 1.0 and Ly≠Lz Elefir-EN can't continue with the calculation.", vbExclamation)
                ' Checking RadioButton2 raises this handler again with RadioButton1 unchecked, and
                ' that pass runs the Else branch below, which clears the LTB state.
                RadioButton2.Checked = True
            End If
            Return
        End If

        ' A ratio below 0.5 skips all three kz checks and goes straight to the LTB set-up below.
        ' For example, 0.7 with DiagramaMomentosY = 1 copies "0.7" into encLateral.txtKz and locks
        ' it.
        If Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked = True And sender Is RadioButton1 Then
            Select Case DiagramaMomentosY
                Case 0, 1, 4 ' Ver tipos de momentos
                    encLateral.txtKz.Text = txtBuckZ.Text
                    encLateral.txtKz.Enabled = False
                Case Else
                    UserDefineMcr(T("Due to 0.5 <= lz,fi/L < 1.0 and the bending diagrams currently selected, the Elastic Critical Moment (Mcr) has to be defined by the user."))
                    Return
            End Select
        End If

        If Val(txtBuckZ.Text) = 1 And RadioButton1.Checked = True And sender Is RadioButton1 Then
            encLateral.txtKz.Text = "1.0"
            encLateral.txtKz.Enabled = False
        End If

        ' This can also run on the RadioButton2 raise while RadioButton1 is checked. Every step
        ' sets a fixed value, so running it twice gives the same result.
        If RadioButton1.Checked = True Then
            If Not UserMustDefineMcr Then
                butDefine.Enabled = True
                radioChangeNo.Enabled = True
                radioChangeYes.Enabled = True

                Label19.Enabled = True
                Label7.Enabled = True
                Label20.Enabled = True
                ' txtEncLatL stays read-only because TextBox5_TextChanged fills it from TextBox5.
                txtEncLatL.Enabled = False

                ' Must be set before ShowLTB, which reads EncLat to decide whether GroupBox4 is
                ' shown.
                EncLat = True

                ShowLTB()

                lblChange.Enabled = False
                ' Checking radioChangeYes may raise RadioButton14_CheckedChanged, which sets
                ' txtMcr's enabled state. That is why txtMcr is disabled only afterwards.
                radioChangeYes.Checked = True
                radioChangeNo.Enabled = False
                radioChangeYes.Enabled = False
                txtMcr.Enabled = False

                Panel1.Visible = True
                Panel2.Visible = False
                Panel2.Top = 90
                ' With lblChange hidden, the next RefreshSize shrinks Panel1 by lblChange.Height
                ' plus 15.
                lblChange.Visible = False
                radioChangeYes.Visible = False
                radioChangeNo.Visible = False
            End If
        Else
            ' LTB is off: clear both flags, lock its controls, hide GroupBox4 and shrink the form.
            UserMustDefineMcr = False
            EncLat = False
            butDefine.Enabled = False
            Label19.Enabled = False
            Label7.Enabled = False
            Label20.Enabled = False
            txtEncLatL.Enabled = False
            GroupBox4.Visible = False
            RefreshSize()
        End If
    End Sub
    ''' <summary>
    ''' Raised by both the newly checked and the unchecked option on each switch. The branches test
    ''' sender, not which option is currently checked.
    ''' </summary>
    Friend Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged, _
                Option2.CheckedChanged, Option3.CheckedChanged

        ' All three fonts go back to regular before sender is made bold. sender.Font is
        ' late-bound, which compiles because Option Strict is not turned on.
        Option1.Font = New System.Drawing.Font("microsoft sans serif", 8, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Option2.Font = New System.Drawing.Font("microsoft sans serif", 8, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Option3.Font = New System.Drawing.Font("microsoft sans serif", 8, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        sender.Font = New System.Drawing.Font("microsoft sans serif", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        ' Every length field is enabled first, and the branch below then locks the one that does
        ' not apply.
        Label13.Enabled = True
        Label17.Enabled = True
        Label15.Enabled = True
        TextBox4.Enabled = True
        Label11.Enabled = True
        Label18.Enabled = True
        Label9.Enabled = True
        TextBox5.Enabled = True

        Label14.Enabled = True
        Label28.Enabled = True
        Label31.Enabled = True
        txtBuckY.Enabled = True
        Label27.Enabled = True
        Label12.Enabled = True
        Label32.Enabled = True
        txtBuckZ.Enabled = True

        ' Bending about the major axis only: the minor-axis ratio is cleared and locked, and the
        ' minor-axis button reads "None".
        If sender Is Option1 Then
            txtBuckZ.Text = ""
            txtBuckZ.Enabled = False
            butMajorAxis.Enabled = True
            butMinorAxis.Enabled = False
            butMinorAxis.Text = "None"
            If momdef_y = True Then
                butMajorAxis.Text = "Change"
            Else
                butMajorAxis.Text = "Define"
            End If
        ElseIf sender Is Option2 Then
            txtBuckY.Text = ""
            txtBuckY.Enabled = False
            butMajorAxis.Enabled = False
            butMinorAxis.Enabled = True
            butMajorAxis.Text = "None"
            If momdef_z = True Then
                butMinorAxis.Text = "Change"
            Else
                butMinorAxis.Text = "Define"
            End If
        Else
            txtBuckZ.Enabled = True
            txtBuckY.Enabled = True
            butMajorAxis.Enabled = True
            butMinorAxis.Enabled = True

            If momdef_y = True Then
                butMajorAxis.Text = "Change"
            Else
                butMajorAxis.Text = "Define"
            End If
            If momdef_z = True Then
                butMinorAxis.Text = "Change"
            Else
                butMinorAxis.Text = "Define"
            End If

        End If
        Call ShowLTB()

        ' LTB can only be offered with both axes selected and the major-axis diagram defined. In
        ' every other case DisableLTB forces RadioButton2.
        If momdef_y = True And Option3.Checked Then
            Select Case Combo1.SelectedIndex
                Case 9, 10, 11
                    DisableLTB()
                Case 12
                    If DefPerfil.RadioButton1.Checked = True And Not Option1.Checked Then
                        EnableLTB()
                    Else
                        DisableLTB()
                    End If
                Case Else
                    If Not Option1.Checked Then
                        EnableLTB()
                    End If
            End Select
        Else
            DisableLTB()
        End If
    End Sub
    ''' <summary>
    ''' Always enables RadioButton1, even when the caller then runs DisableLTB. GroupBox4 follows
    ''' EncLat alone, without looking at Option3.
    ''' </summary>
    Public Sub ShowLTB()
        Frame2.Visible = True
        RadioButton1.Enabled = True

        If EncLat Then
            GroupBox4.Visible = True
            RefreshSize()
        Else
            GroupBox4.Visible = False
            RefreshSize()
        End If
    End Sub
    ''' <summary>
    ''' RadioButton1 is not checked here, so the LTB set-up in RadioButton12_CheckedChanged waits
    ''' for the user to click it. Unchecking RadioButton2 raises that handler, whose Else branch
    ''' clears EncLat.
    ''' </summary>
    Public Sub EnableLTB()
        RadioButton1.Enabled = True
        RadioButton2.Checked = False

    End Sub
    ''' <summary>
    ''' Checking RadioButton2 raises RadioButton12_CheckedChanged, which clears EncLat and hides
    ''' GroupBox4.
    ''' </summary>
    Public Sub DisableLTB()
        RadioButton1.Enabled = False
        RadioButton2.Checked = True
    End Sub
    ''' <summary>
    ''' Example: if Frame2 is 100 high and lblChange is 13 high and hidden, Panel1 becomes 75-13-15
    ''' = 47. With only Panel1 visible, GroupBox4 becomes 67. With both boxes shown, the height is
    ''' 409+105+72 = 586.
    ''' </summary>
    Public Sub RefreshSize()
        Dim TotalHeight As Integer = 409

        If Frame2.Visible = True Then TotalHeight += Frame2.Height + 5
        If lblChange.Visible = False Then
            Panel1.Height = 75 - lblChange.Height - 15
        Else : Panel1.Height = 75
        End If

        If Panel1.Visible = False And Panel2.Visible = True Then
            GroupBox4.Height = Panel2.Height + 20
        ElseIf Panel2.Visible = False And Panel1.Visible = True Then
            GroupBox4.Height = Panel1.Height + 20
        Else : GroupBox4.Height = 121
        End If

        If GroupBox4.Visible = True Then TotalHeight += GroupBox4.Height + 5

        Me.Height = TotalHeight
    End Sub

    ''' <summary>
    ''' The minor-axis diagram needs the length in TextBox5. Val returns 0 for empty or non-numeric
    ''' text, and that shows the warning instead.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMinorAxis.Click
        If CheckValues() = False Then Exit Sub
        If Val(TextBox5.Text) = 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then
                ' mensagem is set only for "pt" and "en". Under any other setting it keeps
                ' whatever it last held.
                mensagem = "Por favor preencha o comprimento total antes de proceder à definição dos diagramas de momentos."
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the system length before defining the bending diagrams."
            End If
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        Else
            ' The minor-axis diagram counts as undefined until frmDiagMomentos sets momdef_z
            ' again.
            momdef_z = 0
            frmDiagMomentos.Label1.Text = "z,fi,Ed"
            If My.Settings.UserLanguagePreference = "pt" Then
                frmDiagMomentos.Label1.Location = New Point(80, 52)
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                frmDiagMomentos.RadioButton4.Text = "No moments about the minor axis   (M          = 0)"
            End If
            If My.Settings.UserLanguagePreference = "pt" Then
                frmDiagMomentos.RadioButton4.Text = "Não há momentos em torno do eixo fraco (M          = 0)"
            End If
            frmDiagMomentos.RadioButton4.Checked = True
            Me.Hide()
            momZ_MI = 0
            ' The length is copied into both moment-input forms and locked there, so the diagrams
            ' use the same length as this form.
            frmMomCLatExtr.TextBox7.Text = TextBox5.Text
            frmMomCLatExtr.TextBox7.Enabled = False
            frmMomCargLat.TextBox3.Text = TextBox5.Text
            frmMomCargLat.TextBox3.Enabled = False

            frmDiagMomentos.Show()
            frmDiagMomentos.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the minor-axis button, but it uses TextBox4 and also drops the LTB set-up.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMajorAxis.Click
        If CheckValues() = False Then Exit Sub
        If Val(TextBox4.Text) = 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Por favor preencha o comprimento total antes de proceder à definição dos diagramas de momentos."
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the system length before defining the bending diagrams."
            End If
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        Else
            momdef_y = 0
            frmDiagMomentos.Label1.Text = "y,fi,Ed"
            If My.Settings.UserLanguagePreference = "pt" Then
                frmDiagMomentos.Label1.Location = New Point(77, 52)
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                frmDiagMomentos.RadioButton4.Text = "No moments about the major axis   (M          = 0)"
            End If
            If My.Settings.UserLanguagePreference = "pt" Then
                frmDiagMomentos.RadioButton4.Text = "Não há momentos em torno do eixo forte (M          = 0)"
            End If
            frmDiagMomentos.RadioButton4.Checked = True
            Me.Hide()
            ' LTB depends on the major-axis diagram (see RadioButton3_CheckedChanged), so
            ' redefining that diagram resets LTB and forces RadioButton2.
            resetLTB()
            EncLat = False
            DisableLTB()

            momY_MI = 0
            frmMomCLatExtr.TextBox7.Text = TextBox4.Text
            frmMomCLatExtr.TextBox7.Enabled = False
            frmMomCargLat.TextBox3.Text = TextBox4.Text
            frmMomCargLat.TextBox3.Enabled = False
            frmDiagMomentos.Show()
            frmDiagMomentos.BringToFront()
        End If
    End Sub


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The form is hidden while the modal About dialog is open, then shown again.
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    Private Sub FlexãoComposta_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelled as cancelarFecho says. A user close goes through sair, and every other
        ' cancelled close only re-shows the form.
        e.Cancel = cancelarFecho(e)
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Show()
            Me.Focus()
            sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If
    End Sub
    Private Sub ComoCalcularATemperaturaCríticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComoCalcularATemperaturaCríticaToolStripMenuItem.Click
        ' A new dialog is made on each click and disposed afterwards, because a form shown with
        ' ShowDialog is not disposed when it closes.
        Dim tcr As New dlgTemperatura
        tcr.ShowDialog()
        tcr.Dispose()
    End Sub

    ''' <summary>
    ''' Stricter than ShowLTB: GroupBox4 is shown only when both axes are selected and EncLat is
    ''' set.
    ''' </summary>
    Private Sub RefreshEncLat()

        If Option3.Checked = True And EncLat = True Then
            GroupBox4.Visible = True
            RefreshSize()
        Else
            GroupBox4.Visible = False
            RefreshSize()
        End If
    End Sub
    ''' <summary>
    ''' Runs on both hide and show. Coming back from frmDiagMomentos therefore re-syncs GroupBox4
    ''' and the form height.
    ''' </summary>
    Private Sub calc_FlexãoComposta_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        RefreshEncLat()
    End Sub


    ''' <summary>
    ''' Both options raise this on each switch. It branches on sender, so the last raise decides
    ''' whether TextBox9, TextBox8 and txtMcr end up enabled.
    ''' </summary>
    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioChangeYes.CheckedChanged, radioChangeNo.CheckedChanged

        If sender Is radioChangeYes Then
            TextBox9.Enabled = True
            TextBox8.Enabled = True
            txtMcr.Enabled = True
        Else
            ' refreshC1C2Mcr is called only while LTB is on.
            If EncLat = True Then
                refreshC1C2Mcr()
            End If

            TextBox9.Enabled = False
            TextBox8.Enabled = False
            txtMcr.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Edits to TextBox9 or TextBox8 call refreshC1C2Mcr only while EncLat is set.
    ''' </summary>
    Private Sub TextBox98_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged, TextBox8.TextChanged
        If EncLat = True Then
            refreshC1C2Mcr()
        End If
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired or called from elsewhere.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EncLat = False
        RefreshEncLat()
    End Sub


    Private Sub RadioButton5678_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged, RadioButton6.CheckedChanged, RadioButton7.CheckedChanged, RadioButton8.CheckedChanged
        ' RadioButton7 and RadioButton8 each show their own labels and text box when checked. On
        ' unchecking, those controls are hidden and the text is cleared, so no old entry is kept.
        ' RadioButton5 and RadioButton6 only change font.
        If sender.Checked Then
            sender.Font = New System.Drawing.Font("Arial Narrow", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            ' Select Case True runs the first Case whose test is true.
            Select Case True
                Case sender Is RadioButton7
                    Label6.Visible = True
                    Label41.Visible = True
                    Label43.Visible = True
                    Label45.Visible = True
                    Text2.Visible = True
                Case sender Is RadioButton8
                    Label40.Visible = True
                    Label42.Visible = True
                    Label44.Visible = True
                    Label46.Visible = True
                    Text3.Visible = True
            End Select
        Else
            sender.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Select Case True
                Case sender Is RadioButton7
                    Label6.Visible = False
                    Label41.Visible = False
                    Label43.Visible = False
                    Label45.Visible = False
                    Text2.Visible = False
                    Text2.Text = ""
                Case sender Is RadioButton8
                    Label40.Visible = False
                    Label42.Visible = False
                    Label44.Visible = False
                    Label46.Visible = False
                    Text3.Visible = False
                    Text3.Text = ""
            End Select
        End If
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        If My.Settings.UserLanguagePreference = "pt" Then
            mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            titulo = "Aviso"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            titulo = "Warning"
        End If
        ' Dialog4 is the shared default instance, so its label and title are set again before
        ' every show.
        Dialog4.Label1.Text = mensagem
        Dialog4.Text = titulo
        Dim Msg As DialogResult = Dialog4.ShowDialog()
        ' Yes resets all data and goes back to the start menu; No, or closing the dialog, keeps
        ' them.
        If Msg = DialogResult.No Then
            Exit Sub
        Else
            reiniciarTUDO()
            MenuInicial.Show()
            MenuInicial.BringToFront()
            Me.Hide()
        End If
    End Sub

    Private Sub Combo3_RightToLeftChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo3.RightToLeftChanged

    End Sub

    ''' <summary>
    ''' Same create, show modally and dispose pattern as the critical-temperature dialog.
    ''' </summary>
    Private Sub ReductionFactorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReductionFactorsToolStripMenuItem.Click
        Dim frmSteel = New frmSteelProperties
        frmSteel.ShowDialog()
        frmSteel.Dispose()
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ' The LTB length mirrors TextBox5, and a new length switches LTB off and clears the
        ' minor-axis diagram.
        txtEncLatL.Text = TextBox5.Text
        RadioButton2.Checked = True
        momdef_z = 0
        If My.Settings.UserLanguagePreference = "en" Then
            butMinorAxis.Text = "Define"
        End If
        If My.Settings.UserLanguagePreference = "pt" Then
            butMinorAxis.Text = "Definir"
        End If
        ' With major-axis bending only, the minor-axis button stays "None" whatever the language.
        If Option1.Checked Then
            butMinorAxis.Text = "None"
        End If
    End Sub

    ''' <summary>
    ''' A new major-axis length clears momdef_y and every stored major-axis moment value. Unlike
    ''' TextBox5, it leaves the LTB choice unchanged.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged

        momdef_y = 0
        If My.Settings.UserLanguagePreference = "en" Then
            butMajorAxis.Text = "Define"
        End If
        If My.Settings.UserLanguagePreference = "pt" Then
            butMajorAxis.Text = "Definir"
        End If
        If Option2.Checked Then
            butMajorAxis.Text = "None"
        End If

        momY_MI = 0
        momY_carga = 0
        momY_M1 = 0
        momY_M2 = 0
        momY_MQ = 0
        momy_Mmax = 0
        RefreshSize()
    End Sub


    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub txtMcr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMcr.TextChanged

    End Sub

    ''' <summary>
    ''' Any edit to the ratio switches LTB off. The kz checks in RadioButton12_CheckedChanged then
    ''' run on the new value when RadioButton1 is chosen again.
    ''' </summary>
    Private Sub txtBuckZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuckZ.TextChanged
        RadioButton2.Checked = True
    End Sub


    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub
End Class
