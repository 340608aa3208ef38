''' <summary>
''' Shows the results of a steel-member fire calculation in Portuguese or English, as
''' My.Settings.UserLanguagePreference says: the section, massividade, compartment and steel peak
''' temperatures and their times, the fire type, the critical time or temperature, the required
''' protection thickness and the resistance values. Actualizar builds all of it from shared fields
''' and flags (opção*, calctempo, calctemp, espCalcular, temperatura_critica and others) and runs on
''' every VisibleChanged, so those fields must be filled before the form is shown. It also writes
''' the result sentence into Gráfico.Label2, and in some modes it recomputes and stores qfi. The
''' buttons lead to Curvas or Gráfico, with Button2 zeroing the last results first, and DefInstance
''' keeps one shared instance of the form.
''' </summary>
Public Class resParametrica

    ''' <summary>
    ''' Holds the one form instance that DefInstance hands out. It stays until it is disposed or
    ''' replaced through the setter, so every caller of DefInstance shares the same controls and
    ''' label texts.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As resParametrica
    ''' <summary>
    ''' True only while DefInstance's getter is running the constructor. It goes back to False as
    ''' soon as the new form exists.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Sub New()
        ' Chamada necessária ao designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitializeComponent().

    End Sub

    ''' <summary>
    ''' Returns the shared form and builds a new one when there is none or the old one was disposed,
    ''' so a disposed form is never returned. Setting it to Nothing makes the next Get build a fresh
    ''' form.
    ''' </summary>
    Public Shared Property DefInstance() As resParametrica
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New resParametrica()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal value As resParametrica)
            m_vb6FormDefInstance = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves the program through sair(), the same path as the Exit menu item.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sair()
    End Sub

    ''' <summary>
    ''' Clears the last run's results before going back to Curvas. Only the value each mode produces
    ''' is zeroed: tempo_critico when calctempo is set and temperatura_critica when calctemp is set,
    ''' so the other one is kept. notTmax is cleared so that a stale "not reached" result cannot
    ''' pick the notTmax branch in the next Actualizar.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If calctempo = True Then
            tempo_critico = 0
        End If
        If calctemp = True Then
            temperatura_critica = 0
        End If
        TmaxAço = 0
        TmaxComp = 0
        notTmax = False

        ' Hiding fires VisibleChanged, so Actualizar runs here too, but the form is no longer
        ' visible and Relatorio is False, so only its opening layout step does anything.
        Me.Hide()
        Curvas.Show()
        Curvas.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the chart. Gráfico.Label2 already holds the caption written by the last Actualizar, so
    ''' the chart shows the same result sentence as this form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        HideWindow(Me)

        Gráfico.Show()
        Gráfico.BringToFront()
    End Sub

    ''' <summary>
    ''' Runs on every show and on every hide. The layout step at the top of Actualizar runs each
    ''' time, while the label texts are rebuilt only when the form has just become visible and
    ''' vaiSair is False.
    ''' </summary>
    Private Sub resParametrica_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Actualizar()
    End Sub

    ''' <summary>
    ''' Fills every result label from the shared calculation fields and flags, then sizes the group
    ''' boxes to the text shown. Relatorio True makes it fill the labels even while the form is
    ''' hidden or vaiSair is set; without it, a hidden form gets only the layout step. Several later
    ''' steps overwrite Label15 and Gráfico.Label2 after earlier steps have written them, so the
    ''' order of the blocks decides the final text.
    ''' </summary>
    Sub Actualizar(Optional ByVal Relatorio As Boolean = False)
        ' Each language and branch below uses its own set of these moment variables. They start at
        ' 0 on every call, and a branch that does not touch them leaves them at 0.
        Dim Mrdfi_control2, Mrdfi_profTrans_ec, MrdNfi_profTrans, MrdNfi_control As Double

        Dim Mrdfi_control As Double
        Dim MrdNfi, MrdNfi_control2 As Double
        Dim texto01 As String
        ' These flags and the tipoPerfil ones are set True only to serve as the Select Case
        ' subject. Each Case below therefore tests whether its flag or expression is True, and the
        ' first True Case wins.
        Dim temp11, temp10, temp_control As Boolean
        Dim tipoPerfil, tipoPerfil_EC, tipoPerfil_Encastrado As Boolean

        ' With neither opção9_3 nor opção9_2 set, the seven moment-comparison labels are hidden
        ' and the form is 404 high with the buttons at 346. Otherwise the form is 37 pixels taller
        ' (441) and the buttons move down 32 pixels to 378. This step runs on every call, whether
        ' the form is visible or not.
        If (opção9_3 = False) And (opção9_2 = False) Then
            Me.lblMom1.Visible = False
            Me.lblMom2.Visible = False
            Me.lblMom3.Visible = False
            Me.lblMom4.Visible = False
            Me.lblMomfiEd.Visible = False
            Me.lblMomfiRd.Visible = False
            Me.lblMomSignal.Visible = False
            Me.Height = 404
            Me.Button1.Top = 346
            Me.Button2.Top = 346
        Else
            ' The moment labels are shown only for opção9_3 on its own. When opção9_2 is set, the
            ' form still grows but the labels keep whatever visibility they already had.
            If opção9_2 = False Then
                Me.lblMom1.Visible = True
                Me.lblMom2.Visible = True
                Me.lblMom3.Visible = True
                Me.lblMom4.Visible = True
                Me.lblMomfiEd.Visible = True
                Me.lblMomfiRd.Visible = True
                Me.lblMomSignal.Visible = True
            End If

            Me.Height = 441
            Me.Button1.Top = 378
            Me.Button2.Top = 378
        End If

        ' Puts these two labels on top of the z-order so that overlapping sibling controls do not
        ' cover them.
        lblMom2.BringToFront()
        lblMom4.BringToFront()

        ' And binds tighter than Or, so this reads (visible And Not vaiSair) Or Relatorio: a
        ' report call fills the labels even for a hidden form. Label10 is assigned secção first
        ' inside this block, which is why the later &= that appends the protection state does not
        ' pile up over repeated calls.
        If Me.Visible = True And vaiSair = False Or Relatorio = True Then
            '*** Secção
            Me.Label10.Text = secção

            '*** Massividade
            Me.Label11.Text = FormatarNum(massividade, 1)

            '*** Ksh,mass
            Me.Label22.Text = FormatarNum(ksh_mass, 1)
            '*** Temp do Comp
            Me.Label12.Text = FormatarNum(TmaxComp, 1) & " ºC"

            '*** Temperatura máxima do Aço
            Me.Label13.Text = FormatarNum(TmaxAço, 1) & " ºC"

            '*** Temperatura crítica
            Me.Label27.Text = FormatarNum(temperatura_critica, 1) & " ºC"

            '*** Tempo para a temp máx do compartimento
            Me.Label14.Text = FormatarNum(tempoMaxComp, 2) & " min"

            '*** Tempo para a temp máx do aço
            Me.Label38.Text = FormatarNum(tempoMaxAço, 2) & " min"

            '*** verifica o tipo de incendio
            If p_tmax = p_tlim Then
                ' The fire type depends on exact equality of p_tmax and p_tlim: equal means fuel
                ' controlled, and any difference, however small, means ventilation controlled.
                ' Text is set only for the pt and en settings; under any other setting Label6,
                ' like every label below, keeps its previous text.
                If My.Settings.UserLanguagePreference = "pt" Then
                    Me.Label6.Text = "Incêndio controlado pela carga de incêndio."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Me.Label6.Text = "Fuel controlled fire."
                End If
            Else
                If My.Settings.UserLanguagePreference = "pt" Then
                    Me.Label6.Text = "Incêndio controlado pela ventilação."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Me.Label6.Text = "Ventilation controlled fire."
                End If
            End If

            ' Panel1 starts out visible for either protection-thickness mode, but the Select below
            ' sets it again: espCalcular_allFire keeps it shown, and espCalcular alone hides it.
            If espCalcular = True Or espCalcular_allFire = True Then
                Me.Panel1.Visible = True
            Else
                Me.Panel1.Visible = False
            End If
            ' Cleared first so that, when no flag below matches, the chart caption is empty
            ' instead of keeping the previous run's sentence.
            Gráfico.Label2.Text = ""
            temp11 = True
            ' Select Case True tries the cases in order, and only the first flag that is True
            ' runs. So espCalcular_allFire outranks espCalcular, which outranks notTmax, calctempo
            ' and calctemp. For example, with espCalcular and calctempo both True only the
            ' thickness sentence is written, and Label26, Label27 and Label37 keep their old
            ' visibility.
            Select Case temp11
                Case espCalcular_allFire

                    Me.Panel1.Visible = True
                    ' esp_prot is a thickness in metres, and zero means no protection is needed.
                    ' Otherwise it is shown in whole millimetres; for example, 0.02 becomes 20 mm.
                    If esp_prot = 0 Then
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label36.Text = "/  Não é necessária protecção."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label36.Text = "/  Doesn't require fire protection."
                        End If
                    Else
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label36.Text = "/  Espessura mínima necessária: " & FormatarNum(esp_prot * 1000, 0) & " mm"
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label36.Text = "/  Minimum required thickness: " & FormatarNum(esp_prot * 1000, 0) & " mm"
                        End If

                    End If
                    ' The chart caption reuses the panel text without the leading slash. Replace
                    ' removes every "/ " from position 1, so "/  Minimum required thickness: 20
                    ' mm" becomes " Minimum required thickness: 20 mm", with one space left in
                    ' front.
                    Gráfico.Label2.Text = Replace(Me.Label36.Text, "/ ", "", 1)

                Case espCalcular

                    Me.Panel1.Visible = False

                    If My.Settings.UserLanguagePreference = "pt" Then
                        ' espTempoResist is in seconds and is divided by 60 without FormatarNum,
                        ' so 1800 shows as 30 and 1830 as 30.5, using the current culture's
                        ' decimal separator. The text ends with a separator because the thickness
                        ' part is appended to it next.
                        Me.Label9.Text = "Tempo de resistência ao fogo: " & espTempoResist / 60 & " minutos    /    "
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        Me.Label9.Text = "Fire resistance time: " & espTempoResist / 60 & " minutes    /    "
                    End If
                    If esp_prot = 0 Then
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label9.Text &= "Não é necessária protecção"
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label9.Text &= "Doesn't require fire protection"
                        End If
                        ' The chart caption gets only the thickness part, not the resistance time
                        ' that Label9 also carries.
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Gráfico.Label2.Text = "Não é necessária protecção"
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Gráfico.Label2.Text = "Doesn't require fire protection"
                        End If
                    Else
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label9.Text &= "Espessura mínima necessária: " & FormatarNum(esp_prot * 1000, 0) & " mm"
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label9.Text &= "Minimum required thickness: " & FormatarNum(esp_prot * 1000, 0) & " mm"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Gráfico.Label2.Text = "Espessura mínima necessária: " & FormatarNum(esp_prot * 1000, 0) & " mm"
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Gráfico.Label2.Text = "Minimum required thickness: " & FormatarNum(esp_prot * 1000, 0) & " mm"
                        End If
                    End If
                ' Reached only when neither thickness mode is set. With HasThermalOnly, the
                ' sentence names temperatura_critica as a plain temperature; otherwise it calls it
                ' the critical temperature that the fire never reaches.
                Case notTmax
                    '****************** Caso em que er**ro na temp critica
                    If Navigation.HasThermalOnly = False Then
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label9.Text = "A temperatura crítica não é atingida durante o desenvolvimento do incêndio."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label9.Text = "The critical temperature is not reached during the fire."
                        End If
                    Else 'caso da verificação termica sem temp. crítica
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label9.Text = "A temperatura de " & FormatarNum(temperatura_critica, 1) & " °C não é atingida durante o desenvolvimento do incêndio."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label9.Text = "The temperature of " & FormatarNum(temperatura_critica, 1) & " °C is not reached during the fire."
                        End If
                    End If
                    Gráfico.Label2.Text = Me.Label9.Text

                ' tempo_critico is in seconds and is shown in minutes to one decimal; for example,
                ' 1263 s gives 21.1 minutes. Label26, Label27 and Label37, the
                ' critical-temperature row, are shown in this mode and hidden in calctemp mode.
                Case calctempo
                    '*************** Caso em que a opção é para calcular a temperarua critica
                    If Navigation.HasThermalOnly = False Then 'nao verifica se só tem verificação termica (q secalcula a q os banzos estao completamente aquecidos ou seja tempo critico = max q o incendio se desenvolver)
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label9.Text = "A temperatura crítica de " & FormatarNum(temperatura_critica, 1) & " °C é atingida ao fim de " & FormatarNum(tempo_critico / 60, 1) & " minutos."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label9.Text = "The critical temperature of " & FormatarNum(temperatura_critica, 1) & " °C is reached after " & FormatarNum(tempo_critico / 60, 1) & " minutes."
                        End If

                    Else   'caso da verificação termica sem temp. crítica e calcularmos o tempo critico
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label9.Text = "A temperatura de " & FormatarNum(temperatura_critica, 1) & " °C é atingida ao fim de " & FormatarNum(tempo_critico / 60, 1) & " minutos."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label9.Text = "The temperature of " & FormatarNum(temperatura_critica, 1) & " °C is reached after " & FormatarNum(tempo_critico / 60, 1) & " minutes."
                        End If
                    End If
                    Me.Label26.Visible = True
                    Me.Label37.Visible = True
                    Me.Label27.Visible = True
                    Gráfico.Label2.Text = Me.Label9.Text

                ' The reverse question: the temperature reached after tempo_critico. With
                ' Navigation.OnlyWeb, the Portuguese sentence hard-codes the web, while the
                ' English one takes its wording from Navigation.OnlyWebText.
                Case calctemp
                    '**************** Caso em que a opção é para calcular o tempo critico
                    If Navigation.OnlyWeb = False Then
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label9.Text = "Após " & FormatarNum(tempo_critico / 60, 1) & " minutos, o perfil tem uma temperatura de " & FormatarNum(temperatura_critica, 1) & " ºC."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label9.Text = "After " & FormatarNum(tempo_critico / 60, 1) & " minutes, the profile has a temperature of " & FormatarNum(temperatura_critica, 1) & " ºC."
                        End If
                    Else 'caso de se calcular so a parte termica
                        If My.Settings.UserLanguagePreference = "pt" Then
                            Me.Label9.Text = "Após " & FormatarNum(tempo_critico / 60, 1) & " minutos, a alma tem uma temperatura de " & FormatarNum(temperatura_critica, 1) & " ºC."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            Me.Label9.Text = "After " & FormatarNum(tempo_critico / 60, 1) & " minutes, the " & Navigation.OnlyWebText & " a temperature of " & FormatarNum(temperatura_critica, 1) & " ºC."
                        End If
                    End If
                    ' The critical-temperature row is hidden here, although Label27 still holds
                    ' the temperatura_critica value formatted above.
                    Me.Label26.Visible = False
                    Me.Label37.Visible = False
                    Me.Label27.Visible = False
                    Gráfico.Label2.Text = Me.Label9.Text

                ' No flag is True: Label9 keeps its previous text and the chart caption stays
                ' empty.
                Case Else
            End Select

            ' A second Select Case True. opção7_1 or opção8_1 replaces the two result group boxes
            ' with the single Label8 sentence, which also replaces the chart caption set above.
            ' Otherwise the group boxes come back and GroupBox3's height is chosen from the
            ' layout: 90 for espCalcular, 110 without the moment labels, and 142 with them.
            Me.GroupBox1.Visible = False
            Me.GroupBox3.Visible = False
            Me.Label8.Visible = True
            temp10 = True
            Select Case temp10
                ' This case shows temp_compartimento, while the opção8_1 case below shows
                ' temperatura_critica as the compartment temperature.
                Case opção7_1
                    If My.Settings.UserLanguagePreference = "pt" Then
                        Me.Label8.Text = "Após " & FormatarNum(tempo_critico / 60, 1) & " minutos, o compartimento tem uma temperatura de " & FormatarNum(temp_compartimento, 1) & " ºC."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        Me.Label8.Text = "After " & FormatarNum(tempo_critico / 60, 1) & " minutes, the compartment has a temperature of " & FormatarNum(temp_compartimento, 1) & " ºC."
                    End If
                    Gráfico.Label2.Text = Me.Label8.Text
                Case opção8_1
                    If My.Settings.UserLanguagePreference = "pt" Then
                        Me.Label8.Text = "O compartimento tem uma temperatura de " & FormatarNum(temperatura_critica, 1) & " ºC após " & FormatarNum(tempo_critico / 60, 1) & " minutos."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        Me.Label8.Text = "The compartment has a temperature of " & FormatarNum(temperatura_critica, 1) & " ºC after " & FormatarNum(tempo_critico / 60, 1) & " minutes."
                    End If
                    Gráfico.Label2.Text = Me.Label8.Text
                Case Else
                    Me.GroupBox1.Visible = True
                    Me.GroupBox3.Visible = True

                    Me.Label8.Visible = False
                    If espCalcular = True Then
                        ' 112 - 22 = 90; the thickness mode gets the shortest box.
                        Me.GroupBox3.Size = New System.Drawing.Size(478, 112 - 22)

                    Else
                        ' 110 when the moment labels are hidden, and 142 when they fill the extra
                        ' rows added at the top of Actualizar.
                        If (opção9_3 = False) And (opção9_2 = False) Then
                            Me.GroupBox3.Size = New System.Drawing.Size(478, 112 - 2)

                        Else
                            Me.GroupBox3.Size = New System.Drawing.Size(478, 112 + 30)

                        End If
                    End If
            End Select
            '*** Resistencias máximas - Metodo geral
            If (opção1 Or opção2 Or opção3 Or opção4 Or opção5 Or opção4b Or opção4c) And espCalcular = False Then
                ' Label15 shows a resistance only for one of these seven opção flags and never in
                ' a thickness mode. Later steps may still write its text while it stays hidden.
                Me.Label15.Visible = True
            Else
                Me.Label15.Visible = False
            End If


            ' With opção8 or calctempo, the resistances are evaluated at temperatura_critica and
            ' the text is built for each language. The Else branch further down handles the other
            ' modes and rounds axial and shear values more coarsely.
            If opção8 Or calctempo Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    Dim varios As Boolean
                    ' varios is True when any of the *_1 flags is set. As the first Case it takes
                    ' priority over the single-flag cases, and inside it every If runs, so the
                    ' last matching one decides Label15; for example, opção1 and opção3 both True
                    ' ends with the shear text.
                    varios = opção1_1 Or opção2_1 Or opção3_1 Or opção4_1 Or opção5_1 Or opção4b_1 Or opção9_1
                    temp_control = True
                    Select Case temp_control

                        Case varios

                            If opção1 Then Me.Label15.Text = "Esforço axial: " & FormatarNum(calcNtrac(A, temperatura_critica, fy20), 3) & " kN"
                            If opção2 Then Me.Label15.Text = ResultadosMec.Label9.Text
                            If opção3 Then Me.Label15.Text = "Esforço transverso: " & FormatarNum(calcV(temperatura_critica), 3) & " kN"
                            If opção4 Or opção5 Then
                                ' The moment is the lower of MRd at the critical temperature and
                                ' MRd(20, True). For example, 150 and 120 kNm give 120, which
                                ' equals MRd(20, True), so the text gets the EN 1993-1-1 note; 110
                                ' and 120 give 110 with no note. The note test calls MRd(20, True)
                                ' again and compares exactly.
                                Mrdfi_control = Math.Min(MRd(temperatura_critica, False), MRd(20, True))
                                Mrdfi_control2 = 0
                                If opção9_3 = True Then
                                    ' For opção9_3 the minimum above is discarded: the resistance
                                    ' comes from calcMrd_EsfTrans applied to TextBox2, and the
                                    ' design moment comes from TextBox3. Val gives 0 for empty or
                                    ' non-numeric text, so an empty TextBox3 compares as 0 kNm.
                                    Mrdfi_control = calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                    Mrdfi_control2 = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                    ' Only a strictly greater resistance counts as verified. For
                                    ' example, 85 against 80 shows "<" in black, while an exact
                                    ' tie such as 80 against 80 shows ">" and red text.
                                    If Mrdfi_control > Mrdfi_control2 Then
                                        Me.lblMomSignal.Text = "<"
                                        Me.lblMomfiEd.Text = FormatarNum(Mrdfi_control2, 3) & " kNm"
                                        Me.lblMomfiRd.Text = FormatarNum(Mrdfi_control, 3) & " kNm"

                                        Me.Label15.Text = "Resistência verificada " & textoRes & "."
                                        'para os cálculos manuais
                                        Me.lblMom1.ForeColor = Color.Black
                                        Me.lblMom2.ForeColor = Color.Black
                                        Me.lblMom3.ForeColor = Color.Black
                                        Me.lblMom4.ForeColor = Color.Black
                                        Me.lblMomfiEd.ForeColor = Color.Black
                                        Me.lblMomfiRd.ForeColor = Color.Black
                                        Me.lblMomSignal.ForeColor = Color.Black
                                    Else
                                        Me.lblMomSignal.Text = ">"
                                        Me.lblMomfiEd.Text = FormatarNum(Mrdfi_control2, 3) & " kNm"
                                        Me.lblMomfiRd.Text = FormatarNum(Mrdfi_control, 3) & " kNm"

                                        Me.Label15.Text = "Resistência não verificada " & textoRes & "."
                                        Me.lblMom1.ForeColor = Color.Red
                                        Me.lblMom2.ForeColor = Color.Red
                                        Me.lblMom3.ForeColor = Color.Red
                                        Me.lblMom4.ForeColor = Color.Red
                                        Me.lblMomfiEd.ForeColor = Color.Red
                                        Me.lblMomfiRd.ForeColor = Color.Red
                                        Me.lblMomSignal.ForeColor = Color.Red
                                    End If
                                Else

                                    If Mrdfi_control = MRd(20, True) Then
                                        Me.Label15.Text = "Momento flector resistente: " & FormatarNum(Mrdfi_control, 3) & " kNm (de acordo com a EN 1993-1-1)"
                                    Else
                                        Me.Label15.Text = "Momento flector resistente: " & FormatarNum(Mrdfi_control, 3) & " kNm"
                                    End If
                                End If
                            End If
                            ' Str gives an unrounded number with a leading space for positive
                            ' values and a dot as the decimal point. So 12.5 shows as "Carga:
                            ' 12.5 kN/m", unlike the FormatarNum output used elsewhere.
                            If opção4b Or opção4c Then Me.Label15.Text = "Carga: " & Str(qfi) & " kN/m"
                        ' Case expressions are evaluated and compared with True, so this case
                        ' matches when either flag is set.
                        Case opção1 Or opção2
                            If opção1 Then Me.Label15.Text = "Esforço axial resistente: " & FormatarNum(calcNtrac(A, temperatura_critica, fy20), 3) & " kN"
                            If opção2 Then Me.Label15.Text = "Esforço axial resistente: " & FormatarNum(NmaxCompTemp(temperatura_critica), 3) & " kN"
                        Case opção3
                            Me.Label15.Text = "Esforço transverso resistente: " & FormatarNum(calcV(temperatura_critica), 3) & " kN"
                        ' With opçãoB True this case is skipped, and control falls through to the
                        ' load cases below.
                        Case (opção4 Or opção5) And opçãoB = False
                            Mrdfi_control = Math.Min(MRd(temperatura_critica, False), MRd(20, True))
                            Mrdfi_control2 = 0
                            If opção9_3 = True Then
                                Mrdfi_control = calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                Mrdfi_control2 = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                If Mrdfi_control > Mrdfi_control2 Then
                                    Me.lblMomSignal.Text = "<"
                                    Me.lblMomfiEd.Text = FormatarNum(Mrdfi_control2, 3) & " kNm"
                                    Me.lblMomfiRd.Text = FormatarNum(Mrdfi_control, 3) & " kNm"

                                    Me.Label15.Text = "Verifica a resistência " & textoRes & "."
                                    'para os cálculos manuais
                                    Me.lblMom1.ForeColor = Color.Black
                                    Me.lblMom2.ForeColor = Color.Black
                                    Me.lblMom3.ForeColor = Color.Black
                                    Me.lblMom4.ForeColor = Color.Black
                                    Me.lblMomfiEd.ForeColor = Color.Black
                                    Me.lblMomfiRd.ForeColor = Color.Black
                                    Me.lblMomSignal.ForeColor = Color.Black
                                Else
                                    Me.lblMomSignal.Text = ">"
                                    Me.lblMomfiEd.Text = FormatarNum(Mrdfi_control2, 3) & " kNm"
                                    Me.lblMomfiRd.Text = FormatarNum(Mrdfi_control, 3) & " kNm"

                                    Me.Label15.Text = "Não verifica a resistência " & textoRes & "."
                                    Me.lblMom1.ForeColor = Color.Red
                                    Me.lblMom2.ForeColor = Color.Red
                                    Me.lblMom3.ForeColor = Color.Red
                                    Me.lblMom4.ForeColor = Color.Red
                                    Me.lblMomfiEd.ForeColor = Color.Red
                                    Me.lblMomfiRd.ForeColor = Color.Red
                                    Me.lblMomSignal.ForeColor = Color.Red
                                End If
                            Else

                                If Mrdfi_control = MRd(20, True) Then
                                    Me.Label15.Text = "Momento flector resistente: " & FormatarNum(Mrdfi_control, 3) & " kNm (de acordo com a EN 1993-1-1)"
                                Else
                                    Me.Label15.Text = "Momento flector resistente: " & FormatarNum(Mrdfi_control, 3) & " kNm"
                                End If
                            End If
                        ' A comma list, so this matches when either opção4b or opção4c is True.
                        ' qfi is shown as already stored, not recalculated here.
                        Case opção4b, opção4c
                            Me.Label15.Text = "Carga resistente: " & FormatarNum(qfi, 3) & " kN/m"
                        ' A value of exactly 350 blanks Label15; any other temperatura_critica
                        ' leaves Label15 with the text it already had.
                        Case (opção6 Or opção10)
                            If temperatura_critica = 350 Then
                                Me.Label15.Text = ""
                            End If
                        Case Else
                    End Select
                End If


                ' Uses the same case order as the Portuguese block. EncLat switches the moment
                ' wording to LTB, and the load value goes through FormatarNum instead of Str. Only
                ' one language block runs, since the setting holds a single value.
                If My.Settings.UserLanguagePreference = "en" Then
                    Dim varios As Boolean
                    varios = opção1_1 Or opção2_1 Or opção3_1 Or opção4_1 Or opção5_1 Or opção4b_1 Or opção9_1
                    tipoPerfil_EC = True
                    Select Case tipoPerfil_EC

                        Case varios

                            If opção1 Then Me.Label15.Text = "Design axial load: " & FormatarNum(calcNtrac(A, temperatura_critica, fy20), 3) & " kN"
                            ' For this case the text is copied from ResultadosMec.Label9, so it is
                            ' whatever that form last showed, in that form's language.
                            If opção2 Then Me.Label15.Text = ResultadosMec.Label9.Text
                            If opção3 Then Me.Label15.Text = "Design shear: " & FormatarNum(calcV(temperatura_critica), 3) & " kN"
                            If opção4 Or opção5 Then
                                MrdNfi_control = Math.Min(MRd(temperatura_critica, False), MRd(20, True))
                                MrdNfi_control2 = 0
                                If opção9_3 = True Then
                                    MrdNfi_control = calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                    MrdNfi_control2 = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                    If MrdNfi_control > MrdNfi_control2 Then
                                        Me.lblMomSignal.Text = "<"
                                        Me.lblMomfiEd.Text = FormatarNum(MrdNfi_control2, 3) & " kNm"
                                        Me.lblMomfiRd.Text = FormatarNum(MrdNfi_control, 3) & " kNm"

                                        Me.Label15.Text = "Resistance verified (" & textoRes & ")"
                                        'para os cálculos manuais
                                        Me.lblMom1.ForeColor = Color.Black
                                        Me.lblMom2.ForeColor = Color.Black
                                        Me.lblMom3.ForeColor = Color.Black
                                        Me.lblMom4.ForeColor = Color.Black
                                        Me.lblMomfiEd.ForeColor = Color.Black
                                        Me.lblMomfiRd.ForeColor = Color.Black
                                        Me.lblMomSignal.ForeColor = Color.Black
                                    Else
                                        Me.lblMomSignal.Text = ">"
                                        Me.lblMomfiEd.Text = FormatarNum(MrdNfi_control2, 3) & " kNm"
                                        Me.lblMomfiRd.Text = FormatarNum(MrdNfi_control, 3) & " kNm"

                                        Me.Label15.Text = "Resistance not verified " & textoRes & "."
                                        Me.lblMom1.ForeColor = Color.Red
                                        Me.lblMom2.ForeColor = Color.Red
                                        Me.lblMom3.ForeColor = Color.Red
                                        Me.lblMom4.ForeColor = Color.Red
                                        Me.lblMomfiEd.ForeColor = Color.Red
                                        Me.lblMomfiRd.ForeColor = Color.Red
                                        Me.lblMomSignal.ForeColor = Color.Red
                                    End If
                                Else

                                    ' The same exact comparison with a second MRd(20, True) call
                                    ' decides the EN 1993-1-1 note. EncLat then picks the LTB or
                                    ' plain moment wording for each of the two outcomes.
                                    If MrdNfi_control = MRd(20, True) Then
                                        If EncLat = True Then
                                            Me.Label15.Text = "Design LTB moment resistance: " & FormatarNum(MrdNfi_control, 3) & " kNm (according to EN 1993-1-1)"
                                        Else
                                            Me.Label15.Text = "Design moment resistance: " & FormatarNum(MrdNfi_control, 3) & " kNm (according to EN 1993-1-1)"

                                        End If
                                    Else
                                        If EncLat = True Then
                                            Me.Label15.Text = "Design LTB moment resistance: " & FormatarNum(MrdNfi_control, 3) & " kNm"
                                        Else
                                            Me.Label15.Text = "Design moment resistance: " & FormatarNum(MrdNfi_control, 3) & " kNm"

                                        End If
                                    End If
                                End If
                            End If
                            If opção4b Or opção4c Then Me.Label15.Text = "Design load: " & FormatarNum(qfi, 3) & " kN/m"
                        Case opção1 Or opção2
                            If opção1 Then Me.Label15.Text = "Design tension force resistance: " & FormatarNum(calcNtrac(A, temperatura_critica, fy20), 3) & " kN"
                            If opção2 Then Me.Label15.Text = "Design buckling resistance: " & FormatarNum(NmaxCompTemp(temperatura_critica), 3) & " kN"
                        Case opção3
                            Me.Label15.Text = "Design shear resistance: " & FormatarNum(calcV(temperatura_critica), 3) & " kN"
                        Case (opção4 Or opção5) And opçãoB = False
                            ' Mrdfi_profTrans_ec and Mrdfi_control2 are used only within this
                            ' case. The selection rule is the same minimum of MRd values as in the
                            ' varios case above.
                            Mrdfi_profTrans_ec = Math.Min(MRd(temperatura_critica, False), MRd(20, True))
                            Mrdfi_control2 = 0
                            If opção9_3 = True Then
                                Mrdfi_profTrans_ec = calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                Mrdfi_control2 = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                If Mrdfi_profTrans_ec > Mrdfi_control2 Then
                                    Me.lblMomSignal.Text = "<"
                                    Me.lblMomfiEd.Text = FormatarNum(Mrdfi_control2, 3) & " kNm"
                                    Me.lblMomfiRd.Text = FormatarNum(Mrdfi_profTrans_ec, 3) & " kNm"

                                    Me.Label15.Text = "Resistance verified " & textoRes & "."
                                    'para os cálculos manuais
                                    Me.lblMom1.ForeColor = Color.Black
                                    Me.lblMom2.ForeColor = Color.Black
                                    Me.lblMom3.ForeColor = Color.Black
                                    Me.lblMom4.ForeColor = Color.Black
                                    Me.lblMomfiEd.ForeColor = Color.Black
                                    Me.lblMomfiRd.ForeColor = Color.Black
                                    Me.lblMomSignal.ForeColor = Color.Black
                                Else
                                    Me.lblMomSignal.Text = ">"
                                    Me.lblMomfiEd.Text = FormatarNum(Mrdfi_control2, 3) & " kNm"
                                    Me.lblMomfiRd.Text = FormatarNum(Mrdfi_profTrans_ec, 3) & " kNm"

                                    Me.Label15.Text = "Resistance not verified " & textoRes & "."
                                    Me.lblMom1.ForeColor = Color.Red
                                    Me.lblMom2.ForeColor = Color.Red
                                    Me.lblMom3.ForeColor = Color.Red
                                    Me.lblMom4.ForeColor = Color.Red
                                    Me.lblMomfiEd.ForeColor = Color.Red
                                    Me.lblMomfiRd.ForeColor = Color.Red
                                    Me.lblMomSignal.ForeColor = Color.Red
                                End If
                            Else
                                If Mrdfi_profTrans_ec = MRd(20, True) Then
                                    If EncLat = True Then
                                        Me.Label15.Text = "Design LTB moment resistance: " & FormatarNum(Mrdfi_profTrans_ec, 3) & " kNm (according to EN 1993-1-1)"
                                    Else
                                        Me.Label15.Text = "Design moment resistance: " & FormatarNum(Mrdfi_profTrans_ec, 3) & " kNm (according to EN 1993-1-1)"
                                    End If
                                Else
                                    If EncLat = True Then
                                        Me.Label15.Text = "Design LTB moment resistance: " & FormatarNum(Mrdfi_profTrans_ec, 3) & " kNm"
                                    Else
                                        Me.Label15.Text = "Design moment resistance: " & FormatarNum(Mrdfi_profTrans_ec, 3) & " kNm"
                                    End If
                                End If
                            End If
                        Case opção4b, opção4c
                            Me.Label15.Text = "Design load resistance: " & FormatarNum(qfi, 3) & " kN/m"
                        Case (opção6 Or opção10)
                            If temperatura_critica = 350 Then
                                Me.Label15.Text = ""
                            End If
                        Case Else
                    End Select
                End If
                ' opção9_1 overrides any resistance text with a sentence naming textoRes, and it
                ' forces Label15 visible even when the rule above hid it.
                If opção9_1 Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        Me.Label15.Text = "É devida ao " & textoRes
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        Me.Label15.Text = "It is due to the " & textoRes
                    End If

                    Me.Label15.Visible = True
                End If

                ' For opção9_2 and opção9_3, the label takes the text of ResultadosMec.Label9,
                ' replacing both language blocks above. For opção9_3, the comparison block further
                ' down overwrites it once more.
                If opção9_2 Or opção9_3 Then '(só funciona para esforço transverso)

                    Me.Label15.Text = ResultadosMec.Label9.Text
                End If
            Else
                ' Without opção8 or calctempo, the same Select Case True scheme applies, but axial
                ' and shear resistances are rounded to one decimal, there is no varios case, and
                ' the load cases recompute qfi. Case order matters: opção4 Or opção5 is tested
                ' before opção4c and opção4b, so a moment case wins over a load case.
                If My.Settings.UserLanguagePreference = "pt" Then
                    tipoPerfil = True

                    Select Case tipoPerfil

                        Case opção1
                            Me.Label15.Text = "Esforço axial resistente: " & FormatarNum(calcNtrac(A, temperatura_critica, fy20), 1) & " kN"


                        Case opção2
                            Me.Label15.Text = "Esforço axial resistente: " & FormatarNum(NmaxCompTemp(temperatura_critica), 1) & " kN"


                        Case opção3
                            Me.Label15.Text = "Esforço transverso resistente: " & FormatarNum(calcV(temperatura_critica), 1) & " kN"


                        Case opção4 Or opção5

                            MrdNfi_profTrans = Math.Min(MRd(temperatura_critica, False), MRd(20, True))
                            MrdNfi_control2 = 0
                            If opção9_3 = True Then
                                ' As in the other branch, opção9_3 replaces the MRd minimum with
                                ' calcMrd_EsfTrans, and the same strict comparison with TextBox3
                                ' sets the sign and colours.
                                MrdNfi_profTrans = calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                MrdNfi_control2 = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                If MrdNfi_profTrans > MrdNfi_control2 Then
                                    Me.lblMomSignal.Text = "<"
                                    Me.lblMomfiEd.Text = FormatarNum(MrdNfi_control2, 3) & " kNm"
                                    Me.lblMomfiRd.Text = FormatarNum(MrdNfi_profTrans, 3) & " kNm"

                                    Me.Label15.Text = "Verifica a resistência " & textoRes & "."
                                    'para os cálculos manuais
                                    Me.lblMom1.ForeColor = Color.Black
                                    Me.lblMom2.ForeColor = Color.Black
                                    Me.lblMom3.ForeColor = Color.Black
                                    Me.lblMom4.ForeColor = Color.Black
                                    Me.lblMomfiEd.ForeColor = Color.Black
                                    Me.lblMomfiRd.ForeColor = Color.Black
                                    Me.lblMomSignal.ForeColor = Color.Black
                                Else
                                    Me.lblMomSignal.Text = ">"
                                    Me.lblMomfiEd.Text = FormatarNum(MrdNfi_control2, 3) & " kNm"
                                    Me.lblMomfiRd.Text = FormatarNum(MrdNfi_profTrans, 3) & " kNm"

                                    Me.Label15.Text = "Não verifica a resistência " & textoRes & "."
                                    Me.lblMom1.ForeColor = Color.Red
                                    Me.lblMom2.ForeColor = Color.Red
                                    Me.lblMom3.ForeColor = Color.Red
                                    Me.lblMom4.ForeColor = Color.Red
                                    Me.lblMomfiEd.ForeColor = Color.Red
                                    Me.lblMomfiRd.ForeColor = Color.Red
                                    Me.lblMomSignal.ForeColor = Color.Red
                                End If
                            Else

                                If MrdNfi_profTrans = MRd(20, True) Then
                                    Me.Label15.Text = "Momento flector resistente: " & FormatarNum(MrdNfi_profTrans, 3) & " kNm (de acordo com a EN 1993-1-1)"
                                Else
                                    Me.Label15.Text = "Momento flector resistente: " & FormatarNum(MrdNfi_profTrans, 3) & " kNm"
                                End If
                            End If

                        Case opção4c
                            ' Recomputes and stores the shared qfi from TextBox1 divided by 1000;
                            ' for example, 250 becomes 0.25. Every later reader of qfi sees this
                            ' new value, and empty text makes Val pass 0.
                            qfi = calc_cargaVC_semtransverso(Val(calc_FlexãoVC_semtransverso.TextBox1.Text) / 1000)
                            Me.Label15.Text = "Carga resistente: " & FormatarNum(qfi, 3) & " kN/m"

                        Case opção4b
                            qfi = calc_cargaVC(Val(calc_FlexãoVC.TextBox1.Text) / 1000)
                            Me.Label15.Text = "Carga resistente: " & FormatarNum(qfi, 3) & " kN/m"

                        Case Else
                    End Select
                End If


                If My.Settings.UserLanguagePreference = "en" Then

                    tipoPerfil_Encastrado = True
                    Select Case tipoPerfil_Encastrado

                        ' English counterpart of the block above. It uses tension and buckling
                        ' wording for the axial cases and the EncLat choice of LTB text for
                        ' moments.
                        Case opção1
                            Me.Label15.Text = "Design tension force resistance: " & FormatarNum(calcNtrac(A, temperatura_critica, fy20), 1) & " kN"


                        Case opção2
                            Me.Label15.Text = "Design buckling resistance: " & FormatarNum(NmaxCompTemp(temperatura_critica), 1) & " kN"


                        Case opção3
                            Me.Label15.Text = "Design shear resistance: " & FormatarNum(calcV(temperatura_critica), 1) & " kN"


                        Case opção4 Or opção5

                            Mrdfi_control = Math.Min(MRd(temperatura_critica, False), MRd(20, True))
                            Mrdfi_control2 = 0
                            If opção9_3 = True Then
                                Mrdfi_control = calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                Mrdfi_control2 = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                If Mrdfi_control > Mrdfi_control2 Then
                                    Me.lblMomSignal.Text = "<"
                                    Me.lblMomfiEd.Text = FormatarNum(Mrdfi_control2, 3) & " kNm"
                                    Me.lblMomfiRd.Text = FormatarNum(Mrdfi_control, 3) & " kNm"

                                    Me.Label15.Text = "Resistance verified " & textoRes & "."
                                    'para os cálculos manuais
                                    Me.lblMom1.ForeColor = Color.Black
                                    Me.lblMom2.ForeColor = Color.Black
                                    Me.lblMom3.ForeColor = Color.Black
                                    Me.lblMom4.ForeColor = Color.Black
                                    Me.lblMomfiEd.ForeColor = Color.Black
                                    Me.lblMomfiRd.ForeColor = Color.Black
                                    Me.lblMomSignal.ForeColor = Color.Black
                                Else
                                    Me.lblMomSignal.Text = ">"
                                    Me.lblMomfiEd.Text = FormatarNum(Mrdfi_control2, 3) & " kNm"
                                    Me.lblMomfiRd.Text = FormatarNum(Mrdfi_control, 3) & " kNm"

                                    Me.Label15.Text = "Resistance not verified " & textoRes & "."
                                    Me.lblMom1.ForeColor = Color.Red
                                    Me.lblMom2.ForeColor = Color.Red
                                    Me.lblMom3.ForeColor = Color.Red
                                    Me.lblMom4.ForeColor = Color.Red
                                    Me.lblMomfiEd.ForeColor = Color.Red
                                    Me.lblMomfiRd.ForeColor = Color.Red
                                    Me.lblMomSignal.ForeColor = Color.Red
                                End If
                            Else

                                If Mrdfi_control = MRd(20, True) Then
                                    If EncLat = True Then
                                        Me.Label15.Text = "Design LTB moment resistance: " & FormatarNum(Mrdfi_control, 3) & " kNm (according to EN 1993-1-1)"
                                    Else
                                        Me.Label15.Text = "Design moment resistance: " & FormatarNum(Mrdfi_control, 3) & " kNm (according to EN 1993-1-1)"
                                    End If
                                Else
                                    If EncLat = True Then
                                        Me.Label15.Text = "Design LTB moment resistance: " & FormatarNum(Mrdfi_control, 3) & " kNm"
                                    Else
                                        Me.Label15.Text = "Design moment resistance: " & FormatarNum(Mrdfi_control, 3) & " kNm"

                                    End If
                                End If
                            End If
                        Case opção4c
                            qfi = calc_cargaVC_semtransverso(Val(calc_FlexãoVC_semtransverso.TextBox1.Text) / 1000)
                            Me.Label15.Text = "Design load resistance: " & FormatarNum(qfi, 3) & " kN/m"

                        Case opção4b
                            ' The same recomputation as in the Portuguese block, this time from
                            ' calc_FlexãoVC. Whichever language block runs leaves its qfi in the
                            ' shared field.
                            qfi = calc_cargaVC(Val(calc_FlexãoVC.TextBox1.Text) / 1000)
                            Me.Label15.Text = "Design load resistance: " & FormatarNum(qfi, 3) & " kN/m"

                        Case Else
                    End Select
                End If
            End If
            '*** comparar com o esforço apicado
            If opção9_3 = True Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    MrdNfi = 0
                    If opção9_3 = True Or opção9_2 = True Then ' (só funciona para esforço transverso)   

                        MrdNfi_profTrans = calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                        MrdNfi = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                        ' The sign reads design moment < resistance only when the resistance is
                        ' strictly larger; a tie takes the red branch.
                        If MrdNfi_profTrans > MrdNfi Then
                            Me.lblMomSignal.Text = "<"
                            Me.lblMomfiEd.Text = FormatarNum(MrdNfi, 3) & " kNm"
                            Me.lblMomfiRd.Text = FormatarNum(MrdNfi_profTrans, 3) & " kNm"

                            Me.Label15.Text = "Verifica a resistência " & textoRes & "."
                            'para os cálculos manuais
                            Me.lblMom1.ForeColor = Color.Black
                            Me.lblMom2.ForeColor = Color.Black
                            Me.lblMom3.ForeColor = Color.Black
                            Me.lblMom4.ForeColor = Color.Black
                            Me.lblMomfiEd.ForeColor = Color.Black
                            Me.lblMomfiRd.ForeColor = Color.Black
                            Me.lblMomSignal.ForeColor = Color.Black
                        Else
                            Me.lblMomSignal.Text = ">"
                            Me.lblMomfiEd.Text = FormatarNum(MrdNfi, 3) & " kNm"
                            Me.lblMomfiRd.Text = FormatarNum(MrdNfi_profTrans, 3) & " kNm"

                            Me.Label15.Text = "Não verifica a resistência " & textoRes & "."
                            Me.lblMom1.ForeColor = Color.Red
                            Me.lblMom2.ForeColor = Color.Red
                            Me.lblMom3.ForeColor = Color.Red
                            Me.lblMom4.ForeColor = Color.Red
                            Me.lblMomfiEd.ForeColor = Color.Red
                            Me.lblMomfiRd.ForeColor = Color.Red
                            Me.lblMomSignal.ForeColor = Color.Red
                        End If
                    Else

                        If MrdNfi_profTrans = MRd(20, True) Then
                            Me.Label15.Text = "Momento flector resistente: " & FormatarNum(MrdNfi_profTrans, 3) & " kNm (de acordo com a EN 1993-1-1)"
                        Else
                            Me.Label15.Text = "Momento flector resistente: " & FormatarNum(MrdNfi_profTrans, 3) & " kNm"
                        End If
                    End If

                End If

                ' English version of the comparison. MrdNfi_control is zeroed and then holds the
                ' design moment read from TextBox3.
                If My.Settings.UserLanguagePreference = "en" Then
                    MrdNfi_control = 0
                    If opção9_3 = True Or opção9_2 = True Then '(só funciona para esforço transverso)

                        MrdNfi_profTrans = calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                        MrdNfi_control = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                        If MrdNfi_profTrans > MrdNfi_control Then
                            Me.lblMomSignal.Text = "<"
                            Me.lblMomfiEd.Text = FormatarNum(MrdNfi_control, 3) & " kNm"
                            Me.lblMomfiRd.Text = FormatarNum(MrdNfi_profTrans, 3) & " kNm"

                            Me.Label15.Text = "Resistance verified " & textoRes & "."

                            Me.lblMom1.ForeColor = Color.Black
                            Me.lblMom2.ForeColor = Color.Black
                            Me.lblMom3.ForeColor = Color.Black
                            Me.lblMom4.ForeColor = Color.Black
                            Me.lblMomfiEd.ForeColor = Color.Black
                            Me.lblMomfiRd.ForeColor = Color.Black
                            Me.lblMomSignal.ForeColor = Color.Black
                        Else
                            Me.lblMomSignal.Text = ">"
                            Me.lblMomfiEd.Text = FormatarNum(MrdNfi_control, 3) & " kNm"
                            Me.lblMomfiRd.Text = FormatarNum(MrdNfi_profTrans, 3) & " kNm"

                            Me.Label15.Text = "Resistance not verified " & textoRes & "."
                            Me.lblMom1.ForeColor = Color.Red
                            Me.lblMom2.ForeColor = Color.Red
                            Me.lblMom3.ForeColor = Color.Red
                            Me.lblMom4.ForeColor = Color.Red
                            Me.lblMomfiEd.ForeColor = Color.Red
                            Me.lblMomfiRd.ForeColor = Color.Red
                            Me.lblMomSignal.ForeColor = Color.Red
                        End If

                    Else

                        If MrdNfi_profTrans = MRd(20, True) Then
                            If EncLat = True Then
                                Me.Label15.Text = "Design LTB moment resistance: " & FormatarNum(MrdNfi_profTrans, 3) & " kNm (according to EN 1993-1-1)"
                            Else
                                Me.Label15.Text = "Design moment resistance: " & FormatarNum(MrdNfi_profTrans, 3) & " kNm (according to EN 1993-1-1)"

                            End If
                        Else
                            If EncLat = True Then
                                Me.Label15.Text = "Design LTB moment resistance: " & FormatarNum(MrdNfi_profTrans, 3) & " kNm"
                            Else
                                Me.Label15.Text = "Design moment resistance: " & FormatarNum(MrdNfi_profTrans, 3) & " kNm"
                            End If
                        End If
                    End If
                End If
            End If


            '***************** O tamanho do painel_1 depende do quanto os textos ocupam em vertical (se a verificação o e manual ou esforco transverco eta protgida ou nao)
            '*** exclusivo para o esforço transverso - perfislaminado ou soldado
            Me.Label39.Visible = False
            ' Label39 is hidden first and shown again only for shear. texto01 holds the
            ' custom-profile name for the current language, so perfil is compared against "Outro"
            ' under pt and "Other" under en.
            If opção3 Then
                texto01 = "Outro"
                If My.Settings.UserLanguagePreference = "en" Then
                    texto01 = "Other"
                End If
                ' The note is skipped for CHS, SHS and RHS, and for a custom profile with
                ' RadioButton2 or RadioButton3 checked in DefPerfil.
                If (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = texto01 And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) = False Then
                    ' Text is chosen only when cExposiçãoIH.RadioButton1 is checked: the web
                    ' factor if calc_EsforçoTransverso.RadioButton1 is checked, the flange factor
                    ' otherwise. Under any other exposure the label is still made visible, with
                    ' its previous text.
                    If cExposiçãoIH.RadioButton1.Checked = True Then
                        If calc_EsforçoTransverso.RadioButton1.Checked Then
                            If My.Settings.UserLanguagePreference = "pt" Then
                                Me.Label39.Text = "(factor de massividade da alma)"
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                Me.Label39.Text = "(web section factor)"
                            End If
                        Else
                            If My.Settings.UserLanguagePreference = "pt" Then
                                Me.Label39.Text = "(factor de massividade dos banzos)"
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                Me.Label39.Text = "(flanges section factor)"
                            End If
                        End If
                    End If
                    Me.Label39.Visible = True
                End If
            End If


            ' The section counts as protected only when protecção is set and esp_prot is non-zero;
            ' a zero thickness counts as unprotected. The protected layout is compact: GroupBox1
            ' is 64 high, GroupBox2 sits at y 118, and eight detail labels, including Label22 with
            ' ksh_mass, are hidden.
            If protecção = True And esp_prot <> 0 Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    Me.Label10.Text &= " (protegido)"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Me.Label10.Text &= " (protected)"
                End If
                ' Label2 is p for the protected case and m for the unprotected one below.
                Me.Label2.Text = "p"
                Me.GroupBox1.Size = New System.Drawing.Size(478, 64) 'strongaxis 85
                Me.GroupBox2.Location = New System.Drawing.Point(36, 118) 'strongaxis 130

                Me.Label19.Visible = False
                Me.Label20.Visible = False
                Me.Label21.Visible = False
                Me.Label22.Visible = False
                Me.Label23.Visible = False
                Me.Label25.Visible = False
                Me.Label28.Visible = False
                Me.Label29.Visible = False
            Else

                If My.Settings.UserLanguagePreference = "pt" Then
                    Me.Label10.Text &= " (não protegido)"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Me.Label10.Text &= " (unprotected)"
                End If
                Me.Label2.Text = "m"
                ' In the unprotected case the detail labels follow defMassividade. When it is
                ' False, GroupBox1 grows to 85 and GroupBox2 moves to y 130 to fit them; when it
                ' is True, the layout is the same compact one as in the protected case.
                If defMassividade = False Then
                    Me.GroupBox1.Size = New System.Drawing.Size(478, 85)
                    Me.GroupBox2.Location = New System.Drawing.Point(36, 130)

                Else
                    Me.GroupBox1.Size = New System.Drawing.Size(478, 64)
                    Me.GroupBox2.Location = New System.Drawing.Point(36, 118)
                End If

                Me.Label19.Visible = Not defMassividade
                Me.Label20.Visible = Not defMassividade
                Me.Label21.Visible = Not defMassividade
                Me.Label22.Visible = Not defMassividade
                Me.Label23.Visible = Not defMassividade
                Me.Label25.Visible = Not defMassividade
                Me.Label28.Visible = Not defMassividade
                Me.Label29.Visible = Not defMassividade

            End If
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until About closes. The form is then shown again, which fires
    ''' VisibleChanged and rebuilds the labels.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Same exit path as Button3_Click.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    ''' <summary>
    ''' Closing is cancelled as cancelarFecho says, so the form is not disposed this way. A user
    ''' close goes to sair(), and any other cancelled close just shows the form again.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = cancelarFecho(e)

        ' This branch runs whether or not cancelarFecho cancelled the close, so closing the window
        ' by hand always goes through sair(), with this form shown first.
        If e.CloseReason = CloseReason.UserClosing Then

            Me.Show()
            Me.Focus()
            sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Hides this form while relatorio1() runs and shows it again afterwards. The Show fires
    ''' VisibleChanged, so the labels are rebuilt from the shared fields.
    ''' </summary>
    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        HideWindow(Me)

        relatorio1()
        Me.Show()
        Me.BringToFront()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' mensagem and titulo are shared fields. Under a setting other than pt or en, they keep
        ' whatever an earlier prompt left in them.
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

        ' No (also closing the dialog) aborts. Yes goes on to restart.
        Dim resp As Windows.Forms.DialogResult = Dialog4.ShowDialog

        ' Only a No result returns here; any other result goes on to the restart.
        If resp = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        'p/ ficar mais limpo vou reiniciar tudo qd o utilzador decide criar um novo cálculo
        reiniciarTUDO()
        ' The start menu is shown before this form hides. The hide fires VisibleChanged, but
        ' Actualizar only redoes the layout, because the form is no longer visible.
        MenuInicial.Show()
        MenuInicial.BringToFront()
        Me.Hide()


    End Sub
End Class
