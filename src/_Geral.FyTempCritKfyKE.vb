' Works out the yield strength and partial safety factors for a selected carbon steel grade and
' plate thickness, and supplies the fire reduction curves used at elevated temperature. calcfy
' writes its results into shared module state (fy20, gamaM0, gamaMfi, mensagem and _E_) and
' reports thickness problems through mensagem, a message box or Dialog2. kfy and kE give the yield
' and stiffness reduction factors at a temperature. tempcrit, TemperaturaFuncao_de_kfy and
' TemperaturaFuncao_de_kE reverse those curves to get a temperature from a factor. Each public
' function first checks ActualTipoAco and hands any non-carbon steel to its stainless counterpart.
Option Strict On
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module _Geral


#Region "Eurocódigo"

    '******************************************Aço carbono, Eurocódigo 3

    Public Function calcfy(ByRef espessura As Double, Optional ByVal Silent As Boolean = False) As Boolean

        ' Reloading re-reads the persisted settings and drops any unsaved in-memory changes, so
        ' the partial factors read below are the last saved ones.
        My.Settings.Reload()
        ' mensagem works as the error flag for the stainless path: calcfySS leaves a thickness
        ' warning in it, and any non-empty value there makes this method return False.
        mensagem = ""

        ' Stainless steels skip all the carbon tables below; only their own partial factors and
        ' calcfySS apply.
        If ActualTipoAco <> enumTiposAco.Carbono Then
            gamaM0 = CDbl(My.Settings.UserGamaM0SS)
            gamaMfi = CDbl(My.Settings.UserGamaMfiSS)
            calcfySS(espessura)

            'Se existir uma mensagem (em função da espessura, mostrar MsgBox
            If mensagem <> "" Then
                ' With Silent set, the caller still gets False and can read the warning from
                ' mensagem without a dialog being shown.
                If Not Silent Then MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                Return False
            End If

            Return True
        End If

        ' Carbon steel partial factors are loaded before grade selection, so they are set even
        ' when an unlisted grade returns True early.
        gamaM0 = CDbl(My.Settings.UserGamaM0)
        gamaMfi = CDbl(My.Settings.UserGamaMfi)

        ' Codigo holds the standard's name that goes into the reduced-strength prompt; it stays
        ' empty only on paths that return early.
        Dim Codigo As String = ""
        Dim fyarg As Boolean = False

        ' aten is set when the thickness goes past the last band of the grade's table, and it
        ' makes the method return False with a warning.
        Dim aten As Boolean = False

        ' fy is the nominal grade strength, while fy20 gets the value allowed for the actual
        ' thickness; comparing the two drives the prompt at the end.
        Dim fy As Short '(N/Mm2)
        Dim i As Short

        ' The "Other" profile name is localised, so the comparison below has to use the label for
        ' the active UI language.
        Dim outro As String = "Outro"
        If My.Settings.UserLanguagePreference = "en" Then outro = "Other"

        ' Hollow sections, and "Other" profiles with either of these two radio options on
        ' DefPerfil, take the hollow-section tables; every other profile takes the EN 10025
        ' tables. The meaning of each tipo_aço index differs between the two branches.
        If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or (perfil = outro And DefPerfil.RadioButton3.Checked) _
            Or (perfil = outro And DefPerfil.RadioButton2.Checked) Then

            'EN 10210-1 e EN 10219-1

            Select Case tipo_aço

                ' Each group first sets the nominal fy and the standard. The thickness Select then
                ' picks fy20 and sets i to the lower bound of the matching band, and that bound is
                ' used in the messages.
                Case 0 To 2
                    'Aço EN 10210-1

                    If tipo_aço = 0 Then
                        fy = 235
                        Codigo = "EN 10210-1"
                    End If

                    If tipo_aço = 1 Then
                        fy = 275
                        Codigo = "EN 10210-1"
                    End If

                    If tipo_aço = 2 Then
                        fy = 355
                        Codigo = "EN 10210-1"
                    End If

                    ' Example: tipo_aço 1 (fy 275) with espessura 50 falls in the "<= 63" band, so
                    ' i = 40 and fy20 = 255. fyarg stays False and the user is later offered 255
                    ' instead of 275 N/mm².
                    Select Case espessura
                        ' Up to 16 mm the nominal strength holds unchanged. This is the only case
                        ' that sets fyarg and so avoids the reduced-strength prompt.
                        Case Is <= 16
                            fy20 = fy
                            fyarg = True
                        Case Is <= 40
                            i = 16
                            Select Case tipo_aço
                                Case 0
                                    fy20 = 225
                                Case 1
                                    fy20 = 265
                                Case 2
                                    fy20 = 345
                            End Select
                        Case Is <= 63
                            i = 40
                            Select Case tipo_aço
                                Case 0
                                    fy20 = 215
                                Case 1
                                    fy20 = 255
                                Case 2
                                    fy20 = 335
                            End Select
                        Case Is <= 80
                            i = 63
                            Select Case tipo_aço
                                Case 0
                                    fy20 = 215
                                Case 1
                                    fy20 = 245
                                Case 2
                                    fy20 = 325
                            End Select
                        Case Is <= 100
                            i = 80
                            Select Case tipo_aço
                                Case 0
                                    fy20 = 215
                                Case 1
                                    fy20 = 235
                                Case 2
                                    fy20 = 315
                            End Select
                        Case Is <= 120
                            i = 100
                            Select Case tipo_aço
                                Case 0
                                    fy20 = 195
                                Case 1
                                    fy20 = 225
                                Case 2
                                    fy20 = 295
                            End Select
                        ' Beyond 120 mm this table has no value, so fy20 is left untouched and the
                        ' method ends with the "thicker than 120 mm" warning.
                        Case Else
                            i = 120
                            aten = True
                    End Select

                    '*********************************

                Case 3 To 6
                    'Aço EN 10210-1

                    If tipo_aço = 3 Then
                        fy = 275
                        Codigo = "EN 10210-1"
                    End If

                    If tipo_aço = 4 Then
                        fy = 355
                        Codigo = "EN 10210-1"
                    End If

                    If tipo_aço = 5 Then
                        fy = 420
                        Codigo = "EN 10210-1"
                    End If

                    If tipo_aço = 6 Then
                        fy = 460
                        Codigo = "EN 10210-1"
                    End If

                    ' This group has only two reduced bands, and after them any thickness counts
                    ' as too thick.
                    Select Case espessura
                        Case Is <= 16
                            fy20 = fy
                            fyarg = True
                        Case Is <= 40
                            i = 16
                            Select Case tipo_aço
                                Case 3
                                    fy20 = 265
                                Case 4
                                    fy20 = 345
                                Case 5
                                    fy20 = 400
                                Case 6
                                    fy20 = 440
                            End Select
                        Case Is <= 65    'sendo o limite normalmente indicado de 63, na EN 10210-1 a permissao é até 65 mm
                            i = 40
                            Select Case tipo_aço
                                Case 3
                                    fy20 = 255
                                Case 4
                                    fy20 = 335
                                Case 5
                                    fy20 = 390
                                Case 6
                                    fy20 = 430
                            End Select

                        ' i = 65 matches the extended upper limit of the band above, so the
                        ' warning quotes 65 mm and not 63.
                        Case Else
                            i = 65
                            aten = True
                    End Select

                    '******************************************

                Case 7 To 9
                    'Aço EN 10219-1

                    If tipo_aço = 7 Then
                        fy = 235
                        Codigo = "EN 10219-1"
                    End If

                    If tipo_aço = 8 Then
                        fy = 275
                        Codigo = "EN 10219-1"
                    End If

                    If tipo_aço = 9 Then
                        fy = 355
                        Codigo = "EN 10219-1"
                    End If

                    ' EN 10219-1 grades in this group have only the 16–40 mm reduced band;
                    ' anything thicker than 40 mm gets the warning.
                    Select Case espessura
                        Case Is <= 16
                            fy20 = fy
                            fyarg = True
                        Case Is <= 40
                            i = 16
                            Select Case tipo_aço
                                Case 7
                                    fy20 = 225
                                Case 8
                                    fy20 = 265
                                Case 9
                                    fy20 = 345
                            End Select
                        ' Thickness above 40 mm: the message reports 40 as the limit.
                        Case Else
                            i = 40
                            aten = True
                    End Select

                    '******************************************

                Case 10 To 12
                    'Aço EN 10219-1

                    If tipo_aço = 10 Then
                        fy = 275
                        Codigo = "EN 10219-1"
                    End If

                    If tipo_aço = 11 Then
                        fy = 355
                        Codigo = "EN 10219-1"
                    End If

                    If tipo_aço = 12 Then
                        fy = 460
                        Codigo = "EN 10219-1"
                    End If

                    Select Case espessura
                        Case Is <= 16
                            fy20 = fy
                            fyarg = True
                        Case Is <= 40
                            i = 16
                            Select Case tipo_aço
                                Case 10    'tipo_aço = 10
                                    fy20 = 265
                                Case 11    'tipo_aço = 11
                                    fy20 = 345
                                Case 12    'tipo_aço = 12
                                    fy20 = 440
                            End Select
                        Case Else
                            i = 40
                            aten = True
                    End Select

                    '******************************************

                Case Else
                    '13 a 16: Aço EN 10219-1 ( Aços inoxidáveis - Eurocódigo 3 - Parte 1-4)

                    fy = 0    'Inicializar com valor 0 para testar se o programa não entrou aqui

                    If tipo_aço = 13 Then
                        fy = 275
                        Codigo = "EN 10219-1"
                    End If

                    If tipo_aço = 14 Then
                        fy = 355
                        Codigo = "EN 10219-1"
                    End If

                    If tipo_aço = 15 Then
                        fy = 420
                        Codigo = "EN 10219-1"
                    End If

                    If tipo_aço = 16 Then
                        fy = 460
                        Codigo = "EN 10219-1"
                    End If

                    ' Any tipo_aço outside 0–16 also reaches this branch, because Case Else
                    ' catches every index not handled by the groups above. It returns True without
                    ' touching fy20 or _E_.
                    If fy = 0 Then
                        Return (True)    'Aço ainda não inserido, portanto, sai da função calcfy e apresenta os símbolos de segurança e limite elástico reduzido. Em "modificar_simbolos"
                    End If

                    ' Same band layout as the previous EN 10219-1 group: nominal up to 16 mm, one
                    ' reduced band to 40 mm, then a warning.
                    Select Case espessura
                        Case Is <= 16
                            fy20 = fy
                            fyarg = True
                        Case Is <= 40
                            i = 16
                            Select Case tipo_aço
                                Case 13
                                    fy20 = 265
                                Case 14
                                    fy20 = 345
                                Case 15
                                    fy20 = 400
                                Case 16
                                    fy20 = 440
                            End Select
                        Case Else
                            i = 40
                            aten = True
                    End Select

                    '******************************************

            End Select

        Else
            'EN 10025-2 até EN 10025-6
            Select Case tipo_aço
                ' Indices 0–14 map in sequence onto EN 10025 parts 2 to 6. The same index selects
                ' the per-thickness value in the band table that follows.
                Case 0
                    fy = 235
                    Codigo = "EN 10025-2"
                Case 1
                    fy = 275
                    Codigo = "EN 10025-2"
                Case 2
                    fy = 355
                    Codigo = "EN 10025-2"
                Case 3
                    fy = 450
                    Codigo = "EN 10025-2"

                Case 4
                    fy = 275
                    Codigo = "EN 10025-3"
                Case 5
                    fy = 355
                    Codigo = "EN 10025-3"
                Case 6
                    fy = 420
                    Codigo = "EN 10025-3"
                Case 7
                    fy = 460
                    Codigo = "EN 10025-3"

                Case 8
                    fy = 275
                    Codigo = "EN 10025-4"
                Case 9
                    fy = 355
                    Codigo = "EN 10025-4"
                Case 10
                    fy = 420
                    Codigo = "EN 10025-4"
                Case 11
                    fy = 460
                    Codigo = "EN 10025-4"

                Case 12
                    fy = 235
                    Codigo = "EN 10025-5"
                Case 13
                    fy = 355
                    Codigo = "EN 10025-5"

                Case 14
                    fy = 460
                    Codigo = "EN 10025-6"
                ' Indices past 14 have no table entry. The method returns True here, before _E_ is
                ' assigned and before any prompt or warning.
                Case Else
                    Return (True)
            End Select


            'EN 10025-2 até EN 10025-6


            Select Case espessura
                ' Grade 14 has no entries in this table beyond 16 mm. Its fy20 is set by the
                ' separate thickness ladder after this Select.
                Case Is <= 16
                    fy20 = fy
                    fyarg = True
                ' Example: tipo_aço 9 (EN 10025-4, fy 355) at 30 mm gives i = 16 and fy20 = 345.
                Case Is <= 40
                    i = 16
                    Select Case tipo_aço
                        Case 0
                            fy20 = 225
                        Case 1
                            fy20 = 265
                        Case 2
                            fy20 = 345
                        Case 3
                            fy20 = 430
                        Case 4
                            fy20 = 265
                        Case 5
                            fy20 = 345
                        Case 6
                            fy20 = 400
                        Case 7
                            fy20 = 440
                        Case 8
                            fy20 = 265
                        Case 9
                            fy20 = 345
                        Case 10
                            fy20 = 400
                        Case 11
                            fy20 = 440
                        Case 12
                            fy20 = 225
                        Case 13
                            fy20 = 345
                    End Select
                Case Is <= 63
                    i = 40
                    Select Case tipo_aço
                        Case 0
                            fy20 = 215
                        Case 1
                            fy20 = 255
                        Case 2
                            fy20 = 335
                        Case 3
                            fy20 = 410
                        Case 4
                            fy20 = 255
                        Case 5
                            fy20 = 335
                        Case 6
                            fy20 = 390
                        Case 7
                            fy20 = 430
                        Case 8
                            fy20 = 255
                        Case 9
                            fy20 = 335
                        Case 10
                            fy20 = 390
                        Case 11
                            fy20 = 430
                        Case 12
                            fy20 = 215
                        Case 13
                            fy20 = 335
                    End Select
                Case Is <= 80
                    i = 63
                    Select Case tipo_aço
                        Case 0
                            fy20 = 215
                        Case 1
                            fy20 = 245
                        Case 2
                            fy20 = 325
                        Case 3
                            fy20 = 390
                        Case 4
                            fy20 = 245
                        Case 5
                            fy20 = 325
                        Case 6
                            fy20 = 370
                        Case 7
                            fy20 = 410
                        Case 8
                            fy20 = 245
                        Case 9
                            fy20 = 325
                        Case 10
                            fy20 = 380
                        Case 11
                            fy20 = 410
                        Case 12
                            fy20 = 215
                        Case 13
                            fy20 = 325
                    End Select
                Case Is <= 100
                    i = 80
                    Select Case tipo_aço
                        Case 0
                            fy20 = 215
                        Case 1
                            fy20 = 235
                        Case 2
                            fy20 = 315
                        Case 3
                            fy20 = 380
                        Case 4
                            fy20 = 235
                        Case 5
                            fy20 = 315
                        Case 6
                            fy20 = 360
                        Case 7
                            fy20 = 400
                        Case 8
                            fy20 = 245
                        Case 9
                            fy20 = 325
                        Case 10
                            fy20 = 370
                        Case 11
                            fy20 = 400
                        Case 12
                            fy20 = 215
                        Case 13
                            fy20 = 315
                    End Select
                ' This band reaches 150 mm for most grades, but the EN 10025-4 grades 8–11 are
                ' only tabulated to 120 mm.
                Case Is <= 150
                    i = 100
                    Select Case tipo_aço
                        Case 0
                            fy20 = 195
                        Case 1
                            fy20 = 225
                        Case 2
                            fy20 = 295
                        Case 3
                            fy20 = 380
                        Case 4
                            fy20 = 225
                        Case 5
                            fy20 = 295
                        Case 6
                            fy20 = 340
                        Case 7
                            fy20 = 380
                        Case 8, 9, 10, 11
                            ' For grades 8–11 between 120 and 150 mm there is no value, so aten is
                            ' raised with i = 120, the limit those grades reach.
                            If espessura <= 120 Then
                                i = 100
                                Select Case tipo_aço
                                    Case 8
                                        fy20 = 240
                                    Case 9
                                        fy20 = 320
                                    Case 10
                                        fy20 = 365
                                    Case 11
                                        fy20 = 385
                                End Select
                            Else
                                i = 120
                                aten = True
                            End If
                        Case 12
                            fy20 = 195
                        Case 13
                            fy20 = 295
                    End Select
                Case Else
                    i = 150
                    aten = True
            End Select

            ' Grade 14 uses its own bands: below 3 mm is rejected, up to 50 mm is nominal, then
            ' 50–100 and 100–150 mm are reduced, and above 150 mm gives a warning. This overrides
            ' whatever the generic table did for it.
            Dim aux3 As Double
            If tipo_aço = 14 Then
                aux3 = espessura
                ' Thin plate is rejected right here with its own message, before the generic aten
                ' and fyarg handling below.
                If aux3 < 3 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Aviso: A espessura é menor que 3 mm."
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "Warning: The thickness is lower than 3 mm."
                    If Not Silent Then MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                    Return False
                ElseIf aux3 <= 50 Then
                    ' Up to 50 mm grade 14 keeps its nominal 460, even though the generic table
                    ' would have switched to a reduced band at 16 mm.
                    fy20 = fy
                    fyarg = True
                ElseIf aux3 <= 100 Then
                    ' Example: espessura 60 gives i = 50 and fy20 = 440. fyarg stays False, so the
                    ' prompt offers 440 against 460 N/mm².
                    i = 50
                    fy20 = 440
                ElseIf aux3 <= 150 Then
                    i = 100
                    fy20 = 400
                Else
                    ' Above 150 mm the outer table has already set aten and i = 150, and this
                    ' repeats it for grade 14.
                    i = 150
                    aten = True
                End If
            End If

        End If

        ' Only for a listed grade: "Other..." has returned above, keeping the fy20 and E given in
        ' frmOtherSteel.
        _E_ = 210

        ' The too-thick warning takes priority over the reduced-strength prompt, and fy20 keeps
        ' whatever value it had before the call.
        If aten Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Aviso: A espessura é maior que " & i & " mm."
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Warning: The thickness is higher than " & i & " mm."
            If Not Silent Then MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Return False
        End If

        ' Reached when the thickness fits a reduced band. fy20 already holds the reduced value,
        ' and the user is asked whether to keep it or use the nominal fy.
        If Not fyarg Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "A espessura é maior que " & i & " mm " & "logo a tensão de cedência deve ser " & fy20 & " N/mm² e não " & fy & _
                    " N/mm², de acordo com a " & Codigo & ". Qual o valor que quer usar?"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "The thickness is higher than " & i & " mm, the yield strength should be " & fy20 & " N/mm² and not " & fy & _
                    " N/mm², according to " & Codigo & ". Which do you want to use?"
            End If

            ' Dialog2 is filled in here but not shown. Its first option is the reduced strength
            ' and its second is the nominal grade strength.
            Dialog2.Label1.Text = mensagem
            Dialog2.RadioButton1.Text = CType(fy20, String) & " N/mm²"
            Dialog2.RadioButton2.Text = CType(fy, String) & " N/mm²"

            ' The reduced value is preselected, which matches what fy20 holds at return.
            Dialog2.RadioButton1.Checked = True

        End If

        ' True is also returned when a reduced-strength choice is pending in Dialog2; only
        ' thickness errors give False.
        Return True

    End Function


    '******************************************      Eurocódigo 3 - Parte 1.2

    Public Function tempcrit(ByVal kyth As Double) As Double
        ' Stainless types go to their own curves. An ActualTipoAco value not listed in this Select
        ' falls through to the carbon formulas below.
        If ActualTipoAco <> enumTiposAco.Carbono Then
            Select Case ActualTipoAco
                Case enumTiposAco.InoxidavelCold
                    Return tempcritSSCold(kyth)
                Case enumTiposAco.InoxidavelHot1
                    Return tempcritSSHot1(kyth)
                Case enumTiposAco.InoxidavelHot2
                    Return tempcritSSHot2(kyth)
                Case enumTiposAco.BarsRodsSections
                    Return tempcritSSSections(kyth)
            End Select

        End If

        ' kfy_calc picks between the piecewise-linear table, which is the exact inverse of kfy's
        ' table branch, and the closed-form curve that inverts kfy's formula branch.
        If kfy_calc = 0 Then
            Select Case kyth
                ' Any factor above 1 is treated as full strength, so the critical temperature
                ' bottoms out at 400.
                Case Is > 1    'Ou >=1
                    Return 400
                Case Is > 0.78
                    ' Each branch interpolates linearly between two tabulated points 100 degrees
                    ' apart. Example: kyth 0.6 falls in the 0.47–0.78 band, giving 500 +
                    ' 100·(0.6−0.78)/(0.47−0.78) ≈ 558.1, and kfy(558.1) gives 0.6 back.
                    Return 400 + 100 * (kyth - 1) / (0.78 - 1)
                Case Is > 0.47
                    Return 500 + 100 * (kyth - 0.78) / (0.47 - 0.78)
                Case Is > 0.23
                    Return 600 + 100 * (kyth - 0.47) / (0.23 - 0.47)
                Case Is > 0.11
                    Return 700 + 100 * (kyth - 0.23) / (0.11 - 0.23)
                Case Is > 0.06
                    Return 800 + 100 * (kyth - 0.11) / (0.06 - 0.11)
                Case Is > 0.04
                    Return 900 + 100 * (kyth - 0.06) / (0.04 - 0.06)
                Case Is > 0.02
                    Return 1000 + 100 * (kyth - 0.04) / (0.02 - 0.04)
                Case Is > 0
                    Return 1100 + 100 * (kyth - 0.02) / (0 - 0.02)
                Case Else
                    Return 1200

            End Select
        Else
            ' The closed form takes the logarithm of a term that grows without bound as kyth
            ' approaches 0, so small factors switch to the linear segment ending at 1200.
            Select Case kyth
                Case Is >= 0.013
                    ' This is the algebraic inverse of the formula branch in kfy. Example: kyth
                    ' 0.5 gives 39.19·ln(1/(0.9674·0.5^3.833) − 1) + 482 ≈ 585.
                    Return 39.19 * Log((1 / (0.9674 * kyth ^ 3.833)) - 1) + 482
                Case Else
                    ' Same final segment as the table branch. Example: kyth 0.01 gives 1100 +
                    ' 100·(0.01−0.02)/(−0.02) = 1150.
                    Return 1100 + 100 * (kyth - 0.02) / (0 - 0.02)
            End Select
        End If

    End Function


    ''' <summary>
    ''' Inverts kfy for the active steel type by scanning the tabulated temperatures from 1200
    ''' downward. The first point whose factor is at least the given value brackets it, and the two
    ''' neighbouring points are passed to interpol. This relies on kfy never increasing with
    ''' temperature.
    ''' </summary>
    Public Function TemperaturaFuncao_de_kfy(ByVal valor_kfy As Double) As Double

        Dim valor As Double = valor_kfy

        ' A factor at or below the 1200-degree value maps to 0 and not to a temperature; for
        ' carbon steel kfy(1200) is 0.
        If valor <= kfy(1200) Then
            TemperaturaFuncao_de_kfy = 0
            Exit Function
        End If

        If valor <= kfy(1100) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(1100), valor_kfy, kfy(1200), 1100, 1200)
            Exit Function
        End If

        If valor <= kfy(1000) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(1000), valor_kfy, kfy(1100), 1000, 1100)
            Exit Function
        End If

        If valor <= kfy(900) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(900), valor_kfy, kfy(1000), 900, 1000)
            Exit Function
        End If

        If valor <= kfy(800) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(800), valor_kfy, kfy(900), 800, 900)
            Exit Function
        End If

        If valor <= kfy(700) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(700), valor_kfy, kfy(800), 700, 800)
            Exit Function
        End If

        If valor <= kfy(600) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(600), valor_kfy, kfy(700), 600, 700)
            Exit Function
        End If

        If valor <= kfy(500) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(500), valor_kfy, kfy(600), 500, 600)
            Exit Function
        End If

        ' For the carbon table kfy is 1 at 400 degrees and below, so a value of 1 stops here and
        ' is interpolated between 400 and 500. The lower brackets are only reached by larger
        ' values or by curves that drop below 1 earlier.
        If valor <= kfy(400) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(400), valor_kfy, kfy(500), 400, 500)
            Exit Function
        End If

        If valor <= kfy(300) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(300), valor_kfy, kfy(400), 300, 400)
            Exit Function
        End If

        If valor <= kfy(200) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(200), valor_kfy, kfy(300), 200, 300)
            Exit Function
        End If

        If valor <= kfy(100) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(100), valor_kfy, kfy(200), 100, 200)
            Exit Function
        End If

        ' The 20–100 bracket is the last interpolation, used when the value lies between kfy(100)
        ' and kfy(20).
        If valor <= kfy(20) Then
            TemperaturaFuncao_de_kfy = interpol(kfy(20), valor_kfy, kfy(100), 20, 100)
            Exit Function
        End If

        ' Reached only when the value exceeds kfy(20), so any factor above the ambient one maps to
        ' 20.
        If valor >= kfy(20) Then
            TemperaturaFuncao_de_kfy = 20
            Exit Function
        End If

    End Function

    '------------------------------------------

    Public Function kfy(ByVal temperatura As Double) As Double
        ' Each of the four stainless types has its own yield curve. Any other non-carbon type
        ' value falls through to the carbon curves.
        If ActualTipoAco <> enumTiposAco.Carbono Then
            Select Case ActualTipoAco
                Case enumTiposAco.InoxidavelCold
                    Return kfySSCold(temperatura)
                Case enumTiposAco.InoxidavelHot1
                    Return kfySSHot1(temperatura)
                Case enumTiposAco.InoxidavelHot2
                    Return kfySSHot2(temperatura)
                Case enumTiposAco.BarsRodsSections
                    Return kfySSSections(temperatura)
            End Select
        End If


        ' kfy_calc = 0 picks the tabulated piecewise-linear curve; any other value picks the
        ' continuous formula.
        If kfy_calc = 0 Then
            Select Case temperatura
                ' Each band runs linearly from the factor at its lower tabulated temperature down
                ' to the factor at the next one. Example: 650 degrees gives 0.47 − 0.24·50/100 =
                ' 0.35.
                Case Is > 1200
                    Return 0
                Case Is > 1100
                    Return 0.02 - 0.02 * (temperatura - 1100) / 100
                Case Is > 1000
                    Return 0.04 - 0.02 * (temperatura - 1000) / 100
                Case Is > 900
                    Return 0.06 - 0.02 * (temperatura - 900) / 100
                Case Is > 800
                    Return 0.11 - 0.05 * (temperatura - 800) / 100
                Case Is > 700
                    Return 0.23 - 0.12 * (temperatura - 700) / 100
                Case Is > 600
                    Return 0.47 - 0.24 * (temperatura - 600) / 100
                Case Is > 500
                    Return 0.78 - 0.31 * (temperatura - 500) / 100
                Case Is > 400
                    Return 1 - 0.22 * (temperatura - 400) / 100
                ' At 400 degrees and below the yield strength is taken as unreduced.
                Case Is <= 400
                    Return 1
            End Select
        Else
            ' The result goes into the function's return variable. Example: at 482 degrees the
            ' exponential term is 1, giving (0.9674·2)^(−1/3.833) ≈ 0.842.
            kfy = (0.9674 * (Exp((temperatura - 482) / 39.19) + 1)) ^ (-1 / 3.833)    'Não aperfeiçoado
            ' At low temperatures the formula rises above 1, so it is capped to keep full strength
            ' as the maximum.
            If kfy > 1 Then
                kfy = 1
            End If
        End If

    End Function

    ''' <summary>
    ''' Same downward scan as TemperaturaFuncao_de_kfy, applied to the stiffness reduction curve,
    ''' with the same 0 result at or below kE(1200) and 20 above kE(20).
    ''' </summary>
    Public Function TemperaturaFuncao_de_kE(ByVal valor_ke As Double) As Double

        Dim valor As Double = valor_ke

        ' kE(1200) is 0 for carbon steel, so only a zero or negative factor gives 0 here.
        If valor <= kE(1200) Then
            TemperaturaFuncao_de_kE = 0
            Exit Function
        End If

        If valor <= kE(1100) Then
            TemperaturaFuncao_de_kE = interpol(kE(1100), valor_ke, kE(1200), 1100, 1200)
            Exit Function
        End If

        If valor <= kE(1000) Then
            TemperaturaFuncao_de_kE = interpol(kE(1000), valor_ke, kE(1100), 1000, 1100)
            Exit Function
        End If

        If valor <= kE(900) Then
            TemperaturaFuncao_de_kE = interpol(kE(900), valor_ke, kE(1000), 900, 1000)
            Exit Function
        End If

        If valor <= kE(800) Then
            TemperaturaFuncao_de_kE = interpol(kE(800), valor_ke, kE(900), 800, 900)
            Exit Function
        End If

        If valor <= kE(700) Then
            TemperaturaFuncao_de_kE = interpol(kE(700), valor_ke, kE(800), 700, 800)
            Exit Function
        End If

        If valor <= kE(600) Then
            TemperaturaFuncao_de_kE = interpol(kE(600), valor_ke, kE(700), 600, 700)
            Exit Function
        End If

        If valor <= kE(500) Then
            TemperaturaFuncao_de_kE = interpol(kE(500), valor_ke, kE(600), 500, 600)
            Exit Function
        End If

        If valor <= kE(400) Then
            TemperaturaFuncao_de_kE = interpol(kE(400), valor_ke, kE(500), 400, 500)
            Exit Function
        End If

        If valor <= kE(300) Then
            TemperaturaFuncao_de_kE = interpol(kE(300), valor_ke, kE(400), 300, 400)
            Exit Function
        End If

        If valor <= kE(200) Then
            TemperaturaFuncao_de_kE = interpol(kE(200), valor_ke, kE(300), 200, 300)
            Exit Function
        End If

        ' Carbon kE is 1 at 100 degrees, so a value of 1 is interpolated between 100 and 200.
        If valor <= kE(100) Then
            TemperaturaFuncao_de_kE = interpol(kE(100), valor_ke, kE(200), 100, 200)
            Exit Function
        End If

        ' For carbon steel kE(20) and kE(100) are both 1, so this bracket is not entered for
        ' carbon steel.
        If valor <= kE(20) Then
            TemperaturaFuncao_de_kE = interpol(kE(20), valor_ke, kE(100), 20, 100)
            Exit Function
        End If

        ' Reached only for values above kE(20), which all map to ambient temperature.
        If valor >= kE(20) Then
            TemperaturaFuncao_de_kE = 20
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Unlike kfy, the stiffness curve has one stainless version for every non-carbon type and no
    ''' kfy_calc alternative.
    ''' </summary>
    Public Function kE(ByVal temperatura As Double) As Double

        If ActualTipoAco <> enumTiposAco.Carbono Then
            Return kESS(temperatura)
        End If


        ' Piecewise-linear in 100-degree bands, with every band ending at the value the next band
        ' starts from, so the curve is continuous.
        Select Case temperatura
            Case Is > 1200
                Return 0
            Case Is > 1100
                Return 0.0225 - 0.0225 * (temperatura - 1100) / 100
            Case Is > 1000
                Return 0.045 - 0.0225 * (temperatura - 1000) / 100
            Case Is > 900
                Return 0.0675 - 0.0225 * (temperatura - 900) / 100
            Case Is > 800
                Return 0.09 - 0.0225 * (temperatura - 800) / 100
            Case Is > 700
                Return 0.13 - 0.04 * (temperatura - 700) / 100
            Case Is > 600
                Return 0.31 - 0.18 * (temperatura - 600) / 100
            Case Is > 500
                ' Example: 550 degrees gives 0.6 − 0.29·50/100 = 0.455.
                Return 0.6 - 0.29 * (temperatura - 500) / 100
            Case Is > 400
                Return 0.7 - 0.1 * (temperatura - 400) / 100
            Case Is > 300
                Return 0.8 - 0.1 * (temperatura - 300) / 100
            Case Is > 200
                Return 0.9 - 0.1 * (temperatura - 200) / 100
            Case Is > 100
                Return 1 - 0.1 * (temperatura - 100) / 100
            ' The modulus is unreduced up to 100 degrees, a lower threshold than the 400 used by
            ' the carbon yield curve.
            Case Is <= 100
                Return 1
        End Select

    End Function

#End Region

End Module
