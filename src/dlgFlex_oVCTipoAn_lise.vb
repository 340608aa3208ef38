''' <summary>
''' Lets the user pick between two radio buttons and stores the pick in opção4b: False for
''' RadioButton1, True otherwise. Load sets the flag from the buttons' initial state. Each
''' CheckedChanged on either button rewrites it and makes that button's font bold when checked or
''' regular when not. OK sets the flag once more from RadioButton2 and closes with DialogResult OK.
''' Cancel sets both opção4 and opção4b to False, then closes with DialogResult Cancel.
''' </summary>
Public Class dlgFlexãoVCTipoAnálise

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Cancel clears the flag, and Load runs only once, so OK takes it from the buttons.
        opção4b = RadioButton2.Checked
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        opção4 = False
        opção4b = False
        Me.Close()
    End Sub

    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        If sender.Checked Then
            sender.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Else
            sender.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
        If sender.Equals(RadioButton1) Then
            opção4b = False
        Else
            opção4b = True
        End If
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If RadioButton1.Checked() Then
            opção4b = False
        Else
            opção4b = True
        End If
    End Sub
End Class
