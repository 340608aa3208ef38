' Resets the calculation state and the result and exposure forms, parses one line of a section
' table into module-level section properties, and converts a factor kyth into a critical
' temperature by interpolating in tables. reiniciar clears flags, hides result labels on
' ResultadosMec, and picks which exposure form to reset from perfil and the DefPerfil radio
' buttons. Depending on the opção flags, it also zeroes NfiEd, MyfiEd and MzfiEd. calcperf writes
' h, b, A, Iw and similar shared variables. tempcritSSCold reads the shared perfil and tipo_aço,
' so both must be set before it is called.
Imports Elefir_EN._Curvas

Partial Module _Geral
    'Verificação da entrada dos dados
    'Esforços de Cálculo

    'Opções de Cálculo


    Sub reiniciar()
        ' type_app holds the localized word for a user-defined section: "Outro", or "Other" when
        ' the language preference is "en". perfil is compared against it, so it must match the
        ' current language.
        Dim type_app As String
        Navigation.OnlyWeb = False
        ' The critical temperature and time survive only when opção4 or opção5 is set; otherwise
        ' both are zeroed so a new run starts from 0.
        If opção4 = False And opção5 = False Then
            temperatura_critica = 0
            tempo_critico = 0
        End If

        calcTempoAtraso = False
        opção9_1 = False
        opção9_2 = False
        opção9_3 = False
        opção4b_1 = False
        opção4b_2 = False
        opção4b_3 = False
        opção4c_1 = False
        opção4c_2 = False
        opção4c_3 = False
        opção3a = False
        notTmax = False
        defMassividade = False
        ' Only Label5 and Label10 stay visible among the result labels touched here, and Panel1
        ' goes back to (0, 16), giving the default results layout.
        ResultadosMec.Label5.Visible = True
        ResultadosMec.Label10.Visible = True
        ResultadosMec.Panel1.Location = New Point(0, 16)
        ResultadosMec.lblResistanceElement.Visible = False
        ResultadosMec.lblCrossSection.Visible = False
        ResultadosMec.lblCriticalTemperatureResult2.Visible = False
        ResultadosMec.lblCriticalTemperature.Visible = False
        ResultadosMec.Label13.Visible = False
        ResultadosMec.Label1.Visible = False
        ResultadosMec.Label14.Visible = False
        ResultadosMec.Label2.Visible = False
        ResultadosMec.hahaha.Visible = False
        ResultadosMec.gggg.Visible = False
        ResultadosMec.abcabc.Visible = False
        ResultadosMec.Label15.Visible = False
        ResultadosMec.Label16.Visible = False
        ResultadosMec.aquiiii.Visible = False
        ResultadosMec.Label18.Visible = False
        ResultadosMec.Label15.Location = New Point(260, 227)
        ' When modYoung is set, Label2 is hidden again and the flag cleared.
        If modYoung = True Then
            ResultadosMec.Label2.Visible = False
            modYoung = False
        End If
        ResultadosMec.hahaha.Visible = False
        ResultadosMec.abcabc.Visible = False
        opção1_1 = False
        opção2_1 = False
        ' The Curvas frames and commands are all made visible, and Command6 is re-enabled.
        Curvas.Frame2.Visible = True
        Curvas.Frame3.Visible = True
        Curvas.Frame4.Visible = True
        Curvas.Command1.Visible = True
        Curvas.Command5.Visible = True
        Curvas.Command6.Enabled = True
        Curvas.Command6.Visible = True

        ' The coating inputs are cleared only when protecção is on and revInterpol is off; with
        ' revInterpol set, protecção and Revestimento keep their values.
        If protecção = True And revInterpol = False Then
            Revestimento.Combo1.SelectedIndex = 0
            Revestimento.Text1.Text = ""
            protecção = False
        End If
        espCalcular = False
        espCalcular_allFire = False
        type_app = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then
            type_app = "Other"
        End If

        ' The ElseIf tests run in order, so a user section with RadioButton3 checked goes to
        ' cExposiçãoC before RadioButton2 is looked at. RadioButton5 and RadioButton4 reach the C
        ' and SR forms without re-enabling options. Anything not matched falls through to
        ' cExposiçãoIH.
        If perfil = "L" Then
            cExposiçãoL.Option3.Checked = True
        ElseIf (perfil = "CHS") Or (perfil = type_app And DefPerfil.RadioButton3.Checked = True) Then
            cExposiçãoC.Option3.Checked = True
            ' Options are re-enabled only when opção4 or opção5 is set; otherwise their enabled
            ' state is left as it was.
            If opção4 = True Or opção5 = True Then
                cExposiçãoC.Option3.Enabled = True
                cExposiçãoC.Option4.Enabled = True
                cExposiçãoC.Option5.Enabled = True
            End If
        ElseIf (perfil = "SHS") Or (perfil = "RHS") Or (perfil = type_app And DefPerfil.RadioButton2.Checked = True) Then
            cExposiçãoSR.Option1.Checked = True
            cExposiçãoSR.Option3.Checked = True
            If opção4 = True Or opção5 = True Then
                cExposiçãoSR.Option1.Enabled = True
                cExposiçãoSR.Option2.Enabled = True
                cExposiçãoSR.Option3.Enabled = True
                cExposiçãoSR.Option4.Enabled = True
            End If
        ElseIf perfil = type_app And DefPerfil.RadioButton5.Checked = True Then
            cExposiçãoC.Option3.Checked = True
        ElseIf (perfil = type_app And DefPerfil.RadioButton4.Checked = True) Then
            cExposiçãoSR.Option1.Checked = True
            cExposiçãoSR.Option3.Checked = True
        Else
            cExposiçãoIH.Option1.Checked = True
            cExposiçãoIH.Option3.Checked = True
            ' For the cExposiçãoIH form, opção4b and opção4c also trigger re-enabling, unlike the
            ' other forms.
            If opção4 = True Or opção5 = True Or opção4b = True Or opção4c = True Then
                cExposiçãoIH.Option1.Enabled = True
                cExposiçãoIH.Option2.Enabled = True
                cExposiçãoIH.Option3.Enabled = True
                cExposiçãoIH.Option4.Enabled = True
                cExposiçãoIH.Option5.Enabled = True
            End If
            ' Besides the options, the cExposiçãoIH form gets Picture1 moved to (335, 112), Panel1
            ' hidden and both radio buttons unchecked.
            cExposiçãoIH.Picture1.Location = New Point(335, 112)
            cExposiçãoIH.Panel1.Visible = False
            cExposiçãoIH.RadioButton1.Checked = False
            cExposiçãoIH.RadioButton2.Checked = False
        End If
        ' If opção1, opção2, opção7 or opção8 is set, the sub ends here and the design forces and
        ' moment inputs are kept. Otherwise NfiEd, MyfiEd and MzfiEd are zeroed.
        If opção1 Or opção2 Or opção7 Or opção8 Then
            Exit Sub
        Else
            NfiEd = 0
            MyfiEd = 0
            MzfiEd = 0
            ' Only under opção6 are resetLTB, ly, lz, momY_MI, momZ_MI and the text boxes of
            ' frmMomExt, frmMomCLatExtr and frmMomCargLat cleared, with RadioButton2 reselected on
            ' the last two forms.
            If opção6 Then
                resetLTB()
                ly = 0
                lz = 0
                momY_MI = 0
                momZ_MI = 0
                frmMomExt.TextBox1.Text = ""

                frmMomExt.TextBox2.Text = ""
                frmMomCLatExtr.RadioButton2.Checked = True
                frmMomCLatExtr.TextBox1.Text = ""
                frmMomCLatExtr.TextBox2.Text = ""
                frmMomCLatExtr.TextBox4.Text = ""
                frmMomCargLat.RadioButton2.Checked = True
                frmMomCargLat.TextBox1.Text = ""
            End If

        End If

    End Sub
    ''' <summary>
    ''' Container is late-bound, so any object with a Controls collection is accepted. Each Label's
    ''' Visible value is stored as a Boolean in its Tag. This must run while the form is still
    ''' shown, because a WinForms control reports Visible as False once its parent is hidden.
    ''' </summary>
    Private Sub TagContainers(ByVal Container)
        For Each ctl As Windows.Forms.Control In Container.controls
            ' Only GroupBox and Panel are descended into, so labels inside any other container
            ' type are not tagged.
            If TypeOf ctl Is Windows.Forms.GroupBox Or TypeOf ctl Is Windows.Forms.Panel Then
                TagContainers(ctl)
            End If
            If TypeOf ctl Is Windows.Forms.Label Then ctl.Tag = ctl.Visible
        Next
    End Sub
    'SUB HideWindow. Esta sub-rotina (SUB) serve para esconder meios objetos num formulário
    'Additional Notation: Call HideWindow(Me) in a form's unload routine

    Public Sub HideWindow(ByRef TheWindow)
        'Walk through the controls, storing the visibility of each label in its tag.
        Call TagContainers(TheWindow)
        'Hide me.
        TheWindow.Hide()
    End Sub


    ''' <summary>
    ''' tipo is one table line: a name in the first 33 characters, then numbers separated by spaces
    ''' or tabs. Tabs become spaces and empty tokens are dropped, so runs of spaces are harmless. A
    ''' line with fewer than 21 numbers makes Collection.Item raise an error.
    ''' </summary>
    Sub calcperf(ByRef tipo As String)
        Dim b_perf As New Collection
        Dim reader() As String
        Dim temo As String
        ' tipo is ByRef and the demo branch overwrites it, so the caller's text is saved here and
        ' written back at the end.
        temo = tipo
        ' In demo mode the input is ignored and this fixed line is parsed, giving h = 140, b =
        ' 140, tw = 7, tf = 12, r = 12 and A = 42.96.
        If demo Then tipo = "HE 140 B                        000140.00 000140.00 000007.00 000012.00 000012.00 000042.96 000033.70 000116.00 000092.00 000013.08 000000.81 001509.00 000215.60 000005.93 000549.70 000078.52 000003.58 000245.40 000119.80 000020.06 000022.48"
        reader = Split(Replace(tipo, vbTab, " ").Substring(33), " ")
        For Each s As String In reader
            If Not s = "" Then
                b_perf.Add(s)
            End If
        Next
        ' The Collection is 1-based. Tokens 1 to 9 go to h through d, token 10 is never read, and
        ' tokens 11 to 21 go to P through Iw. Val reads "." as the decimal point whatever the
        ' culture and ignores leading zeros, so "000042.96" gives 42.96.
        h = Val(b_perf.Item(1))
        b = Val(b_perf.Item(2))
        tw = Val(b_perf.Item(3))
        tf = Val(b_perf.Item(4))
        r = Val(b_perf.Item(5))
        A = Val(b_perf.Item(6))
        Pp = Val(b_perf.Item(7))
        hi = Val(b_perf.Item(8))
        d = Val(b_perf.Item(9))
        P = Val(b_perf.Item(11))
        Iny = Val(b_perf.Item(12))
        Wy = Val(b_perf.Item(13))
        iy = Val(b_perf.Item(14))
        Inz = Val(b_perf.Item(15))
        Wz = Val(b_perf.Item(16))
        iz = Val(b_perf.Item(17))
        Wply = Val(b_perf.Item(18))
        Wplz = Val(b_perf.Item(19))
        It = Val(b_perf.Item(20))
        ' Iw is scaled by 1000; the demo token 000022.48 becomes 22480.
        Iw = Val(b_perf.Item(21)) * 1000
        tipo = temo

    End Sub

    'SUB calc. temp. crit. em serviço:
    Function tempcritSSCold(ByRef kyth As Double) As Double
        ' temp keeps its default 0 when tipo_aço matches none of the five tables, so the function
        ' then returns 0.
        Dim temp As Double
        Dim type_app As String
        type_app = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then
            type_app = "Other"
        End If

        Dim sub1 As Integer

        ' VB's And binds tighter than Or, so each perfil = type_app And RadioButton pair is tested
        ' together. sub1 is 18 for CHS, RHS, SHS or a user section with RadioButton3 or
        ' RadioButton2, and 16 otherwise. So tipo_aço 18 selects the first table for a CHS but the
        ' third table for other sections.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or perfil = type_app And DefPerfil.RadioButton3.Checked = True Or perfil = type_app And DefPerfil.RadioButton2.Checked = True Then
            sub1 = 18
        Else

            sub1 = 16
        End If
        Select Case tipo_aço

            ' Case Is < tests run in order, so each band covers kyth from the previous threshold
            ' up to its own. Within a band the temperature drops linearly by 100 °C, from 1200
            ' down to 100; the last band spans 80 °C down to 20. Each divisor is the negative band
            ' width. Example: kyth = 0.5 falls below 0.5585, giving 800 − 100 × (0.3974 −
            ' 0.5)/(−0.1611) ≈ 736.3.
            Case sub1
                Select Case kyth
                    ' This band has no lower limit: kyth = 0 gives 1200, and a negative kyth gives
                    ' more than 1200.
                    Case Is < 0.0462
                        temp = 1200 - 100 * (0 - kyth) / (-0.0462)
                    Case Is < 0.1017
                        temp = 1100 - 100 * (0.0462 - kyth) / (-0.0555)
                    Case Is < 0.2206
                        temp = 1000 - 100 * (0.1017 - kyth) / (-0.11889999999999999)
                    Case Is < 0.3974
                        temp = 900 - 100 * (0.2206 - kyth) / (-0.17679999999999998)
                    Case Is < 0.5585
                        temp = 800 - 100 * (0.3974 - kyth) / (-0.16110000000000002)
                    Case Is < 0.6818
                        temp = 700 - 100 * (0.5585 - kyth) / (-0.12329999999999997)
                    Case Is < 0.7363
                        temp = 600 - 100 * (0.6818 - kyth) / (-0.05449999999999999)
                    Case Is < 0.8072
                        temp = 500 - 100 * (0.7363 - kyth) / (-0.07090000000000007)
                    Case Is < 0.844
                        temp = 400 - 100 * (0.8072 - kyth) / (-0.036799999999999944)
                    Case Is < 0.8943
                        temp = 300 - 100 * (0.844 - kyth) / (-0.0503)
                    Case Is < 1.1134
                        temp = 200 - 100 * (0.8943 - kyth) / (-0.2191)
                    ' In the last band, kyth = 1.2 gives 100 − 80 × (1.1134 − 1.2)/(−0.237) ≈
                    ' 70.8. Any kyth of 1.3504 or more returns a flat 20.
                    Case Is < 1.3504
                        temp = 100 - 80 * (1.1134 - kyth) / (-0.2370000000000001)
                    Case Else
                        temp = 20
                End Select

            ' Same scheme as the first table, with other thresholds; here kyth of 1.29 or more
            ' returns 20.
            Case sub1 + 1
                Select Case kyth
                    Case Is < 0.0653
                        temp = 1200 - 100 * (0 - kyth) / (-0.0653)
                    Case Is < 0.1395
                        temp = 1100 - 100 * (0.0653 - kyth) / (-0.07420000000000002)
                    Case Is < 0.2689
                        temp = 1000 - 100 * (0.1395 - kyth) / (-0.12939999999999996)
                    Case Is < 0.5228
                        temp = 900 - 100 * (0.2689 - kyth) / (-0.25390000000000007)
                    Case Is < 0.6791
                        temp = 800 - 100 * (0.5228 - kyth) / (-0.1563)
                    Case Is < 0.7962
                        temp = 700 - 100 * (0.6791 - kyth) / (-0.11709999999999998)
                    Case Is < 0.8529
                        temp = 600 - 100 * (0.7962 - kyth) / (-0.05669999999999997)
                    Case Is < 0.9063
                        temp = 500 - 100 * (0.8529 - kyth) / (-0.0534)
                    Case Is < 0.9848
                        temp = 400 - 100 * (0.9063 - kyth) / (-0.07850000000000001)
                    Case Is < 1.0387
                        temp = 300 - 100 * (0.9848 - kyth) / (-0.0539)
                    Case Is < 1.1617
                        temp = 200 - 100 * (1.0387 - kyth) / (-0.123)
                    Case Is < 1.29
                        temp = 100 - 80 * (1.1617 - kyth) / (-0.12830000000000008)
                    Case Else
                        temp = 20
                End Select

            Case sub1 + 2
                Select Case kyth
                    Case Is < 0.0945
                        temp = 1200 - 100 * (0 - kyth) / (-0.0945)
                    Case Is < 0.189
                        temp = 1100 - 100 * (0.0945 - kyth) / (-0.0945)
                    Case Is < 0.3617
                        temp = 1000 - 100 * (0.189 - kyth) / (-0.17270000000000002)
                    Case Is < 0.6243
                        temp = 900 - 100 * (0.3617 - kyth) / (-0.26259999999999994)
                    Case Is < 0.7631
                        temp = 800 - 100 * (0.6243 - kyth) / (-0.13880000000000003)
                    Case Is < 0.8569
                        temp = 700 - 100 * (0.7631 - kyth) / (-0.0938)
                    Case Is < 0.9089
                        temp = 600 - 100 * (0.8569 - kyth) / (-0.052000000000000046)
                    Case Is < 0.9576
                        temp = 500 - 100 * (0.9089 - kyth) / (-0.048699999999999966)
                    Case Is < 1.0172
                        temp = 400 - 100 * (0.9576 - kyth) / (-0.0596000000000001)
                    Case Is < 1.0781
                        temp = 300 - 100 * (1.0172 - kyth) / (-0.060899999999999954)
                    Case Is < 1.1625
                        temp = 200 - 100 * (1.0781 - kyth) / (-0.08440000000000003)
                    Case Is < 1.3125
                        temp = 100 - 80 * (1.1625 - kyth) / (-0.1499999999999999)
                    Case Else
                        temp = 20
                End Select

            ' Same scheme with finer thresholds. Example: kyth = 1.0 falls below 1.000714286,
            ' giving 600 − 100 × (0.55125 − 1.0)/(−0.449464286) ≈ 500.2.
            Case sub1 + 3
                Select Case kyth
                    Case Is < 0.052541071
                        temp = 1200 - 100 * (0 - kyth) / (-0.052541071)
                    Case Is < 0.105082143
                        temp = 1100 - 100 * (0.052541071 - kyth) / (-0.052541072)
                    Case Is < 0.136089286
                        temp = 1000 - 100 * (0.105082143 - kyth) / (-0.031007143)
                    Case Is < 0.159542857
                        temp = 900 - 100 * (0.136089286 - kyth) / (-0.023453571000000006)
                    Case Is < 0.25785
                        temp = 800 - 100 * (0.159542857 - kyth) / (-0.09830714300000001)
                    Case Is < 0.55125
                        temp = 700 - 100 * (0.25785 - kyth) / (-0.2934)
                    Case Is < 1.000714286
                        temp = 600 - 100 * (0.55125 - kyth) / (-0.449464286)
                    Case Is < 1.08805
                        temp = 500 - 100 * (1.000714286 - kyth) / (-0.08733571399999995)
                    Case Is < 1.128792857
                        temp = 400 - 100 * (1.08805 - kyth) / (-0.04074285700000013)
                    Case Is < 1.153285714
                        temp = 300 - 100 * (1.128792857 - kyth) / (-0.024492856999999812)
                    Case Is < 1.188964286
                        temp = 200 - 100 * (1.153285714 - kyth) / (-0.03567857200000013)
                    Case Is < 1.224642857
                        temp = 100 - 80 * (1.188964286 - kyth) / (-0.03567857100000005)
                    Case Else
                        temp = 20
                End Select

            ' Last table: it reaches 20 at kyth 1.1313, and tipo_aço above sub1 + 4 matches no
            ' case.
            Case sub1 + 4
                Select Case kyth
                    Case Is < 0.0209
                        temp = 1200 - 100 * (0 - kyth) / (-0.0209)
                    Case Is < 0.0418
                        temp = 1100 - 100 * (0.0209 - kyth) / (-0.0209)
                    Case Is < 0.1293
                        temp = 1000 - 100 * (0.0418 - kyth) / (-0.0875)
                    Case Is < 0.3169
                        temp = 900 - 100 * (0.1293 - kyth) / (-0.18760000000000002)
                    Case Is < 0.431
                        temp = 800 - 100 * (0.3169 - kyth) / (-0.11409999999999998)
                    Case Is < 0.6338
                        temp = 700 - 100 * (0.431 - kyth) / (-0.20280000000000004)
                    Case Is < 0.7479
                        temp = 600 - 100 * (0.6338 - kyth) / (-0.11409999999999998)
                    Case Is < 0.8341
                        temp = 500 - 100 * (0.7479 - kyth) / (-0.08619999999999994)
                    Case Is < 0.8674
                        temp = 400 - 100 * (0.8341 - kyth) / (-0.033299999999999996)
                    Case Is < 0.918
                        temp = 300 - 100 * (0.8674 - kyth) / (-0.05060000000000009)
                    Case Is < 1.0391
                        temp = 200 - 100 * (0.918 - kyth) / (-0.12109999999999987)
                    Case Is < 1.1313
                        temp = 100 - 80 * (1.0391 - kyth) / (-0.09220000000000006)
                    Case Else
                        temp = 20
                End Select
        End Select
        Return temp
    End Function

End Module
