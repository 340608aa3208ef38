<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cExposiçãoL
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
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.Option5 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(10, 10)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(160, 22)
        Me.Frame2.Text = "Frame2"
        '
        'Option3
        '
        Me.Option3.Location = New System.Drawing.Point(10, 36)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(160, 22)
        Me.Option3.Text = "Option3"
        '
        'Option4
        '
        Me.Option4.Location = New System.Drawing.Point(10, 62)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(160, 22)
        Me.Option4.Text = "Option4"
        '
        'Option5
        '
        Me.Option5.Location = New System.Drawing.Point(10, 88)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(160, 22)
        Me.Option5.Text = "Option5"
        '
        'cExposiçãoL
        '
        Me.ClientSize = New System.Drawing.Size(360, 124)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Option3)
        Me.Controls.Add(Me.Option4)
        Me.Controls.Add(Me.Option5)
        Me.Name = "cExposiçãoL"
        Me.Text = "cExposiçãoL"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
End Class
