' Computes the fire resistance of a steel beam of span L under the fire design load qfi, either as
' the temperature at which bending resistance is exhausted or as the load resistance at a fixed
' temperature. Both functions read shared module-level values (qfi, Wply, fy20, k1, k2, gamaMfi,
' gamaM0, opção4c1). They write Av, mensagem and ResultadosMec.hahaha.Text. The opção4c1 flag
' chooses between two resistance formulas, and both paths reject the case where shear governs.
Option Strict On
Option Explicit On
Imports Elefir_EN._EsforçoT
Module _FlexãoVC_semtransverso

    ''' <summary>
    ''' Steps the temperature from 20 upward by 0.05 until the load qfi exceeds the load resistance
    ''' Mbanfi, and returns that temperature. If a check at 20 fails, or shear governs, the loop
    ''' ends through Exit Do with mensagem set. The function then reaches End Function without a
    ''' Return, so the caller gets 0.
    ''' </summary>
    Function calc_tempVC_semtransverso(ByVal L As Double) As Double
        Dim B As Double
        Dim kteta, MfiRd As Double
        Dim Mbanfi As Double
        Dim x As Double ' distância do vão ao eixo da rótula plástica
        ' Declared Single, so the repeated 0.05F additions drift by rounding. The teta_cr = 20
        ' tests are therefore exact only on the first pass.
        Dim teta_cr As Single = 20 ' Temperatura crítica do aço em ºC
        Dim ydp As Double

        Dim Mn_fi_Rd_comescolha As Double
        Dim Vfi_SedRd As Double

        Do
            ' Every resistance below is recomputed at each step from this reduction factor.
            kteta = kfy(teta_cr)

            If (opção4c1 = True) Then
                ' The shear area depends on the selected index of Combo1 on the
                ' calc_FlexãoVC_semtransverso form.
                Av = areaDeCorte(CByte(calc_FlexãoVC_semtransverso.Combo1.SelectedIndex))
                Vfi_SedRd = Av * kteta * fy20 * 0.001 / (Math.Sqrt(3) * gamaMfi)
                ' Taking Math.Min caps the fire moment at the value with kteta = 1 and gamaM0, so
                ' it can never exceed that value. Mn_fi_Rd_comescolha uses the same cap but
                ' divides by k1 alone.
                MfiRd = Math.Min(Wply * 0.001 * kteta * fy20 / (k1 * k2 * gamaMfi), Wply * 0.001 * 1 * fy20 / gamaM0)
                Mn_fi_Rd_comescolha = Math.Min(Wply * 0.001 * kteta * fy20 / (k1 * gamaMfi), Wply * 0.001 * 1 * fy20 / gamaM0)
                ' The shear demand here adds MfiRd/L to the half-span reaction qfi*L/2.
                ydp = qfi * L / 2 + MfiRd / L
                ' Runs only on the first pass, at 20.
                If teta_cr = 20 And ydp > Vfi_SedRd Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo do esforço transverso actuante em situação de incêndio é maior"
                        mensagem = mensagem + vbCr + "que o valor de cálculo do esforço transverso resistente no instante t=0 (=" + FormatarNum(Vfi_SedRd, 3) + " kN) de acordo com a EN1993-1-2!"
                        mensagem = mensagem + vbCr + vbCr + "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design shear is higher than the design shear resistance for time t=0 (=" + FormatarNum(Vfi_SedRd, 3) + " kN) according to EN1993-1-2!"
                        mensagem = mensagem + vbCr + vbCr + "Select another profile or take another yield strength."
                    End If
                    Exit Do
                End If
                ydp = 0
                ' Example with Mn_fi_Rd_comescolha = MfiRd: B = 1 and x = (√2 − 1)L ≈ 0.4142L.
                ' Then L/2 − x ≈ 0.0858L, which gives Mbanfi ≈ 11.66·MfiRd/L².
                B = Mn_fi_Rd_comescolha / MfiRd
                x = (-B + Math.Sqrt(B ^ 2 + B)) * L
                Mbanfi = (1 / ((L / 2 - x) * L)) * MfiRd
                ydp = Mbanfi * L / 2 + MfiRd / L
                ' Unlike the check above, this shear check runs at every temperature and uses the
                ' resistant load Mbanfi instead of qfi.
                If (ydp > Vfi_SedRd) Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O esforço transverso é condicionante. Não é possível tirar partido do cálculo plástico."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The collapse is due to the shear force. It is not possible to do plastic design."
                    End If
                    Exit Do
                Else
                    ydp = 0
                End If
                ' Both lines set the same empty text. The label is cleared only when the language
                ' preference is "pt" or "en".
                If My.Settings.UserLanguagePreference = "pt" Then ResultadosMec.hahaha.Text = ""
                If My.Settings.UserLanguagePreference = "en" Then ResultadosMec.hahaha.Text = ""
                If teta_cr = 20 And qfi > Mbanfi Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo da carga actuante em situação de incêndio é maior"
                        mensagem = mensagem + vbCr + "que o valor de cálculo da carga resistente no instante t=0 (=" + FormatarNum(Mbanfi, 3) + " kN/m)!"
                        mensagem = mensagem + vbCr + vbCr + "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design load is higher than the design load resistance for time t=0 (=" + FormatarNum(Mbanfi, 3) + " kN/m)!"
                        mensagem = mensagem + vbCr + vbCr + "Select another profile or take another yield strength."
                    End If
                    Exit Do
                ElseIf qfi > Mbanfi Then
                    ' The first temperature at which qfi exceeds the resistance is the result.
                    Return teta_cr
                End If
            Else
                Av = areaDeCorte(CByte(calc_FlexãoVC_semtransverso.Combo1.SelectedIndex))
                Vfi_SedRd = Av * kteta * fy20 * 0.001 / (Math.Sqrt(3) * gamaMfi)
                MfiRd = Math.Min(Wply * 0.001 * kteta * fy20 / (k1 * k2 * gamaMfi), Wply * 0.001 * 1 * fy20 / gamaM0)
                Mn_fi_Rd_comescolha = Math.Min(Wply * 0.001 * kteta * fy20 / (k1 * gamaMfi), Wply * 0.001 * 1 * fy20 / gamaM0)
                ' In this path the shear demand is just the half-span reaction.
                ydp = qfi * L / 2
                If teta_cr = 20 And ydp > Vfi_SedRd Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo do esforço transverso actuante em situação de incêndio é maior"
                        mensagem = mensagem + vbCr + "que o valor de cálculo do esforço transverso resistente no instante t=0 (=" + FormatarNum(Vfi_SedRd, 3) + " kN) de acordo com a EN1993-1-2!"
                        mensagem = mensagem + vbCr + vbCr + "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design shear is higher than the design shear resistance for time t=0 (=" + FormatarNum(Vfi_SedRd, 3) + " kN) according to EN1993-1-2!"
                        mensagem = mensagem + vbCr + vbCr + "Select another profile or take another yield strength."
                    End If
                    Exit Do
                ElseIf ydp > Vfi_SedRd Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O esforço transverso é condicionante. Não é possível tirar partido do cálculo plástico."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The collapse is due to the shear force. It is not possible to do plastic design."
                    End If
                    Exit Do
                Else
                    ydp = 0
                    If My.Settings.UserLanguagePreference = "pt" Then ResultadosMec.hahaha.Text = ""
                    If My.Settings.UserLanguagePreference = "en" Then ResultadosMec.hahaha.Text = ""
                    ' Example with Mn_fi_Rd_comescolha = MfiRd = M: Mbanfi = 16M/L².
                    Mbanfi = 8 * (Mn_fi_Rd_comescolha + MfiRd) / L ^ 2
                    If teta_cr = 20 And qfi > Mbanfi Then
                        If My.Settings.UserLanguagePreference = "pt" Then
                            mensagem = "O valor de cálculo da carga actuante em situação de incêndio é maior"
                            mensagem = mensagem + vbCr + "que o valor de cálculo da carga resistente no instante t=0 (=" + FormatarNum(Mbanfi, 3) + " kN/m)!"
                            mensagem = mensagem + vbCr + vbCr + "Escolha outro perfil ou outro tipo de aço."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            mensagem = "The design load is higher than the design load resistance for time t=0 (=" + FormatarNum(Mbanfi, 3) + " kN/m)!"
                            mensagem = mensagem + vbCr + vbCr + "Select another profile or take another yield strength."
                        End If
                        Exit Do
                    ElseIf Mn_fi_Rd_comescolha + MfiRd < qfi * L ^ 2 / 8 Then
                        Return teta_cr
                    End If
                End If
            End If

            ' Each pass adds 0.05F, so reaching 1195 from 20 takes about 23,500 passes.
            teta_cr += 0.05F
        Loop While teta_cr <= 1195

        ' If no temperature up to 1195 was found, 1200 is returned.
        If teta_cr > 1195 Then
            Return 1200
        End If

    End Function

    ''' <summary>
    ''' Returns the resistant distributed load Mbanfi at temperatura_critica, using the same
    ''' formulas as calc_tempVC_semtransverso but computed once. If shear governs, it sets mensagem
    ''' and returns the Double default of 0.
    ''' </summary>
    Function calc_cargaVC_semtransverso(ByVal L As Double) As Double
        Dim B As Double
        Dim kteta, MfiRd As Double
        Dim Mbanfi As Double
        Dim x As Double '  distância do vão ao eixo da rótula plástica
        Dim ydp As Double

        Dim Mn_fi_Rd_comescolha As Double
        Dim Vfi_SedRd As Double

        ' The temperature comes from the shared temperatura_critica rather than from a search.
        kteta = kfy(temperatura_critica)
        Av = areaDeCorte(CByte(calc_FlexãoVC_semtransverso.Combo1.SelectedIndex))
        Vfi_SedRd = Av * kteta * fy20 * 0.001 / (Math.Sqrt(3) * gamaMfi)
        MfiRd = Math.Min(Wply * 0.001 * kteta * fy20 / (k1 * k2 * gamaMfi), Wply * 0.001 * 1 * fy20 / gamaM0)
        Mn_fi_Rd_comescolha = Math.Min(Wply * 0.001 * kteta * fy20 / (k1 * gamaMfi), Wply * 0.001 * 1 * fy20 / gamaM0)
        If (opção4c1 = True) Then
            B = Mn_fi_Rd_comescolha / MfiRd
            x = (-B + Math.Sqrt(B ^ 2 + B)) * L
            Mbanfi = (1 / ((L / 2 - x) * L)) * MfiRd
            ' The shear demand here is computed from the resistant load rather than from qfi.
            ydp = Mbanfi * L / 2 + MfiRd / L
        Else
            Mbanfi = 8 * (Mn_fi_Rd_comescolha + MfiRd) / L ^ 2
            ' Half-span reaction under the resistant load.
            ydp = Mbanfi * L / 2
        End If

        If ydp > Vfi_SedRd Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O esforço transverso é condicionante. Não é possível tirar partido do cálculo plástico."
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The collapse is due to the shear force. It is not possible to do plastic design."
            End If
        Else
            If My.Settings.UserLanguagePreference = "pt" Then ResultadosMec.hahaha.Text = ""
            If My.Settings.UserLanguagePreference = "en" Then ResultadosMec.hahaha.Text = ""
            ' Reached only when the shear demand does not exceed Vfi_SedRd.
            Return Mbanfi
        End If

    End Function

End Module
