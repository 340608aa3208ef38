<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultadosMec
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
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblCriticalTemperatureResult1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.hahaha = New System.Windows.Forms.Label
        Me.gggg = New System.Windows.Forms.Label
        Me.lblMom1 = New System.Windows.Forms.Label
        Me.lblMomfiEd = New System.Windows.Forms.Label
        Me.lblMomSignal = New System.Windows.Forms.Label
        Me.lblMomfiRd = New System.Windows.Forms.Label
        Me.lblResistanceElement = New System.Windows.Forms.Label
        Me.abcabc = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblCrossSection = New System.Windows.Forms.Label
        Me.lblCriticalTemperatureResult2 = New System.Windows.Forms.Label
        Me.lblCriticalTemperature = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.aquiiii = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(500, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Text = "&Report..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "&New"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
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
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(12, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(476, 20)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(476, 212)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Results"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblCriticalTemperatureResult1)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.hahaha)
        Me.Panel1.Controls.Add(Me.gggg)
        Me.Panel1.Controls.Add(Me.lblMom1)
        Me.Panel1.Controls.Add(Me.lblMomfiEd)
        Me.Panel1.Controls.Add(Me.lblMomSignal)
        Me.Panel1.Controls.Add(Me.lblMomfiRd)
        Me.Panel1.Controls.Add(Me.lblResistanceElement)
        Me.Panel1.Controls.Add(Me.abcabc)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.lblCrossSection)
        Me.Panel1.Controls.Add(Me.lblCriticalTemperatureResult2)
        Me.Panel1.Controls.Add(Me.lblCriticalTemperature)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.aquiiii)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Location = New System.Drawing.Point(0, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(474, 194)
        '
        'lblCriticalTemperatureResult1
        '
        Me.lblCriticalTemperatureResult1.AutoSize = True
        Me.lblCriticalTemperatureResult1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCriticalTemperatureResult1.Location = New System.Drawing.Point(5, 8)
        Me.lblCriticalTemperatureResult1.Name = "lblCriticalTemperatureResult1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(215, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label14.Location = New System.Drawing.Point(314, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "y,θ"
        Me.Label14.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(5, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(465, 18)
        Me.Label2.Text = "The critical temperature is governed by the reduction of the modulus of elasticity."
        Me.Label2.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(5, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(465, 26)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(5, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Degree of utilisation at time t=0, μ0:"
        Me.Label5.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(205, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(5, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(465, 18)
        '
        'hahaha
        '
        Me.hahaha.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.hahaha.Location = New System.Drawing.Point(5, 143)
        Me.hahaha.Name = "hahaha"
        Me.hahaha.Size = New System.Drawing.Size(465, 18)
        Me.hahaha.Visible = False
        '
        'gggg
        '
        Me.gggg.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gggg.Location = New System.Drawing.Point(5, 169)
        Me.gggg.Name = "gggg"
        Me.gggg.Size = New System.Drawing.Size(465, 18)
        Me.gggg.Visible = False
        '
        'lblMom1
        '
        Me.lblMom1.AutoSize = True
        Me.lblMom1.Location = New System.Drawing.Point(5, 143)
        Me.lblMom1.Name = "lblMom1"
        Me.lblMom1.Text = "Design moment:"
        Me.lblMom1.Visible = False
        '
        'lblMomfiEd
        '
        Me.lblMomfiEd.AutoSize = True
        Me.lblMomfiEd.Location = New System.Drawing.Point(140, 143)
        Me.lblMomfiEd.Name = "lblMomfiEd"
        Me.lblMomfiEd.Visible = False
        '
        'lblMomSignal
        '
        Me.lblMomSignal.AutoSize = True
        Me.lblMomSignal.Location = New System.Drawing.Point(230, 143)
        Me.lblMomSignal.Name = "lblMomSignal"
        Me.lblMomSignal.Visible = False
        '
        'lblMomfiRd
        '
        Me.lblMomfiRd.AutoSize = True
        Me.lblMomfiRd.Location = New System.Drawing.Point(250, 143)
        Me.lblMomfiRd.Name = "lblMomfiRd"
        Me.lblMomfiRd.Visible = False
        '
        'lblResistanceElement
        '
        Me.lblResistanceElement.Name = "lblResistanceElement"
        Me.lblResistanceElement.Visible = False
        '
        'abcabc
        '
        Me.abcabc.Name = "abcabc"
        Me.abcabc.Visible = False
        '
        'Label13
        '
        Me.Label13.Name = "Label13"
        Me.Label13.Visible = False
        '
        'lblCrossSection
        '
        Me.lblCrossSection.Name = "lblCrossSection"
        Me.lblCrossSection.Visible = False
        '
        'lblCriticalTemperatureResult2
        '
        Me.lblCriticalTemperatureResult2.Name = "lblCriticalTemperatureResult2"
        Me.lblCriticalTemperatureResult2.Visible = False
        '
        'lblCriticalTemperature
        '
        Me.lblCriticalTemperature.Name = "lblCriticalTemperature"
        Me.lblCriticalTemperature.Visible = False
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        Me.Label16.Visible = False
        '
        'aquiiii
        '
        Me.aquiiii.Name = "aquiiii"
        Me.aquiiii.Visible = False
        '
        'Label18
        '
        Me.Label18.Name = "Label18"
        Me.Label18.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 280)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 30)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "<< Back"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(128, 280)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 30)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "New"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(244, 280)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 30)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Exit"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(388, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Report"
        '
        'ResultadosMec
        '
        Me.ClientSize = New System.Drawing.Size(500, 322)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "ResultadosMec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Results"
        Me.MenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents abcabc As System.Windows.Forms.Label
    Friend WithEvents aquiiii As System.Windows.Forms.Label
    Friend WithEvents gggg As System.Windows.Forms.Label
    Friend WithEvents hahaha As System.Windows.Forms.Label
    Friend WithEvents lblCriticalTemperature As System.Windows.Forms.Label
    Friend WithEvents lblCriticalTemperatureResult1 As System.Windows.Forms.Label
    Friend WithEvents lblCriticalTemperatureResult2 As System.Windows.Forms.Label
    Friend WithEvents lblCrossSection As System.Windows.Forms.Label
    Friend WithEvents lblMom1 As System.Windows.Forms.Label
    Friend WithEvents lblMomSignal As System.Windows.Forms.Label
    Friend WithEvents lblMomfiEd As System.Windows.Forms.Label
    Friend WithEvents lblMomfiRd As System.Windows.Forms.Label
    Friend WithEvents lblResistanceElement As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
