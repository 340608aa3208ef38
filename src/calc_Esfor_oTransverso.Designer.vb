<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_EsforçoTransverso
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
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 148)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 50)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Shear direction"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(200, 24)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.Text = "Shear parallel to the web"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(220, 18)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(210, 24)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "Shear parallel to the flanges"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(12, 104)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(255, 24)
        Me.RadioButton3.TabIndex = 13
        Me.RadioButton3.Text = "Fire resistance time for a given load"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(66, 1)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(64, 20)
        Me.TextBox1.TabIndex = 14
        Me.Frame2.Controls.Add(Me.RadioButton3)
        Me.Panel4.Controls.Add(Me.TextBox1)
        Me.Label4.Text = "V fi,Ed ="
        Me.Label10.Text = "V fi,Ed ="
        Me.Frame2.Location = New System.Drawing.Point(12, 206)
        Me.Command3.Location = New System.Drawing.Point(352, 356)
        Me.Command1.Location = New System.Drawing.Point(182, 356)
        Me.Command2.Location = New System.Drawing.Point(12, 356)
        '
        'calc_EsforçoTransverso
        '
        Me.ClientSize = New System.Drawing.Size(464, 398)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "calc_EsforçoTransverso"
        Me.Text = "Shear"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
