<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pIncêndio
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
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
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
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(720, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "New"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Text = "Save as..."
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
        Me.CustomizeToolStripMenuItem.Text = "Report..."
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
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(12, 32)
        Me.RadioButton4.Size = New System.Drawing.Size(500, 20)
        Me.RadioButton4.Text = "Calculate the design fire load density (EN 1991-1-2, Annex E)"
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Name = "RadioButton4"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(12, 56)
        Me.RadioButton3.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton3.Text = "Enter the design fire load density, qf,d:"
        Me.RadioButton3.Name = "RadioButton3"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(320, 55)
        Me.TextBox13.Size = New System.Drawing.Size(60, 20)
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox13.Enabled = False
        Me.TextBox13.Name = "TextBox13"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(386, 58)
        Me.Label82.Size = New System.Drawing.Size(60, 20)
        Me.Label82.Text = "MJ/m²"
        Me.Label82.Name = "Label82"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 93)
        Me.Label10.Size = New System.Drawing.Size(300, 20)
        Me.Label10.Text = "Occupancy"
        Me.Label10.Name = "Label10"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(320, 90)
        Me.ComboBox1.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(12, 119)
        Me.Label31.Size = New System.Drawing.Size(300, 20)
        Me.Label31.Text = "Fire growth rate (tlim)"
        Me.Label31.Name = "Label31"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(320, 116)
        Me.ComboBox2.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox2.Items.AddRange(New Object() {"25", "20", "15"})
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(386, 119)
        Me.Label33.Size = New System.Drawing.Size(60, 20)
        Me.Label33.Text = "min"
        Me.Label33.Name = "Label33"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(12, 145)
        Me.Label32.Size = New System.Drawing.Size(300, 20)
        Me.Label32.Text = "Characteristic fire load density (qf,k)"
        Me.Label32.Name = "Label32"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(320, 142)
        Me.TextBox11.Size = New System.Drawing.Size(60, 20)
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox11.Name = "TextBox11"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(386, 145)
        Me.Label34.Size = New System.Drawing.Size(60, 20)
        Me.Label34.Text = "MJ/m²"
        Me.Label34.Name = "Label34"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(12, 171)
        Me.Label35.Size = New System.Drawing.Size(300, 20)
        Me.Label35.Text = "Combustion factor (m)"
        Me.Label35.Name = "Label35"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(320, 168)
        Me.TextBox12.Size = New System.Drawing.Size(60, 20)
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox12.Text = "0.8"
        Me.TextBox12.Name = "TextBox12"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(12, 197)
        Me.Label36.Size = New System.Drawing.Size(300, 20)
        Me.Label36.Text = "δq1 (size of the compartment)"
        Me.Label36.Name = "Label36"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(320, 194)
        Me.TextBox14.Size = New System.Drawing.Size(60, 20)
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox14.Name = "TextBox14"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(12, 223)
        Me.Label37.Size = New System.Drawing.Size(300, 20)
        Me.Label37.Text = "δq2 (type of occupancy)"
        Me.Label37.Name = "Label37"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(320, 220)
        Me.TextBox15.Size = New System.Drawing.Size(60, 20)
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox15.Text = "1.00"
        Me.TextBox15.Name = "TextBox15"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 252)
        Me.GroupBox1.Size = New System.Drawing.Size(340, 130)
        Me.GroupBox1.Text = "Automatic fire suppression"
        Me.GroupBox1.Name = "GroupBox1"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(10, 22)
        Me.CheckBox1.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox1.Text = "Automatic water extinguishing system"
        Me.CheckBox1.Name = "CheckBox1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(270, 21)
        Me.TextBox1.Size = New System.Drawing.Size(60, 20)
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox1.Text = "1.00"
        Me.TextBox1.Name = "TextBox1"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(10, 48)
        Me.CheckBox2.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox2.Text = "Independent water supplies"
        Me.CheckBox2.Name = "CheckBox2"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(270, 47)
        Me.TextBox2.Size = New System.Drawing.Size(60, 20)
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox2.Text = "1.00"
        Me.TextBox2.Name = "TextBox2"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(30, 74)
        Me.RadioButton1.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton1.Text = "One supply"
        Me.RadioButton1.Enabled = False
        Me.RadioButton1.Name = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(30, 98)
        Me.RadioButton2.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton2.Text = "Two supplies"
        Me.RadioButton2.Enabled = False
        Me.RadioButton2.Name = "RadioButton2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 390)
        Me.GroupBox2.Size = New System.Drawing.Size(340, 104)
        Me.GroupBox2.Text = "Automatic fire detection"
        Me.GroupBox2.Name = "GroupBox2"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(10, 22)
        Me.CheckBox3.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox3.Text = "Detection and alarm by heat"
        Me.CheckBox3.Name = "CheckBox3"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(270, 21)
        Me.TextBox3.Size = New System.Drawing.Size(60, 20)
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox3.Text = "1.00"
        Me.TextBox3.Name = "TextBox3"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(10, 48)
        Me.CheckBox4.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox4.Text = "Detection and alarm by smoke"
        Me.CheckBox4.Name = "CheckBox4"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(270, 47)
        Me.TextBox4.Size = New System.Drawing.Size(60, 20)
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox4.Text = "1.00"
        Me.TextBox4.Name = "TextBox4"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(10, 74)
        Me.CheckBox5.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox5.Text = "Alarm transmission to the fire brigade"
        Me.CheckBox5.Name = "CheckBox5"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(270, 73)
        Me.TextBox5.Size = New System.Drawing.Size(60, 20)
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox5.Text = "1.00"
        Me.TextBox5.Name = "TextBox5"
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
        Me.GroupBox3.Location = New System.Drawing.Point(366, 252)
        Me.GroupBox3.Size = New System.Drawing.Size(342, 242)
        Me.GroupBox3.Text = "Manual fire suppression"
        Me.GroupBox3.Name = "GroupBox3"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(10, 22)
        Me.CheckBox6.Size = New System.Drawing.Size(252, 20)
        Me.CheckBox6.Text = "Work fire brigade"
        Me.CheckBox6.Name = "CheckBox6"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(272, 21)
        Me.TextBox6.Size = New System.Drawing.Size(60, 20)
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox6.Text = "1.00"
        Me.TextBox6.Name = "TextBox6"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(10, 48)
        Me.CheckBox7.Size = New System.Drawing.Size(252, 20)
        Me.CheckBox7.Text = "Off site fire brigade"
        Me.CheckBox7.Name = "CheckBox7"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(272, 47)
        Me.TextBox7.Size = New System.Drawing.Size(60, 20)
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox7.Text = "1.00"
        Me.TextBox7.Name = "TextBox7"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(10, 74)
        Me.CheckBox8.Size = New System.Drawing.Size(252, 20)
        Me.CheckBox8.Text = "Safe access routes"
        Me.CheckBox8.Checked = True
        Me.CheckBox8.Name = "CheckBox8"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(272, 73)
        Me.TextBox8.Size = New System.Drawing.Size(60, 20)
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox8.Text = "1.00"
        Me.TextBox8.Name = "TextBox8"
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(30, 100)
        Me.CheckBox11.Size = New System.Drawing.Size(232, 20)
        Me.CheckBox11.Text = "Very good access routes"
        Me.CheckBox11.Name = "CheckBox11"
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(10, 126)
        Me.CheckBox9.Size = New System.Drawing.Size(252, 20)
        Me.CheckBox9.Text = "Fire fighting devices"
        Me.CheckBox9.Checked = True
        Me.CheckBox9.Name = "CheckBox9"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(272, 125)
        Me.TextBox9.Size = New System.Drawing.Size(60, 20)
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox9.Text = "1.00"
        Me.TextBox9.Name = "TextBox9"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(10, 152)
        Me.CheckBox10.Size = New System.Drawing.Size(252, 20)
        Me.CheckBox10.Text = "Smoke exhaust system"
        Me.CheckBox10.Checked = True
        Me.CheckBox10.Name = "CheckBox10"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(272, 151)
        Me.TextBox10.Size = New System.Drawing.Size(60, 20)
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox10.Text = "1.00"
        Me.TextBox10.Name = "TextBox10"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(12, 508)
        Me.Label72.Size = New System.Drawing.Size(300, 20)
        Me.Label72.Text = "Design fire load density:"
        Me.Label72.Name = "Label72"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(320, 508)
        Me.Label77.Size = New System.Drawing.Size(200, 20)
        Me.Label77.Text = ""
        Me.Label77.Name = "Label77"
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(12, 540)
        Me.Command2.Size = New System.Drawing.Size(110, 28)
        Me.Command2.Text = "< Back"
        Me.Command2.Name = "Command2"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(598, 540)
        Me.Command3.Size = New System.Drawing.Size(110, 28)
        Me.Command3.Text = "Next >"
        Me.Command3.Name = "Command3"
        '
        'pIncêndio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(720, 580)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "pIncêndio"
        Me.Text = "Parametric fire - fire load"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
End Class
