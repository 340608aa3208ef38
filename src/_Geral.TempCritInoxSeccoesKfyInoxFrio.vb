' Converts between a temperature and a strength-reduction factor using piecewise linear tables.
' There is one table per steel grade, and the grade is selected through the shared variables
' tipo_aço and perfil. tempcritSSSections goes from a factor (kyth) to a temperature between 20
' and 1200, and kfySSCold goes from a temperature to a factor. Both read the same globals and
' choose a table with the same section rule, so a given tipo_aço picks a matching table in each.
' If the two selection blocks are ever changed, they must stay identical, or the two directions
' will read tables for different grades.
Partial Module _Geral

    ''' <summary>
    ''' Finds the bracket in the selected table whose upper bound exceeds kyth and interpolates
    ''' linearly between that bracket's two temperatures, which are 100 apart. Larger kyth gives a
    ''' lower temperature. kyth is passed ByRef but is only read. If tipo_aço matches none of the
    ''' five cases, no branch assigns the result, so the function returns the Double default of 0.
    ''' </summary>
    Function tempcritSSSections(ByRef kyth As Double) As Double

        ' The "Other" profile entry is stored under a label that depends on the interface
        ' language, so the comparison text has to follow My.Settings.UserLanguagePreference. Any
        ' language value other than "en" keeps the Portuguese label.
        Dim La As String = "Outro" ' "Other"
        If My.Settings.UserLanguagePreference = "en" Then
            La = "Other"
        End If
        Dim ajust As Integer
        ' VB binds And tighter than Or, so this reads as CHS or RHS or SHS, or "Other" with
        ' RadioButton3 checked, or "Other" with RadioButton2 checked. Or does not short-circuit,
        ' so DefPerfil's radio buttons are read even when perfil is CHS. The resulting offset
        ' shifts which tipo_aço values match the cases below. For example, tipo_aço = 18 selects
        ' the Case 0 table when ajust is 18, but the Case 2 table when ajust is 16.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or perfil = La And DefPerfil.RadioButton3.Checked = True Or perfil = La And DefPerfil.RadioButton2.Checked = True Then
            ajust = 18
        Else
            ajust = 16
        End If

        ' Each case holds twelve interpolating segments plus a floor. In every branch, the value
        ' is the bracket's upper temperature minus 100 times the fraction of the way kyth has
        ' moved from the lower breakpoint to the upper one.
        Select Case tipo_aço
            ' Worked example: kyth = 0.5 falls between 0.424184211 and 0.590210526. The fraction
            ' is 0.075815789 / 0.166026315 ≈ 0.4566, so the result is 800 − 45.66 ≈ 754.3.
            Case 0 + ajust
                If kyth < 0.049578947 Then
                    ' Both terms are written as differences from zero, so this reduces to 1200 −
                    ' 100·kyth/0.049578947. kyth = 0 gives exactly 1200, and a negative kyth would
                    ' give more than 1200, since no lower clamp exists.
                    tempcritSSSections = 1200 - (100 * (0 - kyth) / (0 - 0.049578947))
                ElseIf kyth < 0.109684211 Then
                    ' The strict < comparisons send a kyth exactly on a breakpoint into the next
                    ' segment. That segment's formula gives the same temperature there (here
                    ' 1100), so the curve stays continuous.
                    tempcritSSSections = 1100 - (100 * (0.049578947 - kyth) / (0.049578947 - 0.109684211))
                ElseIf kyth < 0.2368 Then
                    tempcritSSSections = 1000 - (100 * (0.109684211 - kyth) / (0.109684211 - 0.2368))
                ElseIf kyth < 0.424184211 Then
                    tempcritSSSections = 900 - (100 * (0.2368 - kyth) / (0.2368 - 0.424184211))
                ElseIf kyth < 0.590210526 Then
                    tempcritSSSections = 800 - (100 * (0.424184211 - kyth) / (0.424184211 - 0.590210526))
                ElseIf kyth < 0.717989474 Then
                    tempcritSSSections = 700 - (100 * (0.590210526 - kyth) / (0.590210526 - 0.717989474))
                ElseIf kyth < 0.7724 Then
                    tempcritSSSections = 600 - (100 * (0.717989474 - kyth) / (0.717989474 - 0.7724))
                ElseIf kyth < 0.846 Then
                    tempcritSSSections = 500 - (100 * (0.7724 - kyth) / (0.7724 - 0.846))
                ElseIf kyth < 0.8834 Then
                    tempcritSSSections = 400 - (100 * (0.846 - kyth) / (0.846 - 0.8834))
                ElseIf kyth < 0.9358 Then
                    tempcritSSSections = 300 - (100 * (0.8834 - kyth) / (0.8834 - 0.9358))
                ElseIf kyth < 1.172673684 Then
                    tempcritSSSections = 200 - (100 * (0.9358 - kyth) / (0.9358 - 1.172673684))
                ElseIf kyth < 1.424210526 Then
                    ' The last segment spans 100 down to 20, so it scales by 80 instead of 100. At
                    ' kyth = 1.424210526 it yields 100 − 80 = 20, which meets the Else value
                    ' without a jump.
                    tempcritSSSections = 100 - (80 * (1.172673684 - kyth) / (1.172673684 - 1.424210526))
                Else
                    ' Any kyth at or above the last breakpoint is clamped to 20, the lowest
                    ' temperature in the table.
                    tempcritSSSections = 20
                End If
            ' Same structure as Case 0, with round breakpoints. Example: kyth = 0.1 lies between
            ' 0.07 and 0.15, giving 1100 − 100·0.03/0.08 = 1062.5.
            Case 1 + ajust
                If kyth < 0.07 Then
                    tempcritSSSections = 1200 - (100 * (0 - kyth) / (0 - 0.07))
                ElseIf kyth < 0.15 Then
                    tempcritSSSections = 1100 - (100 * (0.07 - kyth) / (0.07 - 0.15))
                ElseIf kyth < 0.2888 Then
                    tempcritSSSections = 1000 - (100 * (0.15 - kyth) / (0.15 - 0.2888))
                ElseIf kyth < 0.5575 Then
                    tempcritSSSections = 900 - (100 * (0.2888 - kyth) / (0.2888 - 0.5575))
                ElseIf kyth < 0.7176 Then
                    tempcritSSSections = 800 - (100 * (0.5575 - kyth) / (0.5575 - 0.7176))
                ElseIf kyth < 0.8361 Then
                    tempcritSSSections = 700 - (100 * (0.7176 - kyth) / (0.7176 - 0.8361))
                ElseIf kyth < 0.899 Then
                    tempcritSSSections = 600 - (100 * (0.8361 - kyth) / (0.8361 - 0.899))
                ElseIf kyth < 0.95715 Then
                    tempcritSSSections = 500 - (100 * (0.899 - kyth) / (0.899 - 0.95715))
                ElseIf kyth < 1.0436 Then
                    tempcritSSSections = 400 - (100 * (0.95715 - kyth) / (0.95715 - 1.0436))
                ElseIf kyth < 1.0996 Then
                    tempcritSSSections = 300 - (100 * (1.0436 - kyth) / (1.0436 - 1.0996))
                ElseIf kyth < 1.2268 Then
                    tempcritSSSections = 200 - (100 * (1.0996 - kyth) / (1.0996 - 1.2268))
                ElseIf kyth < 1.36 Then
                    tempcritSSSections = 100 - (80 * (1.2268 - kyth) / (1.2268 - 1.36))
                Else
                    tempcritSSSections = 20
                End If
            ' Third grade table, with breakpoints rising from 0.1 to 1.375. Example: kyth = 1.0
            ' lies between 0.94935 and 1.0016, giving 500 − 100·0.05065/0.05225 ≈ 403.1.
            Case 2 + ajust
                If kyth < 0.1 Then
                    tempcritSSSections = 1200 - (100 * (0 - kyth) / (0 - 0.1))
                ElseIf kyth < 0.2 Then
                    tempcritSSSections = 1100 - (100 * (0.1 - kyth) / (0.1 - 0.2))
                ElseIf kyth < 0.3826 Then
                    tempcritSSSections = 1000 - (100 * (0.2 - kyth) / (0.2 - 0.3826))
                ElseIf kyth < 0.6575 Then
                    tempcritSSSections = 900 - (100 * (0.3826 - kyth) / (0.3826 - 0.6575))
                ElseIf kyth < 0.79875 Then
                    tempcritSSSections = 800 - (100 * (0.6575 - kyth) / (0.6575 - 0.79875))
                ElseIf kyth < 0.89415 Then
                    tempcritSSSections = 700 - (100 * (0.79875 - kyth) / (0.79875 - 0.89415))
                ElseIf kyth < 0.94935 Then
                    tempcritSSSections = 600 - (100 * (0.89415 - kyth) / (0.89415 - 0.94935))
                ElseIf kyth < 1.0016 Then
                    tempcritSSSections = 500 - (100 * (0.94935 - kyth) / (0.94935 - 1.0016))
                ElseIf kyth < 1.0652 Then
                    tempcritSSSections = 400 - (100 * (1.0016 - kyth) / (1.0016 - 1.0652))
                ElseIf kyth < 1.12875 Then
                    tempcritSSSections = 300 - (100 * (1.0652 - kyth) / (1.0652 - 1.12875))
                ElseIf kyth < 1.2175 Then
                    tempcritSSSections = 200 - (100 * (1.12875 - kyth) / (1.12875 - 1.2175))
                ElseIf kyth < 1.375 Then
                    tempcritSSSections = 100 - (80 * (1.2175 - kyth) / (1.2175 - 1.375))
                Else
                    tempcritSSSections = 20
                End If
            ' Fourth grade table. Its breakpoints are closely spaced above 1.0, so small changes
            ' in kyth between 1.04 and 1.27 move the temperature by several hundred degrees.
            Case 3 + ajust
                If kyth < 0.055155769 Then
                    tempcritSSSections = 1200 - (100 * (0 - kyth) / (0 - 0.055155769))
                ElseIf kyth < 0.110311538 Then
                    tempcritSSSections = 1100 - (100 * (0.055155769 - kyth) / (0.055155769 - 0.110311538))
                ElseIf kyth < 0.142480769 Then
                    tempcritSSSections = 1000 - (100 * (0.110311538 - kyth) / (0.110311538 - 0.142480769))
                ElseIf kyth < 0.166515385 Then
                    tempcritSSSections = 900 - (100 * (0.142480769 - kyth) / (0.142480769 - 0.166515385))
                ElseIf kyth < 0.269792308 Then
                    tempcritSSSections = 800 - (100 * (0.166515385 - kyth) / (0.166515385 - 0.269792308))
                ElseIf kyth < 0.574615385 Then
                    tempcritSSSections = 700 - (100 * (0.269792308 - kyth) / (0.269792308 - 0.574615385))
                ElseIf kyth < 1.040769231 Then
                    tempcritSSSections = 600 - (100 * (0.574615385 - kyth) / (0.574615385 - 1.040769231))
                ElseIf kyth < 1.131146154 Then
                    tempcritSSSections = 500 - (100 * (1.040769231 - kyth) / (1.040769231 - 1.131146154))
                ElseIf kyth < 1.168130769 Then
                    tempcritSSSections = 400 - (100 * (1.131146154 - kyth) / (1.131146154 - 1.168130769))
                ElseIf kyth < 1.193538462 Then
                    tempcritSSSections = 300 - (100 * (1.168130769 - kyth) / (1.168130769 - 1.193538462))
                ElseIf kyth < 1.231961538 Then
                    tempcritSSSections = 200 - (100 * (1.193538462 - kyth) / (1.193538462 - 1.231961538))
                ElseIf kyth < 1.270384615 Then
                    tempcritSSSections = 100 - (80 * (1.231961538 - kyth) / (1.231961538 - 1.270384615))
                Else
                    tempcritSSSections = 20
                End If
            ' Fifth grade table. Its first two breakpoints are close to zero, so any kyth above
            ' 0.043055556 already gives 1000 or less.
            Case 4 + ajust
                If kyth < 0.021527778 Then
                    tempcritSSSections = 1200 - (100 * (0 - kyth) / (0 - 0.021527778))
                ElseIf kyth < 0.043055556 Then
                    tempcritSSSections = 1100 - (100 * (0.021527778 - kyth) / (0.021527778 - 0.043055556))
                ElseIf kyth < 0.133 Then
                    tempcritSSSections = 1000 - (100 * (0.043055556 - kyth) / (0.043055556 - 0.133))
                ElseIf kyth < 0.325144444 Then
                    tempcritSSSections = 900 - (100 * (0.133 - kyth) / (0.133 - 0.325144444))
                ElseIf kyth < 0.441555556 Then
                    tempcritSSSections = 800 - (100 * (0.325144444 - kyth) / (0.325144444 - 0.441555556))
                ElseIf kyth < 0.6469 Then
                    tempcritSSSections = 700 - (100 * (0.441555556 - kyth) / (0.441555556 - 0.6469))
                ElseIf kyth < 0.762666667 Then
                    tempcritSSSections = 600 - (100 * (0.6469 - kyth) / (0.6469 - 0.762666667))
                ElseIf kyth < 0.850044444 Then
                    tempcritSSSections = 500 - (100 * (0.762666667 - kyth) / (0.762666667 - 0.850044444))
                ElseIf kyth < 0.884666667 Then
                    tempcritSSSections = 400 - (100 * (0.850044444 - kyth) / (0.850044444 - 0.884666667))
                ElseIf kyth < 0.936888889 Then
                    tempcritSSSections = 300 - (100 * (0.884666667 - kyth) / (0.884666667 - 0.936888889))
                ElseIf kyth < 1.061666667 Then
                    tempcritSSSections = 200 - (100 * (0.936888889 - kyth) / (0.936888889 - 1.061666667))
                ElseIf kyth < 1.155555556 Then
                    tempcritSSSections = 100 - (80 * (1.061666667 - kyth) / (1.061666667 - 1.155555556))
                Else
                    tempcritSSSections = 20
                End If
        End Select

    End Function

    ''' <summary>
    ''' Reverse direction: for a temperature it returns the factor interpolated within the selected
    ''' grade's table. Each branch starts from the factor at the bracket's upper temperature and
    ''' adds the slope times the distance below that temperature. The table is chosen by the same
    ''' tipo_aço/ajust rule as tempcritSSSections. temperatura is passed ByRef but only read. If
    ''' tipo_aço matches no case, the function returns 0.
    ''' </summary>
    Function kfySSCold(ByRef temperatura As Double) As Double

        ' Must produce the same label as in tempcritSSSections so that an "Other" profile chooses
        ' the same offset in both functions.
        Dim La As String = "Outro" ' "Other"
        If My.Settings.UserLanguagePreference = "en" Then
            La = "Other"
        End If
        Dim ajust As Integer
        ' Copy of the section test above, with the same And-before-Or grouping. If only one of the
        ' two copies is changed, the conversions in the two directions would read different grade
        ' tables.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or perfil = La And DefPerfil.RadioButton3.Checked = True Or perfil = La And DefPerfil.RadioButton2.Checked = True Then
            ajust = 18
        Else
            ajust = 16
        End If

        ' Within every case, the comparisons run from the hottest bracket down, and each > test
        ' excludes the bracket above it. A temperature equal to a breakpoint therefore lands in
        ' the lower bracket, where the distance term is zero.
        Select Case tipo_aço
            ' Worked example: temperatura = 650 falls between 600 and 700. The result is
            ' 0.558486956521739 + 0.12329565·(700 − 650)/100 ≈ 0.5585 + 0.0616 ≈ 0.6201.
            Case 0 + ajust
                If temperatura > 1200 Then
                    ' Above the table's top temperature the factor is fixed at zero, whatever the
                    ' grade.
                    kfySSCold = 0
                ElseIf temperatura > 1100 Then
                    ' The slope constant is negative and is subtracted, so the factor grows as the
                    ' temperature falls. At 1100 this gives 0.0461739130434783, which is exactly
                    ' the anchor used by the next branch.
                    kfySSCold = 0 - ((-0.0461739130434783 * (1200 - temperatura)) / 100)
                ElseIf temperatura > 1000 Then
                    kfySSCold = 0.0461739130434783 - ((-0.0555652173913047 * (1100 - temperatura)) / 100)
                ElseIf temperatura > 900 Then
                    kfySSCold = 0.101739130434783 - ((-0.118886956521739 * (1000 - temperatura)) / 100)
                ElseIf temperatura > 800 Then
                    kfySSCold = 0.220626086956522 - ((-0.17674347826086897 * (900 - temperatura)) / 100)
                ElseIf temperatura > 700 Then
                    kfySSCold = 0.397369565217391 - ((-0.161117391304348 * (800 - temperatura)) / 100)
                ElseIf temperatura > 600 Then
                    kfySSCold = 0.558486956521739 - ((-0.12329565217391303 * (700 - temperatura)) / 100)
                ElseIf temperatura > 500 Then
                    kfySSCold = 0.681782608695652 - ((-0.054495652173913056 * (600 - temperatura)) / 100)
                ElseIf temperatura > 400 Then
                    kfySSCold = 0.736278260869565 - ((-0.0709043478260869 * (500 - temperatura)) / 100)
                ElseIf temperatura > 300 Then
                    kfySSCold = 0.807182608695652 - ((-0.03686086956521806 * (400 - temperatura)) / 100)
                ElseIf temperatura > 200 Then
                    kfySSCold = 0.84404347826087 - ((-0.050243478260868946 * (300 - temperatura)) / 100)
                ElseIf temperatura > 100 Then
                    kfySSCold = 0.894286956521739 - ((-0.21913913043478106 * (200 - temperatura)) / 100)
                ElseIf temperatura > 20 Then
                    ' The bottom bracket covers 100 down to 20 and so divides by 80. At 20 it
                    ' reaches 1.11342608695652 + 0.23700869565218 = 1.3504347826087, which matches
                    ' the Else constant.
                    kfySSCold = 1.11342608695652 - ((-0.23700869565217997 * (100 - temperatura)) / 80)
                Else
                    ' At 20 or below, and for any colder or negative input, the factor stays at
                    ' the table's end value, which is above 1 for this grade.
                    kfySSCold = 1.3504347826087
                End If
            ' Second grade table. Example: 450 lies between 400 and 500, giving 0.852916666666667
            ' + 0.053395833·0.5 ≈ 0.8796.
            Case 1 + ajust
                If temperatura > 1200 Then
                    kfySSCold = 0
                ElseIf temperatura > 1100 Then
                    kfySSCold = 0 - ((-0.0653333333333333 * (1200 - temperatura)) / 100)
                ElseIf temperatura > 1000 Then
                    kfySSCold = 0.0653333333333333 - ((-0.07416666666666671 * (1100 - temperatura)) / 100)
                ElseIf temperatura > 900 Then
                    kfySSCold = 0.1395 - ((-0.12934999999999997 * (1000 - temperatura)) / 100)
                ElseIf temperatura > 800 Then
                    kfySSCold = 0.26885 - ((-0.253941666666667 * (900 - temperatura)) / 100)
                ElseIf temperatura > 700 Then
                    kfySSCold = 0.522791666666667 - ((-0.15630833333333305 * (800 - temperatura)) / 100)
                ElseIf temperatura > 600 Then
                    kfySSCold = 0.6791 - ((-0.11709999999999998 * (700 - temperatura)) / 100)
                ElseIf temperatura > 500 Then
                    kfySSCold = 0.7962 - ((-0.05671666666666697 * (600 - temperatura)) / 100)
                ElseIf temperatura > 400 Then
                    kfySSCold = 0.852916666666667 - ((-0.053395833333332976 * (500 - temperatura)) / 100)
                ElseIf temperatura > 300 Then
                    kfySSCold = 0.9063125 - ((-0.07848750000000004 * (400 - temperatura)) / 100)
                ElseIf temperatura > 200 Then
                    kfySSCold = 0.9848 - ((-0.05389999999999995 * (300 - temperatura)) / 100)
                ElseIf temperatura > 100 Then
                    kfySSCold = 1.0387 - ((-0.123 * (200 - temperatura)) / 100)
                ElseIf temperatura > 20 Then
                    kfySSCold = 1.1617 - ((-0.12830000000000008 * (100 - temperatura)) / 80)
                Else
                    kfySSCold = 1.29
                End If
            ' Third grade table. Its two hottest segments share the slope 0.0945, so the factor is
            ' 0.189 at 1000 and 0.0945 at 1100.
            Case 2 + ajust
                If temperatura > 1200 Then
                    kfySSCold = 0
                ElseIf temperatura > 1100 Then
                    kfySSCold = 0 - ((-0.0945 * (1200 - temperatura)) / 100)
                ElseIf temperatura > 1000 Then
                    kfySSCold = 0.0945 - ((-0.0945 * (1100 - temperatura)) / 100)
                ElseIf temperatura > 900 Then
                    kfySSCold = 0.189 - ((-0.17270000000000002 * (1000 - temperatura)) / 100)
                ElseIf temperatura > 800 Then
                    kfySSCold = 0.3617 - ((-0.26259999999999994 * (900 - temperatura)) / 100)
                ElseIf temperatura > 700 Then
                    kfySSCold = 0.6243 - ((-0.13880000000000003 * (800 - temperatura)) / 100)
                ElseIf temperatura > 600 Then
                    kfySSCold = 0.7631 - ((-0.0938 * (700 - temperatura)) / 100)
                ElseIf temperatura > 500 Then
                    kfySSCold = 0.8569 - ((-0.052000000000000046 * (600 - temperatura)) / 100)
                ElseIf temperatura > 400 Then
                    kfySSCold = 0.9089 - ((-0.048699999999999966 * (500 - temperatura)) / 100)
                ElseIf temperatura > 300 Then
                    kfySSCold = 0.9576 - ((-0.0596000000000001 * (400 - temperatura)) / 100)
                ElseIf temperatura > 200 Then
                    kfySSCold = 1.0172 - ((-0.060899999999999954 * (300 - temperatura)) / 100)
                ElseIf temperatura > 100 Then
                    kfySSCold = 1.0781 - ((-0.08440000000000003 * (200 - temperatura)) / 100)
                ElseIf temperatura > 20 Then
                    kfySSCold = 1.1625 - ((-0.1499999999999999 * (100 - temperatura)) / 80)
                Else
                    kfySSCold = 1.3125
                End If
            ' Fourth grade table. Its rise is steepest between 600 and 500, going from 0.55125 to
            ' 1.000714286, and the factor already exceeds 1 from 500 downward.
            Case 3 + ajust
                If temperatura > 1200 Then
                    kfySSCold = 0
                ElseIf temperatura > 1100 Then
                    kfySSCold = 0 - ((-0.052541071 * (1200 - temperatura)) / 100)
                ElseIf temperatura > 1000 Then
                    kfySSCold = 0.052541071 - ((-0.052541072 * (1100 - temperatura)) / 100)
                ElseIf temperatura > 900 Then
                    kfySSCold = 0.105082143 - ((-0.031007143 * (1000 - temperatura)) / 100)
                ElseIf temperatura > 800 Then
                    kfySSCold = 0.136089286 - ((-0.023453571000000006 * (900 - temperatura)) / 100)
                ElseIf temperatura > 700 Then
                    kfySSCold = 0.159542857 - ((-0.09830714300000001 * (800 - temperatura)) / 100)
                ElseIf temperatura > 600 Then
                    kfySSCold = 0.25785 - ((-0.2934 * (700 - temperatura)) / 100)
                ElseIf temperatura > 500 Then
                    kfySSCold = 0.55125 - ((-0.449464286 * (600 - temperatura)) / 100)
                ElseIf temperatura > 400 Then
                    kfySSCold = 1.000714286 - ((-0.08733571399999995 * (500 - temperatura)) / 100)
                ElseIf temperatura > 300 Then
                    kfySSCold = 1.08805 - ((-0.04074285700000013 * (400 - temperatura)) / 100)
                ElseIf temperatura > 200 Then
                    kfySSCold = 1.128792857 - ((-0.024492856999999812 * (300 - temperatura)) / 100)
                ElseIf temperatura > 100 Then
                    kfySSCold = 1.153285714 - ((-0.03567857200000013 * (200 - temperatura)) / 100)
                ElseIf temperatura > 20 Then
                    kfySSCold = 1.188964286 - ((-0.03567857100000005 * (100 - temperatura)) / 80)
                Else
                    kfySSCold = 1.224642857
                End If
            ' Fifth grade table. Example: 750 lies between 700 and 800, giving 0.3169 + 0.1141·0.5
            ' ≈ 0.3740.
            Case 4 + ajust
                If temperatura > 1200 Then
                    kfySSCold = 0
                ElseIf temperatura > 1100 Then
                    kfySSCold = 0 - ((-0.0209 * (1200 - temperatura)) / 100)
                ElseIf temperatura > 1000 Then
                    kfySSCold = 0.0209 - ((-0.0209 * (1100 - temperatura)) / 100)
                ElseIf temperatura > 900 Then
                    kfySSCold = 0.0418 - ((-0.0875 * (1000 - temperatura)) / 100)
                ElseIf temperatura > 800 Then
                    kfySSCold = 0.1293 - ((-0.18760000000000002 * (900 - temperatura)) / 100)
                ElseIf temperatura > 700 Then
                    kfySSCold = 0.3169 - ((-0.11409999999999998 * (800 - temperatura)) / 100)
                ElseIf temperatura > 600 Then
                    kfySSCold = 0.431 - ((-0.20280000000000004 * (700 - temperatura)) / 100)
                ElseIf temperatura > 500 Then
                    kfySSCold = 0.6338 - ((-0.11409999999999998 * (600 - temperatura)) / 100)
                ElseIf temperatura > 400 Then
                    kfySSCold = 0.7479 - ((-0.08619999999999994 * (500 - temperatura)) / 100)
                ElseIf temperatura > 300 Then
                    kfySSCold = 0.8341 - ((-0.033299999999999996 * (400 - temperatura)) / 100)
                ElseIf temperatura > 200 Then
                    kfySSCold = 0.8674 - ((-0.05060000000000009 * (300 - temperatura)) / 100)
                ElseIf temperatura > 100 Then
                    kfySSCold = 0.918 - ((-0.12109999999999987 * (200 - temperatura)) / 100)
                ElseIf temperatura > 20 Then
                    kfySSCold = 1.0391 - ((-0.09220000000000006 * (100 - temperatura)) / 80)
                Else
                    ' End value for this grade at 20 or below. It equals 1.0391 + 0.0922, the
                    ' bottom segment evaluated at 20.
                    kfySSCold = 1.1313
                End If
        End Select

    End Function
End Module
