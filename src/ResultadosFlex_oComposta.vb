''' <summary>
''' Critical temperature of a member under bending and axial compression (calc_FlexãoComposta,
''' RadioButton5), written by its Command3_Click.
''' </summary>
Public Class ResultadosFlexãoComposta

    Private Sub Botões(ByVal sender As Object, ByVal e As EventArgs) Handles butBack.Click, butReport.Click, butRestart.Click, butExit.Click, Me.FormClosing
        Botão(Me, sender, e)
    End Sub

    ''' <summary>
    ''' Back, Report, Restart and Exit of this form and of resFlexãoComposta (whose report is
    ''' relatorio5); closing the window by the user counts as Exit.
    ''' </summary>
    Friend Shared Sub Botão(ByVal janela As Form, ByVal sender As Object, ByVal e As EventArgs)
        Select Case sender.Name
            Case "butBack"
                janela.Hide()
                calc_FlexãoComposta.Show()
                calc_FlexãoComposta.BringToFront()
            Case "butReport"
                HideWindow(janela)
                If TypeOf janela Is resFlexãoComposta Then relatorio5() Else relatorio4()
                janela.Show()
                janela.BringToFront()
            Case "butRestart"
                novoCálculo(janela)
            Case Else
                If TypeOf e Is FormClosingEventArgs Then fecharJanela(janela, e) Else sair()
        End Select
    End Sub

End Class
