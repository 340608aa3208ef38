''' <summary>
''' The cross-section check of calc_BIFlexão and calc_FlexãoTracção at a given temperature:
''' Label4 the temperature, Label1 the verdict, Label6 the equation and Label2 the values (red when
''' not verified), all written by Calculate and verifFT12/verifFT3.
''' </summary>
Public Class resFlexãoTracção

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        HideWindow(Me)
        Dim calc As Form = calc_FlexãoTracção
        If opção10b Then calc = calc_BIFlexão
        calc.Show()
        calc.BringToFront()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        HideWindow(Me)
        relatorio6()
        Me.Show()
        Me.BringToFront()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        novoCálculo(Me)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        sair()
    End Sub

    Private Sub resFlexãoTracção_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        fecharJanela(Me, e)
    End Sub
End Class
