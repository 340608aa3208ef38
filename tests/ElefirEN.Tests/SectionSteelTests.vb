Imports Elefir_EN.My

''' <summary>
''' The section from the catalogue or user-defined (DefPerfil), and the steel grade
''' (lists, stainless menu, "Other..." through frmOtherSteel), on calc_Flexão.
''' </summary>
Public Class SectionSteelTests
    ''' <summary>
    ''' calc_Flexão shown, as MenuInicial opens it, with the family list on HE.
    ''' </summary>
    Private Function Flexao() As calc_Flexão
        ' Splash is shown only while dir_Renamed is still empty.
        If _Geral.dir_Renamed = "" Then MyProject.Forms.Splash.Show()
        ' The partial factors as saved settings, which calcfy reloads.
        With MySettings.Default
            ' calcfy reloads these partial factors from the saved settings, so they are set and
            ' saved before any calculation.
            .UserGamaM0 = "1.0" : .UserGamaMfi = "1.0" : .UserGamaM0SS = "1.1" : .UserGamaMfiSS = "1.0"
            .Save()
        End With
        Dim f = MyProject.Forms.calc_Flexão
        f.Show()
        ' Index 1 is the HE family.
        f.Combo1.SelectedIndex = 1
        Return f
    End Function

    ''' <summary>
    ''' Acts on the next modal window of type F once it is open (before the call that opens it).
    ''' </summary>
    Private Sub OnModal(Of F As Form)(ByVal act As Action(Of F))
        ' ShowDialog blocks the caller. This timer ticks inside the dialog's message loop, finds
        ' the open modal of type F and acts on it.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each w In Application.OpenForms.OfType(Of F)().Where(Function(x) x.Modal).ToList()
                                       ' The timer stops before acting, so each call handles one
                                       ' dialog only.
                                       timer.Stop()
                                       act(w)
                                   Next
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub CatalogueFamiliesLoadAndHE140BGivesTheDemoSection()
        Ui.Run(Sub()
                   Dim f = Flexao()
                   ' Indices 0 to 11 are the catalogue families. Index 12 is the user-defined
                   ' section.
                   For i = 0 To 11
                       f.Combo1.SelectedIndex = i
                       Assert.True(f.Combo2.Items.Count > 10, f.Combo1.Text)
                       For Each rec As String In f.Combo2.Items
                           ' The name within the 21 characters kept, then the 21 numbers calcperf reads.
                           Assert.Equal(Left(rec, 33).Trim, Left(rec, 21).Trim)
                           ' From character 34, the record holds space-separated numbers, which
                           ' calcperf reads.
                           Dim nums = rec.Substring(33).Split(" "c).Where(Function(s) s <> "").ToArray()
                           Assert.Equal(21, nums.Length)
                           Assert.All(nums, Sub(s) Assert.True(IsNumeric(s), rec))
                       Next
                   Next
                   f.Combo1.SelectedIndex = 1
                   Dim he140b = f.Combo2.Items.Cast(Of String)().Single(Function(s) s.StartsWith("HE 140 B "))
                   f.Combo2.SelectedItem = he140b
                   Assert.Equal("HE 140 B", _Geral.secção)
                   Dim v = he140b.Substring(33).Split(" "c).Where(Function(s) s <> "").Select(Function(s) Val(s)).ToArray()
                   ' v(9) is not compared, and the 21st number is scaled by 1000 into Iw.
                   Assert.Equal({v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(10), v(11), v(12), v(13), v(14), v(15), v(16), v(17), v(18), v(19), v(20) * 1000},
                                {_Geral.h, _Geral.b, _Geral.tw, _Geral.tf, _Geral.r, _Geral.A, _Geral.Pp, _Geral.hi, _Geral.d, _Geral.P, _Geral.Iny, _Geral.Wy, _Geral.iy, _Geral.Inz, _Geral.Wz, _Geral.iz, _Geral.Wply, _Geral.Wplz, _Geral.It, _Geral.Iw})
               End Sub)
    End Sub

    <Fact>
    Public Sub UserDefinedSectionSetsTheSectionGlobalsAndCancelGoesBackToTheFirstFamily()
        Ui.Run(Sub()
                   Dim f = Flexao()
                   Dim dp = MyProject.Forms.DefPerfil
                   ' HE 140 B typed as an I section gives the catalogue values.
                   OnModal(Of DefPerfil)(Sub(w)
                                              w.RadioButton1.Checked = True
                                              w.txtH.Text = "140" : w.txtB.Text = "140" : w.txtTw.Text = "7" : w.txtTf.Text = "12" : w.txtR.Text = "12"
                                              w.OK_Button.PerformClick()
                                          End Sub)
                   ' Selecting index 12 opens DefPerfil, which the timer set above fills in.
                   f.Combo1.SelectedIndex = 12
                   Assert.False(f.Combo2.Visible)
                   Assert.Equal("S235", f.Combo3.Items(0))
                   ' The area is 2·140·12 + (140 − 24)·7 + (4 − π)·12² = 3360 + 812 + 123.6 =
                   ' 4295.6 mm², which is 42.96 cm².
                   Assert.Equal(42.96, _Geral.A, 2)
                   Assert.Equal(1509, _Geral.Iny, 0)
                   Assert.Equal(549.7, _Geral.Inz, 1)
                   Assert.Equal(245.4, _Geral.Wply, 1)
                   Assert.Equal(119.8, _Geral.Wplz, 1)
                   Assert.Equal(20.06, _Geral.It, 2)
                   Assert.Equal(22.48, _Geral.Iw / 1000, 2)
                   ' The perimeter is 2·140 + 4·140 − 2·7 + 2π·12 − 8·12 = 805.4 mm, which is
                   ' 0.805.
                   Assert.Equal(0.805, _Geral.P, 3)
                   ' A rectangular hollow section 200 x 100 x 8, r = 12: hollow grades, wall as tw and tf.
                   OnModal(Of DefPerfil)(Sub(w)
                                              w.RadioButton2.Checked = True
                                              w.txtH.Text = "200" : w.txtB.Text = "100" : w.txtTw.Text = "8" : w.txtR.Text = "12"
                                              w.OK_Button.PerformClick()
                                          End Sub)
                   ' The index goes to 0 first, because setting the same index again would not
                   ' raise the change that opens DefPerfil.
                   f.Combo1.SelectedIndex = 0
                   f.Combo1.SelectedIndex = 12
                   Assert.Equal("S235 H (EN 10210-1)", f.Combo3.Items(0))
                   Assert.Equal(8, _Geral.tf)
                   ' With an outer radius of 12 and an inner radius of 12 − 8 = 4, the area is
                   ' 2·8·(200 + 100 − 16) − (4 − π)(144 − 16) = 4544 − 109.9 ≈ 4434 mm², which is
                   ' 44.34 cm².
                   Assert.Equal(44.34, _Geral.A, 2)
                   Assert.Equal(2200.3, _Geral.Iny, 1)
                   Assert.Equal(732.4, _Geral.Inz, 1)
                   Assert.Equal(278.2, _Geral.Wply, 1)
                   Assert.Equal(170.1, _Geral.Wplz, 1)
                   Assert.False(_Geral.Navigation.ExposicaoOutroSolido)
                   ' Missing dimensions are refused; Cancel returns to the first family.
                   Dim seen As List(Of String) = Nothing
                   OnModal(Of DefPerfil)(Sub(w)
                                              w.RadioButton5.Checked = True
                                              w.txtH.Text = ""
                                              ' The refusal of the empty height must raise exactly
                                              ' one message, answered OK.
                                              seen = Ui.AnswerModals(DialogResult.OK)
                                              w.OK_Button.PerformClick()
                                              w.Cancel_Button.PerformClick()
                                          End Sub)
                   f.Combo1.SelectedIndex = 0
                   f.Combo1.SelectedIndex = 12
                   Assert.Equal(1, seen.Count)
                   ' Cancel puts the family back to index 0, where the catalogue list is shown
                   ' again.
                   Assert.Equal(0, f.Combo1.SelectedIndex)
                   Assert.True(f.Combo2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachSteelFamilyGivesItsYieldStrengthModulusAndReductionFactor()
        Ui.Run(Sub()
                   Dim f = Flexao()
                   _Geral.kfy_calc = 0
                   ' calcfy reads the family and the grade from globals, so these are copied from
                   ' the combos before each call. t is the thickness.
                   Dim fy = Function(t As Double) As Double
                                _Geral.perfil = f.Combo1.Text
                                _Geral.tipo_aço = f.Combo3.SelectedIndex
                                Assert.True(_Geral.calcfy(t, True))
                                Return _Geral.fy20
                            End Function
                   ' Carbon, EN 10025: S355; over 16 mm the reduced 345, or 355 chosen in Dialog2.
                   f.Combo3.SelectedIndex = 2
                   Assert.Equal(355, fy(12))
                   Assert.Equal(210, _Geral._E_)
                   ' 0.47 is the carbon steel reduction factor for yield strength at 600 ºC.
                   Assert.Equal(0.47, _Geral.kfy(600), 3)
                   ' Above 16 mm, S355 drops to 345 unless 355 is chosen in Dialog2.
                   Assert.Equal(345, fy(20))
                   Assert.Equal("345 N/mm²", MyProject.Forms.Dialog2.RadioButton1.Text)
                   ' The handler is queued before ShowDialog, which it answers with RadioButton2,
                   ' the 355 choice.
                   OnModal(Of Dialog2)(Sub(w)
                                            w.RadioButton2.Checked = True
                                            w.OK_Button.PerformClick()
                                        End Sub)
                   Assert.Equal(DialogResult.OK, MyProject.Forms.Dialog2.ShowDialog())
                   Assert.Equal(355, _Geral.fy20)
                   ' The same index is another grade in the hollow list (EN 10210-1/10219-1).
                   f.Combo1.SelectedIndex = 9
                   f.Combo3.SelectedIndex = 3
                   Assert.Equal("S275 NH/NLH (EN 10210-1)", f.Combo3.Text)
                   Assert.Equal(275, fy(10))
                   ' Stainless 1.4301 from each menu, after the hollow grades (offset 18) and after
                   ' the open ones (offset 16).
                   Dim expected = {230, 210, 210, 190}
                   For Each fam In {9, 1}
                       f.Combo1.SelectedIndex = fam
                       For k As Integer = 0 To 3
                           ' Items(0) is the carbon menu, so the stainless menus start at k + 1.
                           Dim menu = CType(f.mnuSteel.Items(k + 1), ToolStripMenuItem)
                           menu.DropDownItems(0).PerformClick()
                           Assert.Equal("Grade 1.4301", f.Combo3.Text)
                           Assert.Equal(k + 1, CInt(_Geral.ActualTipoAco))
                           Assert.Equal(expected(k), fy(5))
                           Assert.Equal(200, _Geral._E_)
                           ' Stainless grades use their own reduction factors, so at 600 ºC the
                           ' factor differs from carbon's 0.47 but stays positive.
                           Assert.NotEqual(0.47, _Geral.kfy(600), 2)
                           Assert.True(_Geral.kfy(600) > 0)
                       Next
                   Next
                   ' The carbon menu goes back to carbon steel.
                   CType(f.mnuSteel.Items(0), ToolStripMenuItem).DropDownItems(1).PerformClick()
                   Assert.Equal(enumTiposAco.Carbono, _Geral.ActualTipoAco)
                   Assert.Equal(275, fy(10))
               End Sub)
    End Sub

    <Fact>
    Public Sub OtherSteelKeepsTheUsersYieldStrengthAndModulus()
        Ui.Run(Sub()
                   Dim f = Flexao()
                   Dim seen As List(Of String) = Nothing
                   ' An empty yield strength is refused with a single message. Then 300 and 190
                   ' are accepted.
                   OnModal(Of frmOtherSteel)(Sub(w)
                                                  w.txtSteel.Text = ""
                                                  seen = Ui.AnswerModals(DialogResult.OK)
                                                  w.Button2.PerformClick()
                                                  w.txtSteel.Text = "300" : w.txtE.Text = "190"
                                                  w.Button2.PerformClick()
                                              End Sub)
                   ' Choosing "Other..." opens frmOtherSteel, which the handler above fills in.
                   f.Combo3.SelectedIndex = f.Combo3.Items.IndexOf("Other...")
                   Assert.Equal(1, seen.Count)
                   _Geral.perfil = f.Combo1.Text
                   _Geral.tipo_aço = f.Combo3.SelectedIndex
                   Assert.True(_Geral.calcfy(12, True))
                   Assert.Equal(300, _Geral.fy20)
                   Assert.Equal(190, _Geral._E_)
                   ' Cancel goes back to the last grade, a stainless one with its steel type.
                   CType(f.mnuSteel.Items(4), ToolStripMenuItem).DropDownItems(0).PerformClick()
                   ' Button1 closes frmOtherSteel without a new grade.
                   OnModal(Of frmOtherSteel)(Sub(w) w.Button1.PerformClick())
                   Dim carbono = CType(f.mnuSteel.Items(0), ToolStripMenuItem)
                   ' The carbon menu's last item opens frmOtherSteel. Cancelling it restores Grade
                   ' 1.4301 with its stainless type.
                   carbono.DropDownItems(carbono.DropDownItems.Count - 1).PerformClick()
                   Assert.Equal("Grade 1.4301", f.Combo3.Text)
                   Assert.Equal(_Geral.enumTiposAco.BarsRodsSections, _Geral.ActualTipoAco)
               End Sub)
    End Sub

    <Fact>
    Public Sub Class4GoesOnAt350OrStops()
        Ui.Run(Sub()
                   ' Class 4 asks dlgClasse4ok. OK goes on at 350 ºC, and Cancel returns 0 and
                   ' leaves "0" in mensagem.
                   OnModal(Of dlgClasse4ok)(Sub(w) w.OK_Button.PerformClick())
                   Assert.Equal(350, _Flexão.temp_crit_M(10, 4))
                   OnModal(Of dlgClasse4ok)(Sub(w) w.Cancel_Button.PerformClick())
                   Assert.Equal(0, _Flexão.temp_crit_M(10, 4))
                   Assert.Equal("0", _Geral.mensagem)
               End Sub)
    End Sub

    <Fact>
    Public Sub FormatarNumRoundsWithADotAndNoGroupSeparator()
        Ui.Run(Sub()
                   Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                   ' pt-PT uses a decimal comma, so these results show that FormatarNum writes a
                   ' dot whatever the culture.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
                   Try
                       Assert.Equal("12345.679", _Geral.FormatarNum(12345.6789, 3))
                       ' -1.25 becomes -1.3 and 2.5 becomes 3, so halves round away from zero, not
                       ' to even.
                       Assert.Equal("-1.3", _Geral.FormatarNum(-1.25, 1))
                       Assert.Equal("3", _Geral.FormatarNum(2.5, 0))
                       ' Val reads only a dot as the decimal sign, so the output parses back to
                       ' the same number.
                       Assert.Equal(12345.679, Val(_Geral.FormatarNum(12345.6789, 3)))
                   Finally
                       Threading.Thread.CurrentThread.CurrentCulture = culture
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub InvalidInputsAreMarkedByTagAndStopTheCalculation()
        Ui.Run(Sub()
                   Dim f = Flexao()
                   Dim box As New TextBox
                   f.Controls.Add(box)
                   ' Each case gives a Tag, a text and the expected result. With no tag, negatives
                   ' and non-numbers fail. "onlypositive" accepts 0, and "between0to90" accepts 90
                   ' but not 95.
                   For Each c In {({"", "-1", False}), ({"", "abc", False}), ({"onlypositive", "0", True}), ({"between0to90", "95", False}), ({"between0to90", "90", True}), ({"any", "abc", True}), ({"negative", "-1", True})}
                       box.Tag = c(0) : box.Text = c(1)
                       Assert.Equal(c(2), _Geral.TextValueOk(box, ""))
                   Next
                   box.Tag = "between0to90" : box.Text = "95"
                   _Geral.TextValueOk(box, "")
                   Assert.Equal("Please enter a number between 0 and 90!", _Geral.mensagem)
                   f.Controls.Remove(box)
                   ' calc_Flexão's boxes are checked as they change; Calculate stops on a red one.
                   f.Text1.Text = "2,5"
                   ' A comma is turned into a dot as it is typed.
                   Assert.Equal("2.5", f.Text1.Text)
                   f.Text1.Text = "-3"
                   ' A red foreground marks a value that fails its check.
                   Assert.Equal(System.Drawing.Color.Red, f.Text1.ForeColor)
                   Dim seen = Ui.AnswerModals(DialogResult.OK)
                   ' The red box stops Calcular(False) with one message. Calcular(True) adds none.
                   f.Calcular(False)
                   Ui.Pump()
                   Assert.Equal(1, seen.Count)
                   f.Calcular(True)
                   Ui.Pump()
                   Assert.Equal(1, seen.Count)
                   ' The box is cleared so the form does not keep the invalid value.
                   f.Text1.Text = ""
               End Sub)
    End Sub
End Class
