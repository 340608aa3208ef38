' Collects the inputs for a localised fire on this form, keeps a derived design fire load current
' as the inputs change, and on Command3 checks them, copies them into shared fl_ fields, computes
' a flame length and opens one of two result forms. Check boxes write fixed factors into TextBox1
' to TextBox10, and any text change multiplies those into Label54, which then feeds Label77 along
' with TextBox11, 12, 14 and 15. TextBox13 follows Label77 while RadioButton4 is checked. The fire
' area or diameter drives TextBox14 through p_activacao1, so every edit chains through several
' TextChanged handlers before the values are stored at calculation time.
Imports System.Math

Partial Public Class fl_Incêndio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each box maps to its own TextBox factor, and writing that text raises
    ''' TextBox1a12_TextChanged, so Label54 and Label77 refresh with no further call. Boxes 3 and 4,
    ''' and boxes 6 and 7, disable their partner while checked, so at most one of each pair can be
    ''' on. Box 8 gates box 11, which overrides TextBox8.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged, CheckBox10.CheckedChanged, CheckBox9.CheckedChanged, CheckBox8.CheckedChanged, CheckBox7.CheckedChanged, CheckBox6.CheckedChanged, CheckBox5.CheckedChanged, CheckBox4.CheckedChanged, CheckBox3.CheckedChanged, CheckBox2.CheckedChanged, CheckBox1.CheckedChanged
        fl_SaveAsUser_Changes = True
        If sender.Equals(CheckBox1) Then
            If sender.checked Then
                TextBox1.Text = "0.61"
            Else
                TextBox1.Text = "1.0"
            End If
        ElseIf sender.Equals(CheckBox2) Then
            ' RadioButton1 is checked here so that one of the pair is always selected while the
            ' two buttons are enabled.
            If sender.checked Then
                RadioButton1.Enabled = True
                RadioButton2.Enabled = True
                RadioButton1.Checked = True
                TextBox2.Text = "0.87"
            Else
                RadioButton1.Checked = False
                RadioButton2.Checked = False
                RadioButton1.Enabled = False
                RadioButton2.Enabled = False
                TextBox2.Text = "1.0"
            End If
        ElseIf sender.Equals(CheckBox3) Then
            If sender.checked Then
                TextBox3.Text = "0.87"
                CheckBox4.Enabled = False
            Else
                TextBox3.Text = "1.0"
                CheckBox4.Enabled = True
            End If
        ElseIf sender.Equals(CheckBox4) Then
            If sender.checked Then
                TextBox4.Text = "0.73"
                CheckBox3.Enabled = False
            Else
                TextBox4.Text = "1.0"
                CheckBox3.Enabled = True
            End If
        ElseIf sender.Equals(CheckBox5) Then
            If sender.checked Then
                TextBox5.Text = "0.87"
            Else
                TextBox5.Text = "1.0"
            End If
        ElseIf sender.Equals(CheckBox6) Then
            If sender.checked Then
                TextBox6.Text = "0.61"
                CheckBox7.Enabled = False
            Else
                TextBox6.Text = "1.0"
                CheckBox7.Enabled = True
            End If
        ElseIf sender.Equals(CheckBox7) Then
            If sender.checked Then
                TextBox7.Text = "0.78"
                CheckBox6.Enabled = False
            Else
                TextBox7.Text = "1.0"
                CheckBox6.Enabled = True
            End If
        ElseIf sender.Equals(CheckBox8) Then
            ' Boxes 8, 9 and 10 work the other way round from the rest: checked gives "1.0" and
            ' unchecked gives "1.5".
            If sender.checked Then
                CheckBox11.Enabled = True
                TextBox8.Text = "1.0"

            Else
                CheckBox11.Enabled = False
                ' If box 11 was checked, clearing it re-enters this handler, which writes "1.0"
                ' into TextBox8. The next line must come after this one so that "1.5" is the value
                ' left in TextBox8.
                CheckBox11.Checked = False
                TextBox8.Text = "1.5"
            End If
        ElseIf sender.Equals(CheckBox9) Then
            If sender.checked Then
                TextBox9.Text = "1.0"
            Else
                TextBox9.Text = "1.5"
            End If
        ElseIf sender.Equals(CheckBox10) Then
            If sender.checked Then
                TextBox10.Text = "1.0"
            Else
                TextBox10.Text = "1.5"
            End If
        ElseIf sender.Equals(CheckBox11) Then
            If sender.checked Then
                TextBox8.Text = "0.9"
            Else
                TextBox8.Text = "1.0"
            End If
        End If
    End Sub
    ''' <summary>
    ''' TextBox11 and TextBox12 are handled here as well, so Label77 changes with them even though
    ''' Label54 does not. Val reads only the leading numeric part of each text and gives 0 for empty
    ''' or non-numeric text, so one blank factor makes the whole product 0. For example, 0.61 × 0.87
    ''' with the other eight at 1.0 gives 0.5307, which is shown as 0.531.
    ''' </summary>
    Private Sub TextBox1a12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged, TextBox10.TextChanged, TextBox9.TextChanged, TextBox8.TextChanged, TextBox7.TextChanged, TextBox6.TextChanged, TextBox5.TextChanged, TextBox4.TextChanged, TextBox3.TextChanged, TextBox2.TextChanged, TextBox1.TextChanged, TextBox12.TextChanged
        Label54.Text = FormatarNum(Val(TextBox1.Text) * Val(TextBox2.Text) * Val(TextBox3.Text) * Val(TextBox4.Text) * Val(TextBox5.Text) * Val(TextBox6.Text) * Val(TextBox7.Text) * Val(TextBox8.Text) * Val(TextBox9.Text) * Val(TextBox10.Text), 3)
        ' Design fire load is the product of the load density, combustion factor, delta q1, delta
        ' q2 and the factor product in Label54.
        ' A given q_f,d (RadioButton3) stays in TextBox13. The suffix length is relied on at 378.
        Label77.Text = FormatarNum(Val(TextBox11.Text) * Val(TextBox12.Text) * Val(TextBox14.Text) * Val(TextBox15.Text) * Val(Label54.Text), 1) & " MJ/m²"
        ' Removing the last six characters strips " MJ/m²" (space, M, J, /, m, ²) and leaves only
        ' the number in TextBox13.
        If RadioButton4.Checked Then TextBox13.Text = Label77.Text.Remove(Label77.Text.Length - 6)
    End Sub
    Private Sub flIncêndio_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Runs only when the form becomes visible, so any value that changed while it was hidden
        ' is picked up before the user sees it.
        If Me.Visible Then
            Dim Ai As Double
            If RadioButton5.Checked Then
                Ai = Val(TextBox17.Text)
            End If
            If RadioButton6.Checked Then
                Ai = (Math.PI * Math.Pow(Val(TextBox21.Text), 2)) / 4
            End If
            ' When RadioButton3 is checked, TextBox13 keeps its value on show instead of being
            ' recomputed. Label77 shows the computed value.
            Label77.Text = FormatarNum(Val(TextBox11.Text) * Val(TextBox12.Text) * Val(TextBox14.Text) * Val(TextBox15.Text) * Val(Label54.Text), 1) & " MJ/m²"
            If RadioButton4.Checked Then TextBox13.Text = Label77.Text.Remove(Label77.Text.Length - 6)
            ' When QfuncT is set, the heat-release inputs and the opening inputs are hidden. The
            ' Open menu continues to the fl_xlQ table path only in that case.
            If QfuncT Then
                TextBox16.Visible = False
                ComboBox2.Visible = False
                TextBox18.Visible = False
                TextBox20.Visible = False
            Else
                TextBox16.Visible = True
                ComboBox2.Visible = True
                TextBox18.Visible = True
                TextBox20.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' LoadMe(True) fills the controls before ValidateTextBoxs(Me) runs. ComboBox1 is then given a
    ''' selection if none was restored, with the first item as the default.
    ''' </summary>
    Private Sub flIncêndio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadMe(True)
        ValidateTextBoxs(Me)
        If ComboBox1.SelectedIndex < 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Each check below overwrites mensagem, so when several inputs are missing, only the last
    ''' failing check in this order is reported.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        If Not CheckValues() Then
            Exit Sub
        End If
        mensagem = ""
        Try
            ' Comparing the combo text with 0 converts the text to a number. Empty or non-numeric
            ' text throws, and the Catch below turns that into the same growth-rate message.
            If ComboBox2.Text < 0 Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza um valor válido para a velocidade de propagação do incêndio!"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Enter a valid value for the fire growth rate!"
                End If
            End If
        Catch ex As Exception
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza um valor válido para a velocidade de propagação do incêndio!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Enter a valid value for the fire growth rate!"
            End If
        End Try
        If Len(mensagem) Then
            MsgBox(mensagem, vbExclamation, titulo)
            Exit Sub
        End If
        ' Zero or unparseable entries are blanked here so that the emptiness checks that follow
        ' treat them as missing.
        If Val(TextBox16.Text) = 0 Then
            TextBox16.Text = ""
        End If
        If Val(TextBox11.Text) = 0 Then
            TextBox11.Text = ""
        End If
        If Val(TextBox18.Text) = 0 Then
            TextBox18.Text = ""
        End If

        If Val(TextBox20.Text) = 0 Then
            TextBox20.Text = ""
        End If
        If Val(TextBox19.Text) = 0 Then
            TextBox19.Text = ""
        End If
        If Val(TextBox12.Text) = 0 Then
            TextBox12.Text = ""
        End If
        If Val(TextBox13.Text) = 0 Then
            TextBox13.Text = ""
        End If
        If Val(TextBox14.Text) = 0 Then
            TextBox14.Text = ""
        End If
        If Val(TextBox15.Text) = 0 Then
            TextBox15.Text = ""
        End If
        If Val(TextBox17.Text) = 0 Then
            TextBox17.Text = ""
        End If
        If Val(TextBox21.Text) = 0 Then
            TextBox21.Text = ""
        End If

        ' A typed fire load in TextBox13 is required only when RadioButton3 is selected. With
        ' RadioButton4, TextBox13 is filled from Label77 instead.
        If RadioButton3.Checked And TextBox13.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza o valor para a densidade de carga de incêndio!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the fire load density!"
            End If
        End If
        If TextBox12.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza o factor de combustão!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the combustion factor!"
            End If
        End If
        ' The opening area and opening height are required only when RadioButton7 is selected.
        ' Otherwise fl_Av and fl_heq are stored as 0 further down.
        If RadioButton7.Checked Then
            If TextBox20.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza a média ponderada das alturas das aberturas!"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Please enter the mean height of the openings!"
                End If
            End If
            If TextBox18.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza a área total das aberturas verticais!"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Please enter the total area of vertical openings!"
                End If
            End If
        End If
        If RadioButton5.Checked And TextBox17.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza a área máxima do incêndio!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the maximum area of fire!"
            End If
        End If
        If RadioButton6.Checked And TextBox21.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza o diâmetro máximo do incêndio!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the maximum diameter of fire!"
            End If
        End If
        If TextBox19.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza a altura do compartimento!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the distance from fire source to ceiling!"
            End If
        End If
        If TextBox16.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza a taxa de libertação de calor (RHRf)!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the rate of heat release (RHRf)!"
            End If
        End If
        If TextBox11.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza a densidade de carga de incêndio!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter the fire load density!"
            End If
        End If
        If TextBox14.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza delta q1!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter delta q1!"
            End If
        End If
        If TextBox15.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza delta q2!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter delta q2!"
            End If
        End If

        ' These size confirmations run before any pending message is shown. OK continues, and
        ' Cancel clears the offending box and stops.
        If Val(TextBox21.Text) > 10 Then
            Dim ddialog As DialogResult = dlgDiametro.ShowDialog()
            If ddialog = Windows.Forms.DialogResult.Cancel Then
                TextBox21.Text = ""
                Exit Sub
            End If
        End If

        ' This is the same limit expressed through the area. An area of 100 gives √(400/π) ≈
        ' 11.28, which exceeds 10 and triggers dlgArea. A blank TextBox17 gives 0 and skips the
        ' dialog.
        If Math.Sqrt(4 * Val(TextBox17.Text) / Math.PI) > 10 Then
            Dim ddialog As DialogResult = dlgArea.ShowDialog()
            If ddialog = Windows.Forms.DialogResult.Cancel Then
                TextBox17.Text = ""
                Exit Sub
            End If
        End If


        If Not mensagem = "" Then
            MsgBox(mensagem, vbExclamation, titulo)
            Exit Sub
        End If

        fl_HFlag = False

        ' From here on, the form values are copied into the shared fields that calc_maxQ and the
        ' result forms work with.
        fl_qfd = Val(TextBox13.Text)
        fl_talfa = ComboBox2.Text
        ' Only one of area or diameter is entered, and the other is derived so that fl_Afi(1) and
        ' fl_D(1) always match. For example, a diameter of 2 gives an area of π·4/4 ≈ 3.14.
        If RadioButton5.Checked Then
            fl_Afi(1) = Val(TextBox17.Text)
            fl_D(1) = Math.Sqrt(4 * fl_Afi(1) / Math.PI)
        End If
        If RadioButton6.Checked Then
            fl_D(1) = Val(TextBox21.Text)
            fl_Afi(1) = (Math.PI * Math.Pow(fl_D(1), 2)) / 4
        End If
        fl_RHRf = Val(TextBox16.Text)
        fl_H = Val(TextBox19.Text)
        If RadioButton7.Checked Then
            fl_Av = Val(TextBox18.Text)
            fl_heq = Val(TextBox20.Text)
        Else
            fl_Av = 0
            fl_heq = 0
        End If

        ' For example, an area of 100 with RHRf 600 gives 100 × 600 × 1000 = 6×10⁷, which exceeds
        ' 5×10⁷ and asks for confirmation. Cancel stops before any calculation runs.
        If fl_Afi(1) * fl_RHRf * 1000 > 50000000 Then
            Dim qdialog As DialogResult = dlgQ.ShowDialog()
            If qdialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        ' calc_maxQ must run before the next lines, because they read fl_Qmax(1).
        calc_maxQ()

        ' D is the diameter of a circle whose area is fl_Qmax(1) / (fl_RHRf × 1000). With Qmax 10⁶
        ' and RHRf 250, the area is 4 and D = √(16/π) ≈ 2.257.
        Dim D As Double = Math.Sqrt(4 * (fl_Qmax(1) / (fl_RHRf * 1000)) / Math.PI)

        ' Continuing that example: 0.0148 × (10⁶)^0.4 ≈ 0.0148 × 251.19 ≈ 3.718, and −1.02 × 2.257
        ' ≈ −2.302, so Lf ≈ 1.416.
        fl_Lf(1) = -1.02 * D + 0.0148 * fl_Qmax(1) ^ 0.4
        ' fl_LfPeek keeps the unclamped value, because fl_Lf(1) may be set to 0 just below.
        fl_LfPeek(1) = fl_Lf(1)

        ' A large D against a small Qmax makes the first term dominate and Lf negative. The
        ' calculation stops here without hiding the form.
        If fl_Lf(1) < 0 Then
            fl_Lf(1) = 0
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Foi obtido um valor negativo para o comprimento da chama através da expressão C.1 do Eurocódigo 1, " &
                        "Anexo C. Não é possível continuar os cálculos!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "A negative value of the flame length was obtained by expression C.1 of Eurocode 1. It is not possible to continue the calculations!"
            End If
            MsgBox(mensagem, vbExclamation, titulo)
            Exit Sub
        End If

        ' With Lf ≈ 1.416 and H = 3, the flame does not reach the ceiling, so fl_nAtingeTecto
        ' opens. A flame length equal to H counts as reaching the ceiling.
        If fl_Lf(1) < fl_H Then

            fl_ChamaAtingeTecto(1) = False
            fl_nAtingeTecto.Show()
            fl_nAtingeTecto.BringToFront()

        Else

            fl_ChamaAtingeTecto(1) = True
            fl_AtingeTecto.Show()
            fl_AtingeTecto.BringToFront()

        End If
        Me.Hide()
    End Sub
    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ' Only the newly checked state copies the value. Switching back to RadioButton3 leaves the
        ' last copied number in TextBox13 for the user to edit.
        If sender.checked Then
            TextBox13.Text = Label77.Text.Remove(Label77.Text.Length - 6)
        End If
    End Sub
    ''' <summary>
    ''' The form is hidden while About is open modally, then shown and focused again once About
    ''' closes.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled as cancelarFecho says. The form is only shown again, and a user
        ' close is routed to sair().
        e.Cancel = cancelarFecho(e)
        ' A user close always shows the form and calls sair(), whatever cancelarFecho returned.
        ' For other close reasons, the form is shown again only if the close was cancelled.
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Show()
            Me.Focus()
            sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If
    End Sub
    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        relatorio2()
    End Sub
    ''' <summary>
    ''' Opens a localised-fire .thermal file: fl_OpenFile fills this form, or the heat-release
    ''' table and fl_Utilizador2, and r or z. A table goes on through fl_xlQ, as from Curvas.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If OpenFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Or evaluates both sides. The handler stops when opening fails or when QfuncT is not set,
        ' and in that second case the loaded values stay on this form.
        If Not fl_OpenFile(OpenFileDialog1.FileName) Or Not QfuncT Then Exit Sub
        Me.Hide()
        ' Cancelling the table dialog brings this form back instead of moving on to
        ' fl_Utilizador2.
        If fl_xlQ.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fl_Utilizador2.Show()
            fl_Utilizador2.BringToFront()
        Else
            Me.Show()
        End If
    End Sub
    ''' <summary>
    ''' TextBox14 and TextBox15 are also handled by TextBox1a12_TextChanged, so each edit computes
    ''' Label77 twice and produces the same text both times.
    ''' </summary>
    Private Sub TextBox1415_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.TextChanged, TextBox14.TextChanged

        Label77.Text = FormatarNum(Val(TextBox11.Text) * Val(TextBox12.Text) * Val(TextBox14.Text) * Val(TextBox15.Text) * Val(Label54.Text), 1) & " MJ/m²"
        If RadioButton4.Checked Then TextBox13.Text = Label77.Text.Remove(Label77.Text.Length - 6)
    End Sub
    Private Sub TextBox19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox19.TextChanged
        ' fl_H is updated as the user types, so the shared height is current even before Command3
        ' copies it again. TextBox19 is not a factor of Label77, so recomputing it here leaves the
        ' value unchanged.
        fl_H = Val(TextBox19.Text)
        Label77.Text = FormatarNum(Val(TextBox11.Text) * Val(TextBox12.Text) * Val(TextBox14.Text) * Val(TextBox15.Text) * Val(Label54.Text), 1) & " MJ/m²"
        If RadioButton4.Checked Then TextBox13.Text = Label77.Text.Remove(Label77.Text.Length - 6)
    End Sub
    ''' <summary>
    ''' Checking one button unchecks the other, so this handler usually runs twice per switch. Both
    ''' passes read the same final state.
    ''' </summary>
    Private Sub RadioButton56_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged, RadioButton6.CheckedChanged
        fl_SaveAsUser_Changes = True
        Dim Ai As Double
        If RadioButton5.Checked Then
            Label89.Enabled = False
            Label90.Enabled = False
            TextBox21.Enabled = False
            ' Clearing the unused input raises TextBox1721_TextChanged. It also makes that input
            ' read as blank, and so not required, in Command3.
            TextBox21.Text = ""
            TextBox17.Enabled = True
            Label94.Enabled = True
            Label95.Enabled = True
            Label96.Enabled = True
            Label97.Enabled = True
        Else
            Label89.Enabled = True
            Label90.Enabled = True
            TextBox21.Enabled = True
            TextBox17.Text = ""
            TextBox17.Enabled = False
            Label94.Enabled = False
            Label95.Enabled = False
            Label96.Enabled = False
            Label97.Enabled = False
        End If
        If RadioButton5.Checked Then
            Ai = Val(TextBox17.Text)
        End If
        If RadioButton6.Checked Then
            Ai = (Math.PI * Math.Pow(Val(TextBox21.Text), 2)) / 4
        End If
        ' TextBox14 holds the value that Command3 reports as delta q1. Writing it raises the
        ' Label77 handlers, and from there TextBox13 when RadioButton4 is checked.
        TextBox14.Text = FormatarNum(p_activacao1(Ai), 2)
    End Sub
    Private Sub RadioButton8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        fl_SaveAsUser_Changes = True
        ' With RadioButton8 selected, the opening inputs are emptied and locked. Command3 then
        ' stores 0 for fl_Av and fl_heq.
        If sender.checked Then
            TextBox18.Text = ""
            TextBox18.Enabled = False
            TextBox20.Text = ""
            TextBox20.Enabled = False
        Else
            TextBox18.Enabled = True
            TextBox20.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Keeps TextBox14 in step with the fire size while the user types. A blank or zero size gives
    ''' an area of 0, which is passed to p_activacao1 as is.
    ''' </summary>
    Private Sub TextBox1721_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox21.TextChanged, TextBox17.TextChanged
        Dim Ai As Double
        If RadioButton5.Checked Then
            Ai = Val(TextBox17.Text)
        End If
        If RadioButton6.Checked Then
            Ai = (Math.PI * Math.Pow(Val(TextBox21.Text), 2)) / 4
        End If
        TextBox14.Text = FormatarNum(p_activacao1(Ai), 2)
    End Sub
End Class
