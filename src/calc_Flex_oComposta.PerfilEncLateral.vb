' Drives the combined-bending form's cross-section and steel-grade selection and its
' lateral-torsional buckling inputs. Choosing a family in Combo1 reads that family's data file
' into Combo2 and refills Combo3 with grades for open or hollow sections. Choosing a section in
' Combo2 calls calcperf, then either recomputes C1, C2 and Mcr or makes the user type Mcr. The
' define button checks the restraint length and stores both lengths in the shared FlexaoComposta
' globals. It then presets the encLateral form for the current moment diagram, hides this form and
' sets EncLat to False. Mcr is recomputed only while EncLat is True, and the Combo1 index ranges
' used throughout depend on the item order built in the Load handler.
Partial Public Class calc_FlexãoComposta
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the sections of the chosen family; it is hidden after a user-defined profile is
    ''' accepted, because that profile has no catalogue entry.
    ''' </summary>
    Public WithEvents Combo2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Profile families. The handlers rely on this index order: 0–8 are open sections, 9–11 are
    ''' hollow sections, and 12 is the localized other entry, as built in Form9_Load.
    ''' </summary>
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' When checked, choosing an open-section family does not call ShowLTB.
    ''' </summary>
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtBuckY As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Length between lateral restraints. It must be nonzero and no greater than TextBox4 before
    ''' the define button proceeds, and it is divided by 10 inside the Mcr formula.
    ''' </summary>
    Friend WithEvents txtEncLatL As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows C2 to three decimals, written by refreshC1C2Mcr.
    ''' </summary>
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows C1 to three decimals, written by refreshC1C2Mcr.
    ''' </summary>
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Rebuilds the section and grade lists for the chosen family, or opens DefPerfil for a
    ''' user-defined profile. It then sets the steel type to carbon and decides whether the LTB
    ''' controls are shown.
    ''' </summary>
    Private Sub Combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        Combo2.Items.Clear()
        Dim i As Short
        ' Localized text of the last Combo1 item. It must match the text Form9_Load added, since
        ' comparing Combo1.Text against it is how the user-defined branch is chosen.
        Dim outro As String = ""
        Dim dr As DialogResult

        If My.Settings.UserLanguagePreference = "pt" Then
            outro = "Outro"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            outro = "Other"
        End If

        If Combo1.Text <> outro Then
            ' Each family reads its own file under the data folder through file number 1, which is
            ' closed again once all records are read.
            Select Case Combo1.Text
                Case "HD"
                    FileOpen(1, dir_Renamed & "\data\hd.dat", OpenMode.Input)
                Case "HE"
                    FileOpen(1, dir_Renamed & "\data\he.dat", OpenMode.Input)
                Case "HL"
                    FileOpen(1, dir_Renamed & "\data\hl.dat", OpenMode.Input)
                Case "HP"
                    FileOpen(1, dir_Renamed & "\data\hp.dat", OpenMode.Input)
                Case "IPN"
                    FileOpen(1, dir_Renamed & "\data\ipn.dat", OpenMode.Input)
                Case "IPE"
                    FileOpen(1, dir_Renamed & "\data\ipe.dat", OpenMode.Input)
                Case "UB"
                    FileOpen(1, dir_Renamed & "\data\ub.dat", OpenMode.Input)
                Case "UC"
                    FileOpen(1, dir_Renamed & "\data\uc.dat", OpenMode.Input)
                Case "W"
                    FileOpen(1, dir_Renamed & "\data\w.dat", OpenMode.Input)
                Case "CHS"
                    FileOpen(1, dir_Renamed & "\data\chs.dat", OpenMode.Input)
                Case "SHS"
                    FileOpen(1, dir_Renamed & "\data\shs.dat", OpenMode.Input)
                Case "RHS"
                    FileOpen(1, dir_Renamed & "\data\rhs.dat", OpenMode.Input)
            End Select
            ' The first three records of every data file are read and discarded; only the records
            ' after them become Combo2 items.
            For i = 1 To 3
                Input(1, secção)
            Next i
            Combo2.Visible = True
            Label1.Visible = True
            ' Reads records until end of file. A file holding only the three leading records
            ' leaves Combo2 empty, and selecting index 0 of an empty list below would throw.
            While Not EOF(1)
                Input(1, secção)
                Combo2.Items.Add(secção)
            End While
            FileClose(1)
            frmSecçãoAço.LarguraDosNomes(Combo2)
            ' Selecting the first section fires Combo2_SelectedIndexChanged, which loads that
            ' section's properties through calcperf.
            Combo2.SelectedIndex = 0
            ' Indices 0–8 (HD to W) get the open-section grade list; CHS, SHS and RHS get the
            ' hollow-section grades. Both lists end with the localized other entry.
            Select Case Combo1.SelectedIndex
                Case 0 To 8
                    Combo3.Items.Clear()
                    Combo3.Items.Add("S235")
                    Combo3.Items.Add("S275")
                    Combo3.Items.Add("S355")
                    Combo3.Items.Add("S450")
                    Combo3.Items.Add("S275 N/NL")
                    Combo3.Items.Add("S355 N/NL")
                    Combo3.Items.Add("S420 N/NL")
                    Combo3.Items.Add("S460 N/NL")
                    Combo3.Items.Add("S275 M/ML")
                    Combo3.Items.Add("S355 M/ML")
                    Combo3.Items.Add("S420 M/ML")
                    Combo3.Items.Add("S460 M/ML")
                    Combo3.Items.Add("S235 W")
                    Combo3.Items.Add("S355 W")
                    Combo3.Items.Add("S460 Q/QL/QL1")
                    Combo3.Items.Add(outro & "...")
                Case Else
                    Combo3.Items.Clear()
                    Combo3.Items.Add("S235 H (EN 10210-1)")
                    Combo3.Items.Add("S275 H (EN 10210-1)")
                    Combo3.Items.Add("S355 H (EN 10210-1)")
                    Combo3.Items.Add("S275 NH/NLH (EN 10210-1)")
                    Combo3.Items.Add("S355 NH/NLH (EN 10210-1)")
                    Combo3.Items.Add("S420 NH/NLH (EN 10210-1)")
                    Combo3.Items.Add("S460 NH/NLH (EN 10210-1)")
                    Combo3.Items.Add("S235 H (EN 10219-1)")
                    Combo3.Items.Add("S275 H (EN 10219-1)")
                    Combo3.Items.Add("S355 H (EN 10219-1)")
                    Combo3.Items.Add("S275 NH/NLH (EN 10219-1)")
                    Combo3.Items.Add("S355 NH/NLH (EN 10219-1)")
                    Combo3.Items.Add("S460 NH/NLH (EN 10219-1)")
                    Combo3.Items.Add("S275 MH/MLH (EN 10219-1)")
                    Combo3.Items.Add("S355 MH/MLH (EN 10219-1)")
                    Combo3.Items.Add("S420 MH/MLH (EN 10219-1)")
                    Combo3.Items.Add("S460 MH/MLH (EN 10219-1)")
                    Combo3.Items.Add(outro & "...")
            End Select
            Combo3.SelectedIndex = 0

        Else
            ' Marks the user-defined profile case for the DefPerfil dialog; it is reset to 0 if
            ' the dialog is cancelled.
            outro_perfil = 6
            dr = DefPerfil.ShowDialog
            If dr = Windows.Forms.DialogResult.OK Then
                ' RadioButton1 in DefPerfil selects the open-section grade list; any other choice
                ' gets the hollow-section list, mirroring the index split used for catalogued
                ' families.
                Select Case True
                    Case DefPerfil.RadioButton1.Checked
                        Combo3.Items.Clear()
                        Combo3.Items.Add("S235")
                        Combo3.Items.Add("S275")
                        Combo3.Items.Add("S355")
                        Combo3.Items.Add("S450")
                        Combo3.Items.Add("S275 N/NL")
                        Combo3.Items.Add("S355 N/NL")
                        Combo3.Items.Add("S420 N/NL")
                        Combo3.Items.Add("S460 N/NL")
                        Combo3.Items.Add("S275 M/ML")
                        Combo3.Items.Add("S355 M/ML")
                        Combo3.Items.Add("S420 M/ML")
                        Combo3.Items.Add("S460 M/ML")
                        Combo3.Items.Add("S235 W")
                        Combo3.Items.Add("S355 W")
                        Combo3.Items.Add("S460 Q/QL/QL1")
                        Combo3.Items.Add(outro & "...")
                    Case Else
                        Combo3.Items.Clear()
                        Combo3.Items.Add("S235 H (EN 10210-1)")
                        Combo3.Items.Add("S275 H (EN 10210-1)")
                        Combo3.Items.Add("S355 H (EN 10210-1)")
                        Combo3.Items.Add("S275 NH/NLH (EN 10210-1)")
                        Combo3.Items.Add("S355 NH/NLH (EN 10210-1)")
                        Combo3.Items.Add("S420 NH/NLH (EN 10210-1)")
                        Combo3.Items.Add("S460 NH/NLH (EN 10210-1)")
                        Combo3.Items.Add("S235 H (EN 10219-1)")
                        Combo3.Items.Add("S275 H (EN 10219-1)")
                        Combo3.Items.Add("S355 H (EN 10219-1)")
                        Combo3.Items.Add("S275 NH/NLH (EN 10219-1)")
                        Combo3.Items.Add("S355 NH/NLH (EN 10219-1)")
                        Combo3.Items.Add("S460 NH/NLH (EN 10219-1)")
                        Combo3.Items.Add("S275 MH/MLH (EN 10219-1)")
                        Combo3.Items.Add("S355 MH/MLH (EN 10219-1)")
                        Combo3.Items.Add("S420 MH/MLH (EN 10219-1)")
                        Combo3.Items.Add("S460 MH/MLH (EN 10219-1)")
                        Combo3.Items.Add(outro & "...")
                End Select
                Combo3.SelectedIndex = 0
                Combo2.Visible = False
                Label1.Visible = False
            Else
                outro_perfil = 0
                ' Returning to the first family re-enters this handler, which reloads the HD
                ' sections. This call then continues below with SelectedIndex at 0.
                Combo1.SelectedIndex = 0
                Combo2.Visible = True
                Label1.Visible = True
            End If
        End If
        AddSSGrades()
        AddMenus()

        ActualTipoAco = enumTiposAco.Carbono

        ' Hollow families (9–11) always disable the LTB controls. The user-defined profile shows
        ' them only for an open profile with momdef_y set. Open families show them when momdef_y
        ' is set and Option1 is unchecked, and otherwise leave them unchanged.
        Select Case Combo1.SelectedIndex
            Case 9 To 11
                DisableLTB()
            Case 12
                If DefPerfil.RadioButton1.Checked And momdef_y Then
                    ShowLTB()
                Else
                    DisableLTB()
                End If
            Case Else
                If momdef_y And Option1.Checked = False Then
                    ShowLTB()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Recomputes C1, C2 and the critical moment Mcr from the choices held on the encLateral form,
    ''' and writes them to TextBox9, TextBox8 and txtMcr. It does nothing while EncLat is False.
    ''' </summary>
    Private Sub refreshC1C2Mcr()
        If EncLat = False Then Exit Sub

        Dim lat As encLateral
        ' The grade index is stored and calcfy runs first, so the material values used below match
        ' the current Combo3 choice.
        tipo_aço = Combo3.SelectedIndex
        calcfy(1, True)

        lat = encLateral
        ' ComboBox1 index 0 passes the number typed in TextBox1 to calcEncLat1, and index 1 passes
        ' the ComboExperiencia case to calcEncLat2. Either call runs before C1 and C2 are read
        ' below.
        If lat.ComboBox1.SelectedIndex = 0 Then
            calcEncLat1(Val(lat.TextBox1.Text))
        ElseIf lat.ComboBox1.SelectedIndex = 1 Then
            calcEncLat2(lat.ComboExperiencia.SelectedIndex)
        End If
        ' zg is half of h scaled by 0.1: positive for RadioButton1, zero for RadioButton2 and
        ' negative otherwise. For h = 300 this gives 15, 0 or −15.
        If lat.RadioButton1.Checked Then
            zg = h * 0.1 / 2
        ElseIf lat.RadioButton2.Checked Then
            zg = 0#
        Else
            zg = -h * 0.1 / 2
        End If
        lat = Nothing

        TextBox9.Text = FormatarNum(C1, 3)
        TextBox8.Text = FormatarNum(C2, 3)

        ' Mcr = C1·π²·E·Iz/(k·L/10)² × (√((k/kw)²·Iw/Iz + (k·L/10)²·(E/2.6)·It/(π²·E·Iz) +
        ' (C2·zg)²) − C2·zg), with L taken from txtEncLatL and 9.8696… being π². With zg = 0 the
        ' bracket reduces to the square root; a positive C2·zg lowers the result and a negative
        ' one raises it.
        txtMcr.Text = FormatarNum(C1 * 9.869604401089358 * _E_ * Inz / (k * Val(txtEncLatL.Text) / 10) ^ 2 * (((k / kw) ^ 2 * Iw / Inz + (((k * Val(txtEncLatL.Text)) / 10) ^ 2 * _E_ / 2.6 * It / (9.869604401089358 * _E_ * Inz)) + (C2 * zg) ^ 2) ^ 0.5 - C2 * zg), 3)
    End Sub

    ''' <summary>
    ''' Loads the chosen section's properties and keeps at most 21 trimmed characters as its name.
    ''' While EncLat is True, it decides whether Mcr can be recomputed or must be entered by the
    ''' user.
    ''' </summary>
    Private Sub Combo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo2.SelectedIndexChanged
        secção = Combo2.Text
        ' The other entries have no catalogue data, so calcperf is skipped for them; truncation
        ' comes afterwards, so calcperf receives the full item text.
        If secção <> "Outra" And secção <> "Other" Then calcperf(secção)
        secção = Microsoft.VisualBasic.Left(secção, 21).Trim

        If EncLat = True Then
            ' With txtBuckZ above 1 and RadioButton1 checked, Mcr is computed only when TextBox4
            ' and TextBox5 differ as text. Example: buckZ 1.2 with both boxes reading "6" forces
            ' manual entry.
            If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked = True Then
                If TextBox4.Text = TextBox5.Text Then
                    ' Same lock-down as UserDefineMcr but without the message box. The Mcr field
                    ' is cleared and made editable in Panel2, the change radios are forced to yes
                    ' and disabled, and the define button is disabled.
                    EncLat = True
                    UserMustDefineMcr = True
                    ShowLTB()
                    lblChange.Enabled = False
                    radioChangeYes.Checked = True
                    radioChangeNo.Enabled = False
                    radioChangeYes.Enabled = False
                    butDefine.Enabled = False
                    txtMcr.Text = ""
                    Panel1.Visible = False
                    Panel2.Visible = True
                    Panel2.Top = 15
                    txtMcr.Enabled = True
                    txtMcr.Focus()
                    RefreshSize()
                Else
                    refreshC1C2Mcr()
                End If
            ElseIf Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked = True Then
                Select Case DiagramaMomentosY
                    Case DiagramaMomentosY_tipo.Pontual, DiagramaMomentosY_tipo.Distribuida, DiagramaMomentosY_tipo.MomExt
                        refreshC1C2Mcr()
                    Case Else
                        EncLat = True
                        UserMustDefineMcr = True
                        ShowLTB()
                        lblChange.Enabled = False
                        radioChangeYes.Checked = True
                        radioChangeNo.Enabled = False
                        radioChangeYes.Enabled = False
                        butDefine.Enabled = False
                        txtMcr.Text = ""
                        Panel1.Visible = False
                        Panel2.Visible = True
                        Panel2.Top = 15
                        txtMcr.Enabled = True
                        txtMcr.Focus()
                        RefreshSize()
                End Select
            Else
                refreshC1C2Mcr()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores momdef_y and momdef_z from their backups once after backup_momdef_next is set.
    ''' Clearing the flag first stops later activations from overwriting newer values.
    ''' </summary>
    Private Sub calc_FlexãoComposta_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If backup_momdef_next = True Then
            backup_momdef_next = False
            momdef_y = backup_momdef_y
            momdef_z = backup_momdef_z
        End If
    End Sub

    ''' <summary>
    ''' Builds Combo1 in the order that the index ranges elsewhere depend on, fills the open-section
    ''' grade list, appends the localized other entries, then runs AddSSGrades, AddMenus and
    ''' ValidateTextBoxs.
    ''' </summary>
    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Combo1.Items.Add("HD")
        Combo1.Items.Add("HE")
        Combo1.Items.Add("HL")
        Combo1.Items.Add("HP")
        Combo1.Items.Add("IPN")
        Combo1.Items.Add("IPE")
        Combo1.Items.Add("UB")
        Combo1.Items.Add("UC")
        Combo1.Items.Add("W")
        Combo1.Items.Add("CHS")
        Combo1.Items.Add("SHS")
        Combo1.Items.Add("RHS")
        ' Selecting index 0 fires Combo1_SelectedIndexChanged right away, before the other entry
        ' exists. The Combo3 list that handler builds is then replaced by the one below.
        Combo1.SelectedIndex = 0

        Combo3.Items.Clear()
        Combo3.Items.Add("S235")
        Combo3.Items.Add("S275")
        Combo3.Items.Add("S355")
        Combo3.Items.Add("S450")
        Combo3.Items.Add("S275 N/NL")
        Combo3.Items.Add("S355 N/NL")
        Combo3.Items.Add("S420 N/NL")
        Combo3.Items.Add("S460 N/NL")
        Combo3.Items.Add("S275 M/ML")
        Combo3.Items.Add("S355 M/ML")
        Combo3.Items.Add("S420 M/ML")
        Combo3.Items.Add("S460 M/ML")
        Combo3.Items.Add("S235 W")
        Combo3.Items.Add("S355 W")
        Combo3.Items.Add("S460 Q/QL/QL1")
        Combo3.SelectedIndex = 0

        Dim outro As String = ""
        If My.Settings.UserLanguagePreference = "pt" Then
            outro = "Outro"
            ' Added after the twelve families so it lands at index 12, the index Combo1's handler
            ' treats as the user-defined profile.
            Combo1.Items.Add("Outro")
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            Combo1.Items.Add("Other")
            outro = "Other"
        End If
        ' If the language setting is neither pt nor en, outro stays empty: Combo3 ends with a bare
        ' "..." entry and Combo1 gets no thirteenth item.
        Combo3.Items.Add(outro & "...")

        AddSSGrades()
        AddMenus()

        ActualTipoAco = enumTiposAco.Carbono

        ValidateTextBoxs(Me)
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        sair()
    End Sub

    ''' <summary>
    ''' Checks the restraint length, records both lengths in the FlexaoComposta globals, presets the
    ''' encLateral form to match DiagramaMomentosY, then hands control to that form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDefine.Click
        ' Val returns 0 for blank or non-numeric text, so blank, zero and non-numeric entries are
        ' all rejected here and the box is cleared.
        If Val(txtEncLatL.Text) = 0 Then
            txtEncLatL.Text = ""
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Por favor preencha o comprimento entre pontos de contraventamento antes de proceder à definição do tipo de carregamento."
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter buckling length between lateral restraints before defining the load."
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        ' Compared numerically against TextBox4, which the message calls Ly.
        If Val(txtEncLatL.Text) > Val(TextBox4.Text) Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "O comprimento entre pontos de contraventamento deverá ser igual ou inferior a Ly."
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "The buckling length between lateral restraints should be less or equal than Ly."
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If

        ' The 0.5 lower bound on lz,fi/L is enforced only when txtBuckZ has text.
        If Val(txtBuckZ.Text) < 0.5 And txtBuckZ.Text <> "" Then
            mensagem = ElefirTranslation.T("The effective length factor lz,fi/L cannot be less than 0.5.")
            MsgBox(mensagem, MsgBoxStyle.Exclamation)
            txtBuckZ.Focus()
            Exit Sub
        End If

        FlexaoComposta = True
        FlexaoCompostaL = Val(TextBox4.Text)
        FlexaoCompostaL_ = Val(txtEncLatL.Text)

        ' A text comparison: "6" and "6.0" count as different here, so that input takes the
        ' partial-length branch.
        If txtEncLatL.Text = TextBox4.Text Then
            FlexaoCompostaLcritL = True
            Dim lat As encLateral
            lat = encLateral
            ' For the full restraint length, each diagram type locks the encLateral choices that
            ' the diagram already fixes. Point loads use ComboExperiencia case 2 and distributed
            ' loads use case 0. The end-moment types copy DiagramaMomentosFi, plus
            ' DiagramaMomentosValor where present, into read-only fields.
            Select Case DiagramaMomentosY
                Case DiagramaMomentosY_tipo.Pontual
                    lat.ComboBox1.Enabled = False
                    lat.ComboExperiencia.Enabled = False
                    lat.ComboExperiencia.SelectedIndex = 2
                    lat.ComboBox1.SelectedIndex = 1
                    lat.RefreshCombo1()
                Case DiagramaMomentosY_tipo.Distribuida
                    lat.ComboBox1.Enabled = False
                    lat.ComboExperiencia.Enabled = False
                    lat.RefreshCombo1()
                    lat.ComboExperiencia.SelectedIndex = 0
                Case DiagramaMomentosY_tipo.MomExt
                    lat.TextBox1.Text = DiagramaMomentosFi
                    lat.TextBox1.Enabled = False
                    lat.ComboBox1.SelectedIndex = 0
                    lat.RefreshCombo1()
                Case DiagramaMomentosY_tipo.Pontual_CLat_Ext, DiagramaMomentosY_tipo.Distribuida_CLat_Ext
                    lat.TextBox1.Text = DiagramaMomentosFi
                    lat.TextBox1.Enabled = False
                    lat.TextBox4.Enabled = False
                    lat.ComboBox1.Enabled = False
                    lat.ComboExperiencia.Enabled = False
                    lat.TextBox4.Text = DiagramaMomentosValor
                    lat.ComboBox1.SelectedIndex = 1
                    lat.RefreshCombo1()
            End Select
            lat = Nothing
        Else
            FlexaoCompostaLcritL = False

            Dim lat As encLateral
            lat = encLateral
            Select Case DiagramaMomentosY
                Case DiagramaMomentosY_tipo.Pontual
                    ' A segment longer than half of TextBox4 is locked to ComboBox1 index 1 with
                    ' ComboExperiencia case 3. A shorter one leaves ComboBox1 editable at index 0,
                    ' with TextBox1 empty for the user. Example: with length 6, a segment of 4
                    ' exceeds 3 and is locked, while a segment of 3 is not.
                    If Val(txtEncLatL.Text) > Val(TextBox4.Text) / 2 Then
                        lat.ComboBox1.Enabled = False
                        lat.ComboExperiencia.Enabled = False
                        lat.ComboExperiencia.SelectedIndex = 3
                        lat.ComboBox1.SelectedIndex = 1
                        lat.RefreshCombo1()
                    ElseIf Val(txtEncLatL.Text) > Val(TextBox4.Text) / 2 Then
                        lat.ComboBox1.Enabled = True
                        lat.ComboExperiencia.Enabled = False
                        lat.ComboExperiencia.SelectedIndex = 3
                        lat.ComboBox1.SelectedIndex = 0
                        lat.RefreshCombo1()
                        lat.TextBox1.Text = ""
                        lat.TextBox1.Enabled = True
                    Else
                        lat.ComboBox1.Enabled = True
                        lat.ComboExperiencia.Enabled = False
                        lat.ComboExperiencia.SelectedIndex = 3
                        lat.ComboBox1.SelectedIndex = 0
                        lat.RefreshCombo1()
                        lat.TextBox1.Text = ""
                        lat.TextBox1.Enabled = True
                    End If
                    ' Runs after the ComboBox1 and ComboExperiencia choices are set, so it works
                    ' on the final selection.
                    lat.RefreshCargaPontual()
                Case DiagramaMomentosY_tipo.Distribuida
                    lat.ComboBox1.Enabled = False
                    lat.ComboExperiencia.Enabled = False
                    lat.ComboBox1.SelectedIndex = 1
                    lat.RefreshCombo1()
                    lat.ComboExperiencia.SelectedIndex = 1
                    lat.TextBox1.Text = ""
                    lat.TextBox1.Enabled = True
                    lat.TextBox4.Text = ""
                    lat.TextBox4.Enabled = True
                Case DiagramaMomentosY_tipo.MomExt
                    lat.TextBox1.Text = ""
                    lat.TextBox1.Enabled = True
                    lat.ComboBox1.SelectedIndex = 0
                    lat.RefreshCombo1()
                Case DiagramaMomentosY_tipo.Distribuida_CLat_Ext
                    lat.TextBox1.Text = ""
                    lat.TextBox4.Text = ""
                    lat.TextBox1.Enabled = True
                    lat.TextBox4.Enabled = True
                    lat.ComboBox1.Enabled = False
                    lat.ComboBox1.SelectedIndex = 1
                    lat.RefreshCombo1()
                Case DiagramaMomentosY_tipo.Pontual_CLat_Ext
                    ' Same half-length split as the point-load case. Longer segments reuse the
                    ' stored Fi and moment value as read-only fields; shorter ones start blank and
                    ' editable with ComboBox1 at index 0.
                    If Val(txtEncLatL.Text) > Val(TextBox4.Text) / 2 Then
                        lat.TextBox1.Text = DiagramaMomentosFi
                        lat.TextBox1.Enabled = False
                        lat.TextBox4.Enabled = False
                        lat.ComboBox1.Enabled = False
                        lat.ComboBox1.SelectedIndex = 1
                        lat.ComboExperiencia.Enabled = False
                        lat.TextBox4.Text = DiagramaMomentosValor
                        lat.RefreshCombo1()
                    Else
                        lat.TextBox1.Text = ""
                        lat.TextBox4.Text = ""
                        lat.TextBox1.Enabled = True
                        lat.TextBox4.Enabled = True
                        lat.ComboBox1.Enabled = True
                        lat.ComboBox1.SelectedIndex = 0
                        lat.RefreshCombo1()
                    End If
                    lat.RefreshCargaPontual()
            End Select
            lat = Nothing
        End If

        Me.Hide()
        ' EncLat stays False while encLateral is open, so refreshC1C2Mcr and the LTB block of
        ' Combo2's handler do nothing until EncLat is set True again.
        EncLat = False
        encLateral.Show()
        encLateral.BringToFront()
    End Sub

    ''' <summary>
    ''' Shows the message, then switches the form to a user-entered Mcr. It sets EncLat and
    ''' UserMustDefineMcr, forces the change option to yes and locks it, disables the define button,
    ''' and shows an empty, focused txtMcr in Panel2 near the top.
    ''' </summary>
    Private Sub UserDefineMcr(ByVal msg As String)
        MsgBox(msg, MsgBoxStyle.Exclamation)
        EncLat = True
        UserMustDefineMcr = True
        ShowLTB()
        lblChange.Enabled = False
        radioChangeYes.Checked = True
        radioChangeNo.Enabled = False
        radioChangeYes.Enabled = False
        butDefine.Enabled = False
        txtMcr.Text = ""
        Panel1.Visible = False
        Panel2.Visible = True
        Panel2.Top = 15
        txtMcr.Enabled = True
        txtMcr.Focus()
        RefreshSize()
    End Sub

End Class
