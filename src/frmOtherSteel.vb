''' <summary>
''' A dialog that collects a steel's room-temperature yield strength and Young's modulus. On load it
''' saves both boxes' texts and hooks a TextChanged handler onto each text box, recursing into group
''' boxes and panels. That handler swaps commas for dots and passes the box to TextValueOk. Button2
''' validates every box, rejects a zero in either field, and only then stores both values in _Geral
''' and returns OK. Button1 restores the saved texts and returns Cancel.
''' </summary>
Public Class frmOtherSteel

    ''' <summary>
    ''' txt and txt2 keep the load-time texts of txtSteel and txtE so that Button1 can put them
    ''' back.
    ''' </summary>
    Dim txt, txt2 As String
    Private Function CheckValues() As Boolean
        _Geral.mensagem = ""
        If HasInvalidValue(Me) = True Then
            If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza um valor positivo!"
            If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Please enter a valid number!"

            MsgBox(_Geral.mensagem, MsgBoxStyle.Exclamation)
            _Geral.mensagem = ""
            Return False
        Else
            Return True
        End If
    End Function

    'NUMERICAL VALUES EVENTS
    Private Function HasInvalidValue(ByVal All) As Boolean
        ' Does not stop at the first failure, so every box is checked and the last invalid one in
        ' traversal order keeps the focus. Hidden containers are searched too, unlike in
        ' ValidateTextBoxs.
        HasInvalidValue = False
        For Each Control As Control In All.controls
            If TypeOf Control Is TextBox Then
                If Not TextValueValid(Control) Then
                    HasInvalidValue = True
                    Control.Select()
                    Control.Focus()
                End If
            End If
            If TypeOf Control Is GroupBox Or TypeOf Control Is Panel Then
                If HasInvalidValue(Control) = True Then HasInvalidValue = True
            End If
        Next
    End Function


    Private Sub ValidateTextBoxs(ByVal All)
        For Each Control As Control In All.Controls
            If TypeOf Control Is TextBox Then
                AddHandler Control.TextChanged, AddressOf TextChangedEvent
            End If
            If TypeOf Control Is GroupBox Or TypeOf Control Is Panel Then
                ' A container that is both hidden and disabled gets no handlers on its boxes.
                If Control.Visible Or Control.Enabled Then
                    ValidateTextBoxs(Control)
                End If
            End If
        Next
    End Sub

    Private Sub TextChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        _Geral.mensagem = ""
        ' Val reads only "." as a decimal point, so "2,5" would give 2, while "2.5" gives 2.5.
        ' Setting Text fires this handler again, but the second pass finds no comma.
        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")
            ' Replacing Text moves the caret to the start, so it is put back at the end for
            ' continued typing.
            sender.selectionstart = Len(sender.text)
        End If

        If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Please enter a valid number!"

        TextValueOk(sender, _Geral.mensagem)
    End Sub

    Private Sub frmOtherSteel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.CenterToParent()
        txt = txtSteel.Text
        txt2 = txtE.Text
        ValidateTextBoxs(Me)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not CheckValues() Then Exit Sub

        ' Val gives 0 for empty or non-numeric text, so a blank box also lands here.
        If Val(txtSteel.Text) = 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza o valor da tensão de cedência do aço à temperatura ambiente!"
            If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Please enter the yield strength of the steel at room temperature!"

            MsgBox(_Geral.mensagem, MsgBoxStyle.Exclamation, _Geral.titulo)
        ElseIf Val(txtE.Text) = 0 Then
            If My.Settings.UserLanguagePreference = "pt" Then _Geral.mensagem = "Introduza o valor do módulo de young à temperatura ambiente!"
            If My.Settings.UserLanguagePreference = "en" Then _Geral.mensagem = "Please enter the young modulus at room temperature!"

            MsgBox(_Geral.mensagem, MsgBoxStyle.Exclamation, _Geral.titulo)
        Else
            _Geral.fy20 = Val(txtSteel.Text)
            _Geral._E_ = Val(txtE.Text)
            ' Setting DialogResult closes a modally shown form.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        txtSteel.Text = txt
        txtE.Text = txt2
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
