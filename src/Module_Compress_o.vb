Module _Compressão

    ''' <summary>
    ''' A zero length makes the Euler load infinite, the slenderness 0 and X equal to 1.
    ''' </summary>
    Public lfiyc, lfizc As Double 'Esbelteza a temperaratura normal

#Region "NmaxComp"

    Public Function ClasseCompr(ByVal perfil_index As Short) As Short   ' Função que classifica as secções aço-carbono
        ' Every type other than carbon steel uses the stainless limits.
        If ActualTipoAco <> enumTiposAco.Carbono Then Return ClasseComprInox(perfil_index)

        ' When fy20 is 355 and _E_ is 210, epsilon0 is 0.85*0.814, about 0.692.
        Dim epsilon0 As Double = 0.85 * Math.Sqrt(235.0 / fy20 * _E_ / 210.0) 'Fator do aço a temperatura normal

        Select Case perfil_index
            Case Is <= 8
                Dim c As Double = b / 2 - tw / 2 - r
                Dim d As Double = h - tf * 2 - r * 2

                ' Both the web and the flange ratios must pass, so the class is the worse of the
                ' two. Limits are tried from class 1 upward.
                If d / tw <= 33 * epsilon0 And c / tf <= 9 * epsilon0 Then      ' Verifica a secção é de classe 1 ( EN 1993-1-1)
                    Return 1
                ElseIf d / tw <= 38 * epsilon0 And c / tf <= 10 * epsilon0 Then ' Verifica a secção é de classe 2 ( EN 1993-1-1)
                    Return 2
                ElseIf d / tw <= 42 * epsilon0 And c / tf <= 14 * epsilon0 Then ' Verifica a secção é de classe 3 ( EN 1993-1-1)
                    Return 3
                Else                                                            ' Secção é da classe 4
                    Return 4
                End If

            Case 9
                Dim h_f As Double = h
                Dim h_w As Double = tw
                ' Limits here scale with epsilon0 squared. With epsilon0 0.85, the class 1 limit
                ' is 50*0.7225, about 36.1.
                If h_f / h_w <= 50 * epsilon0 ^ 2 Then Return 1
                If h_f / h_w <= 70 * epsilon0 ^ 2 Then Return 2
                If h_f / h_w <= 90 * epsilon0 ^ 2 Then Return 3
                Return 4
            Case Else
                Dim espessura As Double = tw  'uniformização das espessuras de alma para a que iguala as abas (caso do retangular)
                Dim outro$  'variável auxiliar
                outro = "Outro"
                If My.Settings.UserLanguagePreference = "en" Then outro = "Other"
                Dim separ1 As Double
                Dim separ2 As Double

                ' perfil must hold the name in the current language to match. Square corners
                ' deduct two thicknesses, otherwise three. For example, h 200 and t 10 give 180 or
                ' 170.
                If r = 0 And perfil = outro Then 'perfil quadrângular e se todos os cantos são angulares
                    separ1 = h - espessura * 2
                    separ2 = b - espessura * 2
                Else 'se os cantos são arredondados
                    separ1 = h - espessura * 3
                    separ2 = b - espessura * 3
                End If

                ' Função retorna a classe da secção à compressão
                If separ1 / espessura <= 33 * epsilon0 And separ2 / espessura <= 33 * epsilon0 Then Return 1 ' Verifica a secção é de classe 1 ( EN 1993-1-1)
                If separ1 / espessura <= 38 * epsilon0 And separ2 / espessura <= 38 * epsilon0 Then Return 2 ' Verifica a secção é de classe 2 ( EN 1993-1-1)
                If separ1 / espessura <= 42 * epsilon0 And separ2 / espessura <= 42 * epsilon0 Then Return 3 ' Verifica a secção é de classe 3 ( EN 1993-1-1)
                Return 4     ' Secção é da classe 4
        End Select


    End Function
    Public Function ClasseComprInox(ByVal perfil_index As Short) As Short   ' Função que classifica as secções aço-inox   ou chamada pela função ClasseCompr()
        Dim epsilon0 As Double = 0.85 * Math.Sqrt(235.0 / fy20 * _E_ / 210.0) 'Fator do aço a temperatura normal
        Select Case perfil_index
            Case Is <= 8
                Dim c As Double = b / 2 - tw / 2 - r
                Dim d As Double = h - tf * 2 - r * 2
                ' Cold-formed sections use larger flange limits. The web limits are the same in
                ' both branches.
                If ActualTipoAco = enumTiposAco.InoxidavelCold Then
                    If d / tw <= 25.7 * epsilon0 And c / tf <= 10 * epsilon0 Then       ' Verifica a secção é de classe 1 ( EN 1993-1-4)
                        Return 1
                    ElseIf d / tw <= 26.7 * epsilon0 And c / tf <= 10.4 * epsilon0 Then ' Verifica a secção é de classe 2 ( EN 1993-1-4)
                        Return 2
                    ElseIf d / tw <= 30.7 * epsilon0 And c / tf <= 11.9 * epsilon0 Then ' Verifica a secção é de classe 3 ( EN 1993-1-4)
                        Return 3
                    Else                                                                ' Secção é da classe 4
                        Return 4
                    End If
                Else  '(consideração do estrado "quente")
                    If d / tw <= 25.7 * epsilon0 And c / tf <= 9 * epsilon0 Then       ' Verifica a secção é de classe 1 ( EN 1993-1-4)
                        Return 1
                    ElseIf d / tw <= 26.7 * epsilon0 And c / tf <= 9.4 * epsilon0 Then ' Verifica a secção é de classe 2 ( EN 1993-1-4)
                        Return 2
                    ElseIf d / tw <= 30.7 * epsilon0 And c / tf <= 11 * epsilon0 Then ' Verifica a secção é de classe 3 ( EN 1993-1-4)
                        Return 3
                    Else                                                                ' Secção é da classe 4
                        Return 4
                    End If
                End If

            Case 9 ' hss
                Dim h_f As Double = h
                Dim h_w As Double = tw
                If h_f / h_w <= 50 * epsilon0 ^ 2 Then Return 1
                If h_f / h_w <= 70 * epsilon0 ^ 2 Then Return 2
                If h_f / h_w <= 90 * epsilon0 ^ 2 Then Return 3
                Return 4
            Case Else 'Outro
                Dim espessura As Double = tw  'uniformização das espessuras de alma para a que iguala as abas (caso do retangular)
                Dim separ1 As Double
                Dim separ2 As Double
                ' Stainless always deducts two thicknesses, whatever r is.
                separ1 = h - espessura * 2
                separ2 = b - espessura * 2
                If separ1 / espessura <= 25.7 * epsilon0 And separ2 / espessura <= 25.7 * epsilon0 Then Return 1 ' Verifica a secção é de classe 1 ( EN 1993-1-4)
                If separ1 / espessura <= 26.7 * epsilon0 And separ2 / espessura <= 26.7 * epsilon0 Then Return 2 ' Verifica a secção é de classe 2 ( EN 1993-1-4)
                If separ1 / espessura <= 30.7 * epsilon0 And separ2 / espessura <= 30.7 * epsilon0 Then Return 3 ' Verifica a secção é de classe 3 ( EN 1993-1-4)
                Return 4     ' Secção é da classe 4
        End Select

    End Function

    Public Function calctempcomp(ByRef carga As Double) As Double   ' Calcula a temperatura critica
        Dim i, j As Integer
        Dim miu0 As Double  ' fator de redução
        ' When the load exceeds the 20 degree resistance, tcr stays 0 and miu0 stays 0, and both
        ' are returned after the message.
        Dim tcr As Double = 0
        Dim PONTO01 As Double

        i = 1

        '--Para a determinação do miu_0 é usado o método das secantes--
        'Neste caso o metodo das secantes pode levar algumas iterações a chegar à solução
        'Contudo foi verificado que o raio de curvatura da função na zona próxima da solução
        'é bastante baixo, o que permite simplificar a iteração método permitindo apenas
        'obter o valor de miu_0 de forma rápida
        If NmaxCompTemp(20) * kfy(20) > carga Then

            'calculo do miu zero obtido a 20ºC
            If ActualTipoAco = enumTiposAco.Carbono Then

                ' Carbon steel scans whole degrees from 20 to 400. At the first degree where the
                ' load exceeds the resistance it steps back one degree, so tcr is the last degree
                ' that still carries the load. modYoung set to True then skips the secant search.
                ' If no degree up to 400 fails, modYoung stays False and the secant search runs.
                modYoung = False
                For j = 20 To 400   'Limitou-se temperaturas acima de 400ºC 
                    miu0 = carga / NmaxCompTemp(j)
                    If miu0 > 1 Then
                        j -= 1
                        ' The reported reduction factor is load over resistance at 20 degrees, not
                        ' at tcr.
                        miu0 = carga / NmaxCompTemp(20)
                        tcr = j
                        modYoung = True
                        Exit For
                    End If
                Next
            Else
                modYoung = False
            End If

            If modYoung = False Then
                '------determinação do miu0 pelo método das secantes---
                'Xn+1 = Xn - (f(Xn)*(Xn - Xn-1))/(f(Xn) - f(Xn-1))
                'f(Xn)=miu_0(n) - P/Npl(tcr(n))
                'Npl(tcr(n) é avaliado pelo método da bisseção
                'tcr = XN   ; P = carga
                'a função tempcrit obtem tcr =Npl
                tcr = 20 : miu0 = 1 : PONTO01 = 2
                Dim raiz_bisseccao As Double
                ' The search stops once two successive miu0 values differ by at most 0.001.
                ' PONTO01 starts at 2 so the loop runs at least once. i counts passes but sets no
                ' limit.
                While (Math.Abs(PONTO01 - miu0) > 0.001)
                    i += 1
                    ' NmaxCompTemp returns 0 from 1200 degrees up. Copying PONTO01 into miu0 makes
                    ' the difference zero, which ends the loop before dividing by zero.
                    If NmaxCompTemp(tcr) = 0 Then
                        'para temperaruas superiores a 1200º
                        miu0 = PONTO01
                        raiz_bisseccao = 1200
                    Else
                        PONTO01 = miu0
                        ' This is a fixed-point step: miu0 is the load over the resistance at the
                        ' current tcr, and tempcrit(miu0) gives the next tcr.
                        miu0 = carga / NmaxCompTemp(tcr)
                        raiz_bisseccao = tempcrit(miu0)
                        tcr = raiz_bisseccao
                    End If
                End While
            End If
        Else
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O esforço axial é maior que o valor de cálculo da resistência à compressão no instante t=0 (=" & FormatarNum(NmaxCompTemp(20) * kfy(20), 3) & " kN),"
                mensagem &= vbCr & "usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2!"
                mensagem &= vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The axial load is higher than the resistance axial load for time t=0"
                mensagem &= vbCr & "(=" & FormatarNum(NmaxCompTemp(20) * kfy(20), 3) & " kN), from clause 4.2.3 of EN 1993-1-2!"
                mensagem &= vbCr & vbCr & "Select another profile or take another yield strength."
            End If
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        End If

        calctempcomp = tcr
        ' The result is also published through u0 as a side effect.
        u0 = miu0
    End Function

    Public Function NmaxCompTemp(ByVal temperatura As Double, Optional ByVal ParaDeterminarMiu0 As Boolean = False) As Double
        'Esta função é utlizada no calculo da temperatura limite de segurança,
        'para a determinação da carga a aplicar, supondo temperatura critica de 500ºC


        Dim epsilonY As Double = 0.65 * Math.Sqrt(235 / fy20)

        ' calctempcomp depends on this zero to detect the end of the temperature range.
        If temperatura >= 1200 Then Return 0 ' temperaturas superiores a 1200ºC


        'Esbelteza a temperatura normal, comprimento fl_y e fl_Z
        Dim NEY As Double = (Math.PI * Math.PI * _E_ * Iny) / (lfiyc * lfiyc)
        Dim NEZ As Double = (Math.PI * Math.PI * _E_ * Inz) / (lfizc * lfizc)
        Dim llambda0y As Double = Math.Sqrt((A * fy20 * 0.001) / NEY)
        Dim llambda0z As Double = Math.Sqrt((A * fy20 * 0.001) / NEZ)
        ' Slenderness at temperature is the normal slenderness times sqrt(kfy/kE). For example,
        ' kfy 0.78 and kE 0.6 give a factor of about 1.14.
        llambda0y *= Math.Sqrt(kfy(temperatura) / kE(temperatura))
        llambda0z *= Math.Sqrt(kfy(temperatura) / kE(temperatura))


        'Valores de X para torção ou encurvadura na direção de y e de z
        Dim PHIy As Double = 0.5 * (1 + epsilonY * llambda0y + (llambda0y ^ 2))
        ' epsilonY is the imperfection factor 0.65*sqrt(235/fy20), which is 0.65 when fy20 is 235.
        ' With slenderness 1, PHI is 1.325 and X is about 0.456.
        Dim XIY As Double = 1 / (PHIy + (Math.Sqrt(PHIy ^ 2 - llambda0y ^ 2)))

        Dim PHIz As Double = 0.5 * (1 + epsilonY * llambda0z + (llambda0z ^ 2))
        Dim XIZ As Double = 1 / (PHIz + (Math.Sqrt(PHIz ^ 2 - llambda0z ^ 2)))


        '--------------------------------------
        ' Nmax
        '---------------------------------------
        Dim result As Double
        ' If none of the three axis options is checked, result stays 0 and the resistance returned
        ' is 0. This also writes the critical-axis label.
        If calc_Compressão.Option4.Checked = True Then
            'Y-Y
            result = XIY
            ResultadosMec.Label11.Text = ""

        ElseIf calc_Compressão.Option5.Checked = True Then
            'Z-Z
            result = XIZ
            ResultadosMec.Label11.Text = ""

        ElseIf calc_Compressão.RadioButton1.Checked = True Then
            'MIN
            result = Math.Min(XIZ, XIY)
            ' Exact equality after Math.Min, so a tie between the axes is reported as z-z.
            If result = XIZ Then
                If My.Settings.UserLanguagePreference = "pt" Then ResultadosMec.Label11.Text = "Eixo crítico: z-z (eixo fraco)"
                If My.Settings.UserLanguagePreference = "en" Then ResultadosMec.Label11.Text = "Critical axis: z-z (weak axis)"
            Else
                If My.Settings.UserLanguagePreference = "pt" Then ResultadosMec.Label11.Text = "Eixo crítico: y-y (eixo forte)"
                If My.Settings.UserLanguagePreference = "en" Then ResultadosMec.Label11.Text = "Critical axis: y-y (strong axis)"
            End If
        End If


        ' These two options never apply kfy. Otherwise kfy scales the resistance unless
        ' ParaDeterminarMiu0 is set.
        If calc_Compressão.Option1.Checked = True Or calc_Compressão.RadioButton2.Checked = True Then
            'para classe 1, 2 ou 3
            Return result * A * fy20 / (10 * gamaMfi)
        Else
            If ParaDeterminarMiu0 Then Return result * A * fy20 / (10 * gamaMfi) 'não minorar o fy se a determinação for para miu0
            Return kfy(temperatura) * (result * A * fy20) / (10 * gamaMfi)
        End If

    End Function

#End Region

End Module
