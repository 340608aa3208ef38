''' <summary>
''' Lets the user choose how the member is protected (Option3 unprotected, Option4 contour
''' encasement, Option5 hollow encasement), previews the matching picture, and on Command3 checks k1
''' against that choice, labels Curvas and passes on through Proteger. The form is reached through
''' the shared DefInstance, which builds a new one when none exists or the last was disposed;
''' closing is cancelled according to cancelarFecho, so one instance is normally hidden and shown
''' again. Command2 resets the choice to Option3 and returns through Voltar to the form the global
''' opção flags point to. K1Confirmado, Proteger and Voltar are Friend Shared and work only on
''' globals and other forms, never on this instance's controls.
''' </summary>
Public Class cExposiçãoC
    ''' <summary>
    ''' Instance handed out by DefInstance; kept while hidden so the chosen option survives between
    ''' visits.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As cExposiçãoC
    ''' <summary>
    ''' True only while DefInstance is running the constructor.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public Shared Property DefInstance() As cExposiçãoC
        Get
            ' A disposed form cannot be shown again, so a new one is built; a hidden but
            ' undisposed one is reused as is.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New cExposiçãoC()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As cExposiçãoC)
            ' Assigning Nothing makes the next Get build a fresh instance.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' With no option checked, Picture1 keeps its current image. ExposicaoOutroSolido selects the
    ''' solid set of the same three pictures.
    ''' </summary>
    Private Sub RefreshOptions()
        If _Geral.Navigation.ExposicaoOutroSolido = False Then
            If Option3.Checked Then Picture1.Image = My.Resources._4s_C
            If Option4.Checked Then Picture1.Image = My.Resources._4c_C
            If Option5.Checked Then Picture1.Image = My.Resources._4cx_C
        Else
            If Option3.Checked Then Picture1.Image = My.Resources._4s_C_solid
            If Option4.Checked Then Picture1.Image = My.Resources._4c_C_solid
            If Option5.Checked Then Picture1.Image = My.Resources._4cx_C_solid
        End If
    End Sub
    ''' <summary>
    ''' Shared by the three options. Switching raises the event twice, once for the unchecked option
    ''' (set back to regular) and once for the checked one (bold, preview refreshed). Checked and
    ''' font are reached by late binding on sender, so this relies on Option Strict Off.
    ''' </summary>
    Private Sub Option345_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option5.CheckedChanged, Option4.CheckedChanged, Option3.CheckedChanged
        If sender.Checked = True Then
            sender.font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            RefreshOptions()
        Else
            sender.font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub
    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _Geral.sair()
    End Sub
    ''' <summary>
    ''' Going back clears protecção and re-enables the options. The form is hidden before Voltar
    ''' shows the target.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click

        protecção = False
        Me.Hide()
        Option3.Enabled = True
        Option4.Enabled = True
        Option5.Enabled = True
        ' Checking Option3 raises Option345_CheckedChanged even while the form is hidden, so the
        ' preview is already right on the next visit.
        Option3.Checked = True
        Voltar()
    End Sub

    ''' <summary>
    ''' Shows the form that opened the exposure forms: the member check, Form10 or the mechanical
    ''' results.
    ''' </summary>
    Friend Shared Sub Voltar()
        ' y is True, so each y = (...) test only asks whether the bracketed condition holds. The
        ' first branch that holds decides. For example, opção1 True with calc_Tracção.Option4
        ' checked shows calc_Tracção even if opção7 is also set.
        Dim y As Boolean = True
        If y = (opção1 And (calc_Tracção.Option3.Checked Or calc_Tracção.Option4.Checked)) Then
            calc_Tracção.Show()
            calc_Tracção.BringToFront()

        ElseIf y = (opção2 And (calc_Compressão.Option3.Checked Or calc_Compressão.RadioButton2.Checked)) Then
            calc_Compressão.Show()
            calc_Compressão.BringToFront()
        ElseIf y = (opção3 And (calc_EsforçoTransverso.Option3.Checked Or calc_EsforçoTransverso.RadioButton3.Checked)) Then
            calc_EsforçoTransverso.Show()
            calc_EsforçoTransverso.BringToFront()
        ElseIf y = (opção7 Or opção8) Then

            Form10.Show()
            Form10.BringToFront()

        ElseIf y = ((opção4 Or opção5) And (calc_Flexão.optLoadFunctionTime.Checked Or calc_Flexão.optFireResistanceFunctionLoads.Checked)) Then
            calc_Flexão.Show()
            calc_Flexão.BringToFront()

        ElseIf y = opção9_3 Then
            calc_FlexãoEsfTransverso.Show()


        ElseIf y = (opção10 And calc_FlexãoTracção.RadioButton1.Checked = False) Then
            calc_FlexãoTracção.Show()
            calc_FlexãoTracção.BringToFront()

        ElseIf y = (opção10b And calc_BIFlexão.RadioButton1.Checked = False) Then
            calc_BIFlexão.Show()
            calc_BIFlexão.BringToFront()
        ElseIf y = (opção4b_3 Or opção4c_3) Then
            ' A continuous beam at a given time has no result before the fire.
            Navigation.MechanicalForm.Show()
            Navigation.MechanicalForm.BringToFront()
        ElseIf y = (opção6 And calc_FlexãoComposta.RadioButton8.Checked) Then
            calc_FlexãoComposta.Show()
            calc_FlexãoComposta.BringToFront()
        ElseIf opção6 = False Then

            ResultadosMec.Show()
            ResultadosMec.BringToFront()

        Else
            ResultadosFlexãoComposta.Show()
            ResultadosFlexãoComposta.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' k1 must agree with the protection choice: 0.7 for the unprotected option, 0.85 for
    ''' either encasement. Any other k1 value passes without a prompt. False when the user keeps k1.
    ''' </summary>
    Friend Shared Function K1Confirmado(ByVal desprotegido As Boolean) As Boolean
        If Navigation.HasK1 Then
            ' The other pairs, k1 = 0.7 with an unprotected profile and 0.85 with a protected one,
            ' fall through to Return True.
            If k1 = 0.7 And desprotegido = False Then
                ' Text exists only for pt and en. With any other preference, mensagem keeps
                ' whatever it last held.
                If My.Settings.UserLanguagePreference = "pt" Then _
                mensagem = "O factor de adaptação está actualmente definido para um perfil sem protecção (k1=0.7). Se o perfil estiver protegido este valor terá que ser k1=0.85!" + vbNewLine + vbNewLine + "Deseja adoptar k1=0.85 e continuar?"
                If My.Settings.UserLanguagePreference = "en" Then _
                mensagem = "The adaption factor currently defined is for a profile without protection (k1=0.7). If the profile is protected this value must be k1=0.85!" + vbNewLine + vbNewLine + "Do you wish to consider k1=0.85 and proceed?"

                If MsgBox(mensagem, vbYesNo + vbCritical, titulo) = vbNo Then
                    mensagem = ""
                    Return False
                Else
                    ' Accepting updates the global k1 and the matching k1k2 option, then
                    ' recomputes through MechanicalForm.calcularintermedio, so later steps use the
                    ' new factor.
                    k1 = 0.85
                    k1k2.ValorK1_085.Checked = True
                    _Geral.Navigation.MechanicalForm.calcularintermedio()
                End If
            ElseIf k1 = 0.85 And desprotegido = True Then
                If My.Settings.UserLanguagePreference = "pt" Then _
                mensagem = "O factor de adaptação está actualmente definido para um perfil com protecção (k1=0.85). Se o perfil não estiver protegido este valor terá que ser k1=0.7!" + vbNewLine + vbNewLine + "Deseja adoptar k1=0.7 e continuar?"
                If My.Settings.UserLanguagePreference = "en" Then _
                mensagem = "The adaption factor currently defined is for a profile with protection (k1=0.85). If the profile is not protected this value must be k1=0.7!" + vbNewLine + vbNewLine + "Do you wish to consider k1=0.7 and proceed?"

                If MsgBox(mensagem, vbYesNo + vbCritical, titulo) = vbNo Then
                    mensagem = ""
                    Return False
                Else
                    k1 = 0.7
                    k1k2.ValorK1_07.Checked = True
                    _Geral.Navigation.MechanicalForm.calcularintermedio()
                End If
            End If

        End If
        ' Reached when HasK1 is False, when k1 already agrees, or when the user accepted the
        ' change.
        Return True
    End Function

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' Option3 means unprotected, so its state is the desprotegido argument. If the user
        ' refuses the k1 change, the form stays open and nothing else changes.
        If Not K1Confirmado(Option3.Checked) Then Exit Sub

        mensagem = ""
        ' With no option checked, K1Confirmado has already run with desprotegido False and may
        ' have set k1 to 0.85 before this warning stops the click.
        If Option3.Checked = False And Option4.Checked = False And Option5.Checked = False Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Escolha um tipo de protecção!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please choose a section protection!"
            MsgBox(mensagem, vbExclamation, titulo)
            Exit Sub
        ElseIf Option3.Checked = True Then
            If My.Settings.UserLanguagePreference = "pt" Then Curvas.Label3.Text = "Perfil sem revestimento"
            If My.Settings.UserLanguagePreference = "en" Then Curvas.Label3.Text = "Unprotected profile"
        Else
            If My.Settings.UserLanguagePreference = "pt" Then
                If Option4.Checked Then Curvas.Label3.Text = "Perfil com revestimento no contorno"
                If Option5.Checked Then Curvas.Label3.Text = "Perfil com revestimento em caixão"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                If Option4.Checked Then Curvas.Label3.Text = "Profile with contour encasement"
                If Option5.Checked Then Curvas.Label3.Text = "Profile with hollow encasement"
            End If
        End If
        ' Option4 and Option5 both count as protected. A False return (no write permission) leaves
        ' this form visible and cExposição unset.
        If Not Proteger(Not Option3.Checked) Then Exit Sub
        ' Recorded only after Proteger has opened the next form.
        cExposição = 1
        Navigation.ExpositionForm = Me
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Unprotected: on to Curvas. Protected: dlgRevestimento OK leads to revTemperatura, but only
    ''' if HasWritePermissions returns True (else False); any other result opens Revestimento.
    ''' Command6 on Curvas (back to the protection) is enabled only for a protected member.
    ''' </summary>
    Friend Shared Function Proteger(ByVal protegido As Boolean) As Boolean
        Curvas.Command6.Enabled = protegido
        ' Set before any dialog, so it stays True even when HasWritePermissions later returns
        ' False.
        protecção = protegido
        If Not protegido Then
            If My.Settings.UserLanguagePreference = "pt" Then Curvas.Label4.Text = "Sem material de protecção"
            If My.Settings.UserLanguagePreference = "en" Then Curvas.Label4.Text = "No protection material"
            Curvas.Show()
            Curvas.BringToFront()
        ElseIf dlgRevestimento.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not HasWritePermissions() Then Return False
            revTemperatura.Show()
            revTemperatura.BringToFront()
        Else
            Revestimento.Show()
            Revestimento.BringToFront()
        End If
        Return True
    End Function

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Me.Hide()
        About.ShowDialog()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        _Geral.sair()
    End Sub

    ''' <summary>
    ''' Runs on every activation, so a change to ExposicaoOutroSolido made elsewhere appears when
    ''' this form comes back.
    ''' </summary>
    Private Sub cExposiçãoC_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        RefreshOptions()
    End Sub

    Private Sub cExposiçãoC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled as cancelarFecho says, so the instance is kept. A close by the user
        ' is routed to _Geral.sair.
        e.Cancel = cancelarFecho(e)
        ' A user close reshows the form and then calls _Geral.sair. Any other close reason reshows
        ' it only when cancelarFecho cancelled the close.
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Show()
            Me.Focus()
            _Geral.sair()
        ElseIf e.Cancel Then
            Me.Show()
            Me.Focus()
        End If
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        _Relatório.relatorio4()
    End Sub

    ''' <summary>
    ''' Only an explicit No keeps the current data. Any other Dialog4 result runs reiniciarTUDO and
    ''' returns to MenuInicial.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim opção As DialogResult
        If My.Settings.UserLanguagePreference = "pt" Then
            mensagem = "Alguns dados serão perdidos. Tem a certeza que pretende reiniciar o cálculo?"
            ' titulo is global, so later message boxes that use it also show this caption.
            titulo = "Aviso"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            mensagem = "Some data will be lost. Are you sure you want to restart calculation?"
            titulo = "Warning"
        End If
        Dialog4.Label1.Text = mensagem
        Dialog4.Text = titulo
        opção = Dialog4.ShowDialog()
        If opção = Windows.Forms.DialogResult.No Then
        Else
            reiniciarTUDO()
            MenuInicial.Show()
            MenuInicial.BringToFront()
            Me.Hide()
        End If
    End Sub
End Class
