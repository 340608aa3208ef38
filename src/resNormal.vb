''' <summary>
''' Results of the ISO 834 standard fire (Curvas sets normal). Label3 holds the result with the curve
''' in brackets: when the moisture delay is considered the report cuts the bracket off and adds the
''' delay time.
''' </summary>
Public Class resNormal

    Public Overrides Sub Actualizar(Optional ByVal Relatorio As Boolean = False)
        If Not (Visible Or Relatorio) Then Exit Sub
        Massividades(Label5, Label10, Label2, Label20, Panel1)
        Resistência(Label15, lblMomfiEd, lblMomSignal, lblMomfiRd)
        Panel2.Visible = Not Navigation.HasCompartmentOnly
        If Navigation.HasCompartmentOnly Then
            Label3.Text = resParametrica.Label8.Text
        Else
            Label3.Text = resParametrica.Label9.Text.TrimEnd(".") & " (ISO 834)."
        End If
        Label17.Text = Replace(resParametrica.Label36.Text, "/ ", "")
        Label17.Visible = espCalcular_allFire
        ' The search for the whole fire writes no result line: Label17 holds its thickness.
        Label3.Visible = Not espCalcular_allFire
    End Sub
End Class
