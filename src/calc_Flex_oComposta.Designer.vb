<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_FlexãoComposta
    Inherits System.Windows.Forms.Form

    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents butMinorAxis As System.Windows.Forms.Button
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComoCalcularATemperaturaCríticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReductionFactorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSteel = New System.Windows.Forms.ContextMenuStrip
        Me.mnuCarbonSteel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCold = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHot1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHot2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBarsRodsSections = New System.Windows.Forms.ToolStripMenuItem
        Me.Label10 = New System.Windows.Forms.Label
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtBuckY = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtBuckZ = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.butMajorAxis = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.butMinorAxis = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtEncLatL = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.butDefine = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.lblChange = New System.Windows.Forms.Label
        Me.radioChangeYes = New System.Windows.Forms.RadioButton
        Me.radioChangeNo = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtMcr = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(624, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComoCalcularATemperaturaCríticaToolStripMenuItem, Me.ReductionFactorsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'ComoCalcularATemperaturaCríticaToolStripMenuItem
        '
        Me.ComoCalcularATemperaturaCríticaToolStripMenuItem.Name = "ComoCalcularATemperaturaCríticaToolStripMenuItem"
        Me.ComoCalcularATemperaturaCríticaToolStripMenuItem.Text = "How to evaluate the critical temperature..."
        '
        'ReductionFactorsToolStripMenuItem
        '
        Me.ReductionFactorsToolStripMenuItem.Name = "ReductionFactorsToolStripMenuItem"
        Me.ReductionFactorsToolStripMenuItem.Text = "Steel properties at high temperatures..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About..."
        '
        'mnuSteel
        '
        Me.mnuSteel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCarbonSteel, Me.mnuCold, Me.mnuHot1, Me.mnuHot2, Me.mnuBarsRodsSections})
        Me.mnuSteel.Name = "mnuSteel"
        '
        'mnuCarbonSteel
        '
        Me.mnuCarbonSteel.Name = "mnuCarbonSteel"
        Me.mnuCarbonSteel.Text = "Carbon steel"
        '
        'mnuCold
        '
        Me.mnuCold.Name = "mnuCold"
        Me.mnuCold.Text = "Stainless steel: cold rolled strip"
        '
        'mnuHot1
        '
        Me.mnuHot1.Name = "mnuHot1"
        Me.mnuHot1.Text = "Stainless steel: hot rolled strip"
        '
        'mnuHot2
        '
        Me.mnuHot2.Name = "mnuHot2"
        Me.mnuHot2.Text = "Stainless steel: hot rolled plate"
        '
        'mnuBarsRodsSections
        '
        Me.mnuBarsRodsSections.Name = "mnuBarsRodsSections"
        Me.mnuBarsRodsSections.Text = "Stainless steel: bars, rods and sections"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 15)
        Me.Label10.Text = "Profile type:"
        '
        'Combo1
        '
        Me.Combo1.Location = New System.Drawing.Point(95, 32)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(90, 21)
        Me.Combo1.TabIndex = 0
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.Text = "Section:"
        '
        'Combo2
        '
        Me.Combo2.Location = New System.Drawing.Point(95, 58)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(213, 21)
        Me.Combo2.TabIndex = 1
        Me.Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 15)
        Me.Label8.Text = "Steel grade:"
        '
        'Combo3
        '
        Me.Combo3.Location = New System.Drawing.Point(95, 84)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(213, 21)
        Me.Combo3.TabIndex = 2
        Me.Combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Option1)
        Me.GroupBox1.Controls.Add(Me.Option2)
        Me.GroupBox1.Controls.Add(Me.Option3)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 46)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.Text = "Bending about"
        '
        'Option1
        '
        Me.Option1.Location = New System.Drawing.Point(10, 18)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(80, 20)
        Me.Option1.TabIndex = 4
        Me.Option1.Text = "y-y axis"
        '
        'Option2
        '
        Me.Option2.Location = New System.Drawing.Point(95, 18)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(80, 20)
        Me.Option2.TabIndex = 5
        Me.Option2.Text = "z-z axis"
        '
        'Option3
        '
        Me.Option3.Location = New System.Drawing.Point(180, 18)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(110, 20)
        Me.Option3.TabIndex = 6
        Me.Option3.Text = "both axes"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.TextBox4)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(300, 72)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.Text = "System length:"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 15)
        Me.Label13.Text = "Ly"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(40, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 15)
        Me.Label15.Text = "="
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(60, 19)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(90, 20)
        Me.TextBox4.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(155, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 15)
        Me.Label17.Text = "mm"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 15)
        Me.Label9.Text = "Lz"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(40, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 15)
        Me.Label11.Text = "="
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(60, 44)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(90, 20)
        Me.TextBox5.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(155, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 15)
        Me.Label18.Text = "mm"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Label28)
        Me.Frame3.Controls.Add(Me.Label31)
        Me.Frame3.Controls.Add(Me.txtBuckY)
        Me.Frame3.Controls.Add(Me.Label27)
        Me.Frame3.Controls.Add(Me.Label12)
        Me.Frame3.Controls.Add(Me.Label32)
        Me.Frame3.Controls.Add(Me.txtBuckZ)
        Me.Frame3.Location = New System.Drawing.Point(8, 236)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(300, 72)
        Me.Frame3.TabIndex = 10
        Me.Frame3.Text = "Buckling length ratio:"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 15)
        Me.Label14.Text = "y-y:"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(50, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 15)
        Me.Label28.Text = "ly,fi / Ly"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(118, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(15, 15)
        Me.Label31.Text = "="
        '
        'txtBuckY
        '
        Me.txtBuckY.Location = New System.Drawing.Point(136, 19)
        Me.txtBuckY.Name = "txtBuckY"
        Me.txtBuckY.Size = New System.Drawing.Size(70, 20)
        Me.txtBuckY.TabIndex = 11
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(12, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 15)
        Me.Label27.Text = "z-z:"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(50, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 15)
        Me.Label12.Text = "lz,fi / Lz"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(118, 47)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(15, 15)
        Me.Label32.Text = "="
        '
        'txtBuckZ
        '
        Me.txtBuckZ.Location = New System.Drawing.Point(136, 44)
        Me.txtBuckZ.Name = "txtBuckZ"
        Me.txtBuckZ.Size = New System.Drawing.Size(70, 20)
        Me.txtBuckZ.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 15)
        Me.Label3.Text = "Axial compression load:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(160, 319)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(90, 20)
        Me.TextBox3.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(255, 322)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 15)
        Me.Label2.Text = "kN"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.butMajorAxis)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.butMinorAxis)
        Me.GroupBox3.Location = New System.Drawing.Point(316, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 80)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.Text = "Bending moment diagrams"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 15)
        Me.Label4.Text = "Moments about y-y axis"
        '
        'butMajorAxis
        '
        Me.butMajorAxis.Location = New System.Drawing.Point(180, 20)
        Me.butMajorAxis.Name = "butMajorAxis"
        Me.butMajorAxis.Size = New System.Drawing.Size(100, 24)
        Me.butMajorAxis.TabIndex = 15
        Me.butMajorAxis.Text = "Define"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 15)
        Me.Label5.Text = "Moments about z-z axis"
        '
        'butMinorAxis
        '
        Me.butMinorAxis.Location = New System.Drawing.Point(180, 48)
        Me.butMinorAxis.Name = "butMinorAxis"
        Me.butMinorAxis.Size = New System.Drawing.Size(100, 24)
        Me.butMinorAxis.TabIndex = 16
        Me.butMinorAxis.Text = "None"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton5)
        Me.GroupBox6.Controls.Add(Me.RadioButton6)
        Me.GroupBox6.Controls.Add(Me.RadioButton7)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Text2)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.RadioButton8)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.Text3)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Location = New System.Drawing.Point(316, 112)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(300, 162)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.Text = "Options"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(10, 18)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(280, 20)
        Me.RadioButton5.TabIndex = 18
        Me.RadioButton5.Text = "Critical temperature"
        Me.RadioButton5.Checked = True
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(10, 40)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(280, 20)
        Me.RadioButton6.TabIndex = 19
        Me.RadioButton6.Text = "Fire resistance time (via critical temperature)"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(10, 62)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(280, 20)
        Me.RadioButton7.TabIndex = 20
        Me.RadioButton7.Text = "Resistance at a given temperature"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(28, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 15)
        Me.Label6.Text = "Steel temperature:"
        Me.Label6.Visible = False
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(140, 87)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(12, 15)
        Me.Label41.Text = "θ"
        Me.Label41.Visible = False
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(154, 87)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(12, 15)
        Me.Label43.Text = "="
        Me.Label43.Visible = False
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(170, 84)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(70, 20)
        Me.Text2.TabIndex = 21
        Me.Text2.Visible = False
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(244, 87)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(30, 15)
        Me.Label45.Text = "ºC"
        Me.Label45.Visible = False
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(10, 108)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(280, 20)
        Me.RadioButton8.TabIndex = 22
        Me.RadioButton8.Text = "Resistance at a given time"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(28, 133)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(110, 15)
        Me.Label40.Text = "Fire exposure time:"
        Me.Label40.Visible = False
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(140, 133)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(12, 15)
        Me.Label42.Text = "t"
        Me.Label42.Visible = False
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(154, 133)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(12, 15)
        Me.Label44.Text = "="
        Me.Label44.Visible = False
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(170, 130)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(70, 20)
        Me.Text3.TabIndex = 23
        Me.Text3.Visible = False
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(244, 133)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(30, 15)
        Me.Label46.Text = "min"
        Me.Label46.Visible = False
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(316, 316)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(96, 30)
        Me.Command3.TabIndex = 24
        Me.Command3.Text = "Calculate"
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(418, 316)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(96, 30)
        Me.Command2.TabIndex = 25
        Me.Command2.Text = "Restart"
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(520, 316)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(96, 30)
        Me.Command1.TabIndex = 26
        Me.Command1.Text = "Exit"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.RadioButton1)
        Me.Frame2.Controls.Add(Me.RadioButton2)
        Me.Frame2.Controls.Add(Me.Label19)
        Me.Frame2.Controls.Add(Me.txtEncLatL)
        Me.Frame2.Controls.Add(Me.Label20)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.butDefine)
        Me.Frame2.Location = New System.Drawing.Point(8, 372)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(608, 76)
        Me.Frame2.TabIndex = 27
        Me.Frame2.Text = "Lateral torsional buckling"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.Text = "Allowed"
        Me.RadioButton1.Enabled = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(110, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(110, 20)
        Me.RadioButton2.TabIndex = 29
        Me.RadioButton2.Text = "Not allowed"
        Me.RadioButton2.Checked = True
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(12, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(190, 15)
        Me.Label19.Text = "Length between lateral restraints:"
        Me.Label19.Enabled = False
        '
        'txtEncLatL
        '
        Me.txtEncLatL.Location = New System.Drawing.Point(205, 46)
        Me.txtEncLatL.Name = "txtEncLatL"
        Me.txtEncLatL.Size = New System.Drawing.Size(80, 20)
        Me.txtEncLatL.TabIndex = 30
        Me.txtEncLatL.Enabled = False
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(290, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 15)
        Me.Label20.Text = "mm"
        Me.Label20.Enabled = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(380, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 15)
        Me.Label7.Text = "Loading for LTB:"
        Me.Label7.Enabled = False
        '
        'butDefine
        '
        Me.butDefine.Location = New System.Drawing.Point(495, 43)
        Me.butDefine.Name = "butDefine"
        Me.butDefine.Size = New System.Drawing.Size(100, 24)
        Me.butDefine.TabIndex = 31
        Me.butDefine.Text = "Define..."
        Me.butDefine.Enabled = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 453)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(608, 121)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.Text = "Elastic critical moment"
        Me.GroupBox4.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.TextBox9)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.lblChange)
        Me.Panel1.Controls.Add(Me.radioChangeYes)
        Me.Panel1.Controls.Add(Me.radioChangeNo)
        Me.Panel1.Location = New System.Drawing.Point(8, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(590, 75)
        Me.Panel1.TabIndex = 33
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(4, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 15)
        Me.Label16.Text = "C1 ="
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(48, 2)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox9.TabIndex = 34
        Me.TextBox9.Enabled = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(4, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 15)
        Me.Label21.Text = "C2 ="
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(48, 28)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox8.TabIndex = 35
        Me.TextBox8.Enabled = False
        '
        'lblChange
        '
        Me.lblChange.Location = New System.Drawing.Point(4, 56)
        Me.lblChange.Name = "lblChange"
        Me.lblChange.Size = New System.Drawing.Size(180, 13)
        Me.lblChange.Text = "Change C1, C2 and Mcr?"
        '
        'radioChangeYes
        '
        Me.radioChangeYes.Location = New System.Drawing.Point(190, 53)
        Me.radioChangeYes.Name = "radioChangeYes"
        Me.radioChangeYes.Size = New System.Drawing.Size(55, 20)
        Me.radioChangeYes.TabIndex = 36
        Me.radioChangeYes.Text = "Yes"
        '
        'radioChangeNo
        '
        Me.radioChangeNo.Location = New System.Drawing.Point(250, 53)
        Me.radioChangeNo.Name = "radioChangeNo"
        Me.radioChangeNo.Size = New System.Drawing.Size(55, 20)
        Me.radioChangeNo.TabIndex = 37
        Me.radioChangeNo.Text = "No"
        Me.radioChangeNo.Checked = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.txtMcr)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Location = New System.Drawing.Point(8, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(590, 26)
        Me.Panel2.TabIndex = 38
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(4, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 15)
        Me.Label30.Text = "Mcr ="
        '
        'txtMcr
        '
        Me.txtMcr.Location = New System.Drawing.Point(48, 2)
        Me.txtMcr.Name = "txtMcr"
        Me.txtMcr.Size = New System.Drawing.Size(80, 20)
        Me.txtMcr.TabIndex = 39
        Me.txtMcr.Enabled = False
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(133, 5)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(40, 15)
        Me.Label47.Text = "kNm"
        '
        'calc_FlexãoComposta
        '
        Me.ClientSize = New System.Drawing.Size(624, 451)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bending and axial compression"
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Combo3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.GroupBox4)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "calc_FlexãoComposta"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComoCalcularATemperaturaCríticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReductionFactorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
