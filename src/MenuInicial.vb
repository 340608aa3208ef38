''' <summary>
''' Main menu form: each time it is activated it shows the version and registration state in the
''' chosen language, and it routes the user to one of several calculation forms according to the
''' checked radio button. Command2_Click is the hub. It records the checked button's text in
''' _Geral.Navigation and sets _Geral option flags. It then hides the menu, clears the target form's
''' inputs and shows that form, sometimes after a modal dialog that picks the analysis type. The
''' menu is kept alive by cancelling its close events and handing user closes to _Geral.sair. Menu
''' items open modal tools and re-show the menu around them, and Load resets the partial factors and
''' may run the update check.
''' </summary>
Friend Class MenuInicial
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private Sub MenuInicial_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim sSub As String

        Dim VersionNumber As String = _
        Application.ProductVersion.Substring(Application.ProductVersion. _
          LastIndexOf(".") + 1)
        ' The string is compared with 0 numerically, so a revision of "0" adds no suffix.
        ' Otherwise the revision picks a letter by position, so 3 gives "c", and a revision past
        ' 26 makes Mid return an empty string.
        If VersionNumber > 0 Then
            sSub = Mid("abcdefghijkLmnopqrstuvwxyz", VersionNumber, 1)
        Else
            sSub = ""
        End If

        If My.Settings.UserLanguagePreference = "en" Then
            lblVersion.Text = "Version: " & Application.ProductVersion.Remove(Application.ProductVersion.LastIndexOf(".")) + sSub
        End If

        If My.Settings.UserLanguagePreference = "pt" Then
            lblVersion.Text = "Versão: " & Application.ProductVersion.Remove(Application.ProductVersion.LastIndexOf(".")) + sSub
        End If
        '-----------------------------------


        'CHECK REGISTRATION STATUS... using the DLL

        If _Geral.SL.isRegistered = True Then
            ' The same two-language rule applies here: with another preference the status label
            ' keeps its previous text.
            If My.Settings.UserLanguagePreference = "en" Then
                lblRegStatus.Text = "Software Registered"
            End If
            If My.Settings.UserLanguagePreference = "pt" Then
                lblRegStatus.Text = "Programa Registado"
            End If
        Else
            If My.Settings.UserLanguagePreference = "en" Then
                lblRegStatus.Text = "Software Not Registered"
            End If
            If My.Settings.UserLanguagePreference = "pt" Then
                lblRegStatus.Text = "Programa Não Registado"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closing is cancelled as cancelarFecho says. A user close hands off to _Geral.sair, and if
    ''' that returns, the menu is shown again.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' cancelarFecho decides Cancel first; the branches below only decide whether the menu
        ' comes back on screen.
        e.Cancel = cancelarFecho(e)
        If e.CloseReason = CloseReason.UserClosing Then
            _Geral.sair()
            Me.Show()
            Me.BringToFront()
            Me.Focus()
        ElseIf e.Cancel Then
            ' A close not started by the user but cancelled still leaves the menu visible; one
            ' that is not cancelled lets the form close.
            Me.Show()
            Me.BringToFront()
            Me.Focus()
        End If
    End Sub


    ''' <summary>
    ''' The older Closing event is cancelled as well; FormClosing then decides by close reason.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        e.Cancel = True
    End Sub


    Private Sub Radiobuttons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged, RadioButton8.CheckedChanged, RadioButton7.CheckedChanged, RadioButton6.CheckedChanged, RadioButton5.CheckedChanged, RadioButton4.CheckedChanged, RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton10.CheckedChanged, RadioButton1.CheckedChanged


        ' sender is late-bound, so any of the ten buttons works here. The checked one is drawn
        ' bold at 9 pt and the unchecked one regular at 9.75 pt, which marks the current choice.
        If sender.checked = True Then
            sender.Font = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Else
            sender.Font = New Font("Arial", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If

    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click

        ' Only direct children of the form are scanned, so a radio button inside a container is
        ' not seen here. When no button is checked, Mechanical keeps its old value.
        Dim ctl As Object
        For Each ctl In Me.Controls
            If TypeOf ctl Is RadioButton Then
                If ctl.Checked Then
                    _Geral.Navigation.Mechanical = ctl.text
                End If
            End If
        Next
        ' Each test below is true only when that button is checked, so the first checked button in
        ' the order 1, 2, 3, 4, 10, 5, 6, 7, 8, 9 decides the route.
        Dim inicio As Boolean = True

        If inicio = RadioButton1.Checked Then
            ' Each route sets its flag in _Geral, hides the menu and clears the target's inputs.
            ' The default form instance is reused across visits and would otherwise show the
            ' values from the last visit.
            _Geral.opção1 = True
            Me.Hide()
            calc_Tracção.Text1.Text = ""
            calc_Tracção.Text2.Text = ""
            calc_Tracção.Text3.Text = ""
            calc_Tracção.Show()
            calc_Tracção.BringToFront()

        ElseIf inicio = RadioButton2.Checked Then
            _Geral.opção2 = True
            Me.Hide()
            calc_Compressão.Text1.Text = ""
            calc_Compressão.Text2.Text = ""
            calc_Compressão.Text3.Text = ""
            calc_Compressão.txtBuckY.Text = ""
            calc_Compressão.txtBuckZ.Text = ""

            calc_Compressão.TextBox2.Text = ""

            calc_Compressão.Show()
            calc_Compressão.BringToFront()

        ElseIf inicio = RadioButton3.Checked Then
            _Geral.opção3 = True
            Me.Hide()
            calc_EsforçoTransverso.Text1.Text = ""
            calc_EsforçoTransverso.Text2.Text = ""
            calc_EsforçoTransverso.Text3.Text = ""
            calc_EsforçoTransverso.Show()
            calc_EsforçoTransverso.BringToFront()

        ElseIf inicio = RadioButton4.Checked Then
            'FLEXÃO COMPOSTA SEM ESFORÇO TRANSVERSO
            calc_Flexão.optNO_LTB.Checked = True
            ' The option is set on calc_Flexão before the dialog, whatever the answer. If the
            ' dialog does not return OK, nothing else changes and the menu stays shown.
            Dim res As DialogResult = dlgFlexãoVCTipoAnálise_semtransverso.ShowDialog()

            If res = Windows.Forms.DialogResult.OK Then
                ' _Geral.opção4c is read after the dialog closes. When it is set, the critical
                ' temperature form opens with opção4 False and its result label reset to "?".
                ' Otherwise the plain bending form opens with opção4 True and its K labels reset.
                If _Geral.opção4c = True Then 'caso seja temperatura critica
                    _Geral.opção4 = False 'alterado 18-03-2009 para false

                    Me.Hide()
                    calc_FlexãoVC_semtransverso.RadioButton1.Checked = True
                    calc_FlexãoVC_semtransverso.Label30.Text = "?"
                    calc_FlexãoVC_semtransverso.Text1.Text = ""
                    calc_FlexãoVC_semtransverso.Text2.Text = ""
                    calc_FlexãoVC_semtransverso.Text3.Text = ""
                    calc_FlexãoVC_semtransverso.RadioButton5.Checked = True
                    calc_FlexãoVC_semtransverso.Show()
                    calc_FlexãoVC_semtransverso.BringToFront()
                Else
                    Me.Hide()
                    _Geral.opção4 = True
                    calc_Flexão.lblK1.Text = "?"
                    calc_Flexão.lblK2.Text = "?"
                    calc_Flexão.Text4.Text = ""
                    calc_Flexão.Show()
                    calc_Flexão.BringToFront()
                End If

            End If

        ElseIf inicio = RadioButton10.Checked Then
            ' Routes 10 and 5 both set opção10; opção10b tells them apart, True here and False for
            ' route 5.
            _Geral.opção10 = True
            _Geral.opção10b = True

            Me.Hide()
            calc_BIFlexão.txtMyFiEd.Text = ""
            calc_BIFlexão.txtMzFiEd.Text = ""
            calc_BIFlexão.TextBox4.Text = ""
            calc_BIFlexão.TextBox5.Text = ""
            calc_BIFlexão.Show()
            calc_BIFlexão.BringToFront()

        ElseIf inicio = RadioButton5.Checked Then
            _Geral.opção10 = True
            _Geral.opção10b = False

            Me.Hide()
            calc_FlexãoTracção.TextBox1.Text = ""
            calc_FlexãoTracção.TextBox2.Text = ""
            calc_FlexãoTracção.TextBox3.Text = ""
            calc_FlexãoTracção.TextBox4.Text = ""
            calc_FlexãoTracção.TextBox5.Text = ""
            calc_FlexãoTracção.RadioButton1.Checked = True
            calc_FlexãoTracção.Show()
            calc_FlexãoTracção.BringToFront()


        ElseIf inicio = RadioButton6.Checked Then
            ' The default options are checked on each visit, RadioButton2 here and Option1 below,
            ' so the form always opens with the same choices selected.
            calc_FlexãoComposta.RadioButton2.Checked = True
            _Geral.opção6 = True
            Me.Hide()
            calc_FlexãoComposta.txtBuckZ.Text = ""
            calc_FlexãoComposta.txtBuckY.Text = ""
            calc_FlexãoComposta.TextBox3.Text = ""
            calc_FlexãoComposta.TextBox4.Text = ""
            calc_FlexãoComposta.TextBox5.Text = ""
            calc_FlexãoComposta.txtEncLatL.Text = ""
            calc_FlexãoComposta.Option1.Checked = True
            calc_FlexãoComposta.Show()
            calc_FlexãoComposta.BringToFront()

        ElseIf inicio = RadioButton7.Checked Then
            ' This follows the same pattern as route 4, but with dlgFlexãoVCTipoAnálise and
            ' opção4b. The non-critical path also sets opçãoB and selects RadioButton8 on the
            ' target.
            Dim res As DialogResult = dlgFlexãoVCTipoAnálise.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                If _Geral.opção4b = True Then 'caso seja temperatura critica
                    _Geral.opção4 = False 'alterado 18-03-2009 para false

                    Me.Hide()
                    calc_FlexãoVC.RadioButton1.Checked = True
                    calc_FlexãoVC.Label30.Text = "?"
                    calc_FlexãoVC.Text1.Text = ""
                    calc_FlexãoVC.Text2.Text = ""
                    calc_FlexãoVC.Text3.Text = ""
                    calc_FlexãoVC.RadioButton5.Checked = True
                    calc_FlexãoVC.Show()
                    calc_FlexãoVC.BringToFront()
                Else
                    _Geral.opçãoB = True
                    _Geral.opção4 = True
                    Me.Hide()
                    calc_FlexãoEsfTransverso.RadioButton8.Checked = True
                    calc_FlexãoEsfTransverso.Show()
                    calc_FlexãoEsfTransverso.BringToFront()
                End If
            End If
        ElseIf inicio = RadioButton8.Checked Then
            ' Routes 8 and 9 share dlgCompAco and Form10. opção7 and opção8 are set as opposites,
            ' so only one of them is True when Form10 opens.
            Dim res As DialogResult = dlgCompAco.ShowDialog()

            If res = Windows.Forms.DialogResult.OK Then
                _Geral.opção7 = True
                _Geral.opção8 = False
                Me.Hide()

                If My.Settings.UserLanguagePreference = "pt" Then
                    Form10.Label1.Text = "Tempo de análise:"
                    Form10.Label2.Text = "minutos"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Form10.Label1.Text = "Time for analysis:"
                    Form10.Label2.Text = "minutes"
                End If

                ' With opção7_1 set, Frame1 is hidden and its fields are left as they are;
                ' otherwise it is shown with empty inputs.
                If _Geral.opção7_1 = True Then
                    Form10.Frame1.Visible = False
                Else
                    Form10.Frame1.Visible = True
                    Form10.Text1.Text = ""
                    Form10.Text2.Text = ""
                End If

                Form10.Show()
                Form10.BringToFront()
            End If

        ElseIf inicio = RadioButton9.Checked Then
            Dim res As DialogResult = dlgCompAco.ShowDialog()

            If res = Windows.Forms.DialogResult.OK Then
                _Geral.opção8 = True
                _Geral.opção7 = False
                Me.Hide()
                ' Label1 is set here and then set again in either branch below, so the branch text
                ' is what shows; Label2 reads "ºC" in both cases.
                If My.Settings.UserLanguagePreference = "pt" Then
                    Form10.Label1.Text = "Temperatura do aço:"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Form10.Label1.Text = "Steel temperature:"
                End If
                Form10.Label2.Text = "ºC"

                ' opção8_1 switches Form10 to a room-temperature input with Frame1 hidden.
                ' Otherwise steel temperature is asked for and Frame1's inputs are cleared.
                If _Geral.opção8_1 = True Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        Form10.Label1.Text = "Temperatura do compartimento:"
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        Form10.Label1.Text = "Room temperature:"
                    End If
                    Form10.Frame1.Visible = False
                Else
                    If My.Settings.UserLanguagePreference = "pt" Then
                        Form10.Label1.Text = "Temperatura do aço:"
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        Form10.Label1.Text = "Steel temperature:"
                    End If
                    Form10.Frame1.Visible = True
                    Form10.Text1.Text = ""
                    Form10.Text2.Text = ""
                End If

                Form10.Show()
                Form10.BringToFront()
            End If
        End If

    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _Geral.sair()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        _Geral.sair()
    End Sub
    ''' <summary>
    ''' Restart as on the other forms; novoCálculo hides the form it is given, so the menu is shown
    ''' again.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        novoCálculo(Me)
        Me.Show()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The menu is hidden while the modal About box is open and comes back to the front when it
        ' closes.
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
        Me.BringToFront()
    End Sub

    Private Sub AdicionarMaterialDeRevestimentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdicionarMaterialDeRevestimentoToolStripMenuItem.Click

        ' Without write permission the item does nothing and shows no message. Otherwise a new
        ' editor is shown modally, and the menu returns when the editor closes.
        If _Geral.HasWritePermissions = False Then
            Exit Sub
        End If

        Me.Hide()
        Dim mr As New xlRevestimento
        mr.ShowDialog()
        Me.Show()
        Me.BringToFront()
        Me.Focus()

    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click

        If _Geral.HasWritePermissions = False Then
            Exit Sub
        End If

        ' The same permission rule applies as for the coating item. Here the menu is shown and
        ' focused but not brought to the front.
        Me.Hide()
        Dim layersForm As New xlCamadas
        layersForm.ShowDialog()
        Me.Show()
        Me.Focus()

    End Sub

    Private Sub MenuInicial_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged


    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'TIRAR AS LETRAS

        _Geral.mensagem = ""

        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")

            sender.selectionstart = Len(sender.text)

        End If

        If Not IsNumeric(sender.Text) And sender.Text <> "" And sender.text <> "." Then
            If My.Settings.UserLanguagePreference = "pt" Then
                _Geral.mensagem = "Introduza um valor numérico positivo!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                _Geral.mensagem = "Please enter a positive number!"
            End If
            MsgBox(_Geral.mensagem, MsgBoxStyle.Exclamation, _Geral.titulo)
            sender.Text = ""

        End If
        If sender.text = "." Then
            sender.text = "0."
        End If

        sender.SelectionStart = Len(sender.text)

    End Sub

    Private Sub ComoCalcularATemperaturaCríticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComoCalcularATemperaturaCríticaToolStripMenuItem.Click

        ' A new dialog is created on each click and disposed after it closes.
        Dim form As New dlgTemperatura
        form.ShowDialog()
        form.Dispose()

    End Sub

    Private Sub MenuInicial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both partial factors are set to 1 each time the form loads; Button1 can change them
        ' afterwards.
        _Geral.gamaMfi = 1
        _Geral.gamaM0 = 1

        ' The automatic update check of frmOptions: the File menu's check, once the interval has
        ' passed since the last check.
        If My.Settings.AutomaticUpdateCheck And DateDiff(DateInterval.Day, My.Settings.UpdateCheck, Now.Date) >= My.Settings.AutomaticUpdateInterval Then
            ' With an interval of 7 days and a last check 5 days ago, no check runs. At 7 days or
            ' more, the same handler as the menu item runs.
            VerificarActualizaçõesToolStripMenuItem_Click(sender, e)
        End If

    End Sub

    Private Sub VerificarActualizaçõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerificarActualizaçõesToolStripMenuItem.Click

        ' The wait cursor covers the registration query; it is reset before each of the two
        ' message boxes.
        Me.Cursor = Cursors.WaitCursor
        Dim reg As New clsElefirNetRegistration

        ' UpdateAvailable is read once. A result other than the two cases below shows no message,
        ' but the check date is still saved.
        Select Case reg.UpdateAvailable
            Case clsElefirNetRegistration.update_result.VersionOk
                If My.Settings.UserLanguagePreference = "pt" Then
                    _Geral.mensagem = "Não existem actualizações. Esta é a versão mais recente."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    _Geral.mensagem = "There are no updates available. This is the last version."
                End If
                Me.Cursor = Cursors.Default
                MsgBox(_Geral.mensagem, MsgBoxStyle.Information)


            Case clsElefirNetRegistration.update_result.UpdateAvailable
                If My.Settings.UserLanguagePreference = "pt" Then
                    _Geral.mensagem = "Existe uma nova versão disponível. Deseja obter a versão mais actual (neste caso o programa irá terminar)?"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    _Geral.mensagem = "There is a new version available. Do you wish to obtain the last update (program will close in this case)?"
                End If
                Me.Cursor = Cursors.Default
                ' Yes opens the download page and End stops the program at once, so the check date
                ' is not saved in that case.
                If MsgBox(_Geral.mensagem, MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    AbrirEndereço("http://downloads.example/download.html")
                    End
                End If

        End Select
        ' Saving the date restarts the interval used by the check in Load, so a declined update is
        ' not offered again automatically until a full interval has passed.
        My.Settings.UpdateCheck = Now.Date 'set the date of the last check
        My.Settings.Save()

    End Sub

    Private Sub SteelPropertiesAtHighTemperaturesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SteelPropertiesAtHighTemperaturesToolStripMenuItem.Click

        ' A new form is created on each click and disposed after its modal session.
        Dim frm As New frmSteelProperties
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub LicenseAgreementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseAgreementToolStripMenuItem.Click

        frmLicAgreement.ShowDialog()

    End Sub


    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click

        ' A new options form is created each time and shown modally; it is not disposed here.
        Dim frm As New frmOptions
        frm.ShowDialog()

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVersion.Click, Label9.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Values are copied only on an OK result. CDbl parses the carbon steel text boxes using
        ' the current culture, and the parsed values replace the 1 set in Load until the form
        ' loads again.
        If dlgPartialFactors.ShowDialog() = Windows.Forms.DialogResult.OK Then

            _Geral.gamaM0 = CDbl(dlgPartialFactors.txtGamaM0CarbonSteel.Text)
            _Geral.gamaMfi = CDbl(dlgPartialFactors.txtGamaMfiCarbonSteel.Text)
        End If

    End Sub
End Class
