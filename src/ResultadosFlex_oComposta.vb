''' <summary>
''' Critical temperature of a member under bending and axial compression (calc_FlexãoComposta,
''' RadioButton5), written by its Command3_Click.
''' </summary>
Public Class ResultadosFlexãoComposta

    Private Sub butBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBack.Click
        Me.Hide()
        calc_FlexãoComposta.Show()
        calc_FlexãoComposta.BringToFront()
    End Sub

    Private Sub butReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butReport.Click
        HideWindow(Me)
        relatorio4()
        Me.Show()
        Me.BringToFront()
    End Sub

    Private Sub butRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRestart.Click
        calc_FlexãoComposta.ToolStripMenuItem1_Click(sender, e)
        If MenuInicial.Visible Then Me.Hide()
    End Sub

    Private Sub butExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExit.Click, Me.FormClosing
        If TypeOf e Is FormClosingEventArgs Then
            If CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Exit Sub
            CType(e, FormClosingEventArgs).Cancel = True
        End If
        sair()
    End Sub

End Class
