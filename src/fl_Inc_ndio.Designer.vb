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
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SuspendLayout()
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "AboutToolStripMenuItem"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(10, 30)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox1.Text = "CheckBox1"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(10, 56)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox2.Text = "CheckBox2"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(10, 82)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox3.Text = "CheckBox3"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(10, 108)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox4.Text = "CheckBox4"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(10, 134)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox5.Text = "CheckBox5"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(10, 160)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox6.Text = "CheckBox6"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(10, 186)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox7.Text = "CheckBox7"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(10, 212)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox8.Text = "CheckBox8"
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(10, 238)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox9.Text = "CheckBox9"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(10, 264)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox10.Text = "CheckBox10"
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(10, 290)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox11.Text = "CheckBox11"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(10, 316)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(160, 22)
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(10, 342)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(160, 22)
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(10, 368)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(160, 22)
        Me.Command2.Text = "Command2"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(10, 394)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(160, 22)
        Me.Command3.Text = "Command3"
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Text = "CustomizeToolStripMenuItem"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "ExitToolStripMenuItem"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(10, 420)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox1.Text = "GroupBox1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(10, 446)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox2.Text = "GroupBox2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(10, 472)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox3.Text = "GroupBox3"
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(180, 30)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox4.Text = "GroupBox4"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(180, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 22)
        Me.Label1.Text = "Label1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(180, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 22)
        Me.Label10.Text = "Label10"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(180, 108)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 22)
        Me.Label31.Text = "Label31"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(180, 134)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 22)
        Me.Label32.Text = "Label32"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(180, 160)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(160, 22)
        Me.Label34.Text = "Label34"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(180, 186)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(160, 22)
        Me.Label35.Text = "Label35"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(180, 212)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(160, 22)
        Me.Label45.Text = "Label45"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(180, 238)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(160, 22)
        Me.Label54.Text = "Label54"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(180, 264)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(160, 22)
        Me.Label72.Text = "Label72"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(180, 290)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(160, 22)
        Me.Label76.Text = "Label76"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(180, 316)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(160, 22)
        Me.Label77.Text = "Label77"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(180, 342)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(160, 22)
        Me.Label79.Text = "Label79"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(180, 368)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(160, 22)
        Me.Label80.Text = "Label80"
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(180, 394)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(160, 22)
        Me.Label81.Text = "Label81"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(180, 420)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(160, 22)
        Me.Label82.Text = "Label82"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(180, 446)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(160, 22)
        Me.Label83.Text = "Label83"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(180, 472)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(160, 22)
        Me.Label84.Text = "Label84"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(350, 30)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(160, 22)
        Me.Label85.Text = "Label85"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(350, 56)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(160, 22)
        Me.Label86.Text = "Label86"
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(350, 82)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(160, 22)
        Me.Label87.Text = "Label87"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(350, 108)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(160, 22)
        Me.Label88.Text = "Label88"
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(350, 134)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(160, 22)
        Me.Label89.Text = "Label89"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(350, 160)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(160, 22)
        Me.Label90.Text = "Label90"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(350, 186)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(160, 22)
        Me.Label91.Text = "Label91"
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(350, 212)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(160, 22)
        Me.Label92.Text = "Label92"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(350, 238)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(160, 22)
        Me.Label94.Text = "Label94"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(350, 264)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(160, 22)
        Me.Label95.Text = "Label95"
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(350, 290)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(160, 22)
        Me.Label96.Text = "Label96"
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(350, 316)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(160, 22)
        Me.Label97.Text = "Label97"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(350, 342)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(160, 22)
        Me.Label98.Text = "Label98"
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(350, 368)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(160, 22)
        Me.Label101.Text = "Label101"
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(350, 394)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(160, 22)
        Me.Label103.Text = "Label103"
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(350, 420)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(160, 22)
        Me.Label107.Text = "Label107"
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(350, 446)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(160, 22)
        Me.Label108.Text = "Label108"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(350, 472)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 22)
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(520, 30)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton1.Text = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(520, 56)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton2.Text = "RadioButton2"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(520, 82)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton3.Text = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(520, 108)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton4.Text = "RadioButton4"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(520, 134)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton5.Text = "RadioButton5"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(520, 160)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton6.Text = "RadioButton6"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(520, 186)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton7.Text = "RadioButton7"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(520, 212)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton8.Text = "RadioButton8"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(520, 238)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(520, 264)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(520, 290)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(520, 316)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(520, 342)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(520, 368)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(520, 394)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(520, 420)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(520, 446)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(520, 472)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(690, 30)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(690, 56)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(690, 82)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(690, 108)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(690, 134)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(690, 160)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(690, 186)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(690, 212)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(690, 238)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(690, 264)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(690, 290)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(160, 22)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'ToolStripSeparator1
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.CustomizeToolStripMenuItem, Me.ExitToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator1})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'fl_Incêndio
        '
        Me.ClientSize = New System.Drawing.Size(860, 508)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.Label107)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.RadioButton6)
        Me.Controls.Add(Me.RadioButton7)
        Me.Controls.Add(Me.RadioButton8)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "fl_Incêndio"
        Me.Text = "fl_Incêndio"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
End Class
