Partial Module _Geral


#Region "Interpolação da Função Crítica de flambagem Local"

    ''' <summary>
    ''' Piecewise linear interpolation of a reduction factor between tabulated points at 20, 100,
    ''' 200, ..., 1200 degrees. Each branch is base + slope * (upper bound - T) / span. It equals
    ''' the tabulated value at the branch's upper bound and the next entry down at its lower bound,
    ''' so the curve is continuous. temperatura is only read, so passing it ByRef leaves the
    ''' caller's value unchanged.
    ''' </summary>
    Public Function kfySSHot1(ByRef temperatura As Double) As Double

        'Criado em 04/11/2014 - 1.3.3.25
        Dim Outro As String = "Outro"
        ' The "other" section label depends on the UI language, so the string compared with perfil
        ' has to follow the same setting.
        If My.Settings.UserLanguagePreference = "en" Then
            ' Any setting value other than "en" keeps the Portuguese label. A section stored under
            ' the other language's label then fails the Outro test and takes the open offset, even
            ' if RadioButton2 or RadioButton3 is checked.
            Outro = "Other"
        End If
        ' n is the offset subtracted from tipo_aço to pick a row. The same tipo_aço therefore
        ' reads a different row for closed sections than for open ones: tipo_aço = 18 is row 2
        ' when open and row 0 when closed.
        Dim n As Integer
        ' A section named "other" counts as closed only when RadioButton2 or RadioButton3 on
        ' DefPerfil is checked. Otherwise it takes the open offset.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or (perfil = Outro And DefPerfil.RadioButton3.Checked) Or (perfil = Outro And DefPerfil.RadioButton2.Checked) Then
            'Perfil Fechado
            n = 18
        Else
            'Perfil Aberto
            n = 16
        End If
        ' There is no Case Else. A tipo_aço outside n..n+4 leaves the return value at its default
        ' of 0, with no error raised.
        Select Case tipo_aço
            ' Case labels are computed from n when the function runs, so the five rows are
            ' tipo_aço 16 to 20 for open sections and 18 to 22 for closed ones. Values 16 and 17
            ' match only when open, 21 and 22 only when closed, and 18 to 20 match in both but
            ' land on different rows.
            Case 0 + n
                ' Branches test "Is >" from the top down and the first match wins, so they must
                ' stay in descending order. A temperature exactly on a breakpoint falls into the
                ' lower branch, which gives the same value there as the upper one. NaN fails every
                ' comparison and lands in Case Else, so it returns the 20-degree value.
                Select Case temperatura
                    ' Above 1200 degrees the factor is held at 0, not extrapolated. At exactly
                    ' 1200 the next branch also gives 0.
                    Case Is > 1200
                        ' Every bracketed slope in these tables is negative, so each branch only
                        ' adds to its base as the temperature drops. The factor therefore never
                        ' rises with temperature and never goes below 0 in any row.
                        kfySSHot1 = 0.0
                    Case Is > 1100
                        ' Example: at 1150 degrees, 0 + 0.0477142857 * (1200 - 1150) / 100 =
                        ' 0.0238571, half the value reached at 1100.
                        kfySSHot1 = 0.0 - (-0.0477142857142857) * (1200 - temperatura) / 100
                    Case Is > 1000
                        ' Example: at 1050 degrees, 0.0477142857 + 0.0576190476 * 50 / 100 =
                        ' 0.0765238. At 1100 itself this branch is the one taken, and it returns
                        ' its base 0.0477142857.
                        kfySSHot1 = 0.0477142857142857 - (-0.0576190476190473) * (1100 - temperatura) / 100
                    Case Is > 900
                        ' Each bracketed slope is the gap between two neighbouring tabulated
                        ' values: 0.105333333 + 0.122609524 = 0.227942857, the base of the next
                        ' branch down. Editing one tabulated value therefore means updating the
                        ' base and slope of both branches that meet there, or the curve jumps at
                        ' that breakpoint.
                        kfySSHot1 = 0.105333333333333 - (-0.122609523809524) * (1000 - temperatura) / 100
                    Case Is > 800
                        ' Example: at 850 degrees, 0.227942857 + 0.181557143 * 50 / 100 =
                        ' 0.318721.
                        kfySSHot1 = 0.227942857142857 - (-0.18155714285714297) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot1 = 0.4095 - (-0.16333809523809506) * (800 - temperatura) / 100
                    Case Is > 600
                        ' Example: at 650 degrees, 0.572838095 + 0.125323810 * (700 - 650) / 100 =
                        ' 0.6355.
                        kfySSHot1 = 0.572838095238095 - (-0.12532380952380995) * (700 - temperatura) / 100
                    Case Is > 500
                        ' Example: at 550 degrees, 0.698161905 + 0.054457143 * 0.5 = 0.725390.
                        kfySSHot1 = 0.698161904761905 - (-0.05445714285714298) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot1 = 0.752619047619048 - (-0.07212380952380903) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot1 = 0.824742857142857 - (-0.037104761904761974) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot1 = 0.861847619047619 - (-0.05121904761904805) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot1 = 0.913066666666667 - (-0.227161904761903) * (200 - temperatura) / 100
                    ' The first interval spans 80 degrees (20 to 100), so this branch divides by
                    ' 80 instead of 100. At 60 degrees it gives 1.14022857 + 0.24358095 * 40 / 80
                    ' = 1.26201905, and at 20 degrees it reaches 1.38380952, matching Case Else.
                    Case Is > 20
                        kfySSHot1 = 1.14022857142857 - (-0.24358095238095) * (100 - temperatura) / 80
                    ' At or below 20 degrees the factor is held at its 20-degree value. The
                    ' tabulated values here are above 1.
                    Case Else
                        kfySSHot1 = 1.38380952380952
                End Select
            ' Row 1 is read for tipo_aço 17 with open sections and 19 with closed ones.
            Case 1 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot1 = 0.0
                    Case Is > 1100
                        ' Example: at 1150 degrees, 0.068545455 * 0.5 = 0.0342727.
                        kfySSHot1 = 0.0 - (-0.068545455) * (1200 - temperatura) / 100
                    Case Is > 1000
                        kfySSHot1 = 0.068545455 - (-0.07818181799999999) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot1 = 0.146727273 - (-0.135854545) * (1000 - temperatura) / 100
                    Case Is > 800
                        ' The steepest segment of this row is 800 to 900 degrees, at 0.2641 per
                        ' 100 degrees. At 850 degrees it gives 0.282581818 + 0.2641 * 0.5 =
                        ' 0.414632.
                        kfySSHot1 = 0.282581818 - (-0.26410000000000006) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot1 = 0.546681818 - (-0.15891818199999996) * (800 - temperatura) / 100
                    Case Is > 600
                        kfySSHot1 = 0.7056 - (-0.11806363600000003) * (700 - temperatura) / 100
                    Case Is > 500
                        kfySSHot1 = 0.823663636 - (-0.060972727999999976) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot1 = 0.884636364 - (-0.05666818100000004) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot1 = 0.941304545 - (-0.08396818199999989) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot1 = 1.025272727 - (-0.0553454550000001) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot1 = 1.080618182 - (-0.125890909) * (200 - temperatura) / 100
                    Case Is > 20
                        ' Also divides by 80. At 60 degrees it gives 1.206509091 + 0.131672727 *
                        ' 40 / 80 = 1.272345, and at 20 degrees it reaches 1.338181818, the Case
                        ' Else value.
                        kfySSHot1 = 1.206509091 - (-0.131672727) * (100 - temperatura) / 80
                    Case Else
                        kfySSHot1 = 1.338181818
                End Select
            ' Row 2 is read for tipo_aço 18 with open sections and 20 with closed ones.
            Case 2 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot1 = 0.0
                    Case Is > 1100
                        ' This branch and the next share the slope 0.099, so from 1000 to 1200
                        ' degrees the row is one straight line from 0.198 down to 0. At 1100
                        ' degrees the next branch returns its base 0.099.
                        kfySSHot1 = 0.0 - (-0.099) * (1200 - temperatura) / 100
                    Case Is > 1000
                        kfySSHot1 = 0.099 - (-0.099) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot1 = 0.198 - (-0.18080000000000002) * (1000 - temperatura) / 100
                    Case Is > 800
                        ' Example: at 850 degrees, 0.3788 + 0.272654545 * 0.5 = 0.515127.
                        kfySSHot1 = 0.3788 - (-0.27265454499999997) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot1 = 0.651454545 - (-0.14081818199999996) * (800 - temperatura) / 100
                    Case Is > 600
                        kfySSHot1 = 0.792272727 - (-0.09510000000000007) * (700 - temperatura) / 100
                    Case Is > 500
                        kfySSHot1 = 0.887372727 - (-0.05462727299999992) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot1 = 0.942 - (-0.05160000000000009) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot1 = 0.9936 - (-0.06287272700000002) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot1 = 1.056472727 - (-0.06307272799999986) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot1 = 1.119545455 - (-0.0879545450000001) * (200 - temperatura) / 100
                    Case Is > 20
                        ' At 20 degrees this gives 1.2075 + 0.156136364 = 1.363636364, matching
                        ' the Case Else value below.
                        kfySSHot1 = 1.2075 - (-0.15613636399999997) * (100 - temperatura) / 80
                    Case Else
                        kfySSHot1 = 1.363636364
                End Select
            ' Row 3 is read for tipo_aço 19 with open sections and 21 with closed ones.
            Case 3 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot1 = 0.0
                    Case Is > 1100
                        kfySSHot1 = 0.0 - (-0.052541071) * (1200 - temperatura) / 100
                    Case Is > 1000
                        ' The slope 0.052541072 differs from the base above it in the last digit
                        ' only. At 1000 degrees this gives 0.052541071 + 0.052541072 =
                        ' 0.105082143, which matches the next base exactly.
                        kfySSHot1 = 0.052541071 - (-0.052541072) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot1 = 0.105082143 - (-0.031007143) * (1000 - temperatura) / 100
                    Case Is > 800
                        kfySSHot1 = 0.136089286 - (-0.023453571000000006) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot1 = 0.159542857 - (-0.09830714300000001) * (800 - temperatura) / 100
                    Case Is > 600
                        kfySSHot1 = 0.25785 - (-0.2934) * (700 - temperatura) / 100
                    Case Is > 500
                        ' The steepest segment of this row: from 500 to 600 degrees it falls from
                        ' 1.000714286 to 0.55125. At 550 degrees it gives 0.55125 + 0.449464286 *
                        ' 0.5 = 0.775982.
                        kfySSHot1 = 0.55125 - (-0.449464286) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot1 = 1.000714286 - (-0.08733571399999995) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot1 = 1.08805 - (-0.04074285700000013) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot1 = 1.128792857 - (-0.024492856999999812) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot1 = 1.153285714 - (-0.03567857200000013) * (200 - temperatura) / 100
                    Case Is > 20
                        ' At 20 degrees this gives 1.188964286 + 0.035678571 = 1.224642857, the
                        ' Case Else value.
                        kfySSHot1 = 1.188964286 - (-0.03567857100000005) * (100 - temperatura) / 80
                    Case Else
                        kfySSHot1 = 1.224642857
                End Select
            ' Row 4 is read for tipo_aço 20 with open sections and 22 with closed ones.
            Case 4 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot1 = 0.0
                    Case Is > 1100
                        kfySSHot1 = 0.0 - (-0.021436957) * (1200 - temperatura) / 100
                    Case Is > 1000
                        kfySSHot1 = 0.021436957 - (-0.021436956) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot1 = 0.042873913 - (-0.08960434800000001) * (1000 - temperatura) / 100
                    Case Is > 800
                        kfySSHot1 = 0.132478261 - (-0.191517391) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot1 = 0.323995652 - (-0.11609130499999998) * (800 - temperatura) / 100
                    Case Is > 600
                        ' Example: at 650 degrees, 0.440086957 + 0.204995652 * 0.5 = 0.542585.
                        kfySSHot1 = 0.440086957 - (-0.20499565200000003) * (700 - temperatura) / 100
                    Case Is > 500
                        kfySSHot1 = 0.645082609 - (-0.115526087) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot1 = 0.760608696 - (-0.08721739099999992) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot1 = 0.847826087 - (-0.034434783000000024) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot1 = 0.88226087 - (-0.052000000000000046) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot1 = 0.93426087 - (-0.12426086899999988) * (200 - temperatura) / 100
                    Case Is > 20
                        ' At 60 degrees this gives 1.058521739 + 0.093652174 * 0.5 = 1.105348. At
                        ' 20 degrees it gives 1.152173913, the Case Else value.
                        kfySSHot1 = 1.058521739 - (-0.09365217400000003) * (100 - temperatura) / 80
                    Case Else
                        kfySSHot1 = 1.152173913
                End Select
        End Select

    End Function

    ''' <summary>
    ''' Same lookup, offsets and breakpoints as kfySSHot1. Row 0 holds the same values as kfySSHot1,
    ''' while rows 1 to 4 hold different ones. A change to the shared structure (section test,
    ''' offsets, breakpoints, clamping) has to be made in both functions.
    ''' </summary>
    Public Function kfySSHot2(ByRef temperatura As Double) As Double

        'Criado em 04/11/2014 - 1.3.3.25
        Dim Outro As String = "Outro"
        ' The label logic repeats kfySSHot1's, so a change to the label text or to the setting it
        ' reads has to be made in both functions.
        If My.Settings.UserLanguagePreference = "en" Then
            Outro = "Other"
        End If
        Dim n As Integer
        ' perfil, tipo_aço and the DefPerfil radio buttons are shared state read here, not
        ' parameters. They must be set before the call, and the same temperature can return
        ' different values between calls. Or evaluates every operand, so both radio buttons are
        ' read on every call, even when perfil is CHS.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or (perfil = Outro And DefPerfil.RadioButton3.Checked) Or (perfil = Outro And DefPerfil.RadioButton2.Checked) Then
            'Perfil Fechado
            n = 18
        Else
            'Perfil Aberto
            n = 16
        End If
        ' As in kfySSHot1, a tipo_aço outside n..n+4 matches nothing and returns 0.
        Select Case tipo_aço
            ' This row repeats kfySSHot1's row 0 line for line. For tipo_aço 16 with an open
            ' section, or 18 with a closed one, both functions return the same value at any
            ' temperature.
            Case 0 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot2 = 0.0
                    Case Is > 1100
                        kfySSHot2 = 0.0 - (-0.0477142857142857) * (1200 - temperatura) / 100
                    Case Is > 1000
                        kfySSHot2 = 0.0477142857142857 - (-0.0576190476190473) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot2 = 0.105333333333333 - (-0.122609523809524) * (1000 - temperatura) / 100
                    Case Is > 800
                        kfySSHot2 = 0.227942857142857 - (-0.18155714285714297) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot2 = 0.4095 - (-0.16333809523809506) * (800 - temperatura) / 100
                    Case Is > 600
                        kfySSHot2 = 0.572838095238095 - (-0.12532380952380995) * (700 - temperatura) / 100
                    Case Is > 500
                        kfySSHot2 = 0.698161904761905 - (-0.05445714285714298) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot2 = 0.752619047619048 - (-0.07212380952380903) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot2 = 0.824742857142857 - (-0.037104761904761974) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot2 = 0.861847619047619 - (-0.05121904761904805) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot2 = 0.913066666666667 - (-0.227161904761903) * (200 - temperatura) / 100
                    Case Is > 20
                        kfySSHot2 = 1.14022857142857 - (-0.24358095238095) * (100 - temperatura) / 80
                    Case Else
                        kfySSHot2 = 1.38380952380952
                End Select
            ' Rows 1 to 4 of this table differ from kfySSHot1, so values cannot be copied between
            ' the two functions.
            Case 1 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot2 = 0.0
                    Case Is > 1100
                        ' Example: at 1150 degrees, 0.0678 * 0.5 = 0.0339, slightly below the
                        ' 0.0342727 that kfySSHot1 gives for the same row.
                        kfySSHot2 = 0.0 - (-0.0678) * (1200 - temperatura) / 100
                    Case Is > 1000
                        kfySSHot2 = 0.0678 - (-0.07730000000000001) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot2 = 0.1451 - (-0.13440000000000002) * (1000 - temperatura) / 100
                    Case Is > 800
                        ' The steepest segment of this row. At 850 degrees it gives 0.2795 +
                        ' 0.2618 * 0.5 = 0.4104.
                        kfySSHot2 = 0.2795 - (-0.2618) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot2 = 0.5413 - (-0.1583) * (800 - temperatura) / 100
                    Case Is > 600
                        kfySSHot2 = 0.6996 - (-0.11780000000000002) * (700 - temperatura) / 100
                    Case Is > 500
                        kfySSHot2 = 0.8174 - (-0.06009999999999993) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot2 = 0.8775 - (-0.05590000000000006) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot2 = 0.9334 - (-0.0827) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot2 = 1.0161 - (-0.05499999999999994) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot2 = 1.0711 - (-0.12529999999999997) * (200 - temperatura) / 100
                    Case Is > 20
                        ' At 60 degrees this gives 1.1964 + 0.1309 * 40 / 80 = 1.26185. At 20
                        ' degrees it reaches 1.3273, the Case Else value.
                        kfySSHot2 = 1.1964 - (-0.13090000000000002) * (100 - temperatura) / 80
                    Case Else
                        kfySSHot2 = 1.3273
                End Select
            Case 2 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot2 = 0.0
                    Case Is > 1100
                        ' As in kfySSHot1's row 2, this branch and the next share one slope, here
                        ' 0.097. The row is one straight line from 0.194 at 1000 degrees to 0 at
                        ' 1200.
                        kfySSHot2 = 0.0 - (-0.097) * (1200 - temperatura) / 100
                    Case Is > 1000
                        kfySSHot2 = 0.097 - (-0.097) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot2 = 0.194 - (-0.17719999999999997) * (1000 - temperatura) / 100
                    Case Is > 800
                        ' Example: at 850 degrees, 0.3712 + 0.2682 * 0.5 = 0.5053.
                        kfySSHot2 = 0.3712 - (-0.2682) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot2 = 0.6394 - (-0.13990000000000002) * (800 - temperatura) / 100
                    Case Is > 600
                        kfySSHot2 = 0.7793 - (-0.09450000000000003) * (700 - temperatura) / 100
                    Case Is > 500
                        kfySSHot2 = 0.8738 - (-0.05349999999999999) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot2 = 0.9273 - (-0.05030000000000001) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot2 = 0.9776 - (-0.0613999999999999) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot2 = 1.039 - (-0.062100000000000044) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot2 = 1.1011 - (-0.08640000000000003) * (200 - temperatura) / 100
                    Case Is > 20
                        ' At 20 degrees this gives 1.1875 + 0.1534 = 1.3409, matching Case Else.
                        kfySSHot2 = 1.1875 - (-0.15339999999999998) * (100 - temperatura) / 80
                    Case Else
                        kfySSHot2 = 1.3409
                End Select
            Case 3 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot2 = 0.0
                    Case Is > 1100
                        kfySSHot2 = 0.0 - (-0.05662) * (1200 - temperatura) / 100
                    Case Is > 1000
                        kfySSHot2 = 0.05662 - (-0.05662) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot2 = 0.11324 - (-0.03282) * (1000 - temperatura) / 100
                    Case Is > 800
                        kfySSHot2 = 0.14606 - (-0.024359999999999993) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot2 = 0.17042 - (-0.10606000000000002) * (800 - temperatura) / 100
                    Case Is > 600
                        kfySSHot2 = 0.27648 - (-0.31122) * (700 - temperatura) / 100
                    Case Is > 500
                        ' The steepest drop of the row, as in kfySSHot1's row 3. At 550 degrees it
                        ' gives 0.5877 + 0.4755 * 0.5 = 0.82545.
                        kfySSHot2 = 0.5877 - (-0.4754999999999999) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot2 = 1.0632 - (-0.09208000000000016) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot2 = 1.15528 - (-0.03488000000000002) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot2 = 1.19016 - (-0.025919999999999943) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot2 = 1.21608 - (-0.039959999999999996) * (200 - temperatura) / 100
                    Case Is > 20
                        ' At 20 degrees this gives 1.25604 + 0.03996 = 1.296, the Case Else value.
                        kfySSHot2 = 1.25604 - (-0.039959999999999996) * (100 - temperatura) / 80
                    Case Else
                        kfySSHot2 = 1.296
                End Select
            Case 4 + n
                Select Case temperatura
                    Case Is > 1200
                        kfySSHot2 = 0.0
                    Case Is > 1100
                        kfySSHot2 = 0.0 - (-0.0210282608695652) * (1200 - temperatura) / 100
                    Case Is > 1000
                        ' At 1000 degrees this gives twice 0.0210282608695652, which is
                        ' 0.0420565217391304, the base of the branch below.
                        kfySSHot2 = 0.0210282608695652 - (-0.0210282608695652) * (1100 - temperatura) / 100
                    Case Is > 900
                        kfySSHot2 = 0.0420565217391304 - (-0.08807391304347859) * (1000 - temperatura) / 100
                    Case Is > 800
                        kfySSHot2 = 0.130130434782609 - (-0.188695652173913) * (900 - temperatura) / 100
                    Case Is > 700
                        kfySSHot2 = 0.318826086956522 - (-0.114652173913043) * (800 - temperatura) / 100
                    Case Is > 600
                        ' Example: at 650 degrees, 0.433478261 + 0.203426087 * 0.5 = 0.535191.
                        kfySSHot2 = 0.433478260869565 - (-0.20342608695652198) * (700 - temperatura) / 100
                    Case Is > 500
                        kfySSHot2 = 0.636904347826087 - (-0.11444347826086909) * (600 - temperatura) / 100
                    Case Is > 400
                        kfySSHot2 = 0.751347826086956 - (-0.08649565217391397) * (500 - temperatura) / 100
                    Case Is > 300
                        kfySSHot2 = 0.83784347826087 - (-0.03359130434782598) * (400 - temperatura) / 100
                    Case Is > 200
                        kfySSHot2 = 0.871434782608696 - (-0.051000000000000045) * (300 - temperatura) / 100
                    Case Is > 100
                        kfySSHot2 = 0.922434782608696 - (-0.12193478260869406) * (200 - temperatura) / 100
                    Case Is > 20
                        ' At 60 degrees this gives 1.044369565 + 0.092586957 * 0.5 = 1.090663. At
                        ' 20 degrees it gives 1.13695652173913, matching Case Else.
                        kfySSHot2 = 1.04436956521739 - (-0.09258695652173987) * (100 - temperatura) / 80
                    Case Else
                        ' This is the last row of the table. A further Case 5 + n would be 21 for
                        ' open sections, the same number that reads row 3 for closed sections, so
                        ' the offsets would overlap further.
                        kfySSHot2 = 1.13695652173913
                End Select
        End Select

    End Function

#End Region

End Module
