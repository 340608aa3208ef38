' Provides temperature-dependent strength and stiffness reduction factors and the room-temperature
' yield strength for stainless steel sections, following the EN1993-1-2 notes in the code.
' kfySSSections and calcfySS both pick a grade row by subtracting a profile-dependent offset (16
' or 18) from tipo_aço, so the same row drives both the yield strength and its reduction curve.
' calcfySS writes its results into shared module state (fy20, _E_, mensagem) rather than returning
' them. kfySSSections and kESS are pure piecewise-linear lookups on temperature that read shared
' state only to choose the grade row.
Option Strict On
Option Explicit On
Imports System.Math

Partial Module _Geral


    'Módulo para cálculo do fator Kfy,SS,T, espessura e kESS,T para em secções 
    'segundo EN1993-1-2

    '-------------------- Fator Kfy,SS,T ---------------------
    Public Function kfySSSections(ByRef temperatura As Double) As Double

        ' Stays at 0 when tipo_aço matches none of the five grade rows, so an unrecognised grade
        ' yields a zero factor rather than an error.
        Dim resultado As Double
        ' Holds the localised label for the custom profile, because perfil is compared against the
        ' text shown in the user's language.
        Dim Outro As String = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then
            Outro = "Other"
        End If
        Dim offset As Integer

        ' And binds tighter than Or, so this reads CHS or RHS or SHS or (custom with RadioButton3)
        ' or (custom with RadioButton2). Or and And do not short-circuit, so both radio buttons
        ' are read on every call.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or perfil = Outro _
            And DefPerfil.RadioButton3.Checked = True Or perfil = Outro _
            And DefPerfil.RadioButton2.Checked = True Then
            ' Profiles in the first group use grade indices 18 to 22; all others use 16 to 20.
            ' calcfySS applies the same rule, so both map to the same grade row.
            offset = 18
        Else
            offset = 16
        End If

        ' The row is tipo_aço minus offset. For example, with offset 18 a tipo_aço of 19 selects
        ' row 1.
        Select Case tipo_aço
            Case 0 + offset 'A2/70, up to 100 mm thick
                ' Each band interpolates linearly downwards from the value at its upper
                ' temperature. The double minus makes the formula value + slope × (upper − T) /
                ' 100, so each band meets the next one at their shared boundary. At exactly 1100
                ' °C, the next band gives 0.0495789 + 0 and matches this band's upper end.
                Select Case temperatura
                    Case Is > 1200
                        resultado = 0

                    Case Is > 1100
                        ' For example, at T = 1150 the result is 0 + 0.0495789 × 50 / 100 ≈
                        ' 0.0248. At 1100 it reaches 0.0495789, the starting value of the next
                        ' band.
                        resultado = 0 - -0.0495789473684211 * (1200 - temperatura) / 100

                    Case Is > 1000
                        resultado = 0.0495789473684211 - -0.0601052631578949 * (1100 - temperatura) / 100

                    Case Is > 900
                        resultado = 0.109684210526316 - -0.12711578947368402 * (1000 - temperatura) / 100

                    Case Is > 800
                        resultado = 0.2368 - -0.187384210526316 * (900 - temperatura) / 100

                    Case Is > 700
                        resultado = 0.424184210526316 - -0.16602631578947397 * (800 - temperatura) / 100

                    Case Is > 600
                        resultado = 0.59021052631579 - -0.127778947368421 * (700 - temperatura) / 100

                    Case Is > 500
                        resultado = 0.717989473684211 - -0.05441052631578902 * (600 - temperatura) / 100

                    Case Is > 400
                        resultado = 0.7724 - -0.0736 * (500 - temperatura) / 100

                    Case Is > 300
                        resultado = 0.846 - -0.03739999999999999 * (400 - temperatura) / 100

                    Case Is > 200
                        resultado = 0.8834 - -0.0524 * (300 - temperatura) / 100

                    Case Is > 100
                        resultado = 0.9358 - -0.23687368421053012 * (200 - temperatura) / 100


                    Case Is > 20
                        ' This band spans only 80 degrees, from 20 to 100, so it divides by 80. At
                        ' T = 20 it gives 1.17267 + 0.25154 = 1.42421, which equals the constant
                        ' below.
                        resultado = 1.17267368421053 - -0.25153684210525995 * (100 - temperatura) / 80

                    Case Else
                        ' Any temperature at or below 20, including negative input, returns this
                        ' constant.
                        resultado = 1.42421052631579

                End Select

            Case 1 + offset 'A4/70, up to 100 mm thick 
                Select Case temperatura
                    Case Is > 1200
                        resultado = 0

                    Case Is > 1100
                        resultado = 0 - -0.07 * (1200 - temperatura) / 100

                    Case Is > 1000
                        resultado = 0.07 - -0.07999999999999999 * (1100 - temperatura) / 100

                    Case Is > 900
                        resultado = 0.15 - -0.1388 * (1000 - temperatura) / 100

                    Case Is > 800
                        resultado = 0.2888 - -0.2687 * (900 - temperatura) / 100

                    Case Is > 700
                        resultado = 0.5575 - -0.16010000000000002 * (800 - temperatura) / 100

                    Case Is > 600
                        resultado = 0.7176 - -0.11849999999999994 * (700 - temperatura) / 100

                    Case Is > 500
                        resultado = 0.8361 - -0.06290000000000007 * (600 - temperatura) / 100

                    Case Is > 400
                        resultado = 0.899 - -0.058149999999999924 * (500 - temperatura) / 100

                    Case Is > 300
                        resultado = 0.95715 - -0.08645000000000014 * (400 - temperatura) / 100

                    Case Is > 200
                        resultado = 1.0436 - -0.05599999999999983 * (300 - temperatura) / 100

                    Case Is > 100
                        resultado = 1.0996 - -0.12719999999999998 * (200 - temperatura) / 100


                    Case Is > 20
                        resultado = 1.2268 - -0.1332000000000002 * (100 - temperatura) / 80

                    Case Else
                        resultado = 1.36

                End Select

            Case 2 + offset ' A2/70, from 100 to 160 mm thick 
                Select Case temperatura
                    Case Is > 1200
                        resultado = 0

                    Case Is > 1100
                        resultado = 0 - -0.1 * (1200 - temperatura) / 100

                    Case Is > 1000
                        resultado = 0.1 - -0.1 * (1100 - temperatura) / 100

                    Case Is > 900
                        resultado = 0.2 - -0.18259999999999998 * (1000 - temperatura) / 100

                    Case Is > 800
                        resultado = 0.3826 - -0.2749 * (900 - temperatura) / 100

                    Case Is > 700
                        resultado = 0.6575 - -0.14125 * (800 - temperatura) / 100

                    Case Is > 600
                        resultado = 0.79875 - -0.09540000000000004 * (700 - temperatura) / 100

                    Case Is > 500
                        resultado = 0.89415 - -0.05520000000000003 * (600 - temperatura) / 100

                    Case Is > 400
                        resultado = 0.94935 - -0.05225000000000002 * (500 - temperatura) / 100

                    Case Is > 300
                        resultado = 1.0016 - -0.06359999999999988 * (400 - temperatura) / 100

                    Case Is > 200
                        resultado = 1.0652 - -0.06355 * (300 - temperatura) / 100

                    Case Is > 100
                        resultado = 1.12875 - -0.0887500000000001 * (200 - temperatura) / 100


                    Case Is > 20
                        resultado = 1.2175 - -0.15749999999999997 * (100 - temperatura) / 80

                    Case Else
                        resultado = 1.375

                End Select

            ' Uses the same interpolation scheme with a different curve. calcfySS also gives this
            ' row its own thickness limits and modulus.
            Case 3 + offset ' Other, up to 25 mm thick - Inox 1.2311
                Select Case temperatura
                    Case Is > 1200
                        resultado = 0

                    Case Is > 1100
                        resultado = 0 - -0.0551557692307692 * (1200 - temperatura) / 100

                    Case Is > 1000
                        resultado = 0.0551557692307692 - -0.0551557692307688 * (1100 - temperatura) / 100

                    Case Is > 900
                        resultado = 0.110311538461538 - -0.03216923076923099 * (1000 - temperatura) / 100

                    Case Is > 800
                        resultado = 0.142480769230769 - -0.024034615384616015 * (900 - temperatura) / 100

                    Case Is > 700
                        resultado = 0.166515384615385 - -0.10327692307692299 * (800 - temperatura) / 100

                    Case Is > 600
                        resultado = 0.269792307692308 - -0.304823076923077 * (700 - temperatura) / 100

                    Case Is > 500
                        resultado = 0.574615384615385 - -0.46615384615384503 * (600 - temperatura) / 100

                    Case Is > 400
                        resultado = 1.04076923076923 - -0.09037692307692002 * (500 - temperatura) / 100

                    Case Is > 300
                        resultado = 1.13114615384615 - -0.036984615384620056 * (400 - temperatura) / 100

                    Case Is > 200
                        resultado = 1.16813076923077 - -0.025407692307690022 * (300 - temperatura) / 100

                    Case Is > 100
                        resultado = 1.19353846153846 - -0.03842307692308 * (200 - temperatura) / 100

                    Case Is > 20
                        resultado = 1.23196153846154 - -0.03842307692308 * (100 - temperatura) / 80

                    Case Else
                        resultado = 1.27038461538462

                End Select

            ' The last grade row. A tipo_aço outside the five rows skips every branch and returns
            ' 0.
            Case 4 + offset 'Bars and rods
                Select Case temperatura

                    Case Is > 1200
                        resultado = 0

                    Case Is > 1100
                        resultado = 0 - -0.0215277777777778 * (1200 - temperatura) / 100

                    Case Is > 1000
                        resultado = 0.0215277777777778 - -0.0215277777777778 * (1100 - temperatura) / 100

                    Case Is > 900
                        resultado = 0.0430555555555556 - -0.08994444444444441 * (1000 - temperatura) / 100

                    Case Is > 800
                        resultado = 0.133 - -0.192144444444444 * (900 - temperatura) / 100

                    Case Is > 700
                        resultado = 0.325144444444444 - -0.11641111111111196 * (800 - temperatura) / 100

                    Case Is > 600
                        resultado = 0.441555555555556 - -0.20534444444444405 * (700 - temperatura) / 100

                    Case Is > 500
                        resultado = 0.6469 - -0.11576666666666702 * (600 - temperatura) / 100

                    Case Is > 400
                        resultado = 0.762666666666667 - -0.087377777777777 * (500 - temperatura) / 100

                    Case Is > 300
                        resultado = 0.850044444444444 - -0.034622222222223 * (400 - temperatura) / 100

                    Case Is > 200
                        resultado = 0.884666666666667 - -0.05222222222222195 * (300 - temperatura) / 100

                    Case Is > 100
                        resultado = 0.936888888888889 - -0.1247777777777811 * (200 - temperatura) / 100


                    Case Is > 20
                        resultado = 1.06166666666667 - -0.09388888888889002 * (100 - temperatura) / 80

                    Case Else
                        resultado = 1.15555555555556

                End Select
        End Select

        ' The temperatura argument is passed ByRef but is only read, never assigned.
        Return resultado
    End Function

    '-------------------- Fator kESS,T ---------------------

    Public Function kESS(ByRef temperatura As Double) As Double

        Dim resultado As Double

        ' Unlike kfySSSections, this curve does not depend on grade or profile. Each band computes
        ' value + step × (upper − T) / 100, so the result falls from 1 at 20 °C or below to 0
        ' above 1200 °C.
        Select Case temperatura
            Case Is > 1200
                resultado = 0

            Case Is > 1100
                resultado = 0.1 * (temperatura - 1200) / -100 + 0

            Case Is > 1000
                resultado = 0.1 * (temperatura - 1100) / -100 + 0.1

            Case Is > 900
                resultado = 0.25 * (temperatura - 1000) / -100 + 0.2

            Case Is > 800
                resultado = 0.18 * (temperatura - 900) / -100 + 0.45

            Case Is > 700
                ' For example, at T = 750 the result is 0.08 × (750 − 800) / −100 + 0.63 = 0.04 +
                ' 0.63 = 0.67.
                resultado = 0.07999999999999996 * (temperatura - 800) / -100 + 0.63

            Case Is > 600
                resultado = 0.050000000000000044 * (temperatura - 700) / -100 + 0.71

            Case Is > 500
                resultado = 0.040000000000000036 * (temperatura - 600) / -100 + 0.76

            Case Is > 400
                resultado = 0.039999999999999925 * (temperatura - 500) / -100 + 0.8

            Case Is > 300
                resultado = 0.040000000000000036 * (temperatura - 400) / -100 + 0.84

            Case Is > 200
                resultado = 0.040000000000000036 * (temperatura - 300) / -100 + 0.88

            Case Is > 100
                resultado = 0.039999999999999925 * (temperatura - 200) / -100 + 0.92

            Case Is > 20
                ' This band spans 80 degrees. At T = 20 it gives 0.04 × (−80) / −80 + 0.96 = 1.0,
                ' which joins the Case Else value.
                resultado = 0.040000000000000036 * (temperatura - 100) / -80 + 0.96

            Case Else
                resultado = 1

        End Select
        Return resultado

    End Function

    '------------. Rotina de escolha da tensão de escoamento a 20ºC ---------
    'conforme tabela 3.1 da EN 1993-1-2:2005
    Public Sub calcfySS(ByVal espessura As Double)

        ' Thickness limit in mm for the current steel product type. It stays 0 for any type not
        ' listed below.
        Dim tlimite As Short
        ' Resets the modulus to 200 on every call. Only grade row 3 raises it to 220, so a
        ' previous call's value never carries over.
        _E_ = 200

        If ActualTipoAco = enumTiposAco.InoxidavelCold Then
            tlimite = 6
        End If

        If ActualTipoAco = enumTiposAco.InoxidavelHot1 Then
            tlimite = 12
        End If

        If ActualTipoAco = enumTiposAco.InoxidavelHot2 Then
            tlimite = 75
        End If

        If ActualTipoAco = enumTiposAco.BarsRodsSections Then
            tlimite = 275
        End If

        Dim Outro As String = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then
            Outro = "Other"
        End If
        Dim offset As Integer

        ' Uses the same offset rule as kfySSSections, so the yield strength chosen here belongs to
        ' the same grade row as the reduction curve.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or perfil = Outro _
            And DefPerfil.RadioButton3.Checked = True Or perfil = Outro _
            And DefPerfil.RadioButton2.Checked = True Then
            offset = 18
        Else
            offset = 16
        End If

        Select Case tipo_aço
            Case 0 + offset 'A2/70, up to 100 mm thick
                ' Every row follows the same pattern. The product type picks fy20 only when the
                ' thickness is within that type's limit. For example, a cold product of 5 mm in
                ' row 0 gets 230, while 7 mm exceeds the limit of 6 and falls to Else.
                If ActualTipoAco = enumTiposAco.InoxidavelCold And _
                    espessura <= tlimite Then
                    fy20 = 230
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot1 And _
                    espessura <= tlimite Then
                    fy20 = 210
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot2 And _
                    espessura <= tlimite Then
                    fy20 = 210
                ElseIf ActualTipoAco = enumTiposAco.BarsRodsSections And _
                    espessura <= tlimite Then
                    fy20 = 190

                Else
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Espessura máxima = " & CInt(tlimite) & " mm. Escolha outro perfil."
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "Maximum thickness = " & CInt(tlimite) & " mm. Please choose another profile."
                    End If

                End If
            Case 1 + offset 'A4/70, up to 100 mm thick 
                If ActualTipoAco = enumTiposAco.InoxidavelCold And _
                    espessura <= tlimite Then
                    fy20 = 240
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot1 And _
                    espessura <= tlimite Then
                    fy20 = 220
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot2 And _
                    espessura <= tlimite Then
                    fy20 = 220
                ElseIf ActualTipoAco = enumTiposAco.BarsRodsSections And _
                    espessura <= tlimite Then
                    fy20 = 200

                Else
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Espessura máxima = " & CInt(tlimite) & " mm. Escolha outro perfil."
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "Maximum thickness = " & CInt(tlimite) & " mm. Please choose another profile."
                    End If

                End If
            Case 2 + offset ' A2/70, from 100 to 160 mm thick 
                If ActualTipoAco = enumTiposAco.InoxidavelCold And _
                    espessura <= tlimite Then
                    fy20 = 240
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot1 And _
                    espessura <= tlimite Then
                    fy20 = 220
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot2 And _
                    espessura <= tlimite Then
                    fy20 = 220
                ElseIf ActualTipoAco = enumTiposAco.BarsRodsSections And _
                    espessura <= tlimite Then
                    fy20 = 200

                Else
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Espessura máxima = " & CInt(tlimite) & " mm. Escolha outro perfil."
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "Maximum thickness = " & CInt(tlimite) & " mm. Please choose another profile."
                    End If

                End If
            Case 3 + offset ' Other, up to 25 mm thick - Inox 1.2311

                ' Row 3 replaces the general limits for two product types before checking. Hot2
                ' drops from 75 to 25 and BarsRodsSections from 275 to 100, while Cold keeps 6 and
                ' Hot1 keeps 12.
                If ActualTipoAco = enumTiposAco.InoxidavelHot2 Then tlimite = 25
                If ActualTipoAco = enumTiposAco.BarsRodsSections Then tlimite = 100

                If ActualTipoAco = enumTiposAco.InoxidavelCold And _
                    espessura <= tlimite Then
                    fy20 = 280
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot1 And _
                    espessura <= tlimite Then
                    fy20 = 250
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot2 And _
                    espessura <= tlimite Then
                    fy20 = 250
                ElseIf ActualTipoAco = enumTiposAco.BarsRodsSections And _
                     espessura <= tlimite Then
                    fy20 = 260
                Else
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Espessura máxima = " & CInt(tlimite) & " mm. Escolha outro perfil."
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "Maximum thickness = " & CInt(tlimite) & " mm. Please choose another profile."
                    End If


                End If
                ' Set after the thickness check, so row 3 always leaves _E_ at 220, even when the
                ' thickness was rejected and fy20 was not updated.
                _E_ = 220

            Case 4 + offset 'Bars and rods
                ' Uses the general limits from the start of the method (6, 12, 75, 275), because
                ' only row 3 overrides them.
                If ActualTipoAco = enumTiposAco.InoxidavelCold And _
                    espessura <= tlimite Then
                    fy20 = 480
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot1 And _
                    espessura <= tlimite Then
                    fy20 = 460
                ElseIf ActualTipoAco = enumTiposAco.InoxidavelHot2 And _
                    espessura <= tlimite Then
                    fy20 = 460
                ElseIf ActualTipoAco = enumTiposAco.BarsRodsSections And _
                       espessura <= tlimite Then
                    fy20 = 450

                Else
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "Espessura máxima = " & CInt(tlimite) & " mm. Escolha outro perfil."
                    End If

                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "Maximum thickness = " & CInt(tlimite) & " mm. Please choose another profile."
                    End If

                End If
        End Select

    End Sub

End Module
