''' <summary>
''' Resistance of a member under bending and axial compression at a given temperature
''' (calc_FlexãoComposta, RadioButton7) or time (RadioButton8): buckling (verifNMclasse12/3) in
''' Label1/Label2, cross-section (verifFT12/3) in Label6-8.
''' </summary>
Public Class resFlexãoComposta

    Private Sub Botões(ByVal sender As Object, ByVal e As EventArgs) Handles butBack.Click, butReport.Click, butRestart.Click, butExit.Click, Me.FormClosing
        ResultadosFlexãoComposta.Botão(Me, sender, e)
    End Sub

End Class
