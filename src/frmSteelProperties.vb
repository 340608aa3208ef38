''' <summary>
''' The reduction factors ky,θ (kfy) and kE,θ (kE) from 20 to 1200 °C for carbon steel (as
''' dlgTemperatura chose) and for each stainless steel type and grade (Annex C tables).
''' </summary>
Public Class frmSteelProperties

    Private Sub frmSteelProperties_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ComboBox2.SelectedIndex = 0
        ComboBox1.SelectedIndex = ActualTipoAco
    End Sub

    ''' <summary>
    ''' kfy and kE read the steel in use (ActualTipoAco, tipo_aço and perfil); they are set to the
    ''' chosen steel for the table and put back afterwards. The stainless grades follow the 16
    ''' carbon grades of the open sections' list.
    ''' </summary>
    Private Sub ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        If ComboBox1.SelectedIndex < 0 Then Exit Sub
        ComboBox2.Enabled = ComboBox1.SelectedIndex > 0
        Dim tipo As enumTiposAco = ActualTipoAco, aço As Integer = tipo_aço, secção As String = perfil
        ActualTipoAco = ComboBox1.SelectedIndex
        tipo_aço = 16 + ComboBox2.SelectedIndex
        perfil = ""
        DataGridView1.Rows.Clear()
        For Each temperatura As Double In New Double() {20, 100, 200, 300, 400, 500, 600, 700, 800, 900, 1000, 1100, 1200}
            DataGridView1.Rows.Add(temperatura, FormatarNum(kfy(temperatura), 4), FormatarNum(kE(temperatura), 4))
        Next
        ActualTipoAco = tipo
        tipo_aço = aço
        perfil = secção
    End Sub

End Class
