''' <summary>
''' Results of the other nominal curve, the hydrocarbon fire: section factors, the maxima of the fire
''' and of the steel, the result, and the resistance (Label17) at the temperature reached.
''' </summary>
Public Class resOutras

    Public Overrides Sub Actualizar(Optional ByVal Relatorio As Boolean = False)
        If Not (Visible Or Relatorio) Then Exit Sub
        Massividades(Label11, Label19, Label2, Label29, Panel1)
        Resistência(Label17)
        Panel2.Visible = Not Navigation.HasCompartmentOnly
        GroupBox1.Visible = Not Navigation.HasCompartmentOnly
        Label12.Text = Graus(TmaxComp)
        Label14.Text = Minutos(tempoMaxComp)
        Label13.Text = Graus(TmaxAço)
        Label26.Text = Graus(temperatura_critica)
        Label15.Text = Minutos(tempoMaxAço)
        Label25.Visible = calctempo
        Label26.Visible = calctempo
        If Navigation.HasCompartmentOnly Then
            Label9.Text = resParametrica.Label8.Text
        Else
            Label9.Text = resParametrica.Label9.Text
        End If
        ' The thickness search: θmax < θcr, with the resistance time and thickness of Label9, or
        ' for the whole fire the thickness resParametrica.Label36 holds.
        Label31.Text = Graus(temperatura_critica)
        Label36.Text = If(espCalcular_allFire, resParametrica.Label36.Text, Label9.Text)
        Label31.Visible = espCalcular
        Label36.Visible = espCalcular
        Label9.Visible = Not espCalcular
    End Sub
End Class
