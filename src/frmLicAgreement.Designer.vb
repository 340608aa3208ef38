<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicAgreement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicAgreement))
        Me.Command2 = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'Command2
        '
        Me.Command2.AccessibleDescription = Nothing
        Me.Command2.AccessibleName = Nothing
        resources.ApplyResources(Me.Command2, "Command2")
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.BackgroundImage = Nothing
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Name = "Command2"
        Me.Command2.UseCompatibleTextRendering = True
        Me.Command2.UseVisualStyleBackColor = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AccessibleDescription = Nothing
        Me.RichTextBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox1, "RichTextBox1")
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBox1.BackgroundImage = Nothing
        Me.RichTextBox1.Font = Nothing
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        '
        'frmLicAgreement
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Command2)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmLicAgreement"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
End Class
