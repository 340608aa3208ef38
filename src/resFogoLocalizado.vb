''' <summary>
''' Results form for a steel member exposed to a localized fire. It shows the flame data for the
''' fire chosen among the separated fires, the peak compartment and steel temperatures, the critical
''' result and the resistance check, in Portuguese or English according to
''' My.Settings.UserLanguagePreference.
''' </summary>
Public Class resFogoLocalizado

    ''' <summary>
    ''' Holds the one form object that DefInstance hands out. Code that reads DefInstance shares
    ''' this object's controls and label text until the form is disposed or the setter replaces it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As resFogoLocalizado
    ''' <summary>
    ''' Set to True just before the New call inside DefInstance's Get and back to False right after
    ''' it. If the constructor throws, the reset line is skipped and the flag stays True.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Single shared instance. It is rebuilt on first use and after disposal;
    ''' m_InitializingDefInstance stays True only while the constructor runs.
    ''' </summary>
    Public Shared Property DefInstance() As resFogoLocalizado
        Get
            ' A hidden form is not disposed, so it passes this test and comes back with its
            ' previous label text, radio selection and sizes. Only a Nothing or disposed reference
            ' leads to a fresh construction.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                ' Constructing the form does not show it. Its Load and Activated handlers, and so
                ' the calls to Actualizar, run only once something shows the form.
                m_vb6FormDefInstance = New resFogoLocalizado()
                m_InitializingDefInstance = False
            End If
            ' Every caller gets the same reference until disposal or the setter changes it. Label
            ' text written by Actualizar through one path is therefore visible to any other code
            ' that reads this form's controls.
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As resFogoLocalizado)
            ' The setter stores the value as given, including Nothing, which makes the next Get
            ' build a new form.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs on every activation, so radio visibility is rebuilt from fl_NumSeparated each time the
    ''' form gains focus.
    ''' </summary>
    Private Sub resFogoLocalizado_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' All seven buttons are hidden before the count tests, because the tests below only ever
        ' turn buttons on. If fl_NumSeparated drops from 5 to 3 between activations, Chama4 and
        ' Chama5 still end up hidden.
        Me.Chama1.Visible = False
        Me.Chama2.Visible = False
        Me.Chama3.Visible = False
        Me.Chama4.Visible = False
        Me.Chama5.Visible = False
        Me.Chama6.Visible = False
        Me.Chama7.Visible = False

        ' The fire selector appears only with two or more separated fires, and then Chama1 and
        ' Chama2 appear together. Each further fire adds one button, up to Chama7 for seven fires.
        If _FogoLocalizado.fl_NumSeparated > 1 Then
            Me.Chama1.Visible = True
            Me.Chama2.Visible = True
        End If
        ' Worked case: fl_NumSeparated = 4 passes the tests for > 1, > 2 and > 3, so Chama1 to
        ' Chama4 show, and fails > 4, so Chama5 to Chama7 stay hidden.
        If _FogoLocalizado.fl_NumSeparated > 2 Then
            Me.Chama3.Visible = True
        End If
        If _FogoLocalizado.fl_NumSeparated > 3 Then
            Me.Chama4.Visible = True
        End If
        If _FogoLocalizado.fl_NumSeparated > 4 Then
            Me.Chama5.Visible = True
        End If
        If _FogoLocalizado.fl_NumSeparated > 5 Then
            Me.Chama6.Visible = True
        End If
        ' Any count above 7 shows the same seven buttons, since no test goes beyond this one. A
        ' count of 1 or 0 leaves every button hidden.
        If _FogoLocalizado.fl_NumSeparated > 6 Then
            Me.Chama7.Visible = True
        End If

        ' Selection returns to the first fire on every activation, so the fire shown always starts
        ' at 1.
        If Me.Chama1.Visible Then Me.Chama1.Checked = True

        ' Actualizar must run first: it recalculates and positions the group boxes.
        ' ActualizarChamaApenas then rewrites the flame labels, including the "not considered"
        ' note that Actualizar never sets.
        Me.Actualizar()

        ' If Chama1 was already checked, setting Checked again raises no CheckedChanged event, so
        ' this explicit call is what refreshes the flame block in that case. Because Actualizar
        ' also writes fl_CurSeparated, the two calls agree on the selected fire.
        Me.ActualizarChamaApenas()

    End Sub
    ''' <summary>
    ''' Refreshes only the flame block (Label38, Label39, Label44) and the fire-type line (Label3)
    ''' for the selected fire. Unlike Actualizar, it ignores form visibility.
    ''' </summary>
    Private Sub ActualizarChamaApenas()
        ' Default fire index is 1. When several buttons report Checked, the highest number wins
        ' because each later test overwrites the earlier one.
        Dim wbkf = 1
        ' fl_CurSeparated is written only when the selector is visible. With a single fire it
        ' keeps its current value, while wbkf stays 1.
        If Me.Chama1.Visible Then
            ' The seven tests run in ascending order with no Else. With the usual single checked
            ' button, wbkf ends as that button's number: Chama3 checked gives 3 and Chama1 checked
            ' leaves the default 1.
            If Me.Chama1.Checked Then
                wbkf = 1
            End If
            If Me.Chama2.Checked Then
                wbkf = 2
            End If
            If Me.Chama3.Checked Then
                wbkf = 3
            End If
            If Me.Chama4.Checked Then
                wbkf = 4
            End If
            If Me.Chama5.Checked Then
                wbkf = 5
            End If
            If Me.Chama6.Checked Then
                wbkf = 6
            End If
            If Me.Chama7.Checked Then
                wbkf = 7
            End If
            ' This write is what lets the selected fire drive the fl_Lf_H_t test just below and
            ' the GroupBox4 sizing in Actualizar, both of which index by fl_CurSeparated rather
            ' than by the local wbkf.
            _FogoLocalizado.fl_CurSeparated = wbkf
        End If

        ' calc_Lf must run before the fl_Lf* arrays are read below.
        _FogoLocalizado.calc_Lf()

        ' A ceiling time of zero is taken to mean the flame never reaches the ceiling.
        If _FogoLocalizado.fl_Lf_H_t(_FogoLocalizado.fl_CurSeparated) = 0 Then
            ' The language tests are separate Ifs for "pt" and "en", not an If/Else. A preference
            ' holding any other value leaves Label38, Label39 and Label44 with whatever they
            ' showed before.
            If My.Settings.UserLanguagePreference = "pt" Then
                ' Times are stored in seconds and shown in minutes: 750 s prints as 12.50 min.
                Me.Label38.Text = "Comprimento máximo, Lf: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf(_FogoLocalizado.fl_CurSeparated), 2) & " m aos " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_t(_FogoLocalizado.fl_CurSeparated) / 60, 2) & " min"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                Me.Label38.Text = "Maximum length, Lf: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf(_FogoLocalizado.fl_CurSeparated), 2) & " m at " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_t(_FogoLocalizado.fl_CurSeparated) / 60, 2) & " min"
            End If

            ' In this branch Label39 carries a sentence instead of a time. The ceiling-time label
            ' is used only in the Else branch, where fl_Lf_H_t is non-zero.
            If My.Settings.UserLanguagePreference = "pt" Then Me.Label39.Text = "A chama não atinge o tecto do compartimento."
            If My.Settings.UserLanguagePreference = "en" Then Me.Label39.Text = "The flame doesn't impact the ceiling of the compartment."

            ' Label44 is hidden first for any fire count, and the block below shows it again only
            ' when fl_NumSeparated is above 1. The result is that a single fire below the ceiling
            ' shows no third flame line.
            If My.Settings.UserLanguagePreference = "pt" Then Me.Label44.Visible = False
            If My.Settings.UserLanguagePreference = "en" Then Me.Label44.Visible = False

            ' With several separated fires, a fire that does not reach the ceiling gets the note
            ' that it was left out of the calculations.
            If _FogoLocalizado.fl_NumSeparated > 1 Then
                ' Worked case: with fl_NumSeparated = 3 and the selected fire's fl_Lf_H_t equal to
                ' 0, Label44 becomes visible with the note. With fl_NumSeparated = 1 it stays
                ' hidden from the step above.
                Me.Label44.Visible = True
                If My.Settings.UserLanguagePreference = "pt" Then Me.Label44.Text = "Este incêndio não foi considerado nos cálculos." '"This fire was not considered in the calculations."
                If My.Settings.UserLanguagePreference = "en" Then Me.Label44.Text = "This fire was not considered in the calculations."
            End If
        Else
            ' This branch means the selected fire's ceiling time is non-zero, so Lf is labelled as
            ' the length without a ceiling. The same division by 60 applies: fl_Lf_t = 900 gives
            ' 15.00 min.
            If My.Settings.UserLanguagePreference = "pt" Then
                Me.Label38.Text = "Comprimento máximo sem tecto, Lf: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf(wbkf), 2) & " m aos " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_t(wbkf) / 60, 2) & " min"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                Me.Label38.Text = "Maximum length without ceiling, Lf: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf(wbkf), 2) & " m at " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_t(wbkf) / 60, 2) & " min"
            End If

            If My.Settings.UserLanguagePreference = "pt" Then Me.Label39.Text = "Instante em que atinge o tecto do compartimento: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_H_t(wbkf) / 60, 2) & " min"
            If My.Settings.UserLanguagePreference = "en" Then Me.Label39.Text = "Time to reach the ceiling of the compartment: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_H_t(wbkf) / 60, 2) & " min"

            ' When the ceiling is reached Label44 always shows, carrying the horizontal flame
            ' length Lh.
            If My.Settings.UserLanguagePreference = "pt" Then Me.Label44.Visible = True
            If My.Settings.UserLanguagePreference = "en" Then Me.Label44.Visible = True

            ' Label44 text comes from fl_Lhmax, printed with " m", and fl_Lhmax_t divided by 60,
            ' both to two decimals. For example, 3.456 and 1260 print as 3.46 m at 21.00 min.
            If My.Settings.UserLanguagePreference = "pt" Then Me.Label44.Text = "Comprimento máximo horizontal, Lh: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lhmax(wbkf), 2) & " m aos " & _Geral.FormatarNum(_FogoLocalizado.fl_Lhmax_t(wbkf) / 60, 2) & " min"
            If My.Settings.UserLanguagePreference = "en" Then Me.Label44.Text = "Maximum horizontal length, Lh: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lhmax(wbkf), 2) & " m at " & _Geral.FormatarNum(_FogoLocalizado.fl_Lhmax_t(wbkf) / 60, 2) & " min"
        End If

        ' Fire area times fl_RHRf times 1000. For example, fl_Afi = 10 and fl_RHRf = 250 give 2
        ' 500 000.
        Dim RHR As Double = _FogoLocalizado.fl_Afi(wbkf) * _FogoLocalizado.fl_RHRf * 1000
        ' Ventilation-limited heat release, 1.4 · Av · sqrt(heq) · 10^6; for example Av = 2 and
        ' heq = 1 give 2 800 000.
        Dim RHRhd As Double = 1.4000000000000004 * _FogoLocalizado.fl_Av * Math.Sqrt(_FogoLocalizado.fl_heq) * 1000000.0
        ' When QfuncT is set, no fire type is stated and Label3 is blanked.
        If _FogoLocalizado.QfuncT = False Then
            ' Exact Double comparison: the fire is labelled ventilation controlled only when
            ' fl_Qmax holds exactly this product, so both must be computed the same way or the
            ' label falls through to fuel controlled.
            If _FogoLocalizado.fl_Qmax(wbkf) = RHRhd Then
                If My.Settings.UserLanguagePreference = "pt" Then Me.Label3.Text = "Incêndio controlado pela ventilação."
                If My.Settings.UserLanguagePreference = "en" Then Me.Label3.Text = "Ventilation controlled fire."
            Else
                ' Any difference between fl_Qmax and RHRhd, even in the last bit, selects this
                ' fuel-controlled text. For example, fl_Qmax = 2 000 000 against RHRhd = 2 800 000
                ' prints "Fuel controlled fire."
                If My.Settings.UserLanguagePreference = "pt" Then Me.Label3.Text = "Incêndio controlado pela carga de incêndio."
                If My.Settings.UserLanguagePreference = "en" Then Me.Label3.Text = "Fuel controlled fire."
            End If
        Else
            ' Both language lines write the same empty string. Only the language test separates
            ' them, so a preference other than "pt" or "en" leaves Label3 unchanged.
            If My.Settings.UserLanguagePreference = "pt" Then Me.Label3.Text = ""
            If My.Settings.UserLanguagePreference = "en" Then Me.Label3.Text = ""
        End If


    End Sub

''' <summary>
''' Rebuilds the whole results layout from the shared _Geral, _Curvas and _FogoLocalizado state.
''' Call it again after any of those change; the optional flag is for report output.
''' </summary>
Public Sub Actualizar(Optional ByVal Relatorio As Boolean = False)

        ' Form and button heights depend on opção9_2 and opção9_3. Both grow the form to 521, but
        ' only opção9_3 shows the moment comparison labels.
        If _Geral.opção9_3 = False And _Geral.opção9_2 = False Then
            ' In this compact layout the buttons sit 59 px above the form's bottom edge (492 −
            ' 433). In the taller layout they sit 63 px above it (521 − 458).
            Me.lblMom1.Visible = False
            Me.lblMom2.Visible = False
            Me.lblMom3.Visible = False
            Me.lblMom4.Visible = False
            Me.lblMomfiEd.Visible = False
            Me.lblMomfiRd.Visible = False
            Me.lblMomSignal.Visible = False
            Me.Height = 492
            Me.Command3.Top = 433
            Me.Command4.Top = 433
        Else
            ' With opção9_2 set and opção9_3 clear, the form grows to 521 but nothing here changes
            ' the lblMom labels. They keep the visibility they had from an earlier pass.
            If _Geral.opção9_3 = True Then
                Me.lblMom1.Visible = True
                Me.lblMom2.Visible = True
                Me.lblMom3.Visible = True
                Me.lblMom4.Visible = True
                Me.lblMomfiEd.Visible = True
                Me.lblMomfiRd.Visible = True
                Me.lblMomSignal.Visible = True
            End If
            ' The height and button positions are set on every call, before the visibility check
            ' below. They are applied even when the rest of the body is skipped.
            Me.Height = 521
            Me.Command3.Top = 458
            Me.Command4.Top = 458
        End If
        ' Keeps lblMom2 and lblMom4 drawn above the labels that overlap them.
        Me.lblMom2.BringToFront()
        Me.lblMom4.BringToFront()

        ' The body runs only when the form is shown and the program is not exiting; Relatorio =
        ' True forces it so report generation can fill the labels while the form is hidden.
        If (Me.Visible = True And _Geral.vaiSair = False) Or Relatorio = True Then
            ' Label10 is reset from _Geral.secção on every pass. The protection suffix appended
            ' further down therefore never piles up across repeated calls.
            Me.Label10.Text = _Geral.secção
            ' The section factor is formatted to one decimal. Label11 is written on every pass,
            ' whatever the protection state turns out to be further down.
            Me.Label11.Text = _Geral.FormatarNum(_Geral.massividade, 1)

            ' Label19 is filled here even though the layout code at the end may hide it, either
            ' for a protected member or when defMassividade is set.
            Me.Label19.Text = _Geral.FormatarNum(_Geral.ksh_mass, 1)
            ' The Portuguese and English lines produce identical text: one decimal followed by "
            ' ºC ". Only the language test differs, so another preference leaves Label12 and
            ' Label13 untouched.
            If My.Settings.UserLanguagePreference = "pt" Then Me.Label12.Text = _Geral.FormatarNum(_Curvas.TmaxComp, 1) & " ºC "
            If My.Settings.UserLanguagePreference = "pt" Then Me.Label13.Text = _Geral.FormatarNum(_Curvas.TmaxAço, 1) & " ºC "
            If My.Settings.UserLanguagePreference = "en" Then Me.Label12.Text = _Geral.FormatarNum(_Curvas.TmaxComp, 1) & " ºC "
            If My.Settings.UserLanguagePreference = "en" Then Me.Label13.Text = _Geral.FormatarNum(_Curvas.TmaxAço, 1) & " ºC "

            ' Label26 gets the critical temperature on every pass. Only the calctempo and calctemp
            ' cases of the result Select below change its visibility.
            Me.Label26.Text = _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC"

            ' Negative times are clamped to zero in _Curvas itself, not only in the label, so
            ' later readers see the clamped value.
            If _Curvas.tempoMaxComp < 0 Then _Curvas.tempoMaxComp = 0
            ' tempoMaxComp is printed as stored, with two decimals and " min", and with no
            ' division by 60. tempo_critico, by contrast, is divided by 60 in the result sentences
            ' below.
            If True Then Me.Label14.Text = _Geral.FormatarNum(_Curvas.tempoMaxComp, 2) & " min"
            If _Curvas.tempoMaxAço < 0 Then _Curvas.tempoMaxAço = 0
            ' Same treatment for the steel: a negative value is first stored back as 0 in _Curvas,
            ' then printed with two decimals. For example, −0.3 prints as 0.00 min.
            Me.Label45.Text = _Geral.FormatarNum(_Curvas.tempoMaxAço, 2) & " min"

            ' Same fire selection rule as in ActualizarChamaApenas; the two copies must be kept in
            ' step.
            Dim wbkf = 1
            If Me.Chama1.Visible Then
                If Me.Chama1.Checked Then
                    wbkf = 1
                End If
                If Me.Chama2.Checked Then
                    wbkf = 2
                End If
                If Me.Chama3.Checked Then
                    wbkf = 3
                End If
                If Me.Chama4.Checked Then
                    wbkf = 4
                End If
                If Me.Chama5.Checked Then
                    wbkf = 5
                End If
                If Me.Chama6.Checked Then
                    wbkf = 6
                End If
                If Me.Chama7.Checked Then
                    wbkf = 7
                End If
                ' fl_CurSeparated is written before calc_Lf runs, so the ceiling test and the
                ' layout block at the end read the fire that the radio buttons select.
                _FogoLocalizado.fl_CurSeparated = wbkf
            End If

            ' During activation calc_Lf runs here and again in ActualizarChamaApenas, so a single
            ' activation calls it at least twice.
            _FogoLocalizado.calc_Lf()

            ' When Actualizar runs from Load or with Relatorio = True, without the follow-up from
            ' Activated, these flame texts are the final ones on the form.
            If _FogoLocalizado.fl_Lf_H_t(_FogoLocalizado.fl_CurSeparated) = 0 Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    Me.Label38.Text = "Comprimento máximo, Lf: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf(_FogoLocalizado.fl_CurSeparated), 2) & " m aos " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_t(_FogoLocalizado.fl_CurSeparated) / 60, 2) & " min"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Me.Label38.Text = "Maximum length, Lf: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf(_FogoLocalizado.fl_CurSeparated), 2) & " m at " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_t(_FogoLocalizado.fl_CurSeparated) / 60, 2) & " min"
                End If

                If My.Settings.UserLanguagePreference = "pt" Then Me.Label39.Text = "A chama não atinge o tecto do compartimento."
                If My.Settings.UserLanguagePreference = "en" Then Me.Label39.Text = "The flame doesn't impact the ceiling of the compartment."

                ' In this no-ceiling case Label44 is hidden whatever the fire count. Only
                ' ActualizarChamaApenas can show it again for several fires.
                If My.Settings.UserLanguagePreference = "pt" Then Me.Label44.Visible = False
                If My.Settings.UserLanguagePreference = "en" Then Me.Label44.Visible = False
            Else
                If My.Settings.UserLanguagePreference = "pt" Then
                    Me.Label38.Text = "Comprimento máximo sem tecto, Lf: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf(wbkf), 2) & " m aos " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_t(wbkf) / 60, 2) & " min"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Me.Label38.Text = "Maximum length without ceiling, Lf: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf(wbkf), 2) & " m at " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_t(wbkf) / 60, 2) & " min"
                End If

                If My.Settings.UserLanguagePreference = "pt" Then Me.Label39.Text = "Instante em que atinge o tecto do compartimento: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_H_t(wbkf) / 60, 2) & " min"
                If My.Settings.UserLanguagePreference = "en" Then Me.Label39.Text = "Time to reach the ceiling of the compartment: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lf_H_t(wbkf) / 60, 2) & " min"

                If My.Settings.UserLanguagePreference = "pt" Then Me.Label44.Visible = True
                If My.Settings.UserLanguagePreference = "en" Then Me.Label44.Visible = True

                If My.Settings.UserLanguagePreference = "pt" Then Me.Label44.Text = "Comprimento máximo horizontal, Lh: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lhmax(wbkf), 2) & " m aos " & _Geral.FormatarNum(_FogoLocalizado.fl_Lhmax_t(wbkf) / 60, 2) & " min"
                If My.Settings.UserLanguagePreference = "en" Then Me.Label44.Text = "Maximum horizontal length, Lh: " & _Geral.FormatarNum(_FogoLocalizado.fl_Lhmax(wbkf), 2) & " m at " & _Geral.FormatarNum(_FogoLocalizado.fl_Lhmax_t(wbkf) / 60, 2) & " min"
            End If

            Dim RHR As Double = _FogoLocalizado.fl_Afi(wbkf) * _FogoLocalizado.fl_RHRf * 1000
            Dim RHRhd As Double = 1.4000000000000004 * _FogoLocalizado.fl_Av * Math.Sqrt(_FogoLocalizado.fl_heq) * 1000000.0
            If _FogoLocalizado.QfuncT = False Then
                If _FogoLocalizado.fl_Qmax(wbkf) = RHRhd Then
                    If My.Settings.UserLanguagePreference = "pt" Then Me.Label3.Text = "Incêndio controlado pela ventilação."
                    If My.Settings.UserLanguagePreference = "en" Then Me.Label3.Text = "Ventilation controlled fire."
                Else
                    If My.Settings.UserLanguagePreference = "pt" Then Me.Label3.Text = "Incêndio controlado pela carga de incêndio."
                    If My.Settings.UserLanguagePreference = "en" Then Me.Label3.Text = "Fuel controlled fire."
                End If
            Else
                If My.Settings.UserLanguagePreference = "pt" Then Me.Label3.Text = ""
                If My.Settings.UserLanguagePreference = "en" Then Me.Label3.Text = ""
            End If


            ' Panel1 is hidden first so that only espCalcular_allFire shows it.
            Me.Panel1.Visible = False
            ' Select Case True runs only the first true case, so the precedence is
            ' espCalcular_allFire, espCalcular, notTmax, calctempo, calctemp; a later flag that is
            ' also set is ignored.
            Select Case True
                ' If none of the five flags is True, no case runs. Label9, Label36 and
                ' Gráfico.Label2 then keep their earlier text, while Panel1 stays hidden from the
                ' step above.
                Case _Geral.espCalcular_allFire
                    Me.Panel1.Visible = True
                    ' The test is an exact comparison with zero, so any non-zero esp_prot, however
                    ' small, goes to the thickness text. For example, 0.0004 rounds to "0 mm" with
                    ' no decimals.
                    If _Geral.esp_prot = 0 Then
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label36.Text = "/  Não é necessária protecção."
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label36.Text = "/  Doesn't require fire protection."
                    Else
                        ' esp_prot is in metres and shown in millimetres with no decimals: 0.015
                        ' gives 15 mm.
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label36.Text = "/  Espessura mínima necessária: " & _Geral.FormatarNum(_Geral.esp_prot * 1000, 0) & " mm"
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label36.Text = "/  Minimum required thickness: " & _Geral.FormatarNum(_Geral.esp_prot * 1000, 0) & " mm"
                    End If
                    ' The chart form shows the same text with the leading "/ " separator removed.
                    Gráfico.Label2.Text = Replace(Me.Label36.Text, "/ ", "")
                ' Panel1 was already hidden above. This case writes the whole result into Label9
                ' instead, joining the resistance time and the protection outcome with a "    /
                ' " separator.
                Case _Geral.espCalcular
                    Me.Panel1.Visible = False
                    ' espTempoResist is in seconds and divided by 60 without FormatarNum, so 1800
                    ' prints as 30 and 1890 as 31.5.
                    If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text = "Tempo de resistência ao fogo: " & _Geral.espTempoResist / 60 & " minutos    /    "
                    ' Joining a Double with & uses the current culture's number format rather than
                    ' FormatarNum. Under a culture with a comma decimal separator, 1890 / 60 shows
                    ' as "31,5".
                    If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text = "Fire resistance time: " & _Geral.espTempoResist / 60 & " minutes    /    "
                    ' Label9 is first assigned the time sentence and then extended with &=.
                    ' Because the assignment comes first, repeated calls to Actualizar do not pile
                    ' up suffixes.
                    If _Geral.esp_prot = 0 Then
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text &= "Não é necessária protecção"
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text &= "Doesn't require fire protection"
                        ' The chart gets only the protection outcome, without the resistance-time
                        ' prefix that Label9 carries.
                        If My.Settings.UserLanguagePreference = "pt" Then Gráfico.Label2.Text = "Não é necessária protecção"
                        If My.Settings.UserLanguagePreference = "en" Then Gráfico.Label2.Text = "Doesn't require fire protection"
                    Else
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text &= "Espessura mínima necessária: " & _Geral.FormatarNum(_Geral.esp_prot * 1000, 0) & " mm"
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text &= "Minimum required thickness: " & _Geral.FormatarNum(_Geral.esp_prot * 1000, 0) & " mm"
                        If My.Settings.UserLanguagePreference = "pt" Then Gráfico.Label2.Text = "Espessura mínima necessária: " & _Geral.FormatarNum(_Geral.esp_prot * 1000, 0) & " mm"
                        If My.Settings.UserLanguagePreference = "en" Then Gráfico.Label2.Text = "Minimum required thickness: " & _Geral.FormatarNum(_Geral.esp_prot * 1000, 0) & " mm"
                    End If
                ' HasThermalOnly chooses the wording. When it is False, the sentence speaks of the
                ' critical temperature in general. When it is True, the value of
                ' temperatura_critica is printed with one decimal.
                Case _Curvas.notTmax
                    If _Geral.Navigation.HasThermalOnly = False Then
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text = "A temperatura crítica não é atingida durante o desenvolvimento do incêndio."
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text = "The critical temperature is not reached during the fire."
                    Else
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text = "A temperatura de " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " °C não é atingida durante o desenvolvimento do incêndio."
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text = "The temperature of " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " °C is not reached during the fire."
                    End If
                    ' The chart label copies Label9 only after one of the language lines has set
                    ' it. The opção7_1 and opção8_1 cases further down may overwrite it again.
                    Gráfico.Label2.Text = Me.Label9.Text
                ' tempo_critico is divided by 60 and shown to one decimal. For example, 1290
                ' prints as 21.5 minutes next to the temperature.
                Case _Geral.calctempo
                    If _Geral.Navigation.HasThermalOnly = False Then
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text = "A temperatura crítica de " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " °C é atingida ao fim de " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutos."
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text = "The critical temperature of " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " °C is reached after " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutes."
                    Else
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text = "A temperatura de " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " °C é atingida ao fim de " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutos."
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text = "The temperature of " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " °C is reached after " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutes."
                    End If
                    ' Label24 to Label26 show the critical temperature only when time is the
                    ' result; the calctemp case hides them again.
                    Me.Label24.Visible = True
                    Me.Label25.Visible = True
                    Me.Label26.Visible = True
                    Gráfico.Label2.Text = Me.Label9.Text
                ' The roles are reversed from calctempo. tempo_critico is the chosen time and
                ' temperatura_critica is the computed result, yet both are formatted the same way.
                Case _Geral.calctemp
                    ' With OnlyWeb set, the English text takes its subject from OnlyWebText, while
                    ' the Portuguese text names the web directly.
                    If _Geral.Navigation.OnlyWeb = False Then
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text = "Após " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutos, o perfil tem uma temperatura de " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC."
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text = "After " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutes, the profile has a temperature of " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC."
                    Else
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label9.Text = "Após " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutos, a alma tem uma temperatura de " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC."
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label9.Text = "After " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutes, the " & _Geral.Navigation.OnlyWebText & " a temperature of " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC."
                    End If
                    ' Label24 to Label26 are hidden because the sentence in Label9 already states
                    ' the temperature as the result.
                    Me.Label24.Visible = False
                    Me.Label25.Visible = False
                    Me.Label26.Visible = False
                    Gráfico.Label2.Text = Me.Label9.Text
            End Select


            ' The defaults favour opção7_1 and opção8_1, which replace the two result boxes with
            ' the single Label30 sentence. Case Else reverses all three settings.
            Me.GroupBox1.Visible = False
            Me.GroupBox3.Visible = False
            Me.Label30.Visible = True
            ' The first true flag wins here too; GroupBox1 and GroupBox3 are shown only when
            ' neither opção7_1 nor opção8_1 is set.
            Select Case True
                ' HasLocalizedFire only switches the subject of the sentence between compartment
                ' and flame. Both versions print the last value of y_curva together with
                ' tempo_critico in minutes.
                Case _Geral.opção7_1
                    If _Geral.Navigation.HasLocalizedFire = False Then
                        ' The last element of y_curva is read at index x_tempo.Length - 1. Both
                        ' arrays must be non-empty and at least that long, or this throws.
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label30.Text = "Após " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutos, o compartimento tem uma temperatura de " & _Geral.FormatarNum(_Curvas.y_curva(_Curvas.x_tempo.Length - 1), 1) & "°C"
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label30.Text = "After " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutes, the compartment has a temperature of " & _Geral.FormatarNum(_Curvas.y_curva(_Curvas.x_tempo.Length - 1), 1) & "°C"
                    Else
                        If My.Settings.UserLanguagePreference = "pt" Then Me.Label30.Text = "Após " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutos, a chama tem uma temperatura de " & _Geral.FormatarNum(_Curvas.y_curva(_Curvas.x_tempo.Length - 1), 1) & "°C"
                        If My.Settings.UserLanguagePreference = "en" Then Me.Label30.Text = "After " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutes, the flame has a temperature of " & _Geral.FormatarNum(_Curvas.y_curva(_Curvas.x_tempo.Length - 1), 1) & "°C"
                    End If
                    ' This Select runs after the result Select above, so for opção7_1 the chart
                    ' label ends with the Label30 sentence rather than the Label9 one.
                    Gráfico.Label2.Text = Me.Label30.Text
                ' Unlike opção7_1, the temperature here is temperatura_critica and not the last
                ' curve point, and it comes before the time in the sentence.
                Case _Geral.opção8_1
                    If My.Settings.UserLanguagePreference = "pt" Then Me.Label30.Text = "A chama tem uma temperatura de " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC após " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutos."
                    If My.Settings.UserLanguagePreference = "en" Then Me.Label30.Text = "The flame has a temperature of " & _Geral.FormatarNum(_Geral.temperatura_critica, 1) & " ºC after " & _Geral.FormatarNum(_Geral.tempo_critico / 60, 1) & " minutes."
                    Gráfico.Label2.Text = Me.Label30.Text
                Case Else
                    Me.GroupBox1.Visible = True
                    Me.GroupBox3.Visible = True
                    Me.Label30.Visible = False
                    ' GroupBox3 height follows its content: 90 with espCalcular, 137 when the
                    ' moment comparison rows are used, 110 otherwise.
                    If _Geral.espCalcular Then
                        ' The other two heights are chosen by opção9_3 or opção9_2. Only the 137
                        ' height leaves room for the lblMom comparison rows.
                        Me.GroupBox3.Size = New System.Drawing.Size(496, 90)
                    Else
                        If _Geral.opção9_3 Or _Geral.opção9_2 = True Then
                            Me.GroupBox3.Size = New System.Drawing.Size(496, 137)
                        Else
                            Me.GroupBox3.Size = New System.Drawing.Size(496, 110)
                        End If
                    End If
            End Select

            ' Label15 shows only for the resistance options, and never when a protection thickness
            ' is being calculated.
            If (_Geral.opção1 = True Or _Geral.opção2 = True Or _Geral.opção3 = True Or _Geral.opção4 = True Or _Geral.opção5 = True Or _Geral.opção4b = True Or _Geral.opção4c = True) And Not _Geral.espCalcular Then
                ' Worked case: opção4 set with espCalcular clear shows Label15. The same opção4
                ' with espCalcular set hides it, although later branches may still write its text.
                Me.Label15.Visible = True
            Else
                Me.Label15.Visible = False
            End If
            ' Only this branch uses the *_1 case group and the opçãoB exclusion. The Else branch
            ' below matches the plain options alone, with different decimals.
            If _Geral.opção8 = True Or _Geral.calctempo = True Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    ' First true case wins. The *_1 group must stay first because it also covers
                    ' opção1 to opção5, which the later cases test again with different wording.
                    Select Case True
                        Case _Geral.opção1_1 Or _Geral.opção2_1 Or _Geral.opção3_1 Or _Geral.opção4_1 Or _Geral.opção5_1 Or _Geral.opção4b_1 Or _Geral.opção9_1
                            ' Inside this case each If stands alone, so when several options are
                            ' set the last matching assignment wins. An opção4b or opção4c line at
                            ' the end replaces a moment text set before it.
                            If _Geral.opção1 Then Me.Label15.Text = "Esforço axial: " & _Geral.FormatarNum(_Tracção.calcNtrac(_Geral.A, _Geral.temperatura_critica, _Geral.fy20), 3) & " kN"
                            ' The text is whatever ResultadosMec.Label9 holds at this moment. It
                            ' reflects that form's last update, not a value computed here.
                            If _Geral.opção2 Then Me.Label15.Text = ResultadosMec.Label9.Text
                            If _Geral.opção3 Then Me.Label15.Text = "Esforço transverso: " & _Geral.FormatarNum(_EsforçoT.calcV(_Geral.temperatura_critica), 3) & " kN"
                            If _Geral.opção4 Or _Geral.opção5 Then
                                ' Math.Min returns one of its two operands unchanged, so the
                                ' equality test below can tell when the 20 °C value from MRd(20,
                                ' True) governs.
                                Dim resMrd As Double = Math.Min(_Flexão.MRd(_Geral.temperatura_critica), _Flexão.MRd(20, True))
                                ' Med stays 0 unless opção9_3 supplies a value. It is used only in
                                ' the verified or not verified comparison.
                                Dim Med As Double = 0
                                If _Geral.opção9_3 Then
                                    ' With opção9_3 the min-based resistance above is discarded
                                    ' and replaced by the value from calc_FlexãoEsfTransverso.
                                    resMrd = _FlexãoEsfTrans.calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                    ' Val returns 0 for text that does not start with a number, so
                                    ' an empty or non-numeric box gives Med = 0.
                                    Med = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                    ' The check passes only when resMrd is strictly greater than
                                    ' Med; equal values show ">" in red as not verified.
                                    If resMrd > Med Then
                                        ' "<" reads as design effect below resistance. For
                                        ' example, resMrd = 120.5 and Med = 100 give "<" in black,
                                        ' while resMrd = 85.2 and Med = 90 go to the red ">"
                                        ' branch.
                                        Me.lblMomSignal.Text = "<"
                                        Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                        Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Me.Label15.Text = "Resistência verificada (" & _Geral.textoRes & ")"
                                        ' The seven labels change colour together, and the colour
                                        ' persists until a later pass takes the other branch,
                                        ' because nothing else resets it.
                                        Me.lblMom1.ForeColor = Color.Black
                                        Me.lblMom2.ForeColor = Color.Black
                                        Me.lblMom3.ForeColor = Color.Black
                                        Me.lblMom4.ForeColor = Color.Black
                                        Me.lblMomfiEd.ForeColor = Color.Black
                                        Me.lblMomfiRd.ForeColor = Color.Black
                                        Me.lblMomSignal.ForeColor = Color.Black
                                    Else
                                        Me.lblMomSignal.Text = ">"
                                        Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                        Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Me.Label15.Text = "Resistência não verificada (" & _Geral.textoRes & ")"
                                        Me.lblMom1.ForeColor = Color.Red
                                        Me.lblMom2.ForeColor = Color.Red
                                        Me.lblMom3.ForeColor = Color.Red
                                        Me.lblMom4.ForeColor = Color.Red
                                        Me.lblMomfiEd.ForeColor = Color.Red
                                        Me.lblMomfiRd.ForeColor = Color.Red
                                        Me.lblMomSignal.ForeColor = Color.Red
                                    End If
                                Else
                                    ' The ambient-temperature value governs here, so the text adds
                                    ' the EN 1993-1-1 note.
                                    If resMrd = _Flexão.MRd(20, True) Then
                                        ' Worked case: MRd at the critical temperature = 150 and
                                        ' MRd(20, True) = 120 give Min = 120, which equals the
                                        ' second value, so the note is appended. With 90 instead
                                        ' of 150, Min = 90 and the plain text is shown.
                                        Me.Label15.Text = "Momento flector resistente: " & _Geral.FormatarNum(resMrd, 3) & " kNm (de acordo com a EN 1993-1-1)"
                                    Else
                                        Me.Label15.Text = "Momento flector resistente: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                    End If
                                End If
                            End If
                            ' Str, unlike FormatarNum, always uses a period and puts a leading
                            ' space before positive numbers. For example, 12.5 gives "Carga:  12.5
                            ' kN/m" with two spaces.
                            If _Geral.opção4b Or _Geral.opção4c Then Me.Label15.Text = "Carga: " & Str(_Geral.qfi) & " kN/m"
                        ' This case is reached only when no *_1 flag matched the case above. Here
                        ' opção2 shows the computed buckling value instead of copying
                        ' ResultadosMec.
                        Case _Geral.opção1 Or _Geral.opção2
                            If _Geral.opção1 Then Me.Label15.Text = "Esforço axial resistente: " & _Geral.FormatarNum(_Tracção.calcNtrac(_Geral.A, _Geral.temperatura_critica, _Geral.fy20), 3) & " kN"
                            If _Geral.opção2 Then Me.Label15.Text = "Esforço axial resistente: " & _Geral.FormatarNum(_Compressão.NmaxCompTemp(_Geral.temperatura_critica), 3) & " kN"
                        Case _Geral.opção3
                            Me.Label15.Text = "Esforço transverso resistente: " & _Geral.FormatarNum(_EsforçoT.calcV(_Geral.temperatura_critica), 3) & " kN"
                        ' With opçãoB set, this case is skipped, and control falls to the 4b/4c or
                        ' 6/10 cases. If none of those match either, Label15 keeps its earlier
                        ' text.
                        Case (_Geral.opção4 Or _Geral.opção5) And Not _Geral.opçãoB

                            Dim resMrd As Double = Math.Min(_Flexão.MRd(_Geral.temperatura_critica), _Flexão.MRd(20, True))
                            Dim Med As Double = 0
                            If _Geral.opção9_3 Then
                                resMrd = _FlexãoEsfTrans.calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                Med = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                If resMrd > Med Then
                                    Me.lblMomSignal.Text = "<"
                                    Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                    Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                    Me.Label15.Text = "Resistência verificada (" & _Geral.textoRes & ")"
                                    Me.lblMom1.ForeColor = Color.Black
                                    Me.lblMom2.ForeColor = Color.Black
                                    Me.lblMom3.ForeColor = Color.Black
                                    Me.lblMom4.ForeColor = Color.Black
                                    Me.lblMomfiEd.ForeColor = Color.Black
                                    Me.lblMomfiRd.ForeColor = Color.Black
                                    Me.lblMomSignal.ForeColor = Color.Black
                                Else
                                    Me.lblMomSignal.Text = ">"
                                    Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                    Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                    Me.Label15.Text = "Resistência não verificada (" & _Geral.textoRes & ")"
                                    Me.lblMom1.ForeColor = Color.Red
                                    Me.lblMom2.ForeColor = Color.Red
                                    Me.lblMom3.ForeColor = Color.Red
                                    Me.lblMom4.ForeColor = Color.Red
                                    Me.lblMomfiEd.ForeColor = Color.Red
                                    Me.lblMomfiRd.ForeColor = Color.Red
                                    Me.lblMomSignal.ForeColor = Color.Red
                                End If
                            Else
                                If resMrd = _Flexão.MRd(20, True) Then
                                    Me.Label15.Text = "Momento flector resistente: " & _Geral.FormatarNum(resMrd, 3) & " kNm (de acordo com a EN 1993-1-1)"
                                Else
                                    Me.Label15.Text = "Momento flector resistente: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                End If
                            End If
                        Case _Geral.opção4b Or _Geral.opção4c
                            ' qfi is displayed as it is stored. Only the Else branch further down
                            ' recomputes it from the input boxes.
                            Me.Label15.Text = "Carga resistente: " & _Geral.FormatarNum(_Geral.qfi, 3) & " kN/m"
                        Case _Geral.opção6 Or _Geral.opção10
                            ' Label15 is cleared only when temperatura_critica is exactly 350; for
                            ' any other value it keeps whatever text it already had.
                            If _Geral.temperatura_critica = 350 Then
                                Me.Label15.Text = ""
                            End If
                    End Select
                End If
                ' The English Select keeps the same case order and conditions as the Portuguese
                ' one. Only the wording and the EncLat split differ, so changes to one should be
                ' mirrored in the other.
                If My.Settings.UserLanguagePreference = "en" Then
                    Select Case True
                        Case _Geral.opção1_1 Or _Geral.opção2_1 Or _Geral.opção3_1 Or _Geral.opção4_1 Or _Geral.opção5_1 Or _Geral.opção4b_1 Or _Geral.opção9_1
                            If _Geral.opção1 Then Me.Label15.Text = "Design axial load: " & _Geral.FormatarNum(_Tracção.calcNtrac(_Geral.A, _Geral.temperatura_critica, _Geral.fy20), 3) & " kN"
                            If _Geral.opção2 Then Me.Label15.Text = ResultadosMec.Label9.Text
                            If _Geral.opção3 Then Me.Label15.Text = "Design shear: " & _Geral.FormatarNum(_EsforçoT.calcV(_Geral.temperatura_critica), 3) & " kN"
                            If _Geral.opção4 Or _Geral.opção5 Then
                                Dim resMrd As Double = Math.Min(_Flexão.MRd(_Geral.temperatura_critica), _Flexão.MRd(20, True))
                                Dim Med As Double = 0
                                If _Geral.opção9_3 Then
                                    resMrd = _FlexãoEsfTrans.calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                    Med = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                    If resMrd > Med Then
                                        Me.lblMomSignal.Text = "<"
                                        Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                        Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Me.Label15.Text = "Resistance verified (" & _Geral.textoRes & ")"
                                        Me.lblMom1.ForeColor = Color.Black
                                        Me.lblMom2.ForeColor = Color.Black
                                        Me.lblMom3.ForeColor = Color.Black
                                        Me.lblMom4.ForeColor = Color.Black
                                        Me.lblMomfiEd.ForeColor = Color.Black
                                        Me.lblMomfiRd.ForeColor = Color.Black
                                        Me.lblMomSignal.ForeColor = Color.Black
                                    Else
                                        Me.lblMomSignal.Text = ">"
                                        Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                        Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Me.Label15.Text = "Resistance not verified (" & _Geral.textoRes & ")"
                                        Me.lblMom1.ForeColor = Color.Red
                                        Me.lblMom2.ForeColor = Color.Red
                                        Me.lblMom3.ForeColor = Color.Red
                                        Me.lblMom4.ForeColor = Color.Red
                                        Me.lblMomfiEd.ForeColor = Color.Red
                                        Me.lblMomfiRd.ForeColor = Color.Red
                                        Me.lblMomSignal.ForeColor = Color.Red
                                    End If
                                Else
                                    If resMrd = _Flexão.MRd(20, True) Then
                                        ' EncLat only changes the English wording to the LTB
                                        ' moment; the Portuguese text has no such split.
                                        If _Geral.EncLat Then
                                            Me.Label15.Text = "Design LTB moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm (according to EN 1993-1-1)"
                                        Else
                                            Me.Label15.Text = "Design moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm (according to EN 1993-1-1)"
                                        End If
                                    Else
                                        If _Geral.EncLat Then
                                            Me.Label15.Text = "Design LTB moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Else
                                            Me.Label15.Text = "Design moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        End If
                                    End If
                                End If
                            End If
                            ' Unlike the Portuguese counterpart, which uses Str, this line formats
                            ' qfi with FormatarNum to three decimals. For example, 12.5 gives
                            ' "Design load: 12.500 kN/m" under a period-decimal format.
                            If _Geral.opção4b Or _Geral.opção4c Then Me.Label15.Text = "Design load: " & _Geral.FormatarNum(_Geral.qfi, 3) & " kN/m"
                        Case _Geral.opção1 Or _Geral.opção2
                            If _Geral.opção1 Then Me.Label15.Text = "Design tension force resistance: " & _Geral.FormatarNum(_Tracção.calcNtrac(_Geral.A, _Geral.temperatura_critica, _Geral.fy20), 3) & " kN"
                            If _Geral.opção2 Then Me.Label15.Text = "Design buckling resistance: " & _Geral.FormatarNum(_Compressão.NmaxCompTemp(_Geral.temperatura_critica), 3) & " kN"
                        Case _Geral.opção3
                            Me.Label15.Text = "Design shear resistance: " & _Geral.FormatarNum(_EsforçoT.calcV(_Geral.temperatura_critica), 3) & " kN"
                        ' Same opçãoB exclusion as in the Portuguese block. An opção5 member with
                        ' opçãoB set skips the moment resistance text here.
                        Case (_Geral.opção4 Or _Geral.opção5) And Not _Geral.opçãoB
                            Dim resMrd As Double = Math.Min(_Flexão.MRd(_Geral.temperatura_critica), _Flexão.MRd(20, True))
                            Dim Med As Double = 0

                            If _Geral.opção9_3 Then
                                resMrd = _FlexãoEsfTrans.calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                Med = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                                If resMrd > Med Then
                                    Me.lblMomSignal.Text = "<"
                                    Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                    Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                    Me.Label15.Text = "Resistance verified (" & _Geral.textoRes & ")"
                                    Me.lblMom1.ForeColor = Color.Black
                                    Me.lblMom2.ForeColor = Color.Black
                                    Me.lblMom3.ForeColor = Color.Black
                                    Me.lblMom4.ForeColor = Color.Black
                                    Me.lblMomfiEd.ForeColor = Color.Black
                                    Me.lblMomfiRd.ForeColor = Color.Black
                                    Me.lblMomSignal.ForeColor = Color.Black
                                Else
                                    Me.lblMomSignal.Text = ">"
                                    Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                    Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                    Me.Label15.Text = "Resistance not verified (" & _Geral.textoRes & ")"
                                    Me.lblMom1.ForeColor = Color.Red
                                    Me.lblMom2.ForeColor = Color.Red
                                    Me.lblMom3.ForeColor = Color.Red
                                    Me.lblMom4.ForeColor = Color.Red
                                    Me.lblMomfiEd.ForeColor = Color.Red
                                    Me.lblMomfiRd.ForeColor = Color.Red
                                    Me.lblMomSignal.ForeColor = Color.Red
                                End If
                            Else
                                If resMrd = _Flexão.MRd(20, True) Then
                                    If _Geral.EncLat Then
                                        Me.Label15.Text = "Design LTB moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm (according to EN 1993-1-1)"
                                    Else
                                        Me.Label15.Text = "Design moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm (according to EN 1993-1-1)"
                                    End If
                                Else
                                    If _Geral.EncLat Then
                                        Me.Label15.Text = "Design LTB moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                    Else
                                        Me.Label15.Text = "Design moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                    End If
                                End If
                            End If
                        Case _Geral.opção4b Or _Geral.opção4c
                            Me.Label15.Text = "Design load resistance: " & _Geral.FormatarNum(_Geral.qfi, 3) & " kN/m"
                        Case _Geral.opção6 Or _Geral.opção10
                            If _Geral.temperatura_critica = 350 Then
                                Me.Label15.Text = ""
                            End If
                    End Select

                End If
                ' Runs after the Select above and overrides its Label15 text.
                If _Geral.opção9_1 = True Then
                    ' textoRes is appended as it stands, with no formatting. The Visible = True
                    ' below also overrides the hiding that the option test before this branch may
                    ' have applied.
                    If My.Settings.UserLanguagePreference = "pt" Then Me.Label15.Text = "É devida ao " & _Geral.textoRes
                    If My.Settings.UserLanguagePreference = "en" Then Me.Label15.Text = "It is due to the " & _Geral.textoRes
                    Me.Label15.Visible = True
                End If
                ' For opção9_2 and opção9_3 the text is copied from ResultadosMec.Label9 and
                ' replaces everything set earlier in this branch.
                If _Geral.opção9_2 Or _Geral.opção9_3 Then
                    ' ResultadosMec.Label9 is copied whatever language is selected, so its text
                    ' language depends on that form and not on this method.
                    Me.Label15.Text = ResultadosMec.Label9.Text
                End If
            Else
                ' Outside opção8 and calctempo, resistances are shown with one decimal for axial
                ' and shear and three for moment and load.
                If My.Settings.UserLanguagePreference = "pt" Then
                    Select Case True
                        ' In this branch resistances use one decimal for axial and shear values.
                        ' For example, a calcNtrac result of 245.678 prints as 245.7 kN.
                        Case _Geral.opção1
                            Me.Label15.Text = "Esforço axial resistente: " & _Geral.FormatarNum(_Tracção.calcNtrac(_Geral.A, _Geral.temperatura_critica, _Geral.fy20), 1) & " kN"
                        Case _Geral.opção2
                            Me.Label15.Text = "Esforço axial resistente: " & _Geral.FormatarNum(_Compressão.NmaxCompTemp(_Geral.temperatura_critica), 1) & " kN"
                        Case _Geral.opção3
                                Me.Label15.Text = "Esforço transverso resistente: " & _Geral.FormatarNum(_EsforçoT.calcV(_Geral.temperatura_critica), 1) & " kN"
                            ' No opçãoB exclusion applies here, unlike the opção8/calctempo
                            ' branch, so opção4 or opção5 always reaches the moment text in this
                            ' Select.
                            Case _Geral.opção4 Or _Geral.opção5
                                Dim resMrd As Double = Math.Min(_Flexão.MRd(_Geral.temperatura_critica), _Flexão.MRd(20, True))
                                Dim Med As Double = 0
                                If _Geral.opção9_3 Then
                                    resMrd = _FlexãoEsfTrans.calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                    Med = Val(calc_FlexãoEsfTransverso.TextBox3.Text)

                                    If resMrd > Med Then
                                        Me.lblMomSignal.Text = "<"
                                        Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                        Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Me.Label15.Text = "Resistência verificada (" & _Geral.textoRes & ")"
                                        Me.lblMom1.ForeColor = Color.Black
                                        Me.lblMom2.ForeColor = Color.Black
                                        Me.lblMom3.ForeColor = Color.Black
                                        Me.lblMom4.ForeColor = Color.Black
                                        Me.lblMomfiEd.ForeColor = Color.Black
                                        Me.lblMomfiRd.ForeColor = Color.Black
                                        Me.lblMomSignal.ForeColor = Color.Black

                                    Else
                                        Me.lblMomSignal.Text = ">"
                                        Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                        Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Me.Label15.Text = "Resistência não verificada (" & _Geral.textoRes & ")"
                                        Me.lblMom1.ForeColor = Color.Red
                                        Me.lblMom2.ForeColor = Color.Red
                                        Me.lblMom3.ForeColor = Color.Red
                                        Me.lblMom4.ForeColor = Color.Red
                                        Me.lblMomfiEd.ForeColor = Color.Red
                                        Me.lblMomfiRd.ForeColor = Color.Red
                                        Me.lblMomSignal.ForeColor = Color.Red

                                    End If
                                Else
                                    If resMrd = _Flexão.MRd(20, True) Then
                                        Me.Label15.Text = "Momento flector resistente: " & _Geral.FormatarNum(resMrd, 3) & " kNm (de acordo com a EN 1993-1-1)"
                                    Else
                                        Me.Label15.Text = "Momento flector resistente: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                    End If
                                End If
                            Case _Geral.opção4b
                                ' This case also writes _Geral.qfi, so displaying results changes
                                ' shared state. The box value is divided by 1000, so 15 becomes
                                ' 0.015.
                                _Geral.qfi = _FlexãoVC.calc_cargaVC(Val(calc_FlexãoVC.TextBox1.Text) / 1000)
                                Me.Label15.Text = "Carga resistente: " & _Geral.FormatarNum(_Geral.qfi, 3) & " kN/m"
                            Case _Geral.opção4c
                                ' Same side effect on _Geral.qfi as in opção4b, this time using
                                ' the calc_FlexãoVC_semtransverso input.
                                _Geral.qfi = _FlexãoVC_semtransverso.calc_cargaVC_semtransverso(Val(calc_FlexãoVC_semtransverso.TextBox1.Text) / 1000)
                                Me.Label15.Text = "Carga resistente: " & _Geral.FormatarNum(_Geral.qfi, 3) & " kN/m"
                        End Select
                End If


                If My.Settings.UserLanguagePreference = "en" Then
                    Select Case True
                        Case _Geral.opção1
                            Me.Label15.Text = "Design tension force resistance: " & _Geral.FormatarNum(_Tracção.calcNtrac(_Geral.A, _Geral.temperatura_critica, _Geral.fy20), 1) & " kN"
                        Case _Geral.opção2
                            Me.Label15.Text = "Design buckling resistance: " & _Geral.FormatarNum(_Compressão.NmaxCompTemp(_Geral.temperatura_critica), 1) & " kN"
                        Case _Geral.opção3
                                Me.Label15.Text = "Design shear resistance: " & _Geral.FormatarNum(_EsforçoT.calcV(_Geral.temperatura_critica), 1) & " kN"
                            Case _Geral.opção4 Or _Geral.opção5
                                Dim resMrd As Double = Math.Min(_Flexão.MRd(_Geral.temperatura_critica), _Flexão.MRd(20, True))
                                Dim Med As Double = 0
                                If _Geral.opção9_3 Then
                                    resMrd = _FlexãoEsfTrans.calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                                    Med = Val(calc_FlexãoEsfTransverso.TextBox3.Text)

                                    If resMrd > Med Then
                                        Me.lblMomSignal.Text = "<"
                                        Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                        Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Me.Label15.Text = "Resistance verified (" & _Geral.textoRes & ")"
                                        Me.lblMom1.ForeColor = Color.Black
                                        Me.lblMom2.ForeColor = Color.Black
                                        Me.lblMom3.ForeColor = Color.Black
                                        Me.lblMom4.ForeColor = Color.Black
                                        Me.lblMomfiEd.ForeColor = Color.Black
                                        Me.lblMomfiRd.ForeColor = Color.Black
                                        Me.lblMomSignal.ForeColor = Color.Black

                                    Else
                                        Me.lblMomSignal.Text = ">"
                                        Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                                        Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Me.Label15.Text = "Resistance not verified (" & _Geral.textoRes & ")"
                                        Me.lblMom1.ForeColor = Color.Red
                                        Me.lblMom2.ForeColor = Color.Red
                                        Me.lblMom3.ForeColor = Color.Red
                                        Me.lblMom4.ForeColor = Color.Red
                                        Me.lblMomfiEd.ForeColor = Color.Red
                                        Me.lblMomfiRd.ForeColor = Color.Red
                                        Me.lblMomSignal.ForeColor = Color.Red

                                    End If
                                Else
                                    If resMrd = _Flexão.MRd(20, True) Then
                                        If _Geral.EncLat Then
                                            Me.Label15.Text = "Design LTB moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm (according to EN 1993-1-1)"
                                        Else
                                            Me.Label15.Text = "Design moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm (according to EN 1993-1-1)"
                                        End If
                                    Else
                                        If _Geral.EncLat Then
                                            Me.Label15.Text = "Design LTB moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        Else
                                            Me.Label15.Text = "Design moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                                        End If
                                    End If
                                End If
                            ' Only one language block runs per call, so qfi is recomputed once per
                            ' pass. Every pass with opção4b set recomputes it again from the
                            ' current box text.
                            Case _Geral.opção4b
                                _Geral.qfi = _FlexãoVC.calc_cargaVC(Val(calc_FlexãoVC.TextBox1.Text) / 1000)
                                Me.Label15.Text = "Design load resistance: " & _Geral.FormatarNum(_Geral.qfi, 3) & " kN/m"
                            Case _Geral.opção4c
                                _Geral.qfi = _FlexãoVC_semtransverso.calc_cargaVC_semtransverso(Val(calc_FlexãoVC_semtransverso.TextBox1.Text) / 1000)
                                Me.Label15.Text = "Design load resistance: " & _Geral.FormatarNum(_Geral.qfi, 3) & " kN/m"
                        End Select
                End If
            End If


            ' This block runs last and overwrites Label15 and the lblMom labels set by the earlier
            ' branches whenever opção9_3 is set.
            If _Geral.opção9_3 Then
                ' resMrd and Med start at 0 so that each language block works from its own fresh
                ' values rather than those of the earlier branches.
                If My.Settings.UserLanguagePreference = "pt" Then
                    Dim resMrd As Double = 0
                    Dim Med As Double = 0
                    If _Geral.opção9_3 Or _Geral.opção9_2 Then
                        ' Val reads only a period as the decimal separator and stops at the first
                        ' character it cannot parse. For example, "12,5" gives 12 and "12.5 kN"
                        ' gives 12.5.
                        resMrd = _FlexãoEsfTrans.calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                        Med = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                        If resMrd > Med Then
                            Me.lblMomSignal.Text = "<"
                            Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                            Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                            ' Because this block runs last, the user sees this sentence form, with
                            ' textoRes unbracketed and a trailing period, instead of the bracketed
                            ' "Resistência verificada (...)" text set earlier.
                            Me.Label15.Text = "Verifica a resistência " & _Geral.textoRes & "."
                            Me.lblMom1.ForeColor = Color.Black
                            Me.lblMom2.ForeColor = Color.Black
                            Me.lblMom3.ForeColor = Color.Black
                            Me.lblMom4.ForeColor = Color.Black
                            Me.lblMomfiEd.ForeColor = Color.Black
                            Me.lblMomfiRd.ForeColor = Color.Black
                            Me.lblMomSignal.ForeColor = Color.Black

                        Else
                            Me.lblMomSignal.Text = ">"
                            Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                            Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                            Me.Label15.Text = "Não verifica a resistência " & _Geral.textoRes & "."
                            Me.lblMom1.ForeColor = Color.Red
                            Me.lblMom2.ForeColor = Color.Red
                            Me.lblMom3.ForeColor = Color.Red
                            Me.lblMom4.ForeColor = Color.Red
                            Me.lblMomfiEd.ForeColor = Color.Red
                            Me.lblMomfiRd.ForeColor = Color.Red
                            Me.lblMomSignal.ForeColor = Color.Red
                        End If
                    Else
                        If resMrd = _Flexão.MRd(20, True) Then
                            Me.Label15.Text = "Momento flector resistente: " & _Geral.FormatarNum(resMrd, 3) & " kNm (de acordo com a EN 1993-1-1)"
                        Else
                            Me.Label15.Text = "Momento flector resistente: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                        End If
                    End If

                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Dim resMrd As Double = 0
                    Dim Med As Double = 0
                    If _Geral.opção9_3 Or _Geral.opção9_2 Then
                        resMrd = _FlexãoEsfTrans.calcMrd_EsfTrans(Val(calc_FlexãoEsfTransverso.TextBox2.Text))
                        Med = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
                        If resMrd > Med Then
                            Me.lblMomSignal.Text = "<"
                            Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                            Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                            ' The English verified text follows the same rule: resMrd must be
                            ' strictly above Med. For example, 80 against 79.999 passes, and 80
                            ' against 80 falls to the red branch.
                            Me.Label15.Text = "Resistance verified " & _Geral.textoRes & "."
                            Me.lblMom1.ForeColor = Color.Black
                            Me.lblMom2.ForeColor = Color.Black
                            Me.lblMom3.ForeColor = Color.Black
                            Me.lblMom4.ForeColor = Color.Black
                            Me.lblMomfiEd.ForeColor = Color.Black
                            Me.lblMomfiRd.ForeColor = Color.Black
                            Me.lblMomSignal.ForeColor = Color.Black

                        Else
                            Me.lblMomSignal.Text = ">"
                            Me.lblMomfiEd.Text = _Geral.FormatarNum(Med, 3) & " kNm"
                            Me.lblMomfiRd.Text = _Geral.FormatarNum(resMrd, 3) & " kNm"
                            Me.Label15.Text = "Resistance not verified " & _Geral.textoRes & "."
                            Me.lblMom1.ForeColor = Color.Red
                            Me.lblMom2.ForeColor = Color.Red
                            Me.lblMom3.ForeColor = Color.Red
                            Me.lblMom4.ForeColor = Color.Red
                            Me.lblMomfiEd.ForeColor = Color.Red
                            Me.lblMomfiRd.ForeColor = Color.Red
                            Me.lblMomSignal.ForeColor = Color.Red
                        End If
                    Else
                        If resMrd = _Flexão.MRd(20, True) Then
                            If _Geral.EncLat Then
                                Me.Label15.Text = "Design LTB moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm (according to EN 1993-1-1)"
                            Else
                                Me.Label15.Text = "Design moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm (according to EN 1993-1-1)"
                            End If
                        Else
                            If _Geral.EncLat Then
                                Me.Label15.Text = "Design LTB moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                            Else
                                Me.Label15.Text = "Design moment resistance: " & _Geral.FormatarNum(resMrd, 3) & " kNm"
                            End If
                        End If
                    End If
                End If
            End If
            ' Label40 is hidden on every pass and shown again only for shear (opção3) on the
            ' section types that pass the test below.
            Me.Label40.Visible = False
            If _Geral.opção3 Then
                ' The compared name follows the language. With the preference "en", a member
                ' stored as "Outro" would not match "Other" and so is not excluded.
                Dim Outro = "Outro"
                If My.Settings.UserLanguagePreference = "en" Then Outro = "Other"
                ' The section-factor note applies to shear on open sections. CHS, SHS and RHS are
                ' excluded, and so is "Outro"/"Other" when DefPerfil RadioButton2 or RadioButton3
                ' is checked. The compared name depends on the language.
                If Not (_Geral.perfil = "CHS" Or _Geral.perfil = "SHS" Or _Geral.perfil = "RHS" Or (_Geral.perfil = Outro And (DefPerfil.RadioButton3.Checked = True Or DefPerfil.RadioButton2.Checked = True))) Then
                    ' When RadioButton1 is not checked, Label40 is still made visible further down
                    ' but keeps the text it had from an earlier pass.
                    If cExposiçãoIH.RadioButton1.Checked Then
                        ' This radio on calc_EsforçoTransverso chooses between the web and flange
                        ' wording. Both texts are put in brackets.
                        If calc_EsforçoTransverso.RadioButton1.Checked Then
                            If My.Settings.UserLanguagePreference = "pt" Then Me.Label40.Text = "(factor de massividade da alma)"
                            If My.Settings.UserLanguagePreference = "en" Then Me.Label40.Text = "(web section factor)"
                        Else
                            If My.Settings.UserLanguagePreference = "pt" Then Me.Label40.Text = "(factor de massividade dos banzos)"
                            If My.Settings.UserLanguagePreference = "en" Then Me.Label40.Text = "(flanges section factor)"
                        End If
                    End If
                    Me.Label40.Visible = True
                End If
            End If
            ' dy1 is 20 when the selected fire's ceiling time is non-zero and stays 0 otherwise,
            ' the same 20 px step that separates the two GroupBox4 heights below.
            Dim dy1 As Integer = 0
            If _FogoLocalizado.fl_Lf_H_t(_FogoLocalizado.fl_CurSeparated) <> 0 Then
                dy1 = 20
            End If
            ' A protected layout is used only when protection is on and a non-zero thickness was
            ' found; a zero thickness is shown as unprotected.
            If _Geral.protecção = True And Not _Geral.esp_prot = 0 Then
                ' Label10 was reset from _Geral.secção at the top of this method, so exactly one
                ' suffix is present after each pass.
                If My.Settings.UserLanguagePreference = "pt" Then Me.Label10.Text = Me.Label10.Text & " (protegido)"
                If My.Settings.UserLanguagePreference = "en" Then Me.Label10.Text = Me.Label10.Text & " (protected)"
                ' Label2 is switched between "p" and "m" by the same protection test as the
                ' Label10 suffix. The two stay in step.
                Me.Label2.Text = "p"
                Me.GroupBox1.Size = New System.Drawing.Size(496, 62)
                Me.GroupBox4.Location = New Point(36, 111)
                ' GroupBox4 is 68 high with a single fire that does not reach the ceiling.
                ' Otherwise it is 88, leaving 20 px for the Label44 line, and GroupBox2 and
                ' GroupBox3 move down by the same 20.
                If _FogoLocalizado.fl_Lf_H_t(_FogoLocalizado.fl_CurSeparated) = 0 And _FogoLocalizado.fl_NumSeparated = 1 Then
                    ' Worked spacing: GroupBox4 at y 111 with height 68 ends at 179, leaving 14 px
                    ' before GroupBox2 at 193. With height 88 it ends at 199, and GroupBox2 at 213
                    ' keeps the same 14 px gap.
                    Me.GroupBox2.Location = New Point(36, 193)
                    Me.GroupBox3.Location = New Point(36, 295)
                    Me.GroupBox4.Size = New Point(496, 68)
                Else
                    Me.GroupBox2.Location = New Point(36, 213)
                    Me.GroupBox3.Location = New Point(36, 315)
                    Me.GroupBox4.Size = New Point(496, 88)
                End If

                ' These labels are hidden for protected members.
                Me.Label6.Visible = False
                Me.Label8.Visible = False
                Me.Label18.Visible = False
                Me.Label19.Visible = False
                Me.Label20.Visible = False
                Me.Label21.Visible = False
                Me.Label22.Visible = False
                Me.Label28.Visible = False
            Else
                If My.Settings.UserLanguagePreference = "pt" Then Me.Label10.Text = Me.Label10.Text & " (não protegido)"
                If My.Settings.UserLanguagePreference = "en" Then Me.Label10.Text = Me.Label10.Text & " (unprotected)"
                Me.Label2.Text = "m"
                ' Without defMassividade, GroupBox1 is 86 high instead of 62 to fit the labels
                ' shown below, and the boxes under it shift down.
                If Not _Geral.defMassividade Then
                    Me.GroupBox1.Size = New System.Drawing.Size(496, 86)
                    Me.GroupBox4.Location = New Point(36, 127)
                    ' The short layout needs fl_NumSeparated = 1. With several fires GroupBox4
                    ' stays at 88 even when the selected fire stays below the ceiling, so the
                    ' Label44 note fits. Switching fires with the Chama buttons therefore never
                    ' calls for a resize.
                    If _FogoLocalizado.fl_Lf_H_t(_FogoLocalizado.fl_CurSeparated) = 0 And _FogoLocalizado.fl_NumSeparated = 1 Then
                        Me.GroupBox2.Location = New Point(36, 201)
                        Me.GroupBox3.Location = New Point(36, 295)
                        Me.GroupBox4.Size = New Point(496, 68)
                    Else
                        Me.GroupBox2.Location = New Point(36, 221)
                        Me.GroupBox3.Location = New Point(36, 315)
                        Me.GroupBox4.Size = New Point(496, 88)
                    End If
                Else
                    Me.GroupBox1.Size = New System.Drawing.Size(496, 62)

                    Me.GroupBox4.Location = New Point(36, 111)
                    If _FogoLocalizado.fl_Lf_H_t(_FogoLocalizado.fl_CurSeparated) = 0 And _FogoLocalizado.fl_NumSeparated = 1 Then
                        Me.GroupBox2.Location = New Point(36, 193)
                        Me.GroupBox3.Location = New Point(36, 295)
                        Me.GroupBox4.Size = New Point(496, 68)
                    Else
                        Me.GroupBox2.Location = New Point(36, 213)
                        Me.GroupBox3.Location = New Point(36, 315)
                        Me.GroupBox4.Size = New Point(496, 88)
                    End If
                End If

                ' All eight labels follow one flag: defMassividade True hides them, and False
                ' shows them in the taller GroupBox1 chosen above.
                Me.Label6.Visible = Not _Geral.defMassividade
                Me.Label8.Visible = Not _Geral.defMassividade
                Me.Label18.Visible = Not _Geral.defMassividade
                Me.Label19.Visible = Not _Geral.defMassividade
                Me.Label20.Visible = Not _Geral.defMassividade
                Me.Label21.Visible = Not _Geral.defMassividade
                Me.Label22.Visible = Not _Geral.defMassividade
                Me.Label28.Visible = Not _Geral.defMassividade
            End If

            ' The progress form is closed only after all labels are filled.
            If pbResultados.Visible Then pbResultados.Close()
        End If

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        ' The form is hidden while About is modal and shown again afterwards.
        Me.Hide()
        ' ShowDialog blocks until About closes, so Show and Focus below run only after the user
        ' dismisses it.
        About.ShowDialog()

        Me.Show()
        Me.Focus()

    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click

        ' The report is built while this form is hidden and the form is brought back when it
        ' returns.
        Call _Geral.HideWindow(Me)
        ' relatorio1 returns before the next line runs, so this form reappears only after report
        ' generation finishes.
        Call _Relatório.relatorio1()
        Me.Show()
        Me.BringToFront()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Leaving goes through _Geral.sair, not Close, because FormClosing cancels every close.
        _Geral.sair()

    End Sub

    ''' <summary>
    ''' Closing is cancelled as cancelarFecho says, so DefInstance keeps the same object. Only a
    ''' user close triggers _Geral.sair.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' UserClosing always takes the first branch, whatever cancelarFecho returned. Other close
        ' reasons reshow the form only when cancelled, and an uncancelled close that does not come
        ' from the user goes ahead without calling _Geral.sair.
        e.Cancel = cancelarFecho(e)
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            Me.Show()
            Me.Focus()
            _Geral.sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opens the chart form; the chart's Label2 was filled by Actualizar.
    ''' </summary>
    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Click

        ' This form is hidden through HideWindow before the chart is shown, so the two forms are
        ' not on screen together.
        Call _Geral.HideWindow(Me)
        Gráfico.Show()
        Gráfico.BringToFront()

    End Sub

    ''' <summary>
    ''' Clears the computed result and peak temperatures before going back to the curve form, so
    ''' stale values are not shown after a new run. Only the field that was the output of the
    ''' current mode is cleared.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click

        ' Only the field that the active mode computes is cleared. With both flags set, both
        ' fields are cleared.
        If _Geral.calctempo Then _Geral.tempo_critico = 0
        If _Geral.calctemp Then _Geral.temperatura_critica = 0
        ' Resetting notTmax stops the next Actualizar from matching the notTmax case on a stale
        ' flag. Zeroing TmaxAço and TmaxComp makes Label12 and Label13 show 0.0 until new values
        ' arrive.
        _Curvas.notTmax = False
        _Curvas.TmaxAço = 0
        _Curvas.TmaxComp = 0
        Me.Hide()

        Curvas.Show()
        Curvas.BringToFront()

    End Sub

    ''' <summary>
    ''' Restart asks for confirmation first. Only No aborts; any other dialog result goes on to
    ''' reset everything.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        ' mensagem and titulo are stored in _Geral rather than in locals, so they stay set after
        ' this dialog closes. A preference other than "pt" or "en" leaves their earlier values in
        ' place.
        If My.Settings.UserLanguagePreference = "pt" Then
            _Geral.mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            _Geral.titulo = "Aviso"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            _Geral.mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            _Geral.titulo = "Warning"
        End If

        Dialog4.Label1.Text = _Geral.mensagem
        Dialog4.Text = _Geral.titulo
        ' Dialog4 is a shared form whose Label1 and title are set just before ShowDialog, so the
        ' text shown is always the one prepared here.
        Dim result As System.Windows.Forms.DialogResult = Dialog4.ShowDialog()

        ' Closing the dialog with its title-bar button returns DialogResult.Cancel, which is not
        ' No, so the reset still goes ahead in that case.
        If result = Windows.Forms.DialogResult.No Then Exit Sub

        ' reiniciarTUDO runs before the start menu is shown and this form hidden.
        Call _Geral.reiniciarTUDO()


        ' MenuInicial is shown and brought forward before this form hides, so a window stays on
        ' screen throughout the switch.
        MenuInicial.Show()
        MenuInicial.BringToFront()
        Me.Hide()

    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the button being cleared and the one being set, so one user
    ''' selection refreshes the flame block twice.
    ''' </summary>
    Private Sub Chama_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chama4.CheckedChanged, Chama3.CheckedChanged, Chama2.CheckedChanged, Chama6.CheckedChanged, Chama1.CheckedChanged, Chama5.CheckedChanged, Chama7.CheckedChanged
        ' sender is ignored. The refresh reads all seven buttons, so clearing one button and
        ' setting another give the same final labels.
        Me.ActualizarChamaApenas()
    End Sub

    ''' <summary>
    ''' Lays out the form once on load; Activated then refreshes it each time the form gains focus.
    ''' </summary>
    Private Sub resFogoLocalizado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On first display Load runs before Activated, so Actualizar runs here and again in the
        ' Activated handler. A form rebuilt by DefInstance after disposal loads again.
        Me.Actualizar()
    End Sub
End Class
