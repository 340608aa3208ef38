' Shows the start window, checks the license and sends the user on to the main menu. On Load it
' switches the interface to English, configures the shared license object SL, and sets the label
' and button captions from the registration state. When the software is unregistered, Load also
' sets the shared demo flag. The Start button, in demo mode, asks a registration object for a
' purchase page and offers to open it. It then copies the temperature setting into kfy_calc and
' hands control to MenuInicial. The register button either cancels the registration or runs
' frmRegister modally and updates the captions when it succeeds.
Imports Microsoft.VisualBasic.Compatibility.VB6

Class Splash
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' ShowDialog blocks until About closes, so the splash is shown and focused again only after
    ''' that window is dismissed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Registered users skip this block and go straight to the menu; demo is set by Load or by
        ' cancelling a registration.
        If demo Then
            Button2.Text = "Wait..."
            Button2.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Dim userReg As New clsElefirNetRegistration
            ' The returned string is used as the purchase page address, and an empty result leads
            ' to the error box below.
            Dim webPurchasePage As String = userReg.StartDemo()
            Me.Cursor = Cursors.Default

            Dim capt As String = ""
            Dim strMsg As String = ""
            ' Caption and message are chosen by language preference, and both stay empty for any
            ' preference other than "pt" or "en".
            If My.Settings.UserLanguagePreference = "pt" Then
                capt = "Versão Demo"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                capt = "Demo Version"
            End If

            If My.Settings.UserLanguagePreference = "pt" Then
                strMsg = "Esta é uma versão de demonstração com funcionalidades limitadas, para utilizar a versão completa é necessário registar-se. Para tal precisa de um Bookcode válido que acompanha o livro Fire Design of Steel Structures, ECCS Ed." & vbCrLf & _
                         vbCrLf & _
                         "Deseja navegar para página web de compra do livro?"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                strMsg = "This is a demonstration version with limited capabilities, to use the full version you need to register with a valid Bookcode wich is included in the book ""Fire Design of Steel Structures"", ECCS Ed." & vbCrLf & _
                         vbCrLf & _
                         "Do you wish to open the web page where it is possible to buy this book?"
            End If

            ' Answering No only skips the browser; execution then continues to the menu either
            ' way.
            If MsgBox(strMsg, MsgBoxStyle.Information + MsgBoxStyle.YesNo, capt) = MsgBoxResult.Yes Then
                ' abre página de compra no browser
                If webPurchasePage <> "" Then
                    AbrirEndereço(webPurchasePage)
                Else
                    ' offline mode...
                    MsgBox("It was not possible to retrieve the purchase page of the book, please try again later!", MsgBoxStyle.Critical)
                End If
            End If

        End If

        ' CByte throws an OverflowException if the saved setting is outside 0 to 255, and that
        ' happens before the menu opens.
        kfy_calc = CByte(My.Settings.HowToEvaluateTemperature)
        ' The splash is hidden rather than closed, so the same instance can be shown again later.
        Me.Hide()
        MenuInicial.Show()
        MenuInicial.BringToFront()
    End Sub
    ''' <summary>
    ''' Sets the shared paths and then applies the chosen language. Only "en" also sets the thread
    ''' culture; any other ID changes nothing beyond the paths. Only direct children of the form are
    ''' reloaded from resources, so controls nested in containers keep their current text.
    ''' </summary>
    Private Sub LanguageSetup(ByVal LanguageID As String)
        ElefirDir = Support.GetPath()
        dir_Renamed = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Elefir-EN"

        Select Case LanguageID
            Case "en"
                ' set culture/language
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-US")

                Application.EnableVisualStyles()
                My.Settings.UserLanguagePreference = "en"
                ' The preference is saved before ChangeUICulture, so the choice is kept for later
                ' runs.
                My.Settings.Save()
                My.Application.ChangeUICulture(My.Settings.UserLanguagePreference)

                Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType)
                resources.ApplyResources(Me, "$this")
                Dim ctrl As Control
                For Each ctrl In Me.Controls
                    resources.ApplyResources(ctrl, ctrl.Name)
                Next

            Case "pt"
                Application.EnableVisualStyles()
                My.Settings.UserLanguagePreference = "pt"
                My.Settings.Save()
                My.Application.ChangeUICulture(My.Settings.UserLanguagePreference)

                Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType)
                resources.ApplyResources(Me, "$this")
                Dim ctrl As Control
                For Each ctrl In Me.Controls
                    resources.ApplyResources(ctrl, ctrl.Name)
                Next
        End Select
    End Sub
    Private Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load always passes "en", so the preference is "en" from here on and the "pt" branches
        ' below do not match.
        Call LanguageSetup("en")

        titulo = ElefirTranslation.T("Attention")
        Dim separadorDecimalCultureAtual As Char = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

        ' Every SL property is set before isRegistered is read, so the check uses this name, hash
        ' algorithm and registry location.
        SL.AppName = "ElefirENONE"
        SL.Password = "YOUR_PASSWORD"
        SL.HashAlgorithm = SoftwareLock.SoftwareLock.HashAlgorithms.SHA256
        SL.ReferenceLength = 6
        SL.RegistryBaseKey = "UA\ElefirEN"
        SL.RegistrySubKey = "SerialNo"

        If SL.isRegistered Then
            Label1.Visible = False
            Label1.Text = ElefirTranslation.T("Software registered." & vbNewLine & "Your License Key is:  ") & SL.SerialKey

            ' Button4_Click decides what to do from this caption, which contains "cancel"; the
            ' button stays hidden while the software is registered.
            Button4.Text = "Cancel Registration"

            Button2.Text = ElefirTranslation.T("Start")
            Button4.Visible = False
        Else

            If My.Settings.UserLanguagePreference = "en" Then Label1.Text = "Software not registered."
            If My.Settings.UserLanguagePreference = "pt" Then Label1.Text = "Programa não registado."

            If My.Settings.UserLanguagePreference = "en" Then Button4.Text = "Register"
            If My.Settings.UserLanguagePreference = "pt" Then Button4.Text = "Registar"

            If My.Settings.UserLanguagePreference = "en" Then Button2.Text = "Start Demo"
            If My.Settings.UserLanguagePreference = "pt" Then Button2.Text = "Versão Demo"
            ' Load only ever sets demo to True; it becomes False only after a successful
            ' registration in Button4_Click.
            demo = True
        End If

    End Sub
    ''' <summary>
    ''' The background image is reset each time the form becomes visible, unless vaiSair is set. Any
    ''' other preference keeps the current image.
    ''' </summary>
    Private Sub Splash_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible And Not vaiSair Then
            If My.Settings.UserLanguagePreference = "pt" Then Me.BackgroundImage = My.Resources.splash_pt
            If My.Settings.UserLanguagePreference = "en" Then Me.BackgroundImage = My.Resources.splash_en
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The branch is chosen by caption. "Cancel Registration" contains "cancel" once
        ' lowercased, while "Register" and "Registar" do not.
        If Button4.Text.ToLower.Contains("cancel") Then
            ' disable program and cancel registration ...
            SL.CancelRegistration()
            ' Once cancelled, the label shows SL.Reference and demo is True, so the next Start
            ' shows the demo prompt.
            Label1.Text = "Software not registered. Reference code=" & SL.Reference
            Button4.Text = "Register"
            demo = True
        Else
            Dim form As New frmRegister
            Me.Hide()
            ' Success is judged only by DialogResult.OK; on any other result the captions and demo
            ' stay as they were.
            If form.ShowDialog = DialogResult.OK Then
                ' register program...
                Label1.Visible = False
                Label1.Text = ElefirTranslation.T("Software registered." & vbNewLine & "Your License Key is:  ") & SL.SerialKey

                Button4.Text = ElefirTranslation.T("Cancel Registration")
                Button4.Visible = False
                demo = False
                Button2.Text = ElefirTranslation.T("Start")
            End If
            ' The splash is shown again whatever the dialog returned.
            Me.Show()
            Me.BringToFront()
            Me.Focus()
        End If
    End Sub
 End Class
