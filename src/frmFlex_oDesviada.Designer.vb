<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlexãoDesviada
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
        Me.fraAnálise = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.lblTemperatura = New System.Windows.Forms.Label
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.lblTempo = New System.Windows.Forms.Label
        Me.Command3 = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.fraSecção.SuspendLayout()
        Me.fraAnálise.SuspendLayout()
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
        'fraAnálise
        '
        Me.fraAnálise.Controls.Add(Me.RadioButton1)
        Me.fraAnálise.Controls.Add(Me.RadioButton2)
        Me.fraAnálise.Controls.Add(Me.RadioButton3)
        Me.fraAnálise.Controls.Add(Me.TextBox4)
        Me.fraAnálise.Controls.Add(Me.lblTemperatura)
        Me.fraAnálise.Controls.Add(Me.RadioButton4)
        Me.fraAnálise.Controls.Add(Me.TextBox5)
        Me.fraAnálise.Controls.Add(Me.lblTempo)
        Me.fraAnálise.Location = New System.Drawing.Point(12, 152)
        Me.fraAnálise.Name = "fraAnálise"
        Me.fraAnálise.Size = New System.Drawing.Size(536, 128)
        Me.fraAnálise.Text = "Analysis"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Critical temperature"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(12, 45)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton2.Text = "Fire resistance time (from the critical temperature)"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(12, 70)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton3.Text = "Resistance at a given temperature"
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(360, 70)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        '
        'lblTemperatura
        '
        Me.lblTemperatura.Location = New System.Drawing.Point(446, 73)
        Me.lblTemperatura.Name = "lblTemperatura"
        Me.lblTemperatura.Size = New System.Drawing.Size(40, 18)
        Me.lblTemperatura.Text = "ºC"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(12, 95)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton4.Text = "Resistance at a given time"
        '
        'TextBox5
        '
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(360, 95)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        '
        'lblTempo
        '
        Me.lblTempo.Location = New System.Drawing.Point(446, 98)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(40, 18)
        Me.lblTempo.Text = "min"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(448, 290)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(100, 28)
        Me.Command3.Text = "Calculate"
        '
        'frmFlexãoDesviada
        '
        Me.AcceptButton = Me.Command3
        Me.ClientSize = New System.Drawing.Size(560, 330)
        Me.Controls.Add(Me.fraSecção)
        Me.Controls.Add(Me.fraAnálise)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmFlexãoDesviada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.fraSecção.ResumeLayout(False)
        Me.fraAnálise.ResumeLayout(False)
        Me.fraAnálise.PerformLayout()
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
    Friend WithEvents fraAnálise As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents lblTemperatura As System.Windows.Forms.Label
    Friend WithEvents lblTempo As System.Windows.Forms.Label
    Friend WithEvents Command3 As System.Windows.Forms.Button
End Class
