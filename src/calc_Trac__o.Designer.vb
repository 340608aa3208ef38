<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_Tracção
    Inherits frmVerificaçãoSimples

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
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Option4
        '
        Me.Option4.Location = New System.Drawing.Point(12, 104)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(255, 24)
        Me.Option4.TabIndex = 13
        Me.Option4.Text = "Fire resistance time for a given load"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(66, 1)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(64, 20)
        Me.TextBox1.TabIndex = 14
        Me.Frame2.Controls.Add(Me.Option4)
        Me.Panel4.Controls.Add(Me.TextBox1)
        Me.Frame2.Location = New System.Drawing.Point(12, 148)
        Me.Command3.Location = New System.Drawing.Point(352, 298)
        Me.Command1.Location = New System.Drawing.Point(182, 298)
        Me.Command2.Location = New System.Drawing.Point(12, 298)
        '
        'calc_Tracção
        '
        Me.ClientSize = New System.Drawing.Size(464, 340)
        Me.Name = "calc_Tracção"
        Me.Text = "Tension member"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
