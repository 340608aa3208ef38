''' <summary>
''' Finds, for a steel member under fire, either the temperature at which the load qfi first exceeds
''' the load resistance (calc_tempVC) or the load resistance at temperatura_critica (calc_cargaVC).
''' Both functions read the section, material and load values from shared variables, write Av
''' through areaDeCorte, and pick a resistance formula with opção4b1. When shear passes half the
''' fire shear resistance, both reduce the fire moment resistance MRfiT for shear. They report
''' through the shared mensagem string and the ResultadosMec.hahaha label. Every message path jumps
''' to the avança label without assigning a result, so the caller gets 0 and must check mensagem.
''' </summary>
Module _FlexãoVC

    ''' <summary>
    ''' Steps ep upward from 20 and returns the first ep at which qfi exceeds the resistance
    ''' computed for that ep. Returns 1200 if no such ep is found up to 1195, and 0 if a message
    ''' path exits first.
    ''' </summary>
    Public Function calc_tempVC(ByVal L As Double) As Double
        Dim atfC, AfC, V_ply_Rd_Theta, V_ply_Rd, My_Ed, My_T_Ed, MRdTheta, ky_Theta, MplRdFi, MplRd, MRd, MRfiT, distMx, x, rhoFi, rho As Double
        ' ep is a Single, and 20 is exactly representable, so the "ep = 20" tests below match only
        ' on the first pass because ep only grows; the range from 20 to 1195 in 0.05 steps is
        ' about 23,500 passes.
        Dim ep As Single = 20

        Do
            ' The factor from kfy scales fy20 in every fire resistance below, so all of them are
            ' recomputed on each pass.
            ky_Theta = kfy(ep)

            If opção4b1 = True Then
                ' Writes the shared Av from the form's selected combo index; it is reread on every
                ' pass.
                Av = areaDeCorte(calc_FlexãoVC.Combo1.SelectedIndex)

                ' The fire shear resistance uses ky_Theta and gamaMfi, the ambient one uses factor
                ' 1 and gamaM0; the ambient one serves only as the threshold for rho.
                V_ply_Rd_Theta = Av * ky_Theta * fy20 * 0.001 / (Math.Sqrt(3) * gamaMfi)
                V_ply_Rd = Av * 1.0 * fy20 * 0.001 / (Math.Sqrt(3) * gamaM0)

                ' MRfiT is the smaller of the fire value (divided by k1*k2) and the ambient value;
                ' MRd below is the same without k2, so both are capped at the ambient plastic
                ' moment.
                MplRdFi = Wply * 0.001 * ky_Theta * fy20 / (k1 * k2 * gamaMfi)
                MplRd = Wply * 0.001 * 1.0 * fy20 / (gamaM0)
                MRfiT = Math.Min(MplRdFi, MplRd)

                MplRdFi = Wply * 0.001 * ky_Theta * fy20 / (k1 * gamaMfi)
                MplRd = Wply * 0.001 * 1.0 * fy20 / (gamaM0)
                MRd = Math.Min(MplRdFi, MplRd)

                ' Despite its name My_Ed holds a shear force here, qfi*L/2 plus MRfiT/L, which is
                ' why it is compared with shear resistances.
                My_Ed = qfi * L / 2 + MRfiT / L

                ' Only on the first pass: if shear already exceeds the fire shear resistance at
                ' the start temperature, set the message and exit with 0.
                If ep = 20 And My_Ed > V_ply_Rd_Theta Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo do esforço transverso actuante em situação de incêndio é maior"
                        mensagem = mensagem & vbCr & "que o valor de cálculo do esforço transverso resistente no instante t=0 (=" & FormatarNum(V_ply_Rd_Theta, 3) & " kN)  de acordo com a EN1993-1-2!!"
                        mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design shear is higher than the design shear resistance for time t=0 (=" & FormatarNum(V_ply_Rd_Theta, 3) & " kN) according to EN1993-1-2!"
                        mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                    GoTo avança
                End If

                ' Worked example: x = 1 gives distMx = (−1+√2)·L ≈ 0.4142·L, L/2 − distMx ≈
                ' 0.0858·L, so MRdTheta ≈ 11.66·MRfiT/L²; as x grows, distMx approaches L/2 and
                ' MRdTheta grows.
                x = MRd / MRfiT
                distMx = -x + Math.Sqrt(Math.Pow(x, 2) + x)
                distMx = distMx * L
                MRdTheta = 1 / ((L / 2 - distMx) * L) * MRfiT

                ' Shear at the resistance load, by the same formula as above with MRdTheta in
                ' place of qfi.
                My_Ed = MRdTheta * L / 2 + MRfiT / L
                ' Default label text, overwritten below when shear exceeds half the fire shear
                ' resistance.
                If My.Settings.UserLanguagePreference = "pt" Then
                    ResultadosMec.hahaha.Text = "Não foi necessário ter em conta o efeito do esforço transverso."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    ResultadosMec.hahaha.Text = "It was not necessary to take into account the effect of shear."
                End If
                If My_Ed > 0.5 * V_ply_Rd_Theta Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        ResultadosMec.hahaha.Text = "Este valor é devido ao momento flector tendo em conta o efeito do esforço transverso."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        ResultadosMec.hahaha.Text = "This value is due to the bending moment taking into account the effect of shear."
                    End If

                    ' Capping shear at the resistance keeps rhoFi at most 1, since (2·1−1)² = 1.
                    If My_Ed > V_ply_Rd_Theta Then My_Ed = V_ply_Rd_Theta

                    ' Starting My_T_Ed at 0 makes the loop run at least once unless MRdTheta is
                    ' within 0.001 of zero.
                    My_T_Ed = 0
                    Dim contador As Integer = 0

                    ' Fixed-point loop: reduce MRfiT for the current shear, recompute the
                    ' mechanism load MRdTheta and its shear, then back-compute a load My_T_Ed from
                    ' the capped shear; stop when the two loads agree within 0.001.
                    While Math.Abs(MRdTheta - My_T_Ed) > 0.001

                        ' Algebraically AfC = (h − 2*tf)²·tw/4.
                        atfC = (h - 2 * tf) * tw
                        AfC = atfC ^ 2 / (4 * tw)
                        ' Example: shear at 0.75 of V_ply_Rd_Theta gives (1.5−1)² = 0.25, and at
                        ' the cap it gives 1; unlike rho, this factor has no 0.5 guard.
                        rhoFi = (2 * My_Ed / V_ply_Rd_Theta - 1) ^ 2
                        ' With rhoFi = 0, Wply*1000*0.000001 equals Wply*0.001, so this reproduces
                        ' the unreduced formula; AfC is therefore in the same units as Wply*1000.
                        MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)

                        ' Ambient reduction applies only above half the ambient shear resistance;
                        ' otherwise rho = 0 leaves MplRd unreduced.
                        If My_Ed > 0.5 * V_ply_Rd Then
                            rho = (2 * My_Ed / V_ply_Rd - 1) ^ 2
                        Else : rho = 0
                        End If
                        MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                        ' Only MRfiT is reduced for shear, while MRd keeps its value from before
                        ' the loop, so x = MRd/MRfiT grows as shear lowers MRfiT.
                        MRfiT = Math.Min(MplRdFi, MplRd)

                        x = MRd / MRfiT
                        distMx = -x + Math.Sqrt(Math.Pow(x, 2) + x)
                        distMx = distMx * L
                        MRdTheta = 1 / ((L / 2 - distMx) * L) * MRfiT

                        My_Ed = MRdTheta * L / 2 + MRfiT / L

                        If My_Ed > V_ply_Rd_Theta Then My_Ed = V_ply_Rd_Theta

                        ' Second reduction with the capped shear from the new MRdTheta; its MRfiT
                        ' feeds the back-computed load.
                        atfC = (h - 2 * tf) * tw
                        AfC = atfC ^ 2 / (4 * tw)
                        rhoFi = (2 * My_Ed / V_ply_Rd_Theta - 1) ^ 2
                        MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)

                        If My_Ed > 0.5 * V_ply_Rd Then
                            rho = (2 * My_Ed / V_ply_Rd - 1) ^ 2
                        Else : rho = 0
                        End If
                        MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                        MRfiT = Math.Min(MplRdFi, MplRd)

                        ' Inverts V = q·L/2 + MRfiT/L to get q = 2V/L − 2·MRfiT/L².
                        My_T_Ed = 2 * My_Ed / L - 2 * MRfiT / Math.Pow(L, 2)

                        ' With the same MRfiT this gives back the capped shear, which the next
                        ' pass starts from.
                        My_Ed = My_T_Ed * L / 2 + MRfiT / L

                        contador = contador + 1
                        ' After 21 passes without agreement, shear governs: fix shear at the
                        ' resistance (rhoFi = 1), compute the load for that shear, set the message
                        ' and exit with 0.
                        If contador > 20 Then
                            My_Ed = V_ply_Rd_Theta
                            atfC = (h - 2 * tf) * tw
                            AfC = atfC ^ 2 / (4 * tw)
                            rhoFi = (2 * My_Ed / V_ply_Rd_Theta - 1) ^ 2
                            MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)

                            If My_Ed > 0.5 * V_ply_Rd Then
                                rho = (2 * My_Ed / V_ply_Rd - 1) ^ 2
                            Else : rho = 0
                            End If
                            MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                            MRfiT = Math.Min(MplRdFi, MplRd)

                            MRdTheta = 2 * My_Ed / L - 2 * MRfiT / Math.Pow(L, 2)
                            If My.Settings.UserLanguagePreference = "pt" Then
                                mensagem = "O esforço transverso é condicionante. Não é possível tirar partido do cálculo plástico."
                            End If
                            If My.Settings.UserLanguagePreference = "en" Then
                                mensagem = "The collapse is due to the shear force. It is not possible to do plastic design."
                            End If
                            GoTo avança
                        End If
                    End While
                End If

                ' Only on the first pass: the load already exceeds the resistance at the start
                ' temperature, so the function exits with 0 rather than returning 20.
                If ep = 20 And qfi > MRdTheta Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo da carga actuante em situação de incêndio é maior"
                        mensagem = mensagem & vbCr & "que o valor de cálculo da carga resistente no instante t=0 (=" & FormatarNum(MRdTheta, 3) & " kN/m)!"
                        mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design load is higher than the design load resistance for time t=0 (=" & FormatarNum(MRdTheta, 3) & " kN/m)!"
                        mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                    GoTo avança
                End If

                ' The result is the first step at which the resistance drops below qfi, with a
                ' resolution of 0.05.
                If qfi > MRdTheta Then
                    calc_tempVC = ep
                    GoTo avança
                End If

            Else
                ' In this branch shear is qfi*L/2 with no end-moment term, so it does not depend
                ' on the resistances and needs no iteration.
                Av = areaDeCorte(calc_FlexãoVC.Combo1.SelectedIndex)

                V_ply_Rd_Theta = Av * ky_Theta * fy20 * 0.001 / (Math.Sqrt(3) * gamaMfi)
                V_ply_Rd = Av * 1.0 * fy20 * 0.001 / (Math.Sqrt(3) * gamaM0)

                MplRdFi = Wply * 0.001 * ky_Theta * fy20 / (k1 * k2 * gamaMfi)
                MplRd = Wply * 0.001 * 1.0 * fy20 / gamaM0
                MRfiT = Math.Min(MplRdFi, MplRd)

                MplRdFi = Wply * 0.001 * ky_Theta * fy20 / (k1 * gamaMfi)
                MplRd = Wply * 0.001 * 1.0 * fy20 / gamaM0
                MRd = Math.Min(MplRdFi, MplRd)


                My_Ed = qfi * L / 2

                ' On the first pass, excess shear gives the start-temperature message; on later
                ' passes the ElseIf gives the shear-governs message. Both exit with 0, not a
                ' temperature.
                If ep = 20 And My_Ed > V_ply_Rd_Theta Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo do esforço transverso actuante em situação de incêndio é maior"
                        mensagem = mensagem & vbCr & "que o valor de cálculo do esforço transverso resistente no instante t=0 (=" & FormatarNum(V_ply_Rd_Theta, 3) & " kN) de acordo com a EN1993-1-2!"
                        mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design shear is higher than the design shear resistance for time t=0 (=" & FormatarNum(V_ply_Rd_Theta, 3) & " kN) according to EN1993-1-2!"
                        mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                    GoTo avança

                ElseIf My_Ed > V_ply_Rd_Theta Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O esforço transverso é condicionante. Não é possível tirar partido do cálculo plástico."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The collapse is due to the shear force. It is not possible to do plastic design."
                    End If
                    GoTo avança
                End If

                If My.Settings.UserLanguagePreference = "pt" Then
                    ResultadosMec.hahaha.Text = "Não foi necessário ter em conta o efeito do esforço transverso."
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    ResultadosMec.hahaha.Text = "It was not necessary to take into account the effect of shear."
                End If
                ' Above half the fire shear resistance, MRfiT is reduced once for this fixed
                ' shear.
                If My_Ed > 0.5 * V_ply_Rd_Theta Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        ResultadosMec.hahaha.Text = "Este valor teve em conta o efeito do esforço transverso."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        ResultadosMec.hahaha.Text = "This value takes into account the effect of shear."
                    End If

                    If My_Ed > V_ply_Rd_Theta Then
                        calc_tempVC = ep
                        GoTo avança
                    End If

                    atfC = (h - 2 * tf) * tw
                    AfC = atfC ^ 2 / (4 * tw)
                    rhoFi = (2 * My_Ed / V_ply_Rd_Theta - 1) ^ 2
                    MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)

                    If My_Ed > 0.5 * V_ply_Rd Then
                        rho = (2 * My_Ed / V_ply_Rd - 1) ^ 2
                    Else : rho = 0
                    End If
                    MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                    MRfiT = Math.Min(MplRdFi, MplRd)

                    ' MRd is recomputed with the same unreduced formula as before, so only MRfiT
                    ' carries the shear reduction.
                    MplRdFi = Wply * 0.001 * ky_Theta * fy20 / (k1 * gamaMfi)
                    MplRd = Wply * 0.001 * 1.0 * fy20 / gamaM0
                    MRd = Math.Min(MplRdFi, MplRd)
                End If

                ' With MRd = MRfiT = M this gives 16·M/L².
                MRdTheta = 8 * (MRd + MRfiT) / (Math.Pow(L, 2))


                ' First pass only: the load is too high at the start temperature, so the function
                ' exits with 0.
                If ep = 20 And qfi > MRdTheta Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O valor de cálculo da carga actuante em situação de incêndio é maior"
                        mensagem = mensagem & vbCr & "que o valor de cálculo da carga resistente no instante t=0 (=" & FormatarNum(MRdTheta, 3) & " kN/m)!"
                        mensagem = mensagem & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The design load is higher than the design load resistance for time t=0 (=" & FormatarNum(MRdTheta, 3) & " kN/m)!"
                        mensagem = mensagem & vbCr & vbCr & "Select another profile or take another yield strength."
                    End If
                    GoTo avança
                End If

                ' This is qfi > MRdTheta rearranged as MRd + MRfiT < qfi·L²/8; the first ep to
                ' satisfy it is returned.
                If MRd + MRfiT < ((qfi * L ^ 2) / 8) Then
                    calc_tempVC = ep
                    GoTo avança
                End If

            End If

            ' The 0.05F literal keeps the step in Single, matching ep.
            ep = ep + 0.05F
        Loop While ep <= 1195

        ' Reached only when the loop ran past 1195 without any exit, so no temperature in range
        ' was found.
        If ep > 1195 Then
            calc_tempVC = 1200
        End If
' Common exit; paths that never assign calc_tempVC return the Double default 0.
avança:
    End Function

    ''' <summary>
    ''' Computes the load resistance at temperatura_critica with no temperature search. Returns
    ''' MRdTheta, a shear-limited load, or 0 with mensagem set when shear governs.
    ''' </summary>
    Public Function calc_cargaVC(ByVal L As Double) As Double
        Dim atfC, AfC, V_ply_Rd_Theta, V_ply_Rd, My_Ed, My_T_Ed, MRdTheta, ky_Theta, Ved, MplRdFi, MplRd, MRd, MRfiT, distMx, x, rhoFi, rho As Double

        ky_Theta = kfy(temperatura_critica)
        Av = areaDeCorte(calc_FlexãoVC.Combo1.SelectedIndex)

        V_ply_Rd_Theta = Av * ky_Theta * fy20 * 0.001 / (Math.Sqrt(3) * gamaMfi)
        V_ply_Rd = Av * 1.0 * fy20 * 0.001 / (Math.Sqrt(3) * gamaM0)

        MplRdFi = Wply * 0.001 * ky_Theta * fy20 / (k1 * k2 * gamaMfi)
        MplRd = Wply * 0.001 * 1.0 * fy20 / (gamaM0)
        MRfiT = Math.Min(MplRdFi, MplRd)

        MplRdFi = Wply * 0.001 * ky_Theta * fy20 / (k1 * gamaMfi)
        MplRd = Wply * 0.001 * 1.0 * fy20 / (gamaM0)
        MRd = Math.Min(MplRdFi, MplRd)

        ' opção4b1 picks the mechanism formula with the MRfiT/L shear term; otherwise it uses
        ' 8·(MRd+MRfiT)/L² with shear q·L/2. In both cases My_T_Ed holds the shear at that load.
        If opção4b1 = True Then
            x = MRd / MRfiT
            distMx = -x + Math.Sqrt(Math.Pow(x, 2) + x)
            distMx = distMx * L
            MRdTheta = 1 / ((L / 2 - distMx) * L) * MRfiT
            My_T_Ed = MRdTheta * L / 2 + MRfiT / L
        Else
            MRdTheta = 8 * (MRd + MRfiT) / Math.Pow(L, 2)
            My_T_Ed = MRdTheta * L / 2
        End If

        If My.Settings.UserLanguagePreference = "pt" Then
            ResultadosMec.hahaha.Text = "Não foi necessário ter em conta o efeito do esforço transverso."
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            ResultadosMec.hahaha.Text = "It was not necessary to take into account the effect of shear."
        End If
        ' Shear at or below half the fire shear resistance skips all reduction and the function
        ' returns MRdTheta unchanged.
        If My_T_Ed > 0.5 * V_ply_Rd_Theta Then

            If My.Settings.UserLanguagePreference = "pt" Then
                ResultadosMec.hahaha.Text = "Este valor é devido ao momento flector tendo em conta o efeito do esforço transverso."
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                ResultadosMec.hahaha.Text = "This value is due to the bending moment taking into account the effect of shear."
            End If

            If opção4b1 = True Then

                ' The roles are swapped from calc_tempVC: here My_T_Ed is the shear and My_Ed the
                ' back-computed load.
                If My_T_Ed > V_ply_Rd_Theta Then My_T_Ed = V_ply_Rd_Theta
                My_Ed = 0
                Dim contador As Integer = 0

                ' Loops until the mechanism load MRdTheta and the load back-computed from capped
                ' shear agree within 0.001.
                While Math.Abs(MRdTheta - My_Ed) > 0.001

                    atfC = (h - 2 * tf) * tw
                    AfC = atfC ^ 2 / (4 * tw)
                    rhoFi = (2 * My_T_Ed / V_ply_Rd_Theta - 1) ^ 2
                    MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)
                    If My_T_Ed > 0.5 * V_ply_Rd Then
                        rho = (2 * My_T_Ed / V_ply_Rd - 1) ^ 2
                    Else : rho = 0
                    End If
                    MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                    MRfiT = Math.Min(MplRdFi, MplRd)

                    x = MRd / MRfiT
                    distMx = -x + Math.Sqrt(Math.Pow(x, 2) + x)
                    distMx = distMx * L
                    MRdTheta = 1 / ((L / 2 - distMx) * L) * MRfiT
                    My_T_Ed = MRdTheta * L / 2 + MRfiT / L

                    If My_T_Ed > V_ply_Rd_Theta Then My_T_Ed = V_ply_Rd_Theta

                    atfC = (h - 2 * tf) * tw
                    AfC = atfC ^ 2 / (4 * tw)
                    rhoFi = (2 * My_T_Ed / V_ply_Rd_Theta - 1) ^ 2
                    MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)

                    If My_T_Ed > 0.5 * V_ply_Rd Then
                        rho = (2 * My_T_Ed / V_ply_Rd - 1) ^ 2
                    Else : rho = 0
                    End If
                    MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                    MRfiT = Math.Min(MplRdFi, MplRd)

                    ' Inverts V = q·L/2 + MRfiT/L to get the load from the capped shear.
                    My_Ed = 2 * My_T_Ed / L - 2 * MRfiT / Math.Pow(L, 2)

                    My_T_Ed = My_Ed * L / 2 + MRfiT / L

                    contador = contador + 1
                    ' After 21 passes shear governs: fix it at the resistance, set the message and
                    ' exit with 0. The MRdTheta computed here is not returned.
                    If contador > 20 Then
                        My_T_Ed = V_ply_Rd_Theta
                        atfC = (h - 2 * tf) * tw
                        AfC = atfC ^ 2 / (4 * tw)
                        rhoFi = (2 * My_T_Ed / V_ply_Rd_Theta - 1) ^ 2
                        MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)

                        If My_T_Ed > 0.5 * V_ply_Rd Then
                            rho = (2 * My_T_Ed / V_ply_Rd - 1) ^ 2
                        Else : rho = 0
                        End If
                        MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                        MRfiT = Math.Min(MplRdFi, MplRd)

                        MRdTheta = 2 * My_T_Ed / L - 2 * MRfiT / Math.Pow(L, 2)
                        If My.Settings.UserLanguagePreference = "pt" Then
                            mensagem = "O esforço transverso é condicionante. Não é possível tirar partido do cálculo plástico."
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            mensagem = "The collapse is due to the shear force. It is not possible to do plastic design."
                        End If
                        GoTo avança
                    End If
                End While

                ' Converged load, reduced for shear.
                calc_cargaVC = MRdTheta

            Else
                If My_T_Ed > V_ply_Rd_Theta Then My_T_Ed = V_ply_Rd_Theta

                ' Reduction for the unbounded q·L/2 shear, capped at the resistance.
                atfC = (h - 2 * tf) * tw
                AfC = atfC ^ 2 / (4 * tw)
                rhoFi = (2 * My_T_Ed / V_ply_Rd_Theta - 1) ^ 2
                MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)

                If My_T_Ed > 0.5 * V_ply_Rd Then
                    rho = (2 * My_T_Ed / V_ply_Rd - 1) ^ 2
                Else : rho = 0
                End If
                MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                MRfiT = Math.Min(MplRdFi, MplRd)

                Dim MRdTHETAenvolvente As Double
                ' Compared with MRdTheta from the unreduced MRfiT; the loop repeats while
                ' successive loads differ by more than 0.001.
                MRdTHETAenvolvente = 8 * (MRd + MRfiT) / Math.Pow(L, 2)
                Do While Math.Abs(MRdTheta - MRdTHETAenvolvente) > 0.001

                    ' Each pass takes shear from the previous load, caps it, re-reduces MRfiT and
                    ' recomputes the load; MRdTheta keeps the previous iterate.
                    My_T_Ed = MRdTHETAenvolvente * L / 2
                    If My_T_Ed > V_ply_Rd_Theta Then My_T_Ed = V_ply_Rd_Theta

                    atfC = (h - 2 * tf) * tw
                    AfC = atfC ^ 2 / (4 * tw)
                    rhoFi = (2 * My_T_Ed / V_ply_Rd_Theta - 1) ^ 2
                    MplRdFi = (Wply * 1000.0 - rhoFi * AfC) * ky_Theta * fy20 * 0.000001 / (k1 * k2 * gamaMfi)

                    If My_T_Ed > 0.5 * V_ply_Rd Then
                        rho = (2 * My_T_Ed / V_ply_Rd - 1) ^ 2
                    Else : rho = 0
                    End If
                    MplRd = (Wply * 1000 - rho * AfC) * 1 * fy20 * 0.000001 / gamaM0

                    MRfiT = Math.Min(MplRdFi, MplRd)

                    MRdTheta = MRdTHETAenvolvente
                    MRdTHETAenvolvente = 8 * (MRd + MRfiT) / Math.Pow(L, 2)
                Loop

                ' Exact equality holds when the last pass assigned the cap, meaning shear
                ' governed; message and exit with 0.
                If My_T_Ed = V_ply_Rd_Theta Then
                    If My.Settings.UserLanguagePreference = "pt" Then
                        mensagem = "O esforço transverso é condicionante. Não é possível tirar partido do cálculo plástico."
                    End If
                    If My.Settings.UserLanguagePreference = "en" Then
                        mensagem = "The collapse is due to the shear force. It is not possible to do plastic design."
                    End If
                    GoTo avança
                End If

                ' Ved is the load whose shear q·L/2 equals V_ply_Rd_Theta, so the smaller of the
                ' shear-limited and moment-limited loads is returned.
                Ved = 2 * V_ply_Rd_Theta / L

                calc_cargaVC = Math.Min(Ved, MRdTHETAenvolvente)

            End If

        Else : calc_cargaVC = MRdTheta
        End If
' Common exit; message paths leave calc_cargaVC unassigned, so it returns 0.
avança:
    End Function

End Module
