''' <summary>
''' Lets the user choose how a profile is exposed: Option1 or Option2 for four or three exposed
''' sides, and Option3 or Option4 for unprotected or protected. The choice is previewed in Picture1.
''' RefreshOptions picks the preview image from the checked pair and from shared flags (Navigation,
''' opção3, opção5, calc_EsforçoTransverso), and it runs on every activation and whenever an option
''' becomes checked. Command3 reconciles k1 with the protection choice, writes the caption onto
''' Curvas, and opens the next form before setting cExposição to 4 and hiding. Command2 restores the
''' default options and hands control back through cExposiçãoC.Voltar.
''' </summary>
Public Class cExposiçãoSR

    Private Shared m_vb6FormDefInstance As cExposiçãoSR
    Private Shared m_InitializingDefInstance As Boolean

    Public Shared Property DefInstance() As cExposiçãoSR
        Get
            ' A new instance is built both on first use and after the previous one was disposed,
            ' for example after a real close, so callers never get a disposed form back.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is True only while the constructor runs.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New cExposiçãoSR()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As cExposiçãoSR)
            ' The setter replaces the stored instance without disposing the old one.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sair()
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        'avançar
        protecção = False
        ' The form is hidden before the defaults are restored. Setting Option1 and Option3 below
        ' still raises CheckedChanged, so RefreshOptions redraws the preview while the form is
        ' hidden.
        Me.Hide()
        Option1.Enabled = True
        Option2.Enabled = True
        Option3.Enabled = True
        Option4.Enabled = True
        Option1.Checked = True
        Option3.Checked = True

        cExposiçãoC.Voltar()
    End Sub

    Private Sub RefreshOptions()

        ' Select Case True runs the first Case whose expression is True. This block keys the image
        ' on the side count.
        Select Case True
            Case Option1.Checked
                If Not Navigation.HasThermalOnly Then
                    ' And binds tighter than Or, so this reads as opção5 Or (opção3 And
                    ' RadioButton2.Checked). When it holds, the _fraco images are used.
                    If opção5 Or opção3 And calc_EsforçoTransverso.RadioButton2.Checked Then
                        If Option3.Checked Then Picture1.Image = My.Resources._4s_SR_fraco
                        If Option4.Checked Then Picture1.Image = My.Resources._4c_SR_fraco
                    Else
                        If Option3.Checked Then Picture1.Image = My.Resources._4s_SR
                        If Option4.Checked Then Picture1.Image = My.Resources._4c_SR
                    End If
                Else

                    If Option3.Checked Then Picture1.Image = My.Resources._4s_SR_solid
                    If Option4.Checked Then Picture1.Image = My.Resources._4c_SR_solid
                End If
            Case Option2.Checked
                If Not Navigation.HasThermalOnly Then
                    If opção5 Or opção3 And calc_EsforçoTransverso.RadioButton2.Checked Then

                        If Option3.Checked Then Picture1.Image = My.Resources._3s_SR_fraco
                        If Option4.Checked Then Picture1.Image = My.Resources._3c_SR_fraco
                    Else

                        If Option3.Checked Then Picture1.Image = My.Resources._3s_SR
                        If Option4.Checked Then Picture1.Image = My.Resources._3c_SR
                    End If
                Else
                    ' Unlike the Option1 branch, this HasThermalOnly branch still tests the _fraco
                    ' condition before falling back to the _solid images.
                    If opção5 Or opção3 And calc_EsforçoTransverso.RadioButton2.Checked Then

                        If Option3.Checked Then Picture1.Image = My.Resources._3s_SR_fraco
                        If Option4.Checked Then Picture1.Image = My.Resources._3c_SR_fraco
                    Else

                        If Option3.Checked Then Picture1.Image = My.Resources._3s_SR_solid
                        If Option4.Checked Then Picture1.Image = My.Resources._3c_SR_solid
                    End If
                End If
        End Select

        ' This second block runs after the first and overwrites its image whenever Option3 or
        ' Option4 is checked. Example: Option2 and Option4 are checked, ExposicaoOutroSolido is
        ' False and the _fraco condition is false. The first block sets _3c_SR, then this block
        ' sets _3c_SR again, so the final image comes from here.
        Select Case True
            Case Option3.Checked
                ' Here ExposicaoOutroSolido chooses the _solid images, and in the first block
                ' HasThermalOnly does. The two flags can therefore disagree about which image the
                ' first block set.
                If Not Navigation.ExposicaoOutroSolido Then
                    If opção5 Or opção3 And calc_EsforçoTransverso.RadioButton2.Checked Then

                        If Option1.Checked Then Picture1.Image = My.Resources._4s_SR_fraco
                        If Option2.Checked Then Picture1.Image = My.Resources._3s_SR_fraco
                    Else

                        If Option1.Checked Then Picture1.Image = My.Resources._4s_SR
                        If Option2.Checked Then Picture1.Image = My.Resources._3s_SR
                    End If
                Else

                    If Option1.Checked Then Picture1.Image = My.Resources._4s_SR_solid
                    If Option2.Checked Then Picture1.Image = My.Resources._3s_SR_solid
                End If
            Case Option4.Checked
                If Not Navigation.ExposicaoOutroSolido Then
                    If opção5 Or opção3 And calc_EsforçoTransverso.RadioButton2.Checked Then

                        If Option1.Checked Then Picture1.Image = My.Resources._4c_SR_fraco
                        If Option2.Checked Then Picture1.Image = My.Resources._3c_SR_fraco
                    Else

                        If Option1.Checked Then Picture1.Image = My.Resources._4c_SR
                        If Option2.Checked Then Picture1.Image = My.Resources._3c_SR
                    End If
                Else

                    If Option1.Checked Then Picture1.Image = My.Resources._4c_SR_solid
                    If Option2.Checked Then Picture1.Image = My.Resources._3c_SR_solid
                End If

        End Select
    End Sub

    Private Sub Option12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged, Option2.CheckedChanged
        ' sender is used late-bound. Within a group, one change fires twice, once for the option
        ' that unchecks and once for the one that checks, so RefreshOptions runs only once per
        ' change.
        If sender.Checked Then
            sender.Font = New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            RefreshOptions()

        Else
            sender.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub

    Private Sub Option34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option3.CheckedChanged, Option4.CheckedChanged
        If sender.Checked Then
            sender.Font = New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            RefreshOptions()
        Else
            sender.Font = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click

        'verificar k1
        If Navigation.HasK1 Then
            ' Only two exact pairings prompt: k1 = 0.7 while the profile is not marked
            ' unprotected, and k1 = 0.85 while it is. Any other value of k1 passes through
            ' unchanged.
            If k1 = 0.7 And Option3.Checked = False Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O factor de adaptação está actualmente definido para um perfil sem protecção (k1=0.7). Se o perfil estiver protegido este valor terá que ser k1=0.85!" & vbCrLf & vbCrLf & "Deseja adoptar k1=0.85 e continuar?"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "The adaption factor currently defined is for a profile without protection (k1=0.7). If the profile is protected this value must be k1=0.85!" & vbCrLf & vbCrLf & "Do you wish to consider k1=0.85 and proceed?"
                ' Answering No leaves k1 and every form untouched and keeps this form open.
                If MsgBox(mensagem, MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, titulo) = MsgBoxResult.No Then
                    mensagem = ""
                    Exit Sub
                End If
                ' After a Yes, the new value is mirrored in the k1k2 radio buttons and recomputed
                ' by calcularintermedio before the caption is built.
                k1 = 0.85
                k1k2.ValorK1_085.Checked = True
                Navigation.MechanicalForm.calcularintermedio()
            ElseIf k1 = 0.85 And Option3.Checked Then
                If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O factor de adaptação está actualmente definido para um perfil com protecção (k1=0.85). Se o perfil não estiver protegido este valor terá que ser k1=0.7!" & vbCrLf & vbCrLf & "Deseja adoptar k1=0.7 e continuar?"
                If My.Settings.UserLanguagePreference = "en" Then mensagem = "The adaption factor currently defined is for a profile with protection (k1=0.85). If the profile is not protected this value must be k1=0.7!" & vbCrLf & vbCrLf & "Do you wish to consider k1=0.7 and proceed?"
                If MsgBox(mensagem, MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, titulo) = MsgBoxResult.No Then
                    mensagem = ""
                    Exit Sub
                End If
                k1 = 0.7
                k1k2.ValorK1_07.Checked = True
                Navigation.MechanicalForm.calcularintermedio()
            End If
        End If

        ' Cleared so the shared mensagem holds no leftover prompt.
        mensagem = ""

        ' Portuguese captions start with the side count and get the protection suffix appended.
        ' English captions start with a comma, and the protection text is prepended. Example:
        ' English with Option2 and Option4 gives "Protected profile, exposed to fire on three
        ' sides".
        If Option1.Checked Then
            'se ambos os lados são expostos ao fogo
            If My.Settings.UserLanguagePreference = "pt" Then Curvas.Label3.Text = "Perfil exposto ao fogo nos quatro lados"
            If My.Settings.UserLanguagePreference = "en" Then Curvas.Label3.Text = ", exposed to fire on all sides"
        ElseIf Option2.Checked Then

            If My.Settings.UserLanguagePreference = "pt" Then Curvas.Label3.Text = "Perfil exposto ao fogo em três lados"
            If My.Settings.UserLanguagePreference = "en" Then Curvas.Label3.Text = ", exposed to fire on three sides"
        End If
        If Option3.Checked Then
            ' Command6 on Curvas is enabled only for a protected profile, in step with protecção.
            Curvas.Command6.Enabled = False
            If My.Settings.UserLanguagePreference = "pt" Then
                Curvas.Label3.Text = Curvas.Label3.Text & ", sem revestimento"
                Curvas.Label4.Text = "Sem material de protecção"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                Curvas.Label3.Text = "Unprotected profile" & Curvas.Label3.Text
                Curvas.Label4.Text = "No protection material"
            End If
            protecção = False

            Curvas.Show()
            Curvas.BringToFront()
        ElseIf Option4.Checked Then

            If My.Settings.UserLanguagePreference = "pt" Then Curvas.Label3.Text = Curvas.Label3.Text & ", com revestimento"
            If My.Settings.UserLanguagePreference = "en" Then Curvas.Label3.Text = "Protected profile" & Curvas.Label3.Text
            Curvas.Command6.Enabled = True
            protecção = True
            ' An OK answer needs write permission before revTemperatura opens, and any other
            ' answer opens Revestimento instead.
            If dlgRevestimento.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                'verificar se tem permissão de escrita
                If Not HasWritePermissions() Then
                    ' Leaving here skips setting cExposição and hiding, so the form stays visible,
                    ' but protecção and the Curvas captions are already set.
                    Exit Sub
                End If
                revTemperatura.Show()
                revTemperatura.BringToFront()
            Else
                Revestimento.Show()
                Revestimento.BringToFront()
            End If
        End If

        ' This is recorded so Navigation can return to this form later.
        cExposição = 4
        Navigation.ExpositionForm = Me
        Me.Hide()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The form is hidden while About is modal, then shown and focused again.
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        sair()
    End Sub

    Private Sub cExposiçãoSR_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' This runs on each activation, so the preview picks up Navigation and opção values
        ' changed on other forms while this one was hidden.
        RefreshOptions()
    End Sub

    ''' <summary>
    ''' Closing is cancelled as cancelarFecho says, so the form is kept. A user close is passed to
    ''' sair, and other cancelled closes just keep the form shown.
    ''' </summary>
    Private Sub cExposiçãoSR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = cancelarFecho(e)
        ' sair is called for a user close whatever cancelarFecho returned, and the form is shown
        ' first.
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Show()
            Me.Focus()
            sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If

    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        relatorio4()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If My.Settings.UserLanguagePreference = "pt" Then
            mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            titulo = "Aviso"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            titulo = "Warning"
        End If
        Dialog4.Label1.Text = mensagem
        Dialog4.Text = titulo
        ' Only DialogResult.No aborts. Any other result, such as Cancel from the dialog's close
        ' box, goes on to reiniciarTUDO and returns to MenuInicial.
        If Dialog4.ShowDialog = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            reiniciarTUDO()
            MenuInicial.Show()
            MenuInicial.BringToFront()
            Me.Hide()
        End If

    End Sub

    Private Sub cExposiçãoSR_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Pending paint messages are handled first, so the later repaint of Picture1 does not
        ' cover the rectangle at once.
        System.Windows.Forms.Application.DoEvents()
        ' The handler fires both on show and on hide. Drawing through CreateGraphics does not
        ' persist, so the next repaint of Picture1 erases it.
        If Navigation.ExposicaoOutroSolido Then
            Dim oGD As Graphics = Picture1.CreateGraphics()
            ' The rectangle covers x from 43 to 91 and y from 50 to 118 in Picture1's client
            ' pixels.
            Dim oRect As RectangleF = New RectangleF(43, 50, 48, 68)
            oGD.FillRectangle(Brushes.Black, oRect)
            ' The Graphics object from CreateGraphics is released here because the form does not
            ' own it.
            oGD.Dispose()
        End If
    End Sub
End Class
