' Holds the state shared by the program's calculation forms: numeric inputs and results, moment
' and buckling data, and option flags that record which calculation forms are in use. It also
' holds helpers for number text, input checking, opening addresses, exit and reset. TextValueOk
' colours an invalid TextBox red and shows mensagem in a shared tooltip, and TextValueValid later
' reads that colour, so TextValueOk must run on a box first. reiniciarTUDO reads the option flags
' to find which forms to clear, resets those flags, then calls reiniciar and sets the steel type
' back to carbon. Text shown to the user is chosen by My.Settings.UserLanguagePreference, "pt" or
' "en".
Partial Module _Geral

	Public dir_Renamed As String
	Public ElefirDir As String
	Public secção As String
	Public classe As String
	Public opção1 As Boolean
	Public opção2 As Boolean
	Public opção4 As Boolean
	Public opção6 As Boolean
	Public opção7 As Boolean
	Public opção8 As Boolean
	Public opção5 As Boolean
	Public opção3 As Boolean
	Public opção10 As Boolean
	Public opção10b As Boolean
	Public opção1_1 As Boolean
	Public opção2_1 As Boolean
	Public opção3_1 As Boolean
	Public opção3_2 As Boolean
	Public opção7_1 As Boolean
	Public opção8_1 As Boolean
	Public opção4_1 As Boolean
	Public opção4_2 As Boolean
	Public opção4_3 As Boolean
	Public opção5_1 As Boolean
	Public opção5_2 As Boolean
	Public opção5_3 As Boolean
	Public opçãoB As Boolean
	Public opção9_1 As Boolean
	Public opção9_2 As Boolean
	Public opção9_3 As Boolean
	Public res_label5 As Boolean
	Public res_label9 As Boolean
	Public fy20 As Double
	Public tipo_aço As Integer
	Public k As Double
	Public u0 As Double
	Public uClass3 As Double
	Public espessura As Double
	Public gamaMfi As Double
	Public gamaM0 As Double
	Public supexp As Double
	Public calctemp As Boolean
	Public calctempo As Boolean
	Public ksh_mass As Double
	Public massividade As Double
	Public alfaconv As Double
	Public lambda As Double
	Public caloreprot As Double
	Public condtprot As Double
	Public densprot As Double
	Public esp_prot As Double
	Public teorHumidade As Double
	Public tv As Double
	Public espTempoResist As Double
	Public modmatprot As Boolean
	Public Av As Double
	Public textoRes As String
	Public ShearAffect As Boolean
	Public k1 As Double
	Public k2 As Double
	Public kw As Double
	Public opção4b As Boolean
	Public opção4b1 As Boolean
	Public opção4b_1 As Boolean
	Public opção4b_2 As Boolean
	Public opção4b_3 As Boolean
	Public opção4c As Boolean
	Public opção4c1 As Boolean
	Public opção4c_1 As Boolean
	Public opção4c_2 As Boolean
	Public opção4c_3 As Boolean
	Public qfi As Double
	Public MyfiEd As Double
	Public MzfiEd As Double
	Public NfiEd As Double
	Public MyfiEdLT As Double
	Public betaMy As Double
	Public betaMz As Double
	Public betaMLT As Double
	Public lfiy As Double
	Public lfiz As Double
	Public backup_momdef_y As Boolean
	Public backup_momdef_z As Boolean
	Public momdef_y As Boolean
	Public momdef_z As Boolean
	Public tNM As Double
	Public tNM_LTB As Double
	Public xy As Double
	Public xz As Double
	Public ly As Double
	Public lz As Double
	Public lficontr As Double
	Public M_EncLat As String
	Public C1 As Double
	Public C2 As Double
	Public C3 As Double
	Public zg As Double
	Public EncLat As Boolean
	Public cExposição As Byte
	Public normal As Boolean
	Public utilizador As Boolean
	Public rel_comp_eixo As String
	Public value As String
	Public tabela As String
	Public showGraph As Boolean
	Public rc_var_compressão1 As String
	Public rc_var_compressão2 As String
	Public rc_var_transverso1 As String
	Public rc_var_transverso2 As String
	Public rc_var_flexão1 As String
	Public rc_var_flexão2 As String
	Public rc_var_flexão3 As String
	Public outro_perfil As Byte
	Public h As Double
	Public b As Double
	Public tw As Double
	Public tf As Double
	Public r As Double
	Public A As Double
	Public Pp As Double
	Public hi As Double
	Public d As Double
	Public P As Double
	Public Iny As Double
	Public Wy As Double
	Public iy As Double
	Public Inz As Double
	Public iz As Double
	Public Wz As Double
	Public Wply As Double
	Public Wplz As Double
	Public It As Double
	Public Iw As Double
	''' <summary>
	''' Scratch text for dialogs and tooltips, shared by several methods. TextValueOk sets it only
	''' for "between" tags, so a red box with any other tag shows whatever text it last held.
	''' </summary>
	Public mensagem As String
	Public titulo As String
	Public err_mensagem As String
	Public FileName As String
	Public janela As Short
	''' <summary>
	''' Set back to Carbono by reiniciarTUDO, both at its start and after reiniciar, together with
	''' tipo_aço = 0.
	''' </summary>
	Public ActualTipoAco As enumTiposAco

	''' <summary>
	''' Rounds to casas decimals, with "." as the decimal mark and no group separators, so that
	''' the text reads back with Val.
	''' </summary>
	Public Function FormatarNum(ByVal valor As Double, ByVal casas As Integer) As String
		' Rounding happens before formatting, with halves moved away from zero. For example,
		' FormatarNum(2.5, 0) gives "3", FormatarNum(-2.5, 0) gives "-3" and FormatarNum(1, 2)
		' gives "1.00".
		Return Math.Round(valor, casas, MidpointRounding.AwayFromZero).ToString("F" & casas, Globalization.CultureInfo.InvariantCulture)
	End Function

	''' <summary>
	''' Checks that the data folder can be written; otherwise shows dlgPermissions and returns False.
	''' </summary>
	Public Function HasWritePermissions() As Boolean
		Dim p As New clsPermissions
		' The check is on the "data" subfolder of dir_Renamed, but the message names dir_Renamed
		' itself.
		If p.CanWrite(dir_Renamed & "\data") Then Return True
		If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Não possui permissões de escrita na pasta " & dir_Renamed & "." & vbNewLine & vbNewLine & "Para executar o Elefir-EN necessita de ter permissão de escrita nesta pasta." & vbNewLine & vbNewLine & "Contacte o administrador do computador."
		If My.Settings.UserLanguagePreference = "en" Then mensagem = "You don't have write permission on the folder " & dir_Renamed & "." & vbNewLine & vbNewLine & "To run Elefir-EN you need to have write permission on this folder." & vbNewLine & vbNewLine & "Contact your system administrator."
		dlgPermissions.Label1.Text = mensagem
		' The text has already been copied to the label. Clearing it keeps it out of a later
		' TextValueOk tooltip, which may show mensagem without setting it.
		mensagem = ""
		dlgPermissions.BringToFront()
		dlgPermissions.ShowDialog()
		Return False
	End Function

	''' <summary>
	''' Opens a web or mail address with the system's handler for it; where there is none, shows
	''' the address and the reason instead.
	''' </summary>
	Public Sub AbrirEndereço(ByVal endereço As String)
		Try
			' Process.Start hands the string to the shell, so any failure, such as having no
			' registered handler, ends up in the Catch block.
			Process.Start(endereço)
		Catch ex As Exception
			MsgBox(endereço & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
		End Try
	End Sub

	Public Enum enumTiposAco
		Carbono
		InoxidavelCold
		InoxidavelHot1
		InoxidavelHot2
		BarsRodsSections
	End Enum

	''' <summary>
	''' Gives 1 for True rather than VB's -1, so the pair with Num2Bool round-trips.
	''' </summary>
	Public Function Bool2Num(ByVal b As Boolean) As Short
		If b = True Then
			Return 1
		Else
			Return 0
		End If
	End Function

	''' <summary>
	''' Only exactly 1 maps to True. Values such as -1 (VB's CShort(True)) or 2 map to False.
	''' </summary>
	Function Num2Bool(ByVal Num As Short) As Boolean
		If Num = 1 Then
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' One tooltip instance serves every checked box. Show and Hide are keyed by the control, so
	''' each box hides only its own tip.
	''' </summary>
	Public geraltooltip1 As New ToolTip
	Public SSActive As Boolean = True
	Public SL As New SoftwareLock.SoftwareLock
	Public Navigation As New clsNavigation

	Public Combo3SelectedIndex As Integer = 0

	Public perfil As String = ""

	''' <summary>
	''' Set to True just before Application.Exit, so handlers that run while forms close can tell a
	''' confirmed exit from other closes.
	''' </summary>
	Public vaiSair As Boolean = False

	Public opção3a As Boolean = False

	Public Sub sair()
		Dim resp As DialogResult

		' Only "pt" and "en" set the text. Any other preference leaves mensagem and titulo with
		' their previous values.
		If My.Settings.UserLanguagePreference = "pt" Then
			mensagem = "Tem a certeza que quer sair do programa?"
			titulo = "Sair"
		End If

		If My.Settings.UserLanguagePreference = "en" Then
			mensagem = "Are you sure you want to exit?"
			titulo = "Exit"
		End If

		Dialog4.Label1.Text = mensagem
		Dialog4.Text = titulo
		' The dialog has to return DialogResult.Yes for the exit to go ahead. Any other result
		' leaves the program running with vaiSair still False.
		resp = Dialog4.ShowDialog

		If resp = DialogResult.Yes Then
			vaiSair = True
			Application.Exit()
			Splash.Close()
		End If

	End Sub

	' -------- verificação de textbox - parametro _tag

	Public Function TextValueOk(ByVal obj As TextBox, ByVal txt As String) As Boolean
		Dim NeedsPositive As Boolean = False
		Dim Numero As Double
		Dim NomeIntervalo As Boolean = False
		Dim NumMaximo As Double
		Dim NumMinimo As Double

		' Tag rules: an empty tag or "onlypositive" rejects negatives, a tag containing "between"
		' sets an inclusive range, and any other tag, "any" included, allows negatives.
		If obj.Tag = "" Or obj.Tag = "onlypositive" Then
			NeedsPositive = True
		ElseIf obj.Tag.ToString.Contains("between") Then
			NomeIntervalo = True
			Dim InterStr() As String

			' Substring(7) drops the 7-letter "between" prefix, and the rest is split on "to". For
			' example, "between0to1" becomes "0to1", then {"0","1"}, giving a minimum of 0 and a
			' maximum of 1.
			InterStr = Split(obj.Tag.ToString.Substring(7), "to")
			NumMaximo = InterStr(1)
			NumMinimo = InterStr(0)

			If My.Settings.UserLanguagePreference = "pt" Then
				mensagem = "Introduza um valor entre " & NumMinimo & " e " & NumMaximo & "!"
			End If

			If My.Settings.UserLanguagePreference = "en" Then
				mensagem = "Please enter a number between " & NumMinimo & " and " & NumMaximo & "!"
			End If
		Else
			NeedsPositive = False
		End If

		'-- verificação decimal ------------------------------------
		If obj.Tag = "any" Then Return True

		If obj.Text.Contains(",") Then
			obj.Text = obj.Text.Replace(",", ".")
			' Replacing Text moves the caret to the start. Putting it back at the end lets the
			' user keep typing after a comma has been turned into a dot.
			obj.SelectionStart = Len(obj.Text)

		End If

		If IsNumeric(obj.Text) Then
			Numero = obj.Text
			If NomeIntervalo Then
				' Both bounds are inclusive. With "between0to1", 0 and 1 stay normal, while a
				' value of 1.5 turns red and the tooltip names the range 0 to 1.
				If Val(Numero) >= NumMinimo And Val(Numero) <= NumMaximo Then
					obj.ForeColor = Color.FromName("WindowText")
				Else
					obj.ForeColor = Color.Red
				End If
			Else
				If Numero < 0 Then
					If NeedsPositive Then
						obj.ForeColor = Color.Red
					Else
						obj.ForeColor = Color.FromName("WindowText")
					End If
				Else
					obj.ForeColor = Color.FromName("WindowText")
				End If
			End If
		ElseIf obj.Text = "-" Then
			If NeedsPositive Then
				obj.ForeColor = Color.Red
			Else
				obj.ForeColor = Color.FromName("WindowText")
			End If
		Else
			' Empty text also lands here, since it is not numeric. The box is marked red, but no
			' tooltip appears because the text is empty.
			obj.ForeColor = Color.Red
		End If

		If obj.ForeColor = Color.Red And obj.Text <> "" Then
			geraltooltip1.ToolTipIcon = ToolTipIcon.None
			geraltooltip1.ToolTipTitle = ""
			geraltooltip1.ShowAlways = True
			geraltooltip1.Show(mensagem, obj)
		Else
			geraltooltip1.Hide(obj)
		End If
		' The result follows the colour just set, so the return value and what TextValueValid
		' reads later always agree.
		If obj.ForeColor = Color.Red Then
			Return False
		Else
			Return True
		End If

	End Function

	' -------- verificação da entrada de dados

	Public Function TextValueValid(ByVal x As TextBox) As Boolean
		' Hidden or disabled boxes and empty boxes count as valid. Any other box is valid only if
		' TextValueOk has not left it red.
		If Not x.Visible Or Not x.Enabled Then
			Return True
		ElseIf x.Text = "" Then
			Return True
		ElseIf x.ForeColor = Color.Red Then
			Return False
		Else
			Return True
		End If

	End Function

	Public defMassividade As Boolean = False

	Public demo As Boolean = False

	Public kfy_calc As Byte = 0
	Public temperatura_critica As Double = 0
	Public tempo_critico As Double = 0
	Public temp_compartimento As Double = 0
	''' <summary>
	''' A 2 by 1 array, so it starts with a single column per row.
	''' </summary>
	Public mTemperatura(1, 0) As Double
	''' <summary>
	''' Default value, also restored by reiniciarTUDO.
	''' </summary>
	Public _E_ As Double = 210
	Public calcTempoAtraso As Boolean = False
	Public protecção As Boolean = False
	Public espCalcular As Boolean = False
	Public espCalcular_allFire As Boolean = False
	''' <summary>
	''' A 5 by 1 array, so it starts with a single column per row.
	''' </summary>
	Public revTemp(4, 0) As Double
	Public revInterpol As Boolean = False
	Public modYoung As Boolean = False
	Public backup_momdef_next As Boolean = False
	Public paramétricas As Boolean = False
	Public momY_M1 As Double = 0
	Public momY_M2 As Double = 0
	Public momY_MQ As Double = 0
	Public momy_Mmax As Double = 0
	Public momY_tipo As Byte = 0
	Public momZ_M1 As Double = 0
	Public momZ_M2 As Double = 0
	Public momZ_MQ As Double = 0
	Public momZ_Mmax As Double = 0
	Public momZ_tipo As Byte = 0
	Public momZ_carga As Double = 0
	Public momY_carga As Double = 0
	Public momZ_MI As Double = 0
	Public momY_MI As Double = 0

	Public Sub reiniciarTUDO()
		Dim obj As encLateral,
			obj2 As Form10,
			obj3 As calc_FlexãoVC,
			obj3b As calc_FlexãoVC_semtransverso,
			obj4 As calc_Flexão,
			obj4b As calc_FlexãoEsfTransverso,
			obj5 As calc_FlexãoComposta,
			obj6 As calc_FlexãoTracção,
			obj7 As calc_BIFlexão,
			obj8 As calc_Compressão,
			obj9 As calc_Tracção,
			obj10 As calc_EsforçoTransverso
		' These go back to their defaults before any form is cleared.
		ActualTipoAco = enumTiposAco.Carbono
		_E_ = 210
		Navigation.OnlyWeb = False
		ActualTipoAco = enumTiposAco.Carbono

		k1k2.ValorK1_1.Checked = True
		k1k2.RadioButton5.Checked = True
		fl_CurSeparated = 1


		' Each block below runs only if its flag is set, meaning that form was used. Each one
		' clears its own flags so the form's inputs are reset only once.
		If EncLat = True Then
			EncLat = False
			obj = encLateral
			obj.ComboBox1.SelectedIndex = 0
			obj.RadioButton2.Checked = True
			obj.txtKz.Text = 0.5
			obj.TextBox1.Text = "1.0"
			obj.txtKw.Text = "1.0"
			obj.TextBox4.Text = ""
			obj.TextBox4.Text = ""
			obj.Panel3.Visible = False
			obj.Panel4.Visible = False
			obj.RadioButton4.Checked = False
			obj.RadioButton5.Checked = False
			obj.ComboBox1.Enabled = True
			obj.ComboExperiencia.Enabled = True
			obj.TextBox1.Enabled = True
			obj.TextBox4.Enabled = True
			obj.TextBox4.Enabled = True
			obj.TextBox5.Enabled = True
			obj.TextBox5.Text = ""
			obj.RadioButton2.Checked = True
			' Setting the variable to Nothing only drops this local reference. The form's default
			' instance keeps living with the cleared values.
			obj = Nothing
		End If

		If opção7 = True Or opção8 = True Then
			obj2 = Form10
			opção7 = False
			opção8 = False
			opção8_1 = False
			opção7_1 = False

			obj2.Combo1.SelectedIndex = 0
			obj2.Text2.Text = ""
			obj2.RadioButton1.Checked = True
			obj2.Text1.Text = ""
			obj2.Frame1.Visible = True
			obj2 = Nothing

			Gráfico.UndoToolStripMenuItem.Enabled = True
			Gráfico.RedoToolStripMenuItem.Enabled = True
		End If


		' This block and the opção4c block set opção4 to False. As a result, the calc_Flexão block
		' further down then runs only if opção5 is also set.
		If opção4b = True Then
			opção4 = False
			opção4b = False
			k1k2.RadioButton4.Enabled = True
			k1k2.RadioButton5.Enabled = True

			obj3 = calc_FlexãoVC
			obj3.Combo1.SelectedIndex = 0
			obj3.Combo3.SelectedIndex = 0
			obj3.Label30.Text = "?"
			obj3.Label31.Text = "1.0/?"
			obj3.RadioButton1.Checked = True
			obj3.RadioButton5.Checked = True
			obj3.TextBox1.Text = ""
			obj3.Text1.Text = ""
			obj3.Text2.Text = ""
			obj3.Text3.Text = ""
			obj3 = Nothing
		End If


		If opção4c = True Then
			opção4 = False
			opção4c = False
			k1k2.RadioButton4.Enabled = True
			k1k2.RadioButton5.Enabled = True

			obj3b = calc_FlexãoVC_semtransverso
			obj3b.Combo1.SelectedIndex = 0
			obj3b.Combo3.SelectedIndex = 0
			obj3b.Label30.Text = "?"
			obj3b.Label31.Text = "1.0/?"
			obj3b.RadioButton1.Checked = True
			obj3b.RadioButton5.Checked = True
			obj3b.TextBox1.Text = ""
			obj3b.Text1.Text = ""
			obj3b.Text2.Text = ""
			obj3b.Text3.Text = ""
			obj3b = Nothing
		End If

		' When opçãoB is set, calc_Flexão is skipped here. The next block clears
		' calc_FlexãoEsfTransverso and the opção4 and opção5 flags instead.
		If (opção4 = True Or opção5 = True) And Not opçãoB Then
			obj4 = calc_Flexão
			EncLat = False
			opção4 = False
			opção4_1 = False
			opção4_2 = False
			opção4_3 = False
			opção5_1 = False
			opção5_2 = False
			opção5_3 = False
			opção5 = False
			obj4.optCriticalTemperatureFunctionLoads.Checked = True
			obj4.Text1.Text = ""
			obj4.Combo1.SelectedIndex = 0
			obj4.Combo3.SelectedIndex = 0
			obj4.lblK1.Text = "?"
			obj4.lblK2.Text = "?"
			obj4.optNO_LTB.Checked = True
			obj4 = Nothing
		End If

		If opçãoB = True Then
			opçãoB = False
			opção4 = False
			opção5 = False
			obj4b = calc_FlexãoEsfTransverso
			obj4b.TextBox2.Text = ""
			obj4b.Label30.Text = "?"
			obj4b.Label31.Text = "?"
			obj4b.Combo1.SelectedIndex = 0
			obj4b.Combo3.SelectedIndex = 0
			obj4b.RadioButton7.Checked = True
			obj4b.Text1.Text = ""
			obj4b.TextBox2.Text = ""
			obj4b.TextBox3.Text = ""
			obj4b.RadioButton8.Checked = False
			obj4b.RadioButton9.Checked = False
			obj4b = Nothing
		End If

		If opção6 = True Then
			obj5 = calc_FlexãoComposta
			opção6 = False
			EncLat = False
			frmDiagMomentos.RadioButton4.Checked = True 'sem esta linha causa erro quando corre a subrotina com a opção selecionada
			momdef_y = False
			momdef_z = False

			If My.Settings.UserLanguagePreference = "en" Then
				obj5.butMajorAxis.Text = "Define"
				obj5.butMinorAxis.Text = "Define"
			Else
				obj5.butMajorAxis.Text = "Definir"
				obj5.butMinorAxis.Text = "Definir"
			End If

			obj5.RadioButton5.Checked = True
			obj5.Combo1.SelectedIndex = 0
			obj5.Combo3.SelectedIndex = 0
			obj5.Option1.Checked = True
			obj5.RadioButton2.Checked = True
			obj5.RadioButton1.Enabled = False
			obj5.txtBuckZ.Text = ""
			obj5.txtBuckY.Text = ""
			obj5.TextBox3.Text = ""
			obj5 = Nothing
		End If

		' opção10b picks which of the two forms behind opção10 gets cleared: calc_FlexãoTracção
		' when it is False, calc_BIFlexão when it is True.
		If opção10 = True Then
			opção10 = False
			If opção10b = False Then
				obj6 = calc_FlexãoTracção
				opção10 = False
				obj6.Combo1.SelectedIndex = 0
				obj6.Combo3.SelectedIndex = 0
				obj6.RadioButton1.Checked = True
				obj6.TextBox1.Text = ""
				obj6.TextBox2.Text = ""
				obj6.TextBox3.Text = ""
				obj6.TextBox4.Text = ""
				obj6.TextBox5.Text = ""
				obj6 = Nothing
			Else
				opção10b = False
				obj7 = calc_BIFlexão
				obj7.Combo1.SelectedIndex = 0
				obj7.Combo3.SelectedIndex = 0
				obj7.RadioButton1.Checked = True
				obj7.txtMyFiEd.Text = ""
				obj7.txtMzFiEd.Text = ""
				obj7.TextBox4.Text = ""
				obj7.TextBox5.Text = ""
				obj7 = Nothing
			End If
		End If


		If opção2 = True Then
			obj8 = calc_Compressão
			opção2 = False
			opção2_1 = False
			obj8.Combo1.SelectedIndex = 0
			obj8.Combo3.SelectedIndex = 0
			obj8.Option1.Checked = True
			obj8.Text1.Text = ""
			obj8.Option4.Checked = True
			obj8.txtBuckY.Text = ""
			obj8.TextBox2.Text = ""
			obj8.TextBox1.Text = ""
			obj8 = Nothing
		End If

		If opção1 = True Then
			obj9 = calc_Tracção
			opção1 = False
			opção1_1 = False
			obj9.Combo1.SelectedIndex = 0
			obj9.Combo3.SelectedIndex = 0
			obj9.Option1.Checked = True
			obj9.Text1.Text = ""
			obj9 = Nothing
		End If

		If opção3 = True Then
			obj10 = calc_EsforçoTransverso
			opção3 = False
			opção3_1 = False
			opção3_2 = False
			opção3a = False
			obj10.RadioButton1.Checked = False
			obj10.RadioButton2.Checked = False
			obj10.Combo1.SelectedIndex = 0
			obj10.Combo3.SelectedIndex = 0
			obj10.Option1.Checked = True
			obj10.Text1.Text = ""
			obj10 = Nothing
		End If

		' The steel type and tipo_aço are set after this call, so their defaults win over any
		' value reiniciar leaves.
		reiniciar()
		ActualTipoAco = enumTiposAco.Carbono
		tipo_aço = 0
	End Sub

	'--- encLateral suporte
	Public Sub resetLTB()
		Dim LTB As encLateral
		LTB = encLateral

		' The list is rebuilt from empty on each call, so repeated resets or a language change
		' never duplicate or mix the five load cases.
		LTB.ComboExperiencia.Items.Clear()

		If My.Settings.UserLanguagePreference = "pt" Then
			LTB.ComboExperiencia.Items.Add("Extremidades rotuladas e carga distribuída")
			LTB.ComboExperiencia.Items.Add("Momentos nas extremidades e carga distribuída")
			LTB.ComboExperiencia.Items.Add("Extremidades rotuladas e uma carga concentrada")
			LTB.ComboExperiencia.Items.Add("Momentos nas extremidades e carga concentrada")
			LTB.ComboExperiencia.Items.Add("Extremidades rotuladas e duas cargas concentradas")
		End If

		If My.Settings.UserLanguagePreference = "en" Then
			LTB.ComboExperiencia.Items.Add("Pin ends and uniform load")
			LTB.ComboExperiencia.Items.Add("End moments and uniform load")
			LTB.ComboExperiencia.Items.Add("Pin ends and one point load")
			LTB.ComboExperiencia.Items.Add("End moments and point load")
			LTB.ComboExperiencia.Items.Add("Pin ends and two point loads")
		End If


		' Index 0 exists only when the preference is "pt" or "en". With any other preference the
		' list stays empty when this line runs.
		LTB.ComboExperiencia.SelectedIndex = 0
		LTB.ComboExperiencia.Enabled = True
		' The combo keeps its first case selected but starts hidden. The panels, pictures and
		' labels below are also put back to the form's starting view.
		LTB.ComboExperiencia.Visible = False
		LTB.ComboBox1.SelectedIndex = 0
		LTB.ComboBox1.Enabled = True

		LTB.Label2.Visible = False
		LTB.Label3.Visible = True
		LTB.Label5.Visible = True
		LTB.Label11.Visible = True

		LTB.Panel1.Visible = True
		LTB.TextBox1.Visible = True
		LTB.GroupBox2.Visible = False
		LTB.PictureBox2.Visible = False
		LTB.Panel2.Visible = False
		LTB.Panel3.Visible = False
		LTB.Panel4.Visible = False
		LTB.PictureBox1.Image = My.Resources.EncLat_CTransv

		LTB = Nothing
	End Sub

End Module
