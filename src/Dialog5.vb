''' <summary>
''' A modal Yes/No/Cancel choice that closes once DialogResult is set, with No also resetting
''' fl_NumSeparated and fl_CurSeparated to 1. Each time visibility changes, the count combo is
''' hidden when Curvas.Option4 is checked and forced to index 0, and any nonzero index disables No.
''' butOpen instead reads the first line of a chosen file to pick a loader. A userdefined header
''' goes to pUtilizador.Open and ends as Yes, while the plain parametric header goes to
''' pCompartimento.Open and ends as No.
''' </summary>
Public Class Dialog5

    Private Sub No_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Button.Click
        ' Only No resets these shared values; Yes and Cancel leave them unchanged.
        fl_NumSeparated = 1
        fl_CurSeparated = 1
        Me.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Yes_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yes_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    ''' <summary>
    ''' The number of fires is asked for the localised fire only; the parametric fire keeps one,
    ''' which leaves No enabled.
    ''' </summary>
    Private Sub Dialog5_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' This handler runs on hiding as well as on showing.
        Label2.Visible = Not Curvas.Option4.Checked
        ComboBox1.Visible = Label2.Visible
        ' An unset selection (-1) also becomes 0, so a first display always starts at index 0 with
        ' No enabled.
        If Curvas.Option4.Checked Or ComboBox1.SelectedIndex < 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Any index of 1 or more disables No, and index 0 re-enables it.
        If ComboBox1.SelectedIndex > 0 Then
            No_Button.Enabled = False
        Else
            No_Button.Enabled = True
        End If
    End Sub

    Private Sub butOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOpen.Click

        Dim sTeste As String
        Dim sr As System.IO.StreamReader
        With OpenFileDialog1
            ' Filter and title are set only for "pt" or "en", so any other preference keeps the
            ' designer values.
            If My.Settings.UserLanguagePreference = "pt" Then
                .Filter = "Ficheiros térmicos do Elefir-EN (*.thermal)|*.thermal|Todos os ficheiros (*.*)|*.*"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                .Filter = "Elefir-EN thermal files (*.thermal)|*.thermal|All files (*.*)|*.*"
            End If
            .FilterIndex = 1
            If My.Settings.UserLanguagePreference = "pt" Then
                .Title = "Abrir"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                .Title = "Open"
            End If
            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                sr = New IO.StreamReader(.FileName, System.Text.Encoding.Default)
                Try
                    Dim curLine As String = ""
                    curLine = sr.ReadLine
                    ' An empty file makes ReadLine return Nothing, which becomes "" and so falls
                    ' through to the invalid-file message.
                    If curLine Is Nothing Then curLine = ""
                    sTeste = curLine.ToLower
                    ' ToLower makes the match case-insensitive but still exact, so leading or
                    ' trailing spaces fail it.
                    If sTeste = "#parametric curve userdefined 1.0" Then
                        Dim i As Boolean
                        ' The loader gets the path rather than the reader, and a False result
                        ' leaves the dialog open with no message here.
                        i = pUtilizador.Open(.FileName)
                        If i = True Then
                            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
                        End If
                    ElseIf sTeste = "#parametric curve 1.0" Then
                        Dim i As Boolean
                        i = pCompartimento.Open(.FileName)
                        If i = True Then
                            Me.DialogResult = System.Windows.Forms.DialogResult.No
                        End If
                    Else
                        If My.Settings.UserLanguagePreference = "en" Then
                            mensagem = "This file is not a valid parametric fire!"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            mensagem = "Este ficheiro não contém um fogo paramétrico válido!"
                        End If
                        ' mensagem is assigned only for "en" or "pt".
                        MsgBox(mensagem, MsgBoxStyle.Exclamation, Nothing)
                    End If
                Finally
                    ' Finally disposes the reader whether the loader returns or throws.
                    If sr IsNot Nothing Then
                        sr.Dispose()
                    End If
                End Try
            End If
        End With
    End Sub

End Class
