''' <summary>
''' The program's about box, over the about_en or about_pt picture as the splash screen is.
''' OK_Button closes it.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Settings.UserLanguagePreference = "pt" Then
            Me.BackgroundImage = My.Resources.about_pt
            lblVersion.Text = "Versão " & Application.ProductVersion
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            Me.BackgroundImage = My.Resources.about_en
            lblVersion.Text = "Version " & Application.ProductVersion
        End If
    End Sub

End Class
