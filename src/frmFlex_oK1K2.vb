Imports System.Math

''' <summary>
''' Base of the bending checks whose adaptation factors k1 and k2 come from k1k2 into Label30 and
''' Label31: the continuous beams (frmVigaContínua) and bending with shear
''' (calc_FlexãoEsfTransverso). It holds the section, the factors, Calculate, the menus, the
''' input read common to them, the result screen and the exposure forms; each form gives Calcular.
''' </summary>
Public MustInherit Class frmFlexãoK1K2
    Inherits frmSecçãoAço

    ''' <summary>
    ''' The check of the form. Silent (from CalcularIntermedio) recomputes without the steel
    ''' warnings and without showing any form.
    ''' </summary>
    Protected MustOverride Sub Calcular(ByVal Silent As Boolean)

    ''' <summary>
    ''' True where k1k2 is to offer k2 (its Panel1).
    ''' </summary>
    Protected Overridable ReadOnly Property ComK2() As Boolean
        Get
            Return False
        End Get
    End Property

    Private Sub frmFlexãoK1K2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregarListas()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Navigation.MechanicalForm = Me
        Calcular(False)
    End Sub

    ''' <summary>
    ''' Called back by the exposure forms when they change k1.
    ''' </summary>
    Public Sub CalcularIntermedio()
        Label30.Text = FormatarNum(k1, 2)
        Calcular(True)
    End Sub

    ''' <summary>
    ''' k1k2 fills Label30 and Label31 and shows this form again. CHS sections (and "Other" ones
    ''' defined as circular) are only offered k1 = 1.0.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Combo1.Text = "CHS" Or (Combo1.Text = "Other" Or Combo1.Text = "Outro") And DefPerfil.RadioButton3.Checked = True Then
            k1k2.ValorK1_1.Checked = True
            k1k2.ValorK1_07.Enabled = False
            k1k2.ValorK1_085.Enabled = False
        Else
            k1k2.ValorK1_07.Enabled = True
            k1k2.ValorK1_085.Enabled = True
        End If
        Me.Hide()
        k1k2.Panel1.Visible = ComK2
        k1k2.Show()
        k1k2.BringToFront()
    End Sub

    ''' <summary>
    ''' An option's input box is usable only while its option is checked.
    ''' </summary>
    Protected Shared Sub Activar(ByVal caixa As TextBox, ByVal activa As Boolean)
        caixa.Enabled = activa
        If Not activa Then caixa.Text = ""
    End Sub

    ''' <summary>
    ''' After the form's own checks (mensagem holds the last that failed): the factors and the demo
    ''' section are checked, then the section, the steel and k1, k2 are read and fy is set (Dialog2
    ''' warns). Returns the section index for the class functions (for "Other" the shape chosen
    ''' in DefPerfil), or -1 when the calculation stops.
    ''' </summary>
    Protected Function Preparar(ByVal Silent As Boolean) As Short
        If Label30.Text = "?" Then mensagem = ptEn("Defina os factores de adaptação!", "Please define the adaptation factors!")
        If demo And secção <> "HE 140 B" Then mensagem = ptEn("Versão de demonstração. Admite somente HEB 140!", "Demo version. Only HEB 140 allowed!")
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Return -1
        End If

        perfil = Combo1.Text
        tipo_aço = Combo3.SelectedIndex
        k1 = Val(Label30.Text)
        ' Label31 of a continuous beam holds the span and the support values, "1.0/0.85"; k2 is
        ' the support one.
        k2 = Val(Mid(Label31.Text, InStr(Label31.Text, "/") + 1))

        If Not Silent AndAlso Not LerAço() Then Return -1

        Dim índice As Short = ÍndicePerfil()
        secção = Strings.Left(secção, 21).Trim
        Navigation.isProfileI = índice <= 8
        calctempo = True
        calctemp = False
        limparResultados()
        ResultadosMec.hahaha.Text = ""
        Return índice
    End Function

    ''' <summary>
    ''' ResultadosMec for a given load (the critical temperature) or a given temperature (with its
    ''' reduction factor), Label9 from the form; the note hahaha where the calculation left one,
    ''' and the moment comparison only for the check at a temperature (opção9_2).
    ''' </summary>
    Protected Sub Resultados(ByVal temperaturaDada As Boolean, ByVal linha9 As String)
        Dim cabeçalho As String = secção & ptEn(" (Classe", " (Class") & classe & ")"
        If temperaturaDada Then resultadoTemperatura(cabeçalho, linha9) Else resultadoCarga(cabeçalho, linha9, False)
        With ResultadosMec
            .hahaha.Visible = .hahaha.Text <> ""
            For Each l As Label In New Label() {.lblMom1, .lblMomfiEd, .lblMomSignal, .lblMomfiRd}
                l.Visible = opção9_2
            Next
        End With
    End Sub

    ''' <summary>
    ''' The end of Calculate: ResultadosMec, or else the exposure form; this form hides.
    ''' </summary>
    Protected Sub Concluir(ByVal resultados As Boolean)
        If resultados Then
            ResultadosMec.Show()
            ResultadosMec.BringToFront()
        Else
            MostrarExposição()
        End If
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The exposure form of the section's shape (circular, square or rectangular hollow, or I/H),
    ''' its sides preset from the k1 chosen in k1k2: 1.0 four sides, 0.7 (unprotected) or 0.85
    ''' three sides. Minor-axis bending (opção5) shows the minor-axis picture.
    ''' </summary>
    Private Sub MostrarExposição()
        Dim exposição As Form = ExposiçãoDoPerfil(opção5)
        If exposição Is cExposiçãoSR Then Lados(cExposiçãoSR.Option1, cExposiçãoSR.Option2, cExposiçãoSR.Option3)
        If exposição Is cExposiçãoIH Then Lados(cExposiçãoIH.Option1, cExposiçãoIH.Option2, cExposiçãoIH.Option3)
        exposição.Show()
        exposição.BringToFront()
    End Sub

    Private Shared Sub Lados(ByVal quatro As RadioButton, ByVal três As RadioButton, ByVal semProtecção As RadioButton)
        If Not (k1k2.ValorK1_1.Checked Or k1k2.ValorK1_07.Checked Or k1k2.ValorK1_085.Checked) Then Exit Sub
        If k1k2.ValorK1_1.Checked Then quatro.Checked = True Else três.Checked = True
        If k1k2.ValorK1_07.Checked Then semProtecção.Checked = True
        quatro.Enabled = k1k2.ValorK1_1.Checked
        três.Enabled = Not k1k2.ValorK1_1.Checked
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub

    Private Sub ComoCalcularATemperaturaCríticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComoCalcularATemperaturaCríticaToolStripMenuItem.Click
        Dim tcr As New dlgTemperatura
        tcr.ShowDialog()
        tcr.Dispose()
    End Sub

    Private Sub ReductionFactorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReductionFactorsToolStripMenuItem.Click
        Dim frmSteel As New frmSteelProperties
        frmSteel.ShowDialog()
        frmSteel.Dispose()
    End Sub
End Class
