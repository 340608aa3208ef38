''' <summary>
''' Base of the member-check forms (the pattern of calc_FlexãoComposta): the section family
''' (Combo1) and the section (Combo2) from the catalogue files, the steel grade (Combo3, the
''' stainless menu mnuSteel and "Other..." through frmOtherSteel), and the checks of the input
''' boxes by their Tag.
''' </summary>
Public Class frmSecçãoAço
    Inherits System.Windows.Forms.Form

    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents Combo2 As System.Windows.Forms.ComboBox
    Public WithEvents Combo3 As System.Windows.Forms.ComboBox
    Friend WithEvents mnuSteel As New System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCarbonSteel As New System.Windows.Forms.ToolStripMenuItem("Carbon steel")
    Friend WithEvents mnuCold As New System.Windows.Forms.ToolStripMenuItem("Stainless steel - cold rolled strip")
    Friend WithEvents mnuHot1 As New System.Windows.Forms.ToolStripMenuItem("Stainless steel - hot rolled strip")
    Friend WithEvents mnuHot2 As New System.Windows.Forms.ToolStripMenuItem("Stainless steel - hot rolled plate")
    Friend WithEvents mnuBarsRodsSections As New System.Windows.Forms.ToolStripMenuItem("Stainless steel - bars, rods and sections")

    Private SilentComboBox As Boolean

    Public Sub New()
        mnuSteel.Items.AddRange(New ToolStripItem() {mnuCarbonSteel, mnuCold, mnuHot1, mnuHot2, mnuBarsRodsSections})
    End Sub

    Private ReadOnly Property Outro() As String
        Get
            If My.Settings.UserLanguagePreference = "pt" Then Return "Outro"
            Return "Other"
        End Get
    End Property

    ''' <summary>
    ''' For a Load handler: the families, the open-section grades, the stainless grades and menus,
    ''' and the checks of the input boxes.
    ''' </summary>
    Protected Sub CarregarListas()
        Combo1.Items.AddRange(New Object() {"HD", "HE", "HL", "HP", "IPN", "IPE", "UB", "UC", "W", "CHS", "SHS", "RHS", Outro})
        Combo1.SelectedIndex = 0
        ActualTipoAco = enumTiposAco.Carbono
        ValidateTextBoxs(Me)
    End Sub

    ''' <summary>
    ''' Sizes a section list to the longest name of its family (a record's first 33 characters,
    ''' which calcperf skips), so the catalogue numbers after the names stay out of sight.
    ''' </summary>
    Friend Shared Sub LarguraDosNomes(ByVal lista As ComboBox)
        Dim largura As Integer = 0
        For Each registo As String In lista.Items
            largura = Math.Max(largura, TextRenderer.MeasureText(RTrim(Strings.Left(registo, 33)), lista.Font).Width)
        Next
        lista.Width = largura + SystemInformation.VerticalScrollBarWidth + 2
    End Sub

    ''' <summary>
    ''' The grades of open sections (I and H) or of hollow sections, "Other..." last.
    ''' </summary>
    Private Sub ListaClasses(ByVal seccaoAberta As Boolean)
        Combo3.Items.Clear()
        If seccaoAberta Then
            Combo3.Items.AddRange(New Object() {"S235", "S275", "S355", "S450", "S275 N/NL", "S355 N/NL", "S420 N/NL", "S460 N/NL", "S275 M/ML", "S355 M/ML", "S420 M/ML", "S460 M/ML", "S235 W", "S355 W", "S460 Q/QL/QL1"})
        Else
            Combo3.Items.AddRange(New Object() {"S235 H (EN 10210-1)", "S275 H (EN 10210-1)", "S355 H (EN 10210-1)", "S275 NH/NLH (EN 10210-1)", "S355 NH/NLH (EN 10210-1)", "S420 NH/NLH (EN 10210-1)", "S460 NH/NLH (EN 10210-1)", "S235 H (EN 10219-1)", "S275 H (EN 10219-1)", "S355 H (EN 10219-1)", "S275 NH/NLH (EN 10219-1)", "S355 NH/NLH (EN 10219-1)", "S460 NH/NLH (EN 10219-1)", "S275 MH/MLH (EN 10219-1)", "S355 MH/MLH (EN 10219-1)", "S420 MH/MLH (EN 10219-1)", "S460 MH/MLH (EN 10219-1)"})
        End If
        Combo3.Items.Add(Outro & "...")
        Combo3.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A family fills Combo2 from data\&lt;family&gt;.dat (three header records, then one section a
    ''' record); "Other" defines the section in DefPerfil, and Cancel there goes back to the first
    ''' family.
    ''' </summary>
    Protected Overridable Sub Combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        Combo2.Items.Clear()
        If Combo1.Text <> Outro Then
            FileOpen(1, dir_Renamed & "\data\" & Combo1.Text.ToLower & ".dat", OpenMode.Input)
            For i As Integer = 1 To 3
                Input(1, secção)
            Next i
            While Not EOF(1)
                Input(1, secção)
                Combo2.Items.Add(secção)
            End While
            FileClose(1)
            LarguraDosNomes(Combo2)
            Combo2.Visible = True
            Combo2.SelectedIndex = 0
            ListaClasses(Combo1.SelectedIndex <= 8)
        Else
            outro_perfil = 6
            If DefPerfil.ShowDialog = Windows.Forms.DialogResult.OK Then
                ListaClasses(DefPerfil.RadioButton1.Checked)
                Combo2.Visible = False
            Else
                outro_perfil = 0
                Combo1.SelectedIndex = 0
                Exit Sub
            End If
        End If
        AddSSGrades()
        AddMenus()
        ActualTipoAco = enumTiposAco.Carbono
    End Sub

    ''' <summary>
    ''' Loads the chosen catalogue section into the section globals.
    ''' </summary>
    Protected Overridable Sub Combo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo2.SelectedIndexChanged
        secção = Combo2.Text
        If secção <> "Outra" And secção <> "Other" Then calcperf(secção)
        secção = Microsoft.VisualBasic.Left(secção, 21).Trim
    End Sub

    ''' <summary>
    ''' The family and grade chosen, and fy20 with the partial factors for the thicker of flange and
    ''' web; a message of calcfy is confirmed in Dialog2. False when the calculation stops.
    ''' </summary>
    Protected Function LerAço() As Boolean
        perfil = Combo1.Text
        tipo_aço = Combo3.SelectedIndex
        If Not calcfy(Math.Max(tf, tw), False) Then Return False
        If mensagem <> "" Then
            If Dialog2.ShowDialog() <> DialogResult.OK Then Return False
            mensagem = ""
        End If
        Return True
    End Function

    ''' <summary>
    ''' The section index for the class functions: the family's or, for "Other", that of the shape
    ''' chosen in DefPerfil (I/H 1, rectangular hollow 10, circular hollow 9).
    ''' </summary>
    Protected Function ÍndicePerfil() As Short
        Dim índice As Short = Combo1.SelectedIndex
        If índice = 12 Then
            If DefPerfil.RadioButton1.Checked Then índice = 1
            If DefPerfil.RadioButton2.Checked Then índice = 10
            If DefPerfil.RadioButton3.Checked Then índice = 9
        End If
        Return índice
    End Function

    ''' <summary>
    ''' The exposure form of the section's shape, as calc_Flexão's: circular hollow, square or
    ''' rectangular hollow, else I/H, with the picture of four sides (of the minor axis when fraco).
    ''' </summary>
    Protected Function ExposiçãoDoPerfil(ByVal fraco As Boolean) As Form
        If perfil = "CHS" Or (perfil = Outro And DefPerfil.RadioButton3.Checked) Then Return cExposiçãoC
        If perfil = "SHS" Or perfil = "RHS" Or (perfil = Outro And DefPerfil.RadioButton2.Checked) Then
            cExposiçãoSR.Picture1.Image = If(fraco, My.Resources._4s_SR_fraco, My.Resources._4s_SR)
            Return cExposiçãoSR
        End If
        cExposiçãoIH.Picture1.Image = If(fraco, My.Resources._4s_fraco, My.Resources._4s)
        Return cExposiçãoIH
    End Function

    ''' <summary>
    ''' Runs after the steel grade or type changes.
    ''' </summary>
    Protected Overridable Sub AçoAlterado()
    End Sub

    Private Sub SteelMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Combo3.Text = sender.Text
        ' "Other..." cancelled: the grade before it is back, with its steel type.
        If Combo3.Text <> sender.Text Then Exit Sub
        ' After the Text assignment, which may have set Carbono through SelectedIndexChanged.
        If sender.OwnerItem Is mnuCold Then ActualTipoAco = enumTiposAco.InoxidavelCold
        If sender.OwnerItem Is mnuHot1 Then ActualTipoAco = enumTiposAco.InoxidavelHot1
        If sender.OwnerItem Is mnuHot2 Then ActualTipoAco = enumTiposAco.InoxidavelHot2
        If sender.OwnerItem Is mnuBarsRodsSections Then ActualTipoAco = enumTiposAco.BarsRodsSections
        If sender.OwnerItem Is mnuCarbonSteel Then ActualTipoAco = enumTiposAco.Carbono
        AçoAlterado()
    End Sub

    Private Sub Combo3_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo3.DropDown
        If SSActive Then Combo3.DropDownHeight = 1
    End Sub

    Private Sub Combo3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Combo3.MouseDown
        If Not SSActive Then Exit Sub
        Dim ActualIndex As Integer = Combo3.SelectedIndex
        Combo3.DroppedDown = False
        SilentComboBox = True
        Combo3.SelectedIndex = ActualIndex
        SilentComboBox = False
        mnuSteel.Show(Combo3, New Point(0, Combo3.Height))
    End Sub

    Private Sub Combo3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo3.SelectedIndexChanged
        If SilentComboBox Then Exit Sub
        If Combo3.Text = ElefirTranslation.T("Other") & "..." Then
            If frmOtherSteel.ShowDialog <> Windows.Forms.DialogResult.OK Then
                ' The last grade comes back silently, so a stainless one keeps its steel type.
                Try
                    SilentComboBox = True
                    Combo3.SelectedIndex = Combo3SelectedIndex
                Catch ex As Exception
                    SilentComboBox = False
                    Combo3.SelectedIndex = 0
                End Try
                SilentComboBox = False
                Exit Sub
            End If
        Else
            Combo3SelectedIndex = Combo3.SelectedIndex
        End If
        ActualTipoAco = enumTiposAco.Carbono
        AçoAlterado()
    End Sub

    ''' <summary>
    ''' The stainless grades after the carbon ones, when stainless steel is active.
    ''' </summary>
    Protected Sub AddSSGrades()
        If Not SSActive Then Exit Sub
        Combo3.Items.AddRange(GradesSS)
    End Sub

    Private Shared ReadOnly GradesSS As Object() = {"Grade 1.4301", "Grade 1.4401 / 1.4404", "Grade 1.4571", "Grade 1.4003", "Grade 1.4462"}

    ''' <summary>
    ''' mnuSteel: the carbon grades of Combo3 (up to the first stainless one) and every stainless
    ''' grade under each of the four stainless types.
    ''' </summary>
    Protected Sub AddMenus()
        For Each m As ToolStripMenuItem In mnuSteel.Items
            m.DropDownItems.Clear()
        Next
        For Each GradeList As String In Combo3.Items
            If GradeList.StartsWith("G") Then Exit For
            AddHandler mnuCarbonSteel.DropDownItems.Add(GradeList).Click, AddressOf SteelMenu_Click
        Next
        For Each Grade As String In GradesSS
            For Each m As ToolStripMenuItem In New ToolStripMenuItem() {mnuCold, mnuHot1, mnuHot2, mnuBarsRodsSections}
                AddHandler m.DropDownItems.Add(Grade).Click, AddressOf SteelMenu_Click
            Next
        Next
    End Sub

    ''' <summary>
    ''' False, after "Please enter a valid number!" unless Silent, when a box holds an invalid value.
    ''' </summary>
    Protected Function CheckValues(Optional ByVal Silent As Boolean = False) As Boolean
        If Not HasInvalidValue(Me) Then Return True
        If Not Silent Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation)
            mensagem = ""
        End If
        Return False
    End Function

    Private Function HasInvalidValue(ByVal All As Control) As Boolean
        Dim Result As Boolean = False
        For Each Ctrl As Control In All.Controls
            If TypeOf Ctrl Is TextBox AndAlso TextValueValid(Ctrl) = False Then
                Result = True
                Ctrl.Select()
            End If
            If (TypeOf Ctrl Is GroupBox Or TypeOf Ctrl Is Panel) AndAlso HasInvalidValue(Ctrl) Then Result = True
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Every text box of All, through its GroupBoxes and Panels, is checked by its Tag as it
    ''' changes.
    ''' </summary>
    Protected Sub ValidateTextBoxs(ByVal All As Control)
        For Each Ctrl As Control In All.Controls
            If TypeOf Ctrl Is TextBox Then AddHandler Ctrl.TextChanged, AddressOf TextChangedEvent
            If TypeOf Ctrl Is GroupBox Or TypeOf Ctrl Is Panel Then ValidateTextBoxs(Ctrl)
        Next
    End Sub

    Private Sub TextChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.Text.Contains(",") Then
            sender.Text = sender.Text.Replace(",", ".")
            sender.SelectionStart = Len(sender.Text)
        End If
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
        TextValueOk(sender, mensagem)
    End Sub
End Class
