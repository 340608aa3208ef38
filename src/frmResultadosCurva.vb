''' <summary>
''' Base of the results forms of the nominal and user-defined curves (resNormal, resOutras,
''' resUtilizador), the pattern of resParametrica: Graph, Back to Curvas, Report, Restart, Exit and
''' About, and Actualizar on every show. The texts of the result and of the resistance are those
''' resParametrica.Actualizar words from the same results of the heating routines.
''' </summary>
Public Class frmResultadosCurva
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Fills the labels from the results; the report calls it with Relatorio while the form is
    ''' hidden.
    ''' </summary>
    Public Overridable Sub Actualizar(Optional ByVal Relatorio As Boolean = False)
    End Sub

    ''' <summary>
    ''' Refreshes resParametrica's texts from the results, then writes the section factor [1/m]
    ''' (A_p/V for a protected member, A_m/V otherwise), the one with the shadow effect (not shown
    ''' for a protected member or a typed section factor) and the web/flanges note of a shear check.
    ''' </summary>
    Protected Sub Massividades(ByVal Am_V As Label, ByVal ksh_Am_V As Label, ByVal letra As Label, ByVal nota As Label, ByVal linhaKsh As Control)
        resParametrica.Actualizar(True)
        Am_V.Text = FormatarNum(massividade, 1)
        ksh_Am_V.Text = FormatarNum(ksh_mass, 1)
        letra.Text = resParametrica.Label2.Text
        nota.Text = resParametrica.Label39.Text
        nota.Visible = opção3a
        linhaKsh.Visible = Not protecção And Not defMassividade
    End Sub

    ''' <summary>
    ''' The design resistance at the temperature reached (member checks only) and the moment check
    ''' of bending with shear, as resParametrica words them.
    ''' </summary>
    Protected Sub Resistência(ByVal resistencia As Label, ByVal ParamArray momento() As Label)
        Dim origem() As Label = {resParametrica.lblMomfiEd, resParametrica.lblMomSignal, resParametrica.lblMomfiRd}
        resistencia.Text = resParametrica.Label15.Text
        resistencia.Visible = (opção1 Or opção2 Or opção3 Or opção4 Or opção5 Or opção4b Or opção4c) And Not espCalcular
        For i As Integer = 0 To momento.Length - 1
            momento(i).Text = origem(i).Text
            momento(i).ForeColor = origem(i).ForeColor
            momento(i).Visible = opção9_3
        Next
    End Sub

    Protected Shared Function Graus(ByVal temperatura As Double) As String
        Return FormatarNum(temperatura, 1) & " ºC"
    End Function

    Protected Shared Function Minutos(ByVal tempo As Double) As String
        Return FormatarNum(tempo, 2) & " min"
    End Function

    Private Sub frmResultadosCurva_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then Actualizar()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        HideWindow(Me)
        Gráfico.Show()
        Gráfico.BringToFront()
    End Sub

    ''' <summary>
    ''' Back to Curvas, with the result of this run cleared as resParametrica does.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If calctempo Then tempo_critico = 0
        If calctemp Then temperatura_critica = 0
        TmaxAço = 0
        TmaxComp = 0
        notTmax = False
        Me.Hide()
        Curvas.Show()
        Curvas.BringToFront()
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        HideWindow(Me)
        relatorio1()
        Me.Show()
        Me.BringToFront()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
