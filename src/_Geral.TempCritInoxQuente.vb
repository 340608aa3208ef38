' Turns a value kyth into a result between 1200 and 20 by piecewise linear interpolation over
' fixed breakpoint tables, with one table for each of five steel type codes. The two functions
' hold identical type 0 tables and different tables for types 1 to 4. Each call first derives an
' offset of 16 or 18 from the shared perfil value and the DefPerfil radio buttons. It then matches
' the shared tipo_aço code against that offset plus 0 to 4 to pick a table. Ascending kyth
' breakpoints map to results that fall in steps of 100 from 1200 to 100, then by 80 to a floor of
' 20. Because this shared state is read at call time, perfil, tipo_aço and the form must already
' be set when either function runs.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Reflection
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module _Geral

    ''' <summary>
    ''' Interpolates kyth in the first set of tables. kyth is only read, never assigned, even though
    ''' it is passed ByRef. When tipo_aço matches none of the five computed codes, no branch assigns
    ''' the result, so the function returns the Double default of 0, a value outside the normal 20
    ''' to 1200 range.
    ''' </summary>
    Public Function tempcritSSHot1(ByRef kyth As Double) As Double
        ' The generic profile name depends on the saved UI language. It is "Outro" by default and
        ' "Other" when the preference is "en", so the perfil comparison below matches in either
        ' language.
        Dim idioma As String = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then idioma = "Other"
        ' somaprot shifts which tipo_aço codes reach the tables. With 18 the accepted codes are 18
        ' to 22; with 16 they are 16 to 20.
        Dim somaprot As Integer
        ' VB's Or and And do not short-circuit, so the DefPerfil radio buttons are read on every
        ' call, even when perfil already equals CHS, RHS or SHS. The generic profile gets offset
        ' 18 only when RadioButton2 or RadioButton3 is checked.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or (perfil = idioma And _
                                                                  DefPerfil.RadioButton3.Checked) Or _
            (perfil = idioma And DefPerfil.RadioButton2.Checked) Then
            somaprot = 18
        Else
            somaprot = 16
        End If

        ' The case labels are computed at run time from somaprot, so a code has no fixed meaning
        ' on its own. For example, 18 selects the type 0 table under offset 18 but the type 2
        ' table under offset 16.
        Select Case tipo_aço
            Case 0 + somaprot
                ' Breakpoints are strictly ascending, so each ElseIf only needs to test the upper
                ' bound; earlier branches have already excluded smaller kyth. A kyth exactly on a
                ' breakpoint falls into the next band. That gives the same value, because each
                ' band starts at its lower breakpoint's value and ends 100 lower, so the curve is
                ' continuous.
                If kyth < 0.047714286 Then
                    ' The first band runs from 1200 at kyth = 0 to 1100 at the first breakpoint.
                    ' Example: kyth = 0.02 gives 1200 - 100 * 0.02 / 0.047714286 ≈ 1158.08.
                    ' Negative kyth also lands here and extrapolates above 1200: kyth = -0.1 gives
                    ' about 1409.6.
                    tempcritSSHot1 = 1200 - (100 * (0 - kyth) / (0 - 0.047714286))
                ElseIf kyth < 0.105333333 Then
                    ' General band formula: with lower breakpoint a, upper breakpoint b and start
                    ' value T, the result is T - 100 * (a - kyth) / (a - b). Inside the band both
                    ' differences are negative or zero, so the fraction runs from 0 to 1 and the
                    ' result falls linearly from T to T - 100.
                    tempcritSSHot1 = 1100 - (100 * (0.047714286 - kyth) / (0.047714286 - 0.105333333))
                ElseIf kyth < 0.227942857 Then
                    tempcritSSHot1 = 1000 - (100 * (0.105333333 - kyth) / (0.105333333 - 0.227942857))
                ElseIf kyth < 0.4095 Then
                    tempcritSSHot1 = 900 - (100 * (0.227942857 - kyth) / (0.227942857 - 0.4095))
                ElseIf kyth < 0.572838095 Then
                    ' Worked example: kyth = 0.5 lies between 0.4095 and 0.572838095. This gives
                    ' 800 - 100 * (-0.0905) / (-0.163338095) ≈ 800 - 55.41 = 744.59.
                    tempcritSSHot1 = 800 - (100 * (0.4095 - kyth) / (0.4095 - 0.572838095))
                ElseIf kyth < 0.698161905 Then
                    tempcritSSHot1 = 700 - (100 * (0.572838095 - kyth) / (0.572838095 - 0.698161905))
                ElseIf kyth < 0.752619048 Then
                    tempcritSSHot1 = 600 - (100 * (0.698161905 - kyth) / (0.698161905 - 0.752619048))
                ElseIf kyth < 0.824742857 Then
                    tempcritSSHot1 = 500 - (100 * (0.752619048 - kyth) / (0.752619048 - 0.824742857))
                ElseIf kyth < 0.861847619 Then
                    tempcritSSHot1 = 400 - (100 * (0.824742857 - kyth) / (0.824742857 - 0.861847619))
                ElseIf kyth < 0.913066667 Then
                    tempcritSSHot1 = 300 - (100 * (0.861847619 - kyth) / (0.861847619 - 0.913066667))
                ElseIf kyth < 1.140228571 Then
                    tempcritSSHot1 = 200 - (100 * (0.913066667 - kyth) / (0.913066667 - 1.140228571))
                ElseIf kyth < 1.383809524 Then
                    ' The last interpolated band uses 80 instead of 100, so it ends at 20 and
                    ' meets the flat floor below. Example: kyth = 1.2 gives 100 - 80 * 0.059771 /
                    ' 0.243581 ≈ 80.37.
                    tempcritSSHot1 = 100 - (80 * (1.140228571 - kyth) / (1.140228571 - 1.383809524))
                Else
                    ' At or above the last breakpoint the result is held at 20, however large kyth
                    ' gets.
                    tempcritSSHot1 = 20
                End If
            ' The type 1 table has the same shape with its own breakpoints. Each breakpoint
            ' appears both as the upper bound of one band and as the lower bound of the next, so
            ' any edit must change every copy of that constant or the curve will jump.
            Case 1 + somaprot
                If kyth < 0.068545455 Then
                    tempcritSSHot1 = 1200 - (100 * (0 - kyth) / (0 - 0.068545455))
                ElseIf kyth < 0.146727273 Then
                    tempcritSSHot1 = 1100 - (100 * (0.068545455 - kyth) / (0.068545455 - 0.146727273))
                ElseIf kyth < 0.282581818 Then
                    tempcritSSHot1 = 1000 - (100 * (0.146727273 - kyth) / (0.146727273 - 0.282581818))
                ElseIf kyth < 0.546681818 Then
                    tempcritSSHot1 = 900 - (100 * (0.282581818 - kyth) / (0.282581818 - 0.546681818))
                ElseIf kyth < 0.7056 Then
                    tempcritSSHot1 = 800 - (100 * (0.546681818 - kyth) / (0.546681818 - 0.7056))
                ElseIf kyth < 0.823663636 Then
                    tempcritSSHot1 = 700 - (100 * (0.7056 - kyth) / (0.7056 - 0.823663636))
                ElseIf kyth < 0.884636364 Then
                    tempcritSSHot1 = 600 - (100 * (0.823663636 - kyth) / (0.823663636 - 0.884636364))
                ElseIf kyth < 0.941304545 Then
                    tempcritSSHot1 = 500 - (100 * (0.884636364 - kyth) / (0.884636364 - 0.941304545))
                ElseIf kyth < 1.025272727 Then
                    tempcritSSHot1 = 400 - (100 * (0.941304545 - kyth) / (0.941304545 - 1.025272727))
                ElseIf kyth < 1.080618182 Then
                    tempcritSSHot1 = 300 - (100 * (1.025272727 - kyth) / (1.025272727 - 1.080618182))
                ElseIf kyth < 1.206509091 Then
                    tempcritSSHot1 = 200 - (100 * (1.080618182 - kyth) / (1.080618182 - 1.206509091))
                ElseIf kyth < 1.338181818 Then
                    tempcritSSHot1 = 100 - (80 * (1.206509091 - kyth) / (1.206509091 - 1.338181818))
                Else
                    tempcritSSHot1 = 20
                End If
            ' In the type 2 table the first two breakpoints are evenly spaced (0.099 and 0.198).
            ' Over 0 to 0.198 the result is therefore a single straight line from 1200 to 1000.
            Case 2 + somaprot
                If kyth < 0.099 Then
                    tempcritSSHot1 = 1200 - (100 * (0 - kyth) / (0 - 0.099))
                ElseIf kyth < 0.198 Then
                    tempcritSSHot1 = 1100 - (100 * (0.099 - kyth) / (0.099 - 0.198))
                ElseIf kyth < 0.3788 Then
                    tempcritSSHot1 = 1000 - (100 * (0.198 - kyth) / (0.198 - 0.3788))
                ElseIf kyth < 0.651454545 Then
                    tempcritSSHot1 = 900 - (100 * (0.3788 - kyth) / (0.3788 - 0.651454545))
                ElseIf kyth < 0.792272727 Then
                    tempcritSSHot1 = 800 - (100 * (0.651454545 - kyth) / (0.651454545 - 0.792272727))
                ElseIf kyth < 0.887372727 Then
                    tempcritSSHot1 = 700 - (100 * (0.792272727 - kyth) / (0.792272727 - 0.887372727))
                ElseIf kyth < 0.942 Then
                    tempcritSSHot1 = 600 - (100 * (0.887372727 - kyth) / (0.887372727 - 0.942))
                ElseIf kyth < 0.9936 Then
                    tempcritSSHot1 = 500 - (100 * (0.942 - kyth) / (0.942 - 0.9936))
                ElseIf kyth < 1.056472727 Then
                    tempcritSSHot1 = 400 - (100 * (0.9936 - kyth) / (0.9936 - 1.056472727))
                ElseIf kyth < 1.119545455 Then
                    tempcritSSHot1 = 300 - (100 * (1.056472727 - kyth) / (1.056472727 - 1.119545455))
                ElseIf kyth < 1.2075 Then
                    tempcritSSHot1 = 200 - (100 * (1.119545455 - kyth) / (1.119545455 - 1.2075))
                ElseIf kyth < 1.363636364 Then
                    tempcritSSHot1 = 100 - (80 * (1.2075 - kyth) / (1.2075 - 1.363636364))
                Else
                    tempcritSSHot1 = 20
                End If
            ' The type 3 breakpoints are packed closely below 0.16 and above 1.0, so the result
            ' drops steeply there. In contrast, the band from 600 to 500 spans about 0.45 of kyth
            ' (0.55125 to 1.000714286).
            Case 3 + somaprot
                If kyth < 0.052541071 Then
                    tempcritSSHot1 = 1200 - (100 * (0 - kyth) / (0 - 0.052541071))
                ElseIf kyth < 0.105082143 Then
                    tempcritSSHot1 = 1100 - (100 * (0.052541071 - kyth) / (0.052541071 - 0.105082143))
                ElseIf kyth < 0.136089286 Then
                    tempcritSSHot1 = 1000 - (100 * (0.105082143 - kyth) / (0.105082143 - 0.136089286))
                ElseIf kyth < 0.159542857 Then
                    tempcritSSHot1 = 900 - (100 * (0.136089286 - kyth) / (0.136089286 - 0.159542857))
                ElseIf kyth < 0.25785 Then
                    tempcritSSHot1 = 800 - (100 * (0.159542857 - kyth) / (0.159542857 - 0.25785))
                ElseIf kyth < 0.55125 Then
                    tempcritSSHot1 = 700 - (100 * (0.25785 - kyth) / (0.25785 - 0.55125))
                ElseIf kyth < 1.000714286 Then
                    tempcritSSHot1 = 600 - (100 * (0.55125 - kyth) / (0.55125 - 1.000714286))
                ElseIf kyth < 1.08805 Then
                    tempcritSSHot1 = 500 - (100 * (1.000714286 - kyth) / (1.000714286 - 1.08805))
                ElseIf kyth < 1.128792857 Then
                    tempcritSSHot1 = 400 - (100 * (1.08805 - kyth) / (1.08805 - 1.128792857))
                ElseIf kyth < 1.153285714 Then
                    tempcritSSHot1 = 300 - (100 * (1.128792857 - kyth) / (1.128792857 - 1.153285714))
                ElseIf kyth < 1.188964286 Then
                    tempcritSSHot1 = 200 - (100 * (1.153285714 - kyth) / (1.153285714 - 1.188964286))
                ElseIf kyth < 1.224642857 Then
                    tempcritSSHot1 = 100 - (80 * (1.188964286 - kyth) / (1.188964286 - 1.224642857))
                Else
                    tempcritSSHot1 = 20
                End If
            ' In the type 4 table the first two bands have equal width, giving one slope from 1200
            ' to 1000. Example: kyth = 0.01 gives 1200 - 100 * 0.01 / 0.021436957 ≈ 1153.35.
            Case 4 + somaprot
                If kyth < 0.021436957 Then
                    tempcritSSHot1 = 1200 - (100 * (0 - kyth) / (0 - 0.021436957))
                ElseIf kyth < 0.042873913 Then
                    tempcritSSHot1 = 1100 - (100 * (0.021436957 - kyth) / (0.021436957 - 0.042873913))
                ElseIf kyth < 0.132478261 Then
                    tempcritSSHot1 = 1000 - (100 * (0.042873913 - kyth) / (0.042873913 - 0.132478261))
                ElseIf kyth < 0.323995652 Then
                    tempcritSSHot1 = 900 - (100 * (0.132478261 - kyth) / (0.132478261 - 0.323995652))
                ElseIf kyth < 0.440086957 Then
                    tempcritSSHot1 = 800 - (100 * (0.323995652 - kyth) / (0.323995652 - 0.440086957))
                ElseIf kyth < 0.645082609 Then
                    tempcritSSHot1 = 700 - (100 * (0.440086957 - kyth) / (0.440086957 - 0.645082609))
                ElseIf kyth < 0.760608696 Then
                    tempcritSSHot1 = 600 - (100 * (0.645082609 - kyth) / (0.645082609 - 0.760608696))
                ElseIf kyth < 0.847826087 Then
                    tempcritSSHot1 = 500 - (100 * (0.760608696 - kyth) / (0.760608696 - 0.847826087))
                ElseIf kyth < 0.88226087 Then
                    tempcritSSHot1 = 400 - (100 * (0.847826087 - kyth) / (0.847826087 - 0.88226087))
                ElseIf kyth < 0.93426087 Then
                    tempcritSSHot1 = 300 - (100 * (0.88226087 - kyth) / (0.88226087 - 0.93426087))
                ElseIf kyth < 1.058521739 Then
                    tempcritSSHot1 = 200 - (100 * (0.93426087 - kyth) / (0.93426087 - 1.058521739))
                ElseIf kyth < 1.152173913 Then
                    tempcritSSHot1 = 100 - (80 * (1.058521739 - kyth) / (1.058521739 - 1.152173913))
                Else
                    tempcritSSHot1 = 20
                End If
            ' Codes outside the five computed labels assign nothing, so the function returns 0.
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' Same offset logic, shared state and interpolation scheme as tempcritSSHot1, but the type 1
    ''' to 4 tables use different breakpoints, mostly written to four decimals. For the same kyth
    ''' and type the two functions can differ by several units. An unmatched tipo_aço again yields
    ''' 0.
    ''' </summary>
    Public Function tempcritSSHot2(ByRef kyth As Double) As Double
        ' This language check and the profile test below duplicate those in tempcritSSHot1. Both
        ' copies need to stay identical, or the two functions will apply different offsets to the
        ' same profile.
        Dim idioma As String = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then idioma = "Other"
        Dim somaprot As Integer
        ' Gives offset 18 for the tube profiles, or for the generic profile with RadioButton2 or
        ' RadioButton3 checked, and 16 otherwise. Every operand is evaluated.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or (perfil = idioma And _
                                    DefPerfil.RadioButton3.Checked) Or _
            (perfil = idioma And DefPerfil.RadioButton2.Checked) Then
            somaprot = 18
        Else
            somaprot = 16
        End If

        Select Case tipo_aço
            ' This type 0 table is numerically identical to the one in tempcritSSHot1, so both
            ' functions return the same result for this type.
            Case 0 + somaprot
                If kyth < 0.047714286 Then
                    tempcritSSHot2 = 1200 - (100 * (0 - kyth) / (0 - 0.047714286))
                ElseIf kyth < 0.105333333 Then
                    tempcritSSHot2 = 1100 - (100 * (0.047714286 - kyth) / (0.047714286 - 0.105333333))
                ElseIf kyth < 0.227942857 Then
                    tempcritSSHot2 = 1000 - (100 * (0.105333333 - kyth) / (0.105333333 - 0.227942857))
                ElseIf kyth < 0.4095 Then
                    tempcritSSHot2 = 900 - (100 * (0.227942857 - kyth) / (0.227942857 - 0.4095))
                ElseIf kyth < 0.572838095 Then
                    tempcritSSHot2 = 800 - (100 * (0.4095 - kyth) / (0.4095 - 0.572838095))
                ElseIf kyth < 0.698161905 Then
                    tempcritSSHot2 = 700 - (100 * (0.572838095 - kyth) / (0.572838095 - 0.698161905))
                ElseIf kyth < 0.752619048 Then
                    tempcritSSHot2 = 600 - (100 * (0.698161905 - kyth) / (0.698161905 - 0.752619048))
                ElseIf kyth < 0.824742857 Then
                    tempcritSSHot2 = 500 - (100 * (0.752619048 - kyth) / (0.752619048 - 0.824742857))
                ElseIf kyth < 0.861847619 Then
                    tempcritSSHot2 = 400 - (100 * (0.824742857 - kyth) / (0.824742857 - 0.861847619))
                ElseIf kyth < 0.913066667 Then
                    tempcritSSHot2 = 300 - (100 * (0.861847619 - kyth) / (0.861847619 - 0.913066667))
                ElseIf kyth < 1.140228571 Then
                    tempcritSSHot2 = 200 - (100 * (0.913066667 - kyth) / (0.913066667 - 1.140228571))
                ElseIf kyth < 1.383809524 Then
                    tempcritSSHot2 = 100 - (80 * (1.140228571 - kyth) / (1.140228571 - 1.383809524))
                Else
                    tempcritSSHot2 = 20
                End If
            ' Every type 1 breakpoint here sits slightly below its counterpart in tempcritSSHot1
            ' (for example 0.0678 against 0.068545455). So for any kyth this table gives a result
            ' lower than or equal to the other function's, and equal only at kyth = 0 and on the
            ' floor.
            Case 1 + somaprot
                If kyth < 0.0678 Then
                    tempcritSSHot2 = 1200 - (100 * (0 - kyth) / (0 - 0.0678))
                ElseIf kyth < 0.1451 Then
                    tempcritSSHot2 = 1100 - (100 * (0.0678 - kyth) / (0.0678 - 0.1451))
                ElseIf kyth < 0.2795 Then
                    tempcritSSHot2 = 1000 - (100 * (0.1451 - kyth) / (0.1451 - 0.2795))
                ElseIf kyth < 0.5413 Then
                    tempcritSSHot2 = 900 - (100 * (0.2795 - kyth) / (0.2795 - 0.5413))
                ElseIf kyth < 0.6996 Then
                    tempcritSSHot2 = 800 - (100 * (0.5413 - kyth) / (0.5413 - 0.6996))
                ElseIf kyth < 0.8174 Then
                    tempcritSSHot2 = 700 - (100 * (0.6996 - kyth) / (0.6996 - 0.8174))
                ElseIf kyth < 0.8775 Then
                    tempcritSSHot2 = 600 - (100 * (0.8174 - kyth) / (0.8174 - 0.8775))
                ElseIf kyth < 0.9334 Then
                    tempcritSSHot2 = 500 - (100 * (0.8775 - kyth) / (0.8775 - 0.9334))
                ElseIf kyth < 1.0161 Then
                    tempcritSSHot2 = 400 - (100 * (0.9334 - kyth) / (0.9334 - 1.0161))
                ElseIf kyth < 1.0711 Then
                    tempcritSSHot2 = 300 - (100 * (1.0161 - kyth) / (1.0161 - 1.0711))
                ElseIf kyth < 1.1964 Then
                    tempcritSSHot2 = 200 - (100 * (1.0711 - kyth) / (1.0711 - 1.1964))
                ElseIf kyth < 1.3273 Then
                    tempcritSSHot2 = 100 - (80 * (1.1964 - kyth) / (1.1964 - 1.3273))
                Else
                    tempcritSSHot2 = 20
                End If
            ' Every type 2 breakpoint is slightly below the matching one in tempcritSSHot1 (for
            ' example 0.3712 against 0.3788), so this curve never lies above the other function's.
            Case 2 + somaprot
                If kyth < 0.097 Then
                    tempcritSSHot2 = 1200 - (100 * (0 - kyth) / (0 - 0.097))
                ElseIf kyth < 0.194 Then
                    tempcritSSHot2 = 1100 - (100 * (0.097 - kyth) / (0.097 - 0.194))
                ElseIf kyth < 0.3712 Then
                    tempcritSSHot2 = 1000 - (100 * (0.194 - kyth) / (0.194 - 0.3712))
                ElseIf kyth < 0.6394 Then
                    tempcritSSHot2 = 900 - (100 * (0.3712 - kyth) / (0.3712 - 0.6394))
                ElseIf kyth < 0.7793 Then
                    tempcritSSHot2 = 800 - (100 * (0.6394 - kyth) / (0.6394 - 0.7793))
                ElseIf kyth < 0.8738 Then
                    tempcritSSHot2 = 700 - (100 * (0.7793 - kyth) / (0.7793 - 0.8738))
                ElseIf kyth < 0.9273 Then
                    tempcritSSHot2 = 600 - (100 * (0.8738 - kyth) / (0.8738 - 0.9273))
                ElseIf kyth < 0.9776 Then
                    tempcritSSHot2 = 500 - (100 * (0.9273 - kyth) / (0.9273 - 0.9776))
                ElseIf kyth < 1.039 Then
                    tempcritSSHot2 = 400 - (100 * (0.9776 - kyth) / (0.9776 - 1.039))
                ElseIf kyth < 1.1011 Then
                    tempcritSSHot2 = 300 - (100 * (1.039 - kyth) / (1.039 - 1.1011))
                ElseIf kyth < 1.1875 Then
                    tempcritSSHot2 = 200 - (100 * (1.1011 - kyth) / (1.1011 - 1.1875))
                ElseIf kyth < 1.3409 Then
                    tempcritSSHot2 = 100 - (80 * (1.1875 - kyth) / (1.1875 - 1.3409))
                Else
                    tempcritSSHot2 = 20
                End If
            ' Every type 3 breakpoint is higher than in tempcritSSHot1 (for example 1.0632 against
            ' 1.000714286), so this curve never lies below the other function's.
            Case 3 + somaprot
                If kyth < 0.0566 Then
                    tempcritSSHot2 = 1200 - (100 * (0 - kyth) / (0 - 0.0566))
                ElseIf kyth < 0.1132 Then
                    tempcritSSHot2 = 1100 - (100 * (0.0566 - kyth) / (0.0566 - 0.1132))
                ElseIf kyth < 0.1461 Then
                    tempcritSSHot2 = 1000 - (100 * (0.1132 - kyth) / (0.1132 - 0.1461))
                ElseIf kyth < 0.1704 Then
                    tempcritSSHot2 = 900 - (100 * (0.1461 - kyth) / (0.1461 - 0.1704))
                ElseIf kyth < 0.2765 Then
                    tempcritSSHot2 = 800 - (100 * (0.1704 - kyth) / (0.1704 - 0.2765))
                ElseIf kyth < 0.5877 Then
                    tempcritSSHot2 = 700 - (100 * (0.2765 - kyth) / (0.2765 - 0.5877))
                ElseIf kyth < 1.0632 Then
                    ' Worked example: kyth = 0.8 gives 600 - 100 * (-0.2123) / (-0.4755) ≈ 555.35.
                    ' The type 3 table in tempcritSSHot1 gives about 544.66 for the same kyth.
                    tempcritSSHot2 = 600 - (100 * (0.5877 - kyth) / (0.5877 - 1.0632))
                ElseIf kyth < 1.1553 Then
                    tempcritSSHot2 = 500 - (100 * (1.0632 - kyth) / (1.0632 - 1.1553))
                ElseIf kyth < 1.1902 Then
                    tempcritSSHot2 = 400 - (100 * (1.1553 - kyth) / (1.1553 - 1.1902))
                ElseIf kyth < 1.2161 Then
                    tempcritSSHot2 = 300 - (100 * (1.1902 - kyth) / (1.1902 - 1.2161))
                ElseIf kyth < 1.256 Then
                    tempcritSSHot2 = 200 - (100 * (1.2161 - kyth) / (1.2161 - 1.256))
                ElseIf kyth < 1.296 Then
                    ' The final band covers only 0.04 of kyth (1.256 to 1.296), so the last drop
                    ' from 100 to 20 is very steep.
                    tempcritSSHot2 = 100 - (80 * (1.256 - kyth) / (1.256 - 1.296))
                Else
                    tempcritSSHot2 = 20
                End If
            ' Every type 4 breakpoint is slightly below its tempcritSSHot1 counterpart (for
            ' example 0.021 against 0.021436957), so the result here is never higher than the
            ' other function's.
            Case 4 + somaprot
                If kyth < 0.021 Then
                    tempcritSSHot2 = 1200 - (100 * (0 - kyth) / (0 - 0.021))
                ElseIf kyth < 0.0421 Then
                    tempcritSSHot2 = 1100 - (100 * (0.021 - kyth) / (0.021 - 0.0421))
                ElseIf kyth < 0.1301 Then
                    tempcritSSHot2 = 1000 - (100 * (0.0421 - kyth) / (0.0421 - 0.1301))
                ElseIf kyth < 0.3188 Then
                    tempcritSSHot2 = 900 - (100 * (0.1301 - kyth) / (0.1301 - 0.3188))
                ElseIf kyth < 0.4335 Then
                    tempcritSSHot2 = 800 - (100 * (0.3188 - kyth) / (0.3188 - 0.4335))
                ElseIf kyth < 0.6369 Then
                    tempcritSSHot2 = 700 - (100 * (0.4335 - kyth) / (0.4335 - 0.6369))
                ElseIf kyth < 0.7513 Then
                    tempcritSSHot2 = 600 - (100 * (0.6369 - kyth) / (0.6369 - 0.7513))
                ElseIf kyth < 0.8378 Then
                    tempcritSSHot2 = 500 - (100 * (0.7513 - kyth) / (0.7513 - 0.8378))
                ElseIf kyth < 0.8714 Then
                    tempcritSSHot2 = 400 - (100 * (0.8378 - kyth) / (0.8378 - 0.8714))
                ElseIf kyth < 0.9224 Then
                    tempcritSSHot2 = 300 - (100 * (0.8714 - kyth) / (0.8714 - 0.9224))
                ElseIf kyth < 1.0444 Then
                    tempcritSSHot2 = 200 - (100 * (0.9224 - kyth) / (0.9224 - 1.0444))
                ElseIf kyth < 1.137 Then
                    ' Example: kyth = 1.1 gives 100 - 80 * (-0.0556) / (-0.0926) ≈ 51.97.
                    tempcritSSHot2 = 100 - (80 * (1.0444 - kyth) / (1.0444 - 1.137))
                Else
                    ' At or above 1.137 this table's result is held at 20.
                    tempcritSSHot2 = 20
                End If
            ' As in tempcritSSHot1, an unmatched code assigns nothing and the function returns 0.
            Case Else
        End Select
    End Function

End Module
