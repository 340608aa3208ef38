''' <summary>
''' Works out how steel sections behave in fire under axial force combined with bending about y and
''' z, using section data, partial factors and the reduction function kfy held in shared module
''' state. temp_FT picks a route by class: classes 1 and 2 go to FT_classe12, which searches for the
''' factor at which the bending interaction reaches one, and class 3 goes to the linear FT_classe3
''' sum; tempcrit then converts that factor, while class 4 goes through a confirmation dialog.
''' verifFT12 and verifFT3 check one given temperature and write their outcome to resFlexãoTracção
''' or resFlexãoComposta labels. verifica20C checks the loads with kfy(20), and classeFTy and
''' classeFTz classify the section about each axis. Results leave through return values and through
''' the shared u0, uClass3, textoRes and mensagem, so callers read those after each call.
''' </summary>
Public Module _FlexãoTracção
    ' Class 12
    Public Function FT_classe12(ByVal NfiEd As Double, ByVal MyfiEd As Double, ByVal MzfiEd As Double) As Double

        ' ro is the search residual: the trial factor Kfy_ minus the interaction sum scaled by
        ' Kfy_, so it is zero when the sum equals one, positive while capacity remains and forced
        ' to -1 for any state treated as overloaded.
        Dim ro As Double            'coeficiente de redução
        Dim i As Integer            'contador de ciclos internos e.o.
        Dim w As Double
        Dim Kyy As Double           'coeficiente
        Dim Kzz As Double
        Dim Nrk As Double
        Dim hw As Double
        Dim A_f_efic As Double
        Dim Wly_o As Double
        Dim Wlz_o As Double
        Dim Kfy_ As Double
        Dim lambda_s As Double
        Dim alfaAlm As Double
        Dim psi As Double
        Dim Mv_y As Double
        Dim Mv_z As Double


        'buraco em Ass  %
        A_f_efic = Math.Min((A * 100 - 2 * b * tf) / (A * 100), 0.5)

        'Nrk
        Nrk = A * fy20 / gamaM0 * 0.1 '0.1 - converter (mm2.Mpa) em kN

        'Wly e Wlz %em cm3
        Wly_o = Wply * fy20 / gamaM0 * 0.001  '0.001 - converter(m3.Mpa) em kN
        ' Nrk and these two moments are ambient values divided by gamaM0; every use in the loop
        ' multiplies them by Kfy_·gamaM0/gamaMfi, so gamaM0 cancels and the working resistances
        ' are A or W times fy20·Kfy_/gamaMfi, in kN and kNm.
        Wlz_o = Wplz * fy20 / gamaM0 * 0.001  '0.001 - converter(m3.Mpa) em kN

        ' The search variable starts at the ambient factor kfy(20) and is moved until the given
        ' loads use up the section exactly; the factor reached is what the function returns.
        Kfy_ = kfy(20)
        ' w shrinks by ten after each overshoot, so the search narrows in decades, 0.1, then 0.01,
        ' then 0.001, until ro falls within 1e-6.
        w = 0.1     'passo da redução iterativa (10 iterações para perfazer uma unidade)
        ' A positive start means the first pass neither shrinks w nor counts as an overshoot.
        ro = 1.0    'coef redução

        ' hw is the depth between the two flanges; it is used only in the open-section limits on
        ' NfiEd further down.
        hw = h - 2 * tf
        ' perfilCHS holds the name of a user-defined section in the interface language; such a
        ' section follows the CHS formulas when DefPerfil.RadioButton3 is checked and the RHS/SHS
        ' formulas when RadioButton2 is.
        Dim perfilCHS As String = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then
            perfilCHS = "Other"
        End If

        ' i counts passes; after 10000 passes the loop stops even if ro has not converged, and the
        ' factor reached by then is returned.
        i = 0
        Do
            ' alfaAlm is the axial utilisation at the trial factor, NfiEd over A·fy20·Kfy_/gamaMfi
            ' in kN; lowering the factor raises this ratio and lowers the moment resistances,
            ' which is why stepping down eventually overshoots.
            alfaAlm = NfiEd / (Kfy_ * Nrk * gamaM0 / (gamaMfi))

            ' And binds tighter than Or, so this reads CHS, or the custom name with RadioButton3,
            ' or RHS, or the custom name with RadioButton2, or SHS; every other section takes the
            ' Else branch.
            If perfil = "CHS" Or perfil = perfilCHS And DefPerfil.RadioButton3.Checked = True Or perfil = "RHS" Or perfil = perfilCHS And DefPerfil.RadioButton2.Checked = True Or perfil = "SHS" Then

                ' lambda_s and psi are the area fractions left after removing two b·tf plates and
                ' two h·tw plates, each capped at 0.5, with A·100 on the scale of those products;
                ' A·100 = 6000 and b·tf = 1500 give (6000 − 3000)/6000 = 0.5.
                lambda_s = Math.Min((A * 100 - 2 * b * tf) / (A * 100), 0.5)
                psi = Math.Min((A * 100 - 2 * h * tw) / (A * 100), 0.5)

                ' The y resistance is the full value times (1 − n)/(1 − 0.5·lambda_s), capped at
                ' the full value on the next line; lambda_s = 0.4 and n = 0.5 give 0.5/0.8 =
                ' 0.625, while n = 0.1 gives 1.125 and the cap applies.
                Mv_y = Wly_o * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * lambda_s))
                If Mv_y > Wly_o * Kfy_ * gamaM0 / gamaMfi Then Mv_y = Wly_o * Kfy_ * gamaM0 / gamaMfi

                ' The same reduction and cap about z, with psi in place of lambda_s.
                Mv_z = Wlz_o * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * psi))
                If Mv_z > Wlz_o * Kfy_ * gamaM0 / gamaMfi Then Mv_z = Wlz_o * Kfy_ * gamaM0 / gamaMfi

                ' The uncapped expression is recomputed and compared exactly with the stored
                ' value, so the test holds when at least one axis kept its reduced value, meaning
                ' the axial force governed; for CHS the text is set again below.
                If Mv_y = Wly_o * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * lambda_s)) Or Mv_z = Wlz_o * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * psi)) Then
                    If My.Settings.UserLanguagePreference = "en" Then textoRes = "bending moment, taking into account the effect of the axial force."
                    If My.Settings.UserLanguagePreference = "pt" Then textoRes = "momento flector tendo em conta o efeito do esforço axial."
                Else
                    If My.Settings.UserLanguagePreference = "en" Then textoRes = "bending moment. It was not necessary to take into account the effect of the axial force."
                    If My.Settings.UserLanguagePreference = "pt" Then textoRes = "momento flector não sendo necessário ter em conta o efeito do esforço axial."
                End If

                ' For CHS both axes get the same resistance, full·(1 − n^1.7), with exponents
                ' fixed at 2; n = 0.5 gives 0.5^1.7 ≈ 0.308, so each axis keeps about 0.692 of its
                ' full value and the lambda_s/psi results above are replaced.
                If perfil = "CHS" Or perfil = perfilCHS And DefPerfil.RadioButton3.Checked = True Then
                    Mv_y = Wly_o * Kfy_ * gamaM0 / gamaMfi * (1 - (alfaAlm ^ 1.7))
                    Mv_z = Mv_y
                    Kyy = 2
                    Kzz = 2
                    If My.Settings.UserLanguagePreference = "en" Then textoRes = "bending moment, taking into account the effect of the axial force."
                    If My.Settings.UserLanguagePreference = "pt" Then textoRes = "momento flector tendo em conta o efeito do esforço axial."
                Else
                    ' For RHS/SHS both exponents are 1.66/(1 − 1.13·n²) capped at 6: n = 0.5 gives
                    ' 1.66/0.7175 ≈ 2.31, and the cap is reached near n ≈ 0.80.
                    Kyy = Math.Min(1.66 / (1 - 1.13 * alfaAlm ^ 2), 6)
                    Kzz = Kyy
                End If

            Else
                ' For the other sections the no-interaction text is set first and is overwritten
                ' only where an axis is actually reduced.
                If My.Settings.UserLanguagePreference = "en" Then textoRes = "bending moment. It was not necessary to take into account the effect of the axial force."
                If My.Settings.UserLanguagePreference = "pt" Then textoRes = "momento flector não sendo necessário ter em conta o efeito do esforço axial."

                'lambda_s from expression (6.34) of EN 1993-1-1
                A_f_efic = Math.Min((A * 100 - 2 * b * tf) / (A * 100), 0.5)

                ' Mv_y stays full when NfiEd is within a quarter of the fire axial resistance and
                ' within half the web's fire resistance hw·tw·fy20·Kfy_/gamaMfi/1000 (kN), or when
                ' the reduction ratio would not fall below one; the And pair is grouped before the
                ' Or, so the last clause alone also suffices.
                If NfiEd <= 0.25 * Nrk * Kfy_ * gamaM0 / gamaMfi And NfiEd <= 0.5 * hw * tw * Kfy_ * fy20 / gamaMfi / 1000 Or (1 - alfaAlm) / (1 - 0.5 * A_f_efic) >= 1 Then
                    Mv_y = Wly_o * Kfy_ * gamaM0 / gamaMfi 'Mya1

                Else
                    ' Otherwise the ratio (1 − n)/(1 − 0.5·a), with a = A_f_efic, is applied and
                    ' capped; a = 0.3 and n = 0.4 give 0.6/0.85 ≈ 0.706 of the full resistance.
                    Mv_y = Math.Min(Wly_o * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * A_f_efic)), Wly_o * Kfy_ * gamaM0 / gamaMfi)

                    If My.Settings.UserLanguagePreference = "en" Then textoRes = "bending moment, taking into account the effect of the axial force."
                    If My.Settings.UserLanguagePreference = "pt" Then textoRes = "momento flector tendo em conta o efeito do esforço axial."
                End If

                ' The z resistance stays full while NfiEd does not exceed the whole web's fire
                ' resistance, or while n is at most a.
                If NfiEd <= hw * tw * fy20 * Kfy_ / gamaMfi / 1000 Then
                    Mv_z = Wlz_o * Kfy_ * gamaM0 / gamaMfi
                Else
                    If alfaAlm <= A_f_efic Then
                        Mv_z = Wlz_o * Kfy_ * gamaM0 / gamaMfi
                    Else
                        ' Above a, the z resistance falls with the square of (n − a)/(1 − a): a =
                        ' 0.4 and n = 0.6 give (0.2/0.6)² ≈ 0.111, so Mv_z ≈ 0.889 of full, and at
                        ' n = 1 it reaches zero.
                        Mv_z = Wlz_o * Kfy_ * gamaM0 / gamaMfi * (1 - ((alfaAlm - A_f_efic) / (1 - A_f_efic)) ^ 2)

                        If My.Settings.UserLanguagePreference = "en" Then textoRes = "bending moment, taking into account the effect of the axial force."
                        If My.Settings.UserLanguagePreference = "pt" Then textoRes = "momento flector tendo em conta o efeito do esforço axial."

                    End If
                End If

                ' Open sections use exponent 2 about y and 5n about z, never below 1: n = 0.3
                ' gives Kzz = 1.5, and n = 0.1 gives 1.
                Kyy = 2
                Kzz = Math.Max(5 * alfaAlm, 1)
            End If

            ' ro still holds the previous pass's residual here, so an overshoot on that pass
            ' divides w by ten before this pass steps; consecutive negative passes keep dividing
            ' it.
            If ro < 0 Then w = w / 10
            ' A zero moment adds 0 to the sum for any positive exponent, and the other axis's
            ' exponent is set to 1, so the check becomes linear in the remaining moment.
            If MyfiEd = 0 Then Kzz = 1
            If MzfiEd = 0 Then Kyy = 1
            ' The shared u0 receives the interaction sum times Kfy_, so ro = Kfy_·(1 − sum) on the
            ' next line and is positive while the section has spare capacity at the trial factor.
            u0 = ((MzfiEd / Mv_z) ^ Kzz + (MyfiEd / Mv_y) ^ Kyy) * Kfy_
            ro = Kfy_ - u0
            ' A negative reduced resistance (n above one) or a residual that is not positive,
            ' including exactly zero or NaN, counts as an overshoot; ro = -1 makes the factor step
            ' back up and keeps the loop running.
            If Mv_z < 0 Or Mv_y < 0 Or Not (ro > 0) Then ro = -1
            ' An overshoot raises the factor by w, and spare capacity above 1e-6 lowers it. If the
            ' sum reaches one at 0.4372 and the start is 1.0, the factor runs 0.9 … 0.4
            ' (overshoot), then 0.5; with w = 0.01 it falls to 0.43, then back to 0.44; with w =
            ' 0.001 it falls to 0.437, back to 0.438, and so on.
            If ro < 0 Then
                Kfy_ = Kfy_ + w
            ElseIf ro > 0.000001 Then
                Kfy_ = Kfy_ - w
            End If

            ' Each pass repeats the full resistance evaluation; the exit needs |ro| < 1e-6 or more
            ' than 10000 passes.
            i = i + 1

        Loop Until Math.Abs(ro) < 0.000001 Or i > 10000

        ' With opção10b set the explanatory text is cleared, so nothing is reported in that mode.
        If opção10b Then
            textoRes = ""
        End If

        ' u0 is overwritten with the final factor, so afterwards the shared u0 and the return
        ' value agree and the interaction sum from the loop is gone.
        u0 = Kfy_
        Return Kfy_

    End Function

    ' Class 3
    Public Function FT_classe3(ByVal NfiEd As Double, ByVal MyfiEd As Double, ByVal MzfiEd As Double) As Double

        Dim Kfy_ As Double                   'valor calculado pela função
        Dim Nrk As Double
        Dim Wy_fi As Double
        Dim Wz_fi As Double

        ' Class 3 uses the elastic moduli Wy and Wz and divides by gamaMfi directly, giving
        ' ambient fire-design resistances in kN and kNm with no temperature factor.
        Nrk = A * fy20 / gamaMfi * 0.1
        Wy_fi = Wy * fy20 / gamaMfi * 0.001
        Wz_fi = Wz * fy20 / gamaMfi * 0.001

        ' The result is the linear utilisation N/Nrk + My/Wy,fi + Mz/Wz,fi at ambient strength;
        ' 200/1000 + 30/150 + 5/50 gives 0.5, which temp_FT compares with kfy(20) and passes to
        ' tempcrit.
        Kfy_ = NfiEd / Nrk + MyfiEd / Wy_fi + MzfiEd / Wz_fi

        ' Class 3 never reduces the moments for axial force, so the no-interaction text is set
        ' every time.
        If My.Settings.UserLanguagePreference = "en" Then textoRes = "bending moment. It was not necessary to take into account the effect of the axial force."
        If My.Settings.UserLanguagePreference = "pt" Then textoRes = "momento flector não sendo necessário ter em conta o efeito do esforço axial."

        ' u0 mirrors the returned ratio, as it does after FT_classe12.
        u0 = Kfy_

        If opção10b Then
            textoRes = ""
        End If

        Return Kfy_

    End Function

    ''' <summary>
    ''' The result is 0 unless a branch assigns it, so 0 marks both a rejected class 4 and a section
    ''' that fails at ambient strength.
    ''' </summary>
    Public Function temp_FT(ByVal classe As Short, ByVal NfiEd As Double, ByVal MyfiEd As Double, ByVal MzfiEd As Double) As Double
        Dim verifica_classe_4 As DialogResult

        ' Only moment magnitudes reach FT_classe3 and FT_classe12; NfiEd keeps its sign.
        MyfiEd = Math.Abs(MyfiEd)
        MzfiEd = Math.Abs(MzfiEd)

        Select Case classe
            Case 4
                ' Class 4 has no calculation: the user answers dlgClasse4ok, and OK yields 350,
                ' while any other answer leaves the result 0 and sets the shared mensagem to "0".
                verifica_classe_4 = dlgClasse4ok.ShowDialog
                If verifica_classe_4 = Windows.Forms.DialogResult.OK Then
                    temp_FT = 350
                Else
                    mensagem = "0"
                End If
            Case 3
                ' A ratio above kfy(20) means the section is overloaded before any reduction, so
                ' only a warning is shown; otherwise the same ratio is computed again and handed
                ' to tempcrit.
                If FT_classe3(NfiEd, MyfiEd, MzfiEd) > kfy(20) Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Fórmula de resistência dá valor superior a 1!"
                        mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "Resistance formula gives a value greater than 1!"
                        mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                    ' The box uses the shared titulo; with a language other than pt or en,
                    ' mensagem keeps whatever text it held before.
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)

                Else
                    temp_FT = tempcrit(FT_classe3(NfiEd, MyfiEd, MzfiEd))

                End If
            ' Case Else covers classes 1 and 2 and any value other than 3 or 4.
            Case Else
                ' The iterative search runs once here and, on success, again for tempcrit, so u0
                ' and textoRes are left as set by the second run.
                If FT_classe12(NfiEd, MyfiEd, MzfiEd) > kfy(20) Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Fórmula de resistência dá valor superior a 1!"
                        mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "Resistance formula gives a value greater than 1!"
                        mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)

                Else
                    temp_FT = tempcrit(FT_classe12(NfiEd, MyfiEd, MzfiEd))
                End If
        End Select

        ' temp_FT is the function's own variable, still 0 when no branch assigned it.
        Return temp_FT

    End Function


    ' Verificação segurança pela formula da ENV para classe 1 ou 2 ---------------------------------------------------------------------------------------------------------------
    Public Sub verifFT12(ByVal temperatura As Double, ByVal NfiEd As Double, ByVal MyfiEd As Double, ByVal MzfiEd As Double)
        Dim Kfy_ As Double
        Dim Nrk As Double
        Dim Kyy As Double           'coeficiente
        Dim Kzz As Double
        Dim lambda_s As Double          'lambda_s from expression (6.34) of EN 1993-1-1
        Dim flagNegY As Boolean
        Dim flagNegZ As Boolean

        Dim hw As Double
        Dim NfiRd As Double
        Dim Wly As Double
        Dim Wlz As Double
        Dim alfaAlm As Double
        Dim psi As Double
        Dim Mv_y As Double
        Dim Mv_z As Double
        Dim My_ As Double
        Dim perfilCHS As String


        ' The factor is taken directly at the given temperatura, whereas FT_classe12 searches for
        ' it.
        Kfy_ = kfy(temperatura)

        'Nrk
        Nrk = A * fy20 / gamaM0 * 0.1
        ' NfiRd equals Nrk·Kfy_·gamaM0/gamaMfi, the fire axial resistance in kN; the open-section
        ' limit below uses it, while the first check uses the Nrk form.
        NfiRd = A * fy20 * 0.1 * Kfy_ / gamaMfi
        hw = h - 2 * tf
        'flexão
        'Nrk
        If NfiEd > Nrk * Kfy_ * gamaM0 / gamaMfi Then
            ' When the axial force alone exceeds the fire resistance, only this warning appears,
            ' and no label or textoRes is updated.
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O valor de cálculo do esforço axial actuante em situação de incêndio é maior que o valor de cálculo"
                mensagem = mensagem & vbCr & "do esforço axial resistente a " & FormatarNum(temperatura, 1) & " ºC (=" & FormatarNum(Nrk * Kfy_ * gamaM0 / gamaMfi, 3) & " kN) usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2!"

                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If
            If My.Settings.UserLanguagePreference = "en" Then

                mensagem = "The design axial load is higher than the design resistance axial load at " & FormatarNum(temperatura, 1) & " ºC (=" & FormatarNum(Nrk * Kfy_ * gamaM0 / gamaMfi, 3) & " kN)"

                mensagem = mensagem & vbCr & "from clause 4.2.3 of EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
            End If
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        Else
            'parametro de esforço axial
            alfaAlm = NfiEd / (Kfy_ * Nrk * gamaM0 / gamaMfi)

            ' These are plastic resistances at ambient strength divided by gamaM0; the moment
            ' checks multiply by gamaM0/gamaMfi, so they compare with W·fy20/gamaMfi without Kfy_.
            Wly = Wply * fy20 / gamaM0 * 0.001
            Wlz = Wplz * fy20 / gamaM0 * 0.001

            ' no eixo y
            If MyfiEd > Wly * gamaM0 / gamaMfi Then
                ' Each moment above its ambient fire-design resistance writes mensagem; when both
                ' axes exceed, the z text replaces the y text.
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem = mensagem & vbCr & "do momento flector resistente à temperatura normal (=" & FormatarNum(Wly * gamaM0 / gamaMfi, 3) & " kNm) de acordo com a EN 1993-1-2!"
                    mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                End If

                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The design moment is higher than the design resistance moment"
                    mensagem = mensagem & vbCr & "at normal temperature (=" & FormatarNum(Wly * gamaM0 / gamaMfi, 3) & " kNm) according to EN 1993-1-2!"
                    mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                End If
            End If

            ' no eixo z
            If MzfiEd > Wlz * gamaM0 / gamaMfi Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem = mensagem & vbCr & "do momento flector resistente à temperatura normal (=" & FormatarNum(Wlz * gamaM0 / gamaMfi, 3) & " kNm) de acordo com a EN 1993-1-2!"
                    mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The design moment is higher than the design resistance moment"
                    mensagem = mensagem & vbCr & "at normal temperature (=" & FormatarNum(Wlz * gamaM0 / gamaMfi, 3) & " kNm) according to EN 1993-1-2!"
                    mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                End If
            End If

            ' This test assumes the shared mensagem is empty on entry; any text already there also
            ' stops the check after being shown.
            If mensagem <> "" Then
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Else


                perfilCHS = "Outro"
                If My.Settings.UserLanguagePreference = "en" Then
                    perfilCHS = "Other"
                End If


                ' The two flags record whether axial force lowered each axis, and they serve only
                ' to choose textoRes.
                flagNegY = False
                flagNegZ = False
                If perfil = "CHS" Or perfil = perfilCHS And DefPerfil.RadioButton3.Checked = True Or perfil = "RHS" Or perfil = perfilCHS And DefPerfil.RadioButton2.Checked = True Or perfil = "SHS" Then

                    lambda_s = Math.Min((A * 100 - 2 * b * tf) / (A * 100), 0.5)
                    psi = Math.Min((A * 100 - 2 * h * tw) / (A * 100), 0.5)

                    My_ = Wly * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * lambda_s))
                    Kyy = (1 - alfaAlm) / (1 - 0.5 * lambda_s)
                    ' Mv_y and Mv_z use the same reduction and cap as FT_classe12, but at the
                    ' fixed Kfy_ of this temperature.
                    Mv_y = Math.Min(Wly * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * lambda_s)), Wly * Kfy_ * gamaM0 / gamaMfi)

                    Mv_z = Math.Min(Wlz * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * psi)), Wlz * Kfy_ * gamaM0 / gamaMfi)

                    ' A capped value equal to the full one means no reduction; only a value
                    ' strictly below it flags the axis.
                    If Mv_y < Wly * Kfy_ * gamaM0 / gamaMfi Then flagNegY = True
                    If Mv_z < Wlz * Kfy_ * gamaM0 / gamaMfi Then flagNegZ = True

                    ' For CHS both axes get (1 − n^1.7) and both are flagged whatever n is,
                    ' including n = 0, where the factor is 1.
                    If perfil = "CHS" Or perfil = perfilCHS And DefPerfil.RadioButton3.Checked = True Then
                        Mv_y = Wly * Kfy_ * gamaM0 / gamaMfi * (1 - (alfaAlm ^ 1.7))
                        Mv_z = Mv_y
                        flagNegY = True
                        flagNegZ = True
                        Kyy = 2
                        Kzz = 2
                    Else
                        ' This uses the same capped RHS/SHS exponent as FT_classe12: n = 0.5 gives
                        ' about 2.31.
                        Kyy = Math.Min(1.66 / (1 - 1.13 * alfaAlm ^ 2), 6)
                        Kzz = Kyy
                    End If

                Else
                    ' lambda_s takes the place that A_f_efic has in FT_classe12.
                    lambda_s = Math.Min((A * 100 - 2 * b * tf) / (A * 100), 0.5)

                    ' This has no clause for a reduction ratio at or above one; the Min cap
                    ' returns the full value in that case anyway, and the flag is set only when
                    ' the reduction bites.
                    If NfiEd <= 0.25 * NfiRd And NfiEd <= 0.5 * hw * tw * fy20 * Kfy_ / gamaMfi / 1000 Then
                        Mv_y = Wly * Kfy_ * gamaM0 / gamaMfi

                    Else
                        Mv_y = Math.Min(Wly * Kfy_ * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * lambda_s)), Wly * Kfy_ * gamaM0 / gamaMfi)
                        If Mv_y < Wly * Kfy_ * gamaM0 / gamaMfi Then flagNegY = True

                    End If

                    ' Mz stays full while NfiEd is within the web's fire resistance or n is at
                    ' most lambda_s.
                    If NfiEd <= hw * tw * fy20 * Kfy_ / gamaMfi / 1000 Then
                        Mv_z = Wlz * Kfy_ * gamaM0 / gamaMfi
                    Else
                        If alfaAlm <= lambda_s Then
                            Mv_z = Wlz * Kfy_ * gamaM0 / gamaMfi
                        Else
                            ' This formula runs only for n > lambda_s, where its factor is below
                            ' one, so the flag is always set here.
                            Mv_z = Wlz * Kfy_ * gamaM0 / gamaMfi * (1 - ((alfaAlm - lambda_s) / (1 - lambda_s)) ^ 2)
                            flagNegZ = True
                        End If
                    End If
                    Kyy = 2
                    Kzz = Math.Max(5 * alfaAlm, 1)
                End If

                ' A zero moment has nothing to reduce, so its flag is cleared and the text
                ' mentions only the loaded axis.
                If MyfiEd = 0 Then flagNegY = False
                If MzfiEd = 0 Then flagNegZ = False

                ' The four texts cover both axes, y only, z only and neither, in that order of
                ' priority.
                If Not opção10b Then
                    If flagNegY And flagNegZ Then
                        If My.Settings.UserLanguagePreference = "en" Then textoRes = "It was necessary to take into account the effect of axial force on My,Rd and Mz,Rd."
                        If My.Settings.UserLanguagePreference = "pt" Then textoRes = "Foi necessário ter em conta o efeito do esforço axial para My,Rd e Mz,Rd."

                    ElseIf flagNegY Then
                        If My.Settings.UserLanguagePreference = "en" Then textoRes = "It was necessary to take into account the effect of axial force on My,Rd."
                        If My.Settings.UserLanguagePreference = "pt" Then textoRes = "Foi necessário ter em conta o efeito do esforço axial para My,Rd."

                    ElseIf flagNegZ Then
                        If My.Settings.UserLanguagePreference = "en" Then textoRes = "It was necessary to take into account the effect of axial force on Mz,Rd."
                        If My.Settings.UserLanguagePreference = "pt" Then textoRes = "Foi necessário ter em conta o efeito do esforço axial para Mz,Rd."

                    Else
                        If My.Settings.UserLanguagePreference = "en" Then textoRes = "It was not necessary to take into account the effect of axial force."
                        If My.Settings.UserLanguagePreference = "pt" Then textoRes = "Não foi necessário ter em conta o efeito do esforço axial."

                    End If
                Else
                    ' In opção10b mode the explanation is left empty.
                    textoRes = ""
                End If

                ' verif. da resistencia
                If MyfiEd = 0 Or MzfiEd = 0 Then
                    ' With a zero moment the check is uniaxial; when MyfiEd is zero, the z moment
                    ' and Mv_z are copied into My_ and Mv_y so one code path reports them, and
                    ' with both zero u0 becomes 0.
                    If MyfiEd = 0 Then
                        My_ = MzfiEd
                        Mv_y = Mv_z
                    Else
                        My_ = MyfiEd
                        Mv_y = Mv_y
                    End If

                    ' The ratio is the moment over its reduced resistance: 120 kNm against 150 kNm
                    ' gives 0.8, which passes.
                    u0 = Math.Abs(My_) / Mv_y

                    If u0 > 1 Then
                        ' opção10 picks the results form: resFlexãoTracção when set,
                        ' resFlexãoComposta otherwise, and the label numbers differ between the
                        ' two.
                        If opção10 Then
                            If My.Settings.UserLanguagePreference = "en" Then
                                resFlexãoTracção.Label1.Text = "Cross-sectional resistance is not verified!"
                                resFlexãoTracção.Label6.Text = "(Eq. 6.31, EN 1993-1-1, adapted for fire situation)"
                            End If
                            If My.Settings.UserLanguagePreference = "pt" Then
                                resFlexãoTracção.Label1.Text = "A resistência não é verificada!"
                                resFlexãoTracção.Label6.Text = "(Eq. 6.31, EN 1993-1-1, adaptada para situação de incêndio)"
                            End If
                            ' The label shows acting and resisting moments in kNm, in red on
                            ' failure.
                            resFlexãoTracção.Label2.Text = FormatarNum(My_, 3) & " kNm > " & FormatarNum(Mv_y, 3) & " kNm"
                            resFlexãoTracção.Label2.ForeColor = Color.Red
                        Else
                            If My.Settings.UserLanguagePreference = "en" Then
                                resFlexãoComposta.Label6.Text = "Cross-sectional resistance is not verified!"
                                resFlexãoComposta.Label8.Text = "(Eq. 6.31, EN 1993-1-1, adapted for fire situation)"
                            End If
                            If My.Settings.UserLanguagePreference = "pt" Then
                                resFlexãoComposta.Label6.Text = "A resistência não é verificada!"
                                resFlexãoComposta.Label8.Text = "(Eq. 6.31, EN 1993-1-1, adaptada para situação de incêndio)"
                            End If
                            resFlexãoComposta.Label7.Text = FormatarNum(My_, 3) & " kNm > " & FormatarNum(Mv_y, 3) & " kNm"
                            resFlexãoComposta.Label7.ForeColor = Color.Red
                        End If
                    Else
                        ' On success only resFlexãoTracção also gets its temperature caption.
                        If opção10 Then
                            If My.Settings.UserLanguagePreference = "en" Then
                                resFlexãoTracção.Label1.Text = "The cross-sectional resistance is verified!"
                                resFlexãoTracção.Label6.Text = "(Eq. 6.31, EN 1993-1-1, adapted for fire situation)"
                                resFlexãoTracção.Label5.Text = "Temperature: "
                            End If
                            If My.Settings.UserLanguagePreference = "pt" Then
                                resFlexãoTracção.Label1.Text = "A resistência é verificada!"
                                resFlexãoTracção.Label6.Text = "(Eq. 6.31, EN 1993-1-1, adaptada para situação de incêndio)"
                                resFlexãoTracção.Label5.Text = "Temperatura: "
                            End If
                            ' The "<" sign is printed even when the moment equals the resistance,
                            ' since only u0 > 1 counts as failure.
                            resFlexãoTracção.Label2.Text = FormatarNum(My_, 3) & " kNm < " & FormatarNum(Mv_y, 3) & " kNm"
                            resFlexãoTracção.Label2.ForeColor = Color.Black
                        Else
                            If My.Settings.UserLanguagePreference = "en" Then
                                resFlexãoComposta.Label6.Text = "The cross-sectional resistance is verified!"
                                resFlexãoComposta.Label8.Text = "(Eq. 6.31, EN 1993-1-1, adapted for fire situation)"
                            End If
                            If My.Settings.UserLanguagePreference = "pt" Then
                                resFlexãoComposta.Label6.Text = "A resistência é verificada!"
                                resFlexãoComposta.Label8.Text = "(Eq. 6.31, EN 1993-1-1, adaptada para situação de incêndio)"
                            End If
                            resFlexãoComposta.Label7.Text = FormatarNum(My_, 3) & " kNm < " & FormatarNum(Mv_y, 3) & " kNm"
                            resFlexãoComposta.Label7.ForeColor = Color.Black
                        End If
                    End If
                Else
                    ' The biaxial interaction raises each ratio to its exponent: Mz/Mv_z = 0.5
                    ' with Kzz = 1.5 and My/Mv_y = 0.6 with Kyy = 2 give 0.354 + 0.36 ≈ 0.714,
                    ' which passes.
                    u0 = (Math.Abs(MzfiEd) / Mv_z) ^ Kzz + (Math.Abs(MyfiEd) / Mv_y) ^ Kyy

                    ' A failing u0 is shown with three decimals against 1.0, in red.
                    If u0 > 1 Then
                        If opção10 Then
                            If My.Settings.UserLanguagePreference = "en" Then
                                resFlexãoTracção.Label1.Text = "Cross-sectional resistance is not verified!"
                                resFlexãoTracção.Label6.Text = "(Eq. 6.41, EN 1993-1-1, adapted for fire situation)"
                            End If
                            If My.Settings.UserLanguagePreference = "pt" Then
                                resFlexãoTracção.Label1.Text = "A resistência não é verificada!"
                                resFlexãoTracção.Label6.Text = "(Eq. 6.41, EN 1993-1-1, adaptada para situação de incêndio)"
                            End If
                            resFlexãoTracção.Label2.Text = FormatarNum(u0, 3) & " > 1.0"
                            resFlexãoTracção.Label2.ForeColor = Color.Red
                        Else
                            If My.Settings.UserLanguagePreference = "en" Then
                                resFlexãoComposta.Label6.Text = "Cross-sectional resistance is not verified!"
                                resFlexãoComposta.Label8.Text = "(Eq. 6.41, EN 1993-1-1, adapted for fire situation)"
                            End If
                            If My.Settings.UserLanguagePreference = "pt" Then
                                resFlexãoComposta.Label6.Text = "A resistência não é verificada!"
                                resFlexãoComposta.Label8.Text = "(Eq. 6.41, EN 1993-1-1, adaptada para situação de incêndio)"
                            End If
                            resFlexãoComposta.Label7.Text = FormatarNum(u0, 3) & " > 1.0"
                            resFlexãoComposta.Label7.ForeColor = Color.Red
                        End If
                    Else
                        If opção10 Then
                            If My.Settings.UserLanguagePreference = "en" Then
                                resFlexãoTracção.Label1.Text = "The cross-sectional resistance is verified!"
                                resFlexãoTracção.Label6.Text = "(Eq. 6.41, EN 1993-1-1, adapted for fire situation)"
                                resFlexãoTracção.Label5.Text = "Temperature: "
                            End If
                            If My.Settings.UserLanguagePreference = "pt" Then
                                resFlexãoTracção.Label1.Text = "A resistência é verificada!"
                                resFlexãoTracção.Label6.Text = "(Eq. 6.41, EN 1993-1-1, adaptada para situação de incêndio)"
                                resFlexãoTracção.Label5.Text = "Temperatura: "
                            End If
                            resFlexãoTracção.Label2.Text = FormatarNum(u0, 3) & " < 1.0"
                            resFlexãoTracção.Label2.ForeColor = Color.Black
                        Else
                            If My.Settings.UserLanguagePreference = "en" Then
                                resFlexãoComposta.Label6.Text = "The cross-sectional resistance is verified!"
                                resFlexãoComposta.Label8.Text = "(Eq. 6.41, EN 1993-1-1, adapted for fire situation)"
                            End If
                            If My.Settings.UserLanguagePreference = "pt" Then
                                resFlexãoComposta.Label6.Text = "A resistência é verificada!"
                                resFlexãoComposta.Label8.Text = "(Eq. 6.41, EN 1993-1-1, adaptada para situação de incêndio)"
                            End If
                            resFlexãoComposta.Label7.Text = FormatarNum(u0, 3) & " < 1.0"
                            resFlexãoComposta.Label7.ForeColor = Color.Black
                        End If
                    End If
                End If

            End If

        End If

    End Sub

    '' Verificação segurança pela formula da ENV para classe 3 ---------------------------------------------------------------------------------------------------------------
    Public Sub verifFT3(ByVal temperatura As Double, ByVal NfiEd As Double, ByVal MyfiEd As Double, ByVal MzfiEd As Double)
        Dim Kfy_ As Double
        Dim Nrk As Double
        Dim hw As Double
        Dim fyctAA As Double
        Dim NfiRd As Double
        Dim Wly As Double
        Dim Wlz As Double

        ' Magnitudes are used, so the moment checks and the stress sum do not depend on moment
        ' sign.
        MyfiEd = Math.Abs(MyfiEd)
        MzfiEd = Math.Abs(MzfiEd)

        ' This is the reduction factor at the requested temperature; it enters only the yield
        ' comparison and the axial check.
        Kfy_ = kfy(temperatura)

        'Nrk
        Nrk = A * fy20 / gamaM0 * 0.1
        NfiRd = A * fy20 * 0.1 * Kfy_ / gamaMfi
        hw = h - 2 * tf
        ' These are elastic resistances at ambient strength in kNm; the checks multiply them by
        ' gamaM0/gamaMfi.
        Wly = Wy * fy20 / gamaM0 * 0.001
        Wlz = Wz * fy20 / gamaM0 * 0.001

        'flexão
        'Nrk
        If NfiEd > Nrk * Kfy_ * gamaM0 / gamaMfi Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O valor de cálculo do esforço axial actuante em situação de incêndio é maior que o valor de cálculo"
                mensagem = mensagem & vbCr & "do esforço axial resistente a " & FormatarNum(temperatura, 3) & " ºC (=" & FormatarNum(Nrk * Kfy_ * gamaM0 / gamaMfi, 3) & " kN) usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The design axial load is higher than the design resistance axial load at " & FormatarNum(temperatura, 3) & " ºC (=" & FormatarNum(Nrk * Kfy_ * gamaM0 / gamaMfi, 3) & " kN)"
                mensagem = mensagem & vbCr & "from clause 4.2.3 of EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
            End If

            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)

        Else
            ' The messages follow the same logic as verifFT12, the z text replacing the y text,
            ' and they also rely on mensagem being empty on entry.
            If MyfiEd > Wly * gamaM0 / gamaMfi Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem = mensagem & vbCr & "do momento flector resistente à temperatura normal (=" & FormatarNum(Wly * gamaM0 / gamaMfi, 3) & " kNm) de acordo com a EN 1993-1-2!"
                    mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                End If


                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The design moment is higher than the design resistance moment"
                    mensagem = mensagem & vbCr & "at normal temperature (=" & FormatarNum(Wly * gamaM0 / gamaMfi, 3) & " kNm) according to EN 1993-1-2!"
                    mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                End If
            End If

            If MzfiEd > Wlz * gamaM0 / gamaMfi Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem = mensagem & vbCr & "do momento flector resistente à temperatura normal (=" & FormatarNum(Wlz * gamaM0 / gamaMfi, 3) & " kNm) de acordo com a EN 1993-1-2!"
                    mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                End If

                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The design moment is higher than the design resistance moment"
                    mensagem = mensagem & vbCr & "at normal temperature (=" & FormatarNum(Wlz * gamaM0 / gamaMfi, 3) & " kNm) according to EN 1993-1-2!"
                    mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                End If
            End If

            If mensagem <> "" Then
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Else

                ' The shared uClass3 is the sum of axial and bending stresses in MPa times
                ' gamaMfi: kN over A·0.1 and kNm over W·0.001; NfiEd = 100 kN, A = 50 and gamaMfi
                ' = 1 give 20 MPa for the axial part.
                uClass3 = NfiEd / (A / gamaMfi * 0.1) + MyfiEd / (Wy / gamaMfi * 0.001) + MzfiEd / (Wz / gamaMfi * 0.001)
                'verif. da resistencia
                fyctAA = Kfy_ * fy20

                ' The stress sum is compared with the reduced yield strength Kfy_·fy20 in MPa;
                ' fy20 = 355 and Kfy_ = 0.5 give 177.5 MPa.
                If uClass3 > fyctAA Then
                    ' The form is chosen by opção10 as in verifFT12, and here the labels show the
                    ' two stresses rather than a ratio.
                    If opção10 Then
                        If My.Settings.UserLanguagePreference = "en" Then
                            resFlexãoTracção.Label1.Text = "Cross-sectional resistance is not verified!"
                            resFlexãoTracção.Label6.Text = "(Eq. 6.42, EN 1993-1-1, adapted for fire situation)"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            resFlexãoTracção.Label1.Text = "A resistência não é verificada!"
                            resFlexãoTracção.Label6.Text = "(Eq. 6.42, EN 1993-1-1, adaptada para situação de incêndio)"
                        End If
                        resFlexãoTracção.Label2.Text = FormatarNum(uClass3, 3) & " MPa > " & FormatarNum(fyctAA, 3) & " MPa"
                        resFlexãoTracção.Label2.ForeColor = Color.Red
                    Else
                        If My.Settings.UserLanguagePreference = "en" Then
                            resFlexãoComposta.Label6.Text = "Cross-sectional resistance is not verified!"
                            resFlexãoComposta.Label8.Text = "(Eq. 6.42, EN 1993-1-1, adapted for fire situation)"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            resFlexãoComposta.Label6.Text = "A resistência não é verificada!"
                            resFlexãoComposta.Label8.Text = "(Eq. 6.42, EN 1993-1-1, adaptada para situação de incêndio)"
                        End If
                        resFlexãoComposta.Label7.Text = FormatarNum(uClass3, 3) & " MPa > " & FormatarNum(fyctAA, 3) & " MPa"
                        resFlexãoComposta.Label7.ForeColor = Color.Red

                    End If
                Else
                    If opção10 Then
                        If My.Settings.UserLanguagePreference = "en" Then
                            resFlexãoTracção.Label1.Text = "The cross-sectional resistance is verified!"
                            resFlexãoTracção.Label6.Text = "(Eq. 6.42, EN 1993-1-1, adapted for fire situation)"
                            resFlexãoTracção.Label5.Text = "Temperature: "
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            resFlexãoTracção.Label1.Text = "A resistência é verificada!"
                            resFlexãoTracção.Label6.Text = "(Eq. 6.42, EN 1993-1-1, adaptada para situação de incêndio)"
                            resFlexãoTracção.Label5.Text = "Temperatura: "
                        End If
                        resFlexãoTracção.Label2.Text = FormatarNum(uClass3, 3) & " MPa < " & FormatarNum(fyctAA, 3) & " MPa"
                        resFlexãoTracção.Label2.ForeColor = Color.Black

                    Else

                        If My.Settings.UserLanguagePreference = "en" Then
                            resFlexãoComposta.Label6.Text = "The cross-sectional resistance is verified!"
                            resFlexãoComposta.Label8.Text = "(Eq. 6.42, EN 1993-1-1, adapted for fire situation)"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            resFlexãoComposta.Label6.Text = "A resistência é verificada!"
                            resFlexãoComposta.Label8.Text = "(Eq. 6.42, EN 1993-1-1, adaptada para situação de incêndio)"
                        End If
                        resFlexãoComposta.Label7.Text = FormatarNum(uClass3, 3) & " MPa < " & FormatarNum(fyctAA, 3) & " MPa"
                        resFlexãoComposta.Label7.ForeColor = Color.Black
                    End If
                End If

            End If

        End If


    End Sub

    ' Verificação segurança pela formula da ENV para qualquer classe --------------------------------------------------------------------------------------------------------------------------
    Public Function verifica20C() As Boolean
        Dim MyfiEd_ As Boolean
        Dim MzfiEd_ As Boolean
        Dim NfiEd_ As Boolean
        ' This u0 is local, so the interaction computed below never reaches the shared u0 that
        ' other procedures set.
        Dim u0 As Double
        Dim Nrk As Double
        Dim Nfi_Rd As Double
        Dim Wely_0 As Double
        Dim Welz_0 As Double
        Dim Kyy As Double
        Dim Kzz As Double
        Dim hw As Double
        Dim tabela As Double
        Dim perfilCHS As String
        Dim lambda_s_ As Double
        Dim psi As Double
        Dim alfaAlm As Double
        Dim Mv_y As Double
        Dim Mv_z As Double
        Dim My_ As Double
        Dim Mz_ As Double

        ' The three flags mark which loads exceed their ambient fire-design resistance, and their
        ' combination picks one of seven messages.
        MyfiEd_ = False
        MzfiEd_ = False
        NfiEd_ = False

        ' This is the ambient axial resistance with kfy(20) and gamaMfi, in kN.
        Nfi_Rd = A * fy20 * kfy(20) * 0.1 / gamaMfi


        'Wely e Welz %em cm3
        If Val(classe) > 2 Then
            ' Val(classe) reads the shared class as a number: above 2 uses elastic moduli,
            ' otherwise plastic ones, and both include kfy(20) and gamaMfi.
            Wely_0 = Wy * fy20 * 0.001 * kfy(20) / gamaMfi
            Welz_0 = Wz * fy20 * 0.001 * kfy(20) / gamaMfi
        Else
            Wely_0 = Wply * fy20 * 0.001 * kfy(20) / gamaMfi
            Welz_0 = Wplz * fy20 * 0.001 * kfy(20) / gamaMfi
        End If

        'verifica o valor de calculo do esforço axial
        If NfiEd > Nfi_Rd Then NfiEd_ = True
        ' The loads come from the shared NfiEd, MyfiEd and MzfiEd with their stored signs, so a
        ' negative moment never sets its flag.
        If MyfiEd > Wely_0 Then MyfiEd_ = True
        If MzfiEd > Welz_0 Then MzfiEd_ = True

        ' Each exceedance path leaves its text in mensagem and returns False; nothing is shown in
        ' this function.
        If NfiEd_ And MyfiEd_ And MzfiEd_ Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O esforço axial é maior que o valor de cálculo da resistência à compressão no instante t=0 (=" & FormatarNum(Nfi_Rd, 3) & " kN),"
                mensagem = mensagem & vbCr & "usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2"
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "e o valor de cálculo do momento flector actuante em torno do eixo y em situação de incêndio é maior que"
                mensagem = mensagem & vbCr & " o valor de cálculo do momento flector resistente"
                ' When EncLat is set, lateral torsional buckling wording is added to the y-axis
                ' part of the text.
                If EncLat Then
                    mensagem = mensagem & " à encurvadura lateral"
                End If
                mensagem = mensagem & " no instante t=0 (=" & FormatarNum(Wely_0, 3) & " kNm) de acordo com a EN 1993-1-"
                If EncLat Then
                    mensagem = mensagem & "2"
                Else
                    mensagem = mensagem & "2"
                End If
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "e o valor de cálculo do momento flector actuante em torno do eixo z em situação de incêndio é maior que"
                mensagem = mensagem & vbCr & "o valor de cálculo do momento resistente no instante t=0 (=" & FormatarNum(Welz_0, 3) & " kNm) de acordo com a EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The axial load is higher than the resistance axial load"
                mensagem = mensagem & vbCr & "for time t=0 (=" & FormatarNum(Nfi_Rd, 3) & " kN), from clause 4.2.3 of EN 1993-1-2"
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "and the design moment about the y-y axis is higher than the design"
                If EncLat Then
                    mensagem = mensagem & " lateral torsional buckling"
                End If
                mensagem = mensagem & vbCr & "resistance moment for time t=0 (=" & FormatarNum(Wely_0, 3) & " kNm) according to " & vbCr & vbLf & "EN 1993-1-"
                If EncLat Then
                    mensagem = mensagem & "2"
                Else
                    mensagem = mensagem & "2"
                End If
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "and the design moment about the z-z axis is higher than the design"
                mensagem = mensagem & vbCr & "resistance moment for time t=0 (=" & FormatarNum(Welz_0, 3) & " kNm) according to " & vbCr & vbLf & "EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
            End If

            Return False
        ElseIf NfiEd_ And MyfiEd_ Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O esforço axial é maior que o valor de cálculo da resistência à compressão no instante t=0 (=" & FormatarNum(Nfi_Rd, 3) & " kN),"
                mensagem = mensagem & vbCr & "usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2"
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "e o valor de cálculo do momento flector actuante em torno do eixo y em situação de incêndio é maior que"
                mensagem = mensagem & vbCr & " o valor de cálculo do momento flector resistente"
                If EncLat Then
                    mensagem = mensagem & " à encurvadura lateral"
                End If
                mensagem = mensagem & " no instante t=0 (=" & FormatarNum(Wely_0, 3) & " kNm) de acordo com a EN 1993-1-!"
                If EncLat Then
                    mensagem = mensagem & "2"
                Else
                    mensagem = mensagem & "2"
                End If
                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The axial load is higher than the resistance axial load"
                mensagem = mensagem & vbCr & "for time t=0 (=" & FormatarNum(Nfi_Rd, 3) & " kN), from clause 4.2.3 of EN 1993-1-2"
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "and the design moment about the y-y axis is higher than the design"
                If EncLat Then
                    mensagem = mensagem & " lateral torsional buckling"
                End If
                mensagem = mensagem & vbCr & "resistance moment for time t=0 (=" & FormatarNum(Wely_0, 3) & " kNm) according to " & vbCr & vbLf & "EN 1993-1-"
                If EncLat Then
                    mensagem = mensagem & "2!"
                Else
                    mensagem = mensagem & "2!"
                End If
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
            End If

            Return False
        ElseIf NfiEd_ And MzfiEd_ Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O esforço axial é maior que o valor de cálculo da resistência à compressão no instante t=0 (=" & FormatarNum(Nfi_Rd, 3) & " kN),"
                mensagem = mensagem & vbCr & "usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2"
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "e o valor de cálculo do momento flector actuante em torno do eixo z em situação de incêndio é maior que"
                mensagem = mensagem & vbCr & "o valor de cálculo do momento resistente no instante t=0 (=" & FormatarNum(Welz_0, 3) & " kNm) de acordo com a EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The axial load is higher than the resistance axial load"
                mensagem = mensagem & vbCr & "for time t=0 (=" & FormatarNum(Nfi_Rd, 3) & " kN), from clause 4.2.3 of EN 1993-1-2"
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "and the design moment about the z-z axis is higher than the design"
                mensagem = mensagem & vbCr & "resistance moment for time t=0 (=" & FormatarNum(Welz_0, 3) & " kNm) according to " & vbCr & vbLf & "EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
            End If

            Return False
        ElseIf MyfiEd_ And MzfiEd_ Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O valor de cálculo do momento flector actuante em torno do eixo y em situação de incêndio é maior que"
                mensagem = mensagem & vbCr & " o valor de cálculo do momento flector resistente"
                If EncLat Then
                    mensagem = mensagem & " à encurvadura lateral"
                End If
                mensagem = mensagem & " no instante t=0 (=" & FormatarNum(Wely_0, 3) & " kNm) de acordo com a EN 1993-1-"
                If EncLat Then
                    mensagem = mensagem & "2"
                Else
                    mensagem = mensagem & "2"
                End If
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "e o valor de cálculo do momento flector actuante em torno do eixo z em situação de incêndio é maior que"
                mensagem = mensagem & vbCr & "o valor de cálculo do momento resistente no instante t=0 (=" & FormatarNum(Welz_0, 3) & " kNm) de acordo com a EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The design moment about the y-y axis is higher than the design"
                If EncLat Then
                    mensagem = mensagem & " lateral torsional buckling"
                End If
                mensagem = mensagem & vbCr & "resistance moment for time t=0 (=" & FormatarNum(Wely_0, 3) & " kNm) according to " & vbCr & vbLf & "EN 1993-1-"
                If EncLat Then
                    mensagem = mensagem & "2"
                Else
                    mensagem = mensagem & "2"
                End If
                mensagem = mensagem & vbCr & ""
                mensagem = mensagem & vbCr & "and the design moment about the z-z axis is higher than the design"
                mensagem = mensagem & vbCr & "resistance moment for time t=0 (=" & FormatarNum(Welz_0, 3) & " kNm) according to " & vbCr & vbLf & "EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."

            End If
            Return False
        ElseIf NfiEd_ Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O esforço axial é maior que o valor de cálculo da resistência à compressão no instante t=0 (=" & FormatarNum(Nfi_Rd, 3) & " kN),"
                mensagem = mensagem & vbCr & "usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The axial load is higher than the resistance axial load"
                mensagem = mensagem & vbCr & "for time t=0 (=" & FormatarNum(Nfi_Rd, 3) & " kN), from clause 4.2.3 of EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
            End If

            Return False
        ElseIf MyfiEd_ Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O valor de cálculo do momento flector actuante em torno do eixo y em situação de incêndio é maior que"
                mensagem = mensagem & vbCr & " o valor de cálculo do momento flector resistente"
                If EncLat Then
                    mensagem = mensagem & " à encurvadura lateral"
                End If
                mensagem = mensagem & " no instante t=0 (=" & FormatarNum(Wely_0, 3) & " kNm) de acordo com a EN 1993-1-"
                If EncLat Then
                    mensagem = mensagem & "2!"
                Else
                    mensagem = mensagem & "2!"
                End If
                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The design moment about the y-y axis is higher than the design"
                If EncLat Then
                    mensagem = mensagem & " lateral torsional buckling"
                End If
                mensagem = mensagem & vbCr & "resistance moment for time t=0 (=" & FormatarNum(Wely_0, 3) & " kNm) according to " & vbCr & vbLf & "EN 1993-1-"
                If EncLat Then
                    mensagem = mensagem & "2!"
                Else
                    mensagem = mensagem & "2!"
                End If
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
            End If

            Return False
        ElseIf MzfiEd_ Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O valor de cálculo do momento flector actuante em torno do eixo z em situação de incêndio é maior que"
                mensagem = mensagem & vbCr & "o valor de cálculo do momento resistente no instante t=0 (=" & FormatarNum(Welz_0, 3) & " kNm) de acordo com a EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The design moment about the z-z axis is higher than the design"
                mensagem = mensagem & vbCr & "resistance moment for time t=0 (=" & FormatarNum(Welz_0, 3) & " kNm) according to " & vbCr & vbLf & "EN 1993-1-2!"
                mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
            End If

            Return False
        Else
            ' No load exceeds on its own, so a combined check follows, linear for classes above 2.
            If Val(classe) > 2 Then
                ' The linear sum fails above one: 0.4 + 0.3 + 0.2 = 0.9 passes.
                If NfiEd / Nfi_Rd + MyfiEd / Wely_0 + MzfiEd / Welz_0 > 1 Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo da tensão instalada em situação de incêndio"
                        mensagem = mensagem & vbCr & "é maior que a tensão de cedência no instante t=0."
                        mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design value of the resistance stress in case of fire"
                        mensagem = mensagem & vbCr & "is greater than the yield strength for time t=0."
                        mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                    Return False
                End If
            Else
                'Nrk
                My_ = Wely_0
                ' For classes 1 and 2 the plastic resistances with kfy(20) become the base moments
                ' My_ and Mz_ of the interaction.
                Mz_ = Welz_0
                ' tabela is 1, so it leaves every product below unchanged.
                tabela = 1
                Nrk = A * fy20 / gamaM0 * 0.1                '0.1 - converter mm2.Mpa em kN
                ' Nfi_Rd is recomputed here without kfy(20), and the quarter-limit below uses this
                ' value.
                Nfi_Rd = A * fy20 * 0.1 * tabela / gamaMfi '0.1 - converter mm2.Mpa em kN
                hw = h - 2 * tf

                'parametro de esforço axial
                alfaAlm = NfiEd / (tabela * Nrk * gamaM0 / gamaMfi)

                ' This uses the same localised custom-section name as the other routines.
                perfilCHS = "Outro"
                If My.Settings.UserLanguagePreference = "en" Then
                    perfilCHS = "Other"
                End If

                ' The section grouping matches FT_classe12, with the same precedence of And over
                ' Or.
                If perfil = "CHS" Or perfil = perfilCHS And DefPerfil.RadioButton3.Checked = True Or perfil = "RHS" Or perfil = perfilCHS And DefPerfil.RadioButton2.Checked = True Or perfil = "SHS" Then
                    lambda_s_ = Math.Min((A * 100 - 2 * b * tf) / (A * 100), 0.5)
                    psi = Math.Min((A * 100 - 2 * h * tw) / (A * 100), 0.5)

                    ' The reduced resistances are built from My_ and Mz_ with gamaM0/gamaMfi and
                    ' capped at the unreduced product.
                    Mv_y = Math.Min(My_ * tabela * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * lambda_s_)), My_ * tabela * gamaM0 / gamaMfi)
                    Mv_z = Math.Min(Mz_ * tabela * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * psi)), Mz_ * tabela * gamaM0 / gamaMfi)

                    ' For CHS both axes again use (1 − n^1.7) with exponents of 2.
                    If perfil = "CHS" Or perfil = perfilCHS And DefPerfil.RadioButton3.Checked = True Then
                        Mv_y = My_ * tabela * gamaM0 / gamaMfi * (1 - (alfaAlm ^ 1.7))
                        Mv_z = Mv_y
                        Kyy = 2
                        Kzz = 2
                    Else
                        Kyy = Math.Min(1.66 / (1 - 1.13 * alfaAlm ^ 2), 6)
                        Kzz = Kyy
                    End If

                Else

                    lambda_s_ = Math.Min((A * 100 - 2 * b * tf) / (A * 100), 0.5)

                    ' Here the web limit uses fy20 with no reduction factor.
                    If NfiEd <= 0.25 * Nfi_Rd And NfiEd <= 0.5 * hw * tw * fy20 / gamaMfi / 1000 Then
                        Mv_y = My_ * tabela * gamaM0 / gamaMfi
                    Else
                        Mv_y = Math.Min(My_ * tabela * gamaM0 / gamaMfi * ((1 - alfaAlm) / (1 - 0.5 * lambda_s_)), My_ * tabela * gamaM0 / gamaMfi)
                    End If

                    If NfiEd <= hw * tw * fy20 / gamaMfi / 1000 Then
                        Mv_z = Mz_ * tabela * gamaM0 / gamaMfi
                    Else
                        ' Mz is reduced only when n exceeds lambda_s_, by the same squared law as
                        ' the fire routines.
                        If alfaAlm <= lambda_s_ Then
                            Mv_z = Mz_ * tabela * gamaM0 / gamaMfi
                        Else
                            Mv_z = Mz_ * tabela * gamaM0 / gamaMfi * (1 - ((alfaAlm - lambda_s_) / (1 - lambda_s_)) ^ 2)
                        End If
                    End If
                    Kyy = 2
                    Kzz = Math.Max(5 * alfaAlm, 1)
                End If
                ' There is no zero-moment case here; a zero moment simply adds 0 for any positive
                ' exponent.
                u0 = (MzfiEd / Mv_z) ^ Kzz + (MyfiEd / Mv_y) ^ Kyy
                ' A sum above one fails the section and leaves a message.
                If u0 > 1 Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "A resistência da secção transversal não é verificada para o instante t=0. "
                        mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The resistance of the cross-section is not verified for time t=0."
                        mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                    Return False
                End If
            End If
        End If

        ' True means every check passed, and mensagem is not touched in that case.
        Return True

    End Function

    '' Classe do perfil para esforço de FT (Compressão + Flexão Y)
    Public Function classeFTy(ByVal N As Double, ByVal perfil_index As Short) As Short

        Dim e As Double
        Dim hw As Double
        Dim b_ As Double
        Dim psi As Double
        Dim alfac As Double
        Dim sigmaFTy_2 As Double
        Dim sigmaFTy_3 As Double
        Dim ksz As Double
        Dim Prof_k As Short
        Dim limiteClasse1y As Double
        Dim limiteClasse2y As Double
        Dim limiteClasse3y As Double
        Dim limiteClasse4y As Double

        ' All four limits equal ε = 0.85·√(235/fy20·_E_/210); fy20 = 355 and _E_ = 210 give ε ≈
        ' 0.692, which every slenderness limit below multiplies.
        limiteClasse1y = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        limiteClasse2y = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        limiteClasse3y = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        limiteClasse4y = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        ' The result starts at 0, which is returned when neither class 1 nor class 2 fits and the
        ' stress ratio exits early.
        classeFTy = 0
        ' N is negated once here for every branch, so the formulas below work with −N.
        N = N * -1

        ' Carbono uses one set of limits, and every other ActualTipoAco value takes the Else
        ' branch, where InoxidavelCold has its own flange limits.
        If ActualTipoAco = enumTiposAco.Carbono Then

            ' perfil_index up to 8 uses the flange-outstand formulas, 9 uses h/tw only, and higher
            ' values use the two-web formulas.
            Prof_k = perfil_index

            ' +++++++++++++++++   perfis laminados   ++++++++++++++++++++++++++
            If Prof_k <= 8 Then

                ' e is the flange outstand from the root radius to the tip, and hw is the clear
                ' web between radii.
                e = b / 2 - tw / 2 - r

                hw = h - tf * 2 - r * 2

                ' psi moves away from 0.5 by N over twice the web's axial capacity: hw = 200, tw =
                ' 6 and fy20 = 355 give 852 kN, so an input of 213 becomes −213 and psi = 0.25.
                psi = 0.5 + N / (2 * hw * tw * fy20 / 1000)
                If psi > 1 Then psi = 1
                ' The clamp keeps psi within (0, 1], so the 36ε/psi form never divides by zero.
                If psi < 0 Then psi = 0.00000000001

                ' The two forms meet at psi = 0.5: 396/5.5 and 36/0.5 both give 72ε for class 1,
                ' and 456/5.5 and 41.5/0.5 both give about 83ε for class 2.
                If psi > 0.5 Then

                    ' Class 1 needs both web and flange within their limits; if class 2 also
                    ' fails, the result stays 0 and the class 3 test follows.
                    If hw / tw <= 396 * limiteClasse1y / (13 * psi - 1) And e / tf <= 9 * limiteClasse1y Then
                        classeFTy = 1
                    Else
                        If hw / tw <= 456 * limiteClasse2y / (13 * psi - 1) And e / tf <= 10 * limiteClasse2y Then
                            classeFTy = 2
                        End If
                    End If
                Else
                    If hw / tw <= 36 * limiteClasse1y / psi And e / tf <= 9 * limiteClasse1y Then
                        classeFTy = 1
                    Else
                        If hw / tw <= 41.5 * limiteClasse2y / psi And e / tf <= 10 * limiteClasse2y Then
                            classeFTy = 2
                        End If
                    End If
                End If

                If classeFTy <> 1 And classeFTy <> 2 Then
                    'calculo de alfac

                    sigmaFTy_2 = N * 10 / (A) + MyfiEd * 1000 / (Wy)
                    ' These are edge stresses in MPa, N·10/A from kN and cm² and MyfiEd·1000/Wy
                    ' from kNm and cm³, using the shared MyfiEd, not a parameter; alfac is their
                    ' ratio.
                    sigmaFTy_3 = N * 10 / (A) - MyfiEd * 1000 / (Wy)
                    alfac = sigmaFTy_3 / sigmaFTy_2


                    '...............Flexão ...............

                    If alfac >= 0 Then
                        ' A non-negative ratio, with both edges of the same sign or one at zero,
                        ' returns 0 at once without a class 3 or 4 verdict.
                        classeFTy = 0
                        Exit Function
                    End If

                    ' The class 3 web limit is 62ε(1 − alfac)√(−alfac): alfac = −1 gives 124ε,
                    ' together with a flange limit of 14ε; otherwise the class is 4.
                    If hw / tw <= 62 * limiteClasse3y * (1 - alfac) * Math.Sqrt(-alfac) And e / tf <= 14 * limiteClasse3y Then
                        classeFTy = 3
                    Else
                        classeFTy = 4
                    End If


                End If

                '++++++++++++++++++++++++++  perfis reconstituidos soldados   +++++++++++++++++++++++++++++++++++++
            ElseIf Prof_k = 9 Then

                ' Index 9 compares h/tw with 50ε², 70ε² and 90ε²; ε ≈ 0.692 gives about 23.9, 33.5
                ' and 43.0.
                hw = h
                tw = tw '6.7 de EN 1993-1-5

                If hw / tw <= 50 * limiteClasse1y ^ 2 Then
                    classeFTy = 1
                Else
                    If hw / tw <= 70 * limiteClasse2y ^ 2 Then
                        classeFTy = 2
                    Else
                        If hw / tw <= 90 * limiteClasse3y ^ 2 Then
                            classeFTy = 3
                        Else
                            classeFTy = 4
                        End If
                    End If
                End If

            Else

                'perfis soldados - secção transversal

                tw = tw

                ' perfilPP is the localised name of a user-defined section.
                Dim perfilPP As String = "Outro"
                If My.Settings.UserLanguagePreference = "en" Then
                    perfilPP = "Other"
                End If

                ' For plate widths, a user-defined section with r = 0 loses 2·tw from h and b, and
                ' any other section loses 3·tw.
                If r = 0 And perfil = perfilPP Then
                    hw = h - tw * 2
                    b_ = b - tw * 2
                Else
                    hw = h - tw * 3
                    b_ = b - tw * 3
                End If

                'for  Class 1 and 2 Ned Steel ---------------------------------------------
                psi = 0.5 + N / (4 * hw * tw * fy20 / 1000)
                ' The web term here uses 4·hw·tw, twice that of the rolled case, so the same N
                ' moves psi half as far; the clamp is the same.
                If psi > 1 Then psi = 1
                If psi < 0 Then psi = 0.00000000001

                If psi > 0.5 Then

                    ' The flange plate is checked as b_/tw against 33ε for class 1 and 38ε for
                    ' class 2.
                    If hw / tw <= 396 * limiteClasse1y / (13 * psi - 1) And b_ / tw <= 33 * limiteClasse1y Then
                        classeFTy = 1
                    Else
                        If hw / tw <= 456 * limiteClasse2y / (13 * psi - 1) And b_ / tw <= 38 * limiteClasse2y Then
                            classeFTy = 2
                        End If
                    End If
                Else
                    If hw / tw <= 36 * limiteClasse1y / psi And b_ / tw <= 33 * limiteClasse1y Then
                        classeFTy = 1
                    Else
                        If hw / tw <= 41.5 * limiteClasse2y / psi And b_ / tw <= 38 * limiteClasse2y Then
                            classeFTy = 2
                        End If
                    End If
                End If

                If classeFTy <> 1 And classeFTy <> 2 Then
                    'calculo de alfac

                    sigmaFTy_2 = N * 10 / (A) + MyfiEd * 1000 / (Wy)
                    sigmaFTy_3 = N * 10 / (A) - MyfiEd * 1000 / (Wy)

                    alfac = sigmaFTy_3 / sigmaFTy_2

                    '...............Flexão .............................

                    If alfac >= 0 Then
                        classeFTy = 0
                        Exit Function
                    End If

                    ' For class 3 the flange plate is checked as b_/tf against 42ε.
                    If hw / tw <= 62 * limiteClasse3y * (1 - alfac) * Math.Sqrt(-alfac) And b_ / tf <= 42 * limiteClasse3y Then
                        classeFTy = 3
                    Else
                        classeFTy = 4
                    End If

                End If

            End If


        Else
            ' For the other steel types the web limits are 308 and 320 above psi = 0.5 and 28 and
            ' 29.1 below, again meeting at 0.5 (56ε and about 58.2ε).
            Prof_k = perfil_index

            ' +++++++++++++++++   perfis laminados   ++++++++++++++++++++++++++
            If Prof_k <= 8 Then

                e = b / 2 - tw / 2 - r

                hw = h - tf * 2 - r * 2

                psi = 0.5 + N / (2 * hw * tw * fy20 / 1000)


                If psi > 1 Then psi = 1
                If psi < 0 Then psi = 0.00000000001


                If psi > 0.5 Then
                    ' InoxidavelCold uses flange limits of 10ε and 10.4ε, and the other types use
                    ' 9ε and 9.4ε.
                    If ActualTipoAco = enumTiposAco.InoxidavelCold Then

                        If hw / tw <= 308 * limiteClasse1y / (13 * psi - 1) And e / tf <= 10 * limiteClasse1y Then
                            classeFTy = 1
                        Else
                            If hw / tw <= 320 * limiteClasse2y / (13 * psi - 1) And e / tf <= 10.4 * limiteClasse2y Then
                                classeFTy = 2
                            End If
                        End If

                    Else
                        If hw / tw <= 308 * limiteClasse1y / (13 * psi - 1) And e / tf <= 9 * limiteClasse1y Then
                            classeFTy = 1
                        Else
                            If hw / tw <= 320 * limiteClasse2y / (13 * psi - 1) And e / tf <= 9.4 * limiteClasse2y Then
                                classeFTy = 2
                            End If
                        End If
                    End If

                Else
                    If ActualTipoAco = enumTiposAco.InoxidavelCold Then

                        If hw / tw <= 28 * limiteClasse1y / psi And e / tf <= 10 * limiteClasse1y Then
                            classeFTy = 1
                        Else
                            If hw / tw <= 29.1 * limiteClasse2y / psi And e / tf <= 10.4 * limiteClasse2y Then
                                classeFTy = 2
                            End If
                        End If
                    Else
                        If hw / tw <= 28 * limiteClasse1y / psi And e / tf <= 9 * limiteClasse1y Then
                            classeFTy = 1
                        Else
                            If hw / tw <= 29.1 * limiteClasse2y / psi And e / tf <= 9.4 * limiteClasse2y Then
                                classeFTy = 2
                            End If
                        End If
                    End If
                End If

                If classeFTy <> 1 And classeFTy <> 2 Then
                    'calculo de alfac

                    sigmaFTy_2 = N * 10 / (A) + MyfiEd * 1000 / (Wy)
                    sigmaFTy_3 = N * 10 / (A) - MyfiEd * 1000 / (Wy)


                    alfac = sigmaFTy_3 / sigmaFTy_2

                    '...............Flexão ...............

                    If alfac > 0 Then
                        ' ksz comes from alfac: 8.2/(1.05 + alfac) when positive, otherwise 7.81 −
                        ' 6.29·alfac + 9.78·alfac², and alfac = −1 gives 23.88.
                        ksz = 8.2 / (1.05 + alfac)
                    Else
                        ksz = 7.81 - 6.29 * alfac + 9.78 * alfac ^ 2
                    End If


                    If alfac >= 0 Then
                        classeFTy = 0
                        Exit Function
                    End If

                    If ActualTipoAco = enumTiposAco.InoxidavelCold Then

                        ' The class 3 web limit is 15.3ε√ksz, so alfac = −1 gives √23.88 ≈ 4.89
                        ' and about 74.8ε; the flange limit is 11.9ε for InoxidavelCold and 11ε
                        ' otherwise.
                        If hw / tw <= 15.3 * limiteClasse3y * Math.Sqrt(ksz) And e / tf <= 11.9 * limiteClasse3y Then
                            classeFTy = 3
                        Else
                            classeFTy = 4
                        End If

                    Else

                        'EC3 1-5 - tabela 4.1
                        If hw / tw <= 15.3 * limiteClasse3y * Math.Sqrt(ksz) And e / tf <= 11 * limiteClasse3y Then
                            classeFTy = 3
                        Else
                            classeFTy = 4
                        End If

                    End If

                End If

                '++++++++++++++++++++++++++  perfis reconstituidos soldados   +++++++++++++++++++++++++++++++++++++
            ElseIf Prof_k = 9 Then

                ' Index 9 uses the same h/tw bands as for carbon steel.
                hw = h
                tw = tw

                If hw / tw <= 50 * limiteClasse1y ^ 2 Then
                    classeFTy = 1
                Else
                    If hw / tw <= 70 * limiteClasse2y ^ 2 Then
                        classeFTy = 2
                    Else
                        If hw / tw <= 90 * limiteClasse3y ^ 2 Then
                            classeFTy = 3
                        Else
                            classeFTy = 4
                        End If
                    End If
                End If

                '++++++++++++++++++++++++++  perfis soldados - secção transversal ++++++++++++++++++++++++++++++++++

            Else

                tw = tw

                ' Here h and b lose 2·tw whatever r or the section name.
                hw = h - tw * 2
                b_ = b - tw * 2

                'for  Class 1 and 2 Ned Steel ---------------------------------------------
                psi = 0.5 + N / (4 * hw * tw * fy20 / 1000)

                If psi > 1 Then psi = 1
                If psi < 0 Then psi = 0.00000000001


                If psi > 0.5 Then
                    ' Here the flange plate is checked as b_/tf against 25.7ε and 26.7ε.
                    If hw / tw <= 308 * limiteClasse1y / (13 * psi - 1) And b_ / tf <= 25.7 * limiteClasse1y Then
                        classeFTy = 1
                    Else
                        If hw / tw <= 320 * limiteClasse2y / (13 * psi - 1) And b_ / tf <= 26.7 * limiteClasse2y Then
                            classeFTy = 2
                        End If
                    End If
                Else
                    If hw / tw <= 28 * limiteClasse1y / psi And b_ / tf <= 25.7 * limiteClasse1y Then
                        classeFTy = 1
                    Else
                        If hw / tw <= 29.1 * limiteClasse2y / psi And b_ / tf <= 26.7 * limiteClasse2y Then
                            classeFTy = 2
                        End If
                    End If
                End If

                If classeFTy <> 1 And classeFTy <> 2 Then
                    'calculo de alfac
                    sigmaFTy_2 = N * 10 / (A) + MyfiEd * 1000 / (Wy)

                    sigmaFTy_3 = N * 10 / (A) - MyfiEd * 1000 / (Wy)

                    alfac = sigmaFTy_3 / sigmaFTy_2

                    '...............Flexão ...............
                    If alfac > 0 Then
                        ' This is the same ksz expression as for the other index ranges.
                        ksz = 8.2 / (1.05 + alfac)
                    Else
                        ksz = 7.81 - 6.29 * alfac + 9.78 * alfac ^ 2

                    End If

                    If alfac >= 0 Then
                        classeFTy = 0
                        Exit Function
                    End If

                    'conservativo - caso mais desfavoravel
                    If hw / tw <= 15.3 * limiteClasse3y * Math.Sqrt(ksz) And b_ / tf <= 30.7 * limiteClasse3y Then
                        ' Class 3 also needs b_/tf within 30.7ε.
                        classeFTy = 3
                    Else
                        classeFTy = 4
                    End If
                End If
            End If

        End If

        ' The returned value is 0, 1, 2, 3 or 4.
        Return classeFTy

    End Function

    '' Classe do perfil para esforço de FT (Compressão + Flexão Z)
    Public Function classeFTz(ByVal N As Double, ByVal perfil_index As Short) As Short

        Dim d As Double
        Dim demb As Double
        Dim hw As Double
        Dim psi As Double
        Dim alfac As Double
        Dim bc As Double
        Dim sigmaFTz_2 As Double
        Dim sigmaFTz_3 As Double
        Dim ksz As Double
        Dim Prof_k As Short
        Dim limiteClasse1z As Double
        Dim limiteClasse2z As Double
        Dim limiteClasse3z As Double
        Dim limiteClasse4z As Double


        ' These use the same ε as classeFTy, from fy20 and _E_.
        limiteClasse1z = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        limiteClasse2z = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        limiteClasse3z = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        limiteClasse4z = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        ' N is not negated at entry; only the branches for index above 9 negate it, and the others
        ' use N as given.
        classeFTz = 0

        If ActualTipoAco = enumTiposAco.Carbono Then

            Prof_k = perfil_index

            ' +++++++++++++++++   perfis laminados   ++++++++++++++++++++++++++
            If Prof_k <= 8 Then
                ' d is the flange outstand, the plate that the z bending acts on here.
                d = b / 2 - tw / 2 - r

                demb = h - tf * 2 - r * 2

                ' bc is b/2 minus (N·1000 + (2·b·tf − A·100)·fy20)/(4·tf·fy20), in mm. With b =
                ' 200, tf = 10, tw = 6, r = 12 (d = 85), A·100 = 5500 and fy20 = 355, N = 1500
                ' gives bc ≈ 31.87 and psi ≈ 0.375, so the class 1 limit is 9ε/0.375 = 24ε.
                bc = b / 2 - (N * 1000 + (2 * b * tf - A * 100) * fy20) / (4 * tf * fy20)
                ' A bc beyond the outstand is replaced by b/2, which makes psi exceed one before
                ' the cap; small N, such as 0 in the example, lands here.
                If bc > d Then bc = b / 2

                psi = bc / d
                If psi > 1 Then psi = 1

                ' The flange limits are divided by psi: psi = 1 gives 9ε for class 1 and 10ε for
                ' class 2.
                If d / tf <= 9 * limiteClasse1z / psi Then
                    classeFTz = 1
                Else
                    If d / tf <= 10 * limiteClasse2z / psi Then
                        classeFTz = 2
                    End If
                End If

                If classeFTz <> 1 And classeFTz <> 2 Then
                    'calculo de alfac

                    sigmaFTz_2 = -N * 10 / (A) + MzfiEd * 1000 / (Wz)
                    ' Using −N matches classeFTy, whose N was negated at entry.
                    sigmaFTz_3 = -N * 10 / (A) - MzfiEd * 1000 / (Wz)
                    alfac = sigmaFTz_3 / sigmaFTz_2

                    ' The ratio is rescaled from width b to the outstand d: alfac = −1 with d/b =
                    ' 0.425 gives 0.15 and returns 0, while −3 gives −0.7.
                    alfac = 1 - (1 - alfac) / b * d

                    If alfac >= 0 Then
                        classeFTz = 0
                        Exit Function
                    End If

                    ' The class 3 limit is 21ε√(0.57 − 0.21·alfac + 0.07·alfac²): alfac = −0.7
                    ' gives √0.751 ≈ 0.867 and about 18.2ε.
                    If d / tf <= 21 * limiteClasse3z * Math.Sqrt(0.57 - 0.21 * alfac + 0.07 * alfac ^ 2) Then
                        classeFTz = 3
                    Else
                        classeFTz = 4
                    End If
                End If

                '++++++++++++++++++++++++++  perfis reconstituidos soldados   +++++++++++++++++++++++++++++++++++++
            ElseIf Prof_k = 9 Then

                ' Index 9 uses the same h/tw bands as in classeFTy.
                hw = h
                tw = tw  '6.7 de EN 1993-1-5

                If hw / tw <= 50 * limiteClasse1z ^ 2 Then
                    classeFTz = 1
                Else
                    If hw / tw <= 70 * limiteClasse2z ^ 2 Then
                        classeFTz = 2
                    Else
                        If hw / tw <= 90 * limiteClasse3z ^ 2 Then
                            classeFTz = 3
                        Else
                            classeFTz = 4
                        End If
                    End If
                End If

            Else

                ' N is negated here only for the two-web branch.
                N = N * -1

                'perfis soldados - secção transversal

                tw = tw
                Dim perfilPP As String = "Outro"
                If My.Settings.UserLanguagePreference = "en" Then
                    perfilPP = "Other"
                End If

                ' The plate widths follow classeFTy, with d in the role of b_.
                If r = 0 And perfil = perfilPP Then
                    hw = h - tw * 2
                    d = b - tw * 2
                Else
                    hw = h - tw * 3
                    d = b - tw * 3
                End If


                'for  Class 1 and 2 Ned Steel ---------------------------------------------

                psi = 0.5 + N / (4 * hw * tw * fy20 / 1000)
                ' In this branch psi is limited only from above.
                If psi > 1 Then psi = 1
                If psi > 0.5 Then

                    If hw / tw <= 396 * limiteClasse1z / (13 * psi - 1) And d / tw <= 33 * limiteClasse1z Then
                        classeFTz = 1
                    Else
                        If hw / tw <= 456 * limiteClasse2z / (13 * psi - 1) And d / tw <= 38 * limiteClasse2z Then
                            classeFTz = 2
                        End If
                    End If

                Else
                    If hw / tw <= 36 * limiteClasse1z / psi And d / tw <= 33 * limiteClasse1z Then
                        classeFTz = 1
                    Else
                        If hw / tw <= 41.5 * limiteClasse2z / psi And d / tw <= 38 * limiteClasse2z Then
                            classeFTz = 2
                        End If
                    End If
                End If

                If classeFTz <> 1 And classeFTz <> 2 Then
                    'calculo de alfac

                    sigmaFTz_2 = N * 10 / (A) + MzfiEd * 1000 / (Wz)
                    sigmaFTz_3 = N * 10 / (A) - MzfiEd * 1000 / (Wz)

                    alfac = sigmaFTz_3 / sigmaFTz_2

                    '...............Flexão .............................

                    If alfac >= 0 Then
                        classeFTz = 0
                        Exit Function
                    End If

                    ' Class 3 also needs d/tf within 42ε.
                    If hw / tw <= 62 * limiteClasse3z * (1 - alfac) * Math.Sqrt(-alfac) And d / tf <= 42 * limiteClasse3z Then
                        classeFTz = 3
                    Else
                        classeFTz = 4
                    End If

                End If

            End If

        Else
            Prof_k = perfil_index

            ' +++++++++++++++++   perfis laminados   ++++++++++++++++++++++++++
            If Prof_k <= 8 Then

                d = b / 2 - tw / 2 - r

                demb = h - tf * 2 - r * 2

                ' bc and psi are computed as in the carbon branch.
                bc = b / 2 - (N * 1000 + (2 * b * tf - A * 100) * fy20) / (4 * tf * fy20)
                If bc > d Then bc = b / 2

                psi = bc / d
                If psi > 1 Then psi = 1

                ' InoxidavelCold uses 10ε and 10.4ε with a class 3 factor of 18.1, and the other
                ' types use 9ε and 9.4ε with 16.7.
                If ActualTipoAco = enumTiposAco.InoxidavelCold Then

                    If d / tf <= 10 * limiteClasse1z / psi Then
                        classeFTz = 1
                    Else
                        If d / tf <= 10.4 * limiteClasse2z / psi Then
                            classeFTz = 2
                        End If
                    End If

                    If classeFTz <> 1 And classeFTz <> 2 Then
                        'calculo de alfac

                        sigmaFTz_2 = -N * 10 / (A) + MzfiEd * 1000 / (Wz)
                        sigmaFTz_3 = -N * 10 / (A) - MzfiEd * 1000 / (Wz)

                        alfac = sigmaFTz_3 / sigmaFTz_2


                        ' This is the same rescaling of the ratio from b to d as in the carbon
                        ' branch.
                        alfac = 1 - (1 - alfac) / b * d

                        If alfac >= 0 Then
                            classeFTz = 0
                            Exit Function
                        End If

                        If d / tf <= 18.1 * limiteClasse3z * Math.Sqrt(0.57 - 0.21 * alfac + 0.07 * alfac ^ 2) Then
                            classeFTz = 3
                        Else
                            classeFTz = 4
                        End If
                    End If

                Else
                    If d / tf <= 9 * limiteClasse1z / psi Then
                        classeFTz = 1
                    Else
                        If d / tf <= 9.4 * limiteClasse2z / psi Then
                            classeFTz = 2
                        End If
                    End If

                    If classeFTz <> 1 And classeFTz <> 2 Then
                        'calculo de alfac

                        sigmaFTz_2 = -N * 10 / (A) + MzfiEd * 1000 / (Wz)
                        sigmaFTz_3 = -N * 10 / (A) - MzfiEd * 1000 / (Wz)

                        alfac = sigmaFTz_3 / sigmaFTz_2

                        alfac = 1 - (1 - alfac) / b * d

                        If alfac >= 0 Then
                            classeFTz = 0
                            Exit Function
                        End If

                        If d / tf <= 16.7 * limiteClasse3z * Math.Sqrt(0.57 - 0.21 * alfac + 0.07 * alfac ^ 2) Then
                            classeFTz = 3
                        Else
                            classeFTz = 4
                        End If
                    End If
                End If


                '++++++++++++++++++++++++++  perfis reconstituidos soldados   +++++++++++++++++++++++++++++++++++++
            ElseIf Prof_k = 9 Then

                hw = h
                tw = tw

                If hw / tw <= 50 * limiteClasse1z ^ 2 Then
                    classeFTz = 1
                Else
                    If hw / tw <= 70 * limiteClasse2z ^ 2 Then
                        classeFTz = 2
                    Else
                        If hw / tw <= 90 * limiteClasse3z ^ 2 Then
                            classeFTz = 3
                        Else
                            classeFTz = 4
                        End If
                    End If
                End If

                '++++++++++++++++++++++++++  perfis soldados - secção transversal ++++++++++++++++++++++++++++++++++

            Else

                ' N is negated only in this branch.
                N = N * -1
                tw = tw


                ' Here hw is taken from b and d from h, the other way round from the carbon
                ' two-web branch.
                hw = b - tw * 2
                d = h - tw * 2

                'for  Class 1 and 2 Ned Steel ---------------------------------------------
                psi = 0.5 + N / (4 * hw * tw * fy20 / 1000)

                If psi > 1 Then psi = 1
                ' The web limits are 308/(13psi − 1) and 320/(13psi − 1) above 0.5 and 28/psi and
                ' 29.1/psi below, with d/tw against 25.7ε and 26.7ε.
                If psi > 0.5 Then

                    If hw / tw <= 308 * limiteClasse1z / (13 * psi - 1) And d / tw <= 25.7 * limiteClasse1z Then
                        classeFTz = 1
                    Else
                        If hw / tw <= 320 * limiteClasse2z / (13 * psi - 1) And d / tw <= 26.7 * limiteClasse2z Then
                            classeFTz = 2
                        End If
                    End If

                Else
                    If hw / tw <= 28 * limiteClasse1z / psi And d / tw <= 25.7 * limiteClasse1z Then
                        classeFTz = 1
                    Else
                        If hw / tw <= 29.1 * limiteClasse2z / psi And d / tw <= 26.7 * limiteClasse2z Then
                            classeFTz = 2
                        End If
                    End If
                End If

                If classeFTz <> 1 And classeFTz <> 2 Then
                    'calculo de alfac
                    sigmaFTz_2 = N * 10 / (A) + MzfiEd * 1000 / (Wz)
                    sigmaFTz_3 = N * 10 / (A) - MzfiEd * 1000 / (Wz)


                    alfac = sigmaFTz_3 / sigmaFTz_2

                    '...............Flexão ...............
                    If alfac > 0 Then
                        ' This branch has no exit on a non-negative ratio, so a positive alfac
                        ' uses 8.2/(1.05 + alfac): alfac = 0.5 gives about 5.29.
                        ksz = 8.2 / (1.05 + alfac)
                    Else
                        ksz = 7.81 - 6.29 * alfac + 9.78 * alfac ^ 2
                    End If

                    'conservativo - caso mais desfavoravel
                    If hw / tw <= 15.3 * limiteClasse3z * Math.Sqrt(ksz) And d / tw <= 30.7 * limiteClasse3z Then
                        ' Class 3 needs hw/tw within 15.3ε√ksz and d/tw within 30.7ε; otherwise
                        ' the class is 4.
                        classeFTz = 3
                    Else
                        classeFTz = 4
                    End If
                End If
            End If

        End If

        ' The returned value is 0 only when the early exit on the stress ratio was taken.
        Return classeFTz

    End Function

End Module
