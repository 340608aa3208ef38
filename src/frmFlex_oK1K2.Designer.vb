<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlexãoK1K2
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
        Me.fraSecção = New System.Windows.Forms.GroupBox
        Me.lblTipoPerfil = New System.Windows.Forms.Label
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.lblPerfil = New System.Windows.Forms.Label
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.lblAço = New System.Windows.Forms.Label
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.fraSecção.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(560, 24)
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
        Me.ToolStripMenuItem1.Text = "&New"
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
        Me.ComoCalcularATemperaturaCríticaToolStripMenuItem.Text = "How to evaluate the critical temperature"
        '
        'ReductionFactorsToolStripMenuItem
        '
        Me.ReductionFactorsToolStripMenuItem.Name = "ReductionFactorsToolStripMenuItem"
        Me.ReductionFactorsToolStripMenuItem.Text = "Steel properties at high temperatures"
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
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'fraSecção
        '
        Me.fraSecção.Controls.Add(Me.lblTipoPerfil)
        Me.fraSecção.Controls.Add(Me.Combo1)
        Me.fraSecção.Controls.Add(Me.lblPerfil)
        Me.fraSecção.Controls.Add(Me.Combo2)
        Me.fraSecção.Controls.Add(Me.lblAço)
        Me.fraSecção.Controls.Add(Me.Combo3)
        Me.fraSecção.Location = New System.Drawing.Point(12, 32)
        Me.fraSecção.Name = "fraSecção"
        Me.fraSecção.Size = New System.Drawing.Size(268, 112)
        Me.fraSecção.Text = "Cross-section"
        '
        'lblTipoPerfil
        '
        Me.lblTipoPerfil.Location = New System.Drawing.Point(10, 25)
        Me.lblTipoPerfil.Name = "lblTipoPerfil"
        Me.lblTipoPerfil.Size = New System.Drawing.Size(85, 18)
        Me.lblTipoPerfil.Text = "Section type"
        '
        'Combo1
        '
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Location = New System.Drawing.Point(100, 22)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(155, 22)
        '
        'lblPerfil
        '
        Me.lblPerfil.Location = New System.Drawing.Point(10, 53)
        Me.lblPerfil.Name = "lblPerfil"
        Me.lblPerfil.Size = New System.Drawing.Size(85, 18)
        Me.lblPerfil.Text = "Section"
        '
        'Combo2
        '
        Me.Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2.Location = New System.Drawing.Point(100, 50)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(155, 22)
        '
        'lblAço
        '
        Me.lblAço.Location = New System.Drawing.Point(10, 81)
        Me.lblAço.Name = "lblAço"
        Me.lblAço.Size = New System.Drawing.Size(85, 18)
        Me.lblAço.Text = "Steel grade"
        '
        'Combo3
        '
        Me.Combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3.Location = New System.Drawing.Point(100, 78)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(155, 22)
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label30)
        Me.Frame1.Controls.Add(Me.Label31)
        Me.Frame1.Controls.Add(Me.Button2)
        Me.Frame1.Location = New System.Drawing.Point(292, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(256, 112)
        Me.Frame1.Text = "Adaptation factors"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(190, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 18)
        Me.Label30.Text = "?"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(190, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 18)
        Me.Label31.Text = "?"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(146, 82)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 24)
        Me.Button2.Text = "Define..."
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(448, 440)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(100, 28)
        Me.Command3.Text = "Calculate"
        '
        'frmFlexãoK1K2
        '
        Me.AcceptButton = Me.Command3
        Me.ClientSize = New System.Drawing.Size(560, 478)
        Me.Controls.Add(Me.fraSecção)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmFlexãoK1K2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.fraSecção.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComoCalcularATemperaturaCríticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReductionFactorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fraSecção As System.Windows.Forms.GroupBox
    Friend WithEvents lblTipoPerfil As System.Windows.Forms.Label
    Friend WithEvents lblPerfil As System.Windows.Forms.Label
    Friend WithEvents lblAço As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
End Class
