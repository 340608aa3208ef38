''' <summary>
''' Classifies a steel cross-section under combined axial force and bending, then turns that class
''' into a fire-design result. classeNMy and classeNMz return a class from the shared profile
''' dimensions, the steel type and the axial force. temp_crit_NM sends class 4 to a fixed 350 after
''' the user confirms, class 3 to NMclasse3 and every other class to NMclasse12. Those two functions
''' search for a critical temperature by feeding an interaction sum into tempcrit until two
''' successive trial temperatures agree within 0.001, while the verifNM subs evaluate the same sums
''' at the shared temperatura_critica and write a pass or fail result to resFlexãoComposta labels.
''' All four first check room-temperature resistances through VerificaFalhas, read their
''' reduction-factor and lateral-torsional choices from calc_FlexãoComposta controls, and report
''' through shared fields such as tNM, tNM_LTB, u0, modYoung and mensagem as well as through return
''' values.
''' </summary>
Module _FlexãoC

    Public _desc_My As Double = 0.0
    Public _desc_Mz As Double = 0.0
    Public _desc_x As Double = 0.0

    Public DiagramaMomentosY As DiagramaMomentosY_tipo
    ''' <summary>
    ''' Each member has an explicit value from 0 to 4, so a diagram type stored or compared as an
    ''' integer keeps mapping to the same member even if the declarations are reordered.
    ''' </summary>
    Public Enum DiagramaMomentosY_tipo
        Pontual = 0
        Distribuida = 1
        Pontual_CLat_Ext = 2
        Distribuida_CLat_Ext = 3
        MomExt = 4
    End Enum
    Public DiagramaMomentosFi As String
    Public DiagramaMomentosValor As String

    ''' <summary>
    ''' Each As clause applies to every name listed before it back to the previous As, so
    ''' FlexaoComposta and FlexaoCompostaLcritL are Boolean while FlexaoCompostaL and
    ''' FlexaoCompostaL_ are Double.
    ''' </summary>
    Public FlexaoComposta, FlexaoCompostaLcritL As Boolean, FlexaoCompostaL, FlexaoCompostaL_ As Double

#Region "Classe de secção"

    ''' <summary>
    ''' Returns the class, 1 to 4, for bending about y combined with axial force N, from the shared
    ''' profile values b, h, tw, tf, r and A. The branch is picked first by whether ActualTipoAco is
    ''' carbon steel and then by perfil_index: any value up to 8, including zero or negatives, is an
    ''' open section, 9 is tubular, and every other value is a box or rectangular section. Classes 1
    ''' and 2 are tried first with alfa-based web limits, and only when both fail does the psi-based
    ''' class 3 or 4 step run, so every path ends with a value from 1 to 4.
    ''' </summary>
    Function classeNMy(ByVal N As Double, ByVal perfil_index As Short) As Short

        Dim ee, alfa, psi, c, d, fy, hw, koefa As Double, outro As String

        ' ee scales every slenderness limit in this function. With fy20 = 235 and _E_ = 210 the
        ' square root is 1 and ee is 0.85; a larger fy20 makes ee smaller and so tightens every
        ' limit.
        ee = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        ' Starting at 0 lets the later "not 1 or 2" tests tell whether a class 1 or 2 test passed;
        ' each branch below then overwrites the value.
        classeNMy = 0

        If ActualTipoAco = enumTiposAco.Carbono Then

            '1)Secção em I ou H carregados na alma
            '(EC3-1-1 Tabela 5.2- Sheet 3 of 3)

            Select Case perfil_index
                Case Is <= 8 '_perfis abertos tipo HE, IPE, UPE e UAP

                    ' c is half the flange width minus half the web and the root radius, and d is
                    ' the depth between flanges minus both root radii; the limits below test the
                    ' ratios c/tf and d/tw.
                    c = b / 2 - tw / 2 - r
                    d = h - tf * 2 - (r * 2)

                    ' With N = 0, alfa is exactly 0.5, and a positive N raises it. The next line
                    ' caps it at 1, but there is no lower bound, so a negative N takes it below
                    ' 0.5.
                    alfa = 0.5 + N / (2 * d * tw * fy20 / 1000)
                    If alfa > 1 Then alfa = 1
                    ' The web formula changes at alfa = 0.5, and the class 1 limits meet there:
                    ' 396/(13*0.5 - 1) = 396/5.5 = 72 and 36/0.5 = 72, both times ee. With N = 0
                    ' the else branch runs and the class 1 web limit is 72*ee.
                    If alfa > 0.5 Then

                        ' Class 1 needs both the web and the flange ratio to pass. If either
                        ' fails, the ElseIf tries the wider class 2 limits, and if those fail too
                        ' classeNMy stays 0 so the class 3/4 step runs.
                        If d / tw <= 396 * ee / (13 * alfa - 1) And c / tf <= 9 * ee Then
                            classeNMy = 1
                        ElseIf d / tw <= 456 * ee / (13 * alfa - 1) And c / tf <= 10 * ee Then
                            classeNMy = 2
                        End If

                    Else

                        If d / tw <= 36 * ee / alfa And c / tf <= 9 * ee Then
                            classeNMy = 1
                        ElseIf d / tw <= 41.5 * ee / alfa And c / tf <= 10 * ee Then
                            classeNMy = 2
                        End If

                    End If
                    ' psi uses A*fy20/10, the same scaling as the axial resistance in the NMclasse
                    ' functions. N = 0 gives psi = -1, and N = A*fy20/10 gives psi = 1.
                    If Not (classeNMy = 1 Or classeNMy = 2) Then
                        psi = 2 * N / (A * fy20 / 10) - 1
                        ' The split keeps Math.Sqrt(-psi) real, because the else branch runs only
                        ' when psi <= -1. With N = 0, psi = -1 falls there and the web limit is
                        ' 62*ee*2*1 = 124*ee; the first form would give 42*ee/0.34 ≈ 123.5*ee, so
                        ' the two sides nearly meet.
                        If psi > -1 Then
                            If d / tw <= 42 * ee / (0.67 + 0.33 * psi) And c / tf <= 14 * ee Then
                                classeNMy = 3
                            Else
                                classeNMy = 4
                            End If
                        Else
                            If d / tw <= 62 * ee * (1 - psi) * Math.Sqrt(-psi) And c / tf <= 14 * ee Then
                                classeNMy = 3
                            Else
                                classeNMy = 4
                            End If
                        End If
                    End If

                ' Tubular sections are classed only on the ratio h/tw against multiples of ee
                ' squared, so N has no effect and any axial force gives the same class.
                Case 9 '_perfis tubulares
                    '(EC3-1-1 Tabela 5.2- Sheet 1 of 3)

                    fy = h '_H
                    hw = tw '_Tw

                    ' fy holds h here, not a yield strength, and hw holds tw. With ee = 0.85, ee^2
                    ' = 0.7225 and the class 1 bound is 50*0.7225 ≈ 36.1.
                    If fy / hw <= 50 * ee ^ 2 Then
                        classeNMy = 1
                    ElseIf fy / hw <= 70 * ee ^ 2 Then
                        classeNMy = 2
                    ElseIf fy / hw <= 90 * ee ^ 2 Then
                        classeNMy = 3
                    Else
                        classeNMy = 4
                    End If

                ' Every perfil_index above 9 comes here. The single wall thickness tw serves as
                ' both web and flange thickness.
                Case Else

                    'perfis quadrados ou retangulares(de armar)
                    '(EC3-1-1 Tabela 5.2- Sheet 2 of 3)

                    hw = tw

                    ' The label to match follows the user's language setting, so the same profile
                    ' name is recognised in Portuguese or English. Only a profile with that name
                    ' and r = 0 deducts 2*hw from h and b; all others deduct 3*hw.
                    outro = "Outro"
                    If My.Settings.UserLanguagePreference = "en" Then outro = "Other"
                    If r = 0 And perfil = outro Then
                        d = h - hw * 2
                        c = b - hw * 2
                    Else
                        d = h - hw * 3
                        c = b - hw * 3
                    End If

                    ' The denominator is 4*d*tw instead of the 2*d*tw of the open-section branch,
                    ' so for the same N alfa moves away from 0.5 half as fast.
                    alfa = 0.5 + N / (4 * d * tw * fy20 / 1000)
                    If alfa > 1 Then alfa = 1
                    If alfa > 0.5 Then

                        ' The web tests match the open-section case; the flange ratio is now c/hw,
                        ' with the wider multipliers 33 and 38.
                        If d / tw <= 396 * ee / (13 * alfa - 1) And c / hw <= 33 * ee Then
                            classeNMy = 1
                        ElseIf d / tw <= 456 * ee / (13 * alfa - 1) And c / hw <= 38 * ee Then
                            classeNMy = 2
                        End If

                    Else

                        If d / tw <= 36 * ee / alfa And c / hw <= 33 * ee Then
                            classeNMy = 1
                        ElseIf d / tw <= 41.5 * ee / alfa And c / hw <= 38 * ee Then
                            classeNMy = 2
                        End If

                    End If
                    ' This is the same psi-based class 3/4 step as for open sections, but the
                    ' flange bound on c/hw is 42*ee in both psi branches.
                    If Not (classeNMy = 1 Or classeNMy = 2) Then
                        psi = 2 * N / (A * fy20 / 10) - 1
                        If psi > -1 Then
                            If d / tw <= 42 * ee / (0.67 + 0.33 * psi) And c / hw <= 42 * ee Then
                                classeNMy = 3
                            Else
                                classeNMy = 4
                            End If
                        Else
                            If d / tw <= 62 * ee * (1 - psi) * Math.Sqrt(-psi) And c / hw <= 42 * ee Then
                                classeNMy = 3
                            Else
                                classeNMy = 4
                            End If
                        End If
                    End If

            End Select

        Else

            '1)Secção em I ou H carregados na alma
            '(EC3-1-1 Tabela 5.2- Sheet 3 of 3)

            Select Case perfil_index
                ' For any steel type other than carbon, c, d and alfa are computed exactly as in
                ' the carbon branch; only the limit multipliers change.
                Case Is <= 8 '_perfis abertos tipo HE, IPE, UPE e UAP

                    c = b / 2 - tw / 2 - r
                    d = h - tf * 2 - (r * 2)

                    alfa = 0.5 + N / (2 * d * tw * fy20 / 1000)
                    If alfa > 1 Then alfa = 1
                    ' The web limits are the same for both non-carbon cases. InoxidavelCold gets
                    ' slightly wider flange limits (10, 10.4 and 11.9 times ee) than the other
                    ' types (9, 9.4 and 11 times ee).
                    If ActualTipoAco = enumTiposAco.InoxidavelCold Then
                        If alfa > 0.5 Then

                            ' The class 1 forms also meet at alfa = 0.5: 308/5.5 = 56 and 28/0.5 =
                            ' 56, both times ee.
                            If d / tw <= 308 * ee / (13 * alfa - 1) And c / tf <= 10 * ee Then
                                classeNMy = 1
                            ElseIf d / tw <= 320 * ee / (13 * alfa - 1) And c / tf <= 10.4 * ee Then
                                classeNMy = 2
                            End If

                        Else

                            If d / tw <= 28 * ee / alfa And c / tf <= 10 * ee Then
                                classeNMy = 1
                            ElseIf d / tw <= 29.1 * ee / alfa And c / tf <= 10.4 * ee Then
                                classeNMy = 2
                            End If

                        End If
                        If Not (classeNMy = 1 Or classeNMy = 2) Then
                            ' Class 3 for this steel uses koefa, chosen by the sign of psi. With N
                            ' = 0, psi = -1 and the quadratic gives 7.81 + 6.29 + 9.78 = 23.88, so
                            ' the web limit is 15.3*ee*Sqrt(23.88) ≈ 74.8*ee.
                            psi = 2 * N / (A * fy20 / 10) - 1
                            If psi > 0 Then
                                koefa = 8.2 / (1.05 + psi)
                            Else
                                koefa = 7.81 - 6.29 * psi + 9.78 * psi ^ 2
                            End If
                            If d / tw <= 15.3 * ee * Math.Sqrt(koefa) And c / tf <= 11.9 * ee Then
                                classeNMy = 3
                            Else
                                classeNMy = 4
                            End If
                        End If
                    Else
                        If alfa > 0.5 Then

                            If d / tw <= 308 * ee / (13 * alfa - 1) And c / tf <= 9 * ee Then
                                classeNMy = 1
                            ElseIf d / tw <= 320 * ee / (13 * alfa - 1) And c / tf <= 9.4 * ee Then
                                classeNMy = 2
                            End If

                        Else

                            If d / tw <= 28 * ee / alfa And c / tf <= 9 * ee Then
                                classeNMy = 1
                            ElseIf d / tw <= 29.1 * ee / alfa And c / tf <= 9.4 * ee Then
                                classeNMy = 2
                            End If

                        End If
                        If Not (classeNMy = 1 Or classeNMy = 2) Then
                            psi = 2 * N / (A * fy20 / 10) - 1
                            ' This branch tests psi >= 0 where the InoxidavelCold branch tests psi
                            ' > 0. At psi = 0 the two expressions give 8.2/1.05 ≈ 7.8095 and 7.81,
                            ' so the choice at the boundary changes koefa by less than 0.01%.
                            If psi >= 0 Then
                                koefa = 8.2 / (1.05 + psi)
                            Else
                                koefa = 7.81 - 6.29 * psi + 9.78 * psi ^ 2
                            End If
                            If d / tw <= 15.3 * ee * Math.Sqrt(koefa) And c / tf <= 11 * ee Then
                                classeNMy = 3
                            Else
                                classeNMy = 4
                            End If
                        End If
                    End If


                ' The tubular rule is identical to the carbon branch and again ignores N.
                Case 9 '_perfis tubulares
                    '(EC3-1-1 Tabela 5.2- Sheet 1 of 3)

                    fy = h '_H
                    hw = tw '_Tw

                    If fy / hw <= 50 * ee ^ 2 Then
                        classeNMy = 1
                    ElseIf fy / hw <= 70 * ee ^ 2 Then
                        classeNMy = 2
                    ElseIf fy / hw <= 90 * ee ^ 2 Then
                        classeNMy = 3
                    Else
                        classeNMy = 4
                    End If

                Case Else

                    'perfis quadrados ou retangulares
                    '(EC3-1-1 Tabela 5.2- Sheet 2 of 3)

                    hw = tw

                    ' Unlike the carbon branch, there is no check on the profile name or r here:
                    ' both widths always deduct 2*hw.
                    d = h - hw * 2
                    c = b - hw * 2

                    ' This uses the same 4*d*tw denominator and cap at 1 as the carbon box branch.
                    ' With N = 0, alfa = 0.5 and the else branch gives a class 1 web bound of
                    ' 56*ee.
                    alfa = 0.5 + N / (4 * d * tw * fy20 / 1000)
                    If alfa > 1 Then alfa = 1
                    If alfa > 0.5 Then

                        ' The flange ratio c/hw is held to 25.7 and 26.7 times ee for classes 1
                        ' and 2, and to 30.7*ee for class 3 below.
                        If d / tw <= 308 * ee / (13 * alfa - 1) And c / hw <= 25.7 * ee Then
                            classeNMy = 1
                        ElseIf d / tw <= 320 * ee / (13 * alfa - 1) And c / hw <= 26.7 * ee Then
                            classeNMy = 2
                        End If

                    Else

                        If d / tw <= 28 * ee / alfa And c / hw <= 25.7 * ee Then
                            classeNMy = 1
                        ElseIf d / tw <= 29.1 * ee / alfa And c / hw <= 26.7 * ee Then
                            classeNMy = 2
                        End If

                    End If
                    ' This koefa step matches the open-section one for non-carbon steel; with N =
                    ' 0 it again allows d/tw up to about 74.8*ee.
                    If Not (classeNMy = 1 Or classeNMy = 2) Then
                        psi = 2 * N / (A * fy20 / 10) - 1
                        If psi > 0 Then
                            koefa = 8.2 / (1.05 + psi)
                        Else
                            koefa = 7.81 - 6.29 * psi + 9.78 * psi ^ 2
                        End If
                        If d / tw <= 15.3 * ee * Math.Sqrt(koefa) And c / hw <= 30.7 * ee Then
                            classeNMy = 3
                        Else
                            classeNMy = 4
                        End If
                    End If

            End Select

        End If

    End Function

    ''' <summary>
    ''' Counterpart of classeNMy for bending about z with axial force N, using the same ee,
    ''' steel-type split and perfil_index groups. Open sections get fixed web limits and a flange
    ''' limit that depends on N through kfortc. In the non-carbon box branch the roles of b and h
    ''' are swapped relative to classeNMy. The result starts at 0, and the open-section branches
    ''' assign a class only when b1 &gt;= c.
    ''' </summary>
    Function classeNMz(ByVal N As Double, ByVal perfil_index As Short) As Short

        Dim ee, c, alfa, psi, d, fy, hw, b1, kfortc, koefa As Double, outro As String

        ' This ee is the same as in classeNMy: 0.85 when fy20 = 235 and _E_ = 210.
        ee = 0.85 * Math.Sqrt(235 / fy20 * _E_ / 210)
        classeNMz = 0

        If ActualTipoAco = enumTiposAco.Carbono Then

            '1)Secção em I ou H carregados na alma
            '(EC3-1-1 Tabela 5.2- Sheet 3 of 3)

            Select Case perfil_index
                Case Is <= 8 '_perfis abertos tipo HE, IPE, UPE e UAP

                    c = b / 2 - tw / 2 - r
                    d = h - tf * 2 - (r * 2)

                    ' b1 depends on b, tf, A, fy20 and N, and is replaced by b/2 when it falls
                    ' below c. Since c = b/2 - tw/2 - r, b/2 is at least c whenever tw and r are
                    ' not negative, so after this reset the b1 >= c test below passes.
                    b1 = b / 2 + ((2 * b * tf - A * 100) * fy20 + N * 1000) / (4 * tf * fy20)
                    If b1 < c Then b1 = b / 2
                    psi = 2 * N / (A * fy20 / 10) - 1
                    ' alfa is redefined here from psi and the ratio c/b, not from the web as in
                    ' classeNMy. With N = 0, psi = -1 and alfa = 1 - 2*c/b.
                    alfa = 1 - (1 - psi) / b * c 'Outstand part(From EC3-1-1 Table 5.2 - Sheet 3 of 3)
                    ' kfortc = 0.07*alfa^2 - 0.21*alfa + 0.57 has a negative discriminant (0.0441
                    ' - 0.1596), so it is positive for every alfa and Math.Sqrt(kfortc) is always
                    ' real. At alfa = 1 it equals 0.43.
                    kfortc = 0.57 - 0.21 * alfa + 0.07 * alfa ^ 2 '(From EC3-1-1 Table 5.2 - Sheet 3 of 3)

                    If b1 >= c Then
                        ' For z bending the web limits are fixed multiples of ee (33, 38 and 42);
                        ' N changes the result only through the class 3 flange limit
                        ' 21*ee*Sqrt(kfortc).
                        If d / tw <= 33 * ee And c / tf <= 9 * ee Then
                            classeNMz = 1
                        ElseIf d / tw <= 38 * ee And c / tf <= 10 * ee Then
                            classeNMz = 2
                        ElseIf d / tw <= 42 * ee And c / tf <= 21 * ee * Math.Sqrt(kfortc) Then
                            classeNMz = 3
                        Else
                            classeNMz = 4
                        End If
                    End If

                ' The tubular rule matches classeNMy, with the class set by h/tw alone.
                Case 9 '_perfis tubulares
                    '(EC3-1-1 Tabela 5.2- Sheet 1 of 3)

                    fy = h '_H
                    hw = tw '_Tw

                    If fy / hw <= 50 * ee ^ 2 Then
                        classeNMz = 1
                    ElseIf fy / hw <= 70 * ee ^ 2 Then
                        classeNMz = 2
                    ElseIf fy / hw <= 90 * ee ^ 2 Then
                        classeNMz = 3
                    Else
                        classeNMz = 4
                    End If

                ' Carbon box sections reuse the classeNMy rules exactly: the profile-name and r
                ' test, the 4*d*tw alfa with d taken from h, and the same flange multipliers.
                Case Else

                    'perfis quadrados ou retangulares
                    '(EC3-1-1 Tabela 5.2- Sheet 2 of 3)

                    hw = tw

                    outro = "Outro"
                    If My.Settings.UserLanguagePreference = "en" Then outro = "Other"
                    If r = 0 And perfil = outro Then
                        d = h - hw * 2
                        c = b - hw * 2
                    Else
                        d = h - hw * 3
                        c = b - hw * 3
                    End If

                    ' With N = 0 this gives alfa = 0.5, and the else branch limits d/tw to 72*ee
                    ' for class 1.
                    alfa = 0.5 + N / (4 * d * tw * fy20 / 1000)
                    If alfa > 1 Then alfa = 1
                    If alfa > 0.5 Then

                        If d / tw <= 396 * ee / (13 * alfa - 1) And c / hw <= 33 * ee Then
                            classeNMz = 1
                        ElseIf d / tw <= 456 * ee / (13 * alfa - 1) And c / hw <= 38 * ee Then
                            classeNMz = 2
                        End If

                    Else

                        If d / tw <= 36 * ee / alfa And c / hw <= 33 * ee Then
                            classeNMz = 1
                        ElseIf d / tw <= 41.5 * ee / alfa And c / hw <= 38 * ee Then
                            classeNMz = 2
                        End If

                    End If
                    If Not (classeNMz = 1 Or classeNMz = 2) Then
                        ' Same psi split as classeNMy, so Math.Sqrt(-psi) runs only when psi <=
                        ' -1.
                        psi = 2 * N / (A * fy20 / 10) - 1
                        If psi > -1 Then
                            If d / tw <= 42 * ee / (0.67 + 0.33 * psi) And c / hw <= 42 * ee Then
                                classeNMz = 3
                            Else
                                classeNMz = 4
                            End If
                        Else
                            If d / tw <= 62 * ee * (1 - psi) * Math.Sqrt(-psi) And c / hw <= 42 * ee Then
                                classeNMz = 3
                            Else
                                classeNMz = 4
                            End If
                        End If
                    End If

            End Select

        Else

            '1)Secção em I ou H carregados na alma
            '(EC3-1-1 Tabela 5.2- Sheet 3 of 3)

            Select Case perfil_index
                Case Is <= 8 '_perfis abertos tipo HE, IPE, UPE e UAP

                    c = b / 2 - tw / 2 - r
                    d = h - tf * 2 - (r * 2)

                    ' Same b1 rule and reset as the carbon branch, so for non-negative tw and r
                    ' the b1 >= c block below always runs.
                    b1 = b / 2 + ((2 * b * tf - A * 100) * fy20 + N * 1000) / (4 * tf * fy20)
                    If b1 < c Then b1 = b / 2

                    psi = 2 * N / (A * fy20 / 10) - 1
                    alfa = 1 - (1 - psi) / b * c 'Outstand part(From EC3-1-1 Table 5.2 - Sheet 3 of 3)
                    kfortc = 0.57 - 0.21 * alfa + 0.07 * alfa ^ 2 '(From EC3-1-1 Table 5.2 - Sheet 3 of 3)

                    If b1 >= c Then
                        ' For both non-carbon cases the web limits are 25.7, 26.7 and 30.7 times
                        ' ee. InoxidavelCold uses flange limits of 10, 10.4 and 18.1*Sqrt(kfortc)
                        ' times ee; the other types use 9, 9.4 and 16.7*Sqrt(kfortc).
                        If ActualTipoAco = enumTiposAco.InoxidavelCold Then
                            If d / tw <= 25.7 * ee And c / tf <= 10 * ee Then
                                classeNMz = 1
                            ElseIf d / tw <= 26.7 * ee And c / tf <= 10.4 * ee Then
                                classeNMz = 2
                            ElseIf d / tw <= 30.7 * ee And c / tf <= 18.1 * ee * Math.Sqrt(kfortc) Then
                                classeNMz = 3
                            Else
                                classeNMz = 4
                            End If
                        Else
                            If d / tw <= 25.7 * ee And c / tf <= 9 * ee Then
                                classeNMz = 1
                            ElseIf d / tw <= 26.7 * ee And c / tf <= 9.4 * ee Then
                                classeNMz = 2
                            ElseIf d / tw <= 30.7 * ee And c / tf <= 16.7 * ee * Math.Sqrt(kfortc) Then
                                classeNMz = 3
                            Else
                                classeNMz = 4
                            End If
                        End If

                    End If

                ' The tubular rule is unchanged from the carbon case.
                Case 9 '_perfis tubulares
                    '(EC3-1-1 Tabela 5.2- Sheet 1 of 3)

                    fy = h '_H
                    hw = tw '_Tw

                    If fy / hw <= 50 * ee ^ 2 Then
                        classeNMz = 1
                    ElseIf fy / hw <= 70 * ee ^ 2 Then
                        classeNMz = 2
                    ElseIf fy / hw <= 90 * ee ^ 2 Then
                        classeNMz = 3
                    Else
                        classeNMz = 4
                    End If

                Case Else

                    'perfis quadrados ou retangulares
                    '(EC3-1-1 Tabela 5.2- Sheet 2 of 3)

                    hw = tw

                    ' Relative to classeNMy, b and h swap roles here: c, taken from b, gets the
                    ' alfa and koefa web formulas and builds alfa, while d, taken from h, gets the
                    ' flange-type limits 25.7, 26.7 and 30.7 times ee.
                    c = b - hw * 2
                    d = h - hw * 2

                    ' With N = 0, alfa is 0.5 and the else branch limits c/tw to 28*ee/0.5 = 56*ee
                    ' for class 1.
                    alfa = 0.5 + N / (4 * c * tw * fy20 / 1000)
                    If alfa > 1 Then alfa = 1
                    If alfa > 0.5 Then

                        If c / tw <= 308 * ee / (13 * alfa - 1) And d / hw <= 25.7 * ee Then
                            classeNMz = 1
                        ElseIf c / tw <= 320 * ee / (13 * alfa - 1) And d / hw <= 26.7 * ee Then
                            classeNMz = 2
                        End If

                    Else

                        If c / tw <= 28 * ee / alfa And d / hw <= 25.7 * ee Then
                            classeNMz = 1
                        ElseIf c / tw <= 29.1 * ee / alfa And d / hw <= 26.7 * ee Then
                            classeNMz = 2
                        End If

                    End If
                    ' The class 3 test uses c/tw against 15.3*ee*Sqrt(koefa), with koefa chosen by
                    ' the sign of psi as in classeNMy's non-carbon branches.
                    If Not (classeNMz = 1 Or classeNMz = 2) Then
                        psi = 2 * N / (A * fy20 / 10) - 1
                        If psi > 0 Then
                            koefa = 8.2 / (1.05 + psi)
                        Else
                            koefa = 7.81 - 6.29 * psi + 9.78 * psi ^ 2
                        End If
                        If c / tw <= 15.3 * ee * Math.Sqrt(koefa) And d / hw <= 30.7 * ee Then
                            classeNMz = 3
                        Else
                            classeNMz = 4
                        End If
                    End If

            End Select

        End If

    End Function

#End Region


    ''' <summary>
    ''' Turns a section class into a critical temperature. Class 4 is not calculated: if the user
    ''' confirms dlgClasse4ok, both the result and the shared tNM become 350; otherwise mensagem is
    ''' set to "0" and the function returns its default 0 without changing tNM. Class 3 goes to
    ''' NMclasse3, which uses Wy and Wz. Every other value, including 1 and 2, goes to NMclasse12,
    ''' which uses Wply and Wplz.
    ''' </summary>
    Function temp_crit_NM(ByVal classe As Short) As Double
        Select Case classe
            Case 4
                Dim _dlg As DialogResult = dlgClasse4ok.ShowDialog
                If _dlg = Windows.Forms.DialogResult.OK Then
                    temp_crit_NM = 350
                    tNM = 350
                Else
                    mensagem = "0"
                End If

            Case 3
                ' Both calls pass the shared values NfiEd, MyfiEd, MzfiEd, the beta factors and
                ' the buckling lengths, so these must be set before temp_crit_NM is called.
                temp_crit_NM = NMclasse3(NfiEd, MyfiEd, MzfiEd, betaMy, betaMz, betaMLT, lfiy, lfiz, lficontr)
            Case Else
                temp_crit_NM = NMclasse12(NfiEd, MyfiEd, MzfiEd, betaMy, betaMz, betaMLT, lfiy, lfiz, lficontr)
        End Select

    End Function

    ''' <summary>
    ''' Finds the critical temperature for a class 1 or 2 section using the moduli Wply and Wplz.
    ''' After the room-temperature checks it runs a fixed-point loop on the trial temperature using
    ''' the axial-plus-bending sum. If RadioButton1 is checked, a second loop follows with the
    ''' lateral-torsional terms, and the lower of the two temperatures is returned. The result is 0
    ''' when VerificaFalhas rejects the loads or when the first sum already exceeds kfy(20) at a
    ''' trial temperature of 20.
    ''' </summary>
    Function NMclasse12(ByVal N As Double, ByVal _My As Double, ByVal Mz As Double, ByVal betay As Double, ByVal betaz As Double, _
             ByVal betalt As Double, ByVal lfiy As Double, ByVal lfiz As Double, ByVal lficontr As Double) As Double

        '   Determina a temperatura crítica através da
        '   expressão 4.21 a) da EN 1993-1-2

        Dim fi0Rd, nfi0bar, _Nfi0Rd, _
        phi0y, phi0z, khetaz, khetay, N1, N2, N3 As Double, alfa As Double = 0.65 * Math.Sqrt(235 / fy20)
        Dim Myfi0Rd, Mzfi0Rd, mfi0tcr As Double
        Dim segundo_membro As Double
        Dim CheckN, CheckMy, CheckMz As Boolean
        Dim N_EIz, N_EIy, Mfi00 As Double
        Dim temp_teste_max As Double
        Dim temp_teste_min As Double
        Dim Mcr, nfi0barLT, nfi0LT, phi0yLT, khetazLT, nfi0y, nfi0z, koefa2 As Double


        '=================================================
        'Classe 1 ou 2 (secção cheia ou oca)
        '=================================================

        'Fatores de redução para os modos de encurvadura
        CheckN = False
        CheckMy = False
        CheckMz = False

        ' Euler loads about each axis, from _E_, Iny or Inz, and the buckling lengths lfiy or
        ' lfiz. They are computed once and reused by every temperature trial.
        N_EIy = Math.PI ^ 2 * _E_ * Iny / lfiy ^ 2
        N_EIz = Math.PI ^ 2 * _E_ * Inz / lfiz ^ 2

        ' Despite the names, nfi0bar is the room-temperature slenderness built on N_EIz and Mfi00
        ' is the one built on N_EIy. Every later temperature step multiplies these by Sqrt(kfy/kE)
        ' instead of recomputing them.
        nfi0bar = Math.Sqrt(A * fy20 * 0.001 / N_EIz)
        Mfi00 = Math.Sqrt(A * fy20 * 0.001 / N_EIy)

        ' Starting min at 21 and max at 20 makes the first loop test 1 > 0.001, so the loop runs
        ' at least once and 20 is the first trial temperature.
        temp_teste_max = 20
        temp_teste_min = 21

        'Cálculo da N,Rd
        phi0y = 0.5 * (1 + alfa * nfi0bar + (nfi0bar ^ 2)) 'classe 1, 2
        phi0z = 0.5 * (1 + alfa * Mfi00 + (Mfi00 ^ 2))
        ' Reduction factor = 1/(phi + Sqrt(phi^2 - lambda^2)): for lambda = 0, phi = 0.5 and the
        ' factor is 1, and it falls as lambda grows. khetaz comes from the N_EIz slenderness and
        ' khetay from the N_EIy one, even though the phi variables carry the opposite letters.
        khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0bar ^ 2))
        khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - Mfi00 ^ 2))

        '***** Verificação ao momento fletor em z-z (compressão +flexão (em modo z-z))
        'determinado o fator de red. devido ao mod. de enc. em y-y

        Select Case True
            ' Select Case True takes the first checked option: Option1 gives khetay, Option2
            ' khetaz and Option3 the smaller of the two. If none is checked, fi0Rd keeps its
            ' default 0, which makes _Nfi0Rd 0 as well.
            Case calc_FlexãoComposta.Option1.Checked = True
                fi0Rd = khetay
            Case calc_FlexãoComposta.Option2.Checked = True
                fi0Rd = khetaz
            Case calc_FlexãoComposta.Option3.Checked = True
                fi0Rd = Math.Min(khetaz, khetay)
        End Select

        ' Room-temperature resistances divided by gamaM0. The axial one scales A*fy20 by 0.1 and
        ' the moments scale W*fy20 by 0.001; the N*10 and moment*1000 terms in the interaction
        ' sums depend on these same scalings.
        _Nfi0Rd = fi0Rd * A * kfy(20) * fy20 * 0.1 / gamaM0
        Mzfi0Rd = Wplz * kfy(20) * fy20 * 0.001 / gamaM0
        Myfi0Rd = Wply * kfy(20) * fy20 * 0.001 / gamaM0
        ' With EncLat set, the y moment resistance is reduced by khetazLT. Mcr is either the
        ' number parsed by Val from txtMcr when radioChangeYes is checked, or computed from C1,
        ' C2, k, kw, Iw, It, Inz, zg and lficontr.
        If EncLat = True Then

            If calc_FlexãoComposta.radioChangeYes.Checked = True Then
                Mcr = Val(calc_FlexãoComposta.txtMcr.Text)
            Else
                ' With zg = 0 both C2*zg terms drop out, leaving C1*pi^2*_E_*Inz/(k*lficontr)^2
                ' times the square root of the warping and torsion terms.
                Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
            End If

            '********** O parâmetro de esbelteza Lambdabar,LT é calculado a partir da nova equação do projecto de revisão do E3.

            nfi0barLT = Math.Sqrt(fy20 * Wply * 0.001 / Mcr)

            phi0yLT = 0.5 * (1 + alfa * nfi0barLT + (nfi0barLT ^ 2)) 'classe 1, 2
            khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0barLT ^ 2))

            Myfi0Rd = khetazLT * Wply * fy20 * kfy(20) * 0.001 / gamaM0

        End If

        ' Each comparison multiplies the resistance by gamaM0/gamaMfi, so the limit is divided by
        ' gamaMfi instead of gamaM0. The moment checks run only for axes flagged by momdef_y or
        ' momdef_z.
        If N > _Nfi0Rd * gamaM0 / gamaMfi Then
            CheckN = True
        End If

        If momdef_y And _My > Myfi0Rd * gamaM0 / gamaMfi Then
            CheckMy = True
        End If

        If momdef_z And Mz > Mzfi0Rd * gamaM0 / gamaMfi Then
            CheckMz = True
        End If

        ' When any flag is set, VerificaFalhas shows one combined warning and returns False. The
        ' whole search is then skipped and the function returns 0, leaving tNM, u0 and modYoung
        ' unchanged.
        If VerificaFalhas(CheckN, CheckMy, CheckMz, _Nfi0Rd * gamaM0 / gamaMfi, Myfi0Rd * gamaM0 / gamaMfi, Mzfi0Rd * gamaM0 / gamaMfi) Then

            ' Fixed-point search: each pass computes the sum at temp_teste_max, takes the
            ' temperature tempcrit returns for that sum and uses it as the next trial. It stops
            ' when two successive trials differ by at most 0.001, with no limit on the number of
            ' passes.
            Do While Math.Abs(temp_teste_min - temp_teste_max) > 0.001

                ' Slenderness at the trial temperature is the room-temperature value times
                ' Sqrt(kfy/kE), with both factors read at temp_teste_max.
                nfi0y = nfi0bar * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))
                nfi0z = Mfi00 * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))

                phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                phi0z = 0.5 * (1 + alfa * nfi0z + (nfi0z ^ 2))

                khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))
                khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - nfi0z ^ 2))

                'determinado o fator de red. devido ao mod. de enc. em y-y

                Select Case True
                    ' The reduction factor is chosen again at each trial temperature with the same
                    ' rule as before the loop.
                    Case calc_FlexãoComposta.Option1.Checked = True
                        fi0Rd = khetay
                    Case calc_FlexãoComposta.Option2.Checked = True
                        fi0Rd = khetaz
                    Case calc_FlexãoComposta.Option3.Checked = True
                        fi0Rd = Math.Min(khetaz, khetay)
                End Select

                ' The test uses the unscaled Mfi00: above 1.1, the term uses 1.1 times
                ' Sqrt(kfy/kE) instead of the scaled nfi0z, which caps how far the y slenderness
                ' can push koefa2.
                If Mfi00 > 1.1 Then
                    koefa2 = (2 * betaMy - 5) * (1.1 * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))) + 0.44 * betaMy + 0.29
                Else
                    koefa2 = (2 * betaMy - 5) * nfi0z + 0.44 * betaMy + 0.29
                End If
                ' koefa2, N1 and N2 have only upper caps (0.8, 3 and 3); there is no lower bound.
                ' betaMy and betaMz are read from the shared fields, which temp_crit_NM also
                ' passes in as betay and betaz.
                If koefa2 > 0.8 Then koefa2 = 0.8
                ' The factor 10 on N matches the 0.1 in _Nfi0Rd. For example, with koefa2 = 0.8
                ' and N*10 equal to a quarter of the divisor, N1 = 1 - 0.8*0.25 = 0.8.
                N1 = 1 - koefa2 * N * 10 / (khetay * A * kfy(temp_teste_max) * fy20 / gamaMfi)
                If N1 > 3 Then N1 = 3
                koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                If koefa2 > 0.8 Then koefa2 = 0.8
                N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temp_teste_max) * fy20 / gamaMfi)
                If N2 > 3 Then N2 = 3

                ' The sum has an axial term plus one bending term for each flagged axis,
                ' multiplied by gamaMfi but not divided by kfy. It is compared with kfy(20) and
                ' passed to tempcrit. If neither momdef flag is set, segundo_membro keeps its
                ' earlier value, which is 0 on the first pass.
                If momdef_y = True And momdef_z = True Then
                    segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wply * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * gamaMfi
                ElseIf momdef_y = True Then
                    segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wply * fy20)) * gamaMfi
                ElseIf momdef_z = True Then
                    segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * gamaMfi
                End If

                ' Instead of calling tempcrit with a sum above kfy(20), this scans whole
                ' temperatures from 20 to 1200, recomputes every factor at each j, and stops at
                ' the first j whose sum exceeds kfy(20).
                If segundo_membro > kfy(20) Then
                    For j As Integer = 20 To 1200
                        nfi0y = nfi0bar * Math.Sqrt(kfy(j) / kE(j))
                        nfi0z = Mfi00 * Math.Sqrt(kfy(j) / kE(j))

                        phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                        phi0z = 0.5 * (1 + alfa * nfi0z + (nfi0z ^ 2))

                        khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))
                        khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - nfi0z ^ 2))

                        'determinado o fator de red. devido ao mod. de enc. em y-y
                        Select Case True
                            Case calc_FlexãoComposta.Option1.Checked = True
                                fi0Rd = khetay
                            Case calc_FlexãoComposta.Option2.Checked = True
                                fi0Rd = khetaz
                            Case calc_FlexãoComposta.Option3.Checked = True
                                fi0Rd = Math.Min(khetaz, khetay)
                        End Select

                        If Mfi00 > 1.1 Then
                            koefa2 = (2 * betaMy - 5) * (1.1 * Math.Sqrt(kfy(j) / kE(j))) + 0.44 * betaMy + 0.29
                        Else
                            koefa2 = (2 * betaMy - 5) * nfi0z + 0.44 * betaMy + 0.29
                        End If
                        If koefa2 > 0.8 Then koefa2 = 0.8
                        N1 = 1 - koefa2 * N * 10 / (khetay * A * kfy(j) * fy20 / gamaMfi)
                        If N1 > 3 Then N1 = 3
                        koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                        If koefa2 > 0.8 Then koefa2 = 0.8
                        N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(j) * fy20 / gamaMfi)
                        If N2 > 3 Then N2 = 3

                        If momdef_y = True And momdef_z = True Then
                            segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wply * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * gamaMfi
                        ElseIf momdef_y = True Then
                            segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wply * fy20)) * gamaMfi
                        ElseIf momdef_z = True Then
                            segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * gamaMfi
                        End If

                        If segundo_membro > kfy(20) Then
                            ' At j = 20 the section already fails at the start, so a warning is
                            ' shown and the function returns 0. Otherwise the answer is j - 1, the
                            ' last whole temperature that passed; it is stored in tNM and modYoung
                            ' is set. Changing j is harmless because Exit Function follows at
                            ' once.
                            If j = 20 Then
                                mensagem = ElefirTranslation.T("Interaction formula gives a value greater than %0!", FormatarNum(kfy(20), 1))
                                mensagem = mensagem & vbCr & vbCr & ElefirTranslation.T("Select another profile or take another yield strength.")
                                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                            Else
                                j = j - 1
                                tNM = j
                                NMclasse12 = j
                                modYoung = True
                            End If
                            Exit Function
                        End If
                    Next
                End If

                ' If the scan finds no failing j up to 1200, segundo_membro still holds the sum
                ' from j = 1200, and that is what tempcrit receives here.
                mfi0tcr = tempcrit(segundo_membro) 'Calcula para 4.21 a)

                ' Shifting the pair makes the loop test compare the temperature just used with the
                ' one tempcrit returned.
                temp_teste_min = temp_teste_max
                temp_teste_max = mfi0tcr
            Loop

            ' After convergence the temperature goes to tNM and to the return value, and the last
            ' sum goes to u0. The lateral-torsional block below may lower the return value and
            ' replace u0, but it never changes tNM.
            tNM = mfi0tcr
            NMclasse12 = mfi0tcr
            u0 = segundo_membro

            '***** Verificação ao momento fletor lateral- torsonal (compressão + flexão (em modo y-y) + flexão (em modo z-z))
            '___________________________________________________________________________________________________________________________________

            If calc_FlexãoComposta.RadioButton1.Checked = True Then  ' Começa temp crit LTB

                '==============================================
                '2006: á flexão composta
                '==============================================

                If calc_FlexãoComposta.radioChangeYes.Checked = True Then
                    ' Mcr is recomputed here in the same way as in the EncLat block, whether or
                    ' not EncLat is set.
                    Mcr = Val(calc_FlexãoComposta.txtMcr.Text)
                Else
                    Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
                End If

                '********** O parâmetro de esbelteza Lambdabar,LT é calculado a partir da nova equação do projecto de revisão do E3.
                nfi0barLT = Math.Sqrt(fy20 * Wply * 0.001 / Mcr)

                ' Resetting the pair starts a second, independent fixed-point search from 20.
                temp_teste_max = 20
                temp_teste_min = 21

                Do While Math.Abs(temp_teste_min - temp_teste_max) > 0.001

                    ' khetazLT is recomputed at each trial from nfi0barLT scaled by Sqrt(kfy/kE),
                    ' and khetaz again comes from the N_EIz-based slenderness.
                    nfi0LT = nfi0barLT * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))
                    phi0yLT = 0.5 * (1 + alfa * nfi0LT + (nfi0LT ^ 2)) 'classe 1, 2
                    khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0LT ^ 2))

                    nfi0y = nfi0bar * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))
                    phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                    khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))

                    koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                    If koefa2 > 0.8 Then koefa2 = 0.8
                    N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temp_teste_max) * fy20 / gamaMfi)
                    If N2 > 3 Then N2 = 3

                    ' The coefficient for N3 is 0.15*nfi0y*betalt - 0.15, capped at 0.9, and N3
                    ' itself is capped at 1. With nfi0y = 1 and betalt = 1 the coefficient is 0,
                    ' so N3 = 1.
                    koefa2 = 0.15 * nfi0y * betalt - 0.15
                    If koefa2 > 0.9 Then koefa2 = 0.9
                    N3 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temp_teste_max) * fy20 / gamaMfi)
                    If N3 > 1 Then N3 = 1

                    ' This sum always uses khetaz for the axial term, and for the y term it uses
                    ' the shared MyfiEdLT instead of _My, divided by khetazLT. The z term is the
                    ' same as in the first loop.
                    If momdef_y = True And momdef_z = True Then
                        segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wply * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * gamaMfi
                    ElseIf momdef_y = True Then
                        segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wply * fy20)) * gamaMfi
                    ElseIf momdef_z = True Then
                        segundo_membro = (N * 10 / (khetaz * A * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * gamaMfi
                    End If

                    ' This scan is the same as in the first loop but with the lateral-torsional
                    ' terms. At j = 20 it exits with the return value already set by the first
                    ' loop; otherwise it stores j - 1 in tNM_LTB and the return value.
                    If segundo_membro > kfy(20) Then
                        For j As Integer = 20 To 1200
                            nfi0LT = nfi0barLT * Math.Sqrt(kfy(j) / kE(j))
                            phi0yLT = 0.5 * (1 + alfa * nfi0LT + (nfi0LT ^ 2)) 'classe 1, 2
                            khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0LT ^ 2))

                            nfi0y = nfi0bar * Math.Sqrt(kfy(j) / kE(j))
                            phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                            khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))

                            koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                            If koefa2 > 0.8 Then koefa2 = 0.8
                            N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(j) * fy20 / gamaMfi)
                            If N2 > 3 Then N2 = 3

                            koefa2 = 0.15 * nfi0y * betalt - 0.15
                            If koefa2 > 0.9 Then koefa2 = 0.9
                            N3 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(j) * fy20 / gamaMfi)
                            If N3 > 1 Then N3 = 1

                            If momdef_y = True And momdef_z = True Then
                                segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wply * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * gamaMfi
                            ElseIf momdef_y = True Then
                                segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wply * fy20)) * gamaMfi
                            ElseIf momdef_z = True Then
                                segundo_membro = (N * 10 / (khetaz * A * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * gamaMfi
                            End If

                            If segundo_membro > kfy(20) Then
                                If j = 20 Then
                                    mensagem = ElefirTranslation.T("Interaction formula gives a value greater than %0!", FormatarNum(kfy(20), 1))
                                    mensagem = mensagem & vbCr & vbCr & ElefirTranslation.T("Select another profile or take another yield strength.")
                                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                                Else
                                    j = j - 1
                                    tNM_LTB = j
                                    NMclasse12 = j
                                    modYoung = True
                                End If
                                Exit Function
                            End If

                        Next
                    End If

                    ' As in the first loop, this converges on the temperature tempcrit returns for
                    ' the lateral-torsional sum.
                    mfi0tcr = tempcrit(segundo_membro)   'Calcula para 4.21 b)

                    temp_teste_min = temp_teste_max
                    temp_teste_max = mfi0tcr
                Loop

                ' The lateral-torsional temperature is kept in tNM_LTB. The return value and u0
                ' switch to it only when it is lower, so the function returns the smaller of the
                ' two results.
                tNM_LTB = mfi0tcr
                If tNM_LTB < NMclasse12 Then

                    NMclasse12 = mfi0tcr
                    u0 = segundo_membro
                End If
            End If '  termina a condição temp crit LTB
        End If



    End Function

    ''' <summary>
    ''' Runs the same two-stage critical-temperature search as NMclasse12, but every resistance and
    ''' interaction term uses Wy and Wz instead of Wply and Wplz. The slenderness values are named
    ''' nfi0ybar and nfi0zbar, built on N_EIz and N_EIy respectively. Results go to the same shared
    ''' tNM, tNM_LTB, u0 and modYoung, and the return value is 0 when the room-temperature checks or
    ''' the first trial at 20 fail.
    ''' </summary>
    Function NMclasse3(ByVal N As Double, ByVal _My As Double, ByVal Mz As Double, ByVal betay As Double, ByVal betaz As Double, _
             ByVal betalt As Double, ByVal lfiy As Double, ByVal lfiz As Double, ByVal lficontr As Double) As Double

        '   Determina a temperatura crítica através da
        '   expressão 4.4 da ENV1993-1-2

        Dim phi0y, phi0z, khetaz, khetay, N1, N2, N3 As Double, alfa As Double
        Dim EC3_stress_lim_coldformed As Double      ' Para aços enformados a frio

        Dim fi0Rd, _Nfi0Rd, nfi0ybar, nfi0zbar, Myfi0Rd, Mzfi0Rd, mfi0tcr As Double
        Dim segundo_membro As Double
        Dim N_EIz, N_EIy As Double
        Dim temp_teste_max As Double
        Dim temp_teste_min As Double
        Dim CheckN, CheckMy, CheckMz As Boolean
        Dim Mcr, nfi0barLT, nfi0LT, phi0yLT, khetazLT, nfi0y, nfi0z, koefa2 As Double


        ' With fy20 = 235 this equals 93.9, and it falls as fy20 rises.
        EC3_stress_lim_coldformed = 93.9 * Math.Sqrt(235 / fy20)  ' Limite de esbelteza para secções enformadas a frio segundo EC3

        'Fatores de redução para os modos de encurvadura

        alfa = 0.65 * Math.Sqrt(235 / fy20)

        CheckN = False
        CheckMy = False
        CheckMz = False

        N_EIy = Math.PI ^ 2 * _E_ * Iny / lfiy ^ 2
        N_EIz = Math.PI ^ 2 * _E_ * Inz / lfiz ^ 2

        ' As in NMclasse12, the y-named slenderness comes from N_EIz and the z-named one from
        ' N_EIy, and they are later multiplied by Sqrt(kfy/kE) at each trial temperature.
        nfi0ybar = Math.Sqrt(A * fy20 * 0.001 / N_EIz)
        nfi0zbar = Math.Sqrt(A * fy20 * 0.001 / N_EIy)

        ' Min at 21 and max at 20 force at least one pass, starting at 20.
        temp_teste_max = 20
        temp_teste_min = 21

        'Cálculo da N,Rd
        phi0y = 0.5 * (1 + alfa * nfi0ybar + (nfi0ybar ^ 2)) 'classe 1, 2
        phi0z = 0.5 * (1 + alfa * nfi0zbar + (nfi0zbar ^ 2))
        khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0ybar ^ 2))
        khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - nfi0zbar ^ 2))

        '***** Verificação ao momento fletor em z-z (compressão +flexão (em modo z-z))
        'determinado o fator de red. devido ao mod. de enc. em y-y

        Select Case True
            Case calc_FlexãoComposta.Option1.Checked = True
                fi0Rd = khetay
            Case calc_FlexãoComposta.Option2.Checked = True
                fi0Rd = khetaz
            Case calc_FlexãoComposta.Option3.Checked = True
                fi0Rd = Math.Min(khetaz, khetay)
        End Select

        _Nfi0Rd = fi0Rd * A * kfy(20) * fy20 * 0.1 / gamaM0
        ' Class 3 moment resistances use Wz and Wy with the same 0.001 scaling as NMclasse12; the
        ' axial one keeps the 0.1 scaling.
        Mzfi0Rd = Wz * kfy(20) * fy20 * 0.001 / gamaM0
        Myfi0Rd = Wy * kfy(20) * fy20 * 0.001 / gamaM0
        If EncLat = True Then

            If calc_FlexãoComposta.radioChangeYes.Checked = True Then
                Mcr = Val(calc_FlexãoComposta.txtMcr.Text)
            Else
                Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
            End If

            '********** O parâmetro de esbelteza Lambdabar,LT é calculado a partir da nova equação do projecto de revisão do E3.
            nfi0barLT = Math.Sqrt(fy20 * Wy * 0.001 / Mcr)
            phi0yLT = 0.5 * (1 + alfa * nfi0barLT + (nfi0barLT ^ 2)) 'classe 1, 2
            khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0barLT ^ 2))
            ' The lateral-torsional reduction of the y resistance uses Wy in both nfi0barLT and
            ' Myfi0Rd.
            Myfi0Rd = khetazLT * Wy * kfy(20) * fy20 * 0.001 / gamaM0

        End If

        If N > _Nfi0Rd * gamaM0 / gamaMfi Then
            CheckN = True
        End If

        If momdef_y And _My > Myfi0Rd * gamaM0 / gamaMfi Then
            CheckMy = True
        End If

        If momdef_z And Mz > Mzfi0Rd * gamaM0 / gamaMfi Then
            CheckMz = True
        End If

        ' A False result skips the whole search and returns 0, with the shared results left
        ' unchanged.
        If VerificaFalhas(CheckN, CheckMy, CheckMz, _Nfi0Rd * gamaM0 / gamaMfi, Myfi0Rd * gamaM0 / gamaMfi, Mzfi0Rd * gamaM0 / gamaMfi) Then

            ' The same fixed-point loop as NMclasse12: evaluate at temp_teste_max, ask tempcrit
            ' for the next trial temperature, and stop when two trials differ by at most 0.001.
            Do While Math.Abs(temp_teste_min - temp_teste_max) > 0.001

                nfi0y = nfi0ybar * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))
                nfi0z = nfi0zbar * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))

                phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2)) 'classe 1, 2
                phi0z = 0.5 * (1 + alfa * nfi0z + (nfi0z ^ 2))

                khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))
                khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - nfi0z ^ 2))

                'determinado o fator de red. devido ao mod. de enc. em y-y

                Select Case True
                    Case calc_FlexãoComposta.Option1.Checked = True
                        fi0Rd = khetay
                    Case calc_FlexãoComposta.Option2.Checked = True
                        fi0Rd = khetaz
                    Case calc_FlexãoComposta.Option3.Checked = True
                        fi0Rd = Math.Min(khetaz, khetay)
                End Select

                ' The 1.1 cap is tested on the unscaled nfi0zbar, in the same way as Mfi00 in
                ' NMclasse12.
                If nfi0zbar > 1.1 Then
                    koefa2 = (2 * betaMy - 5) * (1.1 * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))) + 0.44 * betaMy + 0.29
                Else
                    koefa2 = (2 * betaMy - 5) * nfi0z + 0.44 * betaMy + 0.29
                End If
                If koefa2 > 0.8 Then koefa2 = 0.8
                N1 = 1 - koefa2 * N * 10 / (khetay * A * kfy(temp_teste_max) * fy20 / gamaMfi)
                If N1 > 3 Then N1 = 3
                koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                If koefa2 > 0.8 Then koefa2 = 0.8
                N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temp_teste_max) * fy20 / gamaMfi)
                If N2 > 3 Then N2 = 3

                ' This sum has the same structure as in NMclasse12 but uses the moduli Wy and Wz;
                ' it is multiplied by gamaMfi and compared with kfy(20).
                If momdef_y = True And momdef_z = True Then
                    segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wy * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * gamaMfi
                ElseIf momdef_y = True Then
                    segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wy * fy20)) * gamaMfi
                ElseIf momdef_z = True Then
                    segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * gamaMfi
                End If

                ' The scan over whole temperatures from 20 to 1200 returns j - 1 through tNM and
                ' modYoung, or 0 with a warning when j = 20 already fails.
                If segundo_membro > kfy(20) Then
                    For j As Integer = 20 To 1200
                        nfi0y = nfi0ybar * Math.Sqrt(kfy(j) / kE(j))
                        nfi0z = nfi0zbar * Math.Sqrt(kfy(j) / kE(j))

                        phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                        phi0z = 0.5 * (1 + alfa * nfi0z + (nfi0z ^ 2))

                        khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))
                        khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - nfi0z ^ 2))

                        'determinado o fator de red. devido ao mod. de enc. em y-y

                        Select Case True
                            Case calc_FlexãoComposta.Option1.Checked = True
                                fi0Rd = khetay
                            Case calc_FlexãoComposta.Option2.Checked = True
                                fi0Rd = khetaz
                            Case calc_FlexãoComposta.Option3.Checked = True
                                fi0Rd = Math.Min(khetaz, khetay)
                        End Select

                        If nfi0zbar > 1.1 Then
                            koefa2 = (2 * betaMy - 5) * (1.1 * Math.Sqrt(kfy(j) / kE(j))) + 0.44 * betaMy + 0.29
                        Else
                            koefa2 = (2 * betaMy - 5) * nfi0z + 0.44 * betaMy + 0.29
                        End If
                        If koefa2 > 0.8 Then koefa2 = 0.8
                        N1 = 1 - koefa2 * N * 10 / (khetay * A * kfy(j) * fy20 / gamaMfi)
                        If N1 > 3 Then N1 = 3
                        koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                        If koefa2 > 0.8 Then koefa2 = 0.8
                        N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(j) * fy20 / gamaMfi)
                        If N2 > 3 Then N2 = 3
                        If momdef_y = True And momdef_z = True Then
                            segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wy * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * gamaMfi
                        ElseIf momdef_y = True Then
                            segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wy * fy20)) * gamaMfi
                        ElseIf momdef_z = True Then
                            segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * gamaMfi
                        End If

                        If segundo_membro > kfy(20) Then
                            If j = 20 Then
                                mensagem = ElefirTranslation.T("Interaction formula gives a value greater than %0!", FormatarNum(kfy(20), 1))
                                mensagem = mensagem & vbCr & vbCr & ElefirTranslation.T("Select another profile or take another yield strength.")
                                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                            Else
                                j = j - 1
                                tNM = j
                                NMclasse3 = j
                                modYoung = True
                            End If

                            Exit Function
                        End If

                    Next
                End If

                mfi0tcr = tempcrit(segundo_membro) 'Calcula para 4.21 c)

                temp_teste_min = temp_teste_max
                temp_teste_max = mfi0tcr

            Loop

            ' tNM and the return value take the converged temperature, and u0 takes the last sum.
            tNM = mfi0tcr
            NMclasse3 = mfi0tcr
            u0 = segundo_membro

            '***** Verificação ao momento fletor lateral- torsonal (Compressão + flexão (em modo y-y) + flexão (em modo z-z))
            '_____________________________________________________________________________________________
            If calc_FlexãoComposta.RadioButton1.Checked = True Then  ' Começa temp crit LTB

                '==============================================
                '2006: á flexão composta
                '==============================================

                If calc_FlexãoComposta.radioChangeYes.Checked = True Then
                    Mcr = Val(calc_FlexãoComposta.txtMcr.Text)
                Else
                    Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
                End If

                '********** O parâmetro de esbelteza Lambdabar,LT é calculado a partir da nova equação do projecto de revisão do E3.
                nfi0barLT = Math.Sqrt(fy20 * Wy * 0.001 / Mcr)

                ' The second search restarts at 20 with the lateral-torsional terms.
                temp_teste_max = 20
                temp_teste_min = 21

                Do While Math.Abs(temp_teste_min - temp_teste_max) > 0.001

                    nfi0LT = nfi0barLT * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))
                    phi0yLT = 0.5 * (1 + alfa * nfi0LT + (nfi0LT ^ 2)) 'classe 1, 2
                    khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0LT ^ 2))

                    nfi0y = nfi0ybar * Math.Sqrt(kfy(temp_teste_max) / kE(temp_teste_max))
                    phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                    khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))

                    koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                    If koefa2 > 0.8 Then koefa2 = 0.8
                    N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temp_teste_max) * fy20 / gamaMfi)
                    If N2 > 3 Then N2 = 3
                    koefa2 = 0.15 * nfi0y * betalt - 0.15
                    If koefa2 > 0.9 Then koefa2 = 0.9
                    N3 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temp_teste_max) * fy20 / gamaMfi)
                    If N3 > 1 Then N3 = 1
                    ' The axial term uses khetaz, and the y term uses MyfiEdLT divided by
                    ' khetazLT*Wy.
                    If momdef_y = True And momdef_z = True Then
                        segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wy * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * gamaMfi
                    ElseIf momdef_y = True Then
                        segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wy * fy20)) * gamaMfi
                    ElseIf momdef_z = True Then
                        segundo_membro = (N * 10 / (khetaz * A * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * gamaMfi
                    End If

                    If segundo_membro > kfy(20) Then
                        For j As Integer = 20 To 1200
                            nfi0LT = nfi0barLT * Math.Sqrt(kfy(j) / kE(j))
                            phi0yLT = 0.5 * (1 + alfa * nfi0LT + (nfi0LT ^ 2)) 'classe 1, 2
                            khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0LT ^ 2))

                            nfi0y = nfi0ybar * Math.Sqrt(kfy(j) / kE(j))
                            phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                            khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))

                            koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                            If koefa2 > 0.8 Then koefa2 = 0.8
                            N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(j) * fy20 / gamaMfi)
                            If N2 > 3 Then N2 = 3
                            koefa2 = 0.15 * nfi0y * betalt - 0.15
                            If koefa2 > 0.9 Then koefa2 = 0.9
                            N3 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(j) * fy20 / gamaMfi)
                            If N3 > 1 Then N3 = 1
                            If momdef_y = True And momdef_z = True Then
                                segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wy * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * gamaMfi
                            ElseIf momdef_y = True Then
                                segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wy * fy20)) * gamaMfi
                            ElseIf momdef_z = True Then
                                segundo_membro = (N * 10 / (khetaz * A * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * gamaMfi
                            End If

                            If segundo_membro > kfy(20) Then
                                If j = 20 Then
                                    mensagem = ElefirTranslation.T("Interaction formula gives a value greater than %0!", FormatarNum(kfy(20), 1))
                                    mensagem = mensagem & vbCr & vbCr & ElefirTranslation.T("Select another profile or take another yield strength.")
                                    MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                                Else
                                    j = j - 1
                                    tNM_LTB = j
                                    NMclasse3 = j
                                    modYoung = True
                                End If
                                Exit Function
                            End If

                        Next
                    End If

                    mfi0tcr = tempcrit(segundo_membro)   'Calcula para 4.21 d)

                    temp_teste_min = temp_teste_max
                    temp_teste_max = mfi0tcr
                Loop

                ' Only a lower lateral-torsional temperature replaces the return value and u0; tNM
                ' keeps the first-loop result.
                tNM_LTB = mfi0tcr
                If tNM_LTB < NMclasse3 Then

                    NMclasse3 = mfi0tcr
                    u0 = segundo_membro
                End If
            End If '  termina a condição temp crit LTB

        End If

    End Function


    ''' <summary>
    ''' Checks the class 1 or 2 interaction at the shared temperatura_critica instead of searching
    ''' for a temperature. It repeats the room-temperature checks of NMclasse12. It then computes
    ''' Nu0 from the axial-plus-bending sum and, if RadioButton1 is checked, Mu0y from the
    ''' lateral-torsional sum. Both are divided by kfy(temperatura_critica), so 1 is the pass limit.
    ''' The larger of the two becomes u0 and is shown with its equation label on resFlexãoComposta.
    ''' </summary>
    Sub verifNMclasse12(ByVal N As Double, ByVal _My As Double, ByVal Mz As Double, ByVal betay As Double, ByVal betaz As Double, _
             ByVal betalt As Double, ByVal lfiy As Double, ByVal lfiz As Double, ByVal lficontr As Double)


        Dim _Nfi0Rd, phi0y, phi0z, khetaz, khetay, N1, N2, N3 As Double, alfa As Double
        Dim EC3_stress_lim_coldformed As Double          ' Para aços enformados a frio

        Dim nfi0ybar, Myfi0Rd, Mzfi0Rd As Double
        Dim segundo_membro As Double
        Dim CheckN, CheckMy, CheckMz As Boolean
        Dim N_EIz, N_EIy, Mfi00, fi0Rd As Double, Nu0, Mu0y As Double
        Dim Mcr, nfi0barLT, phi0yLT, khetazLT, nfi0y, nfi0z, koefa2 As Double

        EC3_stress_lim_coldformed = 93.9 * Math.Sqrt(235 / fy20)  ' Limite de esbelteza para secções enformadas a frio segundo EC3

        alfa = 0.65 * Math.Sqrt(235 / fy20)
        ' Both start at 0. When RadioButton1 is unchecked, Mu0y stays 0 and the comparison below
        ' reports Nu0 whenever Nu0 is positive.
        Nu0 = 0.0
        Mu0y = 0.0

        '=================================================
        'Classe 1 ou 2 (secção cheia ou oca)
        '=================================================

        'Fatores de redução para os modos de encurvadura

        CheckN = False
        CheckMy = False
        CheckMz = False

        N_EIy = Math.PI ^ 2 * _E_ * Iny / lfiy ^ 2
        N_EIz = Math.PI ^ 2 * _E_ * Inz / lfiz ^ 2

        nfi0ybar = Math.Sqrt(A * fy20 * 0.001 / N_EIz)
        ' Same naming as NMclasse12: nfi0ybar is built on N_EIz and Mfi00 on N_EIy.
        Mfi00 = Math.Sqrt(A * fy20 * 0.001 / N_EIy)

        'Cálculo da N,Rd
        phi0y = 0.5 * (1 + alfa * nfi0ybar + (nfi0ybar ^ 2)) 'classe 1, 2
        phi0z = 0.5 * (1 + alfa * Mfi00 + (Mfi00 ^ 2))
        khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0ybar ^ 2))
        khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - Mfi00 ^ 2))

        '***** Verificação ao momento fletor em z-z (compressão +flexão (em modo z-z))
        'determinado o fator de red. devido ao mod. de enc. em y-y

        Select Case True
            Case calc_FlexãoComposta.Option1.Checked = True
                fi0Rd = khetay
            Case calc_FlexãoComposta.Option2.Checked = True
                fi0Rd = khetaz
            Case calc_FlexãoComposta.Option3.Checked = True
                fi0Rd = Math.Min(khetaz, khetay)
        End Select

        ' These are the same room-temperature resistances as NMclasse12, so this sub rejects
        ' exactly the load cases that NMclasse12 rejects.
        _Nfi0Rd = fi0Rd * A * kfy(20) * fy20 * 0.1 / gamaM0
        Mzfi0Rd = Wplz * kfy(20) * fy20 * 0.001 / gamaM0
        Myfi0Rd = Wply * kfy(20) * fy20 * 0.001 / gamaM0
        If EncLat = True Then

            If calc_FlexãoComposta.radioChangeYes.Checked = True Then
                Mcr = Val(calc_FlexãoComposta.txtMcr.Text)
            Else
                Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
            End If

            '********** O parâmetro de esbelteza Lambdabar,LT é calculado a partir da nova equação do projecto de revisão do E3.

            nfi0barLT = Math.Sqrt(fy20 * Wply * 0.001 / Mcr)

            phi0yLT = 0.5 * (1 + alfa * nfi0barLT + (nfi0barLT ^ 2)) 'classe 1, 2
            khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0barLT ^ 2))

            Myfi0Rd = khetazLT * Wply * kfy(20) * fy20 * 0.001 / gamaM0

        End If

        If N > _Nfi0Rd * gamaM0 / gamaMfi Then
            CheckN = True
        End If

        If momdef_y And _My > Myfi0Rd * gamaM0 / gamaMfi Then
            CheckMy = True
        End If

        If momdef_z And Mz > Mzfi0Rd * gamaM0 / gamaMfi Then
            CheckMz = True
        End If

        ' If VerificaFalhas returns False, no label is written and u0 keeps its previous value.
        If VerificaFalhas(CheckN, CheckMy, CheckMz, _Nfi0Rd * gamaM0 / gamaMfi, Myfi0Rd * gamaM0 / gamaMfi, Mzfi0Rd * gamaM0 / gamaMfi) Then

            ' This is a single evaluation at temperatura_critica, with no loop or tempcrit call;
            ' temperatura_critica must be set before this sub runs.
            nfi0y = nfi0ybar * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))
            nfi0z = Mfi00 * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))

            phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2)) 'classe 1, 2
            phi0z = 0.5 * (1 + alfa * nfi0z + (nfi0z ^ 2))

            khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))
            khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - nfi0z ^ 2))

            'determinado o fator de red. devido ao mod. de enc. em y-y

            Select Case True
                Case calc_FlexãoComposta.Option1.Checked = True
                    fi0Rd = khetay
                Case calc_FlexãoComposta.Option2.Checked = True
                    fi0Rd = khetaz
                Case calc_FlexãoComposta.Option3.Checked = True
                    fi0Rd = Math.Min(khetaz, khetay)
            End Select

            ' The coefficient rules and caps are the same as in NMclasse12, evaluated at
            ' temperatura_critica.
            If Mfi00 > 1.1 Then
                koefa2 = (2 * betaMy - 5) * (1.1 * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))) + 0.44 * betaMy + 0.29
            Else
                koefa2 = (2 * betaMy - 5) * nfi0z + 0.44 * betaMy + 0.29
            End If
            If koefa2 > 0.8 Then koefa2 = 0.8
            N1 = 1 - koefa2 * N * 10 / (khetay * A * kfy(temperatura_critica) * fy20 / gamaMfi)
            If N1 > 3 Then N1 = 3
            koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
            If koefa2 > 0.8 Then koefa2 = 0.8
            N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temperatura_critica) * fy20 / gamaMfi)
            If N2 > 3 Then N2 = 3

            If momdef_y = True And momdef_z = True Then
                ' Dividing by kfy(temperatura_critica) turns the sum into a ratio against 1. For
                ' example, a gamaMfi-weighted sum of 0.3 at a temperature where kfy is 0.6 gives
                ' 0.5.
                segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wply * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * (gamaMfi / kfy(temperatura_critica))
            ElseIf momdef_y = True Then
                segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wply * fy20)) * (gamaMfi / kfy(temperatura_critica))
            ElseIf momdef_z = True Then
                segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * (gamaMfi / kfy(temperatura_critica))
            End If

            Nu0 = segundo_membro

            '***** Verificação ao momento fletor lateral- torsonal (compressão + flexão (em modo y-y) + flexão (em modo z-z))
            '___________________________________________________________________________________________________________________________________

            If calc_FlexãoComposta.RadioButton1.Checked = True Then  ' Começa temp crit LTB

                '==============================================
                '2006: á flexão composta
                '==============================================

                If calc_FlexãoComposta.radioChangeYes.Checked = True Then
                    Mcr = Val(calc_FlexãoComposta.txtMcr.Text)
                Else
                    Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
                End If

                '********** O parâmetro de esbelteza Lambdabar,LT é calculado a partir da nova equação do projecto de revisão do E3.

                nfi0barLT = Math.Sqrt(fy20 * Wply * 0.001 / Mcr)
                ' nfi0y first holds the scaled lateral-torsional slenderness for khetazLT and is
                ' then overwritten with the N_EIz-based value for khetaz, so these two blocks must
                ' stay in this order.
                nfi0y = nfi0barLT * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))
                phi0yLT = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2)) 'classe 1, 2
                khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0y ^ 2))

                nfi0y = nfi0ybar * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))
                phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))

                koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                If koefa2 > 0.8 Then koefa2 = 0.8
                N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temperatura_critica) * fy20 / gamaMfi)

                If N2 > 3 Then N2 = 3

                koefa2 = 0.15 * nfi0y * betalt - 0.15
                If koefa2 > 0.9 Then koefa2 = 0.9
                N3 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temperatura_critica) * fy20 / gamaMfi)

                If N3 > 1 Then N3 = 1

                If momdef_y = True And momdef_z = True Then
                    ' The y term uses MyfiEdLT and khetazLT, the axial term uses khetaz, and the
                    ' whole sum is again divided by kfy(temperatura_critica).
                    segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wply * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * (gamaMfi / kfy(temperatura_critica))
                ElseIf momdef_y = True Then
                    segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wply * fy20)) * (gamaMfi / kfy(temperatura_critica))
                ElseIf momdef_z = True Then
                    segundo_membro = (N * 10 / (khetaz * A * fy20) + N2 * Mz * 1000 / (Wplz * fy20)) * (gamaMfi / kfy(temperatura_critica))
                End If

                Mu0y = segundo_membro

            End If '  termina a condição temp crit LTB

            ' Label5 is hidden here; the verified branches set its Text but do not make it visible
            ' again.
            resFlexãoComposta.Label5.Visible = False

            ' The larger ratio is reported; a tie goes to the Mu0y branch. A value of exactly 1
            ' falls in the verified branch and is printed with "< 1.0".
            If Nu0 > Mu0y Then
                u0 = Nu0 '  Alterado em 27/04/2003 para apresentar u0 consoante o maior (por remeter para a equação 4.21 a) ou 4.21 b)), 4.21 c) ou 4.21 d)
                If Nu0 > 1 Then
                    resFlexãoComposta.Label1.Text = ElefirTranslation.T("The interaction formula is not verified!") & " " & "(Eq. 4.21 a), EN 1993-1-2)"
                    resFlexãoComposta.Label2.Text = FormatarNum(Nu0, 3) & " > 1.0"
                    resFlexãoComposta.Label2.ForeColor = Color.Red
                Else
                    resFlexãoComposta.Label1.Text = ElefirTranslation.T("The interaction formula is verified!") & " " & "(Eq. 4.21 a), EN 1993-1-2)"
                    resFlexãoComposta.Label5.Text = ElefirTranslation.T("Temperature: ")
                    resFlexãoComposta.Label2.Text = FormatarNum(Nu0, 3) & " < 1.0"
                    resFlexãoComposta.Label2.ForeColor = Color.Black
                End If
            Else
                u0 = Mu0y
                If Mu0y > 1 Then
                    resFlexãoComposta.Label1.Text = ElefirTranslation.T("The interaction formula is not verified! (Eq. 4.21 b), EN 1993-1-2)")
                    resFlexãoComposta.Label2.Text = FormatarNum(Mu0y, 3) & " > 1.0"
                    resFlexãoComposta.Label2.ForeColor = Color.Red
                Else
                    resFlexãoComposta.Label1.Text = ElefirTranslation.T("The interaction formula is verified!") & " " & "(Eq. 4.21 b), EN 1993-1-2)"
                    resFlexãoComposta.Label5.Text = ElefirTranslation.T("Temperature: ")
                    resFlexãoComposta.Label2.Text = FormatarNum(Mu0y, 3) & " < 1.0"
                    resFlexãoComposta.Label2.ForeColor = Color.Black
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Class 3 counterpart of verifNMclasse12 using the moduli Wy and Wz. It makes the same single
    ''' evaluation at temperatura_critica and takes the larger of Nu0 and Mu0y as u0. Its labels
    ''' cite equations 4.21 c) and d) instead of a) and b).
    ''' </summary>
    Sub verifNMclasse3(ByVal N As Double, ByVal _My As Double, ByVal Mz As Double, ByVal betay As Double, ByVal betaz As Double, _
             ByVal betalt As Double, ByVal lfiy As Double, ByVal lfiz As Double, ByVal lficontr As Double)


        Dim _Nfi0Rd, phi0y, phi0z, khetaz, khetay, N1, N2, N3 As Double, alfa As Double
        Dim EC3_stress_lim_coldformed As Double  ' Para aços enformados a frio

        Dim nfi0ybar, nfi0zbar, Myfi0Rd, Mzfi0Rd As Double
        Dim segundo_membro, fi0Rd As Double
        Dim CheckN, CheckMy, CheckMz As Boolean
        Dim N_EIz, N_EIy As Double
        Dim Mcr, nfi0barLT, phi0yLT, khetazLT, nfi0y, nfi0z, koefa2 As Double

        EC3_stress_lim_coldformed = 93.9 * Math.Sqrt(235 / fy20)  ' Limite de esbelteza para secções enformadas a frio segundo EC3

        'Fatores de redução para os modos de encurvadura

        alfa = 0.65 * Math.Sqrt(235 / fy20)

        Dim Nu0, Mu0y As Double

        ' Mu0y stays 0 unless RadioButton1 is checked, so Nu0 is then the reported ratio whenever
        ' it is positive.
        Nu0 = 0.0
        Mu0y = 0.0

        CheckN = False
        CheckMy = False
        CheckMz = False

        N_EIy = Math.PI ^ 2 * _E_ * Iny / lfiy ^ 2
        N_EIz = Math.PI ^ 2 * _E_ * Inz / lfiz ^ 2

        nfi0ybar = Math.Sqrt(A * fy20 * 0.001 / N_EIz)
        ' nfi0ybar comes from N_EIz and nfi0zbar from N_EIy, matching NMclasse3.
        nfi0zbar = Math.Sqrt(A * fy20 * 0.001 / N_EIy)

        'Cálculo da N,Rd
        phi0y = 0.5 * (1 + alfa * nfi0ybar + (nfi0ybar ^ 2)) 'classe 1, 2
        phi0z = 0.5 * (1 + alfa * nfi0zbar + (nfi0zbar ^ 2))
        khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0ybar ^ 2))
        khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - nfi0zbar ^ 2))

        '***** Verificação ao momento fletor em z-z (compressão +flexão (em modo z-z))
        'determinado o fator de red. devido ao mod. de enc. em y-y

        Select Case True
            Case calc_FlexãoComposta.Option1.Checked = True
                fi0Rd = khetay
            Case calc_FlexãoComposta.Option2.Checked = True
                fi0Rd = khetaz
            Case calc_FlexãoComposta.Option3.Checked = True
                fi0Rd = Math.Min(khetaz, khetay)
        End Select

        _Nfi0Rd = fi0Rd * A * kfy(20) * fy20 * 0.1 / gamaM0
        Mzfi0Rd = Wz * kfy(20) * fy20 * 0.001 / gamaM0
        Myfi0Rd = Wy * kfy(20) * fy20 * 0.001 / gamaM0
        If EncLat = True Then

            If calc_FlexãoComposta.radioChangeYes.Checked = True Then
                Mcr = Val(calc_FlexãoComposta.txtMcr.Text)
            Else
                Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
            End If

            '********** O parâmetro de esbelteza Lambdabar,LT é calculado a partir da nova equação do projecto de revisão do E3.

            nfi0barLT = Math.Sqrt(fy20 * Wy * 0.001 / Mcr)

            phi0yLT = 0.5 * (1 + alfa * nfi0barLT + (nfi0barLT ^ 2)) 'classe 1, 2
            khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0barLT ^ 2))

            Myfi0Rd = khetazLT * Wy * kfy(20) * fy20 * 0.001 / gamaM0

        End If

        If N > _Nfi0Rd * gamaM0 / gamaMfi Then
            CheckN = True
        End If

        If momdef_y And _My > Myfi0Rd * gamaM0 / gamaMfi Then
            CheckMy = True
        End If

        If momdef_z And Mz > Mzfi0Rd * gamaM0 / gamaMfi Then
            CheckMz = True
        End If

        If VerificaFalhas(CheckN, CheckMy, CheckMz, _Nfi0Rd * gamaM0 / gamaMfi, Myfi0Rd * gamaM0 / gamaMfi, Mzfi0Rd * gamaM0 / gamaMfi) Then

            ' Evaluated only at temperatura_critica; the slenderness values are multiplied by
            ' Sqrt(kfy/kE) at that temperature.
            nfi0y = nfi0ybar * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))
            nfi0z = nfi0zbar * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))

            phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2)) 'classe 1, 2
            phi0z = 0.5 * (1 + alfa * nfi0z + (nfi0z ^ 2))

            khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))
            khetay = 1 / (phi0z + Math.Sqrt(phi0z ^ 2 - nfi0z ^ 2))

            'determinado o fator de red. devido ao mod. de enc. em y-y

            Select Case True
                Case calc_FlexãoComposta.Option1.Checked = True
                    fi0Rd = khetay
                Case calc_FlexãoComposta.Option2.Checked = True
                    fi0Rd = khetaz
                Case calc_FlexãoComposta.Option3.Checked = True
                    fi0Rd = Math.Min(khetaz, khetay)
            End Select

            ' The 1.1 test is on the unscaled nfi0zbar, as in NMclasse3.
            If nfi0zbar > 1.1 Then
                koefa2 = (2 * betaMy - 5) * (1.1 * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))) + 0.44 * betaMy + 0.29
            Else
                koefa2 = (2 * betaMy - 5) * nfi0z + 0.44 * betaMy + 0.29
            End If
            If koefa2 > 0.8 Then koefa2 = 0.8
            N1 = 1 - koefa2 * N * 10 / (khetay * A * kfy(temperatura_critica) * fy20 / gamaMfi)
            If N1 > 3 Then N1 = 3
            koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
            If koefa2 > 0.8 Then koefa2 = 0.8
            N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temperatura_critica) * fy20 / gamaMfi)
            If N2 > 3 Then N2 = 3

            If momdef_y = True And momdef_z = True Then
                ' This sum uses Wy and Wz and is divided by kfy(temperatura_critica), so values
                ' above 1 fail.
                segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wy * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * (gamaMfi / kfy(temperatura_critica))
            ElseIf momdef_y = True Then
                segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N1 * _My * 1000 / (Wy * fy20)) * (gamaMfi / kfy(temperatura_critica))
            ElseIf momdef_z = True Then
                segundo_membro = (N * 10 / (fi0Rd * A * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * (gamaMfi / kfy(temperatura_critica))
            End If

            Nu0 = segundo_membro

            '***** Verificação ao momento fletor lateral- torsonal (Compressão + flexão (em modo y-y) + flexão (em modo z-z))
            '_____________________________________________________________________________________________
            If calc_FlexãoComposta.RadioButton1.Checked = True Then  ' Começa temp crit LTB

                '==============================================
                '2006: á flexão composta
                '==============================================

                If calc_FlexãoComposta.radioChangeYes.Checked = True Then
                    Mcr = Val(calc_FlexãoComposta.txtMcr.Text)
                Else
                    Mcr = C1 * Math.PI ^ 2 * _E_ * Inz / (k * lficontr) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (k * lficontr) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg)
                End If

                '********** O parâmetro de esbelteza Lambdabar,LT é calculado a partir da nova equação do projecto de revisão do E3.
                nfi0barLT = Math.Sqrt(fy20 * Wy * 0.001 / Mcr)


                ' As in verifNMclasse12, nfi0y is reused: first for the lateral-torsional
                ' slenderness, then for the N_EIz-based one, so the order matters.
                nfi0y = nfi0barLT * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))
                phi0yLT = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2)) 'classe 1, 2
                khetazLT = 1 / (phi0yLT + Math.Sqrt(phi0yLT ^ 2 - nfi0y ^ 2))

                nfi0y = nfi0ybar * Math.Sqrt(kfy(temperatura_critica) / kE(temperatura_critica))
                phi0y = 0.5 * (1 + alfa * nfi0y + (nfi0y ^ 2))
                khetaz = 1 / (phi0y + Math.Sqrt(phi0y ^ 2 - nfi0y ^ 2))

                koefa2 = (1.2 * betaMz - 3) * nfi0y + 0.71 * betaMz - 0.29
                If koefa2 > 0.8 Then koefa2 = 0.8
                N2 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temperatura_critica) * fy20 / gamaMfi)

                If N2 > 3 Then N2 = 3
                koefa2 = 0.15 * nfi0y * betalt - 0.15
                If koefa2 > 0.9 Then koefa2 = 0.9
                N3 = 1 - koefa2 * N * 10 / (khetaz * A * kfy(temperatura_critica) * fy20 / gamaMfi)
                If N3 > 1 Then N3 = 1
                If momdef_y = True And momdef_z = True Then
                    ' The y term uses MyfiEdLT divided by khetazLT*Wy, and the z term uses Wz.
                    segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wy * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * (gamaMfi / kfy(temperatura_critica))
                ElseIf momdef_y = True Then
                    segundo_membro = (N * 10 / (khetaz * A * fy20) + N3 * MyfiEdLT * 1000 / (khetazLT * Wy * fy20)) * (gamaMfi / kfy(temperatura_critica))
                ElseIf momdef_z = True Then
                    segundo_membro = (N * 10 / (khetaz * A * fy20) + N2 * Mz * 1000 / (Wz * fy20)) * (gamaMfi / kfy(temperatura_critica))
                End If
                Mu0y = segundo_membro
            End If '  termina a condição temp crit LTB

            resFlexãoComposta.Label5.Visible = False

            ' The larger ratio wins and a tie goes to Mu0y; exactly 1 is reported as verified with
            ' "< 1.0".
            If Nu0 > Mu0y Then
                u0 = Nu0 '  Alterado em 27/04/2003 para apresentar u0 consoante o maior (por remeter para a equação 4.21 a) ou 4.21 b)), 4.21 c) ou 4.21 d)
                If Nu0 > 1 Then

                    resFlexãoComposta.Label1.Text = ElefirTranslation.T("The interaction formula is not verified!") & " " & "(Eq. 4.21 c), EN 1993-1-2)"
                    resFlexãoComposta.Label2.Text = FormatarNum(Nu0, 3) & " > 1.0"
                    resFlexãoComposta.Label2.ForeColor = Color.Red
                Else
                    resFlexãoComposta.Label1.Text = ElefirTranslation.T("The interaction formula is verified!") & " " & "(Eq. 4.21 c), EN 1993-1-2)"
                    resFlexãoComposta.Label5.Text = ElefirTranslation.T("Temperature: ")
                    resFlexãoComposta.Label2.Text = FormatarNum(Nu0, 3) & " < 1.0"
                    resFlexãoComposta.Label2.ForeColor = Color.Black
                End If
            Else
                u0 = Mu0y
                If Mu0y > 1 Then
                    resFlexãoComposta.Label1.Text = ElefirTranslation.T("The interaction formula is not verified!") & " " & "(Eq. 4.21 d), EN 1993-1-2)"
                    resFlexãoComposta.Label2.Text = FormatarNum(Mu0y, 3) & " > 1.0"
                    resFlexãoComposta.Label2.ForeColor = Color.Red
                Else
                    resFlexãoComposta.Label1.Text = ElefirTranslation.T("The interaction formula is verified!") & " " & "(Eq. 4.21 d), EN 1993-1-2)"
                    resFlexãoComposta.Label5.Text = ElefirTranslation.T("Temperature: ")
                    resFlexãoComposta.Label2.Text = FormatarNum(Mu0y, 3) & " < 1.0"
                    resFlexãoComposta.Label2.ForeColor = Color.Black
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns the bending moment at distance _x along the member, about y when AboutY is True and
    ''' about z otherwise. It adds the straight line between the two end moments to the moment from
    ''' a span load, using that axis's shared load, end moments and load type. The span is _Geral.ly
    ''' or _Geral.lz divided by 100, so _x must use the same units as that quotient.
    ''' </summary>
    Public Function CalcularMomento(ByVal _x As Double, ByVal AboutY As Boolean) As Double

        Dim mom_carga, mom_M1, mom_M2 As Double
        Dim L As Double
        Dim mom_tipo As Integer
        If AboutY Then
            mom_carga = momY_carga
            mom_M1 = momY_M1
            mom_M2 = momY_M2
            L = _Geral.ly / 100
            mom_tipo = momY_tipo
        Else
            mom_carga = momZ_carga
            mom_M1 = momZ_M1
            mom_M2 = momZ_M2
            L = _Geral.lz / 100
            mom_tipo = momZ_tipo
        End If

        Dim _M1, Mlinha As Double
        ' Straight line between the end moments: mom_M1 at _x = 0, mom_M2 at _x = L, and their
        ' average at mid-span. With L = 0 the Double division gives an infinite or NaN value
        ' instead of raising an error.
        _M1 = mom_M1 + (mom_M2 - mom_M1) * _x / L
        Mlinha = 0

        'Caso seja igual a UDL
        If mom_tipo = 2 Then
            ' Parabola for a uniform load on a simple span, 0 at both ends and largest at
            ' mid-span. With mom_carga = 10 and L = 4, _x = 2 gives 10*4*2/2 - 10*4/2 = 40 - 20 =
            ' 20.
            Mlinha = mom_carga * L * _x / 2 - mom_carga * _x ^ 2 / 2
        ElseIf mom_tipo = 1 Then
            'Se seja pontual a meio vão
            If _x < L / 2 Then
                ' Rising side of the triangle for a mid-span point load; with mom_carga = 10 and L
                ' = 4, _x = 1 gives 5.
                Mlinha = mom_carga * _x / 2
            Else
                ' Falling side, back to 0 at _x = L. With mom_carga = 10 and L = 4, _x = 2 gives
                ' 10 (the peak) and _x = 3 gives 15 - 10 = 5.
                Mlinha = mom_carga * _x / 2 - mom_carga * (_x - L / 2)
            End If
        End If


        ' Any mom_tipo other than 1 or 2 leaves Mlinha at 0, so only the end-moment line is
        ' returned.
        CalcularMomento = _M1 + Mlinha

    End Function


    ''' <summary>
    ''' Builds one warning from up to three failure flags, putting a blank line between parts and
    ''' printing each limit to three decimals. If any flag is set it adds the profile advice, shows
    ''' a MsgBox and returns False; otherwise it returns True. The resistances passed in are already
    ''' divided by gamaMfi by the callers.
    ''' </summary>
    Private Function VerificaFalhas(ByVal falhaN As Boolean, ByVal falhaMy As Boolean, ByVal falhaMz As Boolean, _
         ByVal Nfi0Rd As Double, ByVal Myfi0Rd As Double, ByVal Mzfi0Rd As Double) As Boolean

        VerificaFalhas = False
        ' Clearing mensagem first keeps text from earlier runs out of this warning, and it stays
        ' cleared when every check passes.
        mensagem = ""

        If falhaN Then mensagem = ElefirTranslation.T("The axial load is higher than the resistance axial load for time t=0 (=%0 kN), from clause 4.2.3 of EN 1993-1-2.", FormatarNum(Nfi0Rd, 3))
        If falhaMy Then
            If mensagem <> "" Then mensagem += vbCr & vbCr
            ' The y-axis wording follows EncLat, the same flag the callers use to decide whether
            ' Myfi0Rd was reduced by khetazLT.
            If EncLat Then
                mensagem = mensagem & ElefirTranslation.T("The design moment about the y-y axis is higher than the design lateral torsional buckling resistance moment at room temperature (=%0 kNm) according to EN 1993-1-2.", FormatarNum(Myfi0Rd, 3))
            Else
                mensagem = mensagem & ElefirTranslation.T("The design moment about the y-y axis is higher than the design resistance moment at room temperature (=%0 kNm) according to EN 1993-1-2.", FormatarNum(Myfi0Rd, 3))
            End If
        End If
        If falhaMz Then
            If mensagem <> "" Then mensagem += vbCr & vbCr
            mensagem = mensagem & ElefirTranslation.T("The design moment about the z-z axis is higher than the design resistance moment at room temperature (=%0 kNm) according to EN 1993-1-2.", FormatarNum(Mzfi0Rd, 3))
        End If

        ' The advice line and the MsgBox appear only when at least one failure was recorded.
        If mensagem <> "" Then
            mensagem = mensagem & vbCr & vbCr & ElefirTranslation.T("Select another profile or take another yield strength.")
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        Else
            VerificaFalhas = True
        End If

    End Function

End Module
