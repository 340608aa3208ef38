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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.ValorK1_1 = New System.Windows.Forms.RadioButton
        Me.ValorK1_07 = New System.Windows.Forms.RadioButton
        Me.ValorK1_085 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 22)
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(10, 36)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton4.Text = "RadioButton4"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(10, 62)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton5.Text = "RadioButton5"
        '
        'ValorK1_1
        '
        Me.ValorK1_1.Location = New System.Drawing.Point(10, 88)
        Me.ValorK1_1.Name = "ValorK1_1"
        Me.ValorK1_1.Size = New System.Drawing.Size(160, 22)
        Me.ValorK1_1.Text = "ValorK1_1"
        '
        'ValorK1_07
        '
        Me.ValorK1_07.Location = New System.Drawing.Point(10, 114)
        Me.ValorK1_07.Name = "ValorK1_07"
        Me.ValorK1_07.Size = New System.Drawing.Size(160, 22)
        Me.ValorK1_07.Text = "ValorK1_07"
        '
        'ValorK1_085
        '
        Me.ValorK1_085.Location = New System.Drawing.Point(10, 140)
        Me.ValorK1_085.Name = "ValorK1_085"
        Me.ValorK1_085.Size = New System.Drawing.Size(160, 22)
        Me.ValorK1_085.Text = "ValorK1_085"
        '
        'k1k2
        '
        Me.ClientSize = New System.Drawing.Size(360, 176)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.ValorK1_1)
        Me.Controls.Add(Me.ValorK1_07)
        Me.Controls.Add(Me.ValorK1_085)
        Me.Name = "k1k2"
        Me.Text = "k1k2"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents ValorK1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents ValorK1_07 As System.Windows.Forms.RadioButton
    Friend WithEvents ValorK1_085 As System.Windows.Forms.RadioButton
End Class
