''' <summary>
''' Works the same way as the other two-choice dialog, but keeps the choice in opção4c: False for
''' RadioButton1, True otherwise. Load sets the flag from the buttons' starting state, and each
''' CheckedChanged on either button sets it again. The same handler makes the changed button's font
''' bold when checked and regular when not. OK copies RadioButton2.Checked into opção4c before
''' closing with DialogResult OK. Cancel sets opção4 and opção4c to False, then closes with
''' DialogResult Cancel.
''' </summary>
Public Class dlgFlexãoVCTipoAnálise_semtransverso

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Cancel clears the flag, and Load runs only once, so OK takes it from the buttons.
        opção4c = RadioButton2.Checked
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        opção4 = False
        opção4c = False
        Me.Close()
    End Sub

    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        If sender.Checked Then
            sender.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Else
            sender.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
        If sender.Equals(RadioButton1) Then
            opção4c = False
        Else
            opção4c = True
        End If
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If RadioButton1.Checked() Then
            opção4c = False
        Else
            opção4c = True
        End If
    End Sub
End Class
