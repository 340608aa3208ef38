''' <summary>
''' Dialog showing the system error icon, closing with an OK result, whose cancel button passes a
''' help address carrying the current OS version string to AbrirEndereço.
''' </summary>
Public Class dlgPermissions

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before Close lets a ShowDialog caller read OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Leaves the dialog open.
        AbrirEndereço("http://support.example/help/iopermissions.asp?os=" & Environment.OSVersion.ToString)
    End Sub

    Private Sub dlgPermissions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me.PictureBox1
            .BackColor = Color.Transparent
            ' AutoSize sizes the box to the icon bitmap.
            .SizeMode = PictureBoxSizeMode.AutoSize
            .Image = SystemIcons.Error.ToBitmap()
        End With
    End Sub

End Class
