''' <summary>
''' Displays the licence agreement from an RTF file in the _Geral.ElefirDir folder, hands any
''' clicked link to AbrirEndereço, and closes when Command2 is clicked.
''' </summary>
Public Class frmLicAgreement

    Private Sub frmLicAgreement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This LoadFile overload reads the file as rich text, so the licence file must be in RTF
        ' format.
        RichTextBox1.LoadFile(_Geral.ElefirDir & "\Licence Agreement Elefir-EN.rtf")

    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub RichTextBox1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        ' The link goes to its default handler, such as the browser.
        AbrirEndereço(e.LinkText)
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub


End Class
