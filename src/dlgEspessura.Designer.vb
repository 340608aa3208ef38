<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEspessura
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
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Text1)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Text2)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Option3)
        Me.Frame1.Location = New System.Drawing.Point(12, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(446, 160)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Thickness"
        Me.Option1.Checked = True
        Me.Option1.Location = New System.Drawing.Point(12, 20)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(420, 22)
        Me.Option1.TabIndex = 0
        Me.Option1.TabStop = True
        Me.Option1.Text = "Given thickness"
        Me.Label2.Location = New System.Drawing.Point(32, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "Thickness:"
        Me.Text1.Location = New System.Drawing.Point(160, 44)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(60, 20)
        Me.Text1.TabIndex = 1
        Me.Label3.Location = New System.Drawing.Point(226, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 20)
        Me.Label3.Text = "mm"
        Me.Option2.Location = New System.Drawing.Point(12, 72)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(420, 22)
        Me.Option2.TabIndex = 2
        Me.Option2.Text = "Minimum thickness for a required fire resistance"
        Me.Label14.Location = New System.Drawing.Point(32, 99)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 20)
        Me.Label14.Text = "Fire resistance:"
        Me.Text2.Enabled = False
        Me.Text2.Location = New System.Drawing.Point(160, 96)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(60, 20)
        Me.Text2.TabIndex = 3
        Me.Label10.Location = New System.Drawing.Point(226, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 20)
        Me.Label10.Text = "min"
        Me.Option3.Location = New System.Drawing.Point(12, 124)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(420, 22)
        Me.Option3.TabIndex = 4
        Me.Option3.Text = "Minimum thickness for the whole fire (θmax < θcr)"
        Me.Command2.Location = New System.Drawing.Point(12, 182)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(100, 30)
        Me.Command2.TabIndex = 3
        Me.Command2.Text = "<< Back"
        Me.Command3.Location = New System.Drawing.Point(358, 182)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(100, 30)
        Me.Command3.TabIndex = 2
        Me.Command3.Text = "Next >>"
        Me.AcceptButton = Me.Command3
        Me.ClientSize = New System.Drawing.Size(470, 224)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgEspessura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Protection thickness"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
End Class
