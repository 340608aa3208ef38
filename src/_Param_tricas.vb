''' <summary>
''' Models a parametric compartment fire and the heating of a steel member exposed to it, keeping
''' the compartment, lining and opening data in module-level fields shared with the input forms.
''' p_Aquecimento is the entry point: it sets p_tmax first, because factor_b reads it inside
''' p_bCompartimento, then sets p_gama and hands over to p_protegido or p_desprotegido. Both
''' routines advance time in steps of 0.05 min and take the gas temperature from the heating or
''' cooling branch of the curve. They integrate the steel temperature with an inner fixed-point
''' iteration and fill the shared arrays x_tempo, y_aço, y_curva and y_temp, along with the critical
''' time or temperature and the peak values. They report failure through mensagem, which
''' p_Aquecimento clears before the call and shows afterwards, while p_tipo and p_activacao1 are
''' display and area helpers.
''' </summary>
Module _Paramétricas

    ''' <summary>
    ''' Time step [min] of p_desprotegido; shortened on the last step.
    ''' </summary>
    Public hr12 As Double

    Public p_area As Double
    Public p_areat As Double
    Public p_areav As Double
    Public p_calorEspecifico As Double
    Public p_condTermica As Double
    Public p_densidade As Double
    Public p_altura As Double
    Public p_comprimento As Double
    Public p_largura As Double
    Public p_heq As Double
    Public p_O As Double
    Public camada1 As Boolean
    Public p_addmaterial As Boolean

    Public p_aberturas_num As Double
    Public p_pavimento_b As Double
    Public p_tecto_b As Double
    Public p_parede1_b As Double
    Public p_parede2_b As Double
    Public p_parede3_b As Double
    Public p_parede4_b As Double

    Public p_pavimento_b1 As Double
    Public p_tecto_b1 As Double
    Public p_parede1_b1 As Double
    Public p_parede2_b1 As Double
    Public p_parede3_b1 As Double
    Public p_parede4_b1 As Double

    Public p_pavimento_b2 As Double
    Public p_tecto_b2 As Double
    Public p_parede1_b2 As Double
    Public p_parede2_b2 As Double
    Public p_parede3_b2 As Double
    Public p_parede4_b2 As Double

    ''' <summary>
    ''' Absorptivity b used in Γ = (p_O/p_b)²/(0.04/1160)²; p_Aquecimento fills it from
    ''' p_bCompartimento unless the user supplies it (utilizador).
    ''' </summary>
    Public p_b As Double
    Public p_qfd As Double
    ''' <summary>
    ''' With p_O it gives the heating duration 0.0002·p_qtd/p_O in hours, which is compared against
    ''' p_tlim.
    ''' </summary>
    Public p_qtd As Double
    ''' <summary>
    ''' Set by p_Aquecimento in hours before p_bCompartimento runs; factor_b turns it into seconds
    ''' (×3600) for the penetration depth.
    ''' </summary>
    Public p_tmax As Double
    Public p_tlim As Double
    ''' <summary>
    ''' Γ of the curve; the stepping routines multiply it by the time in minutes over 60, so Γ = 1
    ''' makes t* equal to the time in hours.
    ''' </summary>
    Public p_gama As Double
    Public p_tmaxx As Double
    Public p_calc As Boolean = False

    ''' <summary>
    ''' Filled at the end of a run with one copy of temperatura_critica per stored point, so it has
    ''' the same length as x_tempo.
    ''' </summary>
    Public y_temp() As Double


    ''' <summary>
    ''' One lining surface; an empty Material2 marks a single-layer surface in p_bCompartimento, and
    ''' S1 is compared against a depth in metres in factor_b.
    ''' </summary>
    Public Structure p_Camada
        Dim NumMaterial As Integer
        Dim Material1 As String
        Dim Material2 As String
        Dim S1 As Double
        Dim S2 As Double
        Dim Densidade1 As Double
        Dim Densidade2 As Double
        Dim condTermica1 As Double
        Dim condTermica2 As Double
        Dim calorEspec1 As Double
        Dim calorEspec2 As Double
    End Structure
    ''' <summary>
    ''' Read at indices 1 to 6 by the loops of this module; index 0 is not read here.
    ''' </summary>
    Public p_Camadas(6) As p_Camada
    Public p_SaveAsUser_Changes As Boolean = True
    Public p_SaveAsCurva_Changes As Boolean = True

    ''' <summary>
    ''' areav is the opening area subtracted from its wall in p_bCompartimento.
    ''' </summary>
    Public Structure pAbertura
        Dim h1 As Double
        Dim h2 As Double
        Dim h3 As Double
        Dim b1 As Double
        Dim b2 As Double
        Dim b3 As Double
        Dim areav As Double
        Dim heq As Double
    End Structure
    ''' <summary>
    ''' Indices 1 to 4 belong to the surfaces p_Camadas(3) to p_Camadas(6); index 0 is not read
    ''' here.
    ''' </summary>
    Public p_Aberturas(4) As pAbertura

    ''' <summary>
    ''' Piecewise factor of area: 1 at zero area, interpol between (0, 1) and (25, 1.1) below 25,
    ''' then log-linear pieces that join end to end at 1.5 for 250, 1.9 for 2500 and 2.0 for 5000.
    ''' Example: area 100 gives 1.1 + 0.4·log10(4) ≈ 1.341.
    ''' </summary>
    Function p_activacao1(ByVal area As Double) As Double
        Dim a As Double
        If area = 0 Then
            p_activacao1 = 1
        Else
            a = area
            If a < 25 Then 'entre 0 e 25
                p_activacao1 = interpol(0, area, 25, 1, 1.1)
            ElseIf a <= 250 Then 'entre 25 e 250
                p_activacao1 = 1.1 + 0.4 * Math.Log10(area / 25)
            ElseIf a <= 2500 Then
                p_activacao1 = 1.5 + 0.4 * Math.Log10(area / 250)
            ElseIf a <= 5000 Then
                ' Above 2500 the rise is 0.1 per doubling of area, so 5000 gives 2.0; beyond 5000
                ' it is 0.13 per doubling, so 10000 gives 2.13.
                p_activacao1 = 1.9 + 0.1 / Math.Log10(2) * Math.Log10(area / 2500)
            Else
                p_activacao1 = 2 + 0.13 / Math.Log10(2) * Math.Log10(area / 5000)
            End If
        End If
    End Function

    ''' <summary>
    ''' Numbers the distinct lining materials 1, 2, … in layer order and gives identical layers (all
    ''' ten fields equal) the same number, then shows the numbers on pCompartimento. ind marks
    ''' layers already numbered as copies of an earlier one, so they are skipped. Example: layers 1
    ''' and 3 identical and layer 2 different gives 1, 2, 1.
    ''' </summary>
    Sub p_tipo()
        Dim c_igual As Boolean
        Dim ind(6) As Boolean
        ind(0) = False
        ind(1) = False
        ind(2) = False
        ind(3) = False
        ind(4) = False
        ind(5) = False
        ind(6) = False

        Dim indice As Integer = 0
        For i = 1 To 6
            If ind(i) = False And p_Camadas(i).Material1 <> "" Then
                indice = indice + 1
                p_Camadas(i).NumMaterial = indice
            End If
            If ind(i) = False And p_Camadas(i).Material1 <> "" Then
                ' A copy found for layer i cannot have an empty Material1, since Material1 must
                ' match.
                For ii = 1 To 6
                    If i <> ii Then
                        c_igual = False
                        If p_Camadas(i).Material1 = p_Camadas(ii).Material1 Then
                            If p_Camadas(i).Material2 = p_Camadas(ii).Material2 Then
                                If p_Camadas(i).S1 = p_Camadas(ii).S1 Then
                                    If p_Camadas(i).S2 = p_Camadas(ii).S2 Then
                                        If p_Camadas(i).Densidade1 = p_Camadas(ii).Densidade1 Then
                                            If p_Camadas(i).Densidade2 = p_Camadas(ii).Densidade2 Then
                                                If p_Camadas(i).condTermica1 = p_Camadas(ii).condTermica1 Then
                                                    If p_Camadas(i).condTermica2 = p_Camadas(ii).condTermica2 Then
                                                        If p_Camadas(i).calorEspec1 = p_Camadas(ii).calorEspec1 Then
                                                            If p_Camadas(i).calorEspec2 = p_Camadas(ii).calorEspec2 Then
                                                                c_igual = True
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    If c_igual Then
                        p_Camadas(ii).NumMaterial = indice
                        ind(ii) = True
                    End If
                Next
            End If
        Next
        ' A zero NumMaterial leaves the label text as it was.
        If p_Camadas(1).NumMaterial <> 0 Then pCompartimento.Label18.Text = Str(p_Camadas(1).NumMaterial).Trim
        If p_Camadas(2).NumMaterial <> 0 Then pCompartimento.Label20.Text = Str(p_Camadas(2).NumMaterial).Trim
        If p_Camadas(3).NumMaterial <> 0 Then pCompartimento.Label22.Text = Str(p_Camadas(3).NumMaterial).Trim
        If p_Camadas(4).NumMaterial <> 0 Then pCompartimento.Label24.Text = Str(p_Camadas(4).NumMaterial).Trim
        If p_Camadas(5).NumMaterial <> 0 Then pCompartimento.Label26.Text = Str(p_Camadas(5).NumMaterial).Trim
        If p_Camadas(6).NumMaterial <> 0 Then pCompartimento.Label28.Text = Str(p_Camadas(6).NumMaterial).Trim
    End Sub

    ''' <summary>
    ''' b of a two-layer surface. If the exposed layer has the lower b (b1 ≤ b2), it alone counts.
    ''' Otherwise b3 = √(3600·p_tmax·λ/(c·ρ)) is the depth heat reaches in the fire duration, and
    ''' the two b are weighted by how much of b3 the first layer fills. Example: s1 = b3/2 gives (b1
    ''' + b2)/2.
    ''' </summary>
    Function factor_b(ByVal b1 As Double, ByVal b2 As Double, ByVal s1 As Double, ByVal s2 As Double, ByVal lambda As Double, ByVal c As Double, ByVal ro As Double) As Double
        Dim b3 As Double
        If b1 <= b2 Then
            factor_b = b1
        Else
            ' p_tmax must already be set; p_Aquecimento assigns it before calling
            ' p_bCompartimento.
            b3 = Math.Sqrt(3600 * p_tmax * lambda / (c * ro))
            If s1 >= b3 Then
                factor_b = b1
            Else
                factor_b = ((s1 / b3 * b1) + (1 - (s1 / b3)) * b2)
            End If
        End If
    End Function

    ''' <summary>
    ''' Temperature of an unprotected steel member under the parametric curve, stored per step in
    ''' x_tempo (minutes), y_curva (gas) and y_aço (steel). Depending on the mode, either
    ''' temperatura_critica or tempo_critico is reset to 0. The loop then fills it from the first
    ''' step that reaches the given time or exceeds the given temperature.
    ''' </summary>
    Sub p_desprotegido()
        Dim dhi, ksh, raio, esp_isolante, tfo, tfi2, dltf, esp_fantasma, dtf, tfaux, fs, dlx, dltx, cqfdi, xf As Double
        Dim tr, dlt, dlti, tempo_parcial As Double
        ' k is this routine's own factor, not the shared lateral-torsional buckling k of _Geral.
        Dim gama, k As Double
        Dim tlim As Double
        Dim dtg, tg, tf_novo, tfi As Double
        Dim tmax, xmax, t As Double
        Dim i, iii, iimax As Short
        Dim varik As String
        ' A zero value means "not found yet" for the checks inside the loop, so these resets must
        ' come before stepping.
        notTmax = False
        TmaxAço = 0
        TmaxComp = 0
        tempoMaxAço = 0
        tempoMaxComp = 0
        If opção7 Or calctemp Then temperatura_critica = 0
        If opção8 Or calctempo Then tempo_critico = 0
        iimax = 0
        supexp = calc_supexp()
        ' The section factor is taken from user text only with combo entry 13 and defMassividade;
        ' otherwise it is exposed surface over A/10000, and values below 10 are raised to 10.
        If Form10.Combo1.SelectedIndex = 13 And defMassividade Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If
        If massividade < 10 Then massividade = 10



        ksh = calc_ksh(1)

        ' ksh_mass is the product used in the steel increment, so it is recomputed whenever the
        ' section factor is replaced.
        ksh_mass = ksh * massividade
        If opção3 Then 'com perfis
            varik = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                varik = "Other"
            End If
            ' And binds tighter than Or, so "Other" is excluded only with RadioButton2 or
            ' RadioButton3 checked, while CHS, SHS and RHS are excluded outright.
            If Not (perfil = "CHS" _
            Or perfil = "SHS" _
            Or perfil = "RHS" _
            Or perfil = varik And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked)) Then
                If cExposiçãoIH.RadioButton1.Checked Then  ' exposição total
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        ' A fully exposed open section uses 2/thickness in metres as its section
                        ' factor; for example, tw = 10 mm gives 200.
                        massividade = 2 / (tw / 1000)
                    Else
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                    ksh_mass = ksh * massividade
                End If
            End If
        End If

        If opção7 Or calctemp Then 'Procura da temperatura critica
            ' tmax is in minutes: at least 120, extended to tempo_critico (stored in seconds,
            ' hence /60) when that is longer.
            If tempo_critico / 60 < 120 Then tmax = 120 Else tmax = tempo_critico / 60
        End If

        If opção8 Or calctempo Then 'Cálculo do tempo critico
            tmax = 120
        End If

        hr12 = 0.05
        tempo_parcial = 0.0
        dlt = 0.0
        tlim = p_tlim * 60
        ' Heating duration in hours, the same expression as p_tmax in p_Aquecimento.
        dhi = 0.0002 * p_qtd / p_O

        ' After this division tlim equals p_tlim again, so xmax compares two durations in hours
        ' and tr is the end of heating in minutes. Example: q = 600 and O = 0.04 give 3 h against
        ' p_tlim = 0.333, so tr = 180 min.
        tlim /= 60
        xmax = Math.Max(dhi, tlim)

        tr = xmax * 60

        dlti = 0.0
        tg = 20
        tfi = 20
        t = hr12
        tf_novo = tfi

        pbResultados.ProgressBar1.Minimum = 0
        pbResultados.ProgressBar1.Maximum = CInt(tmax)
        pbResultados.ProgressBar1.Value = 0
        pbResultados.Show()
        pbResultados.BringToFront()

        ' ReDim Preserve to index 0 drops the points of an earlier run and keeps slot 0 for the 20
        ' °C start.
        ReDim Preserve x_tempo(0)
        ReDim Preserve y_aço(0)
        ReDim Preserve y_curva(0)
        x_tempo(0) = dlti
        y_aço(0) = tfi ' calcula logo a primeira temperatura
        y_curva(0) = tg ' calcula logo a primeira temperatura


        i = 0
' One pass per time step of hr12 minutes; the loop ends when dlti reaches tmax.
aqui:
        iii = 0
        dlti = dlti + hr12 ' "t" final do intervalo
        ' The first step to pass tr is cut back to end exactly at tr, so the peak gas temperature
        ' is sampled there and kept in dtg. tempo_parcial stops this from happening twice, and the
        ' next step resumes from tr with the full step.
        If (dlti > tr) And (tempo_parcial = 0.0) Then
            dlti = tr
            tempo_parcial = 1 'agora temos o Tf e Tg intermedios
        End If
        ' The last step is cut to end at tmax, and the shorter hr12 then also scales the steel
        ' increment.
        If dlti > tmax Then
            dlt = dlti - tmax
            hr12 = hr12 - dlt
            dlti = tmax
        End If

        ' When the duration comes from p_tlim, Γ is rebuilt from 0.0001·p_qtd/tlim. The divisor
        ' equals (0.04/1160)², as used for p_gama, so 0.04 over b = 1160 gives 1.
        If xmax = tlim Then
            esp_isolante = 0.0001 * p_qtd / tlim
            raio = (esp_isolante / p_b) ^ 2 / 0.0000000011890606420927469

            gama = dlti * raio / 60
            ' The k correction applies only when all three conditions hold; for example, O = 0.1,
            ' q = 50 and b = 800 give k = 1 − 0.06·25·360/3480 ≈ 0.845.
            If p_O > 0.04 And p_qtd < 75 And p_b < 1160 Then
                k = 1 + (p_O - 0.04) * (p_qtd - 75) * (1160 - p_b) / 3480 'limites do pdf
                gama = gama * k
            End If
        Else
            gama = dlti * p_gama / 60
        End If

        ' Heating branch, with gama being t* in hours. Example: Γ = 1 at 60 min gives t* = 1 and
        ' about 944 °C.
        If dlti <= tr Then tg = 20 + 1325 * (1 - 0.324 * Math.Exp(-0.2 * gama) - 0.204 * Math.Exp(-1.7 * gama) - 0.472 * Math.Exp(-19 * gama))
        ' Exact equality is reached because the step was clipped to tr.
        If dlti = tr Then
            tempo_parcial = 1
            dtg = tg
        End If
        ' Cooling falls linearly in t* from the peak dtg; cqfdi is t*max, and xf is 1 when xmax
        ' came from the fire load, otherwise tlim·Γ/t*max. The rate is 625 up to t*max = 0.5, then
        ' 250·(3 − t*max) below 2 (500 at 1), then 250 from 2 on.
        If dlti > tr Then
            gama = dlti * p_gama / 60
            cqfdi = 0.0002 * p_qtd / p_O * p_gama
            If xmax > tlim Then
                xf = 1
            ElseIf xmax = tlim Then
                xf = tlim * p_gama / cqfdi
            End If
            Select Case cqfdi
                Case Is <= 0.5
                    tg = dtg - 625 * (gama - cqfdi * xf)
                Case Is < 2
                    tg = dtg - 250 * (3 - cqfdi) * (gama - cqfdi * xf)
                Case Is >= 2
                    tg = dtg - 250 * (gama - cqfdi * xf)
            End Select
        End If
        ' The cooling line would otherwise keep falling, so the gas is held at the 20 °C starting
        ' value.
        If tg < 20 Then tg = 20
' Fixed-point loop for the step. The flux from gas to steel (a convective term plus a radiative
' term on kelvin temperatures) and the specific heat are evaluated at the current end-of-step
' estimate tf_novo, and the increment is always added to tfi, the start-of-step value. It repeats
' until two successive increments differ by at most 0.01 °C.
Initiation:
        iii += 1
        tfo = tg + 273         't final obtida
        tfi2 = tf_novo + 273         't final inicial
        dltf = 35 * (tg - tf_novo) + 3.969 * 0.00000001 * (tfo ^ 4 - tfi2 ^ 4)
        esp_fantasma = calorespecif(tf_novo)
        ' hr12·60 converts the step from minutes to seconds.
        dtf = ksh_mass / (esp_fantasma * 7850) * dltf * hr12 * 60
        tf_novo = tfi + dtf
        If iii = 1 Then
            tfaux = dtf
        Else
            fs = 0.01
            dlx = Math.Abs(tfaux - dtf)
            If dlx > fs Then
                tfaux = dtf
                GoTo Initiation
            End If
        End If
        ' The arrays grow by one per step, and i is their last index.
        tfi = tf_novo
        i = i + 1

        ReDim Preserve x_tempo(i)
        ReDim Preserve y_aço(i)
        ReDim Preserve y_curva(i)
        x_tempo(i) = dlti
        y_aço(i) = tfi
        y_curva(i) = tg
        pbResultados.ProgressBar1.Value = CInt(dlti)
        ' The critical temperature is the steel temperature at the first step reaching
        ' tempo_critico (converted from seconds); this applies only when temperatura_critica was
        ' reset to 0.
        If temperatura_critica = 0 And x_tempo(i) >= tempo_critico / 60 Then
            temperatura_critica = y_aço(i)
            If opção7_1 Then temp_compartimento = y_curva(i)
        End If
        ' tempo_critico is stored in seconds; for example, a first exceedance at dlti = 23.5 min
        ' stores 1410 s.
        If tempo_critico = 0 And y_aço(i) > temperatura_critica Then
            tempo_critico = dlti * 60
        End If
        ' With opção8_1, the gas temperature instead of the steel is compared with
        ' temperatura_critica.
        If opção8_1 Then
            If tempo_critico = 0 And y_curva(i) > temperatura_critica Then
                tempo_critico = dlti * 60
            End If
        End If
        ' The first fall of the gas curve marks its peak at the previous point; the TmaxComp = 0
        ' test keeps only the first one.
        If y_curva(i) - y_curva(i - 1) < 0 And TmaxComp = 0 Then
            TmaxComp = y_curva(i - 1)
            tempoMaxComp = x_tempo(i - 1)
        End If
        ' The steel peak is found the same way but skipped with opção8_1; notTmax records that, in
        ' time mode, the steel peaked before reaching the critical temperature.
        If Not opção8_1 Then
            If y_aço(i) - y_aço(i - 1) < 0 And TmaxAço = 0 Then
                TmaxAço = y_aço(i - 1)
                tempoMaxAço = x_tempo(i - 1)
                If calctempo Then
                    If tempo_critico = 0 Then
                        notTmax = True
                    End If
                End If
            End If
        End If
        ' Stops once dlti is within 0.001 min of tmax, which the clipping of the last step
        ' ensures.
        dltx = Math.Abs(dlti - tmax)
        If dltx > 0.001 Then
            GoTo aqui
        Else
            For iimax = 0 To i
                ReDim Preserve y_temp(iimax)
                y_temp(iimax) = temperatura_critica
            Next
            ' If no fall was seen during the run, the peaks are the last values.
            If TmaxComp = 0 Then
                TmaxComp = y_curva(i)
                tempoMaxComp = x_tempo(i)
            End If
            If TmaxAço = 0 Then
                TmaxAço = y_aço(i)
                tempoMaxAço = x_tempo(i)
                If calctempo Then
                    If tempo_critico = 0 Then
                        notTmax = True
                    End If
                End If
            End If
            ' If the critical temperature is still not found, the final steel temperature is used.
            If temperatura_critica = 0 Then
                temperatura_critica = y_aço(i)
                If opção7_1 Then temp_compartimento = y_curva(i)
            End If
        End If
        pbResultados.Close()

    End Sub

    ''' <summary>
    ''' Same stepping and result handling as p_desprotegido, but for a member with insulation of
    ''' thickness esp_prot, using an increment that accounts for the heat stored in the insulation.
    ''' With espCalcular it first searches, in 1 mm steps, for the thinnest insulation for which the
    ''' steel exceeds temperatura_critica only after espTempoResist seconds, or not within 120 min.
    ''' It then runs the stored calculation with that thickness.
    ''' </summary>
    Sub p_protegido()

        Dim tfi2, esp_fantasma, massividade_bruta, kprot, cprot, roprot, raio, esp_isolante, hr11 As Double
        Dim tr, dlt, dlti, delta_temp, tempo_parcial As Double
        Dim gama, cqfdi, xf, deltag_corrigido, ha, dp1, dp2, dltx, dlx, k As Double
        Dim tlim As Double
        Dim dtg, tg, tgi, tfi As Double
        Dim tmax, xmax As Double
        Dim i As Short
        Dim iimax As Integer
        Dim contador1, contador3 As Long
        Dim varik As String

        notTmax = False
        TmaxAço = 0
        TmaxComp = 0
        tempoMaxComp = 0
        tempoMaxAço = 0


        If opção7 Or calctemp Then temperatura_critica = 0
        If opção8 Or calctempo Then tempo_critico = 0

        iimax = 0

        ' A required resistance of 4 h, in seconds (14 400), compared with tempo_critico during
        ' the search.
        If espCalcular_allFire Then espTempoResist = 4 * 60 * 60
        If espCalcular Then esp_prot = 0

        supexp = calc_supexp()
        If Form10.Combo1.SelectedIndex = 13 And defMassividade Then
            massividade = Val(Form10.Text2.Text)
        Else
            massividade = supexp / (A / 10000)
        End If

        If massividade < 10 Then massividade = 10

        If opção3 Then 'com perfis
            varik = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then
                varik = "Other"
            End If
            If Not (perfil = "CHS" _
            Or perfil = "SHS" _
            Or perfil = "RHS" _
            Or perfil = varik And (DefPerfil.RadioButton3.Checked Or DefPerfil.RadioButton2.Checked)) Then
                ' Unlike p_desprotegido, the 2/thickness section factor here also requires Option5
                ' to be unchecked.
                If Not cExposiçãoIH.Option5.Checked And cExposiçãoIH.RadioButton1.Checked Then  ' exposição total
                    If calc_EsforçoTransverso.RadioButton1.Checked Then
                        massividade = 2 / (tw / 1000)
                    Else
                        massividade = 2 / (tf / 1000)
                    End If
                    If massividade < 10 Then massividade = 10
                End If
            End If
        End If

        ' Protection properties at 100 °C: ax is the first column of revTemp row 0 above 100, and
        ' rows 1–4 are interpolated linearly between columns ax − 1 and ax. Example: columns at 20
        ' and 200 °C with densities 100 and 80 give 80 + 20·100/180 ≈ 91.1.
        If revInterpol Then
            Dim ax As Short
            For ax = 0 To revTemp.GetLength(1) - 1
                If revTemp(0, ax) > 100 Then Exit For
            Next
            If ax <> 0 Then
                ' If no column exceeds 100, the For loop leaves ax one past the last column, so
                ' the read throws and the Catch sets mensagem and exits.
                Try
                    densprot = revTemp(1, ax) - ((revTemp(1, ax) - revTemp(1, ax - 1)) * (revTemp(0, ax) - 100) / (revTemp(0, ax) - revTemp(0, ax - 1)))
                    condtprot = revTemp(2, ax) - ((revTemp(2, ax) - revTemp(2, ax - 1)) * (revTemp(0, ax) - 100) / (revTemp(0, ax) - revTemp(0, ax - 1)))
                    caloreprot = revTemp(3, ax) - ((revTemp(3, ax) - revTemp(3, ax - 1)) * (revTemp(0, ax) - 100) / (revTemp(0, ax) - revTemp(0, ax - 1)))
                    teorHumidade = revTemp(4, ax) - ((revTemp(4, ax) - revTemp(4, ax - 1)) * (revTemp(0, ax) - 100) / (revTemp(0, ax) - revTemp(0, ax - 1)))
                Catch ex As Exception
                    If My.Settings.UserLanguagePreference = "en" _
                          Then mensagem = "The thermal properties of the protection material are not defined for " + FormatarNum(0, 1) + "ºC! Cannot continue."
                    If My.Settings.UserLanguagePreference = "pt" _
                    Then mensagem = "As propriedades do térmicas do material de protecção não estão definidas para a temperatura " + FormatarNum(0, 1) + "ºC! Não é possível continuar."
                    Exit Sub
                End Try
            Else
                ' If the first column already exceeds 100, its values are used without
                ' interpolation.
                densprot = revTemp(1, 0)
                condtprot = revTemp(2, 0)
                caloreprot = revTemp(3, 0)
                teorHumidade = revTemp(4, 0)
            End If
        End If

        ' massividade_bruta keeps this section factor; the increments read it, not massividade.
        massividade_bruta = massividade
        kprot = condtprot
        cprot = caloreprot
        roprot = densprot
        esp_isolante = esp_prot
        hr11 = 0.05
        tempo_parcial = 0.0
        dlt = 0.0
        tlim = p_tlim
        ' raio here is the heating duration in hours, as dhi is in p_desprotegido; tlim needs no
        ' conversion here.
        raio = 0.0002 * p_qtd / p_O
        xmax = Math.Max(raio, tlim)
        tr = xmax * 60
        dlti = 0.0
        tgi = 20
        tfi = 20
        tfi2 = tfi

        contador1 = 0
        contador3 = 0
        ' Convergence tolerance, in °C, for the inner iteration.
        delta_temp = 0.01
        If espCalcular Then
            ' The unprotected run comes first: if its steel peak stays below temperatura_critica,
            ' no insulation is needed and esp_prot stays 0. That run replaces the result arrays
            ' and peak values, which is why they are reset next.
            p_desprotegido()
            If TmaxAço < temperatura_critica Then Exit Sub
            If opção8 Or calctempo Then tempo_critico = 0
            TmaxAço = 0
            TmaxComp = 0
            tempoMaxAço = 0
            tempoMaxComp = 0
            tmax = 2 * 60
            esp_isolante = 0
            ' The value −1 remains if the search gives up above 100 mm.
            esp_prot = -1
            ' Restores massividade, which p_desprotegido overwrote.
            supexp = calc_supexp()
            If Form10.Combo1.SelectedIndex = 13 And defMassividade Then
                massividade = Val(Form10.Text2.Text)
            Else
                massividade = supexp / (A / 10000)
            End If
            If massividade < 10 Then massividade = 10
aqui:
            ' Each pass tries 1 mm more, so the first pass tests 1 mm.
            esp_isolante = esp_isolante + 0.001
            If esp_isolante > 0.1 Then
                'erro protecção demasiado grande
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "The thickness is greater than 100 mm!"
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A espessura é maior que 100 mm!"
                pbResultados.Close()
                Exit Sub
            End If
            ' Each pass starts afresh: the step and the steel temperature of the previous pass
            ' are not carried over.
            hr11 = 0.05
            tempo_parcial = 0.0
            dlti = 0.0
            tgi = 20
            tfi = 20
            tfi2 = tfi
            contador1 = 0

            ' Same stepping as the stored run below, without storing points.
            Do
                contador3 = 0
                contador1 = contador1 + 1

                dlti = dlti + hr11 ' "t" final do intervalo
                If (dlti > tr) And (tempo_parcial = 0.0) Then
                    dlti = tr
                    tempo_parcial = 1 'agora temos o Tf e Tg intermedios
                End If
                If dlti > tmax Then
                    dlt = dlti - tmax
                    hr11 = hr11 - dlt
                    dlti = tmax
                End If
                If xmax = tlim Then
                    esp_fantasma = 0.0001 * p_qtd / tlim
                    raio = (esp_fantasma / p_b) ^ 2 / 0.0000000011890606420927469
                    gama = dlti * raio / 60
                    If p_O > 0.04 And p_qtd < 75 And p_b < 1160 Then
                        k = 1 + (p_O - 0.04) * (p_qtd - 75) * (1160 - p_b) / 3480 'limites do pdf
                        gama = gama * k
                    End If
                Else
                    gama = dlti * p_gama / 60
                End If

                If dlti <= tr Then tg = 20 + 1325 * (1 - 0.324 * Math.Exp(-0.2 * gama) - 0.204 * Math.Exp(-1.7 * gama) - 0.472 * Math.Exp(-19 * gama))
                If dlti = tr Then
                    tempo_parcial = 1
                    dtg = tg
                End If
                If dlti > tr Then
                    gama = dlti * p_gama / 60
                    cqfdi = 0.0002 * p_qtd / p_O * p_gama
                    If xmax > tlim Then
                        xf = 1
                    ElseIf xmax = tlim Then
                        xf = tlim * p_gama / cqfdi
                    End If
                    Select Case cqfdi
                        Case Is <= 0.5
                            tg = dtg - 625 * (gama - cqfdi * xf)
                        Case Is < 2
                            tg = dtg - 250 * (3 - cqfdi) * (gama - cqfdi * xf)
                        Case Is >= 2
                            tg = dtg - 250 * (gama - cqfdi * xf)
                    End Select
                End If
                If tg < 20 Then tg = 20
Initiate:
                contador3 = contador3 + 1
                If revInterpol Then
                    calc_revestimento((tfi + tg) / 2)
                    kprot = condtprot
                    cprot = caloreprot
                    roprot = densprot
                End If
                ' esp_fantasma now holds the steel specific heat at the current estimate tfi2.
                esp_fantasma = calorespecif(tfi2)
                deltag_corrigido = tg - tgi
                ' ha weighs the heat capacity of the insulation against that of the steel; for
                ' example, c = 1000, d = 0.02 m, ρ = 300, a section factor of 200 and steel c =
                ' 600 give about 0.255.
                ha = (cprot * esp_isolante * roprot * massividade_bruta) / esp_fantasma / 7850
                ' Conduction through the insulation, damped by 1/(1 + ha/3), minus (e^(ha/10) − 1)
                ' times the gas rise over the step.
                dp1 = ((kprot * massividade_bruta) / (esp_isolante * esp_fantasma * 7850)) * 1 / (1 + (ha / 3)) * (tg - tfi2) * hr11 * 60 - (Math.Exp(ha / 10) - 1) * deltag_corrigido
                ' While the gas still heats, a negative increment is clamped to 0, so the steel
                ' does not cool in that step.
                If dp1 < 0 And deltag_corrigido > 0 Then dp1 = 0

                tfi2 = tfi + dp1
                If contador3 = 1 Then
                    dp2 = dp1
                Else
                    dltx = Math.Abs(dp2 - dp1)
                    If dltx > delta_temp Then
                        dp2 = dp1
                        GoTo Initiate
                    End If
                End If

                tfi = tfi2
                tgi = tg

                ' At the first exceedance, a time beyond espTempoResist means the thickness is
                ' enough; otherwise the pass restarts with a thicker layer. Example: with
                ' espTempoResist = 3600, an exceedance at 55 min (3300 s) moves on to the next
                ' thickness.
                If tempo_critico = 0 And tfi > temperatura_critica Then
                    tempo_critico = dlti * 60
                    If tempo_critico > espTempoResist Then Exit Do
                    tempo_critico = 0
                    GoTo aqui
                Else
                    ' Reaching tmax without exceeding the critical temperature also accepts the
                    ' thickness.
                    dlx = Math.Abs(dlti - tmax)
                    If dlx <= 0.001 Then Exit Do
                End If
            Loop
            ' esp_isolante keeps this thickness for the stored run below.
            esp_prot = esp_isolante
        End If

        If opção7 Or calctemp Then 'Procura da temperatura critica
            If tempo_critico / 60 < 120 Then tmax = 120 Else tmax = tempo_critico / 60
        End If

        If opção8 Or calctempo Then 'Cálculo do tempo critico
            tmax = 120
        End If

        pbResultados.ProgressBar1.Minimum = 0
        pbResultados.ProgressBar1.Maximum = CInt(tmax)
        pbResultados.ProgressBar1.Value = 0

        pbResultados.Show()
        pbResultados.BringToFront()


        hr11 = 0.05
        tempo_parcial = 0.0
        dlti = 0.0
        tgi = 20
        tfi = 20
        tfi2 = tfi

        ReDim Preserve x_tempo(0)
        ReDim Preserve y_aço(0)
        ReDim Preserve y_curva(0)
        x_tempo(0) = dlti
        y_aço(0) = tfi ' calcula logo a primeira temperatura
        y_curva(0) = tgi ' calcula logo a primeira temperatura

        i = -1
        ' contador1 counts the stored points and is the last array index.
        contador1 = 0
AAAA:
        contador3 = 0
        dlti = dlti + hr11 ' "t" final do intervalo
        If (dlti > tr) And (tempo_parcial = 0.0) Then
            dlti = tr
            tempo_parcial = 1 'agora temos o Tf e Tg intermedios
        End If
        If dlti > tmax Then
            dlt = dlti - tmax
            hr11 = hr11 - dlt
            dlti = tmax
        End If
        If xmax = tlim Then
            esp_fantasma = 0.0001 * p_qtd / tlim
            raio = (esp_fantasma / p_b) ^ 2 / 0.0000000011890606420927469
            gama = dlti * raio / 60
            If p_O > 0.04 And p_qtd < 75 And p_b < 1160 Then
                k = 1 + (p_O - 0.04) * (p_qtd - 75) * (1160 - p_b) / 3480 'limites do pdf
                gama = gama * k
            End If
        Else
            gama = dlti * p_gama / 60
        End If

        If dlti <= tr Then tg = 20 + 1325 * (1 - 0.324 * Math.Exp(-0.2 * gama) - 0.204 * Math.Exp(-1.7 * gama) - 0.472 * Math.Exp(-19 * gama))
        If dlti = tr Then
            tempo_parcial = 1
            dtg = tg
        End If
        If dlti > tr Then
            gama = dlti * p_gama / 60
            cqfdi = 0.0002 * p_qtd / p_O * p_gama
            If xmax > tlim Then
                xf = 1
            ElseIf xmax = tlim Then
                xf = tlim * p_gama / cqfdi
            End If
            Select Case cqfdi
                Case Is <= 0.5
                    tg = dtg - 625 * (gama - cqfdi * xf)
                Case Is < 2
                    tg = dtg - 250 * (3 - cqfdi) * (gama - cqfdi * xf)
                Case Is >= 2
                    tg = dtg - 250 * (gama - cqfdi * xf)
            End Select
        End If
        If tg < 20 Then tg = 20
Iniciar:
        contador3 = contador3 + 1
        If revInterpol Then
            ' The properties follow the mean of steel and gas temperature, read back from the
            ' shared fields after the call, and are re-evaluated on each iteration.
            calc_revestimento((tfi + tg) / 2)
            kprot = condtprot
            cprot = caloreprot
            roprot = densprot
        End If
        esp_fantasma = calorespecif(tfi2)
        deltag_corrigido = tg - tgi
        ha = (cprot * esp_isolante * roprot * massividade_bruta) / esp_fantasma / 7850
        dp1 = ((kprot * massividade_bruta) / (esp_isolante * esp_fantasma * 7850)) * 1 / (1 + (ha / 3)) * (tg - tfi2) * hr11 * 60 - (Math.Exp(ha / 10) - 1) * deltag_corrigido
        If dp1 < 0 And deltag_corrigido > 0 Then dp1 = 0

        tfi2 = tfi + dp1
        If contador3 = 1 Then
            dp2 = dp1
        Else
            dltx = Math.Abs(dp2 - dp1)
            If dltx > delta_temp Then
                dp2 = dp1
                GoTo Iniciar
            End If
        End If

        tfi = tfi2
        tgi = tg

        contador1 = contador1 + 1
        ReDim Preserve x_tempo(contador1)
        ReDim Preserve y_aço(contador1)
        ReDim Preserve y_curva(contador1)
        x_tempo(contador1) = dlti
        y_aço(contador1) = tfi
        y_curva(contador1) = tgi
        pbResultados.ProgressBar1.Value = CInt(dlti)
        If temperatura_critica = 0 And x_tempo(contador1) >= tempo_critico / 60 Then
            temperatura_critica = y_aço(contador1)
            If opção7_1 Then temp_compartimento = y_curva(contador1)
        End If
        ' Here only the steel temperature sets tempo_critico, and the steel peak is tracked
        ' whatever the value of opção8_1.
        If tempo_critico = 0 And y_aço(contador1) > temperatura_critica Then tempo_critico = dlti * 60
        If y_curva(contador1) - y_curva(contador1 - 1) < 0 And TmaxComp = 0 Then
            TmaxComp = y_curva(contador1 - 1)
            tempoMaxComp = x_tempo(contador1 - 1)
        End If
        If y_aço(contador1) - y_aço(contador1 - 1) < 0 And TmaxAço = 0 Then
            TmaxAço = y_aço(contador1 - 1)
            tempoMaxAço = x_tempo(contador1 - 1)
            If calctempo Then
                If tempo_critico = 0 Then
                    notTmax = True
                End If
            End If
        End If

        dltx = Math.Abs(dlti - tmax)
        If dltx > 0.001 Then
            GoTo AAAA
        Else
            For iimax = 0 To contador1
                ReDim Preserve y_temp(iimax)
                y_temp(iimax) = temperatura_critica
            Next
            ' If no fall was seen, the peaks are the final values, as in p_desprotegido.
            If TmaxComp = 0 Then
                TmaxComp = y_curva(contador1)
                tempoMaxComp = x_tempo(contador1)
            End If
            If TmaxAço = 0 Then
                TmaxAço = y_aço(contador1)
                tempoMaxAço = x_tempo(contador1)
                If calctempo Then
                    If tempo_critico = 0 Then
                        notTmax = True
                    End If
                End If
            End If
            If temperatura_critica = 0 Then
                temperatura_critica = y_aço(contador1)
                If opção7_1 Then temp_compartimento = y_curva(contador1)
            End If
        End If
        pbResultados.Close()


    End Sub

    ''' <summary>
    ''' Thermal absorptivity b of the enclosure (EN 1991-1-2 A.2): the b of each surface (two
    ''' layers through factor_b, which reads p_tmax) weighted by its area less its openings, over
    ''' A_t - A_v. Walls 1 and 3 span the width and walls 2 and 4 the depth, as in the opening
    ''' checks of pCompartimento.
    ''' </summary>
    Function p_bCompartimento() As Double
        Dim soma, area, b1, b2 As Double
        For j As Integer = 1 To 6
            With p_Camadas(j)
                b1 = Math.Sqrt(.Densidade1 * .condTermica1 * .calorEspec1)
                ' One layer only: b2 = b1 makes factor_b give b1.
                b2 = b1
                If .Material2 <> "" Then b2 = Math.Sqrt(.Densidade2 * .condTermica2 * .calorEspec2)
                Select Case j
                    ' Horizontal surfaces, length by width, with no openings subtracted.
                    Case 1, 2
                        area = p_comprimento * p_largura
                    Case 3, 5
                        ' j − 2 maps surfaces 3 to 6 onto openings 1 to 4.
                        area = p_largura * p_altura - p_Aberturas(j - 2).areav
                    Case Else
                        area = p_comprimento * p_altura - p_Aberturas(j - 2).areav
                End Select
                ' factor_b receives λ, c and ρ of the first layer for the penetration depth.
                soma += factor_b(b1, b2, .S1, .S2, .condTermica1, .calorEspec1, .Densidade1) * area
            End With
        Next
        Return soma / (p_areat - p_areav)
    End Function

    ''' <summary>
    ''' Before a run: when the data changed since it was last saved or opened, asks whether to save
    ''' it. Yes saves through gravar (a cancelled save stops the run); No clears the change flag.
    ''' </summary>
    Function p_PerguntaGravar(ByRef alterado As Boolean, ByVal gravar As Func(Of Boolean)) As Boolean
        If Not alterado Then Return True
        Dialog4.Label1.Text = ptEn("Deseja gravar os dados térmicos?", "Do you wish to save thermal data?")
        Dialog4.Text = titulo
        If Dialog4.ShowDialog() = DialogResult.Yes Then Return gravar()
        ' Any result other than Yes, including closing the dialog, drops the change flag and lets
        ' the run go on.
        alterado = False
        Return True
    End Function

    ''' <summary>
    ''' Next of pIncêndio and pUtilizador (p_qtd, p_O, p_tlim set, and p_b for user parameters):
    ''' t_max in hours and Γ of the parametric curve (EN 1991-1-2 A.2), the heating of the
    ''' unprotected or protected member, then the results (resParametrica) in place of the input form.
    ''' </summary>
    Sub p_Aquecimento(ByVal janela As Form)
        ' Must come before p_bCompartimento, whose factor_b reads p_tmax.
        p_tmax = Math.Max(0.0002 * p_qtd / p_O, p_tlim)
        If Not utilizador Then p_b = p_bCompartimento()
        ' Γ = 1 for O = 0.04 and b = 1160; O = 0.08 with the same b gives 4.
        p_gama = (p_O / p_b) ^ 2 / (0.04 / 1160) ^ 2
        ' Cleared so that only a failure from this run stops it.
        mensagem = ""
        If protecção Then p_protegido() Else p_desprotegido()
        If mensagem <> "" Then
            ' The failing routine may have left the progress window open.
            pbResultados.Close()
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If
        janela.Hide()
        Curvas.CalcMechanicResponse(enumMechanicResponseType.Parametric)
    End Sub

End Module
