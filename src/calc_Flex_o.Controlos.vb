' Drives the input form for a steel member calculation that inherits frmSecçãoAço. It switches
' labels, text boxes and frames on or off as the user picks the bending axis, the LTB option, the
' moment-factor mode and one of four fire result types. It checks the length typed in Text4 before
' handing control to encLateral, and opens k1k2, Dialog4 and other dialogs. When it moves to
' another window it hides itself rather than closing. The flag EncLat gates recomputation: Text4
' edits call refreshC1C2Mcr and refreshMomento only while it is True, and both the Define button
' and the LTB radio handler set it to False.
Partial Public Class calc_Flexão
    Inherits frmSecçãoAço

    ''' <summary>
    ''' Frame2 is enabled only while optMajorAxis is checked, so the LTB choice it holds can only be
    ''' changed for major-axis bending.
    ''' </summary>
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents optNO_LTB As System.Windows.Forms.RadioButton
    Friend WithEvents optWith_LTB As System.Windows.Forms.RadioButton
    Friend WithEvents butDefine As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents optLoadFunctionTime As System.Windows.Forms.RadioButton
    Friend WithEvents optLoadFunctionTemperature As System.Windows.Forms.RadioButton
    Friend WithEvents optCriticalTemperatureFunctionLoads As System.Windows.Forms.RadioButton
    Friend WithEvents optMajorAxis As System.Windows.Forms.RadioButton
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents optFireResistanceFunctionLoads As System.Windows.Forms.RadioButton
    Friend WithEvents lblK2 As System.Windows.Forms.Label

    ''' <summary>
    ''' The Define button needs CheckValues(False) to pass and a nonzero Text4 before it opens
    ''' encLateral with fresh default values.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDefine.Click

        If CheckValues(False) = False Then
            Exit Sub
        End If

        ' Val returns 0 for a blank or non-numeric text, so "" or "abc" clears the box and shows
        ' the warning. Val reads only leading digits, so "12m" gives 12 and passes.
        If Val(Text4.Text) = 0 Then
            Text4.Text = ""

            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Por favor preencha o comprimento entre pontos de contraventamento antes de proceder à definição do tipo de carregamento."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter buckling length between lateral restraints before defining the load."
            End If

            ' titulo is not set in this method, so the box uses whatever title it last held. For a
            ' language other than pt or en, mensagem also keeps its previous value.
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        ' Clears the encLateral inputs on every click. txtKw is fixed at 1.0 and locked, while
        ' txtKz starts at 1.0 but stays editable.
        encLateral.TextBox1.Enabled = True
        encLateral.TextBox1.Text = ""

        encLateral.txtKw.Enabled = False
        encLateral.txtKw.Text = "1.0"
        encLateral.txtKz.Text = "1.0"
        encLateral.TextBox3.Enabled = True
        encLateral.TextBox3.Text = ""
        encLateral.TextBox4.Enabled = True
        encLateral.TextBox4.Text = ""
        encLateral.TextBox5.Enabled = True
        encLateral.TextBox5.Text = ""
        encLateral.txtKz.Enabled = True
        ' With EncLat False, Text4 edits stop recomputing until the flag is set True again.
        EncLat = False
        opção4 = True
        FlexaoComposta = False

        ' Clearing the list first keeps repeated Define clicks from piling up duplicate entries.
        encLateral.ComboExperiencia.Items.Clear()

        If My.Settings.UserLanguagePreference = "pt" Then
            With encLateral.ComboExperiencia.Items
                .Add("Pin ends and uniform load")
                .Add("End moments and uniform load")
                .Add("Pin ends and one point load")
                .Add("End moments and point load")
                .Add("Pin ends and two point loads")
            End With
        ElseIf My.Settings.UserLanguagePreference = "en" Then
            With encLateral.ComboExperiencia.Items
                .Add("Pin ends and uniform load")
                .Add("End moments and uniform load")
                .Add("Pin ends and one point load")
                .Add("End moments and point load")
                .Add("Pin ends and two point loads")
            End With
        End If

        encLateral.ComboBox1.Enabled = True
        encLateral.ComboExperiencia.Enabled = True
        ' The first load case is selected before RefreshCombo1 runs, so the refresh starts from a
        ' known choice.
        encLateral.ComboBox1.SelectedIndex = 0
        encLateral.RefreshCombo1()
        ' This form is only hidden, so its values stay in place while encLateral is on screen.
        Me.Hide()
        encLateral.TextBox3.Enabled = True
        encLateral.TextBox5.Enabled = True
        encLateral.Show()
        encLateral.BringToFront()
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so a switch runs it once for the button losing its
    ''' check and once for the one gaining it. Each run reads optWith_LTB.Checked, so both runs
    ''' reach the same state.
    ''' </summary>
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNO_LTB.CheckedChanged, optWith_LTB.CheckedChanged
        EncLat = False
        If optWith_LTB.Checked Then
            Label9.Enabled = True
            Label11.Enabled = True
            Label7.Enabled = True
            Text4.Enabled = True
            butDefine.Enabled = True
            ' With LTB, GroupBox1 replaces Frame1. lblK1 and lblK2 go back to "?" and butDefine
            ' reads "Define" again, because any earlier load definition no longer applies.
            Frame1.Visible = False
            GroupBox1.Visible = True
            GroupBox1.Height = 76
            Me.Height = 447
            lblK1.Text = "?"
            lblK2.Text = "?"
            butDefine.Text = "Define"
        Else
            Label9.Enabled = False
            Label11.Enabled = False
            Label7.Enabled = False
            ' Clearing Text4 raises Text4_TextChanged, but EncLat was just set False, so no
            ' recomputation follows.
            Text4.Text = ""
            Text4.Enabled = False
            butDefine.Enabled = False
            Frame1.Visible = True
            GroupBox1.Visible = False
            Text1.Enabled = True
            Text1.Text = ""
            Me.Height = 447
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' In VB, And binds tighter than Or. So "CHS" alone is enough here, while "Other"/"Outro"
        ' also needs DefPerfil.RadioButton3 checked.
        If Combo1.Text = "CHS" Or (Combo1.Text = "Other" Or Combo1.Text = "Outro") And DefPerfil.RadioButton3.Checked = True Then
            ' For these sections only ValorK1_1 can be chosen: it is checked and the 0.7 and 0.85
            ' options are disabled.
            k1k2.ValorK1_1.Checked = True
            k1k2.ValorK1_07.Enabled = False
            k1k2.ValorK1_085.Enabled = False
        Else
            k1k2.ValorK1_07.Enabled = True
            k1k2.ValorK1_085.Enabled = True
        End If

        Me.Hide()
        ' Panel1 of k1k2 is hidden on every open, so the dialog always starts without it.
        k1k2.Panel1.Visible = False
        k1k2.Show()
        k1k2.BringToFront()
    End Sub

    Private Sub Text4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text4.TextChanged
        mensagem = ""
        ' sender is late-bound, which lets one handler use .Text and .SelectionStart directly. A
        ' lone "." is not treated as an error.
        If Not IsNumeric(sender.Text) And sender.Text <> "" And sender.text <> "." Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza um valor numérico!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter a number!"
            End If
        End If
        ' "." becomes "0.", and the caret moves to the end so typing goes on after the point.
        ' Setting the text raises this event again, and "0." then passes IsNumeric.
        If sender.text = "." Then
            sender.text = "0."
            sender.SelectionStart = Len(sender.text)
        End If
        ' The message is never shown here; it only blocks recomputation. For example, "1.5x" sets
        ' mensagem, so nothing is refreshed.
        If mensagem = "" And EncLat Then
            refreshC1C2Mcr()
            refreshMomento()
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The form is hidden while About is open modally, then shown and focused again once About
        ' closes.
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled as cancelarFecho says. Only a user close goes on to sair(); any
        ' other cancelled close just leaves the form shown.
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
        ' A new dialog is made on each click and disposed once its modal display ends, so nothing
        ' from a previous opening is kept.
        Dim dlgTemperatura1 As New dlgTemperatura
        dlgTemperatura1.ShowDialog()
        dlgTemperatura1.Dispose()
    End Sub

    ''' <summary>
    ''' The branch depends on which button raised the event, not on its Checked state, and both
    ''' buttons raise it on a switch. Only a RadioButton4 event recomputes, and it locks TextBox1 to
    ''' TextBox3.
    ''' </summary>
    Private Sub RadioButton34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged, RadioButton3.CheckedChanged
        If sender.Equals(RadioButton3) Then
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            TextBox3.Enabled = True
        Else
            refreshC1C2Mcr()
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Any edit of TextBox1 or TextBox2 recomputes at once. TextBox3 has no handler here.
    ''' </summary>
    Private Sub TextBox12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged, TextBox1.TextChanged
        refreshC1C2Mcr()
    End Sub

    ''' <summary>
    ''' All four result options share this handler. The checked option turns bold Arial Narrow and
    ''' shows its labels and input box. The option losing its check returns to regular Arial and
    ''' hides its group.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLoadFunctionTime.CheckedChanged, optLoadFunctionTemperature.CheckedChanged, optCriticalTemperatureFunctionLoads.CheckedChanged, optFireResistanceFunctionLoads.CheckedChanged
        If sender.Checked = True Then
            ' CType(0, Byte) is the font character set argument of this Font constructor overload.
            sender.Font = New System.Drawing.Font("arial narrow", 8.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Select Case True
                Case sender.Equals(optCriticalTemperatureFunctionLoads)
                    Label23.Visible = True
                    Label18.Visible = True
                    Label38.Visible = True
                    Text1.Visible = True

                Case sender.Equals(optLoadFunctionTemperature)
                    Label37.Visible = True
                    Label21.Visible = True
                    Label19.Visible = True
                    Label26.Visible = True
                    Text2.Visible = True

                Case sender.Equals(optLoadFunctionTime)
                    Label20.Visible = True
                    Label22.Visible = True
                    Label39.Visible = True
                    Label36.Visible = True
                    Text3.Visible = True

                Case sender.Equals(optFireResistanceFunctionLoads)
                    Label41.Visible = True
                    Label42.Visible = True
                    Label43.Visible = True
                    TextBox4.Visible = True

            End Select
        Else
            sender.Font = New System.Drawing.Font("arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            Select Case True
                Case sender.Equals(optCriticalTemperatureFunctionLoads)
                    Label23.Visible = False
                    Label18.Visible = False
                    Label38.Visible = False
                    Text1.Visible = False
                    ' Text1 keeps its text when EncLat is True and encLateral.ComboBox1 has index
                    ' 1 selected. In every other case it is cleared when hidden, as Text2 and
                    ' Text3 always are.
                    If Not (EncLat And encLateral.ComboBox1.SelectedIndex = 1) Then
                        Text1.Text = ""
                    End If

                Case sender.Equals(optLoadFunctionTemperature)
                    Label37.Visible = False
                    Label21.Visible = False
                    Label19.Visible = False
                    Label26.Visible = False
                    Text2.Visible = False
                    Text2.Text = ""

                Case sender.Equals(optLoadFunctionTime)
                    Label20.Visible = False
                    Label22.Visible = False
                    Label39.Visible = False
                    Label36.Visible = False
                    Text3.Visible = False
                    Text3.Text = ""

                Case sender.Equals(optFireResistanceFunctionLoads)
                    Label41.Visible = False
                    Label42.Visible = False
                    Label43.Visible = False
                    TextBox4.Visible = False
                    ' The same rule as for Text1: TextBox4 keeps its value only when EncLat is
                    ' True and encLateral.ComboBox1 index 1 is selected.
                    If Not (EncLat And encLateral.ComboBox1.SelectedIndex = 1) Then
                        TextBox4.Text = ""
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Choosing the weak axis disables Frame2 and forces optNO_LTB. That raises the LTB handler's
    ''' Else branch, which clears and locks Text4.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMajorAxis.CheckedChanged, optWeakAxis.CheckedChanged
        If optMajorAxis.Checked Then
            Frame2.Enabled = True
        Else
            Frame2.Enabled = False
            optNO_LTB.Checked = True
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The title and message are set by language before Dialog4 is shown. Its label and caption
        ' are filled in just before the ShowDialog call.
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

        Dim resposta As DialogResult = Dialog4.ShowDialog()
        ' Only No (also closing Dialog4) cancels. Yes goes on to the full reset.
        If resposta = DialogResult.No Then
            Exit Sub
        Else

            ' Only after reiniciarTUDO has run is MenuInicial brought forward and this form
            ' hidden, not closed.
            reiniciarTUDO()

            MenuInicial.Show()
            MenuInicial.BringToFront()
            Me.Hide()
        End If
    End Sub

    Private Sub ReductionFactorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReductionFactorsToolStripMenuItem.Click
        ' As with dlgTemperatura, a new frmSteelProperties is made, shown modally, and disposed on
        ' each click.
        Dim f As New frmSteelProperties
        f.ShowDialog()
        f.Dispose()

    End Sub

End Class
