' Edits up to three openings, each a height and width pair (TextBox1/2, 3/4, 5/6), for one
' compartment wall, chosen by matching the form's caption against items 2 to 5 of
' pCompartimento.ComboBox1. On Load every text box gets TextChangedEvent, which turns commas into
' points and passes the box to TextValueOk. Command3 re-checks every box, requires complete pairs,
' checks the sizes against p_altura and the wall length, and moves filled pairs to the front. It
' then stores them in p_Aberturas(1..4) and writes the count to a pCompartimento label.
' VisibleChanged reloads the boxes from that entry only when the label is non-empty, and the
' shared mensagem string is both message buffer and "no error yet" flag.
Imports System.Math
Public Class pAberturas
    ''' <summary>
    ''' Returns True when no box fails TextValueValid; otherwise shows one warning in the current
    ''' language and returns False. mensagem is cleared again before returning, so Command3's later
    ''' tests for mensagem = "" start from an empty buffer.
    ''' </summary>
    Private Function CheckValues() As Boolean
        mensagem = ""

        If HasInvalidValue(Me) = True Then
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza um valor positivo!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter a valid number!"
            End If
            MsgBox(mensagem, MsgBoxStyle.Exclamation)
            mensagem = ""
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Recursive walk over All.Controls that does not stop at the first failure: each invalid box
    ''' is selected and focused in turn, so focus ends on the last invalid box in control order. All
    ''' is untyped and late-bound, so any object with a Controls collection works. Returns True if a
    ''' box at any depth failed.
    ''' </summary>
    Private Function HasInvalidValue(ByVal All) As Boolean      'procura caixas de texto inválidas dentro da janela atual
        Dim HasInvalid As Boolean = False
        For Each C As Control In All.controls
            If TypeOf C Is TextBox Then
                If Not TextValueValid(C) Then
                    HasInvalid = True
                    C.Select()
                    C.Focus()
                End If
            End If
            ' Containers are searched whatever their visibility, unlike ValidateTextBoxs, which
            ' descends only into containers that are visible or enabled.
            If TypeOf C Is GroupBox Or TypeOf C Is Panel Then
                If HasInvalidValue(C) = True Then HasInvalid = True
            End If
        Next
        Return HasInvalid
    End Function

    ''' <summary>
    ''' Attaches TextChangedEvent to every TextBox, recursing into GroupBox and Panel containers.
    ''' AddHandler does not check for an existing handler, so running this a second time on the same
    ''' form would make each edit run TextChangedEvent twice.
    ''' </summary>
    Private Sub ValidateTextBoxs(ByVal All)     'identifica todas as caixas de texto na janela ativada e liga-as 
        For Each ctl As Control In All.Controls 'validação no método TextChangedEvent
            If TypeOf ctl Is TextBox Then
                AddHandler ctl.TextChanged, AddressOf TextChangedEvent      'esta instrução liga a validação da mudança de texto ao método Private Sub TextChangedEvent...
            End If                                                          'End é executado sempre que houver alteração da caixa de texto
            If TypeOf ctl Is GroupBox Or TypeOf ctl Is Panel Then
                ' Because the test uses Or, only a container that is both hidden and disabled is
                ' skipped, together with the boxes inside it.
                If ctl.Visible Or ctl.Enabled Then
                    ValidateTextBoxs(ctl)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on every change to any box, including changes made by code, so filling or clearing
    ''' boxes in Command3 and VisibleChanged also sets p_SaveAsCurva_Changes. The localized message
    ''' is built first and handed to TextValueOk with the sender.
    ''' </summary>
    Private Sub TextChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        'Funciona em combinação com Private Sub ValidateTextBoxs(ByVal All)
        'e Private AddHandler ctl.TextChanged, AddressOf TextChangedEvent
        mensagem = ""
        p_SaveAsCurva_Changes = True
        'Caso detete alguma vírgula na caixa de texto, coloca automaticamente ponto
        'e coloca o cursor no final
        If sender.text.contains(",") Then
            ' Assigning Text raises TextChanged again from inside this handler; the nested call
            ' finds no comma and does not recurse further. Example: typing "2,5" becomes "2.5" and
            ' the cursor moves to position 3, the end of the text.
            sender.text = sender.text.replace(",", ".")
            sender.selectionstart = Len(sender.text)
        End If
        If My.Settings.UserLanguagePreference = "pt" Then
            mensagem = "Introduza um valor positivo!"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            mensagem = "Please enter a valid number!"
        End If
        TextValueOk(sender, mensagem)
    End Sub

    ''' <summary>
    ''' Leaves for pCamadas without storing anything. When the form is next shown, VisibleChanged
    ''' reloads or clears the boxes if the caption matches a wall item, so typed but unconfirmed
    ''' values are then replaced.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        pCamadas.Show()
        pCamadas.BringToFront()
        Me.Hide()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' Steps run in a fixed order: number format, zero normalisation, pair completeness, size
        ' limits, compaction, storage. A failing step shows its message and leaves the form open
        ' with the boxes as typed.
        If CheckValues() = False Then Exit Sub

        Dim largura As Double
        Dim nome As String
        Dim nome2 As String

        mensagem = ""       'se são válidos todos os valores podemos prosseguir
        ' The exact text "0" counts as an empty box, so a zero height or width reads as "not
        ' entered". Texts such as "0.0" or "00" are kept and Val stores them as 0.
        If TextBox1.Text = "0" Then
            TextBox1.Text = ""
        End If
        If TextBox3.Text = "0" Then
            TextBox3.Text = ""
        End If
        If TextBox5.Text = "0" Then
            TextBox5.Text = ""
        End If
        If TextBox2.Text = "0" Then
            TextBox2.Text = ""
        End If
        If TextBox4.Text = "0" Then
            TextBox4.Text = ""
        End If
        If TextBox6.Text = "0" Then
            TextBox6.Text = ""
        End If


        'VERIFICA SE PREENCHEU TODOS OS CAMPOS
        If mensagem = "" Then
            ' A pair must be entirely filled or entirely empty. Each later pair is checked only
            ' while mensagem is still "", so only the first incomplete pair is reported.
            If TextBox1.Text = "" And TextBox2.Text <> "" Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza a altura da abertura 1 (h1)"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Please enter height of opening 1 (h1)"
                End If
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            ElseIf TextBox1.Text <> "" And TextBox2.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza a largura da abertura 1 (b1)"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Please enter width of opening 1 (b1)"
                End If
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            End If
        End If

        If mensagem = "" Then
            If TextBox3.Text = "" And TextBox4.Text <> "" Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza a altura da abertura 2 (h2)"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Please enter height of opening 2 (h2)"
                End If
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            ElseIf TextBox3.Text <> "" And TextBox4.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza a largura da abertura 2 (b2)"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Please enter width of opening 2 (b2)"
                End If
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            End If
        End If

        If mensagem = "" Then
            If TextBox5.Text = "" And TextBox6.Text <> "" Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza a altura da abertura 3 (h3)"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Please enter height of opening 3 (h3)"
                End If
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            ElseIf TextBox5.Text <> "" And TextBox6.Text = "" Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "Introduza a largura da abertura 3 (b3)"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "Please enter width of opening 3 (b3)"
                End If
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            End If
        End If


        ' Reached only when every pair is complete; otherwise the sub ends here with the form
        ' still shown.
        If mensagem = "" Then
            largura = 0
            nome = Me.Text
            ' Chooses the wall length the openings must fit across: items 2 and 4 use p_largura,
            ' items 3 and 5 use p_comprimento. If the caption matches none of them, largura stays
            ' 0 and any positive width sum fails the check below.
            Select Case nome
                Case pCompartimento.ComboBox1.Items(2).ToString
                    largura = p_largura
                Case pCompartimento.ComboBox1.Items(3).ToString
                    largura = p_comprimento
                Case pCompartimento.ComboBox1.Items(4).ToString
                    largura = p_largura
                Case pCompartimento.ComboBox1.Items(5).ToString
                    largura = p_comprimento
            End Select

            ' The three height checks and the width check each overwrite mensagem, so when several
            ' fail only the last one is shown. Val of an empty box is 0, so empty pairs never
            ' fail, and the comparisons are strict, so a size equal to the limit passes. Example:
            ' p_altura 2.5 with h1 "3" fails; widths 1.2 + 0.9 + "" = 2.1 against largura 2.0 also
            ' fails, and only the width message appears.
            If Val(TextBox1.Text) > p_altura Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "A altura da abertura 1 é superior à altura do compartimento!"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The height of opening 1 is greater than the compartment height!"
                End If
            End If

            If Val(TextBox3.Text) > p_altura Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "A altura da abertura 2 é superior à altura do compartimento!"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The height of opening 2 is greater than the compartment height!"
                End If
            End If

            If Val(TextBox5.Text) > p_altura Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "A altura da abertura 3 é superior à altura do compartimento!"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The height of opening 3 is greater than the compartment height!"
                End If
            End If

            If Val(TextBox2.Text) + Val(TextBox4.Text) + Val(TextBox6.Text) > largura Then
                If My.Settings.UserLanguagePreference = "pt" Then
                    mensagem = "A largura das aberturas é superior à largura da parede!"
                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    mensagem = "The width of the openings is greater than the width of the wall!"
                End If
            End If

            If mensagem <> "" Then 'Algumas das condições anteriores não são verificadas
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                Exit Sub
            End If


            ' Moves the filled pairs to the front so that slots 1 to p_aberturas_num are filled
            ' and the rest are empty, and counts them. Example: with only pairs 2 and 3 filled,
            ' pair 2 moves to slot 1, pair 3 moves to slot 2, slot 3 is cleared and the count is
            ' 2. The moves are visible in the boxes and raise TextChangedEvent.
            If TextBox1.Text = "" Then
                If TextBox3.Text = "" Then
                    If TextBox5.Text = "" Then
                        p_aberturas_num = 0
                    Else
                        TextBox1.Text = TextBox5.Text
                        TextBox2.Text = TextBox6.Text
                        TextBox5.Text = ""
                        TextBox6.Text = ""
                        p_aberturas_num = 1
                    End If
                Else
                    If TextBox5.Text = "" Then
                        TextBox1.Text = TextBox3.Text
                        TextBox2.Text = TextBox4.Text
                        TextBox3.Text = ""
                        TextBox4.Text = ""
                        p_aberturas_num = 1
                    Else
                        TextBox1.Text = TextBox3.Text
                        TextBox2.Text = TextBox4.Text
                        TextBox3.Text = TextBox5.Text
                        TextBox4.Text = TextBox6.Text
                        TextBox5.Text = ""
                        TextBox6.Text = ""
                        p_aberturas_num = 2
                    End If
                End If
            Else
                If TextBox3.Text = "" Then
                    If TextBox5.Text = "" Then
                        p_aberturas_num = 1
                    Else
                        TextBox3.Text = TextBox5.Text
                        TextBox4.Text = TextBox6.Text
                        TextBox5.Text = ""
                        TextBox6.Text = ""
                        p_aberturas_num = 2
                    End If
                Else
                    If TextBox5.Text = "" Then
                        p_aberturas_num = 2
                    Else
                        p_aberturas_num = 3
                    End If
                End If
            End If

            nome2 = Me.Text

            ' Copies all six boxes into the p_Aberturas entry for this wall (items 2 to 5 map to
            ' indices 1 to 4); empty slots are stored as 0 through Val. The matching
            ' pCompartimento label gets the count, or "" for zero openings. VisibleChanged reads
            ' that empty label as "no saved data".
            Select Case nome2
                Case pCompartimento.ComboBox1.Items(2).ToString
                    p_Aberturas(1).h1 = Val(TextBox1.Text)
                    p_Aberturas(1).b1 = Val(TextBox2.Text)
                    p_Aberturas(1).h2 = Val(TextBox3.Text)
                    p_Aberturas(1).b2 = Val(TextBox4.Text)
                    p_Aberturas(1).h3 = Val(TextBox5.Text)
                    p_Aberturas(1).b3 = Val(TextBox6.Text)

                    If p_aberturas_num <> 0 Then
                        ' Str puts a leading space before non-negative numbers, so Trim is needed:
                        ' Str(2) gives " 2", stored as "2".
                        pCompartimento.Label23.Text = Str(p_aberturas_num).Trim
                    Else
                        pCompartimento.Label23.Text = ""
                    End If

                Case pCompartimento.ComboBox1.Items(3).ToString
                    p_Aberturas(2).h1 = Val(TextBox1.Text)
                    p_Aberturas(2).b1 = Val(TextBox2.Text)
                    p_Aberturas(2).h2 = Val(TextBox3.Text)
                    p_Aberturas(2).b2 = Val(TextBox4.Text)
                    p_Aberturas(2).h3 = Val(TextBox5.Text)
                    p_Aberturas(2).b3 = Val(TextBox6.Text)

                    If p_aberturas_num <> 0 Then
                        pCompartimento.Label25.Text = Str(p_aberturas_num).Trim
                    Else
                        pCompartimento.Label25.Text = ""
                    End If

                Case pCompartimento.ComboBox1.Items(4).ToString
                    p_Aberturas(3).h1 = Val(TextBox1.Text)
                    p_Aberturas(3).b1 = Val(TextBox2.Text)
                    p_Aberturas(3).h2 = Val(TextBox3.Text)
                    p_Aberturas(3).b2 = Val(TextBox4.Text)
                    p_Aberturas(3).h3 = Val(TextBox5.Text)
                    p_Aberturas(3).b3 = Val(TextBox6.Text)

                    If p_aberturas_num <> 0 Then
                        pCompartimento.Label27.Text = Str(p_aberturas_num).Trim
                    Else
                        pCompartimento.Label27.Text = ""
                    End If

                Case pCompartimento.ComboBox1.Items(5).ToString
                    p_Aberturas(4).h1 = Val(TextBox1.Text)
                    p_Aberturas(4).b1 = Val(TextBox2.Text)
                    p_Aberturas(4).h2 = Val(TextBox3.Text)
                    p_Aberturas(4).b2 = Val(TextBox4.Text)
                    p_Aberturas(4).h3 = Val(TextBox5.Text)
                    p_Aberturas(4).b3 = Val(TextBox6.Text)

                    If p_aberturas_num <> 0 Then
                        pCompartimento.Label29.Text = Str(p_aberturas_num).Trim
                    Else
                        pCompartimento.Label29.Text = ""
                    End If
            End Select
            Me.Hide()
            pCompartimento.Show()
            pCompartimento.BringToFront()
        End If

    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sair()
    End Sub

    ''' <summary>
    ''' Load runs once per form instance. Hiding and showing the form does not raise it again, so
    ''' the handlers are attached only once.
    ''' </summary>
    Private Sub pAberturas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ValidateTextBoxs(Me)
    End Sub

    ''' <summary>
    ''' Runs on both show and hide; the body acts only when the form becomes visible and vaiSair is
    ''' False. It picks the localized diagram image, then fills the boxes for the wall named by the
    ''' caption.
    ''' </summary>
    Private Sub Form24_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True And vaiSair = False Then
            If My.Settings.UserLanguagePreference = "pt" Then
                PictureBox1.Image = My.Resources.aberturas_pt
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                PictureBox1.Image = My.Resources.aberturas_en
            End If
            ' Same caption-to-wall mapping as Command3. A non-empty count label means values were
            ' stored, so they are loaded; an empty label clears all six boxes. Str always writes a
            ' point as the decimal separator, which matches the point that TextChangedEvent
            ' enforces.
            If Me.Text = pCompartimento.ComboBox1.Items(2) Then
                If pCompartimento.Label23.Text <> "" Then
                    TextBox1.Text = Str(p_Aberturas(1).h1).Trim
                    TextBox2.Text = Str(p_Aberturas(1).b1).Trim
                    TextBox3.Text = Str(p_Aberturas(1).h2).Trim
                    TextBox4.Text = Str(p_Aberturas(1).b2).Trim
                    TextBox5.Text = Str(p_Aberturas(1).h3).Trim
                    TextBox6.Text = Str(p_Aberturas(1).b3).Trim
                Else
                    TextBox1.Text = ""
                    TextBox2.Text = ""
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                End If
            End If
            If Me.Text = pCompartimento.ComboBox1.Items(3) Then
                If pCompartimento.Label25.Text <> "" Then
                    TextBox1.Text = Str(p_Aberturas(2).h1).Trim
                    TextBox2.Text = Str(p_Aberturas(2).b1).Trim
                    TextBox3.Text = Str(p_Aberturas(2).h2).Trim
                    TextBox4.Text = Str(p_Aberturas(2).b2).Trim
                    TextBox5.Text = Str(p_Aberturas(2).h3).Trim
                    TextBox6.Text = Str(p_Aberturas(2).b3).Trim
                Else
                    TextBox1.Text = ""
                    TextBox2.Text = ""
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                End If
            End If
            If Me.Text = pCompartimento.ComboBox1.Items(4) Then
                If pCompartimento.Label27.Text <> "" Then
                    TextBox1.Text = Str(p_Aberturas(3).h1).Trim
                    TextBox2.Text = Str(p_Aberturas(3).b1).Trim
                    TextBox3.Text = Str(p_Aberturas(3).h2).Trim
                    TextBox4.Text = Str(p_Aberturas(3).b2).Trim
                    TextBox5.Text = Str(p_Aberturas(3).h3).Trim
                    TextBox6.Text = Str(p_Aberturas(3).b3).Trim
                Else
                    TextBox1.Text = ""
                    TextBox2.Text = ""
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                End If
            End If
            If Me.Text = pCompartimento.ComboBox1.Items(5) Then
                If pCompartimento.Label29.Text <> "" Then
                    TextBox1.Text = Str(p_Aberturas(4).h1).Trim
                    TextBox2.Text = Str(p_Aberturas(4).b1).Trim
                    TextBox3.Text = Str(p_Aberturas(4).h2).Trim
                    TextBox4.Text = Str(p_Aberturas(4).b2).Trim
                    TextBox5.Text = Str(p_Aberturas(4).h3).Trim
                    TextBox6.Text = Str(p_Aberturas(4).b3).Trim
                Else
                    TextBox1.Text = ""
                    TextBox2.Text = ""
                    TextBox3.Text = ""
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""
                End If
            End If
            ' Unused slots were stored as 0 and come back as "0"; blanking them shows missing
            ' openings as empty boxes, the same form Command3 expects.
            If TextBox1.Text = "0" Then
                TextBox1.Text = ""
            End If
            If TextBox3.Text = "0" Then
                TextBox3.Text = ""
            End If
            If TextBox5.Text = "0" Then
                TextBox5.Text = ""
            End If
            If TextBox2.Text = "0" Then
                TextBox2.Text = ""
            End If
            If TextBox4.Text = "0" Then
                TextBox4.Text = ""
            End If
            If TextBox6.Text = "0" Then
                TextBox6.Text = ""
            End If
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' vaiSair stays True while About is shown modally, so the Me.Show on return raises
        ' VisibleChanged without reloading the boxes, and unconfirmed edits survive the visit to
        ' About.
        vaiSair = True
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        vaiSair = False
        Me.Focus()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    ''' <summary>
    ''' The close is cancelled as cancelarFecho says, so the form is only hidden or kept. A close
    ''' started by the user goes through sair(), and any other cancelled close leaves it shown.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The close decision comes from cancelarFecho, taking the FormClosing arguments, before
        ' the reason is examined.
        e.Cancel = cancelarFecho(e)
        If e.CloseReason = Windows.Forms.CloseReason.UserClosing Then
            Me.Show()
            Me.Focus()
            sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        relatorio2()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Asks for confirmation through Dialog4. Only a No result cancels; any other result runs
        ' reiniciarTUDO and returns to MenuInicial. titulo is shared, so the caption set here is
        ' also the one later MsgBox calls in Command3 show.
        Dim resultado As DialogResult
        If My.Settings.UserLanguagePreference = "pt" Then
            mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            titulo = "Aviso"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            titulo = "Warning"
        End If
        Dialog4.Label1.Text = mensagem
        Dialog4.Text = titulo
        resultado = Dialog4.ShowDialog
        If resultado = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            reiniciarTUDO()
            MenuInicial.Show()
            MenuInicial.BringToFront()
            Me.Hide()
        End If
    End Sub
End Class
