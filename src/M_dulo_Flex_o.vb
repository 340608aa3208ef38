''' <summary>
''' Classifies steel cross-sections into classes 1 to 4 for bending, and finds the fire critical
''' temperature and the design moment resistance of a member in bending. classeM picks the y or z
''' classification from the module-level option flags. temp_crit_M sends the class to Mclasse12 or
''' Mclasse3. Those first check the design moment at room temperature, then turn the fire
''' utilisation into a temperature through tempcrit, and iterate when lateral buckling about y
''' applies. MrdClasse12, MrdClasse3 and MRd compute the resistance itself. Every routine reads
''' shared module state (section dimensions, fy20, _E_, buckling constants, form controls) and
''' writes u0, mensagem and modYoung as side outputs.
''' </summary>
Module _Flexão

    ''' <summary>
    ''' Este procedimento calcula a classe da secção para o 'perfil_index' indexado.
    ''' </summary>
    ''' <param name="perfil_index">Referência ao perfil que vai ser dimensionado.</param>
    Public Function classeM(ByVal perfil_index As Short) As Short

        Dim epsi As Double

        epsi = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)

        ' Any of the three y options goes to classeMy and opção5 goes to classeMz. When no flag is
        ' set, the function returns 0, the Short default.
        If opção4 Or opção4b Or opção4c Then
            classeM = classeMy(perfil_index)
        ElseIf opção5 Then
            classeM = classeMz(perfil_index)
        End If

    End Function

    ''' <summary>
    ''' Returns class 1 to 4 for bending about y from width-to-thickness ratios of the module-level
    ''' dimensions. A section takes the lowest class whose limits every checked part meets, and
    ''' falls to 4 otherwise.
    ''' </summary>
    Public Function classeMy(ByVal perfil_index As Short) As Short

        Dim epsi, Ctf, Htw, Cc, Ts As Double
        Dim Te As String

        ' epsi scales every limit with strength and modulus. With fy20 = 235 and _E_ = 210, epsi =
        ' 0.85 * sqrt(1) = 0.85, so the class 1 web limit below becomes 72 * 0.85 = 61.2.
        epsi = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)

        ' Carbon steel uses one set of limits. Every other steel type falls to the Else branch,
        ' where cold-worked stainless gets its own flange limits.
        If ActualTipoAco = enumTiposAco.Carbono Then
            Select Case perfil_index

                ' Indices up to 8 have flanges joined to a web by root radius r. The flange
                ' outstand runs from the root to the tip, and the web depth is clear between the
                ' roots.
                Case Is <= 8

                    Ctf = b / 2 - tw / 2 - r
                    Htw = h - tf * 2 - r * 2

                    ' Web and flange must both pass a class. With epsi 0.85, Htw/tw = 50 and
                    ' Ctf/tf = 7 meet 61.2 and 7.65, giving class 1. Ctf/tf = 8 fails 7.65 but
                    ' meets 8.5, giving class 2.
                    If Htw / tw <= 72 * epsi And Ctf / tf <= 9 * epsi Then
                        classeMy = 1
                    ElseIf Htw / tw <= 83 * epsi And Ctf / tf <= 10 * epsi Then
                        classeMy = 2
                    ElseIf Htw / tw <= 124 * epsi And Ctf / tf <= 14 * epsi Then
                        classeMy = 3
                    Else
                        classeMy = 4
                    End If

                ' Index 9 checks only h against tw, with limits scaled by epsi squared. With epsi
                ' 0.85 the class 1 limit is 50 * 0.7225 = 36.125.
                Case Is = 9
                    'Alma apenas:
                    Cc = h
                    Ts = tw
                    If Cc / Ts <= 50 * epsi ^ 2 Then
                        classeMy = 1
                    ElseIf Cc / Ts <= 70 * epsi ^ 2 Then
                        classeMy = 2
                    ElseIf Cc / Ts <= 90 * epsi ^ 2 Then
                        classeMy = 3
                    Else
                        classeMy = 4
                    End If

                ' The remaining indices use tw as the single wall thickness Ts on both the h and b
                ' sides.
                Case Else

                    Ts = tw

                    ' The label compared with perfil follows the interface language, so the
                    ' generic profile name matches in either language.
                    Te = "Outro"
                    If My.Settings.UserLanguagePreference = "en" Then
                        Te = "Other"
                    End If
                    ' Only the generic profile with zero radius deducts two thicknesses; all
                    ' others deduct three. For h = 200 and Ts = 10, Htw is 180 or 170.
                    If r = 0 And perfil = Te Then
                        Htw = h - Ts * 2
                        Ctf = b - Ts * 2
                    Else
                        Htw = h - Ts * 3
                        Ctf = b - Ts * 3
                    End If

                    ' The b side uses the 33/38/42 limits, and the h side the same web limits as
                    ' the flanged case.
                    If Htw / Ts <= 72 * epsi And Ctf / Ts <= 33 * epsi Then
                        classeMy = 1
                    ElseIf Htw / Ts <= 83 * epsi And Ctf / Ts <= 38 * epsi Then
                        classeMy = 2
                    ElseIf Htw / Ts <= 124 * epsi And Ctf / Ts <= 42 * epsi Then
                        classeMy = 3
                    Else
                        classeMy = 4
                    End If
            End Select
        Else
            ' Non-carbon steel keeps the same geometry but tightens the web limits to 56, 58.2 and
            ' 74.8.
            Select Case perfil_index

                Case Is <= 8

                    Ctf = b / 2 - tw / 2 - r
                    Htw = h - tf * 2 - r * 2

                    ' Cold-worked stainless raises each flange limit (10, 10.4 and 11.9, against
                    ' 9, 9.4 and 11 for the other types).
                    If ActualTipoAco = enumTiposAco.InoxidavelCold Then
                        If Htw / tw <= 56 * epsi And Ctf / tf <= 10 * epsi Then
                            classeMy = 1
                        ElseIf Htw / tw <= 58.2 * epsi And Ctf / tf <= 10.4 * epsi Then
                            classeMy = 2
                        ElseIf Htw / tw <= 74.8 * epsi And Ctf / tf <= 11.9 * epsi Then
                            classeMy = 3
                        Else
                            classeMy = 4
                        End If
                    Else
                        If Htw / tw <= 56 * epsi And Ctf / tf <= 9 * epsi Then
                            classeMy = 1
                        ElseIf Htw / tw <= 58.2 * epsi And Ctf / tf <= 9.4 * epsi Then
                            classeMy = 2
                        ElseIf Htw / tw <= 74.8 * epsi And Ctf / tf <= 11 * epsi Then
                            classeMy = 3
                        Else
                            classeMy = 4
                        End If
                    End If

                ' The web-only limits are identical to the carbon steel ones.
                Case Is = 9
                    'Alma apenas:
                    Cc = h
                    Ts = tw
                    If Cc / Ts <= 50 * epsi ^ 2 Then
                        classeMy = 1
                    ElseIf Cc / Ts <= 70 * epsi ^ 2 Then
                        classeMy = 2
                    ElseIf Cc / Ts <= 90 * epsi ^ 2 Then
                        classeMy = 3
                    Else
                        classeMy = 4
                    End If

                Case Else

                    ' Every non-carbon profile here deducts two thicknesses, with no check of
                    ' radius or name.
                    Ts = tw
                    Htw = h - Ts * 2
                    Ctf = b - Ts * 2
                    If Htw / Ts <= 56 * epsi And Ctf / Ts <= 25.7 * epsi Then
                        classeMy = 1
                    ElseIf Htw / Ts <= 58.2 * epsi And Ctf / Ts <= 26.7 * epsi Then
                        classeMy = 2
                    ElseIf Htw / Ts <= 74.8 * epsi And Ctf / Ts <= 30.7 * epsi Then
                        classeMy = 3
                    Else
                        classeMy = 4
                    End If

            End Select
        End If
    End Function

    ''' <summary>
    ''' Returns class 1 to 4 for bending about z. For flanged profiles the class follows the flange
    ''' ratio alone, with a class 3 limit that depends on the outstand's share of b.
    ''' </summary>
    Public Function classeMz(ByVal perfil_index As Short) As Short

        Dim epsi, Ctf, Htw, Ctf4, Cc, Ts, kappa As Double
        Dim Te As String

        epsi = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)

        If ActualTipoAco = enumTiposAco.Carbono Then
            Select Case perfil_index

                Case Is <= 8

                    Ctf = b / 2 - tw / 2 - r
                    Htw = h - tf * 2 - r * 2

                    ' Example: b = 200 and Ctf = 80 give kappa = 1 - 0.8 = 0.2 and Ctf4 = 0.57 -
                    ' 0.042 + 0.0028 = 0.5308. With epsi 0.85 the class 3 limit is then 21 * 0.85
                    ' * sqrt(0.5308) ≈ 13.0.
                    kappa = 1 - 2 * Ctf / b
                    Ctf4 = 0.57 - 0.21 * kappa + 0.07 * kappa ^ 2

                    ' Classes 1 and 2 use fixed multiples of epsi; only class 3 is shaped by Ctf4.
                    If Ctf / tf <= 9 * epsi Then
                        classeMz = 1
                    ElseIf Ctf / tf <= 10 * epsi Then
                        classeMz = 2
                    ElseIf Ctf / tf <= 21 * epsi * Math.Sqrt(Ctf4) Then
                        classeMz = 3
                    Else
                        classeMz = 4
                    End If

                Case Is = 9
                    'Alma apenas:
                    Cc = h
                    Ts = tw
                    If Cc / Ts <= 50 * epsi ^ 2 Then
                        classeMz = 1
                    ElseIf Cc / Ts <= 70 * epsi ^ 2 Then
                        classeMz = 2
                    ElseIf Cc / Ts <= 90 * epsi ^ 2 Then
                        classeMz = 3
                    Else
                        classeMz = 4
                    End If

                ' The carbon profiles in this branch use exactly the same geometry and limits as
                ' classeMy, so their class does not depend on the axis.
                Case Else

                    Ts = tw

                    Te = "Outro"
                    If My.Settings.UserLanguagePreference = "en" Then
                        Te = "Other"
                    End If
                    If r = 0 And perfil = Te Then
                        Htw = h - Ts * 2
                        Ctf = b - Ts * 2
                    Else
                        Htw = h - Ts * 3
                        Ctf = b - Ts * 3
                    End If

                    If Htw / Ts <= 72 * epsi And Ctf / Ts <= 33 * epsi Then
                        classeMz = 1
                    ElseIf Htw / Ts <= 83 * epsi And Ctf / Ts <= 38 * epsi Then
                        classeMz = 2
                    ElseIf Htw / Ts <= 124 * epsi And Ctf / Ts <= 42 * epsi Then
                        classeMz = 3
                    Else
                        classeMz = 4
                    End If

            End Select
        Else
            Select Case perfil_index

                Case Is <= 8

                    Ctf = b / 2 - tw / 2 - r
                    Htw = h - tf * 2 - r * 2

                    kappa = 1 - 2 * Ctf / b
                    Ctf4 = 0.57 - 0.21 * kappa + 0.07 * kappa ^ 2

                    ' Cold-worked stainless uses 10, 10.4 and 18.1, and the other types use 9, 9.4
                    ' and 16.7. In both cases the class 3 limit is scaled by sqrt(Ctf4).
                    If ActualTipoAco = enumTiposAco.InoxidavelCold Then
                        If Ctf / tf <= 10 * epsi Then
                            classeMz = 1
                        ElseIf Ctf / tf <= 10.4 * epsi Then
                            classeMz = 2
                        ElseIf Ctf / tf <= 18.1 * epsi * Math.Sqrt(Ctf4) Then
                            classeMz = 3
                        Else
                            classeMz = 4
                        End If
                    Else
                        If Ctf / tf <= 9 * epsi Then
                            classeMz = 1
                        ElseIf Ctf / tf <= 9.4 * epsi Then
                            classeMz = 2
                        ElseIf Ctf / tf <= 16.7 * epsi * Math.Sqrt(Ctf4) Then
                            classeMz = 3
                        Else
                            classeMz = 4
                        End If
                    End If

                Case Is = 9
                    'Alma apenas:
                    Cc = h
                    Ts = tw
                    If Cc / Ts <= 50 * epsi ^ 2 Then
                        classeMz = 1
                    ElseIf Cc / Ts <= 70 * epsi ^ 2 Then
                        classeMz = 2
                    ElseIf Cc / Ts <= 90 * epsi ^ 2 Then
                        classeMz = 3
                    Else
                        classeMz = 4
                    End If

                ' Here the b side takes the 56/58.2/74.8 limits and the h side the 25.7/26.7/30.7
                ' ones, the reverse of classeMy's pairing for the same profiles.
                Case Else

                    Ts = tw
                    Ctf = b - Ts * 2
                    Htw = h - Ts * 2
                    If Ctf / Ts <= 56 * epsi And Htw / Ts <= 25.7 * epsi Then
                        classeMz = 1
                    ElseIf Ctf / Ts <= 58.2 * epsi And Htw / Ts <= 26.7 * epsi Then
                        classeMz = 2
                    ElseIf Ctf / Ts <= 74.8 * epsi And Htw / Ts <= 30.7 * epsi Then
                        classeMz = 3
                    Else
                        classeMz = 4
                    End If

            End Select
        End If
    End Function

    ''' <summary>
    ''' Returns the critical temperature for design moment M at the given class. k1, k2 and lficontr
    ''' come from module state, not from parameters.
    ''' </summary>
    Public Function temp_crit_M(ByVal M As Double, ByVal classe As Short) As Double

        mensagem = ""
        Select Case classe
            Case 4
                ' Class 4 is not calculated. Confirming the dialog yields a fixed 350; cancelling
                ' sets mensagem to "0" and leaves the result at 0.
                If dlgClasse4ok.ShowDialog = DialogResult.OK Then temp_crit_M = 350 Else mensagem = "0"
            Case 3
                temp_crit_M = Mclasse3(M, k1, k2, lficontr)
            ' Classes 1 and 2, and any other value, go to Mclasse12.
            Case Else
                temp_crit_M = Mclasse12(M, k1, k2, lficontr)

        End Select

    End Function

    ''' <summary>
    ''' Finds the class 1 or 2 critical temperature in two stages. First it checks M against a
    ''' resistance, then it runs tempcrit on the fire utilisation, iterating on temperature when
    ''' lateral buckling about y applies. u0 receives the utilisation that matches the returned
    ''' temperature, and mensagem receives any warning.
    ''' </summary>
    Public Function Mclasse12(ByVal M As Double, ByVal k1 As Double, ByVal k2 As Double, ByVal lficontr As Double) As Double

        Dim vrdcl12, Lambdapcorr, Psi, Chi, Mcr As Double
        Dim u, NewM, temp As Double

        ' delta is the imperfection term inside Psi; for fy20 = 235 it equals 0.65.
        Dim delta As Double = 0.65 * Math.Sqrt(235 / fy20)

        ' TempoInicial True replaces kfy with 1, so this is the fire resistance before any
        ' strength reduction.
        vrdcl12 = MrdClasse12(k1, k2, 20, False, True)

        ' Mcr is either the value typed by the user when RadioButton3 is checked, or the elastic
        ' critical moment built from C1, C2, zg, k, kw, Iw, It and Inz.
        If EncLat = True Then
            If calc_Flexão.RadioButton3.Checked Then
                Mcr = Val(calc_Flexão.TextBox3.Text)
            Else
                Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
            End If

            ' The slenderness is corrected by sqrt(kfy/kE) at 20 degrees. Chi is capped at 1, so
            ' buckling never lifts u above the plain section value.
            Lambdapcorr = Math.Sqrt(fy20 * 0.001 * Wply / Mcr) * Math.Sqrt(kfy(20) / kE(20))
            Psi = 0.5 * (1 + delta * Lambdapcorr + Lambdapcorr ^ 2)
            Chi = 1 / (Psi + Math.Sqrt(Psi ^ 2 - Lambdapcorr ^ 2))
            If Chi > 1 Then Chi = 1
            u = Chi * Wply * fy20 * kfy(20) * 0.001 / gamaMfi
            ' NewM is the utilisation, where 1 means M equals the resistance u. For example, M =
            ' 80 with u = 100 gives 0.8, which passes.
            NewM = M / u
        Else
            Dim Wy As Double
            If opção4 Then
                Wy = Wply
            ElseIf opção5 Then
                Wy = Wplz
            End If
            ' Without lateral buckling, the check uses the room-temperature value with gamaM0, on
            ' Wply for the y option or Wplz for the z option.
            u = Wy * fy20 * 0.001 / gamaM0
            NewM = M / u
        End If

        ' u0 tracks the utilisation paired with the result; each branch below overwrites it.
        u0 = NewM

        ' Only a section that passes this check gets a critical temperature. Otherwise the
        ' function warns and returns 0.
        If NewM <= 1 Then
            'O elemento de perfil constituinte da barra vai ser dimensionado pelo momento resistente:
            '-----------------------------------------------------------------------------------------
            NewM = M / vrdcl12
            u0 = NewM
            ' tempcrit turns the fire utilisation into a temperature. This value stands as the
            ' result unless the iteration below replaces it.
            temp = tempcrit(NewM)
            Mclasse12 = temp

            ' The iteration runs only for bending about y with lateral buckling, because the
            ' kfy/kE factor in the slenderness depends on the temperature being sought.
            If opção4 And EncLat Then

                If calc_Flexão.RadioButton3.Checked Then
                    Mcr = Val(calc_Flexão.TextBox3.Text)
                Else
                    Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
                End If

                'Método iterativo de calculo da temperatura crítica quando existe 
                'encurvadura lateral:

                Dim Tact, Tant As Double

                ' Starting Tant one degree away from Tact forces at least one pass. The loop stops
                ' when successive temperatures differ by no more than 0.001.
                Tact = 20
                Tant = 21

                Do While Math.Abs(Tant - Tact) > 0.001
                    Lambdapcorr = Math.Sqrt(fy20 * 0.001 * Wply / Mcr) * Math.Sqrt(kfy(Tact) / kE(Tact))
                    Psi = 0.5 * (1 + delta * Lambdapcorr + Lambdapcorr ^ 2)
                    Chi = 1 / (Psi + Math.Sqrt(Psi ^ 2 - Lambdapcorr ^ 2))
                    ' Inside the loop the resistance leaves out kfy, so temperature enters only
                    ' through the slenderness at Tact.
                    vrdcl12 = Chi * Wply * fy20 * 0.001 / gamaMfi
                    NewM = M / vrdcl12

                    'Como no processo iterativo a temperatura do elemento de perfil ao E.L.D.T é ,
                    'sempre, superior a 20 graus, quando o momento instarsecional se tornar maior
                    'que o momento último ou resistente é porque a temperatura do elemento não pode
                    'ser, de todo, inferior a 20 graus. Assim, para se alcançar este resultado retorna-se
                    'o valor de Kfy(), ao valor utilizado em condições normais. Determinando-se depois
                    'uma nova 'temperatura crítica'. Este novo valor de temperatura determinado é apresentado
                    'como 'temperatura crítica' para este caso.

                    If NewM > kfy(20) Then

                        ' When the ratio exceeds kfy(20), the code scans whole degrees from 20 to
                        ' 1200, looking for the first one where the utilisation passes 1.
                        For i As Integer = 20 To 1200

                            Lambdapcorr = Math.Sqrt(fy20 * 0.001 * Wply / Mcr) * Math.Sqrt(kfy(i) / kE(i))
                            Psi = 0.5 * (1 + delta * Lambdapcorr + Lambdapcorr ^ 2)
                            Chi = 1 / (Psi + Math.Sqrt(Psi ^ 2 - Lambdapcorr ^ 2))
                            vrdcl12 = Chi * Wply * fy20 * 0.001 / gamaMfi
                            NewM = M / vrdcl12

                            If NewM > 1 Then
                                ' Stepping back one degree returns the last temperature that still
                                ' held. u0 becomes M over the 20-degree resistance with k1 = k2 =
                                ' 1, and modYoung flags this outcome.
                                i -= 1
                                NewM = M / MrdClasse12(1, 1, 20)
                                Mclasse12 = i
                                u0 = NewM
                                modYoung = True
                                Exit Function
                            End If

                        Next i

                        ' If no degree up to 1200 exceeds 1, the warning is shown and the function
                        ' returns the tempcrit value already assigned.
                        If My.Settings.UserLanguagePreference = "pt" Then
                            mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo do"
                            mensagem += vbCr + "momento resistente durante o processo iterativo!"
                            mensagem += vbCr + vbCr + "Escolha outro perfil ou outro tipo de aço."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            mensagem = "The design moment is higher than the design resistance moment during the iteration process!"
                            mensagem += vbCr + vbCr + "Select another profile or take another yield strength."
                        End If
                        MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                        Exit Function
                    End If

                    ' Feeding the new temperature back changes kfy/kE and therefore Chi.
                    ' Successive substitution repeats until the temperature settles.
                    temp = tempcrit(NewM)

                    Tant = Tact
                    Tact = temp

                Loop

                ' The converged temperature and its utilisation replace the first estimate.
                Mclasse12 = temp
                u0 = NewM

                'Caso a temperatura crítica seja menor que aquela determinada no início
                'tomam-se os resultados deste processo iterativo:
                If temp < Mclasse12 Then
                    Mclasse12 = temp
                    u0 = NewM
                End If

            End If

        Else
            'Não permitido o dimensionamento com o critério M-Ed <= M-Rd!
            If My.Settings.UserLanguagePreference = "pt" Then
                ' M / NewM recovers the resistance u of the failed check, printed in kNm. The
                ' message cites part 1-2 when lateral buckling applied and part 1-1 otherwise.
                mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que"
                mensagem += vbCr & " o valor de cálculo do momento flector resistente"
                If EncLat Then mensagem += " à encurvadura lateral"
                mensagem += " à temperatura normal (=" & FormatarNum(M / NewM, 3) & " kNm) de acordo com a EN 1993-1-"
                If EncLat Then mensagem += "2!" Else mensagem += "1!"
                mensagem += vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The design moment is higher than the design"
                If EncLat Then mensagem += " lateral torsional buckling"
                mensagem += vbCr & "resistance moment at room temperature (=" & FormatarNum(M / NewM, 3) & " kNm) according to EN 1993-1-"
                If EncLat Then mensagem += "2!" Else mensagem += "1!"
                mensagem += vbCr & vbCr & "Select another profile or take another yield strength."
            End If
            ' Mclasse12 is never assigned on this path, so the caller receives 0.
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        End If
    End Function

    ''' <summary>
    ''' Mirrors Mclasse12 for class 3, going through MrdClasse3. It uses the module-level Wy in the
    ''' buckling checks, and Wy or Wz without buckling.
    ''' </summary>
    Public Function Mclasse3(ByVal M As Double, ByVal k1 As Double, ByVal k2 As Double, ByVal lficontr As Double) As Double

        Dim vrdcl3, Lambdapcorr, Psi, Chi, Mcr As Double
        Dim u, NewM, temp As Double
        Dim delta As Double = 0.65 * Math.Sqrt(235 / fy20)

        vrdcl3 = MrdClasse3(k1, k2, 20, False, True)

        If EncLat = True Then
            If calc_Flexão.RadioButton3.Checked Then
                Mcr = Val(calc_Flexão.TextBox3.Text)
            Else
                Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
            End If
            Lambdapcorr = Math.Sqrt(fy20 * 0.001 * Wy / Mcr) * Math.Sqrt(kfy(20) / kE(20))
            Psi = 0.5 * (1 + delta * Lambdapcorr + Lambdapcorr ^ 2)
            Chi = 1 / (Psi + Math.Sqrt(Psi ^ 2 - Lambdapcorr ^ 2))
            If Chi > 1 Then Chi = 1
            u = Chi * Wy * fy20 * kfy(20) * 0.001 / gamaMfi
            NewM = M / u
        Else
            Dim vrdcl12, Wel As Double
            If opção4 Then
                Wel = Wy
            ElseIf opção5 Then
                Wel = Wz
            End If
            ' The room-temperature check divides by gamaM0; vrdcl12 is only a local name for this
            ' resistance.
            vrdcl12 = Wel * fy20 * 0.001 / gamaM0
            NewM = M / vrdcl12
        End If

        u0 = NewM

        If NewM <= 1 Then
            'O elemento de perfil constituinte da barra vai ser dimensionado pelo momento resistente:
            '-----------------------------------------------------------------------------------------
            NewM = M / vrdcl3
            u0 = NewM
            temp = tempcrit(NewM)
            Mclasse3 = temp

            If opção4 And EncLat Then

                If calc_Flexão.RadioButton3.Checked Then
                    Mcr = Val(calc_Flexão.TextBox3.Text)
                Else
                    Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
                End If

                'Método iterativo de calculo da temperatura crítica quando existe 
                'encurvadura lateral:

                Dim Tact, Tant As Double

                Tact = 20
                Tant = 21

                ' Same fixed-point iteration as Mclasse12, with Wy in place of Wply in both the
                ' slenderness and the resistance.
                Do While Math.Abs(Tant - Tact) > 0.001

                    Lambdapcorr = Math.Sqrt(fy20 * 0.001 * Wy / Mcr) * Math.Sqrt(kfy(Tact) / kE(Tact))
                    Psi = 0.5 * (1 + delta * Lambdapcorr + Lambdapcorr ^ 2)
                    Chi = 1 / (Psi + Math.Sqrt(Psi ^ 2 - Lambdapcorr ^ 2))
                    vrdcl3 = Chi * Wy * fy20 * 0.001 / gamaMfi
                    NewM = M / vrdcl3

                    'Como no processo iterativo a temperatura do elemento de perfil ao E.L.D.T é ,
                    'sempre, superior a 20 graus, quando o momento instarsecional se tornar maior
                    'que o momento último ou resistente é porque a temperatura do elemento não pode
                    'ser, de todo, inferior a 20 graus. Assim, para se alcançar este resultado retorna-se
                    'o valor de Kfy(), ao valor utilizado em condições normais. Determinando-se depois
                    'uma nova 'temperatura crítica'. Este novo valor de temperatura determinado é apresentado
                    'como 'temperatura crítica' para este caso.

                    If NewM > kfy(20) Then

                        For i As Integer = 20 To 1200

                            Lambdapcorr = Math.Sqrt(fy20 * 0.001 * Wy / Mcr) * Math.Sqrt(kfy(i) / kE(i))
                            Psi = 0.5 * (1 + delta * Lambdapcorr + Lambdapcorr ^ 2)
                            Chi = 1 / (Psi + Math.Sqrt(Psi ^ 2 - Lambdapcorr ^ 2))
                            vrdcl3 = Chi * Wy * fy20 * 0.001 / gamaMfi
                            NewM = M / vrdcl3

                            ' Returns the last whole degree before failure, with u0 taken from
                            ' MrdClasse3(1, 1, 20).
                            If NewM > 1 Then
                                i -= 1
                                NewM = M / MrdClasse3(1, 1, 20)
                                Mclasse3 = i
                                u0 = NewM
                                modYoung = True
                                Exit Function
                            End If

                        Next i

                        If My.Settings.UserLanguagePreference = "pt" Then
                            mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que o valor de cálculo do"
                            mensagem += vbCr + "momento resistente durante o processo iterativo!"
                            mensagem += vbCr + vbCr + "Escolha outro perfil ou outro tipo de aço."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            mensagem = "The design moment is higher than the design resistance moment during the iteration process!"
                            mensagem += vbCr + vbCr + "Select another profile or take another yield strength."
                        End If
                        MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                        Exit Function
                    End If

                    temp = tempcrit(NewM)

                    Tant = Tact
                    Tact = temp

                Loop

                Mclasse3 = temp
                u0 = NewM

                'Caso a temperatura crítica seja menor que aquela determinada no início
                'tomam-se os resultados deste processo iterativo:
                If temp < Mclasse3 Then
                    Mclasse3 = temp
                    u0 = NewM
                End If

            End If

        Else
            'Não permitido o dimensionamento com o critério M-Ed <= M-Rd!
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O valor de cálculo do momento flector actuante em situação de incêndio é maior que"
                mensagem += vbCr & " o valor de cálculo do momento flector resistente"
                If EncLat Then mensagem += " à encurvadura lateral"
                mensagem += " à temperatura normal (=" & FormatarNum(M / NewM, 3) & " kNm) de acordo com a EN 1993-1-"
                If EncLat Then mensagem += "2!" Else mensagem += "1!"
                mensagem += vbCr + vbCr + "Escolha outro perfil ou outro tipo de aço."
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The design moment is higher than the design"
                If EncLat Then mensagem += " lateral torsional buckling"
                mensagem += vbCr & "resistance moment at room temperature (=" & FormatarNum(M / NewM, 3) & " kNm) according to EN 1993-1-"
                If EncLat Then mensagem += "2!" Else mensagem += "1!"
                mensagem += vbCr & vbCr & "Select another profile or take another yield strength."
            End If
            ' No result is assigned on this path, so the function returns 0.
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)

        End If

    End Function

    ''' <summary>
    ''' Design moment resistance for class 1 and 2. With lateral buckling it applies Chi at
    ''' temperatura and ignores k1, k2 and TemperaturaAmbiente. Without buckling,
    ''' TemperaturaAmbiente gives the room value with gamaM0, and otherwise the fire value is
    ''' divided by k1 * k2 * gamaMfi. TempoInicial swaps kfy(temperatura) for 1 in either fire
    ''' formula.
    ''' </summary>
    Public Function MrdClasse12(ByVal k1 As Double, ByVal k2 As Double, ByVal temperatura As Double, Optional ByVal TemperaturaAmbiente As Boolean = False, Optional ByVal TempoInicial As Boolean = False) As Double

        Dim delta, Lambdapcorr, Psi, Chi, Wpl, Mcr As Double

        If EncLat = True Then
            delta = 0.65 * Math.Sqrt(235 / fy20)
            If calc_Flexão.RadioButton3.Checked Then
                Mcr = Val(calc_Flexão.TextBox3.Text)
            Else
                ' Mcr uses the module-level lficontr, since this function takes no such parameter.
                Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
            End If
            ' If fy20 * Wply * 0.001 equals Mcr, the first factor is 1 and the slenderness reduces
            ' to sqrt(kfy/kE) at temperatura.
            Lambdapcorr = Math.Sqrt(fy20 * Wply * 0.001 / Mcr)
            Lambdapcorr *= Math.Sqrt(kfy(temperatura) / kE(temperatura))
            Psi = 0.5 * (1 + delta * Lambdapcorr + Lambdapcorr ^ 2)
            Chi = 1 / (Psi + Math.Sqrt(Psi ^ 2 - Lambdapcorr ^ 2))
            If Not TempoInicial Then
                MrdClasse12 = Chi * Wply * kfy(temperatura) * fy20 * 0.001 / gamaMfi
            Else
                MrdClasse12 = Chi * Wply * 1 * fy20 * 0.001 / gamaMfi
            End If
        Else
            ' The axis follows opção5: z uses Wplz, and anything else uses Wply.
            If opção5 Then Wpl = Wplz Else Wpl = Wply
            If Not TemperaturaAmbiente Then
                If Not TempoInicial Then
                    MrdClasse12 = Wpl * kfy(temperatura) * fy20 * 0.001 / (k1 * k2 * gamaMfi)
                Else
                    MrdClasse12 = Wpl * 1 * fy20 * 0.001 / (k1 * k2 * gamaMfi)
                End If
            Else
                MrdClasse12 = Wpl * fy20 * 0.001 / gamaM0
            End If

        End If

    End Function

    ''' <summary>
    ''' Class 3 counterpart using Wy, or Wz for opção5 without buckling. Unlike MrdClasse12,
    ''' TemperaturaAmbiente is honoured in the buckling branch too, returning Wy * fy20 * 0.001 /
    ''' gamaM0 with no Chi.
    ''' </summary>
    Public Function MrdClasse3(ByVal k1 As Double, ByVal k2 As Double, ByVal temperatura As Double, Optional ByVal TemperaturaAmbiente As Boolean = False, Optional ByVal TempoInicial As Boolean = False) As Double

        Dim delta, Lambdapcorr, Psi, Chi, Wel, Mcr As Double

        If EncLat = True Then
            delta = 0.65 * Math.Sqrt(235 / fy20)
            If calc_Flexão.RadioButton3.Checked Then
                Mcr = Val(calc_Flexão.TextBox3.Text)
            Else
                Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
            End If

            Lambdapcorr = Math.Sqrt(fy20 * 0.001 * Wy / Mcr) * Math.Sqrt(kfy(temperatura) / kE(temperatura))
            Psi = 0.5 * (1 + delta * Lambdapcorr + Lambdapcorr ^ 2)
            Chi = 1 / (Psi + Math.Sqrt(Psi ^ 2 - Lambdapcorr ^ 2))

            If Not TemperaturaAmbiente Then
                If Not TempoInicial Then
                    MrdClasse3 = Chi * Wy * kfy(temperatura) * fy20 * 0.001 / (gamaMfi)
                Else
                    MrdClasse3 = Chi * Wy * 1 * fy20 * 0.001 / (gamaMfi)
                End If
            Else
                MrdClasse3 = Wy * fy20 * 0.001 / gamaM0
            End If
        Else
            If opção5 Then Wel = Wz Else Wel = Wy

            If Not TemperaturaAmbiente Then
                If Not TempoInicial Then
                    MrdClasse3 = Wel * kfy(temperatura) * fy20 * 0.001 / (k1 * k2 * gamaMfi)
                Else
                    ' TempoInicial omits kfy, giving the fire resistance before strength
                    ' reduction.
                    MrdClasse3 = Wel * fy20 * 0.001 / (k1 * k2 * gamaMfi)

                End If
            Else
                MrdClasse3 = Wel * fy20 * 0.001 / gamaM0
            End If

        End If

    End Function

    ''' <summary>
    ''' Returns the resistance for the module-level classe, read through Val. Classes up to 2 go to
    ''' MrdClasse12 and class 3 to MrdClasse3; class 4 shows a warning and returns 0.
    ''' </summary>
    Public Function MRd(ByVal temperatura As Double, Optional ByVal TemperaturaAmbiente As Boolean = False) As Double

        mensagem = ""

        ' Room-temperature mode passes TemperaturaAmbiente True with k1 = k2 = 1, so without
        ' lateral buckling gamaM0 applies and there is no reduction.
        If TemperaturaAmbiente Then
            Select Case Val(classe)
                Case Is <= 2
                    MRd = MrdClasse12(1, 1, 20, True)
                Case 3
                    MRd = MrdClasse3(1, 1, 20, True)
                Case Else
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Este perfil é de classe 4!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "This is a class 4 profile!"
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            End Select
        Else
            Select Case Val(classe)
                Case Is <= 2
                    ' At exactly 20 degrees k1 and k2 are forced to 1. At any other temperature,
                    ' the module-level k1 and k2 divide the resistance.
                    If temperatura = 20 Then
                        MRd = MrdClasse12(1, 1, 20)
                    Else
                        MRd = MrdClasse12(k1, k2, temperatura)
                    End If
                Case 3
                    If temperatura = 20 Then
                        MRd = MrdClasse3(1, 1, 20)
                    Else
                        MRd = MrdClasse3(k1, k2, temperatura)
                    End If
                Case Else
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Este perfil é de classe 4!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "This is a class 4 profile!"
                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            End Select
        End If
    End Function

End Module
