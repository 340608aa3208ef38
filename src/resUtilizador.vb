''' <summary>
''' Results of the user-defined curve (xlTT): the set of resParametrica without the fire type, with
''' Label6 for the web/flanges note of a shear check.
''' </summary>
Public Class resUtilizador

    Public Overrides Sub Actualizar(Optional ByVal Relatorio As Boolean = False)
        If Not (Visible Or Relatorio) Then Exit Sub
        Massividades(Label11, Label22, Label2, Label6, Panel1)
        Resistência(Label15, lblMomfiEd, lblMomSignal, lblMomfiRd)
        Label12.Text = Graus(TmaxComp)
        Label14.Text = Minutos(tempoMaxComp)
        Label13.Text = Graus(TmaxAço)
        Label27.Text = Graus(temperatura_critica)
        Label38.Text = Minutos(tempoMaxAço)
        Label26.Visible = calctempo
        Label27.Visible = calctempo
        Label9.Text = resParametrica.Label9.Text
        Label36.Text = Replace(resParametrica.Label36.Text, "/ ", "")
        Label36.Visible = espCalcular_allFire
        Label9.Visible = Not espCalcular_allFire
        ' The compartment only: Label8 in place of the section and the steel.
        Label8.Text = resParametrica.Label8.Text
        Label8.Visible = Navigation.HasCompartmentOnly
        For Each c As Control In New Control() {Panel2, GroupBox3, Label9, Label36, Label15}
            If Navigation.HasCompartmentOnly Then c.Visible = False
        Next
    End Sub
End Class
