Imports System.IO
Imports System.Reflection
Imports Elefir_EN.My

''' <summary>
''' The shell jobs: start, registration, about, exit and restart, update check, licence
''' agreement, partial factors, options and steel dialogs, and the two material libraries.
''' </summary>
Public Class ShellTests

    ''' <summary>
    ''' Returns the shared MySettings.Default, so every test reads and writes one persisted settings
    ''' object. Values saved through it outlive the test that saved them, which is why several tests
    ''' put the values back and call Save in a Finally block.
    ''' </summary>
    Private Shared ReadOnly Property Settings As MySettings
        Get
            Return MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' The main menu as the start leaves it: Splash loaded (folders, language, licence check) and
    ''' the menu shown. Start Demo itself is left to StartTests.
    ''' </summary>
    Private Shared Function StartedMenu() As MenuInicial
        ' Show followed at once by Hide raises the splash form's Load, so its start-up work runs
        ' while the form stays out of sight.
        MyProject.Forms.Splash.Show()
        MyProject.Forms.Splash.Hide()
        ' The menu's default instance is shown and returned. A later call reuses the same instance
        ' unless MyProject.Forms.MenuInicial is set to Nothing first, which makes the next access
        ' build a fresh form.
        MyProject.Forms.MenuInicial.Show()
        Return MyProject.Forms.MenuInicial
    End Function

    ''' <summary>
    ''' Runs open, which shows a T modally, and act on that T once it is shown. A failure in act
    ''' closes the T and is thrown here.
    ''' </summary>
    Friend Shared Sub Drive(Of T As Form)(ByVal open As Action, ByVal act As Action(Of T))
        ' Holds an exception raised inside the tick handler so that it can be thrown on the test's
        ' own path once the modal loop has ended.
        Dim failure As Exception = Nothing
        ' A Windows Forms timer ticks on the UI thread through the message loop. The modal loop
        ' that open() enters keeps pumping messages, so the tick still fires while open() is
        ' blocked.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Looks for the first open form of type T that is visible. An
                                   ' instance that exists but is not yet shown is skipped, and the
                                   ' timer simply ticks again 100 ms later.
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Return
                                   ' The timer stops before act runs, so act runs once only, even
                                   ' if it takes longer than the interval or opens modals of its
                                   ' own.
                                   timer.Stop()
                                   Try
                                       act(f)
                                   Catch ex As Exception
                                       failure = ex
                                       ' Closing the form ends its modal loop, so open() returns
                                       ' instead of waiting forever on a dialog whose script
                                       ' failed.
                                       f.Close()
                                   End Try
                               End Sub
        timer.Start()
        ' Blocks until the modal T closes. An act that succeeds must therefore close the form
        ' itself, for example through its OK, Cancel or close button.
        open()
        ' Stopping again covers the case where no T ever appeared, for instance when a permission
        ' dialog was shown instead. In that case act never runs and nothing is thrown.
        timer.Stop()
        ' Rethrowing here, after the modal loop, keeps the exception out of the message loop. The
        ' original exception is kept as InnerException.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    <Fact>
    Public Sub StartShowsVersionAndRegistrationStatus()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   ' What the program does when the window manager activates the menu.
                   GetType(Form).GetMethod("OnActivated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(menu, {EventArgs.Empty})
                   Assert.Equal("Version: " & GetType(MenuInicial).Assembly.GetName().Version.ToString(3), menu.lblVersion.Text)
                   Assert.Equal("Software Not Registered", menu.lblRegStatus.Text)
                   Assert.True(_Geral.demo)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationWalksItsPagesAndIsRefused()
        Ui.Run(Sub()
                   Dim splash = MyProject.Forms.Splash
                   splash.Show()
                   ' Eight hex digits of a new Guid make the e-mail different on each run, so the
                   ' check starts from an address that has not been used before.
                   Dim email As String = "a" & Guid.NewGuid().ToString("N").Substring(0, 8) & "@mail.example"
                   Dim licence As String = "", key As String = "", backOnEmail, onKeyPage As Boolean
                   ' First opening, on the e-mail page: Button1 submits the e-mail and bookcode,
                   ' and the licence answer is read back from _Geral.mensagem.
                   Drive(Of frmRegister)(Sub() splash.Button4.PerformClick(),
                                         Sub(f)
                                             f.txtEmail.Text = email
                                             f.txtEmail2.Text = email
                                             f.txtBookcode.Text = "BOOK-1"
                                             Ui.AnswerModals(DialogResult.Yes, 2)
                                             f.Button1.PerformClick()
                                             licence = _Geral.mensagem
                                             ' Records whether, after the refusal, the dialog is
                                             ' back on the e-mail page with Button5 offered.
                                             backOnEmail = f.GroupBox2.Visible And f.Button5.Visible
                                             ' Button4 has to end the dialog, because Drive
                                             ' returns only once the form has closed.
                                             f.Button4.PerformClick()
                                         End Sub)
                   ' Second opening: Button5 moves to the key page, which shows GroupBox3 and
                   ' hides GroupBox2.
                   Drive(Of frmRegister)(Sub() splash.Button4.PerformClick(),
                                         Sub(f)
                                             f.Button5.PerformClick()
                                             onKeyPage = f.GroupBox3.Visible And Not f.GroupBox2.Visible
                                             ' A key that is refused, so the key answer read from
                                             ' _Geral.mensagem is a rejection message.
                                             f.txtSerial.Text = "ABCD EFGH"
                                             Ui.AnswerModals(DialogResult.OK)
                                             f.Button1.PerformClick()
                                             key = _Geral.mensagem
                                             f.Button4.PerformClick()
                                         End Sub)
                   Assert.Equal("You don't have any licenses available!", licence)
                   Assert.True(backOnEmail)
                   Assert.True(onKeyPage)
                   Assert.Contains("License Key is not valid", key)
                   ' Neither refusal registers the program: demo stays on, and the splash remains
                   ' visible with its not-registered text.
                   Assert.True(_Geral.demo)
                   Assert.True(splash.Visible)
                   Assert.Equal("Software not registered.", splash.Label1.Text)
                   splash.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationChecksItsInputAndTheBookcode()
        Ui.Run(Sub()
                   Dim f As New frmRegister
                   f.Show()
                   Dim email As String = "b" & Guid.NewGuid().ToString("N").Substring(0, 8) & "@mail.example"
                   ' Each tuple holds the e-mail, the re-typed e-mail and the bookcode, followed
                   ' by the message expected for them. The three cases are a mismatch, an empty
                   ' e-mail and a missing bookcode.
                   Dim tries = {({email, "other@mail.example", "BOOK-1"}, "E-mail and re-type e-mail doesn't match!"),
                                ({"", "", "BOOK-1"}, "Please enter a valid e-mail!"),
                                ({email, email, ""}, "Please enter your bookcode!")}
                   For Each attempt In tries
                       f.txtEmail.Text = attempt.Item1(0)
                       f.txtEmail2.Text = attempt.Item1(1)
                       f.txtBookcode.Text = attempt.Item1(2)
                       Ui.AnswerModals(DialogResult.OK)
                       f.Button1.PerformClick()
                       ' Each input mistake is answered from _Geral.mensagem before any bookcode
                       ' is checked.
                       Assert.Equal(attempt.Item2, _Geral.mensagem)
                   Next
                   ' Registered with one bookcode, the e-mail is refused with another.
                   f.txtEmail2.Text = email
                   ' The first pass ties the fresh e-mail to BOOK-1. The second pass offers BOOK-2
                   ' for the same e-mail, which brings the mismatch message.
                   For Each bookcode In {"BOOK-1", "BOOK-2"}
                       f.txtBookcode.Text = bookcode
                       Ui.AnswerModals(DialogResult.Yes, 2)
                       f.Button1.PerformClick()
                   Next
                   Assert.Equal(email & " and bookcode don't match! Please type the correct bookcode that came with your book!", _Geral.mensagem)
                   ' After the mismatch the form stays on the e-mail page with Button1 still
                   ' enabled, so the user can try again.
                   Assert.True(f.GroupBox2.Visible And f.Button5.Visible And f.Button1.Enabled)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensFromSplashAndMenu()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   Dim splash = MyProject.Forms.Splash
                   splash.Show()
                   ' Reply prepared for the About message, which the splash's Button1 shows.
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   splash.Button1.PerformClick()
                   ' The About text holds the version in four parts, unlike the three-part menu
                   ' label.
                   Assert.Contains(seen, Function(t) t.Contains("About Elefir-EN") And t.Contains("Version 1.0.0.0"))
                   ' The About box opens over the splash without hiding it, and the same is
                   ' checked for the menu afterwards.
                   Assert.True(splash.Visible)
                   splash.Hide()
                   seen = Ui.AnswerModals(DialogResult.OK)
                   menu.AboutToolStripMenuItem.PerformClick()
                   Assert.Contains(seen, Function(t) t.Contains("About Elefir-EN"))
                   Assert.True(menu.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksAndRestartResets()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   ' No declines the exit question.
                   Dim seen = Ui.AnswerModals(DialogResult.No)
                   menu.ExitToolStripMenuItem.PerformClick()
                   Assert.Contains(seen, Function(t) t.Contains("Are you sure you want to exit?") And t.Contains("Exit"))
                   ' With No, vaiSair stays False and the menu remains shown.
                   Assert.False(_Geral.vaiSair)
                   Assert.True(menu.Visible)

                   ' Default instance of the calculation form. Its ToolStripMenuItem1 asks the
                   ' restart question.
                   Dim calc = MyProject.Forms.calc_Flexão
                   ' Closing the question (Cancel) keeps the data, as No does.
                   For Each answer In {DialogResult.No, DialogResult.Cancel, DialogResult.Yes}
                       ' A non-default steel type and critical temperature are set before each
                       ' answer, so a reset shows as a change.
                       _Geral.ActualTipoAco = _Geral.enumTiposAco.InoxidavelCold
                       _Geral.temperatura_critica = 500
                       seen = Ui.AnswerModals(answer)
                       calc.ToolStripMenuItem1.PerformClick()
                       Assert.Contains(seen, Function(t) t.Contains("Are you sure you want to restart calculation?"))
                       ' Only Yes resets: the critical temperature goes to 0.0. No and Cancel
                       ' leave it at 500.
                       Assert.Equal(If(answer = DialogResult.Yes, 0.0, 500.0), _Geral.temperatura_critica)
                   Next
                   ' The menu's own Tools > Restart.
                   _Geral.temperatura_critica = 500
                   Ui.AnswerModals(DialogResult.Yes)
                   menu.ToolStripMenuItem1.PerformClick()
                   ' The menu's restart also puts the steel type back to Carbono, besides zeroing
                   ' the critical temperature.
                   Assert.Equal(0.0, _Geral.temperatura_critica)
                   Assert.Equal(_Geral.enumTiposAco.Carbono, _Geral.ActualTipoAco)
                   Assert.True(menu.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheckShowsEachAnswer()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   ' A date long past, so that the check is due.
                   Settings.UpdateCheck = #1/1/2010#
                   Ui.AnswerModals(DialogResult.OK)
                   menu.VerificarActualizaçõesToolStripMenuItem.PerformClick()
                   Assert.Equal("There are no updates available. This is the last version.", _Geral.mensagem)
                   ' A manual check stamps today's date into the settings.
                   Assert.Equal(Today, Settings.UpdateCheck)
                   Try
                       SiteNewest("1.0.1.0")
                       ' Declining keeps the program open.
                       Ui.AnswerModals(DialogResult.No)
                       menu.VerificarActualizaçõesToolStripMenuItem.PerformClick()
                       Assert.Equal("There is a new version available. Do you wish to obtain the last update (program will close in this case)?", _Geral.mensagem)
                       ' The automatic check: at the main menu's first opening, once the interval
                       ' has passed since the last check, and not again within it.
                       Settings.UpdateCheck = #1/1/2010#
                       _Geral.mensagem = ""
                       Ui.AnswerModals(DialogResult.No)
                       ' Dropping the default instance makes StartedMenu build a new menu, so its
                       ' first-opening code runs again.
                       MyProject.Forms.MenuInicial = Nothing
                       StartedMenu()
                       ' The old date makes the first-opening check run, and it reports the newer
                       ' version.
                       Assert.StartsWith("There is a new version available.", _Geral.mensagem)
                       Assert.Equal(Today, Settings.UpdateCheck)
                       _Geral.mensagem = ""
                       MyProject.Forms.MenuInicial = Nothing
                       ' A second fresh menu on the same day finds UpdateCheck already set to
                       ' Today, so it does not check again and mensagem stays empty.
                       StartedMenu()
                       Assert.Equal("", _Geral.mensagem)
                   Finally
                       ' Puts the reported version back in a Finally block, so later tests see no
                       ' update even when an assertion above fails.
                       SiteNewest("1.0.0.0")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Gives the stand-in for the program's site (reached through http_proxy) its newest version.
    ''' </summary>
    Private Shared Sub SiteNewest(ByVal version As String)
        ' UploadString sends "ver=" plus the version as the body of a POST. The address is the
        ' http_proxy variable's value with "newest" appended.
        Using client As New System.Net.WebClient
            client.UploadString(Environment.GetEnvironmentVariable("http_proxy") & "newest", "ver=" & version)
        End Using
    End Sub

    <Fact>
    Public Sub LicenceAgreementShowsTheShippedRtf()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   Dim text As String = ""
                   Drive(Of frmLicAgreement)(Sub() menu.LicenseAgreementToolStripMenuItem.PerformClick(),
                                             Sub(f)
                                                 text = f.RichTextBox1.Text
                                                 ' Command2 closes the agreement, which ends the
                                                 ' modal loop Drive waits on.
                                                 f.Command2.PerformClick()
                                             End Sub)
                   Assert.StartsWith("ELEFIR-EN - LICENCE AGREEMENT", text)
                   ' The text shown comes from the file that ships with the program, so a phrase
                   ' from its body is checked as well as its opening.
                   Assert.Contains("only the section HE 140 B", text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PartialFactorsReachTheCalculation()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   Dim shown As String = ""
                   Drive(Of dlgPartialFactors)(Sub() menu.Button1.PerformClick(),
                                               Sub(f)
                                                   shown = f.txtGamaM0StainlessSteel.Text
                                                   ' Carbon steel's value is typed with a comma, and
                                                   ' the check below expects it to be read as 1.25.
                                                   f.txtGamaM0CarbonSteel.Text = "1,25"
                                                   f.txtGamaMfiCarbonSteel.Text = "1.1"
                                                   f.txtGamaMfiStainlessSteel.Text = "1.2"
                                                   f.OK_Button.PerformClick()
                                               End Sub)
                   ' The default stays through the saves made before (Mono would have saved it empty).
                   Assert.Equal(Settings.UserGamaM0SS, shown)
                   ' The value shown for stainless steel must be the stored default and must still
                   ' parse as a number.
                   Assert.True(IsNumeric(shown))
                   ' OK stores the new carbon steel value in _Geral.gamaM0 at once.
                   Assert.Equal(1.25, _Geral.gamaM0)
                   Try
                       ' gamaM0 is set back to 1 so the assertions after calcfy prove the factors
                       ' come from the saved settings, not from what is left in memory.
                       _Geral.gamaM0 = 1
                       _Geral.calcfy(10, True)
                       ' With carbon steel, calcfy restores the saved gamaM0 of 1.25 and sets
                       ' gamaMfi from the carbon steel field, 1.1.
                       Assert.Equal(1.25, _Geral.gamaM0)
                       Assert.Equal(1.1, _Geral.gamaMfi)
                       _Geral.ActualTipoAco = _Geral.enumTiposAco.InoxidavelCold
                       ' With cold-formed stainless steel, gamaMfi comes from the stainless steel
                       ' field instead, 1.2.
                       _Geral.calcfy(2, True)
                       Assert.Equal(1.2, _Geral.gamaMfi)
                   Finally
                       ' Puts back the steel type, the in-memory factors and the four saved factor
                       ' settings. The next test expects UserGamaM0 to be "1.0".
                       _Geral.ActualTipoAco = _Geral.enumTiposAco.Carbono
                       _Geral.gamaM0 = 1
                       _Geral.gamaMfi = 1
                       Settings.UserGamaM0 = "1.0"
                       Settings.UserGamaMfi = "1.0"
                       Settings.UserGamaM0SS = "1.1"
                       Settings.UserGamaMfiSS = "1.0"
                       Settings.Save()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PartialFactorsRefuseAWrongValue()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   _Geral.gamaM0 = 1
                   Dim stayed As Boolean
                   Drive(Of dlgPartialFactors)(Sub() menu.Button1.PerformClick(),
                                               Sub(f)
                                                   ' A negative factor, which the OK button must
                                                   ' refuse.
                                                   f.txtGamaM0CarbonSteel.Text = "-1"
                                                   Ui.AnswerModals(DialogResult.OK)
                                                   f.OK_Button.PerformClick()
                                                   ' Records whether the dialog is still open after the
                                                   ' refusal.
                                                   stayed = f.Visible
                                                   ' Cancel then closes it without storing, so gamaM0
                                                   ' stays 1 and the saved setting stays "1.0".
                                                   f.Cancel_Button.PerformClick()
                                               End Sub)
                   Assert.True(stayed)
                   Assert.Equal("Please enter a positive number!", _Geral.mensagem)
                   Assert.Equal(1.0, _Geral.gamaM0)
                   Assert.Equal("1.0", Settings.UserGamaM0)
               End Sub)
    End Sub

    <Fact>
    Public Sub TemperatureMethodReachesTheCalculation()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   _Geral.kfy_calc = 0
                   _Geral.ActualTipoAco = _Geral.enumTiposAco.Carbono
                   Try
                       ' The first pass picks RadioButton2 and confirms with OK. The second picks
                       ' RadioButton1 but cancels, which must not undo the first choice.
                       For Each ok In {True, False}
                           Drive(Of dlgTemperatura)(Sub() menu.ComoCalcularATemperaturaCríticaToolStripMenuItem.PerformClick(),
                                                    Sub(f)
                                                        f.RadioButton2.Checked = ok
                                                        f.RadioButton1.Checked = Not ok
                                                        If ok Then f.OK_Button.PerformClick() Else f.Cancel_Button.PerformClick()
                                                    End Sub)
                       Next
                       ' The confirmed choice reaches both the running calculation, as kfy_calc =
                       ' 1, and the saved settings.
                       Assert.Equal(CByte(1), _Geral.kfy_calc)
                       Assert.Equal(1, Settings.HowToEvaluateTemperature)
                       ' With that method in effect, kfy at 600 is checked to three decimal
                       ' places.
                       Assert.Equal(0.454, _Geral.kfy(600), 3)
                   Finally
                       _Geral.kfy_calc = 0
                       Settings.HowToEvaluateTemperature = 0
                       Settings.Save()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAreSaved()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   Try
                       Drive(Of frmOptions)(Sub() menu.OptionsToolStripMenuItem.PerformClick(),
                                            Sub(f)
                                                f.CheckBox1.Checked = False
                                                f.NumericUpDown1.Value = 10
                                                f.CheckBox2.Checked = True
                                                f.OK_Button.PerformClick()
                                            End Sub)
                       ' Reload reads back what is stored, which shows that OK saved the options
                       ' instead of only changing them in memory.
                       Settings.Reload()
                       Assert.False(Settings.AutomaticUpdateCheck)
                       Assert.Equal(10, Settings.AutomaticUpdateInterval)
                       ' Checking CheckBox2 saves UserKsh as 1, and calc_ksh then returns 1.0 for
                       ' an input of 0.5.
                       Assert.Equal(1, Settings.UserKsh)
                       Assert.Equal(1.0, _Curvas.calc_ksh(0.5))
                   Finally
                       ' Puts the saved options back to the values read before the test ran.
                       Settings.AutomaticUpdateCheck = True
                       Settings.AutomaticUpdateInterval = 30
                       Settings.UserKsh = 0
                       Settings.Save()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SteelPropertiesShowTheReductionFactors()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   ' The member check's steel grade and section are kept so they can be put back
                   ' after the dialog has been used.
                   Dim aço As Integer = _Geral.tipo_aço, secção As String = _Geral.perfil
                   _Geral.kfy_calc = 0
                   _Geral.ActualTipoAco = _Geral.enumTiposAco.Carbono
                   _Geral.tipo_aço = 3
                   _Geral.perfil = "HE"
                   Dim carbon As String = "", stainless As String = "", grades As Boolean
                   Drive(Of frmSteelProperties)(Sub() menu.SteelPropertiesAtHighTemperaturesToolStripMenuItem.PerformClick(),
                                                Sub(f)
                                                    ' Row index 6 is the 600 row; its first cell holds
                                                    ' the temperature and the next two hold factors,
                                                    ' each formatted to four decimals.
                                                    Dim row600 = f.DataGridView1.Rows(6)
                                                    carbon = row600.Cells(0).Value & " " & row600.Cells(1).Value & " " & row600.Cells(2).Value
                                                    ' For carbon steel the grade list is disabled.
                                                    grades = f.ComboBox2.Enabled
                                                    ' Index 1 in both lists switches the table to a
                                                    ' stainless steel grade. The table is read right
                                                    ' after, so changing the selection must refill it.
                                                    f.ComboBox1.SelectedIndex = 1
                                                    f.ComboBox2.SelectedIndex = 1
                                                    stainless = f.DataGridView1.Rows(0).Cells(1).Value & " " & f.DataGridView1.Rows(6).Cells(2).Value
                                                    f.Command2.PerformClick()
                                                End Sub)
                   Assert.Equal("600 0.4700 0.3100", carbon)
                   Assert.False(grades)
                   ' With the stainless grade, the first row's second cell and the 600 row's third
                   ' cell change to these values.
                   Assert.Equal("1.2900 0.7600", stainless)
                   ' The member check's steel is left as it was.
                   Assert.Equal(_Geral.enumTiposAco.Carbono, _Geral.ActualTipoAco)
                   Assert.Equal(3, _Geral.tipo_aço)
                   Assert.Equal("HE", _Geral.perfil)
                   ' Puts back the grade and section saved at the start.
                   _Geral.tipo_aço = aço
                   _Geral.perfil = secção
               End Sub)
    End Sub

    <Fact>
    Public Sub LibrariesAreEditedWithTheWritePermissionCheck()
        Ui.Run(Sub()
                   Dim menu = StartedMenu()
                   Dim layers As String = _Geral.dir_Renamed & "\data\camadas_en.ini"
                   Dim materials As String = _Geral.dir_Renamed & "\data\revestimento_en.ini"
                   ' Both library files are read first and written back in the outer Finally,
                   ' whatever the edits leave behind.
                   Dim saved = {File.ReadAllText(layers), File.ReadAllText(materials)}
                   Try
                       Dim rows As Integer, refused As String = ""
                       Drive(Of xlCamadas)(Sub() menu.CustomizeToolStripMenuItem.PerformClick(),
                                           Sub(f)
                                               ' The layer library shows 11 rows.
                                               rows = f.DataGridView1.RowCount
                                               ' Column 2 of the first row: a negative value is
                                               ' refused, and so is a small negative fraction. Each
                                               ' refusal leaves the same message, so the two are
                                               ' joined with a space.
                                               f.DataGridView1.Item(2, 0).Value = "-1.7"
                                               Ui.AnswerModals(DialogResult.OK)
                                               f.Command3.PerformClick()
                                               refused = _Geral.mensagem
                                               ' A small negative fraction is refused as well.
                                               _Geral.mensagem = ""
                                               f.DataGridView1.Item(2, 0).Value = "-0.4"
                                               Ui.AnswerModals(DialogResult.OK)
                                               f.Command3.PerformClick()
                                               refused &= " " & _Geral.mensagem
                                               ' A comma-decimal value is accepted, and Command3
                                               ' writes it back to the file as 1.7.
                                               f.DataGridView1.Item(2, 0).Value = "1,7"
                                               f.Command3.PerformClick()
                                           End Sub)
                       Assert.Equal(11, rows)
                       Assert.Equal("Invalid values! All values must be positive numbers! Invalid values! All values must be positive numbers!", refused)
                       ' Each library line is made of fields separated by semicolons and ends with
                       ' a trailing semicolon. The first line holds the first row.
                       Assert.Equal("Normal weight concrete;2300;1.7;1000;", File.ReadAllLines(layers)(0))
                       Drive(Of xlRevestimento)(Sub() menu.AdicionarMaterialDeRevestimentoToolStripMenuItem.PerformClick(),
                                                Sub(f)
                                                    ' Column 4 is the fifth field of the
                                                    ' covering-materials line, and it becomes 2 after
                                                    ' Command3.
                                                    f.DataGridView1.Item(4, 0).Value = "2"
                                                    f.Command3.PerformClick()
                                                End Sub)
                       Assert.Equal("Sprayed mineral fibre;300;0.12;1200;2;", File.ReadAllLines(materials)(0))

                       ' Where the data folder can't be written, dlgPermissions tells so and no editor opens.
                       Dim data As String = _Geral.dir_Renamed
                       Dim opened As Boolean = False
                       Try
                           ' Points the data folder at a path that cannot be written, so the menu
                           ' shows dlgPermissions instead of the editor. The OK reply that follows
                           ' is meant for that dialog.
                           _Geral.dir_Renamed = "/dev/null"
                           Ui.AnswerModals(DialogResult.OK)
                           Drive(Of xlCamadas)(Sub() menu.CustomizeToolStripMenuItem.PerformClick(),
                                               Sub(f)
                                                   opened = True
                                                   f.Close()
                                               End Sub)
                       Finally
                           ' Restored in the inner Finally, so later steps and tests use the real
                           ' data folder again even if Drive throws.
                           _Geral.dir_Renamed = data
                       End Try
                       ' The editor never became visible, so Drive's act did not run and opened
                       ' stayed False.
                       Assert.False(opened)
                       ' The permission dialog's label names the folder that could not be written.
                       Assert.StartsWith("You don't have write permission on the folder /dev/null.", MyProject.Forms.dlgPermissions.Label1.Text)
                   Finally
                       ' Writes the original text of both libraries back, undoing every edit made
                       ' above.
                       File.WriteAllText(layers, saved(0))
                       File.WriteAllText(materials, saved(1))
                   End Try
               End Sub)
    End Sub
End Class
