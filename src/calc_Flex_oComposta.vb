' Lets the user pick a steel grade for this form, either from Combo3 directly or, when SSActive is
' set, from the mnuSteel context menu that opens over the combo. Each pick sets ActualTipoAco and
' then re-checks lateral torsional buckling. If the buckling inputs call for it, the form makes
' the user type Mcr into txtMcr. Otherwise it calls refreshC1C2Mcr. The same EncLat check is
' repeated in every grade handler. Separately, ValidateTextBoxs subscribes every nested TextBox to
' TextChangedEvent, and CheckValues walks the same control tree to refuse invalid input before
' use.
Partial Public Class calc_FlexãoComposta
    Inherits System.Windows.Forms.Form

    Public WithEvents Combo3 As System.Windows.Forms.ComboBox
    Friend WithEvents butDefine As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtBuckZ As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMcr As System.Windows.Forms.TextBox
    Friend WithEvents lblChange As System.Windows.Forms.Label
    Friend WithEvents radioChangeNo As System.Windows.Forms.RadioButton
    Friend WithEvents radioChangeYes As System.Windows.Forms.RadioButton
    Friend WithEvents mnuSteel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCarbonSteel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCold As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHot1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHot2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBarsRodsSections As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#Region " Controls "

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label

#End Region

    ''' <summary>
    ''' When True, Combo3_SelectedIndexChanged returns at once. Combo3_MouseDown sets it around its
    ''' own SelectedIndex assignment, so restoring the current selection does not re-run the grade
    ''' and buckling logic.
    ''' </summary>
    Private SilentComboBox As Boolean

    ''' <summary>
    ''' Set to True in every branch that hides Panel1 and forces manual entry of Mcr in txtMcr. It
    ''' is never set back to False within this code.
    ''' </summary>
    Private UserMustDefineMcr As Boolean


#Region "     Verify Data  "

    '*******************************************************************************************************************************************
    '       Verificar os dados do Utilizador em cada separador 
    '*******************************************************************************************************************************************
    Private Function CheckValues() As Boolean

        ' The shared mensagem is cleared first, so a message left by an earlier call is never
        ' shown.
        mensagem = ""


        ' HasInvalidValue walks the whole form. On the first failure a localized message is shown
        ' and False is returned. The focus was already moved to an offending TextBox during that
        ' walk.
        If HasInvalidValue(Me) Then
            ' Only "pt" and "en" are handled. For any other UserLanguagePreference, mensagem stays
            ' empty and MsgBox shows a blank exclamation box.
            If My.Settings.UserLanguagePreference = "pt" Then
                mensagem = "Introduza um valor positivo!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                mensagem = "Please enter a valid number!"
            End If

            MsgBox(mensagem, MsgBoxStyle.Exclamation)
            ' Reset after display so later code that checks mensagem does not see this text.
            mensagem = ""
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Recurses through GroupBox and Panel containers, checking each TextBox with TextValueValid.
    ''' The loop does not stop at the first failure. Every invalid box is visited and focused in
    ''' turn, so the last invalid box in control order keeps the focus.
    ''' </summary>
    Private Function HasInvalidValue(ByVal All As Object) As Boolean
        Dim Result As Boolean = False

        ' All is late bound (Object), so any Control, including the Form itself, can be passed in.
        For Each Ctrl As Control In All.controls
            If TypeOf Ctrl Is TextBox Then
                If TextValueValid(Ctrl) = False Then
                    Result = True
                    ' Select and Focus run on every invalid box. The caller relies on this so the
                    ' user lands on a field to correct.
                    Ctrl.Select()
                    Ctrl.Focus()
                End If
            End If
            If TypeOf Ctrl Is GroupBox Or TypeOf Ctrl Is Panel Then
                ' A nested failure sets Result but does not end the walk, so sibling controls are
                ' still checked and focused.
                If HasInvalidValue(Ctrl) Then
                    Result = True
                End If
            End If
        Next

        Return Result
    End Function
    ''' <summary>
    ''' Attaches TextChangedEvent to each TextBox, descending into GroupBox and Panel children. Each
    ''' call adds another subscription, so calling it twice on the same controls makes
    ''' TextChangedEvent run twice per edit.
    ''' </summary>
    Private Sub ValidateTextBoxs(ByVal All As Object)

        For Each Ctrl As Control In All.Controls
            If TypeOf Ctrl Is TextBox Then
                AddHandler Ctrl.TextChanged, AddressOf TextChangedEvent
            End If
            If TypeOf Ctrl Is GroupBox Or TypeOf Ctrl Is Panel Then
                ' A container is entered if it is visible or enabled. Only one that is both hidden
                ' and disabled is skipped, along with all its TextBoxes.
                If Ctrl.Visible = True Or Ctrl.Enabled Then
                    ValidateTextBoxs(Ctrl)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs on every keystroke in a subscribed TextBox. It first normalizes the decimal separator,
    ''' then hands the box and a localized message to TextValueOk.
    ''' </summary>
    Private Sub TextChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)

        mensagem = ""

        ' Commas become dots because Val, used on these fields elsewhere in this class, reads only
        ' "." as a decimal point. For example, Val("2,5") gives 2 but Val("2.5") gives 2.5.
        If sender.text.contains(",") Then
            ' Assigning Text raises TextChanged again. The second pass finds no comma, so the
            ' recursion stops after one extra call.
            sender.text = sender.text.replace(",", ".")
            ' Replacing Text resets the caret, so it is moved to the end to let typing continue
            ' where it was.
            sender.selectionstart = Len(sender.text)
        End If


        If My.Settings.UserLanguagePreference = "pt" Then
            mensagem = "Introduza um valor positivo!"
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            mensagem = "Please enter a valid number!"
        End If

        ' The message is built before the check, so TextValueOk has text to show if the value
        ' fails. An unsupported language passes an empty string.
        TextValueOk(sender, mensagem)

    End Sub


#End Region


#Region " Menus "

#Region " Carbon Steel "
    ''' <summary>
    ''' Click handler for grades under mnuCarbonSteel, added in AddMenus. The clicked item's text is
    ''' copied into Combo3 without changing SelectedIndex, so SelectedIndexChanged does not fire.
    ''' </summary>
    Private Sub CarbonSteel(ByVal sender As Object, ByVal e As System.EventArgs)
        Combo3.Text = sender.text

        ' The steel family comes from the submenu that was clicked, not from the text, because the
        ' same grade names appear under several menus.
        ActualTipoAco = enumTiposAco.Carbono


        ' Buckling is re-checked only when EncLat is on. If Val(txtBuckZ) > 1 with RadioButton1
        ' checked and equal TextBox4 and TextBox5 texts (for example "2", "3" and "3"), Mcr must
        ' be typed by hand. A value of 0.5 up to but not including 1 forces this too, unless
        ' DiagramaMomentosY is Pontual, Distribuida or MomExt. Any other value, including exactly
        ' 1 or a non-numeric text that Val turns into 0, goes to refreshC1C2Mcr.
        If EncLat Then
            If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked Then
                ' The comparison is on raw text, so "3" and "3.0" count as different and lead to
                ' refreshC1C2Mcr.
                If TextBox4.Text = TextBox5.Text Then
                    EncLat = True
                    UserMustDefineMcr = True
                    ShowLTB()

                    ' The change option is forced to Yes and then locked, so the user cannot turn
                    ' off manual Mcr entry while this case holds.
                    lblChange.Enabled = False
                    radioChangeYes.Checked = True
                    radioChangeNo.Enabled = False
                    radioChangeYes.Enabled = False

                    butDefine.Enabled = False
                    ' txtMcr is cleared so no earlier Mcr survives a grade change. Panel1 is
                    ' hidden and Panel2 shown at a fixed top offset, and RefreshSize is then
                    ' called after the panel swap.
                    txtMcr.Text = ""
                    Panel1.Visible = False
                    Panel2.Visible = True
                    Panel2.Top = 15
                    txtMcr.Enabled = True
                    txtMcr.Focus()
                    RefreshSize()

                Else
                    ' The texts differ, so C1, C2 and Mcr are refreshed by refreshC1C2Mcr instead
                    ' of asking the user.
                    refreshC1C2Mcr()
                End If
            ElseIf Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked Then
                ' In the range 0.5 to just under 1, only the three listed diagram types keep
                ' automatic Mcr. Any other DiagramaMomentosY value forces manual entry.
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
                ' Reached for txtBuckZ values below 0.5, exactly 1, or above 1 with RadioButton1
                ' unchecked. For example, "1" gives Val 1, which matches neither test.
                refreshC1C2Mcr()
            End If
        End If

    End Sub

#End Region

#Region " Cold Steel "
    ''' <summary>
    ''' Same flow as CarbonSteel, for items under mnuCold, but it sets InoxidavelCold.
    ''' </summary>
    Private Sub ColdSteel(ByVal sender As Object, ByVal e As System.EventArgs)
        Combo3.Text = sender.text

        ActualTipoAco = enumTiposAco.InoxidavelCold

        ' Same buckling re-check as in CarbonSteel. Any change to those rules has to be copied
        ' into every handler in this region.
        If EncLat Then
            If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked Then
                If TextBox4.Text = TextBox5.Text Then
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
            ElseIf Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked Then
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
#End Region
#Region " Hot 1 Steel "
    ''' <summary>
    ''' Same flow as CarbonSteel, for items under mnuHot1, but it sets InoxidavelHot1.
    ''' </summary>
    Private Sub Hot1Steel(ByVal sender As Object, ByVal e As System.EventArgs)
        Combo3.Text = sender.text

        ActualTipoAco = enumTiposAco.InoxidavelHot1

        If EncLat Then
            If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked Then
                If TextBox4.Text = TextBox5.Text Then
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
            ElseIf Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked Then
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
#End Region
#Region " Hot 2 Steel "
    ''' <summary>
    ''' Same flow as CarbonSteel, for items under mnuHot2, but it sets InoxidavelHot2.
    ''' </summary>
    Private Sub Hot2Steel(ByVal sender As Object, ByVal e As System.EventArgs)
        Combo3.Text = sender.text

        ActualTipoAco = enumTiposAco.InoxidavelHot2

        If EncLat Then
            If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked Then
                If TextBox4.Text = TextBox5.Text Then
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
            ElseIf Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked Then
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
#End Region
#Region " Bars Rods Sections Steel "
    ''' <summary>
    ''' Same flow as CarbonSteel, for items under mnuBarsRodsSections, but it sets BarsRodsSections.
    ''' </summary>
    Private Sub BarsRodsSectionsSteel(ByVal sender As Object, ByVal e As System.EventArgs)
        Combo3.Text = sender.text


        ActualTipoAco = enumTiposAco.BarsRodsSections

        If EncLat Then
            If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked Then
                If TextBox4.Text = TextBox5.Text Then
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
            ElseIf Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked Then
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
#End Region

    ''' <summary>
    ''' When SSActive is set, the native list is shrunk to one pixel high, so the mnuSteel menu
    ''' shown by Combo3_MouseDown takes its place.
    ''' </summary>
    Private Sub Combo3_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo3.DropDown
        If Not SSActive Then
            Exit Sub
        End If
        Combo3.DropDownHeight = 1
    End Sub


    ''' <summary>
    ''' With SSActive set, a click closes any native drop-down and restores the current index while
    ''' SilentComboBox is on. It then opens mnuSteel just below the combo. Any exception in that
    ''' step is ignored, and the buckling re-check still runs.
    ''' </summary>
    Private Sub Combo3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Combo3.MouseDown

        If Not SSActive Then Exit Sub

        Try
            Dim ActualIndex As Integer = Combo3.SelectedIndex
            Combo3.DroppedDown = False
            ' SelectedIndexChanged could fire when the index is reassigned, so the flag makes that
            ' handler return early.
            SilentComboBox = True
            Combo3.SelectedIndex = ActualIndex
            SilentComboBox = False
            ' The menu is placed at Combo3.Height, so it opens directly under the combo's bottom
            ' edge.
            mnuSteel.Show(Combo3, New Point(0, Combo3.Height))
        Catch ex As Exception
        End Try

        ' Same buckling re-check as the grade handlers. It runs on every click while SSActive is
        ' set, even before a grade is picked from the menu.
        If EncLat Then
            If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked Then
                If TextBox4.Text = TextBox5.Text Then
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
            ElseIf Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked Then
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
    ''' Appends the stainless grade names to Combo3 only when SSActive is set. AddMenus uses the
    ''' first entry starting with "G" to mark where the carbon list ends.
    ''' </summary>
    Private Sub AddSSGrades()
        If Not SSActive Then Exit Sub
        Combo3.Items.Add("Grade 1.4301")
        Combo3.Items.Add("Grade 1.4401 / 1.4404")
        Combo3.Items.Add("Grade 1.4571")
        Combo3.Items.Add("Grade 1.4003")
        Combo3.Items.Add("Grade 1.4462")

    End Sub

    ''' <summary>
    ''' Rebuilds all five submenus from scratch, so repeated calls do not pile up duplicate items or
    ''' handlers.
    ''' </summary>
    Private Sub AddMenus()
        mnuCarbonSteel.DropDownItems.Clear()
        mnuCold.DropDownItems.Clear()
        mnuHot1.DropDownItems.Clear()
        mnuHot2.DropDownItems.Clear()
        mnuBarsRodsSections.DropDownItems.Clear()

        Dim Item As ToolStripItem = Nothing

        Dim GradeList As String
        ' Combo3 items are read as strings in order, and each one goes under mnuCarbonSteel until
        ' the first text starting with "G". With no such item, every entry is treated as carbon
        ' steel. A carbon entry whose own text starts with "G" would end the carbon list early.
        For Each GradeList In Combo3.Items

            If GradeList.StartsWith("G") Then
                Exit For
            Else
                Item = mnuCarbonSteel.DropDownItems.Add(GradeList)
                AddHandler Item.Click, AddressOf CarbonSteel
            End If

        Next

        'Stainless steel
        Dim gradesSteel As New Collection
        ' This list is fixed here, apart from the names AddSSGrades puts in Combo3. A grade added
        ' in one place must be added in the other to keep the menus and the combo matching.
        gradesSteel.Add("Grade 1.4301")
        gradesSteel.Add("Grade 1.4401 / 1.4404")
        gradesSteel.Add("Grade 1.4571")
        gradesSteel.Add("Grade 1.4003")
        gradesSteel.Add("Grade 1.4462")

        ' Each grade is added under all four stainless submenus, each with its own handler. For
        ' example, "Grade 1.4571" gives four menu items that set four different ActualTipoAco
        ' values.
        For Each Grade As String In gradesSteel
            Item = mnuCold.DropDownItems.Add(Grade)

            AddHandler Item.Click, AddressOf ColdSteel


            Item = mnuHot1.DropDownItems.Add(Grade)
            AddHandler Item.Click, AddressOf Hot1Steel


            Item = mnuHot2.DropDownItems.Add(Grade)
            AddHandler Item.Click, AddressOf Hot2Steel


            Item = mnuBarsRodsSections.DropDownItems.Add(Grade)
            AddHandler Item.Click, AddressOf BarsRodsSectionsSteel

        Next

    End Sub

    ''' <summary>
    ''' Handles picks made in the native list. The translated "Other..." entry opens frmOtherSteel.
    ''' Any other entry stores its index in Combo3SelectedIndex as the fallback and sets Carbono.
    ''' Both paths then run the buckling re-check.
    ''' </summary>
    Private Sub Combo3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo3.SelectedIndexChanged
        If SilentComboBox Then Exit Sub

        ' The compared text is built from ElefirTranslation.T("Other") plus "...", so it follows
        ' the current UI language.
        If sender.Text = ElefirTranslation.T("Other") & "..." Then  'Other...
            If frmOtherSteel.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Try
                    ' On cancel, the last saved index is restored. If that assignment throws,
                    ' index 0 is used instead. SilentComboBox is not set here, so a real index
                    ' change runs this handler again through its non-"Other..." branch.
                    Me.Combo3.SelectedIndex = Combo3SelectedIndex
                Catch ex As Exception
                    Me.Combo3.SelectedIndex = 0
                End Try
            Else
                ' Confirming the dialog always counts as carbon steel, whatever frmOtherSteel
                ' collected.
                ActualTipoAco = enumTiposAco.Carbono
            End If
        Else
            ' Saved so that a later cancel of "Other..." can return to this entry.
            Combo3SelectedIndex = Me.Combo3.SelectedIndex
            ActualTipoAco = enumTiposAco.Carbono
        End If


        'Lateral Torsional Buckling
        If EncLat Then
            ' Same buckling re-check as the menu handlers. It runs after every change, including a
            ' cancelled "Other..." pick.
            If Val(txtBuckZ.Text) > 1 And RadioButton1.Checked Then
                If TextBox4.Text = TextBox5.Text Then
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
            ElseIf Val(txtBuckZ.Text) >= 0.5 And Val(txtBuckZ.Text) < 1 And RadioButton1.Checked Then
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

#End Region

End Class
