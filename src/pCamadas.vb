Imports System.IO

''' <summary>
''' The lining of one enclosure surface, the one chosen in pCompartimento.ComboBox1 (whose text is
''' this form's caption): one or two layers, each a material of data\camadas_xx.ini
''' (name;density;conductivity;specific heat;) with its thickness, into p_Camadas. OK goes back
''' to pCompartimento; Button1 (walls only) keeps the layers and goes on to the wall's openings.
''' </summary>
Public Class pCamadas

    ''' <summary>
    ''' The library rows, in the order of the combo items.
    ''' </summary>
    Private materiais As New List(Of String())

    ''' <summary>
    ''' Index of this surface in p_Camadas: 1 floor, 2 ceiling, 3 to 6 walls 1 to 4.
    ''' </summary>
    Private ReadOnly Property Superfície() As Integer
        Get
            Return pCompartimento.ComboBox1.SelectedIndex + 1
        End Get
    End Property

    Private Sub pCamadas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim linha As String
        Using arq As New StreamReader(dir_Renamed & ptEn("\data\camadas_pt.ini", "\data\camadas_en.ini"), System.Text.Encoding.Default)
            Do
                linha = arq.ReadLine
                If linha Is Nothing Then Exit Do
                materiais.Add(linha.Split(";"c))
                ComboBox1.Items.Add(materiais.Last()(0))
                ComboBox2.Items.Add(materiais.Last()(0))
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Shown for a surface: its stored layers, or empty boxes.
    ''' </summary>
    Private Sub pCamadas_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Or vaiSair Then Exit Sub
        With p_Camadas(Superfície)
            ' The name first: picking a library material fills its properties, which the stored
            ' ones then replace.
            ComboBox1.Text = .Material1
            TextBox1.Text = Texto(.S1)
            TextBox2.Text = Texto(.Densidade1)
            TextBox3.Text = Texto(.condTermica1)
            TextBox4.Text = Texto(.calorEspec1)
            CheckBox1.Checked = .Material2 <> ""
            ComboBox2.Text = .Material2
            TextBox5.Text = Texto(.S2)
            TextBox6.Text = Texto(.Densidade2)
            TextBox7.Text = Texto(.condTermica2)
            TextBox8.Text = Texto(.calorEspec2)
        End With
    End Sub

    Private Function Texto(ByVal v As Double) As String
        If v = 0 Then Return ""
        Return v.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function Valor(ByVal caixa As TextBox) As Double
        Return Val(caixa.Text.Replace(",", "."))
    End Function

    Private Sub ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        Dim caixas() As TextBox = {TextBox2, TextBox3, TextBox4}
        If sender Is ComboBox2 Then caixas = {TextBox6, TextBox7, TextBox8}
        If sender.SelectedIndex < 0 Then Exit Sub
        For i As Integer = 0 To 2
            caixas(i).Text = materiais(sender.SelectedIndex)(i + 1)
        Next
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        For Each c As Control In New Control() {ComboBox2, TextBox5, TextBox6, TextBox7, TextBox8}
            c.Enabled = CheckBox1.Checked
        Next
    End Sub

    ''' <summary>
    ''' Checks and stores the layers of this surface, then numbers the materials (p_tipo writes
    ''' them in pCompartimento). False, with a message, when a layer lacks its material, thickness
    ''' or a positive property.
    ''' </summary>
    Private Function Guardar() As Boolean
        Dim camada As p_Camada
        mensagem = ""
        If ComboBox1.Text = "" Or Valor(TextBox1) <= 0 Or Valor(TextBox2) <= 0 Or Valor(TextBox3) <= 0 Or Valor(TextBox4) <= 0 Then
            mensagem = ptEn("Defina o material, a espessura e as propriedades da camada 1!", "Please define the material, thickness and properties of layer 1!")
        ElseIf CheckBox1.Checked And (ComboBox2.Text = "" Or Valor(TextBox5) <= 0 Or Valor(TextBox6) <= 0 Or Valor(TextBox7) <= 0 Or Valor(TextBox8) <= 0) Then
            mensagem = ptEn("Defina o material, a espessura e as propriedades da camada 2!", "Please define the material, thickness and properties of layer 2!")
        End If
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Return False
        End If
        With camada
            .Material1 = ComboBox1.Text
            .S1 = Valor(TextBox1)
            .Densidade1 = Valor(TextBox2)
            .condTermica1 = Valor(TextBox3)
            .calorEspec1 = Valor(TextBox4)
            If CheckBox1.Checked Then
                .Material2 = ComboBox2.Text
                .S2 = Valor(TextBox5)
                .Densidade2 = Valor(TextBox6)
                .condTermica2 = Valor(TextBox7)
                .calorEspec2 = Valor(TextBox8)
            End If
        End With
        p_Camadas(Superfície) = camada
        p_SaveAsCurva_Changes = True
        p_tipo()
        Return True
    End Function

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        If Not Guardar() Then Exit Sub
        Me.Hide()
        pCompartimento.Show()
        pCompartimento.BringToFront()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not Guardar() Then Exit Sub
        ' pAberturas finds its wall by this caption.
        pAberturas.Text = Me.Text
        pAberturas.Show()
        pAberturas.BringToFront()
        Me.Hide()
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Hide()
        pCompartimento.Show()
        pCompartimento.BringToFront()
    End Sub

    Private Sub pCamadas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
