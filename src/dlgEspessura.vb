''' <summary>
''' Thickness of the protection whose properties revTemperatura put in revTemp: a given thickness,
''' or the search for the minimum thickness for a fire resistance or for the whole fire. Next goes
''' on to Curvas, Back returns to the table. Revestimento uses the shared members for its own
''' thickness group.
''' </summary>
Public Class dlgEspessura

    ''' <summary>
    ''' Only the routines that look for a time (tempoprot, fl_tempoprot, p_protegido) search the
    ''' thickness, against temperatura_critica, so the search is offered only in those modes.
    ''' </summary>
    Friend Shared Sub PermitirProcura(ByVal espessura As RadioButton, ByVal tempo As RadioButton, ByVal todo As RadioButton)
        Dim procura As Boolean = opção8 Or calctempo
        tempo.Enabled = procura
        todo.Enabled = procura
        If Not procura Then espessura.Checked = True
    End Sub

    ''' <summary>
    ''' Next of both protection forms. A given thickness (mm) goes to esp_prot; otherwise the search
    ''' is asked for: espCalcular, with espTempoResist in s from the resistance in minutes, or with
    ''' espCalcular_allFire (the routines take the fire's duration). Curvas then shows the material.
    ''' False, after a message, when the box in use holds no positive number.
    ''' </summary>
    Friend Shared Function Seguir(ByVal material As String, ByVal espessura As RadioButton, ByVal txtEspessura As TextBox, ByVal tempo As RadioButton, ByVal txtTempo As TextBox) As Boolean
        Dim caixa As TextBox = If(tempo.Checked, txtTempo, txtEspessura)
        Dim valor As Double = Val(Replace(caixa.Text, ",", "."))
        espCalcular = Not espessura.Checked
        espCalcular_allFire = espCalcular And Not tempo.Checked
        If Not espCalcular_allFire And Not (IsNumeric(caixa.Text) And valor > 0) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor numérico positivo!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a positive number!"
            MsgBox(mensagem, vbExclamation, titulo)
            caixa.Focus()
            Return False
        End If
        If Not espCalcular Then esp_prot = valor / 1000
        If tempo.Checked Then espTempoResist = valor * 60

        If espCalcular Then
            Curvas.Label4.Text = material & " - " & ptEn("espessura a calcular", "thickness to be calculated")
        Else
            Curvas.Label4.Text = material & " - " & FormatarNum(valor, 1) & " mm"
        End If
        Curvas.Show()
        Curvas.BringToFront()
        Return True
    End Function

    Private Sub dlgEspessura_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then PermitirProcura(Option1, Option2, Option3)
    End Sub

    Private Sub Option_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged, Option2.CheckedChanged
        Text1.Enabled = Option1.Checked
        Text2.Enabled = Option2.Checked
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        If Seguir(revTemperatura.TextBox1.Text, Option1, Text1, Option2, Text2) Then Me.Hide()
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Hide()
        revTemperatura.Show()
        revTemperatura.BringToFront()
    End Sub

    Private Sub dlgEspessura_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        fecharJanela(Me, e)
    End Sub
End Class
