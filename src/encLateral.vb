' Collects the inputs for a lateral buckling check of a beam: load type, moment ratio, load
' height, and the effective length factors kz and kw. It then computes a critical moment from C1,
' C2, k, kw, zg and section properties, and passes it back to the form chosen by opção4
' (calc_Flexão or calc_FlexãoComposta). At load, TextChangedEvent is wired onto the text boxes.
' Changes to ComboBox1 and ComboExperiencia run RefreshCombo1 and RefreshCombo2, which switch
' panels and then call RefreshCargaPontual to fill in values fixed by the combined-bending
' point-load cases. Command3 runs CheckValues, then its own range rules, then calcEncLat1 or
' calcEncLat2. In combined bending it then derives betaMLT and MyfiEdLT, working through shared
' state such as k, kw, zg, EncLat and mensagem.
#Region "Class encLateral"
Public Class encLateral

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


#Region "Functions"
    ''' <summary>
    ''' Returns False after one warning if any text box in the form fails TextValueValid. mensagem
    ''' is shared with the other handlers, so it is cleared before use and again after the box is
    ''' shown, which leaves it empty for the caller.
    ''' </summary>
    Private Function CheckValues() As Boolean

        mensagem = ""

        If HasInvalidValue(Me) Then

            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation)
            mensagem = ""
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Walks All.Controls depth first and enters GroupBox and Panel children whatever their
    ''' visibility; other container types are not entered. The scan does not stop at the first
    ''' failure, so focus ends on the last invalid box met in control order. All is late-bound, so
    ''' any object with a Controls collection can be passed.
    ''' </summary>
    Private Function HasInvalidValue(ByVal All As Object) As Boolean

        Dim hasInvalid As Boolean = False

        For Each ctr As Control In All.controls
            If TypeOf ctr Is TextBox Then
                If TextValueValid(ctr) = False Then
                    hasInvalid = True
                    ctr.Select()
                    ctr.Focus()
                End If
            End If
            If TypeOf ctr Is GroupBox Or TypeOf ctr Is Panel Then
                ' A nested result can only set the flag, never clear one already found in an
                ' earlier sibling.
                If HasInvalidValue(ctr) = True Then hasInvalid = True
            End If
        Next
        Return hasInvalid

    End Function

    ''' <summary>
    ''' Wires TextChangedEvent onto each TextBox in the tree. Each call adds another handler, so a
    ''' second call on the same controls would run TextChangedEvent twice per edit; only Form16_Load
    ''' calls it here.
    ''' </summary>
    Private Sub ValidateTextBoxs(ByVal All As Object)

        For Each ctr As Control In All.Controls
            If TypeOf ctr Is TextBox Then
                ' txtKz is skipped because txtKz_TextChanged does its own comma swap and its own
                ' range message.
                If ctr.Name <> "txtKz" Then AddHandler ctr.TextChanged, AddressOf TextChangedEvent
            End If
            If TypeOf ctr Is GroupBox Or TypeOf ctr Is Panel Then
                ' Only containers that are visible or enabled at call time are entered, so boxes
                ' inside a container that is both hidden and disabled never get the handler.
                If ctr.Visible Or ctr.Enabled Then ValidateTextBoxs(ctr)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs on each edit of a wired box: swaps a comma for a dot, then hands the box and the
    ''' message for the current language to TextValueOk.
    ''' </summary>
    Private Sub TextChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)

        mensagem = ""

        ' Setting Text here raises TextChanged again; that nested run finds no comma, so the box
        ' is checked in its dot form. The caret is moved to the end so typing goes on after the
        ' swap, e.g. typing "0," leaves "0." with the caret after the dot.
        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")
            sender.selectionstart = Len(sender.text)
        End If

        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"

        TextValueOk(sender, mensagem)

    End Sub
#End Region

#Region "Buttons"

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sair()
    End Sub

    ''' <summary>
    ''' Back button. When momdef_y is not set, the inputs return to their defaults: external moment
    ''' type, load on the axis, and kz, psi and kw of 1.0. EncLat is also cleared. The calling form
    ''' picked by opção4 is then reshown.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        If Not momdef_y Then
            ' A change of index raises SelectedIndexChanged, so RefreshCombo1 rearranges the
            ' panels before the boxes below are reset.
            ComboBox1.SelectedIndex = 0
            RadioButton2.Checked = True
            txtKz.Text = FormatarNum(1.0, 1)
            TextBox1.Text = "1.0"
            txtKw.Text = "1.0"
            EncLat = False
            If opção4 Then
                calc_Flexão.Text1.Enabled = True
                calc_Flexão.Text1.Text = ""
            End If
        End If
        ' calc_Flexão gets its no-buckling option checked and its result group hidden;
        ' calc_FlexãoComposta gets RadioButton2 checked and RefreshSize called before it is shown.
        If opção4 Then
            calc_Flexão.optNO_LTB.Checked = True
            calc_Flexão.GroupBox1.Visible = False
            calc_Flexão.Show()
            calc_Flexão.BringToFront()
        Else
            calc_FlexãoComposta.RadioButton2.Checked = True
            calc_FlexãoComposta.RefreshSize()
            calc_FlexãoComposta.Show()
            calc_FlexãoComposta.BringToFront()
        End If
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Calculate button. CheckValues runs first, then the field rules below. Each rule overwrites
    ''' mensagem, so only the last failing rule is reported, and nothing is calculated or sent while
    ''' mensagem is non-empty.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click

        If Not CheckValues() Then Exit Sub

        'Verificar os valores das variaveis que dizem respeito ao momento atuante na secção
        Dim Myfi = Val(TextBox1.Text)
        Dim MyfiEdLT_ As Double

        'verifica se o valor de kw é nulo e limpa a caixa de texto
        mensagem = ""
        ' Val returns 0 for "0" and for text with no leading number, so such a kw is blanked and
        ' then reported by the empty-kw rule further down. The moment box TextBox4 is handled the
        ' same way.
        If Val(txtKw.Text) = 0 Then txtKw.Text = ""
        'verifica se o valor de carga é nulo, limpa a caixa de texto
        If Val(TextBox4.Text) = 0 Then TextBox4.Text = ""

        'verifica se o valor de carga é nulo, limpa a caixa de texto
        If Val(TextBox4.Text) = 0 Then TextBox4.Text = ""

        ' Load types 1 and 3, with ComboBox1 past index 0, need three things: the sign answer
        ' (RadioButton4 or 5), the moment in TextBox4 and the load in TextBox3.
        If (ComboExperiencia.SelectedIndex = 1 Or ComboExperiencia.SelectedIndex = 3) And ComboBox1.SelectedIndex > 0 Then
            If Not RadioButton4.Checked And Not RadioButton5.Checked Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Por favor responda à pergunta!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please answer the question!"
            End If
            If TextBox4.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o momento!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter moment!"
            End If
            If TextBox3.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a carga!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter load!"
            End If
        Else
            ' Otherwise the TextBox6 moment is required only in combined bending without
            ' FlexaoCompostaLcritL, and only while that box is shown.
            If (Not FlexaoCompostaLcritL And TextBox6.Text = "" And TextBox6.Visible) Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o momento!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter moment!"
            End If
        End If


        If txtKw.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o factor de comprimento efectivo kw!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter effective length factor kw!"
        Else
            ' A kw outside 0.5 to 1 is rejected and blanked, so it counts as missing until it is
            ' re-entered. Both bounds are accepted: 0.5 passes and 0.49 fails.
            If Val(txtKw.Text) < 0.5 Or Val(txtKw.Text) > 1 Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O factor de comprimento efectivo kw tem que estar entre 0.5 e 1!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "The effective length factor kw must be between 0.5 and 1!"
                txtKw.Text = ""
            End If
        End If

        If TextBox1.Visible Then
            If TextBox1.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a relação entre momentos!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a bending moment ratio!"
            Else
                ' The ratio is only checked while TextBox1 is shown; -1 to 1 inclusive is
                ' accepted.
                If Val(TextBox1.Text) < -1 Or Val(TextBox1.Text) > 1 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A relação entre momentos tem que estar entre -1 e 1!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "The bending moment ratio must be between -1 and 1!"
                    TextBox1.Text = ""
                End If
            End If
        End If

        If txtKz.Visible Then
            If txtKz.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o factor de comprimento efectivo kz!"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter effective length factor kz!"
            Else
                ' kz follows the same 0.5 to 1 rule as kw, but only while txtKz is shown.
                If Val(txtKz.Text) < 0.5 Or Val(txtKz.Text) > 1 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O factor de comprimento efectivo kz tem que estar entre 0.5 e 1!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "The effective length factor kz must be between 0.5 and 1!"
                    txtKz.Text = ""
                End If
            End If
        End If

        ' mostra alguma coisa de errado

        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        Else
            'Precede ao calculo do momento crítico resistente

            If ComboBox1.SelectedIndex = 0 Then  'Esta opção é para ver se as cargas são turmentes ou distribuidas uniformemente.
                ' ComboBox1 index 0 is the external-moment case, fed with Myfi, the ratio as
                ' typed. Index 1 passes the load type index to calcEncLat2. Any other index calls
                ' neither.
                calcEncLat1(Myfi)
            Else
                If (ComboBox1.SelectedIndex = 1) Then  'carga distribuida
                    calcEncLat2(ComboExperiencia.SelectedIndex)
                End If
            End If

            kw = Val(txtKw.Text)

            ' zg is a signed half of h scaled by 0.1: positive for RadioButton1, zero for
            ' RadioButton2, negative otherwise. For h = 200 that gives 10, 0 or -10; its sign
            ' later shifts the critical moment through the C2·zg terms.
            If RadioButton1.Checked Then 'baricentro
                zg = h * 0.1 / 2
            ElseIf RadioButton2.Checked Then 'eixo
                zg = 0
            Else 'alma inferior
                zg = -h * 0.1 / 2
            End If
            ' betaMLT and MyfiEdLT_ are only derived in combined bending. With
            ' FlexaoCompostaLcritL set, betaMy is taken as it is; otherwise the diagram type is
            ' read from the two combo boxes.
            If FlexaoComposta Then
                If FlexaoCompostaLcritL Then
                    betaMLT = betaMy
                Else
                    Dim Diagrama_ As DiagramaMomentosY_tipo

                    If ComboBox1.SelectedIndex = 0 Then
                        'momento externo
                        Diagrama_ = DiagramaMomentosY_tipo.MomExt
                    Else
                        Select Case ComboExperiencia.SelectedIndex
                            Case 0
                                Diagrama_ = DiagramaMomentosY_tipo.Distribuida
                            Case 1
                                Diagrama_ = DiagramaMomentosY_tipo.Distribuida_CLat_Ext
                            Case 2
                                Diagrama_ = DiagramaMomentosY_tipo.Pontual
                            Case 3
                                Diagrama_ = DiagramaMomentosY_tipo.Pontual_CLat_Ext
                        End Select
                    End If
                    Dim psi_ As Double = Val(TextBox1.Text)
                    Dim MyEd_ As Double = Val(TextBox6.Text)

                    Select Case Diagrama_

                        Case DiagramaMomentosY_tipo.MomExt
                            ' Linear diagram from end moments: psi = 0.5 gives betaMLT = 1.8 -
                            ' 0.35 = 1.45, and psi = -1 gives 2.5. MyfiEdLT_ is the larger end
                            ' moment, so MyEd = 10 with psi = -0.5 gives 10.
                            betaMLT = 1.8 - 0.7 * psi_
                            MyfiEdLT_ = Math.Max(Math.Abs(MyEd_), Math.Abs(psi_ * MyEd_))

                        Case DiagramaMomentosY_tipo.Distribuida, DiagramaMomentosY_tipo.Pontual
                            ' A plain point or uniform load uses a fixed betaMLT of 1.4 or 1.3,
                            ' and takes its design moment from the shared MyfiEd.
                            If Diagrama_ = DiagramaMomentosY_tipo.Pontual Then
                                betaMLT = 1.4
                            Else
                                betaMLT = 1.3
                            End If
                            MyfiEdLT_ = MyfiEd

                        Case Else ' cargas pontuais 1 ou com momento externo em extremos
                            Dim Myfi1 As Double
                            Dim Myfi2 As Double
                            Dim Vy_ As Double = Val(TextBox3.Text)
                            Dim My_ As Double = 0
                            Dim L_ As Double = FlexaoCompostaL_ / 1000
                            Dim My_CL As Double = 0
                            Dim X_CL As Double = 0
                            Dim Mq_ As Double
                            If Diagrama_ = DiagramaMomentosY_tipo.Pontual_CLat_Ext Then
                                Myfi1 = momY_M1
                                Myfi2 = momY_M2
                                ' These are the moments at both ends of a central segment of
                                ' length FlexaoCompostaL_. The span is FlexaoCompostaL, with end
                                ' moments momY_M1 and momY_M2 and a point load Vy_ at mid-span.
                                ' Each is the left shear Vy_/2 + (M2 - M1)/L times the distance,
                                ' less the load term past mid-span. With Vy_ = 10, zero end
                                ' moments, a span of 4000 and a segment of 2000, both ends get 5.
                                ' RefreshCargaPontual repeats this, so the two must stay in step.
                                Myfi1 = (Vy_ / 2 + (momY_M2 - momY_M1) / (FlexaoCompostaL / 1000)) * ((FlexaoCompostaL - FlexaoCompostaL_) / 1000) / 2 + momY_M1
                                Myfi2 = (Vy_ / 2 + (momY_M2 - momY_M1) / (FlexaoCompostaL / 1000)) * ((FlexaoCompostaL + FlexaoCompostaL_) / 1000) / 2 + momY_M1 - Vy_ * (FlexaoCompostaL_ / 1000) / 2
                                ' psi is the smaller end moment over the larger, with its sign
                                ' kept, and 0 when either end is zero; 5 and -10 give -0.5.
                                If Myfi1 = 0 Or Myfi2 = 0 Then
                                    psi_ = 0
                                Else
                                    If Math.Abs(Myfi1) > Math.Abs(Myfi2) Then
                                        psi_ = Myfi2 / Myfi1
                                    Else
                                        psi_ = Myfi1 / Myfi2
                                    End If
                                End If
                                ' Mid-segment moment. For the example above it is 5 + (0 + 5)·1 =
                                ' 10, so MyfiEdLT_ is 10 and Mq_ = 10·2/4 = 5.
                                Dim Myfi_meio As Double = Myfi1 + ((Myfi2 - Myfi1) / L_ + Vy_ / 2) * L_ / 2
                                Mq_ = Vy_ * L_ / 4
                                My_CL = Myfi_meio
                                MyfiEdLT_ = Math.Max(Math.Max(Math.Abs(Myfi_meio), Math.Abs(Myfi1)), Math.Abs(Myfi2))
                            Else
                                'Cargas ponutais   Calcula Myfi1 a partir de left
                                Myfi1 = Val(TextBox4.Text)
                                If RadioButton5.Checked Then Myfi1 = Myfi1 * -1
                                Myfi2 = psi_ * Myfi1
                                Mq_ = Vy_ * L_ ^ 2 / 8

                                ' My_ is the left-end shear and X_CL the distance to zero shear.
                                ' The span extreme Myfi1 + My_²/(2·Vy_) is only used when that
                                ' point lies within the segment. With zero end moments, Vy_ = 10
                                ' and L_ = 2: My_ = 10, X_CL = 1 and My_CL = 5, which equals Mq_.
                                ' With Vy_ = 0 the division gives an infinity or NaN, both
                                ' comparisons fail, and My_CL stays 0.
                                My_ = (Myfi2 - Myfi1) / L_ + Vy_ * L_ / 2
                                X_CL = My_ / Vy_
                                If X_CL >= 0 And X_CL <= L_ Then My_CL = Myfi1 + My_ ^ 2 / (2 * Vy_)
                                MyfiEdLT_ = Math.Max(Math.Max(Math.Abs(My_CL), Math.Abs(Myfi1)), Math.Abs(Myfi2))
                            End If
                            Dim MyfiEd1 As Double
                            ' Non-zero end moments of opposite sign mean the diagram changes sign.
                            ' MyfiEd1 then adds the size of Myfi2 to the larger of the span
                            ' extreme and Myfi1. It adds just the two end sizes instead when the
                            ' extreme shares the sign of Myfi2, or when, for type 1, the extreme
                            ' lies outside the segment.
                            If Not (Math.Sign(Myfi1) = Math.Sign(Myfi2)) And Not (Myfi1 = 0) And Not (Myfi2 = 0) Then ' diagrama misto; assegurar que um dos momentos tem um valor
                                If Not (Math.Sign(Myfi2) = Math.Sign(My_CL)) Then 'Calcular majorante
                                    MyfiEd1 = Math.Abs(Myfi2) + Math.Max(Math.Abs(My_CL), Math.Abs(Myfi1))
                                    If Diagrama_ = DiagramaMomentosY_tipo.Distribuida_CLat_Ext And (X_CL <= 0 Or X_CL >= L_) Then 'Igual mas com carga pontual a meio
                                        MyfiEd1 = Math.Abs(Myfi1) + Math.Abs(Myfi2)
                                    End If
                                Else
                                    MyfiEd1 = Math.Abs(Myfi1) + Math.Abs(Myfi2)
                                End If
                            Else 'Diagrama de momentos não inverte
                                'Calcule majorante
                                If Not (Math.Sign(Myfi2) = Math.Sign(My_CL)) Then
                                    ' With no sign change, MyfiEd1 is the largest size, except
                                    ' that when the span extreme is opposite in sign to Myfi2 the
                                    ' two sizes are added.
                                    MyfiEd1 = Math.Abs(Myfi2) + Math.Abs(My_CL)
                                Else
                                    MyfiEd1 = Math.Max(Math.Max(Math.Abs(Myfi1), Math.Abs(Myfi2)), Math.Abs(My_CL))
                                End If

                            End If

                            'calcula betaMLT
                            Dim betay_ As Double
                            Dim Cmy As Double
                            ' betaMLT moves from the end-moment value toward Cmy by the share
                            ' Mq_/MyfiEd1. With psi = 1 (betay_ = 1.1), Cmy = 1.3, Mq_ = 5 and
                            ' MyfiEd1 = 10, it gives 1.1 + 0.5·0.2 = 1.2. When MyfiEd1 is 0,
                            ' betaMLT keeps the value it already held.
                            betay_ = 1.8 - 0.7 * psi_

                            If Diagrama_ = DiagramaMomentosY_tipo.Distribuida_CLat_Ext Then Cmy = 1.3 Else Cmy = 1.4


                            If MyfiEd1 <> 0 Then betaMLT = betay_ + Mq_ / MyfiEd1 * (Cmy - betay_)


                    End Select
                End If
            End If

            ' MyfiEdLT takes the derived value only in combined bending without
            ' FlexaoCompostaLcritL; in every other case it is the shared MyfiEd.
            If Not FlexaoCompostaLcritL And FlexaoComposta Then MyfiEdLT = MyfiEdLT_ Else MyfiEdLT = MyfiEd

            'resume alguns dados
            EncLat = True

            Me.Hide()

            ' The result goes to one of two forms, and each takes its length from its own box
            ' divided by 10.
            If (opção4) Then

                With calc_Flexão

                    Dim L_ = Val(.Text4.Text) / 10
                    .Frame1.Visible = False
                    .GroupBox1.Visible = True
                    .GroupBox1.Height = 138
                    .Height = 490
                    .TextBox1.Text = FormatarNum(C1, 3)
                    .TextBox2.Text = FormatarNum(C2, 3)
                    ' The critical moment is C1·π²·E·Inz/(k·L)² times a bracket. The bracket is
                    ' the square root of (k/kw)²·Iw/Inz + (k·L)²·E/2.6·It/(π²·E·Inz) + (C2·zg)²,
                    ' minus C2·zg. With zg = 0 the bracket is just the root, and a positive zg
                    ' lowers the result. The same expression is written again for
                    ' calc_FlexãoComposta, so any change must be made in both places.
                    .TextBox3.Text = FormatarNum(C1 * Math.PI ^ 2 * _E_ * Inz / (k * L_) ^ 2 * ((((((k / kw) ^ 2 * Iw / Inz + (k * L_) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz)) + (C2 * zg) ^ 2)) ^ (1 / 2)) - C2 * zg), 3)


                    ' For ComboBox1 index 1, the caller's moment boxes are filled from this form
                    ' and locked; for index 0 they are cleared and left for the user.
                    If ComboBox1.SelectedIndex = 1 Then

                        If ComboExperiencia.SelectedIndex = 1 Or ComboExperiencia.SelectedIndex = 3 Then

                            'Myfi2 = momento, lido na interface
                            Dim Myfi2 = Val(TextBox4.Text)
                            If RadioButton5.Checked Then Myfi2 = -Myfi2
                            Dim Myfi1 As Double = Val(TextBox1.Text) * Myfi2
                            Dim L_m = Val(.Text4.Text) / 1000
                            Dim Vz_ = Val(TextBox3.Text)

                            If ComboExperiencia.SelectedIndex = 1 Then
                                Dim MyEd As Double
                                Dim My_ As Double
                                Dim Arg As Double
                                ' Here the typed moment is Myfi2 and the ratio gives Myfi1, so the
                                ' shear term is (Myfi1 - Myfi2)/L_m, the mirror of the
                                ' combined-bending branch. Arg is the zero-shear distance, and
                                ' MyEd is the span extreme when Arg falls inside the span,
                                ' otherwise 0.
                                My_ = (Myfi1 - Myfi2) / L_m + Vz_ * L_m / 2
                                Arg = My_ / Vz_
                                If Arg >= 0 And Arg <= L_m Then
                                    MyEd = Myfi2 + My_ ^ 2 / (2 * Vz_)
                                Else
                                    MyEd = 0
                                End If
                                ' Outside the span, Text1 shows only |Myfi2|, while TextBox4 still
                                ' shows the largest of the three sizes.
                                If Arg < 0 Or Arg > L_m Then
                                    .Text1.Text = FormatarNum(Math.Abs(Myfi2), 3)
                                Else
                                    .Text1.Text = FormatarNum(Math.Max(Math.Max(Math.Abs(MyEd), Math.Abs(Myfi2)), Math.Abs(Myfi1)), 3)
                                End If
                                .TextBox4.Text = FormatarNum(Math.Max(Math.Max(Math.Abs(MyEd), Math.Abs(Myfi2)), Math.Abs(Myfi1)), 3)
                            Else
                                ' For the point-load type, the moment at mid-span is used instead
                                ' of a zero-shear search.
                                Dim Mymeio As Double = Myfi2 + ((Myfi1 - Myfi2) / L_m + Vz_ / 2) * (L_m / 2)
                                .Text1.Text = FormatarNum(Math.Max(Math.Max(Math.Abs(Mymeio), Math.Abs(Myfi2)), Math.Abs(Myfi1)), 3)
                                .TextBox4.Text = FormatarNum(Math.Max(Math.Max(Math.Abs(Mymeio), Math.Abs(Myfi2)), Math.Abs(Myfi1)), 3)
                            End If
                        Else
                            'Se for uma carga uniformemente distribuida:
                            Dim L_m = Val(.Text4.Text) / 1000
                            Dim Vz_ As Double = Val(TextBox5.Text)

                            ' Type 0 uses Vz_·L²/8, and types 2 and 4 use Vz_·L/4: with Vz_ = 10
                            ' and L_m = 4 that is 20 and 10. Any other index leaves both boxes as
                            ' they were.
                            If ComboExperiencia.SelectedIndex = 0 Then
                                .TextBox4.Text = FormatarNum(Vz_ * L_m ^ 2 / 8, 3)
                                .Text1.Text = FormatarNum(Vz_ * L_m ^ 2 / 8, 3)
                            End If
                            If ComboExperiencia.SelectedIndex = 2 Then
                                .TextBox4.Text = FormatarNum(Vz_ * L_m / 4, 3)
                                .Text1.Text = FormatarNum(Vz_ * L_m / 4, 3)
                            End If
                            If ComboExperiencia.SelectedIndex = 4 Then
                                .TextBox4.Text = FormatarNum(Vz_ * L_m / 4, 3)
                                .Text1.Text = FormatarNum(Vz_ * L_m / 4, 3)
                            End If
                        End If
                        .Text1.Enabled = False
                        .TextBox4.Enabled = False
                    Else

                        .TextBox4.Enabled = True
                        .TextBox4.Text = ""
                        .Text1.Enabled = True
                        .Text1.Text = ""
                    End If

                    EncLat = True

                    .Show()
                    .BringToFront()
                End With
            Else

                With calc_FlexãoComposta
                    Dim L_ = Val(.txtEncLatL.Text) / 10
                    .TextBox9.Text = FormatarNum(C1, 3)
                    .TextBox8.Text = FormatarNum(C2, 3)
                    ' Each time a result is sent, the change option starts at No, and its label
                    ' and both radio buttons are made visible and enabled.
                    .radioChangeNo.Checked = True
                    .txtMcr.Text = FormatarNum(C1 * Math.PI ^ 2 * _E_ * Inz / (k * L_) ^ 2 * ((((((k / kw) ^ 2 * Iw / Inz + (k * L_) ^ 2 * _E_ / 2.6 * It / (Math.PI ^ 2 * _E_ * Inz)) + (C2 * zg) ^ 2)) ^ (1 / 2)) - C2 * zg), 3)
                    .Panel2.Visible = True
                    .lblChange.Enabled = True
                    .lblChange.Visible = True
                    .radioChangeNo.Enabled = True
                    .radioChangeYes.Enabled = True
                    .radioChangeNo.Visible = True
                    .radioChangeYes.Visible = True
                    EncLat = True
                    .Show()
                    .BringToFront()
                End With
            End If
        End If

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        PictureBox2.Image = My.Resources.Imeio
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        PictureBox2.Image = My.Resources.Ibaixo
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        PictureBox2.Image = My.Resources.Icima
    End Sub

#End Region

#Region "EventsForm"

    ''' <summary>
    ''' In opção4 mode ComboBox1 is forced to index 0. When the index actually changes, this runs
    ''' RefreshCombo1 through its handler before the text boxes get their validation handler.
    ''' </summary>
    Private Sub Form16_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If opção4 Then ComboBox1.SelectedIndex = 0
        ValidateTextBoxs(Me)
    End Sub


    ''' <summary>
    ''' Switches between two layouts. Index 0 is the external-moment layout: ratio entry shown, load
    ''' type hidden. Any other index is the transverse-load layout. Afterwards the enabled load
    ''' boxes are cleared and the locked values from RefreshCargaPontual are applied again.
    ''' </summary>
    Public Sub RefreshCombo1()

        If ComboBox1.SelectedIndex = 0 Then
            Label2.Visible = False
            ComboExperiencia.Visible = False
            Label3.Visible = True
            Label5.Visible = True
            Label11.Visible = True
            Panel1.Visible = True
            TextBox1.Visible = True
            GroupBox2.Visible = False
            PictureBox2.Visible = False
            Panel2.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False
            PictureBox1.Image = My.Resources.EncLat_CTransv
            ' PanelMyfiEd is shown only in combined bending without FlexaoCompostaLcritL.
            If FlexaoComposta And Not FlexaoCompostaLcritL Then
                PanelMyfiEd.Visible = True
            Else

                PanelMyfiEd.Visible = False
            End If

        Else

            Label2.Visible = True
            ComboExperiencia.Visible = True

            Label3.Visible = False
            Label5.Visible = False
            Label11.Visible = False
            Panel1.Visible = False
            TextBox1.Visible = False
            PictureBox1.Image = My.Resources.EncLat1
            ' While ComboExperiencia is disabled, its choice is kept. Setting 0 and then the old
            ' index changes the index, which raises SelectedIndexChanged so RefreshCombo2 reruns
            ' for that choice. If the old index was 0, the index never changes and no event is
            ' raised.
            If ComboExperiencia.Enabled Then
                ComboExperiencia.SelectedIndex = 0
            Else
                Dim ua = ComboExperiencia.SelectedIndex
                ComboExperiencia.SelectedIndex = 0
                ComboExperiencia.SelectedIndex = ua
            End If

            GroupBox2.Visible = True
            Panel4.Visible = True
            PictureBox2.Visible = True
            PanelMyfiEd.Visible = False

        End If


        ' Only enabled boxes are cleared, so values locked by RefreshCargaPontual survive and are
        ' then refilled from the current data.
        If TextBox3.Enabled Then TextBox3.Text = ""
        If TextBox4.Enabled Then TextBox4.Text = ""
        If TextBox5.Enabled Then TextBox5.Text = ""
        If TextBox6.Enabled Then TextBox6.Text = ""

        ' In opção4 mode, load types 1 and 3 lock kz at 1.0; RefreshCombo2 applies the same rule.
        If opção4 Then
            If (ComboExperiencia.SelectedIndex = 1 Or ComboExperiencia.SelectedIndex = 3) And ComboBox1.SelectedIndex > 0 Then
                txtKz.Text = "1.0"
                txtKz.Enabled = False
            Else
                txtKz.Enabled = True
            End If
        End If
        RefreshCargaPontual()
    End Sub


    ''' <summary>
    ''' Fills and locks the ratio and moment boxes when the combined-bending diagram is Pontual or
    ''' Pontual_CLat_Ext and FlexaoCompostaLcritL is not set. In any other case it does nothing.
    ''' </summary>
    Public Sub RefreshCargaPontual()
        If DiagramaMomentosY = DiagramaMomentosY_tipo.Pontual And FlexaoComposta Then
            If Not FlexaoCompostaLcritL Then

                ' External moment with the load exactly at mid-span (an exact Double comparison):
                ' the ratio becomes 0 and the moment momY_carga·L/4/1000, so 20 with L = 4000
                ' gives 20. An off-centre load unlocks and clears both boxes instead.
                If ComboBox1.SelectedIndex = 0 Then
                    ''''' Momento externo
                    If FlexaoCompostaL_ = FlexaoCompostaL / 2 Then
                        ' A carga é ponutal
                        TextBox1.Text = 0
                        TextBox1.Enabled = False
                        TextBox6.Text = FormatarNum(momY_carga * FlexaoCompostaL / 4 / 1000, 3)
                        TextBox6.Enabled = False
                    Else
                        TextBox1.Text = ""
                        TextBox1.Enabled = True
                        TextBox6.Text = ""
                        TextBox6.Enabled = True
                    End If
                Else
                    Dim Vy_ = Val(TextBox3.Text)
                    TextBox1.Text = 1
                    ' The moment is Vy_/4 times (L - L_)/1000, read from TextBox3; Vy_ = 10, L =
                    ' 4000 and L_ = 2000 give 5.
                    TextBox4.Text = FormatarNum(Vy_ / 4 * ((FlexaoCompostaL - FlexaoCompostaL_) / 1000), 3)
                    TextBox1.Enabled = False
                    TextBox4.Enabled = False
                    ' A mid-span load fixes the sign answer at RadioButton4 and locks Panel3;
                    ' otherwise both answers are cleared for the user to pick.
                    If FlexaoCompostaL_ = FlexaoCompostaL / 2 Then
                        RadioButton4.Checked = True
                        Panel3.Enabled = False
                    Else
                        RadioButton4.Checked = False
                        RadioButton5.Checked = False
                        Panel3.Enabled = True
                    End If
                End If
            End If

        End If
        If DiagramaMomentosY = DiagramaMomentosY_tipo.Pontual_CLat_Ext And FlexaoComposta Then
            If Not FlexaoCompostaLcritL Then
                If ComboBox1.SelectedIndex = 0 Then
                    ''''' Momento externo
                    TextBox1.Text = ""
                    TextBox1.Enabled = True
                Else
                    Dim Vy_ = Val(TextBox3.Text)
                    Dim Myfi1 As Double = momY_M1
                    Dim Myfi2 As Double = momY_M2
                    ' Uses the same end moments and psi as Command3_Click, then writes and locks
                    ' the ratio and the larger end moment.
                    Myfi1 = (Vy_ / 2 + (momY_M2 - momY_M1) / (FlexaoCompostaL / 1000)) * ((FlexaoCompostaL - FlexaoCompostaL_) / 1000) / 2 + momY_M1
                    Myfi2 = (Vy_ / 2 + (momY_M2 - momY_M1) / (FlexaoCompostaL / 1000)) * ((FlexaoCompostaL + FlexaoCompostaL_) / 1000) / 2 + momY_M1 - Vy_ * (FlexaoCompostaL_ / 1000) / 2
                    Dim psi_ As Double
                    If Myfi1 = 0 Or Myfi2 = 0 Then
                        psi_ = 0
                    Else
                        If Math.Abs(Myfi1) > Math.Abs(Myfi2) Then
                            psi_ = Myfi2 / Myfi1
                        Else
                            psi_ = Myfi1 / Myfi2
                        End If
                    End If

                    TextBox1.Text = FormatarNum(psi_, 3)

                    TextBox4.Text = FormatarNum(Math.Max(Math.Abs(Myfi1), Math.Abs(Myfi2)), 3)
                    TextBox1.Enabled = False
                    TextBox4.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        RefreshCombo1()

    End Sub


    ''' <summary>
    ''' Sets the picture, load symbol and unit for the chosen load type. Types 1 and 3 write to
    ''' Label18, Label20 and Label24; the others write to Label28 and Label27. Types 1 and 3 with
    ''' ComboBox1 past 0 show the ratio, moment and sign panels and hide Panel4; every other pair
    ''' does the reverse.
    ''' </summary>
    Public Sub RefreshCombo2()
        Select Case ComboExperiencia.SelectedIndex
            Case 0
                PictureBox1.Image = My.Resources.EncLat1
                Label28.Text = "q"
                Label27.Text = "kN/m"
            Case 1
                PictureBox1.Image = My.Resources.EncLat2
                Label18.Text = "q"
                Label20.Text = "kN/m"
                Label24.Text = "q"
            Case 2
                PictureBox1.Image = My.Resources.EncLat3
                Label28.Text = "F"
                Label27.Text = "kN"
            Case 3
                PictureBox1.Image = My.Resources.EncLat4
                Label18.Text = "F"
                Label20.Text = "kN"
                Label24.Text = "F"
            Case 4
                PictureBox1.Image = My.Resources.EncLat5
                Label28.Text = "F"
                Label27.Text = "kN"
        End Select

        If (ComboExperiencia.SelectedIndex = 1 Or ComboExperiencia.SelectedIndex = 3) And ComboBox1.SelectedIndex > 0 Then
            Label3.Visible = True
            Label5.Visible = True
            Label11.Visible = True
            Panel1.Visible = True
            Panel2.Visible = True
            Panel3.Visible = True
            Panel4.Visible = False
            TextBox1.Visible = True
            If opção4 Then
                txtKz.Text = "1.0"
                txtKz.Enabled = False
            End If
        Else
            Label3.Visible = False
            Label5.Visible = False
            Label11.Visible = False
            Panel1.Visible = False
            Panel2.Visible = False
            Panel3.Visible = False
            Panel4.Visible = True
            TextBox1.Visible = False
            If opção4 Then txtKz.Enabled = True
        End If
        If TextBox3.Enabled Then TextBox3.Text = ""
        If TextBox4.Enabled Then TextBox4.Text = ""
        If TextBox5.Enabled Then TextBox5.Text = ""
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboExperiencia.SelectedIndexChanged
        RefreshCombo2()

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until About closes, so this form is hidden only while About is open.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    ''' <summary>
    ''' Closing is cancelled as cancelarFecho says, so this instance is kept. A user close goes
    ''' through sair(), and any other cancelled close just reshows the form.
    ''' </summary>
    Private Sub encLateral_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = cancelarFecho(e)

        ' e.CloseReason
        ' Font: http://msdn.microsoft.com/en-us/library/system.windows.forms.formclosingeventargs.closereason.aspx
        Select Case e.CloseReason
            Case CloseReason.UserClosing
                Me.Show()
                Me.Focus()
                sair()
            Case Else
                If Not e.Cancel Then Exit Sub
                Me.Show()
                Me.Focus()
        End Select
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' In a one-line If, the statement after the colon is conditional too, so titulo is set
        ' only together with the message of the same language.
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?" : titulo = "Aviso"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Some data will be lost. Are you sure you want to restart calculation?" : titulo = "Warning"
        Dialog4.Label1.Text = mensagem
        Dialog4.Text = titulo
        Dim resultado = Dialog4.ShowDialog
        ' Only No (also closing the dialog) cancels. Yes restarts the whole calculation.
        If resultado = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            reiniciarTUDO()
            MenuInicial.Show()
            MenuInicial.BringToFront()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' TextBox1 is still checked on each edit through the TextChangedEvent handler added at load.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
#End Region

    ''' <summary>
    ''' k is read from txtKz on every edit, valid or not. Val stops at a comma, so typing "0,5"
    ''' first gives k = 0; the comma swap then raises TextChanged again, and that nested run sets k
    ''' = 0.5.
    ''' </summary>
    Private Sub txtKz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKz.TextChanged
        k = Val(txtKz.Text)

        If TextValueValid(sender) Then
            k = Val(txtKz.Text)
        Else
            mensagem = ""

            If sender.text.contains(",") Then
                sender.text = sender.text.replace(",", ".")
                sender.selectionstart = Len(sender.text)
            End If

            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor entre 0.5 e 1.0!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a number between 0.5 and 1.0!"

            TextValueOk(sender, mensagem)
        End If
    End Sub
End Class
#End Region
