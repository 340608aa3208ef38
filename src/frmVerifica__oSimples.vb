''' <summary>
''' Base of the simple member checks (calc_Tracção, calc_Compressão, calc_EsforçoTransverso),
''' each in four modes: (a) Option1 load -> critical temperature, (b) Option2 temperature Text2
''' -> resistance, (c) Option3 time Text3 and (d) a load -> fire resistance time. Load fills the
''' lists; Calculate (Command3) runs the form's Calcular, which goes from Entrada to Concluir.
''' Back and File > New restart, Exit, the Tools dialogs, About; closing goes through sair. The
''' forms' designers add the fourth mode (its radio, and its load box in Panel4) and their own
''' inputs.
''' </summary>
Public Class frmVerificaçãoSimples
    Inherits frmSecçãoAço

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmVerificaçãoSimples_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregarListas()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Navigation.MechanicalForm = Me
        Calcular()
    End Sub

    ''' <summary>
    ''' The check of the form, from its inputs to ResultadosMec or the exposure form.
    ''' </summary>
    Protected Overridable Sub Calcular()
    End Sub

    ''' <summary>
    ''' Pairs of mode radio and its input row: the row of the checked radio shows and the radio
    ''' turns bold; a row hidden has its boxes cleared. The fourth radio does not exist yet while
    ''' the base's controls are made.
    ''' </summary>
    Protected Sub mostrarModos(ByVal ParamArray pares() As Control)
        For i As Integer = 0 To pares.Length - 1 Step 2
            If pares(i) Is Nothing Then Continue For
            Dim marcado As Boolean = CType(pares(i), RadioButton).Checked
            pares(i).Font = New Font(pares(i).Font, If(marcado, FontStyle.Bold, FontStyle.Regular))
            pares(i + 1).Visible = marcado
            If Not marcado Then
                For Each caixa As Control In pares(i + 1).Controls
                    If TypeOf caixa Is TextBox Then caixa.Text = ""
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' The first part of Calculate, as calc_Flexão's: the boxes' values, the input of the mode (a
    ''' load in caixaCarga for (a) and (d), 20 ºC to under 1200 ºC for (b), above 0 up to 240
    ''' minutes for (c)), falta (the form's own missing input, or "") and the demo section, the
    ''' last failing check being the one shown; then the steel. It sets the section globals and
    ''' clears ResultadosMec. False when anything fails.
    ''' </summary>
    Protected Function Entrada(ByVal caixaCarga As TextBox, ByVal pt As String, ByVal en As String, Optional ByVal falta As String = "") As Boolean
        If Not CheckValues() Then Return False
        mensagem = ""
        If Option2.Checked Then
            LerTemperatura(Text2)
        ElseIf Option3.Checked Then
            LerTempo(Text3)
        ElseIf Val(caixaCarga.Text) <= 0 Then
            mensagem = ptEn(pt, en)
        End If
        If falta <> "" Then mensagem = falta

        If demo And secção <> "HE 140 B" Then mensagem = ptEn("Versão de demonstração. Admite somente HEB 140!", "Demo version. Only HEB 140 allowed!")
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Return False
        End If

        If Not LerAço() Then Return False
        calctempo = True : calctemp = False
        limparResultados()
        Return True
    End Function

    ''' <summary>
    ''' The end of Calculate: ResultadosMec for (a) and (b); (c), a time given (calctemp), and (d)
    ''' go on to the exposure form of the section shape, as calc_Flexão's (circular, square or
    ''' rectangular, else I/H), with the picture for the minor axis when fraco.
    ''' </summary>
    Protected Sub Concluir(ByVal fraco As Boolean)
        Dim seguinte As Form = ResultadosMec
        If Option3.Checked Then calctemp = True : calctempo = False
        If Not (Option1.Checked Or Option2.Checked) Then seguinte = ExposiçãoDoPerfil(fraco)
        seguinte.Show()
        seguinte.BringToFront()
        Me.Hide()
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click, ExitToolStripMenuItem.Click
        sair()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, Command2.Click
        novoCálculo(Me)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        mostrarAcerca(Me)
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        fecharJanela(Me, e)
    End Sub

    Private Sub ComoCalcularATemperaturaCríticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComoCalcularATemperaturaCríticaToolStripMenuItem.Click
        Dim dlgTemperatura1 As New dlgTemperatura
        dlgTemperatura1.ShowDialog()
        dlgTemperatura1.Dispose()
    End Sub

    Private Sub ReductionFactorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReductionFactorsToolStripMenuItem.Click
        Dim f As New frmSteelProperties
        f.ShowDialog()
        f.Dispose()
    End Sub
End Class
