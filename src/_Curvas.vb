''' <summary>
''' Simulates steel and fire temperatures second by second and stores the curves for plotting. Each
''' calculation reads the section geometry and dialog options through module-level state. It derives
''' the exposed perimeter and the section factor (calc_supexp, calc_ksh), then steps an explicit 1 s
''' update of the steel temperature against a gas curve (tetagaz) or a localised-fire flux
''' (fl_densfluxo). The results go to x_tempo, y_aço, y_curva and the peaks TmaxAço and TmaxComp.
''' The temperatura* functions run to a given time and return a temperature, while the tempo*
''' functions run until a limit temperature is passed and return seconds. calc_revestimento rewrites
''' the shared protection properties that fiprot and the step formulas read, and the graph functions
''' only read arrays an earlier calculation filled.
''' </summary>
Module _Curvas
    ''' <summary>
    ''' Time in minutes of each recorded point. Every calculation ReDims these three arrays to
    ''' indices 0..21601, so one point per 1 s step fits 21600 s (360 minutes) plus the start. It
    ''' then trims them with ReDim Preserve to the last index it wrote, so index i holds the state
    ''' at i seconds.
    ''' </summary>
    Public x_tempo(21601) As Double
    ''' <summary>
    ''' Steel temperature per point, parallel to x_tempo. The stepping loops write it before that
    ''' step's update, so each entry is the temperature at the start of that second.
    ''' </summary>
    Public y_aço(21601) As Double
    ''' <summary>
    ''' Gas or reference temperature per point, parallel to x_tempo. It holds the tetagaz curve for
    ''' compartment fires, or in the fl_ functions a second temperature stepped with fl_densfluxo.
    ''' </summary>
    Public y_curva(21601) As Double

    ''' <summary>
    ''' Set by the time searches when the loop ends without the steel passing the limit, through the
    ''' time cap, cooling or the end of the fire curve. tempoprot and fl_tempoprot read it after
    ''' calling temposprot or fl_temposprot to decide that the unprotected time is returned.
    ''' </summary>
    Public notTmax As Boolean

    ''' <summary>
    ''' Highest recorded steel and gas temperatures of the last run. Each run resets them before
    ''' stepping: to 0, except temperaturaprot, which starts TmaxAço at 20.
    ''' </summary>
    Public TmaxAço As Double
    Public TmaxComp As Double

    ''' <summary>
    ''' Times in minutes (x_tempo values) at which TmaxComp and TmaxAço were first reached. The
    ''' comparisons are strict, so a later equal value does not move them.
    ''' </summary>
    Public tempoMaxComp As Double
    Public tempoMaxAço As Double

    ''' <summary>
    ''' Returns the unprotected steel temperature after timemax seconds of the selected fire curve.
    ''' Each 1 s step adds ksh_mass / (c_a · 7850) · flux, with the flux from densfluxo and c_a from
    ''' calorespecif, both at the current steel temperature. The loop stops early when tetagaz
    ''' returns 0. On a full run the final index equals timemax, so timemax must not exceed 21601.
    ''' </summary>
    Function temperaturasprot(ByVal timemax As Double) As Double

        Dim ksh As Double, m As Double, tetag As Double, Tsprot As Double, ca As Double, fiprt As Double, i As Long
        Dim deltat As Double
        Dim strOutro As String

        ' The step is 1 s, which is why an array index equals the time in seconds.
        deltat = 1
        i = 0
        TmaxAço = 0
        TmaxComp = 0

        ' calc_supexp must run first, because massividade below is perimeter over area and
        ' calc_ksh reads massividade.
        supexp = calc_supexp()

        'Define massividade
        If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
            ' A typed section factor is used only when combo entry 13 is selected and
            ' defMassividade is set. Otherwise the factor is the perimeter over A/10000: a
            ' perimeter of 1.2 with A = 100 gives 120.
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If
        ' The section factor is floored at 10, so a computed 4 is used as 10.
        If massividade < 10 Then massividade = 10

        ' The factor passed to calc_ksh is 0.9, or 1 when Curvas.Option6 or Option5 is checked
        ' (the localised and user-defined branches of tetagaz).
        m = 0.9
        If Curvas.Option6.Checked Or Curvas.Option5.Checked Then
            m = 1
        End If

        ' ksh uses the massividade set above. If the block below replaces massividade, ksh keeps
        ' its earlier value and only ksh_mass is rebuilt with the new factor.
        ksh = calc_ksh(m)

        ksh_mass = ksh * massividade

        ' For open profiles under opção3, exposure RadioButton1 replaces massividade with two over
        ' the web or flange thickness in metres: tw = 8 gives 2 / 0.008 = 250. CHS, SHS, RHS, and
        ' the 'Other' profile with RadioButton2 or RadioButton3, are left unchanged.
        If opção3 Then
            ' strOutro holds the 'Other' profile name in the current UI language, and only that
            ' spelling is compared below.
            strOutro = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                strOutro = "Other"
            End If
            If Not (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = strOutro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) Then
                If (cExposiçãoIH.RadioButton1.Checked) Then
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        'Apf
                        'AP_EC3
                        massividade = 2 / (tw / 1000)
                    Else
                        'AP_EC3
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                    ksh_mass = ksh * massividade
                End If
            End If
        End If

        ' Steel starts at 20, which is also what tetaiso and tetafogohid return at time 0.
        Tsprot = 20

        pbResultados.ProgressBar1.Minimum = 0
        ' The progress bar counts seconds up to timemax.
        pbResultados.ProgressBar1.Maximum = timemax
        pbResultados.ProgressBar1.Value = 0
        pbResultados.Show()
        pbResultados.BringToFront()

        ' ReDim without Preserve zeroes the arrays, so points from a previous run do not remain in
        ' this one.
        ReDim x_tempo(21601)
        ReDim y_aço(21601)
        ReDim y_curva(21601)

        ' Each pass records the state at second i and then advances the steel one explicit step
        ' from its start-of-step value. tetagaz is evaluated up to three times per pass at the
        ' same time i.
        For i = 0 To timemax - 1 Step deltat

            x_tempo(i) = i / 60
            y_aço(i) = Tsprot
            y_curva(i) = tetagaz(i)

            If y_curva(i) > TmaxComp Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If
            If y_aço(i) > TmaxAço Then
                TmaxAço = y_aço(i)
                tempoMaxAço = x_tempo(i)
            End If

            pbResultados.ProgressBar1.Value = i

            tetag = tetagaz(i)
            ' densfluxo is convection with alfaconv plus a fourth-power radiative term. It is 0
            ' when gas and steel are equal, for example both at 20.
            fiprt = densfluxo(alfaconv, tetag, Tsprot)
            ca = calorespecif(Tsprot)


            ' Worked step: with ksh_mass 100, c_a 440 and a flux of 20000, the rise is 100 / (440
            ' · 7850) · 20000 ≈ 0.58 degrees in the 1 s step.
            Tsprot = Tsprot + ksh_mass / (ca * 7850) * fiprt * deltat

            ' A zero gas temperature is the end-of-curve result of tetauserdef, or of tetagaz when
            ' no fire option is checked. Tsprot has already been advanced past the point recorded
            ' at i.
            If tetagaz(i) = 0 Then
                Exit For
            End If
        Next

        ' After Exit For, i is the exit index; after a full loop it is timemax. The arrays are cut
        ' to that index and the final point is written there, replacing the point recorded at the
        ' same index on an early exit.
        ReDim Preserve x_tempo(i)
        ReDim Preserve y_aço(i)
        ReDim Preserve y_curva(i)

        x_tempo(i) = i / 60
        y_aço(i) = Tsprot
        y_curva(i) = tetagaz(i)

        If y_curva(i) > TmaxComp Then
            TmaxComp = y_curva(i)
            tempoMaxComp = x_tempo(i)
        End If
        If y_aço(i) > TmaxAço Then
            TmaxAço = y_aço(i)
            tempoMaxAço = x_tempo(i)
        End If

        pbResultados.Close()

        ' If the recorded peak reached 1200, the peak is returned instead of the final value.
        If (TmaxAço >= 1200) Then Tsprot = TmaxAço

        Return Tsprot
    End Function

    ''' <summary>
    ''' Localised-fire counterpart of temperaturasprot, with the flux taken from fl_densfluxo at
    ''' time t instead of a gas curve. Two temperatures advance together. tetaaco uses 10000 where
    ''' the steel uses ksh_mass and is plotted as y_curva. The steel, held in the function's return
    ''' variable and mirrored in tsp, uses ksh_mass. The loop always runs until t passes timemax,
    ''' with no early stop.
    ''' </summary>
    Function fl_temperaturasprot(ByVal timemax As Double) As Double

        Dim ksh As Double, tsp As Double, i As Long, tetaaco As Double, denflx As Double, ca As Double
        Dim deltat As Double
        Dim strOutro As String
        Dim tetaaco_prev As Double

        Dim t As Double = 0

        deltat = 1
        tsp = 20
        i = 0
        TmaxAço = 0
        TmaxComp = 0

        supexp = calc_supexp()

        If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If

        If massividade < 10 Then massividade = 10

        ' ksh uses the factor 1 here, instead of the 0.9 or 1 choice made in temperaturasprot.
        ksh = calc_ksh(1)

        ksh_mass = ksh * massividade

        If opção3 Then
            strOutro = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                strOutro = "Other"
            End If
            If Not (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = strOutro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) Then
                If (cExposiçãoIH.RadioButton1.Checked) Then
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        'Apf
                        'AP_EC3
                        massividade = 2 / (tw / 1000)
                    Else
                        'AP_EC3
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                    ksh_mass = ksh * massividade
                End If
            End If
        End If

        ' The function's return variable carries the steel temperature through the loop, and tsp
        ' copies it after each step.
        fl_temperaturasprot = 20
        tetaaco_prev = 20
        tetaaco = 20
        ' t counts from 1, so the point for second t - 1 is stored at index t - 1.
        t = deltat

        ReDim x_tempo(21601)
        ReDim y_aço(21601)
        ReDim y_curva(21601)

        pbResultados.ProgressBar1.Minimum = 0
        pbResultados.ProgressBar1.Maximum = timemax
        pbResultados.ProgressBar1.Value = 0
        pbResultados.Show()
        pbResultados.BringToFront()

        While t <= timemax

            ' c_a is taken at the steel temperature before this step.
            ca = calorespecif(tsp)
            ' tetaaco_prev keeps the pre-update reference temperature, which is what y_curva
            ' records for this point.
            tetaaco_prev = tetaaco

            ' fl_densfluxo updates the fl_ arrays and may show its dialog, and it runs twice per
            ' step: first for the reference temperature, then for the steel. The first result
            ' feeds only tetaaco and is then overwritten.
            denflx = fl_densfluxo(tetaaco, t)
            tetaaco = tetaaco + 10000 / (calorespecif(tetaaco) * 7850) * denflx * deltat

            denflx = fl_densfluxo(fl_temperaturasprot, t)

            x_tempo(i) = (t - deltat) / 60
            y_aço(i) = tsp
            y_curva(i) = tetaaco_prev

            If y_curva(i) > TmaxComp Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If
            If y_aço(i) > TmaxAço Then
                TmaxAço = y_aço(i)
                tempoMaxAço = x_tempo(i)
            End If

            i = i + 1

            pbResultados.ProgressBar1.Value = t

            ' Explicit steel step with ksh_mass. For example, ksh_mass 100, c_a 440 and a flux of
            ' 50000 give about 1.45 degrees in one second.
            fl_temperaturasprot = fl_temperaturasprot + ksh_mass / (ca * 7850) * denflx * deltat
            tsp = fl_temperaturasprot
            t = t + deltat

        End While

        ' i equals the number of steps taken, so the final point goes one past the last recorded
        ' index. Its time is the last second stepped and its y_aço is the steel after the final
        ' step.
        ReDim Preserve x_tempo(i)
        ReDim Preserve y_aço(i)
        ReDim Preserve y_curva(i)

        x_tempo(i) = (t - deltat) / 60
        y_aço(i) = tsp
        y_curva(i) = tetaaco_prev

        If y_curva(i) > TmaxComp Then
            TmaxComp = y_curva(i)
            tempoMaxComp = x_tempo(i)
        End If
        If y_aço(i) > TmaxAço Then
            TmaxAço = y_aço(i)
            tempoMaxAço = x_tempo(i)
        End If

        pbResultados.Close()

        ' The same 1200 rule as temperaturasprot applies.
        If (TmaxAço >= 1200) Then fl_temperaturasprot = TmaxAço

    End Function

    ''' <summary>
    ''' Returns the temperature of protected steel after timemax seconds of the selected gas curve.
    ''' The step reads densprot, condtprot, caloreprot and teorHumidade from module state. These may
    ''' first be interpolated from revTemp at 100 and are then refreshed every step through
    ''' calc_revestimento. Optionally the steel is held for a delay once it reaches 100. The loop
    ''' stops early when the gas curve returns 0.
    ''' </summary>
    Function temperaturaprot(ByVal timemax As Double) As Double


        Dim d As Double
        Dim tsp As Double, i As Long, tetaaco As Double, teta0 As Double
        Dim k As Short
        Dim strOutro As String

        Dim carac As Double
        Dim calce As Boolean

        Dim ax As Double
        Dim t As Double


        d = 1
        i = 0
        ' TmaxAço starts at 20 here, and the floor in the loop keeps recorded steel temperatures
        ' at 20 or more.
        TmaxAço = 20
        TmaxComp = 0


        supexp = calc_supexp()

        If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If

        If massividade < 10 Then massividade = 10

        If opção3 Then
            strOutro = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                strOutro = "Other"
            End If
            If Not (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = strOutro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) Then
                ' Unlike the unprotected functions, the web or flange factor is skipped when
                ' cExposiçãoIH.Option5 is checked. ksh is not used in the protected-steel step.
                If Not cExposiçãoIH.Option5.Checked And cExposiçãoIH.RadioButton1.Checked Then
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        'Apf
                        'AP_EC3
                        massividade = 2 / (tw / 1000)
                    Else
                        'AP_EC3
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                End If
            End If
        End If

        tsp = 20
        temperaturaprot = 20
        t = d

        pbResultados.ProgressBar1.Minimum = 0
        pbResultados.ProgressBar1.Maximum = timemax
        pbResultados.ProgressBar1.Value = 0
        pbResultados.Show()
        pbResultados.BringToFront()

        If revInterpol Then
            ' Finds the first column whose row-0 temperature exceeds 100. A column at exactly 100
            ' is then the lower end of the interpolation pair.
            For k = 0 To revTemp.GetLength(1) - 1
                If revTemp(0, k) > 100 Then Exit For
            Next k
            If Not k = 0 Then
                Try
                    ' Linear interpolation at 100 from columns k - 1 and k. With temperatures 50
                    ' and 150 and values 10 and 30, the result is 30 - 20 · 50/100 = 20. If no
                    ' column exceeds 100, k ends one past the last column and the indexing throws.
                    ' The catch then sets mensagem and leaves with the function value already at
                    ' 20.
                    densprot = revTemp(1, k) - ((revTemp(1, k) - revTemp(1, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    condtprot = revTemp(2, k) - ((revTemp(2, k) - revTemp(2, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    caloreprot = revTemp(3, k) - ((revTemp(3, k) - revTemp(3, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    teorHumidade = revTemp(4, k) - ((revTemp(4, k) - revTemp(4, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                Catch ex As Exception
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The thermal properties of the protection material are not defined for " & FormatarNum(100, 1) & "ºC! Cannot continue."
                    End If
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "As propriedades do térmicas do material de protecção não estão definidas para a temperatura " & FormatarNum(100, 1) & "ºC! Não é possível continuar."
                    End If
                    Exit Function
                End Try
            Else
                ' When the first column is already above 100, its values are used as they are.
                densprot = revTemp(1, 0)
                condtprot = revTemp(2, 0)
                caloreprot = revTemp(3, 0)
                teorHumidade = revTemp(4, 0)
            End If
        End If

        ' ax and tv are fixed from the properties held at this point. Later calc_revestimento
        ' calls change densprot and the others but not the delay.
        ax = (teorHumidade * densprot) / (5 * condtprot)

        ' tv is the delay in seconds, ax · esp_prot² · 60. For example, teorHumidade 5, densprot
        ' 800, condtprot 0.1 and esp_prot 0.02 give ax = 4000 / 0.5 = 8000 and tv = 8000 · 0.0004
        ' · 60 = 192.
        tv = ax * (esp_prot ^ 2) * 60

        calce = False

        'Condição para avançar no tempo
        tetaaco = tetagaz(t)
        ' tetaaco holds the gas temperature at the end of the step and teta0 at its start. Both
        ' move forward one second per pass.
        teta0 = tetagaz(t - d)

        ReDim x_tempo(21601)
        ReDim y_aço(21601)
        ReDim y_curva(21601)

        While t <= timemax
            ' While the delay applies, the steel is held with no increment and tv counts down one
            ' second per step. A 192 s delay holds the steel for 192 steps once it reaches 100.
            If tsp >= 100 And tv > 0 And calcTempoAtraso Then
                carac = 0
                tv = tv - d
            Else
                ' The protected-steel increment has two terms. The first is condtprot / esp_prot
                ' over c_a · 7850, times massividade and 1 / (1 + fiprot/3), times the gas-steel
                ' difference. From it, (e^(fiprot/10) - 1) times the gas rise over the step is
                ' subtracted. When the gas heats fast, the second term can exceed the first and
                ' make the increment negative.
                carac = (condtprot / esp_prot) / (calorespecif(tsp) * 7850) * massividade * (1 / (1 + ((fiprot(densprot, esp_prot, tsp)) / 3))) * (tetaaco - tsp) * d - (Math.Exp((fiprot(densprot, esp_prot, tsp) / 10)) - 1) * (tetaaco - teta0)

                ' Negative increments are clamped to 0 only until the first non-negative one. Once
                ' calce is set, falling steel temperatures are kept, so cooling after the fire
                ' peak still shows.
                If carac < 0 And Not calce Then
                    carac = 0
                Else
                    If Not calce Then calce = True
                End If
            End If

            ' Writing past index 21601 throws and ends the loop. The ReDim Preserve after the loop
            ' then enlarges the arrays by one for the final point.
            Try
                x_tempo(i) = (t - d) / 60
            Catch ex As Exception
                Exit While
            End Try
            y_aço(i) = tsp
            y_curva(i) = teta0

            If y_curva(i) > TmaxComp Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If
            If y_aço(i) > TmaxAço Then
                TmaxAço = y_aço(i)
                tempoMaxAço = x_tempo(i)
            End If

            i = i + 1

            pbResultados.ProgressBar1.Value = t


            temperaturaprot = temperaturaprot + carac  ' DELTA AQUI
            ' Steel is floored at 20. The 20 written to y_aço at the already advanced index is
            ' overwritten by the next recorded point or by the final point.
            If temperaturaprot < 20 Then
                temperaturaprot = 20
                y_aço(i) = 20
            End If

            tsp = temperaturaprot

            t = t + d

            teta0 = tetaaco

            tetaaco = tetagaz(t)

            ' A zero gas temperature ends the run. timemax is ByVal, so setting it to t affects
            ' only this call.
            If tetaaco = 0 Then
                timemax = t
                Exit While
            End If

            ' Protection properties are re-read at the mean of the new steel and gas temperatures
            ' and take effect in the next increment.
            If revInterpol Then calc_revestimento((tsp + tetaaco) / 2)

        End While


        ReDim Preserve x_tempo(i)
        ReDim Preserve y_aço(i)
        ReDim Preserve y_curva(i)

        x_tempo(i) = (t - d) / 60
        y_aço(i) = tsp
        y_curva(i) = teta0

        If y_curva(i) > TmaxComp Then
            TmaxComp = y_curva(i)
            tempoMaxComp = x_tempo(i)
        End If
        If y_aço(i) > TmaxAço Then
            TmaxAço = y_aço(i)
            tempoMaxAço = x_tempo(i)
        End If

        ' tv is left as ax · esp_prot², without the factor 60 used for the countdown.
        tv = (ax * (esp_prot ^ 2))

        pbResultados.Close()

        If (TmaxAço >= 1200) Then temperaturaprot = TmaxAço

    End Function

    ''' <summary>
    ''' Localised-fire counterpart of temperaturaprot. The protected steel is driven by tetaaco, a
    ''' reference temperature advanced each second from fl_densfluxo with 10000 in place of a
    ''' section term. aco1 holds tetaaco's value from the start of the step. It always runs until t
    ''' passes timemax, and the floor at 20 is applied before the increment is added instead of
    ''' after.
    ''' </summary>
    Function fl_temperaturaprot(ByVal timemax As Double) As Double


        Dim d As Double
        Dim denflx As Double
        Dim i As Long, tsp As Double, tetaaco As Double
        Dim k As Short
        Dim strOutro As String

        Dim carac As Double
        Dim calce As Boolean
        Dim aco1 As Double

        Dim ax As Double

        Dim t As Double

        d = 1
        i = 0
        TmaxAço = 0
        TmaxComp = 0

        supexp = calc_supexp()

        If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If

        If massividade < 10 Then massividade = 10

        If opção3 Then
            strOutro = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                strOutro = "Other"
            End If
            If Not (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = strOutro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) Then
                If Not cExposiçãoIH.Option5.Checked And cExposiçãoIH.RadioButton1.Checked Then
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        'Apf
                        'AP_EC3
                        massividade = 2 / (tw / 1000)
                    Else
                        'AP_EC3
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                End If
            End If
        End If

        fl_temperaturaprot = 20
        tsp = 20
        tetaaco = 20
        aco1 = 20
        t = d

        pbResultados.ProgressBar1.Minimum = 0
        pbResultados.ProgressBar1.Maximum = timemax
        pbResultados.ProgressBar1.Value = 0
        pbResultados.Show()
        pbResultados.BringToFront()

        If revInterpol Then
            For k = 0 To revTemp.GetLength(1) - 1
                If revTemp(0, k) > 100 Then Exit For
            Next k
            If Not k = 0 Then
                Try
                    densprot = revTemp(1, k) - ((revTemp(1, k) - revTemp(1, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    condtprot = revTemp(2, k) - ((revTemp(2, k) - revTemp(2, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    caloreprot = revTemp(3, k) - ((revTemp(3, k) - revTemp(3, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    teorHumidade = revTemp(4, k) - ((revTemp(4, k) - revTemp(4, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                Catch ex As Exception
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The thermal properties of the protection material are not defined for " & FormatarNum(0, 1) & "ºC! Cannot continue."
                    End If
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "As propriedades do térmicas do material de protecção não estão definidas para a temperatura " & FormatarNum(0, 1) & "ºC! Não é possível continuar."
                    End If
                    Exit Function
                End Try
            Else
                densprot = revTemp(1, 0)
                condtprot = revTemp(2, 0)
                caloreprot = revTemp(3, 0)
                teorHumidade = revTemp(4, 0)
            End If
        End If

        ax = (teorHumidade * densprot) / (5 * condtprot)

        tv = ax * (esp_prot ^ 2) * 60

        calce = False

        ReDim x_tempo(21601)
        ReDim y_aço(21601)
        ReDim y_curva(21601)

        While t <= timemax
            ' aco1 is the reference temperature before this step and tetaaco after it. Their
            ' difference takes the place of the gas rise in the second term of the increment.
            aco1 = tetaaco
            denflx = fl_densfluxo(tetaaco, t)
            tetaaco = tetaaco + 10000 / (calorespecif(tetaaco) * 7850) * denflx * d
            If tsp >= 100 And tv > 0 And calcTempoAtraso Then
                carac = 0
                tv = tv - d
            Else
                ' This is the same increment as in temperaturaprot, with the factors regrouped
                ' into one quotient.
                carac = (condtprot * massividade / (esp_prot * calorespecif(tsp) * 7850 * (1 + fiprot(densprot, esp_prot, tsp) / 3))) * (tetaaco - tsp) * d - (Math.Exp(fiprot(densprot, esp_prot, tsp) / 10) - 1) * (tetaaco - aco1)

                If carac < 0 And Not calce Then
                    carac = 0
                Else
                    If Not calce Then calce = True
                End If
            End If

            x_tempo(i) = (t - d) / 60
            y_aço(i) = tsp
            y_curva(i) = aco1

            If y_curva(i) > TmaxComp Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If
            If y_aço(i) > TmaxAço Then
                TmaxAço = y_aço(i)
                tempoMaxAço = x_tempo(i)
            End If

            i = i + 1

            pbResultados.ProgressBar1.Value = t

            ' The floor at 20 acts on the value before this step's increment is added.
            If fl_temperaturaprot < 20 Then
                fl_temperaturaprot = 20
                y_aço(i) = 20
            End If

            fl_temperaturaprot = fl_temperaturaprot + carac  ' DELTA AQUI

            tsp = fl_temperaturaprot

            t = t + d

            ' Properties are re-read at the mean of the new steel temperature and the reference
            ' temperature from the start of the step.
            If revInterpol Then calc_revestimento((tsp + aco1) / 2)

        End While

        ReDim Preserve x_tempo(i)
        ReDim Preserve y_aço(i)
        ReDim Preserve y_curva(i)

        x_tempo(i) = (t - d) / 60
        y_aço(i) = tsp
        y_curva(i) = aco1

        If y_curva(i) > TmaxComp Then
            TmaxComp = y_curva(i)
            tempoMaxComp = x_tempo(i)
        End If
        If y_aço(i) > TmaxAço Then
            TmaxAço = y_aço(i)
            tempoMaxAço = x_tempo(i)
        End If

        tv = ax * (esp_prot ^ 2)

        pbResultados.Close()

        If (TmaxAço >= 1200) Then fl_temperaturaprot = TmaxAço

    End Function

    ''' <summary>
    ''' Returns the time in seconds at which unprotected steel first passes tempmax under the
    ''' selected gas curve, or 0 if it never does. The run continues after the crossing so the
    ''' curves cover at least 120 minutes. Before 120 minutes, a crossing is recorded once and
    ''' tempmax is raised above the steel to keep the loop going. From 120 minutes, the loop ends on
    ''' a recorded crossing, at 360 minutes, or (without opção8_1) when the steel starts to cool.
    ''' </summary>
    Function temposprot(ByVal tempmax As Double) As Double

        ' t_T_impost stays 0 unless a crossing is recorded, and that 0 is then the return value.
        Dim t_T_impost As Double

        Dim ksh As Double, m As Double, tetag As Double, teta0 As Double, tetaaco As Double, tetaaco_prev As Double
        Dim deltat As Double, t As Double
        Dim i As Long
        Dim bTestTemp As Boolean


        deltat = 1
        ' t is the end of the current step in seconds, and the point written at index i is for
        ' time t - 1.
        t = deltat
        tetaaco_prev = 20
        tetaaco = 20
        i = 0
        notTmax = False
        TmaxAço = 0
        TmaxComp = 0

        Dim strOutro As String

        supexp = calc_supexp()

        If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If
        If massividade < 10 Then massividade = 10

        m = 0.9
        If Curvas.Option6.Checked Or Curvas.Option5.Checked Then
            m = 1
        End If

        ksh = calc_ksh(m)
        ksh_mass = ksh * massividade


        If opção3 Then
            strOutro = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                strOutro = "Other"
            End If
            If Not (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = strOutro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) Then
                If (cExposiçãoIH.RadioButton1.Checked) Then
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        'Apf
                        'AP_EC3
                        massividade = 2 / (tw / 1000)
                    Else
                        'AP_EC3
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                    ksh_mass = ksh * massividade
                End If
            End If
        End If

        pbResultados.ProgressBar1.Minimum = 0
        pbResultados.ProgressBar1.Maximum = 360
        pbResultados.ProgressBar1.Value = 0
        pbResultados.Show()
        pbResultados.BringToFront()

        tetag = tetagaz(t)
        ' tetag is the gas temperature at the end of the step and teta0 at its start. The steel
        ' update uses tetag.
        teta0 = tetagaz(t - deltat)

        bTestTemp = False
        ReDim x_tempo(21601)
        ReDim y_aço(21601)
        ReDim y_curva(21601)

        While tetaaco <= tempmax

            x_tempo(i) = (t - deltat) / 60
            y_aço(i) = tetaaco_prev
            y_curva(i) = teta0
            If y_curva(i) > TmaxComp Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If
            If y_aço(i) > TmaxAço Then
                TmaxAço = y_aço(i)
                tempoMaxAço = x_tempo(i)
            End If

            i = i + 1

            ' Explicit step from the previous steel temperature. c_a and the flux both use
            ' tetaaco_prev, and the flux uses the end-of-step gas temperature.
            tetaaco = tetaaco + ksh_mass / 7850 * (densfluxo(alfaconv, tetag, tetaaco_prev) / calorespecif(tetaaco_prev)) * deltat

            If Not opção8_1 Then
                ' The crossing tests use the step's start time, x_tempo(i - 1), and record it in
                ' seconds. A crossing in the step starting at 30.5 minutes gives 1830.
                If x_tempo(i - 1) >= 120 Then
                    If tetaaco > tempmax And Not bTestTemp Then
                        bTestTemp = True
                        t_T_impost = x_tempo(i - 1) * 60
                    End If
                    ' From 120 minutes the loop ends on a recorded crossing, at the 360-minute
                    ' cap, or when the steel is falling. Ending by the cap or by cooling without a
                    ' crossing sets notTmax.
                    If bTestTemp Or x_tempo(i - 1) >= 360 Or tetaaco - tetaaco_prev < 0 Then
                        If Not bTestTemp Then notTmax = True
                        Exit While
                    End If
                Else
                    If tetaaco > tempmax Then
                        ' Raising tempmax to one above the steel keeps the While condition true,
                        ' so the run reaches 120 minutes even if the limit was passed early. Later
                        ' checks compare against this raised value.
                        tempmax = tetaaco + 1
                        If Not bTestTemp Then
                            bTestTemp = True
                            t_T_impost = x_tempo(i - 1) * 60
                        End If
                    End If
                End If
            Else
                ' With opção8_1 there is no cooling exit, so the run goes on until a crossing
                ' after 120 minutes or the 360-minute cap.
                If x_tempo(i - 1) >= 120 Then
                    If tetaaco >= tempmax And Not bTestTemp Then
                        bTestTemp = True
                        t_T_impost = x_tempo(i - 1) * 60
                    End If
                    If bTestTemp Or x_tempo(i - 1) >= 360 Then
                        Exit While
                    End If
                Else
                    ' Before 120 minutes this branch compares teta0, the gas temperature at the
                    ' start of the step, with tempmax.
                    If teta0 >= tempmax Then
                        tempmax = tetaaco + 1
                        If Not bTestTemp Then
                            bTestTemp = True
                            t_T_impost = x_tempo(i - 1) * 60
                        End If
                    End If
                End If
            End If

            ' The progress bar counts minutes up to 360.
            pbResultados.ProgressBar1.Value = x_tempo(i - 1)

            tetaaco_prev = tetaaco

            t = t + deltat
            teta0 = tetag
            tetag = tetagaz(t)

            ' A zero gas temperature sets notTmax when no crossing was recorded, but it does not
            ' leave the loop. The run then ends through the checks above.
            If tetag = 0 Then
                If Not bTestTemp Then notTmax = True
            End If
        End While

        ReDim Preserve x_tempo(i)
        ReDim Preserve y_aço(i)
        ReDim Preserve y_curva(i)

        x_tempo(i) = (t - deltat) / 60
        y_aço(i) = tetaaco_prev
        y_curva(i) = teta0
        If y_aço(i) > TmaxAço Then
            TmaxAço = y_aço(i)
            tempoMaxAço = x_tempo(i)
        End If
        If y_curva(i) > TmaxComp Then
            TmaxComp = y_curva(i)
            tempoMaxComp = x_tempo(i)
        End If

        pbResultados.Close()

        ' Both branches return the recorded crossing time in seconds.
        If Navigation.HasCompartmentOnly Then
            temposprot = t_T_impost
        Else
            temposprot = t_T_impost
        End If

    End Function

    ''' <summary>
    ''' Localised-fire counterpart of temposprot: returns the time in seconds at which the steel
    ''' (tsp) passes tempmax, or 0 if it never does. tetaaco is the reference temperature stepped
    ''' with 10000 and plotted as y_curva. tetaaco_prev carries the steel's previous value and is
    ''' plotted as y_aço. The same 120 and 360-minute rules as temposprot decide when the loop ends.
    ''' </summary>
    Function fl_temposprot(ByVal tempmax As Double) As Double

        Dim ksh As Double, tsp As Double, tetaaco As Double, tetaaco_prev As Double, denflx As Double, ca As Double
        Dim deltat As Double
        Dim i As Long
        Dim bTestTemp As Boolean

        Dim strOutro As String
        Dim t_T_impost As Double

        deltat = 1
        tetaaco_prev = 20
        tsp = 20

        Dim t As Double = 0
        i = 0
        notTmax = False
        TmaxAço = 0
        TmaxComp = 0
        supexp = calc_supexp()

        If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If
        If massividade < 10 Then massividade = 10


        ksh = calc_ksh(1)
        ksh_mass = ksh * massividade

        If opção3 Then
            strOutro = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                strOutro = "Other"
            End If
            If Not (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = strOutro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) Then
                If (cExposiçãoIH.RadioButton1.Checked) Then
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        'Apf
                        'AP_EC3
                        massividade = 2 / (tw / 1000)
                    Else
                        'AP_EC3
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                    ksh_mass = ksh * massividade
                End If
            End If
        End If

        tetaaco = 20
        ' t restarts at 1 after its declaration at 0, so index i holds second t - 1.
        t = 1

        bTestTemp = False
        ReDim x_tempo(21601)
        ReDim y_aço(21601)
        ReDim y_curva(21601)

        pbResultados.ProgressBar1.Minimum = 0
        pbResultados.ProgressBar1.Maximum = 360
        pbResultados.ProgressBar1.Value = 0
        pbResultados.Show()
        pbResultados.BringToFront()

        While tsp < tempmax

            x_tempo(i) = (t - deltat) / 60
            y_aço(i) = tetaaco_prev
            y_curva(i) = tetaaco
            If y_curva(i) > TmaxComp Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If
            If y_aço(i) > TmaxAço Then
                TmaxAço = y_aço(i)
                tempoMaxAço = (t - deltat) / 60
            End If

            i = i + 1

            ca = calorespecif(tetaaco_prev)

            denflx = fl_densfluxo(tetaaco, t)
            tetaaco = tetaaco + 10000 / (calorespecif(tetaaco) * 7850) * denflx * deltat

            ' The steel step reads fl_densfluxo at the steel's previous value. With the reference
            ' update above, fl_densfluxo runs twice per step.
            tsp = tsp + ksh_mass / 7850 * (fl_densfluxo(tetaaco_prev, t) / calorespecif(tetaaco_prev)) * deltat

            If Not opção8_1 Then
                If x_tempo(i - 1) >= 120 Then
                    If tsp > tempmax And Not bTestTemp Then
                        bTestTemp = True
                        t_T_impost = x_tempo(i - 1) * 60
                    End If
                    If bTestTemp Or x_tempo(i - 1) >= 360 Or tsp - tetaaco_prev < 0 Then
                        If Not bTestTemp Then notTmax = True
                        Exit While
                    End If
                Else
                    If tsp > tempmax Then
                        tempmax = tsp + 1
                        If Not bTestTemp Then
                            bTestTemp = True
                            ' Before 120 minutes the recorded time is t, the end of the step.
                            ' After 120 minutes it is the start of the step, x_tempo(i - 1) · 60 =
                            ' t - 1.
                            t_T_impost = t
                        End If
                    End If
                End If
            Else
                If x_tempo(i - 1) >= 120 Then
                    If tsp > tempmax And Not bTestTemp Then
                        bTestTemp = True
                        t_T_impost = x_tempo(i - 1) * 60
                    End If
                    If bTestTemp Or x_tempo(i - 1) >= 360 Then
                        Exit While
                    End If
                Else
                    ' With opção8_1, the check before 120 minutes compares the reference
                    ' temperature tetaaco, while tempmax is raised from the steel value.
                    If tetaaco > tempmax Then
                        tempmax = tsp + 1
                        If Not bTestTemp Then
                            bTestTemp = True
                            t_T_impost = t
                        End If
                    End If
                End If
            End If

            pbResultados.ProgressBar1.Value = x_tempo(i)


            ' tetaaco_prev now holds the steel temperature, which the next step uses for the flux
            ' and for calorespecif.
            tetaaco_prev = tsp

            t = t + deltat

        End While

        ReDim Preserve x_tempo(i)
        ReDim Preserve y_aço(i)
        ReDim Preserve y_curva(i)

        x_tempo(i) = (t - deltat) / 60
        y_aço(i) = tetaaco_prev
        y_curva(i) = tetaaco
        If y_aço(i) > TmaxAço Then
            TmaxAço = y_aço(i)
            tempoMaxAço = x_tempo(i)
        End If
        If y_curva(i) > TmaxComp Then
            TmaxComp = y_curva(i)
            tempoMaxComp = x_tempo(i)
        End If

        pbResultados.Close()

        fl_temposprot = t_T_impost
    End Function

    ''' <summary>
    ''' Returns a time in seconds for protected steel. With espCalcular it sizes the protection. If
    ''' unprotected steel (temposprot) lasts beyond espTempoResist or never reaches tempmax, that
    ''' time is returned. Otherwise esp_prot grows in steps of 0.001, each thickness is simulated
    ''' until the steel passes temperatura_critica, and the search stops at the first thickness
    ''' whose crossing time exceeds espTempoResist, leaving esp_prot at that thickness. Without
    ''' espCalcular it runs one simulation with the given esp_prot, like temposprot but with the
    ''' protected-steel increment.
    ''' </summary>
    Function tempoprot(ByVal tempmax As Double) As Double

        Dim temp As Double

        Dim tetaaco As Double, tetaaco_prev As Double, tempo As Double
        Dim deltat As Double
        Dim strOutro As String
        Dim i As Long
        Dim k As Short
        Dim bTestTemp As Boolean
        Dim carac As Double
        Dim ax As Double
        ' The web or flange factor of a shear check, which the thickness search keeps.
        Dim massividadeAlma As Double

        deltat = 1
        tempo = deltat
        tetaaco_prev = 20
        tetaaco = 20
        i = 0
        notTmax = False
        TmaxAço = 0
        TmaxComp = 0

        ' In allFire mode the target time is the last time in the user curve table (minutes times
        ' 60), or 4 · 3600 = 14400 s for the other curves.
        If espCalcular_allFire Then
            If Curvas.Option5.Checked Then
                espTempoResist = mTemperatura(0, mTemperatura.GetLength(1) - 1) * 60
            Else
                espTempoResist = 4 * 3600
            End If
        End If

        ' With esp_prot at 0, calc_supexp below skips its box-perimeter branches, which all
        ' require a non-zero esp_prot.
        If espCalcular Then esp_prot = 0

        supexp = calc_supexp()

        If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If

        If massividade < 10 Then massividade = 10

        If opção3 Then
            strOutro = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                strOutro = "Other"
            End If
            If Not (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = strOutro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) Then
                If Not cExposiçãoIH.Option5.Checked And cExposiçãoIH.RadioButton1.Checked Then
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        'Apf
                        'AP_EC3
                        massividade = 2 / (tw / 1000)
                    Else
                        'AP_EC3
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                    massividadeAlma = massividade
                End If
            End If
        End If


        If revInterpol Then
            For k = 0 To revTemp.GetLength(1) - 1
                If revTemp(0, k) > 100 Then Exit For
            Next k
            If Not k = 0 Then
                Try
                    densprot = revTemp(1, k) - ((revTemp(1, k) - revTemp(1, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    condtprot = revTemp(2, k) - ((revTemp(2, k) - revTemp(2, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    caloreprot = revTemp(3, k) - ((revTemp(3, k) - revTemp(3, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    teorHumidade = revTemp(4, k) - ((revTemp(4, k) - revTemp(4, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                Catch ex As Exception
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The thermal properties of the protection material are not defined for " & FormatarNum(tempmax, 1) & "ºC! Cannot continue."
                    End If
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "As propriedades do térmicas do material de protecção não estão definidas para a temperatura " & FormatarNum(tempmax, 1) & "ºC! Não é possível continuar."
                    End If
                    Exit Function
                End Try
            Else
                densprot = revTemp(1, 0)
                condtprot = revTemp(2, 0)
                caloreprot = revTemp(3, 0)
                teorHumidade = revTemp(4, 0)
            End If
        End If

        ' ax and tv use whatever esp_prot holds here, which is 0 in the thickness search and gives
        ' tv = 0. tv is recomputed for each thickness tried.
        ax = (teorHumidade * densprot) / (5 * condtprot)
        tv = ax * (esp_prot ^ 2) * 60

        tempo = deltat
        bTestTemp = False

        If espCalcular Then
            ' temposprot overwrites the arrays, the peaks, massividade, ksh_mass and notTmax. The
            ' search below rebuilds massividade and the arrays for itself.
            temp = temposprot(tempmax)

            ' Example: with espTempoResist 3600, unprotected steel passing the limit at 4000 s
            ' returns 4000 with esp_prot left at 0.
            If temp > espTempoResist Or notTmax Then
                tempoprot = temp
            Else
                If opção8 Or calctempo Then tempo_critico = 0
                ' esp_prot is set to -1 only so that calc_supexp can take its box-perimeter
                ' branches, which test esp_prot = 0. It is reset to 0 before the search.
                esp_prot = -1
                supexp = calc_supexp()
                If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
                    massividade = Val(Form10.Text2.Text)
                Else
                    massividade = supexp / (A / 10000)
                End If
                If massividade < 10 Then massividade = 10
                ' massividadeAlma is non-zero only when the web or flange branch above ran.
                ' Otherwise the perimeter-based factor just computed is kept.
                If massividadeAlma > 0 Then massividade = massividadeAlma
                esp_prot = 0.000

                ReDim x_tempo(21601)
                ReDim y_aço(21601)
                ReDim y_curva(21601)

                ' Each pass adds 0.001, and the loop ends once tempo, the crossing time of the
                ' last thickness, exceeds espTempoResist. With espTempoResist 3600, if 0.010
                ' crosses at 3300 s and 0.011 at 3660 s, the search ends with esp_prot at 0.011.
                Do Until tempo > espTempoResist
                    esp_prot = esp_prot + 0.001

                    ' Beyond 0.1 the search stops with mensagem set, and the function returns
                    ' whatever value it last assigned.
                    If esp_prot > 0.1 Then

                        If My.Settings.UserLanguagePreference = "en" Then
                            mensagem = "The thickness is greater than 100 mm!"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            mensagem = "A espessura é maior que 100 mm!"
                        End If

                        pbResultados.Close()

                        Exit Function
                    End If

                    ' Each thickness starts afresh: steel at 20, time 1 s, peaks reset, and the
                    ' arrays rewritten from index 0.
                    tetaaco = 20
                    tetaaco_prev = 20
                    tempo = 1
                    i = 0
                    bTestTemp = False
                    TmaxComp = 0
                    TmaxAço = 0

                    Dim tetag As Double
                    Dim tetagaz_prev As Double
                    Dim t As Boolean

                    tetag = tetagaz(tempo)
                    tetagaz_prev = tetagaz(tempo - deltat)

                    ' tempmax is reset to temperatura_critica for every thickness because the
                    ' inner loop raises it.
                    tempmax = temperatura_critica
                    tv = ax * (esp_prot ^ 2) * 60

                    ' The Boolean t plays the role of calce: negative increments are clamped to 0
                    ' until the first non-negative one.
                    t = True

                    While tetaaco < tempmax

                        x_tempo(i) = (tempo - deltat) / 60
                        y_aço(i) = tetaaco_prev
                        y_curva(i) = tetagaz_prev
                        If y_curva(i) > TmaxComp Then
                            TmaxComp = y_curva(i)
                            tempoMaxComp = x_tempo(i)
                        End If
                        If y_aço(i) > TmaxAço Then
                            TmaxAço = y_aço(i)
                            tempoMaxAço = x_tempo(i)
                            ' In allFire mode the return value follows the start time of the step
                            ' in which the steel last set a new peak.
                            If espCalcular_allFire Then
                                tempoprot = tempo - deltat
                            End If
                        End If

                        i = i + 1

                        If tetaaco_prev >= 100 And tv > 0 And calcTempoAtraso Then
                            tetaaco = tetaaco_prev
                            tv = tv - deltat
                        Else
                            carac = (condtprot / esp_prot) / (calorespecif(tetaaco_prev) * 7850) * massividade * (1 / (1 + ((fiprot(densprot, esp_prot, tetaaco_prev)) / 3))) * (tetag - tetaaco_prev) * deltat - (Math.Exp((fiprot(densprot, esp_prot, tetaaco_prev) / 10)) - 1) * (tetag - tetagaz_prev)

                            If carac < 0 And t Then
                                carac = 0
                            Else : If t Then t = False
                            End If

                            tetaaco = tetaaco + carac

                            If x_tempo(i - 1) >= 120 Then
                                ' After 120 minutes, a crossing is recorded only before
                                ' espTempoResist. A later crossing ends the run with notTmax set
                                ' and tempo already past espTempoResist, which also ends the
                                ' thickness search.
                                If tetaaco > tempmax And Not bTestTemp And Not x_tempo(i - 1) >= espTempoResist / 60 Then
                                    bTestTemp = True
                                    tempoprot = x_tempo(i - 1) * 60
                                End If
                                If x_tempo(i - 1) >= espTempoResist / 60 Or bTestTemp Or x_tempo(i - 1) >= 360 Then
                                    If Not bTestTemp Then notTmax = True
                                    Exit While
                                End If
                            Else
                                If tetaaco > tempmax Then
                                    tempmax = tetaaco + 1
                                    If Not bTestTemp Then
                                        bTestTemp = True
                                        tempoprot = x_tempo(i - 1) * 60
                                    End If
                                End If
                            End If
                        End If

                        tetaaco_prev = tetaaco

                        tempo = tempo + deltat
                        tetagaz_prev = tetag
                        tetag = tetagaz(tempo)

                        If revInterpol Then calc_revestimento((tetaaco_prev + tetag) / 2)

                    End While

                    ' Only a recorded crossing moves tempo to the crossing time. Otherwise tempo
                    ' keeps the time at which the inner loop stopped.
                    If bTestTemp Then
                        tempo = tempoprot
                    End If
                Loop

                ' i is one past the last written index, so the arrays are trimmed to the last
                ' recorded point and no extra final point is added in this mode.
                i = i - 1
                ReDim Preserve x_tempo(i)
                ReDim Preserve y_aço(i)
                ReDim Preserve y_curva(i)
                If y_aço(i) > TmaxAço Then
                    TmaxAço = y_aço(i)
                    tempoMaxAço = (tempo - deltat) / 60
                    If espCalcular_allFire Then
                        tempoprot = tempo - deltat
                    End If
                End If
                If y_curva(i) > TmaxComp Then
                    TmaxComp = y_curva(i)
                    tempoMaxComp = x_tempo(i)
                End If

                tv = (ax * (esp_prot ^ 2))
            End If
        Else
            ' With a given esp_prot the progress bar counts minutes up to 360.
            pbResultados.ProgressBar1.Minimum = 0
            pbResultados.ProgressBar1.Maximum = 360
            pbResultados.ProgressBar1.Value = 0
            pbResultados.Show()
            pbResultados.BringToFront()

            Dim tgaz As Double
            Dim tgaz0 As Double
            Dim calce As Boolean


            tgaz = tetagaz(tempo)
            tgaz0 = tetagaz((tempo - deltat))

            ReDim x_tempo(21601)
            ReDim y_aço(21601)
            ReDim y_curva(21601)

            calce = False

            While tetaaco <= tempmax

                x_tempo(i) = (tempo - deltat) / 60
                y_aço(i) = tetaaco_prev
                y_curva(i) = tgaz0
                If y_curva(i) > TmaxComp Then
                    TmaxComp = y_curva(i)
                    tempoMaxComp = x_tempo(i)
                End If
                If y_aço(i) > TmaxAço Then
                    TmaxAço = y_aço(i)
                    tempoMaxAço = x_tempo(i)
                    ' Until a crossing is recorded, and always under opção8_1, the return value
                    ' follows the start time of the step with the highest steel temperature so
                    ' far. A run that never passes tempmax therefore returns the time of the steel
                    ' peak.
                    If opção8_1 Or Not bTestTemp Then
                        tempoprot = tempo - deltat
                    End If
                End If

                i = i + 1

                If tetaaco_prev >= 100 And tv > 0 And calcTempoAtraso Then
                    tetaaco = tetaaco_prev
                    tv = tv - deltat
                Else
                    carac = (condtprot / esp_prot) / (calorespecif(tetaaco_prev) * 7850) * massividade * (1 / (1 + ((fiprot(densprot, esp_prot, tetaaco_prev)) / 3))) * (tgaz - tetaaco_prev) * deltat - (Math.Exp((fiprot(densprot, esp_prot, tetaaco_prev) / 10)) - 1) * (tgaz - tgaz0)

                    If carac < 0 And Not calce Then
                        carac = 0
                    Else
                        If Not calce Then calce = True
                    End If

                    tetaaco = tetaaco + carac

                    If x_tempo(i - 1) >= 120 Then
                        If tetaaco > tempmax And Not bTestTemp Then
                            bTestTemp = True
                            tempoprot = x_tempo(i - 1) * 60
                        End If
                        If bTestTemp Or x_tempo(i - 1) >= 360 Or tetaaco - tetaaco_prev < 0 Then
                            If Not bTestTemp Then notTmax = True
                            Exit While
                        End If
                    Else
                        If tetaaco > tempmax Then
                            ' Here the limit is raised to five above the steel, where the other
                            ' loops use one.
                            tempmax = tetaaco + 5
                            If Not bTestTemp Then
                                bTestTemp = True
                                tempoprot = x_tempo(i - 1) * 60
                            End If
                        End If
                    End If
                End If


                pbResultados.ProgressBar1.Value = x_tempo(i - 1)

                tetaaco_prev = tetaaco

                tempo = tempo + deltat
                tgaz0 = tgaz
                tgaz = tetagaz(tempo)

                ' A zero gas temperature ends this run, and marks notTmax when no crossing was
                ' found.
                If tgaz = 0 Then
                    If Not bTestTemp Then
                        notTmax = True
                    End If
                    Exit While
                End If

                ' The argument equals the mean of the gas and steel temperatures.
                If revInterpol Then calc_revestimento((tgaz + (tetaaco_prev - tgaz) * 0.5))

            End While

            ReDim Preserve x_tempo(i)
            ReDim Preserve y_aço(i)
            ReDim Preserve y_curva(i)

            x_tempo(i) = (tempo - deltat) / 60
            y_aço(i) = tetaaco_prev
            y_curva(i) = tgaz0

            If y_aço(i) > TmaxAço Then
                TmaxAço = y_aço(i)
                tempoMaxAço = x_tempo(i)
            End If

            If y_curva(i) > TmaxComp Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If

            tv = (ax * (esp_prot ^ 2))

            pbResultados.Close()

        End If
    End Function

    ''' <summary>
    ''' Localised-fire counterpart of tempoprot, with the same two modes. The protected steel is
    ''' driven by tetanp, a reference temperature advanced each second from fl_densfluxo with 10000
    ''' in place of a section term and plotted as y_curva. tetanp_prev takes the place of the
    ''' start-of-step gas temperature. The thickness search checks the unprotected case through
    ''' fl_temposprot and stops at the first thickness whose crossing time is at least
    ''' espTempoResist.
    ''' </summary>
    Function fl_tempoprot(ByVal tempmax As Double) As Double

        Dim temp As Double

        Dim tetaaco As Double, tetaaco_prev As Double, tempo As Double, tetanp As Double, tetanp_prev As Double, denflx As Double
        Dim deltat As Double
        Dim strOutro As String
        Dim i As Long
        Dim k As Short
        Dim bTestTemp As Boolean
        Dim carac As Double
        Dim ax As Double
        ' The web or flange factor of a shear check, which the thickness search keeps.
        Dim massividadeAlma As Double

        deltat = 1
        tempo = deltat
        tetaaco_prev = 20
        tetaaco = 20
        i = 0
        notTmax = False
        TmaxAço = 0
        TmaxComp = 0

        If espCalcular_allFire Then
            If Curvas.Option5.Checked Then
                espTempoResist = mTemperatura(0, mTemperatura.GetLength(1) - 1) * 60
            Else
                espTempoResist = 4 * 3600
            End If
        End If

        If espCalcular Then esp_prot = 0

        supexp = calc_supexp()


        If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If
        If massividade < 10 Then massividade = 10

        If opção3 Then
            strOutro = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                strOutro = "Other"
            End If
            If Not (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS" Or (perfil = strOutro And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked))) Then
                If Not cExposiçãoIH.Option5.Checked And cExposiçãoIH.RadioButton1.Checked Then
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        'Apf
                        'AP_EC3
                        massividade = 2 / (tw / 1000)
                    Else
                        'AP_EC3
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                    massividadeAlma = massividade
                End If
            End If
        End If


        If revInterpol Then
            For k = 0 To revTemp.GetLength(1) - 1
                If revTemp(0, k) > 100 Then Exit For
            Next k
            If Not k = 0 Then
                Try
                    densprot = revTemp(1, k) - ((revTemp(1, k) - revTemp(1, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    condtprot = revTemp(2, k) - ((revTemp(2, k) - revTemp(2, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    caloreprot = revTemp(3, k) - ((revTemp(3, k) - revTemp(3, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                    teorHumidade = revTemp(4, k) - ((revTemp(4, k) - revTemp(4, k - 1)) * (revTemp(0, k) - (100)) / (revTemp(0, k) - revTemp(0, k - 1)))
                Catch ex As Exception
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The thermal properties of the protection material are not defined for " & FormatarNum(tempmax, 1) & "ºC! Cannot continue."
                    End If
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "As propriedades do térmicas do material de protecção não estão definidas para a temperatura " & FormatarNum(tempmax, 1) & "ºC! Não é possível continuar."
                    End If
                    Exit Function
                End Try
            Else
                densprot = revTemp(1, 0)
                condtprot = revTemp(2, 0)
                caloreprot = revTemp(3, 0)
                teorHumidade = revTemp(4, 0)
            End If
        End If

        ax = (teorHumidade * densprot) / (5 * condtprot)
        tv = ax * (esp_prot ^ 2) * 60

        ' tetanp starts at 20 and is reset for every thickness tried.
        tetanp = 20
        tetanp_prev = 20
        tempo = deltat

        bTestTemp = False

        If espCalcular Then
            temp = fl_temposprot(tempmax)

            If temp > espTempoResist Or notTmax Then
                fl_tempoprot = temp
            Else
                If opção8 Or calctempo Then tempo_critico = 0
                esp_prot = -1
                supexp = calc_supexp()
                If (Form10.Combo1.SelectedIndex = 13 And defMassividade) Then
                    massividade = Val(Form10.Text2.Text)
                Else
                    massividade = supexp / (A / 10000)
                End If
                If massividade < 10 Then massividade = 10
                If massividadeAlma > 0 Then massividade = massividadeAlma
                esp_prot = 0.000

                ReDim x_tempo(21601)
                ReDim y_aço(21601)
                ReDim y_curva(21601)

                Do Until tempo >= espTempoResist
                    esp_prot = esp_prot + 0.001

                    If esp_prot > 0.1 Then
                        If My.Settings.UserLanguagePreference = "en" Then
                            mensagem = "The thickness is greater than 100 mm!"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            mensagem = "A espessura é maior que 100 mm!"
                        End If

                        pbResultados.Close()

                        Exit Function
                    End If

                    tetaaco = 20
                    tetaaco_prev = 20
                    tetanp = 20
                    tetanp_prev = 20
                    tempo = 1
                    i = 0
                    bTestTemp = False
                    TmaxComp = 0
                    TmaxAço = 0

                    Dim t As Boolean

                    tempmax = temperatura_critica
                    tv = ax * (esp_prot ^ 2) * 60

                    t = True

                    While tetaaco < tempmax

                        x_tempo(i) = (tempo - deltat) / 60
                        y_aço(i) = tetaaco_prev
                        y_curva(i) = tetanp
                        If y_curva(i) > TmaxComp Then
                            TmaxComp = y_curva(i)
                            tempoMaxComp = x_tempo(i)
                        End If
                        If y_aço(i) > TmaxAço Then
                            TmaxAço = y_aço(i)
                            tempoMaxAço = x_tempo(i)
                            If espCalcular_allFire Then
                                fl_tempoprot = tempo - deltat
                            End If
                        End If

                        i = i + 1

                        tetanp_prev = tetanp
                        ' The flux is read at the reference temperature before its update. The
                        ' steel increment below then uses the updated tetanp and its previous
                        ' value tetanp_prev.
                        denflx = fl_densfluxo(tetanp, tempo)
                        tetanp = tetanp + 10000 / (calorespecif(tetanp) * 7850) * denflx * deltat
                        If tetaaco_prev >= 100 And tv > 0 And calcTempoAtraso Then
                            tetaaco = tetaaco_prev
                            tv = tv - deltat
                        Else
                            carac = ((condtprot * massividade) / (esp_prot * calorespecif(tetaaco_prev) * 7850 * (1 + fiprot(densprot, esp_prot, tetaaco_prev) / 3))) * (tetanp - tetaaco_prev) * deltat - (Math.Exp(fiprot(densprot, esp_prot, tetaaco_prev) / 10) - 1) * (tetanp - tetanp_prev)

                            If carac < 0 And t Then
                                carac = 0
                            Else : If t Then t = False
                            End If

                            tetaaco = tetaaco + carac

                            If x_tempo(i - 1) >= 120 Then
                                If tetaaco > tempmax And Not bTestTemp And Not x_tempo(i - 1) >= espTempoResist / 60 Then
                                    bTestTemp = True
                                    fl_tempoprot = x_tempo(i - 1) * 60
                                End If
                                If x_tempo(i - 1) >= espTempoResist / 60 Or bTestTemp Or x_tempo(i - 1) >= 360 Then
                                    If Not bTestTemp Then notTmax = True
                                    Exit While
                                End If
                            Else
                                If tetaaco > tempmax Then
                                    tempmax = tetaaco + 1
                                    If Not bTestTemp Then
                                        bTestTemp = True
                                        fl_tempoprot = x_tempo(i - 1) * 60
                                    End If
                                End If
                            End If
                        End If


                        tetaaco_prev = tetaaco
                        tempo = tempo + deltat


                        If revInterpol Then calc_revestimento((tetaaco_prev + tetanp) / 2)
                    End While

                    ' tempo takes the crossing time, and once it reaches espTempoResist the
                    ' thickness search ends.
                    If bTestTemp Then
                        tempo = fl_tempoprot
                    End If
                Loop

                i = i - 1
                ReDim Preserve x_tempo(i)
                ReDim Preserve y_aço(i)
                ReDim Preserve y_curva(i)
                If y_aço(i) > TmaxAço Then
                    TmaxAço = y_aço(i)
                    tempoMaxAço = x_tempo(i)
                    If espCalcular_allFire Then
                        fl_tempoprot = tempo - deltat
                    End If
                End If
                If y_curva(i) > TmaxComp Then
                    TmaxComp = y_curva(i)
                    tempoMaxComp = x_tempo(i)
                End If
                tv = (ax * (esp_prot ^ 2))

            End If
        Else
            pbResultados.ProgressBar1.Minimum = 0
            pbResultados.ProgressBar1.Maximum = 360
            pbResultados.ProgressBar1.Value = 0
            pbResultados.Show()
            pbResultados.BringToFront()

            Dim calce As Boolean

            ReDim x_tempo(21601)
            ReDim y_aço(21601)
            ReDim y_curva(21601)

            calce = False

            While tetaaco <= tempmax

                x_tempo(i) = (tempo - deltat) / 60
                y_aço(i) = tetaaco_prev
                y_curva(i) = tetanp
                If y_curva(i) > TmaxComp Then
                    TmaxComp = y_curva(i)
                    tempoMaxComp = x_tempo(i)
                End If
                If y_aço(i) > TmaxAço Then
                    TmaxAço = y_aço(i)
                    tempoMaxAço = x_tempo(i)
                    ' As in tempoprot, the return value follows the time of the latest steel peak
                    ' until a crossing is recorded, and always under opção8_1.
                    If opção8_1 Or Not bTestTemp Then
                        fl_tempoprot = tempo - deltat
                    End If
                End If

                i = i + 1

                tetanp_prev = tetanp
                denflx = fl_densfluxo(tetanp, tempo)
                tetanp = tetanp + 10000 / (calorespecif(tetanp) * 7850) * denflx * deltat
                If tetaaco_prev >= 100 And tv > 0 And calcTempoAtraso Then
                    tetaaco = tetaaco_prev
                    tv = tv - deltat
                Else
                    carac = ((condtprot * massividade) / (esp_prot * calorespecif(tetaaco_prev) * 7850 * (1 + fiprot(densprot, esp_prot, tetaaco_prev) / 3))) * (tetanp - tetaaco_prev) * deltat - (Math.Exp(fiprot(densprot, esp_prot, tetaaco_prev) / 10) - 1) * (tetanp - tetanp_prev)

                    If carac < 0 And Not calce Then
                        carac = 0
                    Else : If Not calce Then calce = True
                    End If

                    tetaaco = tetaaco + carac

                    If x_tempo(i - 1) >= 120 Then
                        If tetaaco > tempmax And Not bTestTemp Then
                            bTestTemp = True
                            fl_tempoprot = x_tempo(i - 1) * 60
                        End If
                        If bTestTemp Or x_tempo(i - 1) >= 360 Or tetaaco - tetaaco_prev < 0 Then
                            If Not bTestTemp Then notTmax = True
                            Exit While
                        End If
                    Else
                        If tetaaco > tempmax Then
                            tempmax = tetaaco + 1
                            If Not bTestTemp Then
                                bTestTemp = True
                                fl_tempoprot = x_tempo(i - 1) * 60
                            End If
                        End If
                    End If
                End If


                pbResultados.ProgressBar1.Value = x_tempo(i)

                tetaaco_prev = tetaaco

                tempo = tempo + deltat

                If tetanp = 0 Then
                    If Not bTestTemp Then notTmax = True
                    Exit While
                End If

                If revInterpol Then calc_revestimento((tetaaco_prev + tetanp) / 2)


            End While

            ReDim Preserve x_tempo(i)
            ReDim Preserve y_aço(i)
            ReDim Preserve y_curva(i)

            x_tempo(i) = (tempo - deltat) / 60
            y_aço(i) = tetaaco_prev
            y_curva(i) = tetanp

            If y_aço(i) > TmaxAço Then
                TmaxAço = y_aço(i)
                tempoMaxAço = (tempo - deltat) / 60
            End If
            If y_curva(i) > TmaxComp Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If

            tv = (ax * (esp_prot ^ 2))

            pbResultados.Close()

        End If
    End Function

    ''' <summary>
    ''' Finds the first pair of revTemp columns whose row-0 temperatures bracket temperatura, and
    ''' interpolates the four property rows between them. If no pair brackets it, the first column is
    ''' used below the first row and the last column above the last. On an exception, the earlier
    ''' values stay and only mensagem is set.
    ''' </summary>
    Sub calc_revestimento(ByVal temperatura As Double)
        Dim x As Long
        Dim upp As Long

        ' upp is the column count. The loop never reaches it, because the Else branch exits once x
        ' + 1 equals the count.
        upp = _Geral.revTemp.GetLength(1)

        x = 0
        Do While x <= upp
            If _Geral.revTemp.GetLength(1) > x + 1 Then
                ' Boundaries belong to the earlier pair: a temperature equal to a column's row-0
                ' value matches the pair that ends at that column first.
                If temperatura >= _Geral.revTemp(0, x) And temperatura <= _Geral.revTemp(0, x + 1) Then

                    Try
                        _Geral.densprot = interpol(_Geral.revTemp(0, x), temperatura, _Geral.revTemp(0, x + 1), _Geral.revTemp(1, x), _Geral.revTemp(1, x + 1))
                        _Geral.condtprot = interpol(_Geral.revTemp(0, x), temperatura, _Geral.revTemp(0, x + 1), _Geral.revTemp(2, x), _Geral.revTemp(2, x + 1))
                        _Geral.caloreprot = interpol(_Geral.revTemp(0, x), temperatura, _Geral.revTemp(0, x + 1), _Geral.revTemp(3, x), _Geral.revTemp(3, x + 1))
                        _Geral.teorHumidade = interpol(_Geral.revTemp(0, x), temperatura, _Geral.revTemp(0, x + 1), _Geral.revTemp(4, x), _Geral.revTemp(4, x + 1))
                    Catch ex As Exception
                        If My.Settings.UserLanguagePreference = "en" Then
                            _Geral.mensagem = "The thermal properties of the protection material are not defined for " & _Geral.FormatarNum(temperatura, 1) & "ºC! Cannot continue."
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            _Geral.mensagem = "As propriedades do térmicas do material de protecção não estão definidas para a temperatura " & _Geral.FormatarNum(temperatura, 1) & "ºC! Não é possível continuar."
                        End If
                    End Try

                    Exit Sub
                End If
            Else
                ' By this point x is the last column, because no pair bracketed the temperature. A
                ' temperature below the first column's value uses column 0 instead.
                If temperatura < revTemp(0, 0) Then x = 0
                _Geral.densprot = revTemp(1, x)
                _Geral.condtprot = revTemp(2, x)
                _Geral.caloreprot = revTemp(3, x)
                _Geral.teorHumidade = revTemp(4, x)
                Exit Sub
            End If
            x = x + 1
        Loop
    End Sub

    ''' <summary>
    ''' Selects the curve for the checked fire option. With none of the four options checked the
    ''' result is 0, which several stepping loops treat as the end of the fire.
    ''' </summary>
    Function tetagaz(ByVal tempos As Double) As Double

        If Curvas.Option1.Checked Then
            tetagaz = tetaiso(tempos)
        ElseIf Curvas.Option3.Checked Then
            tetagaz = tetafogohid(tempos)
        ElseIf Curvas.Option5.Checked Then
            tetagaz = tetauserdef(tempos)
        ElseIf Curvas.Option6.Checked Then
            tetagaz = tetafogolocal(tempos)
        End If

    End Function

    ''' <summary>
    ''' Net flux from gas to steel: alfaconv · (gas - steel) plus 0.0000000567 times the difference
    ''' of the fourth powers of each temperature plus 273. The radiative term has factor 0.7 for
    ''' carbon steel and 0.4 otherwise. Gas 100 and steel 20 with alfaconv 25 give 2000 + 0.7 ·
    ''' 0.0000000567 · (373⁴ - 293⁴) ≈ 2000 + 476 = 2476.
    ''' </summary>
    Function densfluxo(ByVal alfaconv As Double, ByVal tetagaz As Double, ByVal tetaaco As Double) As Double

        If ActualTipoAco = enumTiposAco.Carbono Then
            densfluxo = alfaconv * (tetagaz - tetaaco) + 0.7 * 0.0000000567 * ((tetagaz + 273) ^ 4 - (tetaaco + 273) ^ 4)
        Else
            densfluxo = alfaconv * (tetagaz - tetaaco) + 0.4 * 0.0000000567 * ((tetagaz + 273) ^ 4 - (tetaaco + 273) ^ 4)
        End If

    End Function

    ''' <summary>
    ''' Flux onto a member from the separated localised fires at time tempo, net of the member's
    ''' losses at temperatura. For each fire whose fl_Lf reaches fl_H, it updates that fire's heat
    ''' release (calc_Q) and area and derives a diameter. From these it builds fl_Qh, fl_Qd, fl_Lh,
    ''' fl_zl and the ratio fl_y, then adds a piecewise flux; other fires add nothing. Those globals
    ''' and fl_CurSeparated are left at the last fire's values.
    ''' </summary>
    Function fl_densfluxo(ByVal temperatura As Double, ByVal tempo As Double) As Double

        Dim i As Integer
        Dim zhall As Double

        Dim tetagazaco As Double
        tetagazaco = 0


        For i = 1 To fl_NumSeparated

            fl_CurSeparated = i

            If fl_Lf(fl_CurSeparated) >= fl_H Then
                fl_Q(fl_CurSeparated) = calc_Q(tempo)

                ' Once a fire's area reaches its cap, fl_MaxAreaFlag freezes it and later calls
                ' stop recomputing it, even if fl_Q falls.
                If Not fl_MaxAreaFlag(fl_CurSeparated) Then

                    If QfuncT Then
                        ' With QfuncT the area is fl_Q / (fl_Qmax / fl_Afi), capped at fl_Afi:
                        ' fl_Qmax 2000000, fl_Afi 4 and fl_Q 1000000 give 2. Otherwise the area is
                        ' fl_Q / (fl_RHRf · 1000), capped at the value that fl_Qmax(1) gives.
                        fl_Area(fl_CurSeparated) = fl_Q(fl_CurSeparated) / (fl_Qmax(fl_CurSeparated) / fl_Afi(fl_CurSeparated))
                        If fl_Area(fl_CurSeparated) >= fl_Afi(fl_CurSeparated) Then
                            fl_Area(fl_CurSeparated) = fl_Afi(fl_CurSeparated)
                            fl_MaxAreaFlag(fl_CurSeparated) = True
                        End If
                    Else
                        fl_Area(fl_CurSeparated) = fl_Q(fl_CurSeparated) / (fl_RHRf * 1000)
                        If fl_Area(fl_CurSeparated) >= (fl_Qmax(1) / (fl_RHRf * 1000)) Then
                            fl_Area(fl_CurSeparated) = (fl_Qmax(1) / (fl_RHRf * 1000))
                            fl_MaxAreaFlag(fl_CurSeparated) = True
                        End If
                    End If
                End If

                ' The diameter is sqrt(4 · area / π), so an area of 2 gives about 1.60. A zero
                ' diameter is replaced by 1 so the power of zhall below stays finite.
                If fl_Area(fl_CurSeparated) > 0 Then zhall = Math.Sqrt(4 * fl_Area(fl_CurSeparated) / Math.PI) Else zhall = 0

                If zhall = 0 Then
                    zhall = 1
                End If

                fl_Qh = fl_Q(fl_CurSeparated) / (1110000 * fl_H ^ (2.5))
                fl_Qd = fl_Q(fl_CurSeparated) / (1110000 * zhall ^ (2.5))
                ' fl_Lh follows from fl_Qh, which divides fl_Q by 1110000 · fl_H^2.5. fl_zl below
                ' takes one of two forms depending on whether fl_Qd is below 1.
                fl_Lh = 2.9 * fl_H * fl_Qh ^ (0.33) - fl_H

                If fl_Qd < 1 Then
                    fl_zl = 2.4 * zhall * ((fl_Qd ^ 0.4) - (fl_Qd ^ (2 / 3)))
                Else
                    fl_zl = 2.4 * zhall * (1 - fl_Qd ^ (0.4))
                End If

                fl_y = (fl_r(fl_CurSeparated) + fl_H + fl_zl) / (fl_Lh + fl_H + fl_zl)


                ' Piecewise flux in fl_y: 100000 up to 0.3, then 136300 - 121000 · fl_y below 1
                ' (0.5 gives 75800), then 15000 · fl_y^-3.7 (2 gives about 1154). The first two
                ' pieces meet at 0.3, where 136300 - 36300 = 100000.
                Select Case fl_y

                    Case Is <= 0.3
                        tetagazaco = tetagazaco + 100000

                    Case Is < 1
                        tetagazaco = tetagazaco + (136300 - 121000 * fl_y)
                    Case Else
                        tetagazaco = tetagazaco + 15000 * fl_y ^ (-3.7)

                End Select
            End If
        Next

        ' The total is capped at 100000. The dialog appears only on the first excess while
        ' fl_HFlag is False; later excesses are capped silently. If fl_HFlag is set but
        ' fl_HFlagContinue is False (the dialog cancelled), the result is 0.
        If tetagazaco > 100000 Then

            If Not fl_HFlag Then
                fl_HFlag = True
                dlgHTot.Text = titulo
                fl_HFlagContinue = (dlgHTot.ShowDialog() = DialogResult.OK)
                mensagem = ""
            Else
                If Not fl_HFlagContinue Then Return 0
            End If

            tetagazaco = 100000
        End If

        ' The member's losses are subtracted: alfaconv · (temperatura - 20) and 0.7 · 0.0000000567
        ' · ((temperatura + 273)^4 - 293^4). A member at 20 therefore keeps the whole incoming
        ' flux.
        fl_densfluxo = tetagazaco - alfaconv * (temperatura - 20) - 0.7 * 0.0000000567 * ((temperatura + 273) ^ 4 - (20 + 273) ^ 4)

    End Function

    ''' <summary>
    ''' Temperature-dependent specific heat. Carbon steel uses four ranges: a cubic below 600 (about
    ''' 439.8 at 20), a term growing towards 738 up to 735, a falling term up to 900, then 650.
    ''' Neighbouring pieces meet: about 760 at 600 and 5000 at 735. Other steel types use one cubic,
    ''' about 455.5 at 20. The ByRef argument is only read.
    ''' </summary>
    Function calorespecif(ByRef tempcaloresp As Double) As Double
        Dim tempcal As Double

        If ActualTipoAco <> enumTiposAco.Carbono Then
            calorespecif = 450 + 0.28 * (tempcaloresp) - 0.000291 * (tempcaloresp ^ 2) + 1.34 * 10 ^ (-7) * ((tempcaloresp) ^ 3)
        Else

            tempcal = tempcaloresp

            If tempcal < 600 Then
                calorespecif = 425 + 0.773 * (tempcaloresp) - 0.00169 * (tempcaloresp ^ 2) + 2.22 * 10 ^ (-6) * ((tempcaloresp) ^ 3)

            ElseIf tempcal < 735 Then
                calorespecif = 666 + 13002 / (738 - (tempcaloresp))

            ElseIf tempcal < 900 Then
                calorespecif = 545 + 17820 / ((tempcaloresp) - 731)
            Else
                calorespecif = 650
            End If
        End If
    End Function

    ''' <summary>
    ''' Plume temperature at height fl_z for fire fl_CurSeparated at time t. It updates that fire's
    ''' heat release and area as fl_densfluxo does, and sets fl_Qc to 0.8 · fl_Q and fl_z0 from the
    ''' diameter and fl_Q. It returns 20 + 0.25 · fl_Qc^(2/3) · (fl_z - fl_z0)^(-5/3), capped at
    ''' 900, or 20 when there is no heat release.
    ''' </summary>
    Function tetafogolocal(ByVal t As Double) As Double

        Dim diametro As Double

        fl_Q(fl_CurSeparated) = calc_Q(t)
        fl_Qc = 0.8 * fl_Q(fl_CurSeparated)

        If Not fl_MaxAreaFlag(fl_CurSeparated) Then

            If QfuncT Then
                fl_Area(fl_CurSeparated) = fl_Q(fl_CurSeparated) / (fl_Qmax(fl_CurSeparated) / fl_Afi(fl_CurSeparated))
                If fl_Area(fl_CurSeparated) >= fl_Afi(fl_CurSeparated) Then
                    fl_Area(fl_CurSeparated) = fl_Afi(fl_CurSeparated)
                    fl_MaxAreaFlag(fl_CurSeparated) = True
                End If
            Else
                fl_Area(fl_CurSeparated) = fl_Q(fl_CurSeparated) / (fl_RHRf * 1000)
                If fl_Area(fl_CurSeparated) >= (fl_Qmax(1) / (fl_RHRf * 1000)) Then
                    fl_Area(fl_CurSeparated) = (fl_Qmax(1) / (fl_RHRf * 1000))
                    fl_MaxAreaFlag(fl_CurSeparated) = True
                End If
            End If
        End If

        If fl_Q(fl_CurSeparated) > 0 Then

            diametro = Math.Sqrt(4 * fl_Area(fl_CurSeparated) / Math.PI)

            fl_z0 = -1.02 * diametro + 0.00524 * fl_Q(fl_CurSeparated) ^ 0.4

            ' If fl_z0 lies above fl_z, it is pulled down to fl_z. The power of zero is then
            ' infinite, and the cap returns 900.
            If fl_z - fl_z0 < 0 Then fl_z0 = fl_z

            tetafogolocal = 20 + 0.25 * fl_Qc ^ (2 / 3) * ((fl_z - fl_z0) ^ (-5 / 3))

            If tetafogolocal = Double.NaN Then tetafogolocal = 20
        Else
            tetafogolocal = 20
        End If

        If tetafogolocal > 900 Then tetafogolocal = 900

    End Function

    ''' <summary>
    ''' Linear interpolation in mTemperatura, where row 0 holds minutes and row 1 temperatures. A
    ''' time outside the table, or a table with fewer than two columns, returns 0. Example: points
    ''' (0, 20) and (10, 500) at 300 s (5 minutes) give 500 - 480 · 5/10 = 260.
    ''' </summary>
    Function tetauserdef(ByVal tempos As Double) As Double

        Dim tminut As Double

        tminut = tempos / 60
        Dim i As Long
        Dim maxi As Long

        maxi = _Geral.mTemperatura.GetLength(1)

        i = 0
        Do While i <= maxi
            'Para garantir que existe pelo menos a primeira entrada para dar valor interpolado
            If mTemperatura.GetLength(1) > i + 1 Then
                ' At a shared boundary time the earlier pair matches first; both pairs give the
                ' same value there.
                If tminut >= mTemperatura(0, i) And tminut <= mTemperatura(0, i + 1) Then
                    tetauserdef = mTemperatura(1, i + 1) - ((mTemperatura(1, i + 1) - mTemperatura(1, i)) * (mTemperatura(0, i + 1) - (tminut)) / (mTemperatura(0, i + 1) - mTemperatura(0, i)))
                    Exit Do
                End If
            Else
                tetauserdef = 0
                Exit Do
            End If
            i = i + 1
        Loop
    End Function

    ''' <summary>
    ''' ISO 834 curve with time in seconds: 20 + 345 · log10(8 · minutes + 1). 60 s gives 20 + 345 ·
    ''' log10(9) ≈ 349, and 3600 s about 945.
    ''' </summary>
    Function tetaiso(ByRef tempsiso As Double) As Double
        tetaiso = 20 + 345 * Math.Log10(8 * (tempsiso / 60) + 1)
    End Function

    ''' <summary>
    ''' Two-exponential curve in seconds that starts at 20 at time 0 and approaches 680 as time
    ''' grows.
    ''' </summary>
    Function tetafogoext(ByRef tempsef As Double) As Double
        tetafogoext = (660) * (1 - 0.687 * Math.Exp(-0.32 * ((tempsef) / 60)) - 0.313 * Math.Exp(-3.8 * ((tempsef) / 60))) + 20
    End Function

    ''' <summary>
    ''' Hydrocarbon curve in seconds: 20 at time 0, approaching 1100. At 600 s it is 1080 · (1 -
    ''' 0.325 · e^-1.67 - 0.675 · e^-25) + 20 ≈ 1034.
    ''' </summary>
    Function tetafogohid(ByRef tempshf As Double) As Double
        tetafogohid = (1080) * (1 - 0.325 * Math.Exp(-0.167 * ((tempshf) / 60)) - 0.675 * Math.Exp(-2.5 * ((tempshf) / 60))) + 20
    End Function

    ''' <summary>
    ''' caloreprot · densidprot · espessprot · massividade / (c_a · 7850), using caloreprot and
    ''' massividade from module state. caloreprot 1000, density 800, thickness 0.02, massividade 150
    ''' and c_a 440 give about 0.69.
    ''' </summary>
    Function fiprot(ByRef densidprot As Double, ByRef espessprot As Double, ByRef teta_aco As Double) As Double
        fiprot = caloreprot * densidprot * espessprot * massividade / (calorespecif(teta_aco) * 7850)
    End Function

    ''' <summary>
    ''' Factor that multiplies massividade in the unprotected-steel step. It is 1 when UserKsh is 1,
    ''' for CHS, SHS and RHS, for 'Other' not defined through RadioButton1, and for 'Other' under
    ''' opção7 or opção8 with defMassividade set. Otherwise it is m times a box-perimeter factor
    ''' divided by massividade, so massividade must be set before the call.
    ''' </summary>
    Function calc_ksh(ByVal m As Double) As Double

        If My.Settings.UserKsh = 1 Then
            Return 1
        End If

        If (perfil = "CHS" Or perfil = "SHS" Or perfil = "RHS") Then
            calc_ksh = 1
        ElseIf perfil = "Outro" Or perfil = "Other" Then
            If (DefPerfil.RadioButton1.Checked) Then
                If (cExposiçãoIH.Option1.Checked) Then
                    ' ((2 · (b + h)) / A) · 10 equals (2 · (b + h) / 1000) / (A / 10000), the same
                    ' form as massividade from calc_supexp. b 200, h 400 and A 100 give 120, and
                    ' with massividade 150 and m 0.9 the result is 0.72.
                    calc_ksh = m * ((2 * (b + h)) / A) / massividade * 10
                ElseIf (cExposiçãoIH.Option2.Checked) Then
                    If (opção5 Or (opção3 And calc_EsforçoTransverso.RadioButton2.Checked)) Then
                        calc_ksh = m * ((2 * b + h) / A) / massividade * 10
                    Else
                        calc_ksh = m * ((2 * h + b) / A) / massividade * 10
                    End If
                End If
            Else
                calc_ksh = 1
            End If
            If (opção7 Or opção8) And defMassividade Then calc_ksh = 1
        ElseIf (perfil = "L") Then
            ' Angles use the diagonal plus both legs and no factor m.
            calc_ksh = ((Math.Sqrt(((b) ^ 2) + ((h) ^ 2)) + b + h) / (A)) / massividade * 10
        Else
            ' Here, and in the 'Other' branch above, the result is 0 when neither exposure option
            ' is checked, because nothing is assigned.
            If (cExposiçãoIH.Option1.Checked) Then
                calc_ksh = m * ((2 * (b + h)) / A) / massividade * 10
            ElseIf (cExposiçãoIH.Option2.Checked) Then
                If (opção5 Or (opção3 And calc_EsforçoTransverso.RadioButton2.Checked)) Then
                    calc_ksh = m * ((2 * b + h) / A) / massividade * 10
                Else
                    calc_ksh = m * ((2 * h + b) / A) / massividade * 10
                End If
            End If
        End If

        Return calc_ksh
    End Function

    ''' <summary>
    ''' Exposed perimeter, either b, h and the other dimensions divided by 1000 or the stored P, for
    ''' the current profile and exposure options. It is the numerator of massividade. Box forms are
    ''' chosen only when the relevant Option5 is checked and esp_prot is not 0, so the result
    ''' depends on the protection thickness held at the time of the call.
    ''' </summary>
    Function calc_supexp() As Double
        Dim strOutro As String
        strOutro = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then
            strOutro = "Other"
        End If

        ' Circular hollow sections, and 'Other' defined through RadioButton3, use four times b for
        ' box exposure and P otherwise.
        If (perfil = "CHS" Or (perfil = strOutro And DefPerfil.RadioButton3.Checked)) Then
            If (cExposiçãoC.Option5.Checked And Not esp_prot = 0) Then
                calc_supexp = 4 * b / 1000
            Else
                calc_supexp = P
            End If
        ElseIf (perfil = "RHS" Or perfil = "SHS" Or (perfil = strOutro And (DefPerfil.RadioButton2.Checked))) Then ' Tubo Rectangular
            ' Rectangular hollow sections use P when fully exposed, otherwise three sides,
            ' choosing between 2 · b + h and 2 · h + b with opção5.
            If (cExposiçãoSR.Option1.Checked) Then
                calc_supexp = P
            Else
                If (opção5) Then
                    'SR4
                    calc_supexp = (2 * b + h) / 1000
                Else
                    calc_supexp = (2 * h + b) / 1000
                End If
            End If
        ElseIf (perfil = "L") Then ' Cantoneira
            If (cExposiçãoL.Option5.Checked And Not esp_prot = 0) Then
                calc_supexp = 2 * (b + h) / 1000
            Else
                calc_supexp = P
            End If
        ElseIf (perfil = strOutro And DefPerfil.RadioButton4.Checked) Then ' "U" aletas exterior
            If (cExposiçãoSR.Option1.Checked) Then
                calc_supexp = (2 * b + 2 * h) / 1000
            Else
                calc_supexp = (b + 2 * h) / 1000
            End If
        ElseIf (perfil = strOutro And DefPerfil.RadioButton5.Checked) Then ' "U" aletas interior
            If (cExposiçãoC.Option5.Checked And Not esp_prot = 0) Then
                calc_supexp = 4 * b / 1000
            Else
                calc_supexp = Math.PI * h / 1000
            End If
        ElseIf (cExposiçãoIH.Option1.Checked) Then ' Em I ou H
            If (cExposiçãoIH.Option5.Checked And Not esp_prot = 0) Then
                calc_supexp = (2 * (b + h)) / 1000
            Else
                calc_supexp = P
            End If
        Else
            If (opção5 Or (opção3 And calc_EsforçoTransverso.RadioButton2.Checked)) Then ' SR3
                If (cExposiçãoIH.Option5.Checked And Not esp_prot = 0) Then
                    calc_supexp = (2 * b + h) / 1000
                Else
                    If (perfil = "IPN") Then
                        calc_supexp = P / 2 + b / 1000
                    Else
                        calc_supexp = (3 * b + -2 * r - tw + 2 * tf + Math.PI * r + d) / 1000
                    End If
                End If
            Else
                If (cExposiçãoIH.Option5.Checked And Not esp_prot = 0) Then
                    calc_supexp = (2 * h + b) / 1000
                Else
                    If (perfil = "IPN") Then
                        calc_supexp = P - b / 1000
                    Else
                        calc_supexp = (3 * b + -4 * r - 2 * tw + 4 * tf + Math.PI * 2 * r + 2 * d) / 1000
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' The fire whose results Curvas.CalcMechanicResponse shows: ISO 834 (resNormal), hydrocarbon
    ''' (resOutras), user-defined (resUtilizador), parametric (resParametrica), localised
    ''' (resFogoLocalizado).
    ''' </summary>
    Public Enum enumMechanicResponseType
        Normal
        Outras
        Utilizador
        Parametric
        Localized
    End Enum

    ''' <summary>
    ''' Compartment (or flame) temperature against time, in the table shape of graph_Q: row 0
    ''' the series name, then one row per 12 s of x_tempo with minutes and degrees.
    ''' </summary>
    Function graph_Compartimento()
        Return graph_Temperaturas(False)
    End Function

    ''' <summary>
    ''' As graph_Compartimento, plus the steel temperature in columns 2 and 3.
    ''' </summary>
    Function graph_CompartimentoAço()
        Return graph_Temperaturas(True)
    End Function

    ''' <summary>
    ''' Samples every 12th index, which is every 12 s at the 1 s step. UBound 3600 gives n = 300 and
    ''' rows 1 to 301 for indices 0 to 3600. UBound 3605 also gives n = 300, so indices 3601 to 3605
    ''' are not shown. Row 0 holds the series names.
    ''' </summary>
    Private Function graph_Temperaturas(ByVal comAço As Boolean) As Object(,)
        Dim n As Integer = UBound(x_tempo) \ 12
        Dim Info(n + 1, If(comAço, 3, 1)) As Object
        Dim nome As String
        If My.Settings.UserLanguagePreference = "pt" Then
            ' The series name follows the UI language and whether the fire is localised.
            nome = If(Navigation.HasLocalizedFire, "Chama", "Compartimento")
        Else
            nome = If(Navigation.HasLocalizedFire, "Flame", "Compartment")
        End If
        Info(0, 0) = nome
        Info(0, 1) = nome
        If comAço Then
            Info(0, 2) = If(My.Settings.UserLanguagePreference = "pt", "Aço", "Steel")
            Info(0, 3) = Info(0, 2)
        End If
        For i As Integer = 0 To n
            Info(i + 1, 0) = x_tempo(i * 12)
            Info(i + 1, 1) = y_curva(i * 12)
            If comAço Then
                Info(i + 1, 2) = x_tempo(i * 12)
                Info(i + 1, 3) = y_aço(i * 12)
            End If
        Next
        Return Info
    End Function

End Module
