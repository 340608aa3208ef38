<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pCompartimento
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenCompartmentPropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveCompartmentPropertiesAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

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
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.OpenCompartmentPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveCompartmentPropertiesAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(636, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.OpenCompartmentPropertiesToolStripMenuItem, Me.SaveCompartmentPropertiesAsToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "New"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'OpenCompartmentPropertiesToolStripMenuItem
        '
        Me.OpenCompartmentPropertiesToolStripMenuItem.Name = "OpenCompartmentPropertiesToolStripMenuItem"
        Me.OpenCompartmentPropertiesToolStripMenuItem.Text = "Open..."
        '
        'SaveCompartmentPropertiesAsToolStripMenuItem
        '
        Me.SaveCompartmentPropertiesAsToolStripMenuItem.Name = "SaveCompartmentPropertiesAsToolStripMenuItem"
        Me.SaveCompartmentPropertiesAsToolStripMenuItem.Text = "Save as..."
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
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 36)
        Me.PictureBox1.Size = New System.Drawing.Size(220, 190)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Name = "PictureBox1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(244, 32)
        Me.GroupBox1.Size = New System.Drawing.Size(380, 112)
        Me.GroupBox1.Text = "Compartment dimensions"
        Me.GroupBox1.Name = "GroupBox1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 26)
        Me.Label5.Size = New System.Drawing.Size(190, 20)
        Me.Label5.Text = "Height, H (max. 4 m):"
        Me.Label5.Name = "Label5"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(210, 23)
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(296, 26)
        Me.Label2.Size = New System.Drawing.Size(30, 20)
        Me.Label2.Text = "m"
        Me.Label2.Name = "Label2"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 54)
        Me.Label4.Size = New System.Drawing.Size(190, 20)
        Me.Label4.Text = "Depth, L:"
        Me.Label4.Name = "Label4"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(210, 51)
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(296, 54)
        Me.Label3.Size = New System.Drawing.Size(30, 20)
        Me.Label3.Text = "m"
        Me.Label3.Name = "Label3"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 82)
        Me.Label6.Size = New System.Drawing.Size(190, 20)
        Me.Label6.Text = "Width, B:"
        Me.Label6.Name = "Label6"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(210, 79)
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(296, 82)
        Me.Label7.Size = New System.Drawing.Size(30, 20)
        Me.Label7.Text = "m"
        Me.Label7.Name = "Label7"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 236)
        Me.GroupBox2.Size = New System.Drawing.Size(612, 226)
        Me.GroupBox2.Text = "Enclosure surfaces"
        Me.GroupBox2.Name = "GroupBox2"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 27)
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.Text = "Surface:"
        Me.Label8.Name = "Label8"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(76, 24)
        Me.ComboBox1.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"Floor", "Ceiling", "Wall 1", "Wall 2", "Wall 3", "Wall 4"})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(216, 22)
        Me.Button1.Size = New System.Drawing.Size(170, 25)
        Me.Button1.Text = "Define layers..."
        Me.Button1.Name = "Button1"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(396, 20)
        Me.Label9.Size = New System.Drawing.Size(206, 30)
        Me.Label9.Text = "Walls 1 and 3 span the width B, walls 2 and 4 the depth L."
        Me.Label9.Name = "Label9"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(130, 60)
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Lining (material no.)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Name = "Label1"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(290, 60)
        Me.Label11.Size = New System.Drawing.Size(110, 20)
        Me.Label11.Text = "Openings"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 84)
        Me.Label12.Size = New System.Drawing.Size(110, 20)
        Me.Label12.Text = "Floor"
        Me.Label12.Name = "Label12"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(130, 84)
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Text = ""
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label18.Name = "Label18"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 106)
        Me.Label13.Size = New System.Drawing.Size(110, 20)
        Me.Label13.Text = "Ceiling"
        Me.Label13.Name = "Label13"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(130, 106)
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Text = ""
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label20.Name = "Label20"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 128)
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label14.Text = "Wall 1"
        Me.Label14.Name = "Label14"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(130, 128)
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Text = ""
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.Name = "Label22"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(290, 128)
        Me.Label23.Size = New System.Drawing.Size(110, 20)
        Me.Label23.Text = ""
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label23.Name = "Label23"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 150)
        Me.Label15.Size = New System.Drawing.Size(110, 20)
        Me.Label15.Text = "Wall 2"
        Me.Label15.Name = "Label15"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(130, 150)
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Text = ""
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(290, 150)
        Me.Label25.Size = New System.Drawing.Size(110, 20)
        Me.Label25.Text = ""
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label25.Name = "Label25"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(12, 172)
        Me.Label16.Size = New System.Drawing.Size(110, 20)
        Me.Label16.Text = "Wall 3"
        Me.Label16.Name = "Label16"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(130, 172)
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Text = ""
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(290, 172)
        Me.Label27.Size = New System.Drawing.Size(110, 20)
        Me.Label27.Text = ""
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label27.Name = "Label27"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(12, 194)
        Me.Label17.Size = New System.Drawing.Size(110, 20)
        Me.Label17.Text = "Wall 4"
        Me.Label17.Name = "Label17"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(130, 194)
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Text = ""
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(290, 194)
        Me.Label29.Size = New System.Drawing.Size(110, 20)
        Me.Label29.Text = ""
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.Name = "Label29"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(420, 84)
        Me.CheckBox1.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.Visible = False
        Me.CheckBox1.Name = "CheckBox1"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(420, 106)
        Me.ListBox1.Size = New System.Drawing.Size(180, 80)
        Me.ListBox1.Visible = False
        Me.ListBox1.Name = "ListBox1"
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(12, 472)
        Me.Command2.Size = New System.Drawing.Size(110, 28)
        Me.Command2.Text = "< Back"
        Me.Command2.Name = "Command2"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(514, 472)
        Me.Command3.Size = New System.Drawing.Size(110, 28)
        Me.Command3.Text = "Next >"
        Me.Command3.Name = "Command3"
        '
        'pCompartimento
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(636, 512)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "pCompartimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametric fire - compartment"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
End Class
