<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cExposiçãoSR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cExposiçãoSR))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.AccessibleDescription = Nothing
        Me.Frame1.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame1, "Frame1")
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.BackgroundImage = Nothing
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Name = "Frame1"
        Me.Frame1.TabStop = False
        Me.Frame1.UseCompatibleTextRendering = True
        '
        'Option2
        '
        Me.Option2.AccessibleDescription = Nothing
        Me.Option2.AccessibleName = Nothing
        resources.ApplyResources(Me.Option2, "Option2")
        Me.Option2.BackColor = System.Drawing.Color.Transparent
        Me.Option2.BackgroundImage = Nothing
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Name = "Option2"
        Me.Option2.TabStop = True
        Me.Option2.UseCompatibleTextRendering = True
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Option1
        '
        Me.Option1.AccessibleDescription = Nothing
        Me.Option1.AccessibleName = Nothing
        resources.ApplyResources(Me.Option1, "Option1")
        Me.Option1.BackColor = System.Drawing.Color.Transparent
        Me.Option1.BackgroundImage = Nothing
        Me.Option1.Checked = True
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Name = "Option1"
        Me.Option1.TabStop = True
        Me.Option1.UseCompatibleTextRendering = True
        Me.Option1.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.AccessibleDescription = Nothing
        Me.Command3.AccessibleName = Nothing
        resources.ApplyResources(Me.Command3, "Command3")
        Me.Command3.BackColor = System.Drawing.Color.Transparent
        Me.Command3.BackgroundImage = Nothing
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Name = "Command3"
        Me.Command3.UseCompatibleTextRendering = True
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.AccessibleDescription = Nothing
        Me.Command2.AccessibleName = Nothing
        resources.ApplyResources(Me.Command2, "Command2")
        Me.Command2.BackColor = System.Drawing.Color.Transparent
        Me.Command2.BackgroundImage = Nothing
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Name = "Command2"
        Me.Command2.UseCompatibleTextRendering = True
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.AccessibleDescription = Nothing
        Me.Frame2.AccessibleName = Nothing
        resources.ApplyResources(Me.Frame2, "Frame2")
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.BackgroundImage = Nothing
        Me.Frame2.Controls.Add(Me.Option4)
        Me.Frame2.Controls.Add(Me.Option3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Name = "Frame2"
        Me.Frame2.TabStop = False
        Me.Frame2.UseCompatibleTextRendering = True
        '
        'Option4
        '
        Me.Option4.AccessibleDescription = Nothing
        Me.Option4.AccessibleName = Nothing
        resources.ApplyResources(Me.Option4, "Option4")
        Me.Option4.BackColor = System.Drawing.Color.Transparent
        Me.Option4.BackgroundImage = Nothing
        Me.Option4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.Name = "Option4"
        Me.Option4.TabStop = True
        Me.Option4.UseCompatibleTextRendering = True
        Me.Option4.UseVisualStyleBackColor = False
        '
        'Option3
        '
        Me.Option3.AccessibleDescription = Nothing
        Me.Option3.AccessibleName = Nothing
        resources.ApplyResources(Me.Option3, "Option3")
        Me.Option3.BackColor = System.Drawing.Color.Transparent
        Me.Option3.BackgroundImage = Nothing
        Me.Option3.Checked = True
        Me.Option3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.Name = "Option3"
        Me.Option3.TabStop = True
        Me.Option3.UseCompatibleTextRendering = True
        Me.Option3.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AccessibleDescription = Nothing
        Me.MenuStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.BackgroundImage = Nothing
        Me.MenuStrip1.Font = Nothing
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.AccessibleDescription = Nothing
        Me.FileToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        Me.FileToolStripMenuItem.BackgroundImage = Nothing
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AccessibleDescription = Nothing
        Me.ToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.BackgroundImage = Nothing
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AccessibleDescription = Nothing
        Me.ToolStripSeparator1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.AccessibleDescription = Nothing
        Me.ExitToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        Me.ExitToolStripMenuItem.BackgroundImage = Nothing
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.AccessibleDescription = Nothing
        Me.ToolsToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolsToolStripMenuItem, "ToolsToolStripMenuItem")
        Me.ToolsToolStripMenuItem.BackgroundImage = Nothing
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomizeToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.AccessibleDescription = Nothing
        Me.CustomizeToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomizeToolStripMenuItem, "CustomizeToolStripMenuItem")
        Me.CustomizeToolStripMenuItem.BackgroundImage = Nothing
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.AccessibleDescription = Nothing
        Me.HelpToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        Me.HelpToolStripMenuItem.BackgroundImage = Nothing
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.AccessibleDescription = Nothing
        Me.AboutToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        Me.AboutToolStripMenuItem.BackgroundImage = Nothing
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'Picture1
        '
        Me.Picture1.AccessibleDescription = Nothing
        Me.Picture1.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture1, "Picture1")
        Me.Picture1.BackColor = System.Drawing.Color.Transparent
        Me.Picture1.BackgroundImage = Nothing
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Image = Global.Elefir_EN.My.Resources.Resources._4s_SR
        Me.Picture1.ImageLocation = Nothing
        Me.Picture1.Name = "Picture1"
        Me.Picture1.TabStop = False
        '
        'cExposiçãoSR
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame2)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "cExposiçãoSR"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Option4 As System.Windows.Forms.RadioButton
    Public WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
