' Windows form whose menu command restarts the calculation after a confirmation and returns to the
' start menu. Its combo box swaps between text labels while the list is open and numbers once it
' closes, keeping the selected position across each swap. Any change to the combo boxes, radio
' button or typed text sets the shared fl_SaveAsUser_Changes flag.
Partial Public Class fl_Incêndio
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim CaixaDialogo As Windows.Forms.DialogResult
        ' Only "pt" and "en" set the text, so any other language setting shows whatever mensagem
        ' and titulo last held.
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
        ' Only No (also closing the window) cancels. Yes goes on to the reset.
        CaixaDialogo = Dialog4.ShowDialog()
        If CaixaDialogo = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' The state is reset before the start menu is shown, and the form is hidden rather than
        ' closed, so this instance stays alive.
        reiniciarTUDO()
        MenuInicial.Show()
        MenuInicial.BringToFront()
        Me.Hide()
    End Sub

#Region "Alteração/CrtlZ Check"
    Private Sub ComboBox2_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.DropDown
        'sobreponho os itens à lista dos combos - faz o drop down refrescar - não mudar
        Dim indice = ComboBox2.SelectedIndex
        ComboBox2.Items.Clear()
        If My.Settings.UserLanguagePreference = "pt" Then 'português
            ComboBox2.Items.Add("Lenta")
            ComboBox2.Items.Add("Média")
            ComboBox2.Items.Add("Rápida")
            ComboBox2.Items.Add("Ultra-rápida")
        Else
            ComboBox2.Items.Add("Slow")
            ComboBox2.Items.Add("Medium")
            ComboBox2.Items.Add("Fast")
            ComboBox2.Items.Add("Ultra-fast")
        End If
        ' With "pt" or "en" the list has five items, and the fifth matches the blank entry added
        ' on close.
        If My.Settings.UserLanguagePreference = "pt" Then 'português
            ComboBox2.Items.Add("Outra")
        End If
        If My.Settings.UserLanguagePreference = "en" Then 'english
            ComboBox2.Items.Add("Other")
        End If
        ' After Clear, setting the index again raises SelectedIndexChanged, so opening the list
        ' with an item selected also sets the change flag.
        ComboBox2.SelectedIndex = indice
    End Sub

    Private Sub ComboBox2_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.DropDownClosed
        'sobreponho os itens à lista dos combos - faz o drop down refrescar - não mudar
        Dim indice = ComboBox2.SelectedIndex
        ComboBox2.Items.Clear()
        ' Each value is half the one before, and they are added as Integer items, not strings.
        ComboBox2.Items.Add(600)
        ComboBox2.Items.Add(300)
        ComboBox2.Items.Add(150)
        ComboBox2.Items.Add(75)
        If My.Settings.UserLanguagePreference = "pt" Then 'português
            ' The fifth item is blank, so choosing "Other" leaves the box without a number.
            ComboBox2.Items.Add("")
        End If
        If My.Settings.UserLanguagePreference = "en" Then 'english
            ComboBox2.Items.Add("")
        End If
        ComboBox2.SelectedIndex = indice
    End Sub

    ''' <summary>
    ''' One handler serves both combo boxes.
    ''' </summary>
    Private Sub ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        fl_SaveAsUser_Changes = True
    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        fl_SaveAsUser_Changes = True
    End Sub

    Private Sub Label95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label95.Click

    End Sub

    ''' <summary>
    ''' This catches typed values, which change the text without changing the selected index.
    ''' </summary>
    Private Sub ComboBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        fl_SaveAsUser_Changes = True
    End Sub
#End Region

End Class
