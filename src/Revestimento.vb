''' <summary>
''' Protection from the material library, data\revestimento_xx.ini (one material a line:
''' name;ρ;λ;c;p; with p the moisture content in %). Next sets the constant properties that the
''' heating routines read when revInterpol is off, and the thickness or the thickness search
''' (dlgEspessura.Seguir), and goes on to Curvas.
''' </summary>
Public Class Revestimento
    ' The fields of each library line, in the order of Combo1.
    Private materiais As New List(Of String())

    Public ReadOnly Property IsLoaded() As Boolean
        Get
            Return Created
        End Get
    End Property

    ''' <summary>
    ''' Reads the library again (xlRevestimento calls it after saving it), keeping the selected
    ''' line when it is still there.
    ''' </summary>
    Public Sub ActualizarLista()
        Dim i As Integer = Combo1.SelectedIndex
        Dim ficheiro As String = ""
        If My.Settings.UserLanguagePreference = "pt" Then ficheiro = "\data\revestimento_pt.ini"
        If My.Settings.UserLanguagePreference = "en" Then ficheiro = "\data\revestimento_en.ini"
        materiais.Clear()
        Combo1.Items.Clear()
        For Each linha As String In System.IO.File.ReadAllLines(dir_Renamed & ficheiro, System.Text.Encoding.Default)
            materiais.Add(linha.Split(";"c))
            Combo1.Items.Add(materiais(materiais.Count - 1)(0))
        Next
        If Combo1.Items.Count > 0 Then Combo1.SelectedIndex = If(i >= 0 And i < Combo1.Items.Count, i, 0)
    End Sub

    Private Sub Revestimento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ActualizarLista()
    End Sub

    Private Sub Combo1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        Dim m() As String = materiais(Combo1.SelectedIndex)
        Label11.Text = "= " & m(1) & " kg/m³"
        Label12.Text = "= " & m(2) & " W/mK"
        Label13.Text = "= " & m(3) & " J/kgK"
        Label21.Text = "= " & m(4) & " %"
    End Sub

    Private Sub Revestimento_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then dlgEspessura.PermitirProcura(Option1, Option2, Option3)
    End Sub

    Private Sub Option_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged, Option2.CheckedChanged
        Text1.Enabled = Option1.Checked
        Text2.Enabled = Option2.Checked
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Dim m() As String = materiais(Combo1.SelectedIndex)
        densprot = Val(m(1))
        condtprot = Val(m(2))
        caloreprot = Val(m(3))
        teorHumidade = Val(m(4))
        If dlgEspessura.Seguir(Combo1.Text, Option1, Text1, Option2, Text2) Then Me.Hide()
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Hide()
        ' Back to the exposure form by perfil, as from the property table.
        revTemperatura.Command2_Click(sender, e)
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        _Relatório.relatorio3()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
