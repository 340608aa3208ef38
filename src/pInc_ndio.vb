''' <summary>
''' The fire load of the compartment (EN 1991-1-2, Annex E), sibling of fl_Incêndio: the design
''' fire load density qf,d = qf,k · m · δq1 · δq2 · δn1 · ... · δn10 from the occupancy
''' (data\ocupacao_xx.ini: name;growth rate;qf,k;RHRf) and the fire safety measures, or typed
''' (RadioButton3); tlim (minutes) from the fire growth rate. Next runs the parametric fire of
''' the compartment of pCompartimento.
''' </summary>
Public Class pIncêndio

    ''' <summary>
    ''' δn1 to δn10 with their measure ticked and not (Table E.2). Two water supplies give δn2 =
    ''' 0.7, and very good access routes δn8 = 0.9.
    ''' </summary>
    Private ReadOnly dnSim() As Double = {0.61, 0.87, 0.87, 0.73, 0.87, 0.61, 0.78, 1.0, 1.0, 1.0}
    Private ReadOnly dnNão() As Double = {1.0, 1.0, 1.0, 1.0, 1.0, 1.0, 1.0, 1.5, 1.5, 1.5}

    ''' <summary>
    ''' Fills the occupancies from the file, with "Other" last (its qf,k is typed).
    ''' </summary>
    Public Sub LoadMe(Optional ByVal MakeChanges As Boolean = False)
        ComboBox1.Items.Clear()
        For Each linha As String In IO.File.ReadAllLines(dir_Renamed & ptEn("\data\ocupacao_pt.ini", "\data\ocupacao_en.ini"), System.Text.Encoding.Default)
            If linha.Contains(";") Then ComboBox1.Items.Add(linha.Split(";"c)(0))
        Next
        ComboBox1.Items.Add(ptEn("Outro tipo de ocupação", "Other occupancy type"))
    End Sub

    Private Sub pIncêndio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' pCompartimento.Open may have filled and chosen the list already.
        If ComboBox1.Items.Count = 0 Then LoadMe()
        If ComboBox1.SelectedIndex < 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' δq1 follows the floor area: pCompartimento empties it when the area changes.
    ''' </summary>
    Private Sub pIncêndio_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible And TextBox14.Text = "" Then TextBox14.Text = FormatarNum(p_activacao1(p_comprimento * p_largura), 2)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim lentas() As String = {"Lenta", "Média", "Rápida"}
        Dim slow() As String = {"Slow", "Medium", "Fast"}
        Dim A() As String
        p_SaveAsCurva_Changes = True
        If ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1 Then
            TextBox11.Text = ""
            Exit Sub
        End If
        For Each linha As String In IO.File.ReadAllLines(dir_Renamed & ptEn("\data\ocupacao_pt.ini", "\data\ocupacao_en.ini"), System.Text.Encoding.Default)
            A = linha.Split(";"c)
            If A(0) = ComboBox1.Text Then
                TextBox11.Text = A(2)
                ' tlim of EN 1991-1-2 A(10): 25, 20 and 15 min for slow, medium and fast growth.
                ComboBox2.SelectedIndex = Math.Max(Array.IndexOf(lentas, A(1)), Array.IndexOf(slow, A(1)))
            End If
        Next
    End Sub

    Private Sub Medidas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox6.CheckedChanged, CheckBox7.CheckedChanged, CheckBox8.CheckedChanged, CheckBox9.CheckedChanged, CheckBox10.CheckedChanged, CheckBox11.CheckedChanged, RadioButton1.CheckedChanged
        Dim caixas() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10}
        Dim factores() As TextBox = {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10}
        Dim dn As Double
        For i As Integer = 0 To 9
            dn = If(caixas(i).Checked, dnSim(i), dnNão(i))
            If i = 1 And CheckBox2.Checked And RadioButton2.Checked Then dn = 0.7
            If i = 7 And CheckBox8.Checked And CheckBox11.Checked Then dn = 0.9
            factores(i).Text = FormatarNum(dn, 2)
        Next
        RadioButton1.Enabled = CheckBox2.Checked
        RadioButton2.Enabled = CheckBox2.Checked
        If CheckBox2.Checked And Not RadioButton2.Checked Then RadioButton1.Checked = True
        ' Heat or smoke detection, and a work or off-site fire brigade: one of each pair.
        CheckBox4.Enabled = Not CheckBox3.Checked
        CheckBox3.Enabled = Not CheckBox4.Checked
        CheckBox7.Enabled = Not CheckBox6.Checked
        CheckBox6.Enabled = Not CheckBox7.Checked
        CheckBox11.Enabled = CheckBox8.Checked
        If Not CheckBox8.Checked Then CheckBox11.Checked = False
    End Sub

    ''' <summary>
    ''' qf,d of Annex E in Label77, and in TextBox13 unless it is typed there (RadioButton3).
    ''' </summary>
    Private Sub Carga_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged, TextBox5.TextChanged, TextBox6.TextChanged, TextBox7.TextChanged, TextBox8.TextChanged, TextBox9.TextChanged, TextBox10.TextChanged, TextBox11.TextChanged, TextBox12.TextChanged, TextBox13.TextChanged, TextBox14.TextChanged, TextBox15.TextChanged, RadioButton4.CheckedChanged
        Dim qfd As Double = 1
        p_SaveAsCurva_Changes = True
        If TypeOf sender Is TextBox AndAlso sender.Text.Contains(",") Then sender.Text = sender.Text.Replace(",", ".")
        For Each caixa As TextBox In New TextBox() {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12, TextBox14, TextBox15}
            qfd *= Val(caixa.Text)
        Next
        Label77.Text = FormatarNum(qfd, 1) & " MJ/m²"
        If RadioButton4.Checked Then TextBox13.Text = FormatarNum(qfd, 1)
        TextBox13.Enabled = RadioButton3.Checked
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        mensagem = ""
        If Val(ComboBox2.Text) <= 0 Then mensagem = ptEn("Introduza um valor válido para a velocidade de propagação do incêndio!", "Enter a valid value for the fire growth rate!")
        If Val(TextBox13.Text) <= 0 Then mensagem = ptEn("Introduza a densidade de carga de incêndio!", "Please enter the fire load density!")
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If
        If Not p_PerguntaGravar(p_SaveAsCurva_Changes, AddressOf pCompartimento.Save) Then Exit Sub
        p_qfd = Val(TextBox13.Text)
        p_tlim = Val(ComboBox2.Text) / 60
        ' Fire load density related to the total area of the enclosure.
        p_qtd = p_qfd * p_comprimento * p_largura / p_areat
        p_Aquecimento(Me)
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Hide()
        pCompartimento.Show()
        pCompartimento.BringToFront()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        pCompartimento.Save()
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        relatorio2()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
