<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fl_Incêndio
    Inherits System.Windows.Forms.Form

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
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "&Open..."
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
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomizeToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Text = "&Report..."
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
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 20)
        Me.Label10.Text = "Occupancy"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(110, 34)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(272, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(12, 64)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(255, 20)
        Me.Label32.Text = "Characteristic fire load density, qf,k"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(270, 61)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(60, 20)
        Me.TextBox11.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(334, 64)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 20)
        Me.Label34.Text = "MJ/m²"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(12, 90)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(255, 20)
        Me.Label31.Text = "Fire growth rate, tα"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(270, 87)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox2.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(334, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 20)
        Me.Label1.Text = "s"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(12, 116)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(255, 20)
        Me.Label35.Text = "Rate of heat release density, RHRf"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(270, 113)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(60, 20)
        Me.TextBox16.TabIndex = 3
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(334, 116)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(48, 20)
        Me.Label76.Text = "kW/m²"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 142)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 74)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Automatic fire suppression"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(284, 22)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Automatic water extinguishing system"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(300, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(56, 20)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "1.0"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(10, 44)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(198, 22)
        Me.CheckBox2.TabIndex = 7
        Me.CheckBox2.Text = "Independent water supplies:"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(210, 44)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(40, 22)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.Text = "1"
        Me.RadioButton1.Enabled = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(252, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(40, 22)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.Text = "2"
        Me.RadioButton2.Enabled = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(300, 45)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(56, 20)
        Me.TextBox2.TabIndex = 10
        Me.TextBox2.Text = "1.0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 220)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(370, 100)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Automatic fire detection"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(284, 22)
        Me.CheckBox3.TabIndex = 12
        Me.CheckBox3.Text = "Automatic fire detection and alarm by heat"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(300, 19)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(56, 20)
        Me.TextBox3.TabIndex = 13
        Me.TextBox3.Text = "1.0"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(10, 44)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(284, 22)
        Me.CheckBox4.TabIndex = 14
        Me.CheckBox4.Text = "Automatic fire detection and alarm by smoke"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(300, 45)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(56, 20)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.Text = "1.0"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(10, 70)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(284, 22)
        Me.CheckBox5.TabIndex = 16
        Me.CheckBox5.Text = "Automatic alarm transmission to fire brigade"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(300, 71)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(56, 20)
        Me.TextBox5.TabIndex = 17
        Me.TextBox5.Text = "1.0"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Controls.Add(Me.CheckBox7)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.CheckBox8)
        Me.GroupBox3.Controls.Add(Me.TextBox8)
        Me.GroupBox3.Controls.Add(Me.CheckBox11)
        Me.GroupBox3.Controls.Add(Me.CheckBox9)
        Me.GroupBox3.Controls.Add(Me.TextBox9)
        Me.GroupBox3.Controls.Add(Me.CheckBox10)
        Me.GroupBox3.Controls.Add(Me.TextBox10)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 324)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(370, 152)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Manual fire suppression"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(284, 22)
        Me.CheckBox6.TabIndex = 19
        Me.CheckBox6.Text = "Work fire brigade"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(300, 19)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(56, 20)
        Me.TextBox6.TabIndex = 20
        Me.TextBox6.Text = "1.0"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(10, 44)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(284, 22)
        Me.CheckBox7.TabIndex = 21
        Me.CheckBox7.Text = "Off-site fire brigade"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(300, 45)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(56, 20)
        Me.TextBox7.TabIndex = 22
        Me.TextBox7.Text = "1.0"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(10, 70)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(150, 22)
        Me.CheckBox8.TabIndex = 23
        Me.CheckBox8.Text = "Safe access routes"
        Me.CheckBox8.Checked = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(300, 71)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(56, 20)
        Me.TextBox8.TabIndex = 24
        Me.TextBox8.Text = "1.0"
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(164, 70)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(130, 22)
        Me.CheckBox11.TabIndex = 25
        Me.CheckBox11.Text = "very safe"
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(10, 96)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(284, 22)
        Me.CheckBox9.TabIndex = 26
        Me.CheckBox9.Text = "Fire fighting devices"
        Me.CheckBox9.Checked = True
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(300, 97)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(56, 20)
        Me.TextBox9.TabIndex = 27
        Me.TextBox9.Text = "1.0"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(10, 122)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(284, 22)
        Me.CheckBox10.TabIndex = 28
        Me.CheckBox10.Text = "Smoke exhaust system"
        Me.CheckBox10.Checked = True
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(300, 123)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(56, 20)
        Me.TextBox10.TabIndex = 29
        Me.TextBox10.Text = "1.0"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(12, 486)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(250, 20)
        Me.Label86.Text = "Product of the factors δni"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(270, 486)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(60, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(398, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(296, 20)
        Me.Label2.Text = "Combustion factor, m"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(700, 34)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(56, 20)
        Me.TextBox12.TabIndex = 30
        Me.TextBox12.Text = "0.8"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(398, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(296, 20)
        Me.Label3.Text = "Fire activation risk due to the floor area, δq1"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(700, 60)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(56, 20)
        Me.TextBox14.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(398, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(296, 20)
        Me.Label4.Text = "Fire activation risk due to the occupancy, δq2"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(700, 86)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(56, 20)
        Me.TextBox15.TabIndex = 32
        Me.TextBox15.Text = "1.0"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(398, 116)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(296, 20)
        Me.Label72.Text = "Design fire load density,"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(524, 140)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(170, 20)
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(524, 164)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(10, 20)
        Me.Label79.Text = "q"
        Me.Label79.Enabled = False
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(534, 170)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(24, 14)
        Me.Label80.Text = "f,d"
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label80.Enabled = False
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(558, 164)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(14, 20)
        Me.Label81.Text = "="
        Me.Label81.Enabled = False
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(574, 161)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(60, 20)
        Me.TextBox13.TabIndex = 33
        Me.TextBox13.Enabled = False
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(638, 164)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(56, 20)
        Me.Label82.Text = "MJ/m²"
        Me.Label82.Enabled = False
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(410, 138)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(110, 22)
        Me.RadioButton4.TabIndex = 34
        Me.RadioButton4.Text = "calculated:"
        Me.RadioButton4.Checked = True
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(410, 162)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(110, 22)
        Me.RadioButton3.TabIndex = 35
        Me.RadioButton3.Text = "given:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label107)
        Me.GroupBox4.Controls.Add(Me.Label98)
        Me.GroupBox4.Controls.Add(Me.TextBox19)
        Me.GroupBox4.Controls.Add(Me.Label103)
        Me.GroupBox4.Controls.Add(Me.Label91)
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.Label92)
        Me.GroupBox4.Controls.Add(Me.Label108)
        Me.GroupBox4.Controls.Add(Me.Label83)
        Me.GroupBox4.Controls.Add(Me.TextBox20)
        Me.GroupBox4.Controls.Add(Me.Label84)
        Me.GroupBox4.Controls.Add(Me.Label101)
        Me.GroupBox4.Controls.Add(Me.Label85)
        Me.GroupBox4.Controls.Add(Me.TextBox18)
        Me.GroupBox4.Controls.Add(Me.Label87)
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.RadioButton8)
        Me.GroupBox4.Location = New System.Drawing.Point(398, 194)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(374, 232)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Localised fire"
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(10, 22)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(234, 20)
        Me.Label107.Text = "Distance from fire source to ceiling,"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(248, 22)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(38, 20)
        Me.Label98.Text = "H ="
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(290, 19)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(56, 20)
        Me.TextBox19.TabIndex = 37
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(350, 22)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(20, 20)
        Me.Label103.Text = "m"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(10, 48)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(200, 20)
        Me.Label91.Text = "Fire size:"
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label94)
        Me.Panel1.Controls.Add(Me.Label95)
        Me.Panel1.Controls.Add(Me.Label96)
        Me.Panel1.Controls.Add(Me.TextBox17)
        Me.Panel1.Controls.Add(Me.Label97)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.TextBox21)
        Me.Panel1.Controls.Add(Me.Label90)
        Me.Panel1.Controls.Add(Me.RadioButton5)
        Me.Panel1.Controls.Add(Me.RadioButton6)
        Me.Panel1.Location = New System.Drawing.Point(6, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(362, 54)
        Me.Panel1.TabIndex = 38
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(24, 6)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(206, 20)
        Me.Label45.Text = "Maximum area of the fire,"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(234, 6)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(12, 20)
        Me.Label94.Text = "A"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(246, 12)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(16, 14)
        Me.Label95.Text = "fi"
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(264, 6)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(14, 20)
        Me.Label96.Text = "="
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(284, 3)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(56, 20)
        Me.TextBox17.TabIndex = 39
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(344, 6)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(18, 20)
        Me.Label97.Text = "m²"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(24, 32)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(206, 20)
        Me.Label88.Text = "Diameter of the fire,"
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(246, 32)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(34, 20)
        Me.Label89.Text = "D ="
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(284, 29)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(56, 20)
        Me.TextBox21.TabIndex = 40
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(344, 32)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(18, 20)
        Me.Label90.Text = "m"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(4, 4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(18, 20)
        Me.RadioButton5.TabIndex = 41
        Me.RadioButton5.Text = ""
        Me.RadioButton5.Checked = True
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(4, 30)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(18, 20)
        Me.RadioButton6.TabIndex = 42
        Me.RadioButton6.Text = ""
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(10, 126)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(200, 20)
        Me.Label92.Text = "Openings:"
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(10, 176)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(234, 20)
        Me.Label108.Text = "Mean height of the vertical openings,"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(248, 176)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(40, 20)
        Me.Label83.Text = "heq ="
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(290, 173)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(56, 20)
        Me.TextBox20.TabIndex = 43
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(350, 176)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(20, 20)
        Me.Label84.Text = "m"
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(10, 202)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(234, 20)
        Me.Label101.Text = "Total area of the vertical openings,"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(248, 202)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 20)
        Me.Label85.Text = "Av ="
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(290, 199)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(56, 20)
        Me.TextBox18.TabIndex = 44
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(350, 202)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(22, 20)
        Me.Label87.Text = "m²"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(16, 146)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(150, 22)
        Me.RadioButton7.TabIndex = 45
        Me.RadioButton7.Text = "Vertical openings"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(180, 146)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(150, 22)
        Me.RadioButton8.TabIndex = 46
        Me.RadioButton8.Text = "No openings"
        Me.RadioButton8.Checked = True
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(12, 522)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(120, 30)
        Me.Command2.TabIndex = 47
        Me.Command2.Text = "<< Back"
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(332, 522)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(120, 30)
        Me.Command1.TabIndex = 48
        Me.Command1.Text = "Exit"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(652, 522)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(120, 30)
        Me.Command3.TabIndex = 49
        Me.Command3.Text = "Next >>"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Elefir-EN thermal files (*.thermal)|*.thermal|All files (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Open"
        '
        'fl_Incêndio
        '
        Me.ClientSize = New System.Drawing.Size(784, 564)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Command3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "fl_Incêndio"
        Me.Text = "Localised fire"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
