<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_Flexão
    Inherits frmSecçãoAço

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
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComoCalcularATemperaturaCríticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReductionFactorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.optMajorAxis = New System.Windows.Forms.RadioButton
        Me.optWeakAxis = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.optNO_LTB = New System.Windows.Forms.RadioButton
        Me.optWith_LTB = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Text4 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.butDefine = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblK1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblK2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.optCriticalTemperatureFunctionLoads = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.optLoadFunctionTemperature = New System.Windows.Forms.RadioButton
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.optLoadFunctionTime = New System.Windows.Forms.RadioButton
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.optFireResistanceFunctionLoads = New System.Windows.Forms.RadioButton
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(640, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Restart"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Combo1)
        Me.GroupBox2.Controls.Add(Me.Combo2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Combo3)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 92)
        Me.GroupBox2.Text = "Section and steel"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.Text = "Profile:"
        '
        'Combo1
        '
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Location = New System.Drawing.Point(74, 20)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(64, 21)
        '
        'Combo2
        '
        Me.Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2.Location = New System.Drawing.Point(142, 20)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(151, 21)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.Text = "Steel:"
        '
        'Combo3
        '
        Me.Combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3.Location = New System.Drawing.Point(74, 54)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(216, 21)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optMajorAxis)
        Me.GroupBox3.Controls.Add(Me.optWeakAxis)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 126)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 46)
        Me.GroupBox3.Text = "Bending axis"
        '
        'optMajorAxis
        '
        Me.optMajorAxis.Location = New System.Drawing.Point(12, 18)
        Me.optMajorAxis.Name = "optMajorAxis"
        Me.optMajorAxis.Size = New System.Drawing.Size(136, 22)
        Me.optMajorAxis.Text = "Major axis (y-y)"
        '
        'optWeakAxis
        '
        Me.optWeakAxis.Location = New System.Drawing.Point(152, 18)
        Me.optWeakAxis.Name = "optWeakAxis"
        Me.optWeakAxis.Size = New System.Drawing.Size(140, 22)
        Me.optWeakAxis.Text = "Minor axis (z-z)"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.optNO_LTB)
        Me.Frame2.Controls.Add(Me.optWith_LTB)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Text4)
        Me.Frame2.Controls.Add(Me.Label11)
        Me.Frame2.Controls.Add(Me.butDefine)
        Me.Frame2.Location = New System.Drawing.Point(8, 176)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(300, 112)
        Me.Frame2.Text = "Lateral torsional buckling"
        '
        'optNO_LTB
        '
        Me.optNO_LTB.Location = New System.Drawing.Point(12, 18)
        Me.optNO_LTB.Name = "optNO_LTB"
        Me.optNO_LTB.Size = New System.Drawing.Size(280, 20)
        Me.optNO_LTB.Text = "Without lateral torsional buckling"
        '
        'optWith_LTB
        '
        Me.optWith_LTB.Location = New System.Drawing.Point(12, 38)
        Me.optWith_LTB.Name = "optWith_LTB"
        Me.optWith_LTB.Size = New System.Drawing.Size(280, 20)
        Me.optWith_LTB.Text = "With lateral torsional buckling"
        '
        'Label9
        '
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(28, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(262, 16)
        Me.Label9.Text = "Length between lateral restraints:"
        '
        'Label7
        '
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(28, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 16)
        Me.Label7.Text = "L ="
        '
        'Text4
        '
        Me.Text4.Enabled = False
        Me.Text4.Location = New System.Drawing.Point(60, 83)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(70, 20)
        '
        'Label11
        '
        Me.Label11.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(134, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.Text = "mm"
        '
        'butDefine
        '
        Me.butDefine.Enabled = False
        Me.butDefine.Location = New System.Drawing.Point(190, 80)
        Me.butDefine.Name = "butDefine"
        Me.butDefine.Size = New System.Drawing.Size(100, 26)
        Me.butDefine.Text = "Define"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.lblK1)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.lblK2)
        Me.Frame1.Controls.Add(Me.Button2)
        Me.Frame1.Location = New System.Drawing.Point(8, 292)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(300, 94)
        Me.Frame1.Text = "Adaptation factors"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.Text = "Temperature across the section"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(212, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 16)
        Me.Label6.Text = "κ1 ="
        '
        'lblK1
        '
        Me.lblK1.Location = New System.Drawing.Point(248, 22)
        Me.lblK1.Name = "lblK1"
        Me.lblK1.Size = New System.Drawing.Size(44, 16)
        Me.lblK1.Text = "?"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.Text = "Temperature along the beam"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(212, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 16)
        Me.Label8.Text = "κ2 ="
        '
        'lblK2
        '
        Me.lblK2.Location = New System.Drawing.Point(248, 44)
        Me.lblK2.Name = "lblK2"
        Me.lblK2.Size = New System.Drawing.Size(44, 16)
        Me.lblK2.Text = "?"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(190, 62)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 26)
        Me.Button2.Text = "Define"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Visible = False
        Me.GroupBox1.Location = New System.Drawing.Point(8, 292)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 138)
        Me.GroupBox1.Text = "Lateral torsional buckling parameters"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 16)
        Me.Label10.Text = "C1 ="
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(50, 21)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(70, 20)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(150, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 16)
        Me.Label12.Text = "C2 ="
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(190, 21)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(70, 20)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 16)
        Me.Label13.Text = "Mcr ="
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(50, 47)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(70, 20)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(124, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.Text = "kNm"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.Text = "C1, C2, Mcr:"
        '
        'RadioButton4
        '
        Me.RadioButton4.Checked = True
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Location = New System.Drawing.Point(104, 84)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(188, 20)
        Me.RadioButton4.Text = "calculated"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(104, 106)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(188, 20)
        Me.RadioButton3.Text = "user-defined"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.optCriticalTemperatureFunctionLoads)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Text1)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.optLoadFunctionTemperature)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Text2)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.optLoadFunctionTime)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Text3)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.optFireResistanceFunctionLoads)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Location = New System.Drawing.Point(316, 30)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(316, 250)
        Me.GroupBox4.Text = "Calculation"
        '
        'optCriticalTemperatureFunctionLoads
        '
        Me.optCriticalTemperatureFunctionLoads.Checked = True
        Me.optCriticalTemperatureFunctionLoads.TabStop = True
        Me.optCriticalTemperatureFunctionLoads.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCriticalTemperatureFunctionLoads.Location = New System.Drawing.Point(10, 20)
        Me.optCriticalTemperatureFunctionLoads.Name = "optCriticalTemperatureFunctionLoads"
        Me.optCriticalTemperatureFunctionLoads.Size = New System.Drawing.Size(296, 22)
        Me.optCriticalTemperatureFunctionLoads.Text = "Critical temperature for a design moment"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(30, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 16)
        Me.Label23.Text = "M"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(43, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 14)
        Me.Label18.Text = "fi,Ed ="
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(90, 46)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(80, 20)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(174, 49)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 16)
        Me.Label38.Text = "kNm"
        '
        'optLoadFunctionTemperature
        '
        Me.optLoadFunctionTemperature.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoadFunctionTemperature.Location = New System.Drawing.Point(10, 76)
        Me.optLoadFunctionTemperature.Name = "optLoadFunctionTemperature"
        Me.optLoadFunctionTemperature.Size = New System.Drawing.Size(296, 22)
        Me.optLoadFunctionTemperature.Text = "Design moment resistance at a temperature"
        '
        'Label37
        '
        Me.Label37.Visible = False
        Me.Label37.Location = New System.Drawing.Point(30, 105)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(12, 16)
        Me.Label37.Text = "θ"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Visible = False
        Me.Label21.Location = New System.Drawing.Point(41, 109)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(12, 14)
        Me.Label21.Text = "a"
        '
        'Label19
        '
        Me.Label19.Visible = False
        Me.Label19.Location = New System.Drawing.Point(60, 105)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 16)
        Me.Label19.Text = "="
        '
        'Text2
        '
        Me.Text2.Visible = False
        Me.Text2.Location = New System.Drawing.Point(90, 102)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(80, 20)
        '
        'Label26
        '
        Me.Label26.Visible = False
        Me.Label26.Location = New System.Drawing.Point(174, 105)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 16)
        Me.Label26.Text = "ºC"
        '
        'optLoadFunctionTime
        '
        Me.optLoadFunctionTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoadFunctionTime.Location = New System.Drawing.Point(10, 132)
        Me.optLoadFunctionTime.Name = "optLoadFunctionTime"
        Me.optLoadFunctionTime.Size = New System.Drawing.Size(296, 22)
        Me.optLoadFunctionTime.Text = "Design moment resistance after a fire exposure time"
        '
        'Label20
        '
        Me.Label20.Visible = False
        Me.Label20.Location = New System.Drawing.Point(30, 161)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(10, 16)
        Me.Label20.Text = "t"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Visible = False
        Me.Label22.Location = New System.Drawing.Point(39, 165)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 14)
        Me.Label22.Text = "fi"
        '
        'Label39
        '
        Me.Label39.Visible = False
        Me.Label39.Location = New System.Drawing.Point(60, 161)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(14, 16)
        Me.Label39.Text = "="
        '
        'Text3
        '
        Me.Text3.Visible = False
        Me.Text3.Location = New System.Drawing.Point(90, 158)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(80, 20)
        '
        'Label36
        '
        Me.Label36.Visible = False
        Me.Label36.Location = New System.Drawing.Point(174, 161)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 16)
        Me.Label36.Text = "min"
        '
        'optFireResistanceFunctionLoads
        '
        Me.optFireResistanceFunctionLoads.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFireResistanceFunctionLoads.Location = New System.Drawing.Point(10, 188)
        Me.optFireResistanceFunctionLoads.Name = "optFireResistanceFunctionLoads"
        Me.optFireResistanceFunctionLoads.Size = New System.Drawing.Size(296, 22)
        Me.optFireResistanceFunctionLoads.Text = "Fire resistance time for a design moment"
        '
        'Label41
        '
        Me.Label41.Visible = False
        Me.Label41.Location = New System.Drawing.Point(30, 217)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(14, 16)
        Me.Label41.Text = "M"
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Visible = False
        Me.Label42.Location = New System.Drawing.Point(43, 221)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 14)
        Me.Label42.Text = "fi,Ed ="
        '
        'TextBox4
        '
        Me.TextBox4.Visible = False
        Me.TextBox4.Location = New System.Drawing.Point(90, 214)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        '
        'Label43
        '
        Me.Label43.Visible = False
        Me.Label43.Location = New System.Drawing.Point(174, 217)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 16)
        Me.Label43.Text = "kNm"
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(316, 292)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(150, 32)
        Me.Command1.Text = "Exit"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(482, 292)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(150, 32)
        Me.Command3.Text = "Calculate"
        '
        'calc_Flexão
        '
        Me.ClientSize = New System.Drawing.Size(640, 409)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "calc_Flexão"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bending"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComoCalcularATemperaturaCríticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReductionFactorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optWeakAxis As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
End Class
