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
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.butDefine = New System.Windows.Forms.Button
        Me.butMajorAxis = New System.Windows.Forms.Button
        Me.butMinorAxis = New System.Windows.Forms.Button
        Me.lblChange = New System.Windows.Forms.Label
        Me.mnuBarsRodsSections = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCarbonSteel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCold = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHot1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHot2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSteel = New System.Windows.Forms.ContextMenuStrip
        Me.radioChangeNo = New System.Windows.Forms.RadioButton
        Me.radioChangeYes = New System.Windows.Forms.RadioButton
        Me.txtBuckY = New System.Windows.Forms.TextBox
        Me.txtBuckZ = New System.Windows.Forms.TextBox
        Me.txtEncLatL = New System.Windows.Forms.TextBox
        Me.txtMcr = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "AboutToolStripMenuItem"
        '
        'Combo1
        '
        Me.Combo1.Location = New System.Drawing.Point(10, 30)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(160, 22)
        '
        'Combo2
        '
        Me.Combo2.Location = New System.Drawing.Point(10, 56)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(160, 22)
        '
        'Combo3
        '
        Me.Combo3.Location = New System.Drawing.Point(10, 82)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(160, 22)
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(10, 108)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(160, 22)
        Me.Command2.Text = "Command2"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(10, 134)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(160, 22)
        Me.Command3.Text = "Command3"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "ExitToolStripMenuItem"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "FileToolStripMenuItem"
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(10, 160)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(160, 22)
        Me.Frame2.Text = "Frame2"
        '
        'Frame3
        '
        Me.Frame3.Location = New System.Drawing.Point(10, 186)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(160, 22)
        Me.Frame3.Text = "Frame3"
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(10, 212)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox4.Text = "GroupBox4"
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(10, 238)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox5.Text = "GroupBox5"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "HelpToolStripMenuItem"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 22)
        Me.Label1.Text = "Label1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 290)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 22)
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 316)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 22)
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 342)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 22)
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 368)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 22)
        Me.Label6.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 394)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 22)
        Me.Label7.Text = "Label7"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 420)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 22)
        Me.Label9.Text = "Label9"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 446)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 22)
        Me.Label11.Text = "Label11"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 472)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 22)
        Me.Label12.Text = "Label12"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(180, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 22)
        Me.Label13.Text = "Label13"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(180, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 22)
        Me.Label14.Text = "Label14"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(180, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 22)
        Me.Label15.Text = "Label15"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(180, 108)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 22)
        Me.Label17.Text = "Label17"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(180, 134)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 22)
        Me.Label18.Text = "Label18"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(180, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 22)
        Me.Label19.Text = "Label19"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(180, 186)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 22)
        Me.Label20.Text = "Label20"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(180, 212)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(160, 22)
        Me.Label27.Text = "Label27"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(180, 238)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 22)
        Me.Label28.Text = "Label28"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(180, 264)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 22)
        Me.Label30.Text = "Label30"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(180, 290)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 22)
        Me.Label31.Text = "Label31"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(180, 316)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 22)
        Me.Label32.Text = "Label32"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(180, 342)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(160, 22)
        Me.Label40.Text = "Label40"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(180, 368)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(160, 22)
        Me.Label41.Text = "Label41"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(180, 394)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(160, 22)
        Me.Label42.Text = "Label42"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(180, 420)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(160, 22)
        Me.Label43.Text = "Label43"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(180, 446)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(160, 22)
        Me.Label44.Text = "Label44"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(180, 472)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(160, 22)
        Me.Label45.Text = "Label45"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(350, 30)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(160, 22)
        Me.Label46.Text = "Label46"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(350, 56)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(160, 22)
        Me.Label47.Text = "Label47"
        '
        'Option1
        '
        Me.Option1.Location = New System.Drawing.Point(350, 82)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(160, 22)
        Me.Option1.Text = "Option1"
        '
        'Option2
        '
        Me.Option2.Location = New System.Drawing.Point(350, 108)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(160, 22)
        Me.Option2.Text = "Option2"
        '
        'Option3
        '
        Me.Option3.Location = New System.Drawing.Point(350, 134)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(160, 22)
        Me.Option3.Text = "Option3"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(350, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 22)
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(350, 186)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(160, 22)
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(350, 212)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton1.Text = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(350, 238)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton2.Text = "RadioButton2"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(350, 264)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton5.Text = "RadioButton5"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(350, 290)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton6.Text = "RadioButton6"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(350, 316)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton7.Text = "RadioButton7"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(350, 342)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton8.Text = "RadioButton8"
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(350, 368)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(160, 22)
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(350, 394)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(350, 420)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(350, 446)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(350, 472)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(520, 30)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(520, 56)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(160, 22)
        '
        'butDefine
        '
        Me.butDefine.Location = New System.Drawing.Point(520, 82)
        Me.butDefine.Name = "butDefine"
        Me.butDefine.Size = New System.Drawing.Size(160, 22)
        Me.butDefine.Text = "butDefine"
        '
        'butMajorAxis
        '
        Me.butMajorAxis.Location = New System.Drawing.Point(520, 108)
        Me.butMajorAxis.Name = "butMajorAxis"
        Me.butMajorAxis.Size = New System.Drawing.Size(160, 22)
        Me.butMajorAxis.Text = "butMajorAxis"
        '
        'butMinorAxis
        '
        Me.butMinorAxis.Location = New System.Drawing.Point(520, 134)
        Me.butMinorAxis.Name = "butMinorAxis"
        Me.butMinorAxis.Size = New System.Drawing.Size(160, 22)
        Me.butMinorAxis.Text = "butMinorAxis"
        '
        'lblChange
        '
        Me.lblChange.Location = New System.Drawing.Point(520, 160)
        Me.lblChange.Name = "lblChange"
        Me.lblChange.Size = New System.Drawing.Size(160, 22)
        Me.lblChange.Text = "lblChange"
        '
        'mnuBarsRodsSections
        '
        Me.mnuBarsRodsSections.Name = "mnuBarsRodsSections"
        Me.mnuBarsRodsSections.Text = "mnuBarsRodsSections"
        '
        'mnuCarbonSteel
        '
        Me.mnuCarbonSteel.Name = "mnuCarbonSteel"
        Me.mnuCarbonSteel.Text = "mnuCarbonSteel"
        '
        'mnuCold
        '
        Me.mnuCold.Name = "mnuCold"
        Me.mnuCold.Text = "mnuCold"
        '
        'mnuHot1
        '
        Me.mnuHot1.Name = "mnuHot1"
        Me.mnuHot1.Text = "mnuHot1"
        '
        'mnuHot2
        '
        Me.mnuHot2.Name = "mnuHot2"
        Me.mnuHot2.Text = "mnuHot2"
        '
        'mnuSteel
        '
        '
        'radioChangeNo
        '
        Me.radioChangeNo.Location = New System.Drawing.Point(520, 186)
        Me.radioChangeNo.Name = "radioChangeNo"
        Me.radioChangeNo.Size = New System.Drawing.Size(160, 22)
        Me.radioChangeNo.Text = "radioChangeNo"
        '
        'radioChangeYes
        '
        Me.radioChangeYes.Location = New System.Drawing.Point(520, 212)
        Me.radioChangeYes.Name = "radioChangeYes"
        Me.radioChangeYes.Size = New System.Drawing.Size(160, 22)
        Me.radioChangeYes.Text = "radioChangeYes"
        '
        'txtBuckY
        '
        Me.txtBuckY.Location = New System.Drawing.Point(520, 238)
        Me.txtBuckY.Name = "txtBuckY"
        Me.txtBuckY.Size = New System.Drawing.Size(160, 22)
        '
        'txtBuckZ
        '
        Me.txtBuckZ.Location = New System.Drawing.Point(520, 264)
        Me.txtBuckZ.Name = "txtBuckZ"
        Me.txtBuckZ.Size = New System.Drawing.Size(160, 22)
        '
        'txtEncLatL
        '
        Me.txtEncLatL.Location = New System.Drawing.Point(520, 290)
        Me.txtEncLatL.Name = "txtEncLatL"
        Me.txtEncLatL.Size = New System.Drawing.Size(160, 22)
        '
        'txtMcr
        '
        Me.txtMcr.Location = New System.Drawing.Point(520, 316)
        Me.txtMcr.Name = "txtMcr"
        Me.txtMcr.Size = New System.Drawing.Size(160, 22)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem, Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem, Me.mnuBarsRodsSections, Me.mnuCarbonSteel, Me.mnuCold, Me.mnuHot1, Me.mnuHot2})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'calc_FlexãoComposta
        '
        Me.ClientSize = New System.Drawing.Size(690, 508)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Combo3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Option1)
        Me.Controls.Add(Me.Option2)
        Me.Controls.Add(Me.Option3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.RadioButton6)
        Me.Controls.Add(Me.RadioButton7)
        Me.Controls.Add(Me.RadioButton8)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.butDefine)
        Me.Controls.Add(Me.butMajorAxis)
        Me.Controls.Add(Me.butMinorAxis)
        Me.Controls.Add(Me.lblChange)
        Me.Controls.Add(Me.radioChangeNo)
        Me.Controls.Add(Me.radioChangeYes)
        Me.Controls.Add(Me.txtBuckY)
        Me.Controls.Add(Me.txtBuckZ)
        Me.Controls.Add(Me.txtEncLatL)
        Me.Controls.Add(Me.txtMcr)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "calc_FlexãoComposta"
        Me.Text = "calc_FlexãoComposta"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
End Class
