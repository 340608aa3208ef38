' Registers the program in one of two ways, chosen by which panel is showing when Button1 is
' clicked. With GroupBox2 visible, the e-mail and bookcode are checked, Login and then Register
' are tried, and CreateLicense asks for a key to be e-mailed. Otherwise the typed key is passed to
' SL.Register. GroupBox3 sits over GroupBox2, and Button2, Button3 and Button5 swap between them.
' GroupBox3_VisibleChanged ties Button2's visibility to GroupBox3, which the swap handlers rely
' on.
Imports SoftwareLock
Imports System.Web

Public Class frmRegister
    Private num_try As Integer
    ''' <summary>
    ''' Whichever link in LinkLabel1 is clicked, this passes the same fixed mailto address to
    ''' AbrirEndereço and ignores the LinkData set up in Load.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        AbrirEndereço("mailto:support@firedesign.example")
    End Sub
    ''' <summary>
    ''' Setting DialogResult on a form shown modally closes it, so the caller sees Cancel.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Every message below is set only for "en" or "pt". With any other language setting,
        ' mensagem keeps this empty value and the message box shows no text.
        mensagem = ""
        Dim e_net As New clsElefirNetRegistration
        Me.Button2.Enabled = True
        ' The panel that is visible picks the branch: GroupBox2 means online registration,
        ' anything else means entering a key that was already received.
        If Me.GroupBox2.Visible Then
            ' The match test runs before the empty test. If both boxes are empty they match, so
            ' the user gets the empty e-mail message; "a" against "" gets the mismatch message.
            If Me.txtEmail.Text <> Me.txtEmail2.Text Then
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "E-mail and re-type e-mail doesn't match!"
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Os e-mails não são iguais!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Me.txtEmail.Text = "" Then
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid e-mail!"
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um e-mail válido!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Me.txtBookcode.Text = "" Then
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter your bookcode!"
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o seu bookcode!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' The confirmation is shown only for "en" and "pt". With any other language neither
            ' prompt appears and registration goes ahead.
            If My.Settings.UserLanguagePreference = "en" Then

                If MsgBox("WARNING!!!" & vbCrLf & vbCrLf & "With each bookcode you are entitled " & _
                              "to have 3 full licenses of the software, each license is valid " & _
                              "only for the computer and the user doing the registration process. " & _
                              "Please note that this license will also be valid for any future updates " & _
                              "to Elefir-EN and in case of operating system re-installation!" & vbCrLf & vbCrLf & _
                              "This bookcode will be associated with the e-mail you are using to register and can't be changed!" & _
                              vbCrLf & vbCrLf & _
                              "Please refer to the license agreement available in the Help menu of the " & _
                              "Elefir-EN Main Menu and to the Frequently Asked Questions available in our " & _
                              "website at http://firedesign.example for further details." & vbCrLf & vbCrLf & _
                              "Do you wish to continue with the registration process?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Warning") = MsgBoxResult.No Then Exit Sub
            End If

            If My.Settings.UserLanguagePreference = "pt" Then
                If MsgBox("AVISO!!!" & vbCrLf & vbCrLf & "Com cada bookcode dispõe de " & _
                          "3 licenças completas do software, cada licença é válida " & _
                          "apenas para o utilizador e o computador onde está a efectuar " & _
                          "o registo. Note que a licença também é válida para futuras " & _
                          "actualizações do Elefir-EN ou no caso de uma re-instalação do " & _
                          "sistema operativo!" & vbCrLf & vbCrLf & "Este bookcode irá ficar " & _
                          "associado ao e-mail que está a usar para registar e não poderá " & _
                          "ser alterado!" & vbCrLf & vbCrLf & "Por favor consulte a licença " & _
                          "de utilização disponível no menu Ajuda da janela principal " & _
                          "do Elefir-EN e as Perguntas Frequentes disponíveis no nosso " & _
                          "website em http://firedesign.example para mais informações." & _
                          vbCrLf & vbCrLf & "Deseja continuar com registo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Aviso") = MsgBoxResult.No Then Exit Sub
            End If

            ' The inputs are copied here so the same values reach Login, Register and
            ' CreateLicense even though the panel is hidden next.
            Dim email As String = Me.txtEmail.Text
            Dim bookcode As String = Me.txtBookcode.Text

            ' The controls are locked so the user can't resubmit or cancel during the network
            ' calls. DoEvents lets the hidden panel and disabled buttons repaint before the
            ' blocking calls start.
            Me.GroupBox2.Visible = False
            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button4.Enabled = False
            Me.Button5.Visible = False
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor

            ' Ok goes straight to CreateLicense. Invalid (LOGIN_ERROR: this e-mail and bookcode
            ' are not registered) registers first. Any other result falls to Case Else, which
            ' opens the web registration page.
            Select Case e_net.Login(email, bookcode)
                Case clsElefirNetRegistration.response_result.Ok ' already registered
                    ' code continues to next step

                Case clsElefirNetRegistration.response_result.Invalid
                    Select Case e_net.Register(email, bookcode)
                        ' After a new registration, Login is called again but its result is not
                        ' used. Whatever it returns, control leaves this Select and goes on to
                        ' CreateLicense. So does any Register result that no Case here names.
                        Case clsElefirNetRegistration.response_result.Ok
                            ' successfully registered, code continues to next step
                            If e_net.Login(email, bookcode) = clsElefirNetRegistration.response_result.Ok Then
                            End If

                        ' EmailRegisted means the e-mail already exists with another bookcode.
                        ' Each failure case here restores the controls locked above before
                        ' exiting, so the user can correct the input and retry.
                        Case clsElefirNetRegistration.response_result.EmailRegisted
                            If My.Settings.UserLanguagePreference = "en" Then mensagem = email & " and bookcode don't match! Please type the correct bookcode that came with your book!"
                            If My.Settings.UserLanguagePreference = "pt" Then mensagem = email & " e o bookcode não estão correctos! Por favor introduza o bookcode que acompanha o seu livro!"
                            MsgBox(mensagem, MsgBoxStyle.Exclamation)
                            GroupBox2.Visible = True
                            Me.Button1.Enabled = True
                            Me.Button2.Enabled = True
                            Me.Button4.Enabled = True
                            Me.Button5.Visible = True
                            Me.Cursor = Cursors.Default
                            Exit Sub

                        Case clsElefirNetRegistration.response_result.InvalidBookcode
                            If My.Settings.UserLanguagePreference = "en" Then mensagem = "The bookcode " & bookcode & " is not valid. Please confirm your bookcode!"
                            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O bookcode " & bookcode & " não é válido. Confirme o seu bookcode!"
                            MsgBox(mensagem, MsgBoxStyle.Exclamation)
                            GroupBox2.Visible = True
                            Me.Button1.Enabled = True
                            Me.Button2.Enabled = True
                            Me.Button4.Enabled = True
                            Me.Button5.Visible = True
                            Me.Cursor = Cursors.Default
                            Exit Sub

                        ' The machine code is added to the message so the user can quote it when
                        ' asking for help.
                        Case clsElefirNetRegistration.response_result.OtherError
                            GroupBox2.Visible = True
                            Me.Button1.Enabled = True
                            Me.Button2.Enabled = True
                            Me.Button4.Enabled = True
                            Me.Button5.Visible = True
                            Me.Cursor = Cursors.Default
                            If My.Settings.UserLanguagePreference = "en" Then mensagem = "An error occurred! Please try again later. If the problem persists please contact the author!" & vbCrLf & vbCrLf & "Machine Code: " & SL.Reference
                            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Ocorreu um erro. Tente novamente mais tarde. Se o problema não ficar resolvido contacte o autor!" & vbCrLf & vbCrLf & "Machine Code: " & SL.Reference
                            MsgBox(mensagem, MsgBoxStyle.Exclamation)
                            Exit Sub

                    End Select

                ' The controls are re-enabled before the browser is launched, so the form is
                ' usable again whether or not the launch works.
                Case Else
                    Me.GroupBox2.Visible = True
                    Me.Button1.Enabled = True
                    Me.Button2.Enabled = True
                    Me.Button4.Enabled = True
                    Me.Cursor = Cursors.Default
                    Try
                        ' Each value is URL-encoded so characters in the e-mail can't break the
                        ' query string. For example, "a+b@x" is sent as "a%2bb%40x".
                        System.Diagnostics.Process.Start("http://firedesign.example/register.aspx?email=" & HttpUtility.UrlEncode(Me.txtEmail.Text) & "&bookcode=" & HttpUtility.UrlEncode(Me.txtBookcode.Text) & "&mcode=" & HttpUtility.UrlEncode(SL.Reference))
                    Catch ex As Exception
                        If My.Settings.UserLanguagePreference = "en" Then mensagem = "There was a problem contacting the website! Please check your internet connection!" & vbCrLf & vbCrLf & "Machine Code: " & SL.Reference
                        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Ocorreu um erro ao estabelecer a ligação ao website! Verifique a sua ligação à internet!" & vbCrLf & vbCrLf & "Machine Code: " & SL.Reference
                        MsgBox(mensagem, MsgBoxStyle.Exclamation)
                        ' Only the failure path shows Button5 again. On success the form moves
                        ' straight to the key-entry panel.
                        Me.Button5.Visible = True
                        Exit Sub
                    End Try
                    ' Once the browser has opened, the form switches to GroupBox3 so the key
                    ' obtained through the website can be typed in. Setting GroupBox3 visible also
                    ' shows Button2 through its VisibleChanged handler.
                    Me.Button1.Enabled = True
                    Me.GroupBox2.Visible = False
                    Me.GroupBox3.Visible = True
                    Me.Button2.Enabled = True
                    Me.Button4.Enabled = True
                    Me.Cursor = Cursors.Default
                    Exit Sub
            End Select

            ' Reached after Login returns Ok, or after any Register result that doesn't exit
            ' above. SL.Reference ties the requested license to this machine.
            Dim serial As String = e_net.CreateLicense(email, bookcode, SL.Reference)
            ' The reply is matched by substring, so text around the marker doesn't matter. A reply
            ' containing neither marker goes to the last branch, which only restores the controls
            ' and shows no message.
            If serial.Contains("LICENSE_SENT") Then
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "The license key has been sent to " & email & ". Please check your email." & vbCrLf & vbCrLf & "Don't forget to check also in the JUNK/SPAM-Mailboxes."
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A sua licença foi enviada para o e-mail " & email & ". Consulte o seu email." & vbCrLf & vbCrLf & "Não se esqueça de consultar também nas suas caixas de SPAM."
                MsgBox(mensagem, MsgBoxStyle.Exclamation)
                ' The confirmation is also kept on Label7, so it stays readable after the message
                ' box is closed.
                Me.Label7.Text = mensagem
                ' The text is set without the "&" mnemonic that Button2_Click and Button3_Click
                ' use.
                If My.Settings.UserLanguagePreference = "en" Then Me.Button1.Text = "Register"
                If My.Settings.UserLanguagePreference = "pt" Then Me.Button1.Text = "Registar"
                Me.Button1.Enabled = True
                Me.GroupBox2.Visible = False
                Me.GroupBox3.Visible = True
                Me.Button2.Enabled = True
                Me.Button4.Enabled = True

                Me.Cursor = Cursors.Default
            Else
                ' Here the server gave no key because no license is left for this bookcode.
                If serial.Contains("LICENSE_ERROR") Then
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "You don't have any licenses available!"
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Não possui mais licenças!"
                    MsgBox(mensagem, MsgBoxStyle.Exclamation)
                    Me.GroupBox2.Visible = True
                    Me.Button1.Enabled = True
                    Me.Button2.Enabled = True
                    Me.Button4.Enabled = True
                    Me.Button5.Visible = True
                    Me.Cursor = Cursors.Default
                Else
                    Me.GroupBox2.Visible = True
                    Me.Button1.Enabled = True
                    Me.Button2.Enabled = True
                    Me.Button4.Enabled = True
                    Me.Button5.Visible = True
                    Me.Cursor = Cursors.Default
                End If
            End If

        Else
            ' Spaces are stripped before the key is passed on, so "ABCD EFGH" is sent as
            ' "ABCDEFGH". This lets keys that were copied with spaces still go through.
            Dim RegSuccess As Boolean = SL.Register(Replace(Me.txtSerial.Text, " ", ""))
            If Not RegSuccess Then
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "There was an error registering your software" & vbCrLf & "it seems that your License Key is not valid."
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Ocorreu um erro ao tentar registar o programa" & vbCrLf & "a sua licença não parece válida."
                MsgBox(mensagem, MsgBoxStyle.Exclamation)
            Else
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Software successfully registered. Thank You!"
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Programa registado com sucesso. Obrigado!"
                MsgBox(mensagem, MsgBoxStyle.Exclamation)
                ' Only a successful registration returns OK to the caller. On failure the form
                ' stays open so another key can be tried.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form is sized and centred, and the two panels are stacked so that only one shows at a
    ''' time.
    ''' </summary>
    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'setup register with e-mail
        Dim oLinkLab As New LinkLabel.Link
        With oLinkLab
            .LinkData = "http://firedesign.example/"
        End With
        ' The link covers the first 21 characters of LinkLabel1's text.
        LinkLabel1.Links.Add(0, 21, oLinkLab)


        ' The width is set first so CenterToParent centres the form at its final size.
        Me.Width = Me.PictureBox1.Width
        Me.CenterToParent()
        ' GroupBox3 is moved onto GroupBox2's position and brought to the front, so making one
        ' visible and the other hidden swaps the panels in place.
        Me.GroupBox3.Location = Me.GroupBox2.Location
        Me.GroupBox2.Visible = True
        Me.Button2.Visible = False
        Me.GroupBox3.Visible = False
        Me.GroupBox3.BringToFront()

    End Sub

    ''' <summary>
    ''' Clicks are ignored unless the key panel is showing. Hiding GroupBox3 already hides Button2
    ''' through its VisibleChanged handler, before the explicit line below.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Me.GroupBox3.Visible Then
            Me.GroupBox3.Visible = False
            Me.GroupBox2.Visible = True
            Me.Button2.Visible = False
            Me.Button3.Enabled = True
            Me.Button5.Visible = True
            If My.Settings.UserLanguagePreference = "en" Then Me.Button1.Text = "&Register"
            If My.Settings.UserLanguagePreference = "pt" Then Me.Button1.Text = "&Registar"
        End If
    End Sub

    Private Sub txtSerial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerial.TextChanged
        If Me.txtSerial.Text.Length > 0 Then
            Me.Button1.Enabled = True
        Else
            Me.Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Order matters: hiding GroupBox3 first fires VisibleChanged, which hides Button2, and the
    ''' next lines then show Button2 again. Button1 is relabelled for the e-mail panel.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.GroupBox3.Visible = False
        Me.GroupBox2.Visible = True
        Me.Button2.Visible = True
        If My.Settings.UserLanguagePreference = "en" Then Me.Button1.Text = "&Next"
        If My.Settings.UserLanguagePreference = "pt" Then Me.Button1.Text = "&Seguinte"
    End Sub

    ''' <summary>
    ''' Keeps Button2 shown exactly while GroupBox3 is, so every panel swap updates it without
    ''' further code.
    ''' </summary>
    Private Sub GroupBox3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox3.VisibleChanged
        Me.Button2.Visible = GroupBox3.Visible
    End Sub

    ''' <summary>
    ''' Switches to entering a key that was already received, skipping the online steps.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.GroupBox3.Location = Me.GroupBox2.Location
        Me.GroupBox2.Visible = False
        Me.Button2.Visible = False
        ' Making GroupBox3 visible fires VisibleChanged, which shows Button2 again after the line
        ' above hid it, so Button2 ends up visible.
        Me.GroupBox3.Visible = True
        Me.GroupBox3.BringToFront()
        Me.Button5.Visible = False


    End Sub
End Class
