''' <summary>
''' What the member checks (frmVerificaçãoSimples) and ResultadosMec share: the results on
''' ResultadosMec, and the restart, close and About handlers.
''' </summary>
Module _Verificação

    ''' <summary>
    ''' The text in the user's language.
    ''' </summary>
    Public Function ptEn(ByVal pt As String, ByVal en As String) As String
        If My.Settings.UserLanguagePreference = "pt" Then Return pt
        Return en
    End Function

    ''' <summary>
    ''' ResultadosMec is reused between runs: the labels a result may show are reset first, as
    ''' calc_Flexão's Calcular does.
    ''' </summary>
    Public Sub limparResultados()
        With ResultadosMec
            .Label9.Visible = True
            .Label5.Visible = False
            .Label10.Visible = False
            .Label11.Text = ""
            .Label14.Visible = False
            .Label1.Visible = False
            .Label2.Visible = False
            .gggg.Visible = False
            .Label14.Text = "y,θ"
        End With
    End Sub

    ''' <summary>
    ''' temperatura_critica from the box; mensagem says what is wrong with it.
    ''' </summary>
    Public Sub LerTemperatura(ByVal caixa As TextBox)
        If Val(caixa.Text) = 0 Then caixa.Text = ""
        temperatura_critica = Val(caixa.Text)
        If temperatura_critica < 20 Then mensagem = ptEn("O valor da temperatura tem que ser igual ou superior a 20ºC!", "Temperature must be equal or greater than 20ºC!")
        If temperatura_critica >= 1200 Then mensagem = ptEn("O valor da temperatura tem que ser inferior a 1200ºC!", "Temperature must be lower than 1200ºC!")
        If caixa.Text = "" Then mensagem = ptEn("Introduza a temperatura!", "Please enter a temperature!")
    End Sub

    ''' <summary>
    ''' tempo_critico in seconds from the box in minutes (up to 240).
    ''' </summary>
    Public Sub LerTempo(ByVal caixa As TextBox)
        tempo_critico = Val(caixa.Text) * 60
        If tempo_critico <= 0 Or tempo_critico / 60 > 240 Then mensagem = ptEn("Introduza o tempo crítico, máximo 240 minutos!", "Please enter a critical time, maximum 240 minutes!")
    End Sub

    ''' <summary>
    ''' The critical temperature for a given load: the load line in Label9 and, with miu0, the
    ''' degree of utilisation u0; the note of Label2 when modYoung.
    ''' </summary>
    Public Sub resultadoCarga(ByVal cabeçalho As String, ByVal carga As String, ByVal miu0 As Boolean)
        With ResultadosMec
            .Label6.Text = cabeçalho
            .lblCriticalTemperatureResult1.Text = ptEn("Temperatura crítica: ", "Critical temperature: ") & FormatarNum(temperatura_critica, 1) & " ºC"
            .Label9.Text = carga
            .Label5.Visible = miu0
            .Label10.Visible = miu0
            .Label10.Text = FormatarNum(u0, 3)
            .Label2.Visible = modYoung
        End With
    End Sub

    ''' <summary>
    ''' The resistance at the given temperature, with its reduction factor k_y,θ (Label14 is the
    ''' subscript in the gap of Label1).
    ''' </summary>
    Public Sub resultadoTemperatura(ByVal cabeçalho As String, ByVal resistência As String)
        With ResultadosMec
            .Label6.Text = cabeçalho
            .lblCriticalTemperatureResult1.Text = ptEn("Temperatura: ", "Temperature: ") & FormatarNum(temperatura_critica, 1) & " ºC"
            .Label1.Text = ptEn("(Factor de redução, k     : ", "(Reduction factor, k     : ") & FormatarNum(kfy(temperatura_critica), 3) & ")"
            .Label14.Location = If(My.Settings.UserLanguagePreference = "pt", New Point(325, 13), New Point(314, 13))
            .Label1.Visible = True
            .Label14.Visible = True
            .Label9.Text = resistência
        End With
    End Sub

    ''' <summary>
    ''' File > New (and Back): anything but No in Dialog4 resets every input and shows the main
    ''' menu in place of the form.
    ''' </summary>
    Public Sub novoCálculo(ByVal form As Form)
        Dialog4.Label1.Text = ptEn("Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?", "Some data will be lost. Are you sure you want to restart calculation?")
        Dialog4.Text = ptEn("Aviso", "Warning")
        If Dialog4.ShowDialog() = DialogResult.No Then Exit Sub
        reiniciarTUDO()
        MenuInicial.Show()
        MenuInicial.BringToFront()
        form.Hide()
        ' The check at the temperature reached that Curvas shows beside the results form, and the
        ' results form itself when Restart is the check's.
        For Each janela As Form In New Form() {resFlexãoComposta, resFlexãoTracção, resNormal, resOutras, resUtilizador, resParametrica, resFogoLocalizado}
            janela.Hide()
        Next
    End Sub

    ''' <summary>
    ''' A close asked for by Windows, the task manager or Application.Exit goes ahead. Any other is
    ''' cancelled, so the form is kept.
    ''' </summary>
    Public Function cancelarFecho(ByVal e As FormClosingEventArgs) As Boolean
        Return e.CloseReason <> CloseReason.WindowsShutDown AndAlso e.CloseReason <> CloseReason.TaskManagerClosing AndAlso e.CloseReason <> CloseReason.ApplicationExitCall
    End Function

    ''' <summary>
    ''' Closing is cancelled as cancelarFecho says; a close by the user asks to exit through sair.
    ''' </summary>
    Public Sub fecharJanela(ByVal form As Form, ByVal e As FormClosingEventArgs)
        e.Cancel = cancelarFecho(e)
        If Not e.Cancel Then Exit Sub
        form.Show()
        form.Focus()
        If e.CloseReason = CloseReason.UserClosing Then sair()
    End Sub

    ''' <summary>
    ''' About, with the form hidden while it is open.
    ''' </summary>
    Public Sub mostrarAcerca(ByVal form As Form)
        form.Hide()
        About.ShowDialog()
        form.Show()
        form.Focus()
    End Sub

    ''' <summary>
    ''' One handler for File > New (ToolStripMenuItem1), File > Exit, Help > About and the closing
    ''' of a form.
    ''' </summary>
    Public Sub menuJanela(ByVal form As Form, ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is FormClosingEventArgs Then
            fecharJanela(form, e)
        ElseIf sender.Name = "ExitToolStripMenuItem" Then
            sair()
        ElseIf sender.Name = "AboutToolStripMenuItem" Then
            mostrarAcerca(form)
        Else
            novoCálculo(form)
        End If
    End Sub
End Module
