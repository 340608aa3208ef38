' Checks and computes the bending resistance of a steel section under combined shear, at normal
' temperature (20 °C) and at the critical temperature, and classifies the section from its
' width-to-thickness ratios. Verifica_MrdEsfTrans reads the design shear and moment from the
' calc_FlexãoEsfTransverso form, compares them with the resistances and reports through the shared
' mensagem and a message box. calcMrd_EsfTrans returns the governing moment resistance for a given
' shear and leaves ShearAffect and textoRes set for later display. classeMV returns a class from 1
' to 4, or 0 when no axis option is set. All three read section properties, the axis options
' opção4/opção5, steel data and partial factors from module-level state that must be filled before
' any call.
Imports System.Math

Module _FlexãoEsfTrans

    ''' <summary>
    ''' Returns True only when mensagem is still empty after every check. Each failing check
    ''' overwrites mensagem, so only the last triggered message is shown. mensagem is never cleared
    ''' here, so text left in it by earlier code also makes the result False. Messages are set only
    ''' for the "pt" and "en" language settings. For a class 4 section the function shows its
    ''' warning and returns the default False without running any check.
    ''' </summary>
    Function Verifica_MrdEsfTrans() As Boolean
        Dim MSd_SemEsfTrans As Double
        Dim MRd_Valido As Double
        ' Val reads the leading number of the text, so an empty or non-numeric box gives 0 and
        ' every shear or moment check then passes.
        Dim VSd As Double = Val(calc_FlexãoEsfTransverso.TextBox2.Text)
        Dim MedSd As Double = Val(calc_FlexãoEsfTransverso.TextBox3.Text)
        Dim flag1, flag2 As Boolean
        ' For the y-axis option this is Aw²/(4·tw), with web area Aw = (h − 2·tf)·tw. It is the
        ' modulus that the shear factor rho removes from Wpl. If neither opção4 nor opção5 is set,
        ' it stays 0 and no reduction is applied.
        If opção4 Then MSd_SemEsfTrans = ((h - 2 * tf) * tw) ^ 2 / (4 * tw)
        ' For the z-axis option the shear area Av takes the place of the web, and the divisor
        ' becomes 8·tf.
        If opção5 Then MSd_SemEsfTrans = Av ^ 2 / (8 * tf)
        ' Val turns the shared class string into a number, so a class that is not numeric reads as
        ' 0 and is treated like classes 1 and 2.
        Dim classe4 As Double = Val(classe)
        If classe4 = 4 Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Este perfil é de classe 4! O Elefir-EN só verifica a resistência à flexão e esforço transverso para secções de classe 1, 2 ou 3."
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "This is a class 4 profile! Elefir-EN only verifies the resistance for bending and shear for class 1, 2 or 3 sections."
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        Else
            Dim Wpl As Double
            ' Class 3 sections use the elastic moduli Wy/Wz, and classes 1 and 2 use the plastic
            ' Wply/Wplz. The moment checks further down use this Wpl.
            If classe4 = 3 Then
                If opção4 Then Wpl = Wy
                If opção5 Then Wpl = Wz
            Else
                If opção4 Then Wpl = Wply
                If opção5 Then Wpl = Wplz
            End If
            ' Shear resistance at 20 °C, reduced by kfy(20) and divided by gamaMfi. It is the
            ' reference for the 50 % test and for the t=0 shear check. calcMrd_EsfTrans computes
            ' its own 20 °C value with gamaM0 and no kfy.
            Dim Vpl20temp As Double = Av * kfy(20) * fy20 * 0.001 / (Sqrt(3) * gamaMfi)
            Dim MRdr20temp As Double
            ' The moment is reduced for shear only above half the shear resistance. Example: VSd =
            ' 0.75·Vpl20temp gives rho = (1.5 − 1)² = 0.25, and VSd = Vpl20temp gives rho = 1.
            If VSd > 0.5 * Vpl20temp Then
                Dim Aw As Double = ((h - 2 * tf) * tw)
                Dim rho As Double = (2 * VSd / Vpl20temp - 1) ^ 2

                If Val(classe) = 3 Then
                    ' Class 3 sections get their shear-reduced 20 °C moment from Mrd_V_3 with unit
                    ' k factors and temperature 20.
                    MRdr20temp = Mrd_V_3(1, 1, 20, VSd, Vpl20temp, False, True)
                Else
                    ' The factors 1000 and 0.000001 bring modulus times stress to the kNm printed
                    ' in the message. rho times MSd_SemEsfTrans is the modulus lost to shear.
                    MRdr20temp = (Wpl * 1000 - rho * MSd_SemEsfTrans) * fy20 * 0.000001 / gamaM0
                End If

                ' This check writes mensagem but sets no flag, so a later failing check replaces
                ' its text.
                If MedSd > MRdr20temp Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo do momento resistente"
                        mensagem += vbCr & "à temperatura normal tendo em conta o efeito do esforço transverso (=" & FormatarNum(MRdr20temp, 3) & " kNm) de acordo com a EN 1993-1-1!"
                        mensagem += vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design moment is higher than the design resistance moment at normal temperature"
                        mensagem += vbCr & "taking into account the effect of the shear (=" & FormatarNum(MRdr20temp, 3) & " kNm) according to EN 1993-1-1!"
                        mensagem += vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                End If
            End If
            ' Moment resistance at 20 °C with no shear reduction, using the same Wpl and gamaM0.
            MRd_Valido = Wpl * 0.001 * fy20 / gamaM0

            ' flag1 records the moment failure so that the combined message below can replace this
            ' one.
            If MedSd > MRd_Valido Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem += vbCr & "do momento flector resistente à temperatura normal (=" & FormatarNum(MRd_Valido, 3) & " kNm) de acordo com a EN 1993-1-1!"
                    mensagem += vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The design moment is higher than the design resistance moment"
                    mensagem += vbCr & "at normal temperature (=" & FormatarNum(MRd_Valido, 3) & " kNm) according to EN 1993-1-1!"
                    mensagem += vbCr & vbCr & "Select another profile or take another yield strength."
                End If
                flag1 = True
            End If

            ' flag2 records that the shear exceeds the full 20 °C shear resistance.
            If VSd > Vpl20temp Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "O valor de cálculo do esforço transverso actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem += vbCr & "do esforço transverso resistente no instante t=0 (=" & FormatarNum(Vpl20temp, 3) & " kN) usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2!"
                    mensagem += vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The design shear is higher than the design resistance shear for time t=0 (=" & FormatarNum(Vpl20temp, 3) & " kN)"
                    mensagem += vbCr & "from clause 4.2.3 of EN 1993-1-2!"
                    mensagem += vbCr & vbCr & "Select another profile or take another yield strength."
                End If
                flag2 = True
            End If

            ' When both checks fail, one combined message replaces the two separate ones.
            If flag1 And flag2 Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "O valor de cálculo do esforço transverso actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem += vbCr & "do esforço transverso resistente no instante t=0 (=" & FormatarNum(Vpl20temp, 3) & " kN) de acordo com a EN 1993-1-2 "
                    mensagem += vbCr & "e o valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem += vbCr & "do momento flector resistente à temperatura normal (=" & FormatarNum(MRd_Valido, 3) & " KN.m) de acordo com a EN 1993-1-1!"
                    mensagem += vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The design shear is higher than the design resistance shear for time t=0 (=" & FormatarNum(Vpl20temp, 3) & " kN) according to EN1993-1-2 "
                    mensagem += vbCr & "and the design moment is higher than the design resistance moment a at normal temperature(=" & FormatarNum(MRd_Valido, 3) & " KN.m) according to EN 1993-1-1!"
                    mensagem += vbCr & vbCr & "Select another profile or take another yield strength."
                End If
            End If

            ' Shear resistance at the critical temperature, using kfy(temperatura_critica) in
            ' place of kfy(20). Its message is set last, so it overrides every earlier one
            ' whenever it fails.
            Dim VplTempCritica As Double = Av * fy20 * kfy(temperatura_critica) * 0.001 / (Sqrt(3) * gamaMfi)
            If VSd > VplTempCritica Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "O valor de cálculo do esforço transverso actuante em situação de incêndio é maior que o valor de cálculo"
                    mensagem += vbCr & "do esforço transverso resistente a " & FormatarNum(temperatura_critica, 2) & " ºC (=" & FormatarNum(VplTempCritica, 3) & " kN) usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2!"
                    mensagem += vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The design shear is higher than the design resistance shear at " & FormatarNum(temperatura_critica, 2) & " ºC (=" & FormatarNum(VplTempCritica, 3) & " kN)"
                    mensagem += vbCr & "from clause 4.2.3 of EN 1993-1-2!"
                    mensagem += vbCr & vbCr & "Select another profile or take another yield strength."
                End If
            End If

            ' Any non-empty mensagem, including text left from before the call, shows the box and
            ' makes the result False.
            If Not mensagem = "" Then
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                Verifica_MrdEsfTrans = False
            Else
                Verifica_MrdEsfTrans = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the smaller of the fire resistance MRdFi1, at the critical temperature with k1 and
    ''' k2, and the 20 °C resistance MRdFi2. It also sets the shared ShearAffect and textoRes. Both
    ''' results stay 0 unless Ws and MSd_SemEsfTrans come from opção4 or opção5. Any class other
    ''' than 3 is handled by the class 1/2 formulas.
    ''' </summary>
    Function calcMrd_EsfTrans(ByVal VfiEd As Double) As Double
        Dim MSd_SemEsfTrans As Double
        Dim MRdFi1, MRdFi2 As Double
        Dim Ws As Double
        ' Here only the plastic moduli are used, whatever the class. Class 3 resistances come from
        ' MrdClasse3 and Mrd_V_3 instead of Ws.
        If opção4 Then
            MSd_SemEsfTrans = ((h - 2 * tf) * tw) ^ 2 / (4 * tw)
            Ws = Wply
        End If
        If opção5 Then
            MSd_SemEsfTrans = Av ^ 2 / (8 * tf)
            Ws = Wplz
        End If

        ' This 20 °C shear resistance uses gamaM0 and no kfy factor, unlike the one in
        ' Verifica_MrdEsfTrans.
        Dim Vpl20temp As Double = Av * fy20 * 0.001 / (Sqrt(3) * gamaM0)
        Dim VplTempCritica As Double = Av * fy20 * kfy(temperatura_critica) * 0.001 / (Sqrt(3) * gamaMfi)

        ShearAffect = False
        ' The 50 % test on the critical-temperature shear resistance decides the fire result. The
        ' 20 °C result MRdFi2 is reduced only when VfiEd also exceeds half of Vpl20temp.
        If VfiEd <= 0.5 * VplTempCritica Then
            If Val(classe) = 3 Then
                MRdFi1 = MrdClasse3(k1, k2, temperatura_critica, False, False)
                MRdFi2 = MrdClasse3(1, 1, 20, True, False)
            Else
                MRdFi1 = MrdClasse12(k1, k2, temperatura_critica, False, False)
                MRdFi2 = MrdClasse12(1, 1, 20, True, False)
            End If
            ' textoRes begins with ". ". The adjustment after Math.Min removes or keeps it
            ' depending on the language.
            If My.Settings.UserLanguagePreference = "en" Then textoRes = ". It was not necessary to take into account the effect of shear"
            If My.Settings.UserLanguagePreference = "pt" Then textoRes = ". Não foi necessário ter em conta o efeito do esforço transverso"
        Else
            Dim rho As Double

            If Val(classe) = 3 Then
                MRdFi1 = Mrd_V_3(k1, k2, temperatura_critica, VfiEd, VplTempCritica, False, False)
                ' The fire result already takes shear into account. The 20 °C result is reduced
                ' only when VfiEd also passes half of Vpl20temp; otherwise it uses the unreduced
                ' class 3 value.
                If VfiEd > 0.5 * Vpl20temp Then MRdFi2 = Mrd_V_3(1, 1, 20, VfiEd, Vpl20temp, False, True) Else MRdFi2 = MrdClasse3(1, 1, 20, True, False)
            Else
                ' rho starts at 0 as a Double, so without this assignment MRdFi2 is the full
                ' plastic resistance.
                If VfiEd > 0.5 * Vpl20temp Then rho = (2 * VfiEd / Vpl20temp - 1) ^ 2
                MRdFi2 = (Ws * 1000 - rho * MSd_SemEsfTrans) * fy20 * 0.000001 / gamaM0
                ' rho is reassigned against the critical-temperature resistance before MRdFi1 is
                ' computed, so this line must stay after MRdFi2. Example: VfiEd =
                ' 0.8·VplTempCritica gives rho = 0.6² = 0.36.
                rho = (2 * VfiEd / VplTempCritica - 1) ^ 2
                ' Same reduced modulus as MRdFi2, scaled by kfy at the critical temperature and
                ' divided by k1·k2·gamaMfi.
                MRdFi1 = (Ws * 1000 - rho * MSd_SemEsfTrans) * fy20 * 0.000001 * kfy(temperatura_critica) / (k1 * k2 * gamaMfi)
            End If
            ShearAffect = True
            If My.Settings.UserLanguagePreference = "en" Then textoRes = ". It was necessary to take into account the effect of shear"
            If My.Settings.UserLanguagePreference = "pt" Then textoRes = ". Foi necessário ter em conta o efeito do esforço transverso"
        End If

        calcMrd_EsfTrans = Math.Min(MRdFi1, MRdFi2)
        ' A tie also selects this branch, so equal values are reported as the EN 1993-1-1 case.
        If calcMrd_EsfTrans = MRdFi2 Then
            ' Replace removes the leading ". ". Example: ". It was necessary to take into account
            ' the effect of shear" becomes " according to EN 1993-1-1." followed by a new line and
            ' "It was necessary to take into account the effect of shear".
            If My.Settings.UserLanguagePreference = "en" Then textoRes = " according to EN 1993-1-1." & vbNewLine & Replace(textoRes, ". ", "")
            ' The Portuguese text keeps textoRes with its leading ". " and appends it after the
            ' added sentence.
            If My.Settings.UserLanguagePreference = "pt" Then textoRes = " de acordo com a" & vbNewLine & "EN 1993-1-1. Esta condição é mais desfavorável que considerar a situação de incêndio devido aos valores de k1 e k2" & textoRes
        End If
    End Function

    ''' <summary>
    ''' Each tier needs every ratio within its limit. The first tier met gives class 1, 2 or 3, and
    ''' class 4 is returned when all tiers fail. The opção5 branch repeats the same limits as the
    ''' opção4 branch, so the class does not depend on which of these options is set.
    ''' </summary>
    Function classeMV(ByVal perfil_index As Short) As Short
        ' All limits scale with tf0. Example: fy20 = 235 with _E_ = 210 gives tf0 = 0.85, and fy20
        ' = 355 with _E_ = 210 gives 0.85·√0.662 ≈ 0.692.
        Dim tf0 As Double = 0.85 * Sqrt((235 / fy20) * _E_ / 210)

        If opção4 Or opção4b Or opção4c Then
            If ActualTipoAco = enumTiposAco.Carbono Then
                Select Case perfil_index
                    Case Is <= 8
                        ' Index 8 and below, negative values included, use the outstanding flange
                        ' c = b/2 − tw/2 − r and the web d = h − 2·tf − 2·r.
                        Dim c As Double = b / 2 - tw / 2 - r
                        Dim d As Double = h - tf * 2 - r * 2
                        ' Example with tf0 = 0.85: d/tw = 40 and c/tf = 8 fail class 1, since 8 >
                        ' 9·0.85 = 7.65. They pass class 2, since 40 ≤ 70.55 and 8 ≤ 8.5, so the
                        ' result is 2.
                        If d / tw <= 72 * tf0 And c / tf <= 9 * tf0 Then
                            classeMV = 1
                        ElseIf d / tw <= 83 * tf0 And c / tf <= 10 * tf0 Then
                            classeMV = 2
                        ElseIf d / tw <= 124 * tf0 And c / tf <= 14 * tf0 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                    ' Index 9 checks a single ratio h/tw against limits scaled by tf0 squared.
                    Case 9
                        Dim c As Double = h
                        Dim d As Double = tw
                        If c / d <= 50 * tf0 ^ 2 Then
                            classeMV = 1
                        ElseIf c / d <= 70 * tf0 ^ 2 Then
                            classeMV = 2
                        ElseIf c / d <= 90 * tf0 ^ 2 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                    Case Else
                        Dim t As Double = tw
                        Dim b_1 As Double
                        Dim h_1 As Double
                        Dim perfilOutro As String = "Outro"
                        If My.Settings.UserLanguagePreference = "en" Then perfilOutro = "Other"
                        ' perfilOutro holds "Other" only under the "en" setting and "Outro"
                        ' otherwise. The 2·t deduction applies only to an unrounded profile with
                        ' that exact name; all other profiles deduct 3·t.
                        If r = 0 And perfil = perfilOutro Then
                            h_1 = h - t * 2
                            b_1 = b - t * 2
                        Else
                            h_1 = h - t * 3
                            b_1 = b - t * 3
                        End If

                        ' Indices above 9 treat tw as the single wall thickness for both the h and
                        ' the b ratio.
                        If h_1 / t <= 72 * tf0 And b_1 / t <= 33 * tf0 Then
                            classeMV = 1
                        ElseIf h_1 / t <= 83 * tf0 And b_1 / t <= 38 * tf0 Then
                            classeMV = 2
                        ElseIf h_1 / t <= 124 * tf0 And b_1 / t <= 42 * tf0 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                End Select
            Else
                ' Steel types other than carbon get the lower web limits 56/58.2/74.8.
                Select Case perfil_index
                    Case Is <= 8
                        Dim c As Double = b / 2 - tw / 2 - r
                        Dim d As Double = h - tf * 2 - r * 2
                        ' Only InoxidavelCold gets the higher flange limits 10/10.4/11.9. Every
                        ' other non-carbon type uses 9/9.4/11.
                        If ActualTipoAco = enumTiposAco.InoxidavelCold Then
                            If d / tw <= 56 * tf0 And c / tf <= 10 * tf0 Then
                                classeMV = 1
                            ElseIf d / tw <= 58.2 * tf0 And c / tf <= 10.4 * tf0 Then
                                classeMV = 2
                            ElseIf d / tw <= 74.8 * tf0 And c / tf <= 11.9 * tf0 Then
                                classeMV = 3
                            Else
                                classeMV = 4
                            End If
                        Else
                            If d / tw <= 56 * tf0 And c / tf <= 9 * tf0 Then
                                classeMV = 1
                            ElseIf d / tw <= 58.2 * tf0 And c / tf <= 9.4 * tf0 Then
                                classeMV = 2
                            ElseIf d / tw <= 74.8 * tf0 And c / tf <= 11 * tf0 Then
                                classeMV = 3
                            Else
                                classeMV = 4
                            End If
                        End If
                    Case 9
                        Dim c As Double = h
                        Dim d As Double = tw
                        If c / d <= 50 * tf0 ^ 2 Then
                            classeMV = 1
                        ElseIf c / d <= 70 * tf0 ^ 2 Then
                            classeMV = 2
                        ElseIf c / d <= 90 * tf0 ^ 2 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                    Case Else
                        Dim t As Double = tw
                        ' In the non-carbon branch, profiles above index 9 always deduct 2·t,
                        ' whatever r and the profile name.
                        Dim h_1 As Double = h - t * 2
                        Dim b_1 As Double = b - t * 2
                        If h_1 / t <= 56 * tf0 And b_1 / t <= 25.7 * tf0 Then
                            classeMV = 1
                        ElseIf h_1 / t <= 58.2 * tf0 And b_1 / t <= 26.7 * tf0 Then
                            classeMV = 2
                        ElseIf h_1 / t <= 74.8 * tf0 And b_1 / t <= 30.7 * tf0 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                End Select
            End If
        ElseIf opção5 Then
            If ActualTipoAco = enumTiposAco.Carbono Then
                Select Case perfil_index
                    Case Is <= 8
                        Dim c As Double = b / 2 - tw / 2 - r
                        Dim d As Double = h - tf * 2 - r * 2
                        If d / tw <= 72 * tf0 And c / tf <= 9 * tf0 Then
                            classeMV = 1
                        ElseIf d / tw <= 83 * tf0 And c / tf <= 10 * tf0 Then
                            classeMV = 2
                        ElseIf d / tw <= 124 * tf0 And c / tf <= 14 * tf0 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                    Case 9
                        Dim c As Double = h
                        Dim d As Double = tw
                        If c / d <= 50 * tf0 ^ 2 Then
                            classeMV = 1
                        ElseIf c / d <= 70 * tf0 ^ 2 Then
                            classeMV = 2
                        ElseIf c / d <= 90 * tf0 ^ 2 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                    Case Else
                        Dim t As Double = tw
                        Dim b_1 As Double
                        Dim h_1 As Double
                        Dim perfilOutro As String = "Outro"
                        If My.Settings.UserLanguagePreference = "en" Then perfilOutro = "Other"
                        If r = 0 And perfil = perfilOutro Then
                            h_1 = h - t * 2
                            b_1 = b - t * 2
                        Else
                            h_1 = h - t * 3
                            b_1 = b - t * 3
                        End If
                        If h_1 / t <= 72 * tf0 And b_1 / t <= 33 * tf0 Then
                            classeMV = 1
                        ElseIf h_1 / t <= 83 * tf0 And b_1 / t <= 38 * tf0 Then
                            classeMV = 2
                        ElseIf h_1 / t <= 124 * tf0 And b_1 / t <= 42 * tf0 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                End Select
            Else
                Select Case perfil_index
                    Case Is <= 8
                        Dim c As Double = b / 2 - tw / 2 - r
                        Dim d As Double = h - tf * 2 - r * 2
                        If ActualTipoAco = enumTiposAco.InoxidavelCold Then
                            If d / tw <= 56 * tf0 And c / tf <= 10 * tf0 Then
                                classeMV = 1
                            ElseIf d / tw <= 58.2 * tf0 And c / tf <= 10.4 * tf0 Then
                                classeMV = 2
                            ElseIf d / tw <= 74.8 * tf0 And c / tf <= 11.9 * tf0 Then
                                classeMV = 3
                            Else
                                classeMV = 4
                            End If
                        Else
                            If d / tw <= 56 * tf0 And c / tf <= 9 * tf0 Then
                                classeMV = 1
                            ElseIf d / tw <= 58.2 * tf0 And c / tf <= 9.4 * tf0 Then
                                classeMV = 2
                            ElseIf d / tw <= 74.8 * tf0 And c / tf <= 11 * tf0 Then
                                classeMV = 3
                            Else
                                classeMV = 4
                            End If
                        End If
                    Case 9
                        Dim c As Double = h
                        Dim d As Double = tw
                        If c / d <= 50 * tf0 ^ 2 Then
                            classeMV = 1
                        ElseIf c / d <= 70 * tf0 ^ 2 Then
                            classeMV = 2
                        ElseIf c / d <= 90 * tf0 ^ 2 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                    Case Else
                        Dim t As Double = tw
                        Dim h_1 As Double = h - t * 2
                        Dim b_1 As Double = b - t * 2
                        If h_1 / t <= 56 * tf0 And b_1 / t <= 25.7 * tf0 Then
                            classeMV = 1
                        ElseIf h_1 / t <= 58.2 * tf0 And b_1 / t <= 26.7 * tf0 Then
                            classeMV = 2
                        ElseIf h_1 / t <= 74.8 * tf0 And b_1 / t <= 30.7 * tf0 Then
                            classeMV = 3
                        Else
                            classeMV = 4
                        End If
                End Select
            End If
        End If
    End Function

End Module
