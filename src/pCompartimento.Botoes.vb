' Checks the compartment's height, depth and width as they are typed and hands them on to the next
' form. Commas are turned into dots and non-numbers are cleared. Depth times width is kept in
' p_area, and an area above 500 asks for confirmation through Dialog1. The next button re-checks
' the boxes, stores them in p_altura, p_comprimento and p_largura, prepares pCamadas from
' ComboBox1 and moves to it. The back button clears p_calc and returns to Curvas, and messages
' follow the pt or en language preference under titulo.
Partial Public Class pCompartimento
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click   'botão próximo da seção actual

        ' Stops early when CheckValues fails; mensagem is reset next because the checks below only
        ' ever assign it.
        If CheckValues() = False Then Exit Sub

        mensagem = ""
        ' A box holding exactly "0" is emptied, so the missing-value checks treat zero as not
        ' entered; the visible text is cleared too.
        If Me.TextBox1.Text = "0" Then TextBox1.Text = ""
        If Me.TextBox2.Text = "0" Then TextBox2.Text = ""
        If Me.TextBox3.Text = "0" Then TextBox3.Text = ""

        'verificação de parâmetros em falta
        If Me.TextBox1.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a altura do compartimento!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a height for the compartment!"
        End If
        If Me.TextBox2.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o comprimento do compartimento!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a depth for the compartment!"
        End If
        If Me.TextBox3.Text = "" Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza a largura do compartimento!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a width for the compartment!"
        End If
        If mensagem <> "" Then MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo) : Exit Sub

        ' Val reads the dot-separated text left by the TextChanged handlers, e.g. "2.5" gives 2.5.
        p_altura = Val(TextBox1.Text)
        p_comprimento = Val(TextBox2.Text)
        p_largura = Val(TextBox3.Text)

        'abertura do painel de camadas
        pCamadas.Text = ComboBox1.Text
        ' Index 0 and 1 use the h1 and h2 layer images and hide pCamadas.Button1; any other index
        ' uses the v image and shows the button, captioned with the ComboBox1 selection.
        If ComboBox1.SelectedIndex = 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then pCamadas.PictureBox1.Image = My.Resources.camadas_h1_pt
            If My.Settings.UserLanguagePreference = "en" Then pCamadas.PictureBox1.Image = My.Resources.camadas_h1_en
            pCamadas.Button1.Visible = False
        ElseIf ComboBox1.SelectedIndex = 1 Then
            If My.Settings.UserLanguagePreference = "pt" Then pCamadas.PictureBox1.Image = My.Resources.camadas_h2_pt
            If My.Settings.UserLanguagePreference = "en" Then pCamadas.PictureBox1.Image = My.Resources.camadas_h2_en
            pCamadas.Button1.Visible = False
        Else
            If My.Settings.UserLanguagePreference = "pt" Then pCamadas.PictureBox1.Image = My.Resources.camadas_v_pt : pCamadas.Button1.Text = "Definir aberturas na " & ComboBox1.Text
            If My.Settings.UserLanguagePreference = "en" Then pCamadas.PictureBox1.Image = My.Resources.camadas_v_en : pCamadas.Button1.Text = "Define openings on " & ComboBox1.Text
            pCamadas.Button1.Visible = True
        End If
        pCamadas.Show()
        pCamadas.BringToFront()

        ' Hidden rather than closed, so the entered dimensions stay in the boxes if the form is
        ' shown again.
        Me.Hide()

    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click   'botão retroceder

        p_calc = False
        Me.Hide()
        Curvas.Show()
        Curvas.BringToFront()

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged 'controlo dos inputs

        mensagem = ""

        ' Commas become dots because Val only reads a dot as the decimal separator; assigning Text
        ' raises TextChanged again, and the caret is moved to the end so typing continues after
        ' the replaced text.
        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")
            sender.selectionstart = Len(sender.text)
        End If

        ' An empty box or a lone "." is let through while typing, and a lone "." is then turned
        ' into "0." so a value can start with the point.
        If Not IsNumeric(sender.Text) And sender.Text <> "" And sender.text <> "." Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor numérico!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a number!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            sender.Text = ""
        End If

        If sender.text = "." Then
            sender.text = "0."
            sender.SelectionStart = Len(sender.text)
        End If

        ' Heights above 4 are refused, e.g. "4.2" clears the box, while exactly 4 is accepted.
        If Val(TextBox1.Text) > 4 Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "A altura máxima do compartimento é de 4 m!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Maximum compartment height is 4 m!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Me.TextBox1.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Shared by the depth and width boxes, so sender is whichever of the two changed.
    ''' </summary>
    Private Sub TextBox23_TextChanged(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles TextBox3.TextChanged, TextBox2.TextChanged     'controlo dos inputs e verificação de área aberta exterior
        mensagem = ""

        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")
            sender.selectionstart = Len(sender.text)
        End If

        If Not IsNumeric(sender.Text) And sender.Text <> "" And sender.text <> "." Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor numérico!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a number!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            sender.Text = ""
        End If

        If sender.text = "." Then
            sender.text = "0."
            sender.SelectionStart = Len(sender.text)
        End If

        Dim resposta As DialogResult

        ' Runs only when the text passed the numeric check; the area is depth times width, e.g. 25
        ' by 21 gives 525, which is above 500 and opens Dialog1.
        If mensagem = "" Then
            p_area = Val(TextBox2.Text) * Val(TextBox3.Text)
            ' pIncêndio.TextBox14 is emptied on each accepted edit.
            pIncêndio.TextBox14.Text = "" 'inicializa cálculos
            If p_area > 500 Then                         'verificação das dimensões do compartimento
                resposta = Dialog1.ShowDialog()
                ' Cancel empties the box just edited, which raises TextChanged again and
                ' recomputes p_area with that side read as zero.
                If resposta = System.Windows.Forms.DialogResult.Cancel Then
                    sender.text = ""
                End If
            End If
        End If

    End Sub

End Class
