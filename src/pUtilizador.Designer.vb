<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pUtilizador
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(598, 24)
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
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 43)
        Me.Label1.Size = New System.Drawing.Size(380, 20)
        Me.Label1.Text = "Time of maximum gas temperature in a fuel controlled fire"
        Me.Label1.Name = "Label1"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(396, 43)
        Me.Label7.Size = New System.Drawing.Size(40, 20)
        Me.Label7.Text = "tlim"
        Me.Label7.Name = "Label7"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(440, 40)
        Me.TextBox1.Size = New System.Drawing.Size(70, 20)
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox1.Name = "TextBox1"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(516, 43)
        Me.Label17.Size = New System.Drawing.Size(70, 20)
        Me.Label17.Text = "min"
        Me.Label17.Name = "Label17"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 71)
        Me.Label2.Size = New System.Drawing.Size(380, 20)
        Me.Label2.Text = "Floor area of the fire compartment"
        Me.Label2.Name = "Label2"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(396, 71)
        Me.Label8.Size = New System.Drawing.Size(40, 20)
        Me.Label8.Text = "Af"
        Me.Label8.Name = "Label8"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(440, 68)
        Me.TextBox3.Size = New System.Drawing.Size(70, 20)
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox3.Name = "TextBox3"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(516, 71)
        Me.Label19.Size = New System.Drawing.Size(70, 20)
        Me.Label19.Text = "m²"
        Me.Label19.Name = "Label19"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 99)
        Me.Label3.Size = New System.Drawing.Size(380, 20)
        Me.Label3.Text = "Total area of the enclosure (walls, ceiling and floor, with openings)"
        Me.Label3.Name = "Label3"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(396, 99)
        Me.Label9.Size = New System.Drawing.Size(40, 20)
        Me.Label9.Text = "At"
        Me.Label9.Name = "Label9"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(440, 96)
        Me.TextBox2.Size = New System.Drawing.Size(70, 20)
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox2.Name = "TextBox2"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(516, 99)
        Me.Label18.Size = New System.Drawing.Size(70, 20)
        Me.Label18.Text = "m²"
        Me.Label18.Name = "Label18"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 127)
        Me.Label4.Size = New System.Drawing.Size(380, 20)
        Me.Label4.Text = "Thermal absorptivity of the enclosure"
        Me.Label4.Name = "Label4"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(396, 127)
        Me.Label10.Size = New System.Drawing.Size(40, 20)
        Me.Label10.Text = "b"
        Me.Label10.Name = "Label10"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(440, 124)
        Me.TextBox4.Size = New System.Drawing.Size(70, 20)
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox4.Name = "TextBox4"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(516, 127)
        Me.Label20.Size = New System.Drawing.Size(70, 20)
        Me.Label20.Text = "J/m²s½K"
        Me.Label20.Name = "Label20"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 155)
        Me.Label5.Size = New System.Drawing.Size(380, 20)
        Me.Label5.Text = "Opening factor"
        Me.Label5.Name = "Label5"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(396, 155)
        Me.Label11.Size = New System.Drawing.Size(40, 20)
        Me.Label11.Text = "O"
        Me.Label11.Name = "Label11"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(440, 152)
        Me.TextBox5.Size = New System.Drawing.Size(70, 20)
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox5.Name = "TextBox5"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(516, 155)
        Me.Label21.Size = New System.Drawing.Size(70, 20)
        Me.Label21.Text = "m½"
        Me.Label21.Name = "Label21"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 183)
        Me.Label6.Size = New System.Drawing.Size(380, 20)
        Me.Label6.Text = "Design fire load density related to the floor area"
        Me.Label6.Name = "Label6"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(396, 183)
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.Text = "qf,d"
        Me.Label12.Name = "Label12"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(440, 180)
        Me.TextBox6.Size = New System.Drawing.Size(70, 20)
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox6.Name = "TextBox6"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(516, 183)
        Me.Label22.Size = New System.Drawing.Size(70, 20)
        Me.Label22.Text = "MJ/m²"
        Me.Label22.Name = "Label22"
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(12, 222)
        Me.Command2.Size = New System.Drawing.Size(110, 28)
        Me.Command2.Text = "< Back"
        Me.Command2.Name = "Command2"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(476, 222)
        Me.Command3.Size = New System.Drawing.Size(110, 28)
        Me.Command3.Text = "Next >"
        Me.Command3.Name = "Command3"
        '
        'pUtilizador
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(598, 262)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "pUtilizador"
        Me.Text = "Parametric fire - user parameters"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
