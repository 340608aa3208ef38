' Collects a compartment's height, depth and width, a list of surfaces, and the openings in each
' wall, then computes an opening factor before moving on to the fire form. On load, the combo box
' fills the surface list and every text box gets a change handler that turns commas into dots and
' checks the value. The confirm button first rescans every text box for invalid values. It then
' checks the dimensions, the surface labels and the wall openings held in the shared p_Aberturas
' array. If all checks pass, it stores the dimensions and derived areas in shared p_ fields, shows
' pIncêndio and hides this form.
Imports System.Math

Partial Public Class pCompartimento
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label

    ''' <summary>
    ''' Returns False and shows a warning when any text box on the form, including those nested in
    ''' group boxes or panels, fails validation. If the language setting is neither "pt" nor "en",
    ''' the message box shows an empty message.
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
    ''' Despite its name, Valid becomes True when an invalid box is found. The scan does not stop at
    ''' the first failure, so focus ends on the last invalid text box visited. All is late bound:
    ''' any control with a Controls collection can be passed.
    ''' </summary>
    Private Function HasInvalidValue(ByVal All) As Boolean
        Dim Valid As Boolean = False

        For Each ctrl As Control In All.controls
            If TypeOf ctrl Is TextBox Then
                If Not _Geral.TextValueValid(ctrl) Then
                    Valid = True
                    ctrl.Select()
                    ctrl.Focus()
                End If
            End If
            ' Recursion reaches text boxes inside containers at any depth, whether or not the
            ' container is visible.
            If TypeOf ctrl Is GroupBox Or TypeOf ctrl Is Panel Then
                If HasInvalidValue(ctrl) Then
                    Valid = True
                End If
            End If
        Next

        Return Valid

    End Function

    ''' <summary>
    ''' Attaches TextChangedEvent to every text box. Each call adds another handler, so it runs
    ''' once, from Load. Unlike HasInvalidValue, it only enters a container that is visible or
    ''' enabled.
    ''' </summary>
    Private Sub ValidateTextBoxs(ByVal All)
        For Each ctrl As Control In All.Controls
            If TypeOf ctrl Is TextBox Then
                AddHandler ctrl.TextChanged, AddressOf TextChangedEvent
            End If
            If TypeOf ctrl Is GroupBox Or TypeOf ctrl Is Panel Then
                If ctrl.Visible Or ctrl.Enabled Then ValidateTextBoxs(ctrl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on every edit of a hooked text box. It marks the data as changed and normalises a
    ''' decimal comma to a dot so Val can later read the number.
    ''' </summary>
    Private Sub TextChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mensagem = ""

        _Paramétricas.p_SaveAsCurva_Changes = True

        ' Assigning Text raises TextChanged again. That nested call finds no comma and just
        ' revalidates, so the replacement does not loop.
        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")
            ' Puts the caret at the end, because replacing the text would otherwise move it to the
            ' start while the user types.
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

    Private Sub Form22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged, so the surface list is filled before the
        ' text box handlers are attached.
        ComboBox1.SelectedIndex = 0
        ValidateTextBoxs(Me)
    End Sub
    ''' <summary>
    ''' Lists the five surfaces other than the one selected. Index 0 leaves out the floor, 1 the
    ''' ceiling, and 2 to 5 leave out walls 1 to 4. The check box is enabled only when a wall is
    ''' selected. With a language other than "pt" or "en", the list stays empty.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim i As Integer


        ListBox1.Items.Clear()

        Select Case ComboBox1.SelectedIndex
            Case 0
                If My.Settings.UserLanguagePreference = "pt" Then ListBox1.Items.AddRange(New Object() {"Tecto", "Parede 1", "Parede 2", "Parede 3", "Parede 4"})
                If My.Settings.UserLanguagePreference = "en" Then ListBox1.Items.AddRange(New Object() {"Ceiling", "Wall 1", "Wall 2", "Wall 3", "Wall 4"})
                CheckBox1.Enabled = False
            Case 1
                If My.Settings.UserLanguagePreference = "pt" Then ListBox1.Items.AddRange(New Object() {"Pavimento", "Parede 1", "Parede 2", "Parede 3", "Parede 4"})
                If My.Settings.UserLanguagePreference = "en" Then ListBox1.Items.AddRange(New Object() {"Floor", "Wall 1", "Wall 2", "Wall 3", "Wall 4"})
                CheckBox1.Enabled = False
            Case 2
                If My.Settings.UserLanguagePreference = "pt" Then ListBox1.Items.AddRange(New Object() {"Pavimento", "Tecto", "Parede 2", "Parede 3", "Parede 4"})
                If My.Settings.UserLanguagePreference = "en" Then ListBox1.Items.AddRange(New Object() {"Floor", "Ceiling", "Wall 2", "Wall 3", "Wall 4"})
                CheckBox1.Enabled = True
            Case 3
                If My.Settings.UserLanguagePreference = "pt" Then ListBox1.Items.AddRange(New Object() {"Pavimento", "Tecto", "Parede 1", "Parede 3", "Parede 4"})
                If My.Settings.UserLanguagePreference = "en" Then ListBox1.Items.AddRange(New Object() {"Floor", "Ceiling", "Wall 1", "Wall 3", "Wall 4"})
                CheckBox1.Enabled = True
            Case 4
                If My.Settings.UserLanguagePreference = "pt" Then ListBox1.Items.AddRange(New Object() {"Pavimento", "Tecto", "Parede 1", "Parede 2", "Parede 4"})
                If My.Settings.UserLanguagePreference = "en" Then ListBox1.Items.AddRange(New Object() {"Floor", "Ceiling", "Wall 1", "Wall 2", "Wall 4"})
                CheckBox1.Enabled = True
            Case 5
                If My.Settings.UserLanguagePreference = "pt" Then ListBox1.Items.AddRange(New Object() {"Pavimento", "Tecto", "Parede 1", "Parede 2", "Parede 3"})
                If My.Settings.UserLanguagePreference = "en" Then ListBox1.Items.AddRange(New Object() {"Floor", "Ceiling", "Wall 1", "Wall 2", "Wall 3"})
                CheckBox1.Enabled = True
        End Select

    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call sair()
    End Sub

    ''' <summary>
    ''' Validates the inputs, computes the opening factor, and opens pIncêndio only if no message
    ''' was produced. Each check overwrites mensagem, so only the last failing check in a group is
    ''' reported.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Dim res As MsgBoxResult
        Dim i, j As Integer
        Dim perimetro As Double
        Dim select_Renamed As String

        If CheckValues() = False Then Exit Sub

        mensagem = ""

        ' A zero dimension is treated as missing, so it triggers the same prompt as an empty box.
        If TextBox1.Text = "0" Then TextBox1.Text = ""
        If TextBox2.Text = "0" Then TextBox2.Text = ""
        If TextBox3.Text = "0" Then TextBox3.Text = ""

        ' These checks run in sequence without stopping, so if several boxes are empty the width
        ' prompt wins over depth, and depth over height.
        If TextBox1.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a altura do compartimento!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a height for the compartment!"
        End If

        If TextBox2.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o comprimento do compartimento!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a depth for the compartment!"
        End If

        If TextBox3.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a largura do compartimento!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a width for the compartment!"
        End If

        ' Every surface label is compared with an empty string, so the first label with no text,
        ' in floor, ceiling, wall 1 to 4 order, sets the prompt. That prompt replaces any
        ' dimension prompt.
        select_Renamed = ""

        If select_Renamed = Label18.Text Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Defina as camadas de material do pavimento"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please define floor layers"
        ElseIf select_Renamed = Label20.Text Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Defina as camadas de material do tecto"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please define ceiling layers"
        ElseIf select_Renamed = Label22.Text Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Defina as camadas de material da parede 1"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please define wall 1 layers"
        ElseIf select_Renamed = Label24.Text Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Defina as camadas de material da parede 2"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please define wall 2 layers"
        ElseIf select_Renamed = Label26.Text Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Defina as camadas de material da parede 3"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please define wall 3 layers"
        ElseIf select_Renamed = Label28.Text Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Defina as camadas de material da parede 4"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please define wall 4 layers"
        End If

        If mensagem = "" Then
                ' Val reads the dot-normalised text. Text it cannot parse gives 0.
                p_altura = Val(TextBox1.Text)
                p_comprimento = Val(TextBox2.Text)
                p_largura = Val(TextBox3.Text)

                perimetro = 0
                ' perimetro is the length of wall i: walls 1 and 3 run along the width, walls 2
                ' and 4 along the depth. The loop exits at the first wall with a problem.
                For i = 1 To 4
                    Select Case i
                        Case 1
                            perimetro = p_largura
                        Case 2
                            perimetro = p_comprimento
                        Case 3
                            perimetro = p_largura
                        Case 4
                            perimetro = p_comprimento
                    End Select


                    If p_Aberturas(i).h1 > p_altura Then
                        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A altura da abertura 1 na parede " & i & " é superior à altura do compartimento!"
                        If My.Settings.UserLanguagePreference = "en" Then mensagem = "The height of opening 1 on the wall " & i & " is greater than the compartment height!"
                    End If
                    If p_Aberturas(i).h2 > p_altura Then
                        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A altura da abertura 2 na parede " & i & " é superior à altura do compartimento!"
                        If My.Settings.UserLanguagePreference = "en" Then mensagem = "The height of opening 2 on the wall " & i & " is greater than the compartment height!"
                    End If
                    If p_Aberturas(i).h3 > p_altura Then
                        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A altura da abertura 3 na parede " & i & " é superior à altura do compartimento!"
                        If My.Settings.UserLanguagePreference = "en" Then mensagem = "The height of opening 3 on the wall " & i & " is greater than the compartment height!"
                    End If
                    ' Openings on one wall must fit side by side. For example, widths 1, 1.5 and 2
                    ' on a 4 m wall sum to 4.5 and are rejected.
                    If p_Aberturas(i).b1 + p_Aberturas(i).b2 + p_Aberturas(i).b3 > perimetro Then
                        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A largura das aberturas na parede " & i & " é superior à largura da parede!"
                        If My.Settings.UserLanguagePreference = "en" Then mensagem = "The width of the openings on the wall " & i & " is greater than the width of the wall!"
                    End If
                    If mensagem <> "" Then
                        MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                        Exit Sub
                    End If
                Next i

                ' Each wall's opening area is the sum of height times width over its three
                ' openings. p_areav is the total over all four walls.
                p_Aberturas(1).areav = p_Aberturas(1).h1 * p_Aberturas(1).b1 + p_Aberturas(1).h2 * p_Aberturas(1).b2 + p_Aberturas(1).h3 * p_Aberturas(1).b3
                p_Aberturas(2).areav = p_Aberturas(2).h1 * p_Aberturas(2).b1 + p_Aberturas(2).h2 * p_Aberturas(2).b2 + p_Aberturas(2).h3 * p_Aberturas(2).b3
                p_Aberturas(3).areav = p_Aberturas(3).h1 * p_Aberturas(3).b1 + p_Aberturas(3).h2 * p_Aberturas(3).b2 + p_Aberturas(3).h3 * p_Aberturas(3).b3
                p_Aberturas(4).areav = p_Aberturas(4).h1 * p_Aberturas(4).b1 + p_Aberturas(4).h2 * p_Aberturas(4).b2 + p_Aberturas(4).h3 * p_Aberturas(4).b3
                p_areav = p_Aberturas(1).areav + p_Aberturas(2).areav + p_Aberturas(3).areav + p_Aberturas(4).areav
                ' The sum of width times height squared, divided by the total area, gives an
                ' area-weighted mean opening height. For example, a single 2 m wide, 1.5 m high
                ' opening gives 4.5 / 3 = 1.5 m.
                p_Aberturas(1).heq = p_Aberturas(1).b1 * p_Aberturas(1).h1 ^ 2 + p_Aberturas(1).b2 * p_Aberturas(1).h2 ^ 2 + p_Aberturas(1).b3 * p_Aberturas(1).h3 ^ 2
                p_Aberturas(2).heq = p_Aberturas(2).b1 * p_Aberturas(2).h1 ^ 2 + p_Aberturas(2).b2 * p_Aberturas(2).h2 ^ 2 + p_Aberturas(2).b3 * p_Aberturas(2).h3 ^ 2
                p_Aberturas(3).heq = p_Aberturas(3).b1 * p_Aberturas(3).h1 ^ 2 + p_Aberturas(3).b2 * p_Aberturas(3).h2 ^ 2 + p_Aberturas(3).b3 * p_Aberturas(3).h3 ^ 2
                p_Aberturas(4).heq = p_Aberturas(4).b1 * p_Aberturas(4).h1 ^ 2 + p_Aberturas(4).b2 * p_Aberturas(4).h2 ^ 2 + p_Aberturas(4).b3 * p_Aberturas(4).h3 ^ 2
                p_heq = (p_Aberturas(1).heq + p_Aberturas(2).heq + p_Aberturas(3).heq + p_Aberturas(4).heq) / p_areav
                ' With no openings, 0/0 yields NaN in Double arithmetic. Resetting to 0 keeps Sqrt
                ' and the message formatting numeric.
                If p_areav = 0 Then p_heq = 0   'p_areav is zero when there are no openings
                ' The total enclosing area covers all six faces. For example, depth 5, width 4 and
                ' height 3 give 2 × (15 + 12 + 20) = 94 m².
                p_areat = 2 * (p_comprimento * p_altura + p_largura * p_altura + p_comprimento * p_largura)
                ' Continuing the example, O = 3 × √1.5 / 94 ≈ 0.039, which lies inside the
                ' accepted band.
                p_O = p_areav * Sqrt(p_heq) / p_areat

                ' Rejects factors outside 0.02 to 0.20, and also a compartment with no openings,
                ' even though O would then be 0 and already caught.
                If p_O < 0.02 Or p_O > 0.2 Or p_areav = 0 Then
                    If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Factor de abertura (O = " & FormatarNum(p_O, 4) & " m½) fora dos limites regulamentares: 0.02 < O < 0.20!"
                    If My.Settings.UserLanguagePreference = "en" Then mensagem = "Opening factor (O = " & FormatarNum(p_O, 4) & " m½) not allowed by regulation: 0.02 < O < 0.20!"
                End If

            End If

            ' Any message left from the dimension, label or factor checks blocks navigation.
            ' Otherwise control passes to pIncêndio, and this form is hidden rather than closed,
            ' so its values remain available.
            If mensagem <> "" Then
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Else
                pIncêndio.Show()
                pIncêndio.BringToFront()
                Me.Hide()
            End If
    End Sub

End Class
