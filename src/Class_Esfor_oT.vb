Module _EsforçoT

    ''' <summary>
    ''' Calculo da área de corte do perfil [Vea]
    ''' </summary>
    ''' <param name="index">NumPerfil [int]</param>
    ''' <returns>Área [double]</returns>
    Public Function areaDeCorte(ByVal index As Byte) As Double
        ' A is scaled in place and must be divided back before the return, because other routines
        ' read the same shared value.
        A *= 100

        Dim Vea As Double
        Select Case index
            Case Is <= 8
                If opção3_2 Or opção4 Or opção4b Or opção4c Then
                    ' With b=10, tf=1, tw=0.6, r=1 and scaled A=50, Vea = 50 − (20 − 2.6) = 32.6.
                    Vea = A - ((2 * b * tf) - (tw + 2 * r) * tf)
                Else
                    Vea = 2 * b * tf
                End If
            Case 9
                Vea = (2 * A / Math.PI)
            Case Else
                If opção3_2 Or opção4 Or opção4b Or opção4c Then
                    ' With A=40, h=20, b=10, Vea = 40·20/30 ≈ 26.67. Without the options set, b
                    ' takes the place of h in the numerator.
                    Vea = A * h / (b + h)
                Else
                    Vea = A * b / (b + h)
                End If
        End Select

        ' For a user-defined profile, the checked radio button overrides the index-based result.
        ' If none is checked, the index result stands.
        If perfil = "Other" Or perfil = "Outro" Then
            If DefPerfil.RadioButton1.Checked Then 'I,H
                If opção3_2 Or opção4 Or opção4b Or opção4c Then
                    Vea = A - ((2 * b * tf) - (tw + 2 * r) * tf)
                Else
                    Vea = 2 * b * tf
                End If
            End If
            If DefPerfil.RadioButton3.Checked Then 'Circular
                Vea = 2 * A / Math.PI
            End If
            If DefPerfil.RadioButton2.Checked Then 'Quadrado
                If opção3_2 Or opção4 Or opção4b Or opção4c Then
                    Vea = A * h / (b + h)
                Else
                    Vea = A * b / (b + h)
                End If
            End If
        End If
        A /= 100

        Return Vea
    End Function

    ''' <summary>
    ''' Calcula o tempo crítico de acordo com o valor de cálculo do esforço transverso [t]
    ''' </summary>
    ''' <param name="V">VEd,t,fi [double]</param>
    ''' <returns>Tempo crítico [double]</returns>
    Public Function calcTempV(ByVal V As Double) As Double
        'verifica V,Rd,t=0
        Dim Vrd0 As Double = Av * fy20 * 0.001 / (Math.Sqrt(3) * gamaMfi) 'kN
        ' u0 is kept in shared state as the utilisation at t=0 and is the input to tempcrit.
        u0 = V / Vrd0

        If u0 <= kfy(20) Then
            Return tempcrit(u0)
        Else
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "O valor de cálculo do esforço transverso actuante em situação de incêndio é maior que o valor de cálculo do"
                mensagem &= vbCr & "esforço transverso resistente no instante t=0 (=" & FormatarNum(Vrd0 * kfy(20), 3) & " kN) usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2!"
                mensagem &= vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
            End If

            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The design shear is higher than the design resistance shear for time t=0 (=" & FormatarNum(Vrd0 * kfy(20), 3) & " kN)"
                mensagem &= vbCr & "from clause 4.2.3 of EN 1993-1-2!"
                mensagem &= vbCr & vbCr & "Select another profile or take another yield strength."
            End If

            MsgBox(mensagem, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, titulo)
        End If
    End Function

    ''' <summary>
    ''' Calcula a capacidade resistente de corte de acordo com a cláusula 4.2.3 da EN 1993-1-2
    ''' </summary>
    ''' <param name="temperatura">Temperatura [double]</param>
    ''' <returns>Esforço Transverso Resistente de Cálculo [double]</returns>
    Public Function calcV(ByVal temperatura As Double) As Double
        ' With kfy=1, Av=20, fy20=355 and γM,fi=1, this gives 20·355·0.001/1.732 ≈ 4.10.
        Return kfy(temperatura) * Av * fy20 * 0.001 / (Math.Sqrt(3) * gamaMfi)
    End Function

    ''' <summary>
    ''' Calcula a capacidade resistente à flexão, M, multiplicado pelos coeficientes k1 e k2, tendo obrigatoriamente de incluir o efeito do corte
    ''' de acordo com a cláusula 4.2.3 da EN 1993-1-2
    ''' </summary>
    ''' <param name="V">Esforço Transverso Resistente de Cálculo [double]</param>
    Public Function kythM(ByVal V As Double, ByVal M As Double, ByVal W As Double, ByVal aux As Double, ByVal k1 As Double, ByVal k2 As Double) As Double
        ' The denominator is zero when aux equals W.
        Return (Av * k1 * k2 * M * gamaMfi - 4 * Math.Sqrt(3) * aux * V * gamaMfi + Math.Sqrt(Av ^ 2 * k1 ^ 2 * k2 ^ 2 * M ^ 2 - 8 * Math.Sqrt(3) * aux * Av * k1 * k2 * M * V + 48 * aux * V ^ 2 * W) * gamaMfi) / (-2 * aux * Av * fy20 + 2 * Av * fy20 * W)
    End Function

    ''' <summary>
    ''' Calcula o momento resistente de cálculo em função do esforço transverso, Mfi,Rd
    ''' </summary>
    ''' <remarks>Wyf=Wyc=Wyt se perfil for classe 1</remarks>
    Public Function Mrd_V_3(ByVal k1 As Double, ByVal k2 As Double, ByVal temperatura As Double, ByVal VfiEd As Double, ByVal VfiRd As Double, ByVal TempoInicial As Boolean, Optional ByVal TemperaturaAmbiente As Boolean = False) As Double
        'Eurocode 3 Fire/ Simplified calculation Methods / Bending, shear and axial force in a Class 1 or 2 I-Profile
        '[Fire_Design_Clause.doc]
        Dim res As Double 'kNm

        'Eixo forte: y-y
        If opção4 = True Then
            ' With VfiEd/VfiRd = 0.75, β = (1.5 − 1)² = 0.25.
            Dim Beta As Double = (2 * VfiEd / VfiRd - 1) ^ 2 '0≤β≤1
            ' Capping y at h/2 − tf keeps dc at zero or above.
            Dim y = Math.Min((1 - Beta) * h / 2, h / 2 - tf)
            'fcy = 2*(h/2-tf)*fy/h ,com Wy,fi = Wy
            Dim Fcy = (h / 2 - tf) * 2 * fy20 / h 'ATENÇÃO: fyd=fy20 já!!!
            Dim fiFc = Fcy - (1 - Beta) * fy20
            Dim dc = h / 2 - tf - y
            'momento de flexão que pode ser resistido pela região reduzida da alma
            Dim Mread = fiFc * dc / 2 * tw 'kN.cm
            Dim v = h - 2 * tf
            Dim hr = v - 2 * dc / 3

            ' At ambient temperature γM0 is used and k1·k2 is dropped. TempoInicial keeps γM,fi
            ' but takes kfy as 1.
            If Not TemperaturaAmbiente Then
                'MRd= [(Wyf*fy(θ)/gammaMfi)-Mread]*[hr/(k1k2)]
                If Not TempoInicial Then
                    res = (Wy * 1000 * kfy(temperatura) * fy20 / gamaMfi - Mread * hr * kfy(temperatura) / gamaMfi) / (k1 * k2) / 1000000
                Else ' para temperatura = 20ºC
                    res = (Wy * 1000 * 1 * fy20 / gamaMfi - Mread * hr * 1 / gamaMfi) / (k1 * k2) / 1000000
                End If
            Else
                'MRd= [(Wyf*fy(θ)/gammaM0)-Mread]*[hr/(k1k2)], kN*m
                res = (Wy * 1000 * 1 * fy20 / gamaM0 - Mread * hr * 1 / gamaM0) / (1) / 1000000
            End If
        End If
        'Eixo fraco: z-z
        If opção5 = True Then
            ' If both options are set, the z-z result overwrites the y-y one. If neither is set, 0
            ' is returned.
            Dim Beta As Double = (2 * VfiEd / VfiRd - 1) ^ 2
            Dim zy As Double = b * (1 - Beta / 3)
            Dim Mread As Double = b / 2 * Beta ^ 2 * tf * fy20 'kN.cm
            If Not TemperaturaAmbiente Then
                res = (Wz * 1000 * kfy(temperatura) * fy20 / gamaMfi - Mread * zy * kfy(temperatura) / gamaMfi) / (k1 * k2) / 1000000
            Else
                res = (Wz * 1000 * 1 * fy20 / gamaM0 - Mread * zy * 1 / gamaM0) / (1) / 1000000
            End If
        End If

        Return res
    End Function

End Module
