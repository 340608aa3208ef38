<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class k1k2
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ValorK1_1 = New System.Windows.Forms.RadioButton
        Me.ValorK1_07 = New System.Windows.Forms.RadioButton
        Me.ValorK1_085 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ValorK1_1)
        Me.GroupBox1.Controls.Add(Me.ValorK1_07)
        Me.GroupBox1.Controls.Add(Me.ValorK1_085)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 112)
        Me.GroupBox1.Text = "Non-uniform temperature across the cross-section (κ1)"
        '
        'ValorK1_1
        '
        Me.ValorK1_1.Checked = True
        Me.ValorK1_1.Location = New System.Drawing.Point(12, 22)
        Me.ValorK1_1.Name = "ValorK1_1"
        Me.ValorK1_1.Size = New System.Drawing.Size(436, 22)
        Me.ValorK1_1.TabStop = True
        Me.ValorK1_1.Text = "κ1 = 1.0: beam exposed on all four sides"
        '
        'ValorK1_07
        '
        Me.ValorK1_07.Location = New System.Drawing.Point(12, 48)
        Me.ValorK1_07.Name = "ValorK1_07"
        Me.ValorK1_07.Size = New System.Drawing.Size(436, 28)
        Me.ValorK1_07.Text = "κ1 = 0.7: unprotected beam exposed on three sides, with a concrete slab on the fourth"
        '
        'ValorK1_085
        '
        Me.ValorK1_085.Location = New System.Drawing.Point(12, 78)
        Me.ValorK1_085.Name = "ValorK1_085"
        Me.ValorK1_085.Size = New System.Drawing.Size(436, 28)
        Me.ValorK1_085.Text = "κ1 = 0.85: protected beam exposed on three sides, with a concrete slab on the fourth"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(12, 130)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(456, 84)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(456, 78)
        Me.GroupBox2.Text = "Non-uniform temperature along the beam (κ2)"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(12, 22)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(436, 22)
        Me.RadioButton4.Text = "κ2 = 0.85: at the supports of a statically indeterminate beam"
        '
        'RadioButton5
        '
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(12, 48)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(436, 22)
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "κ2 = 1.0: all other cases"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(290, 222)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(84, 28)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(384, 222)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(84, 28)
        Me.Cancel_Button.Text = "Cancel"
        '
        'k1k2
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(480, 262)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "k1k2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adaptation factors"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents ValorK1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents ValorK1_07 As System.Windows.Forms.RadioButton
    Friend WithEvents ValorK1_085 As System.Windows.Forms.RadioButton
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
