''' <summary>
''' A single localised fire whose flame does not reach the ceiling (Heskestad): the height z along
''' the flame axis at which the member is heated. Sibling of fl_AtingeTecto.
''' </summary>
Public Class fl_nAtingeTecto

    ''' <summary>
    ''' Saves the thermal data with the z line; False when the dialog is cancelled.
    ''' </summary>
    Public Function SaveAs() As Boolean
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If SaveFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return False
        If QfuncT Then Return fl_SaveAsQfunct(SaveFileDialog1.FileName, False, TextBox1.Text)
        Return fl_SaveAsUser(SaveFileDialog1.FileName, False, TextBox1.Text)
    End Function

    Private Sub fl_nAtingeTecto_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            If My.Settings.UserLanguagePreference = "pt" Then Me.PictureBox1.Image = My.Resources.fl1
            If My.Settings.UserLanguagePreference = "en" Then Me.PictureBox1.Image = My.Resources.fl2
        End If
    End Sub

    Private Sub butNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNext.Click
        mensagem = ""
        If TextBox1.Text = "" Or Not TextValueValid(TextBox1) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza o valor de z!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Enter z!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If
        fl_z = Val(TextBox1.Text)
        If Not fl_OferecerGravar(AddressOf SaveAs) Then Exit Sub
        fl_Calcular(False, Me)
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        If QfuncT Then
            fl_Utilizador2.Show()
            fl_Utilizador2.BringToFront()
        Else
            fl_Incêndio.Show()
            fl_Incêndio.BringToFront()
        End If
        Me.Hide()
    End Sub

    ''' <summary>
    ''' A comma becomes a dot, a value that is not a positive number turns red, and the data are
    ''' marked as not saved.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
        TextValueOk(TextBox1, mensagem)
        If QfuncT Then fl_SaveAsQfunct_Changes = True Else fl_SaveAsUser_Changes = True
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        SaveAs()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub

End Class
