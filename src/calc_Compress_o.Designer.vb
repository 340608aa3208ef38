<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_Compressão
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
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.Option5 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtBuckY = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtBuckZ = New System.Windows.Forms.TextBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 148)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 50)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Member"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 18)
        Me.Label13.Text = "Length, L ="
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(120, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(205, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 18)
        Me.Label12.Text = "mm"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Option4)
        Me.Frame3.Controls.Add(Me.Option5)
        Me.Frame3.Controls.Add(Me.RadioButton1)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.txtBuckY)
        Me.Frame3.Controls.Add(Me.Label15)
        Me.Frame3.Controls.Add(Me.txtBuckZ)
        Me.Frame3.Location = New System.Drawing.Point(12, 206)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(440, 80)
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Buckling lengths: "
        '
        'Option4
        '
        Me.Option4.Checked = True
        Me.Option4.Location = New System.Drawing.Point(12, 18)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(100, 24)
        Me.Option4.TabIndex = 4
        Me.Option4.TabStop = True
        Me.Option4.Text = "y-y axis"
        '
        'Option5
        '
        Me.Option5.Location = New System.Drawing.Point(120, 18)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(100, 24)
        Me.Option5.TabIndex = 5
        Me.Option5.Text = "z-z axis"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(228, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(200, 24)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.Text = "Both axes (critical axis)"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 18)
        Me.Label14.Text = "l fi,y / L y ="
        '
        'txtBuckY
        '
        Me.txtBuckY.Location = New System.Drawing.Point(120, 47)
        Me.txtBuckY.Name = "txtBuckY"
        Me.txtBuckY.Size = New System.Drawing.Size(60, 20)
        Me.txtBuckY.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(220, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 18)
        Me.Label15.Text = "l fi,z / L z ="
        '
        'txtBuckZ
        '
        Me.txtBuckZ.Location = New System.Drawing.Point(328, 47)
        Me.txtBuckZ.Name = "txtBuckZ"
        Me.txtBuckZ.Size = New System.Drawing.Size(60, 20)
        Me.txtBuckZ.TabIndex = 8
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(12, 104)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(255, 24)
        Me.RadioButton2.TabIndex = 13
        Me.RadioButton2.Text = "Fire resistance time for a given load"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(66, 1)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(64, 20)
        Me.TextBox3.TabIndex = 14
        Me.Frame2.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.TextBox3)
        Me.Frame2.Location = New System.Drawing.Point(12, 294)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 444)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 20)
        Me.TextBox1.TabIndex = 30
        Me.TextBox1.Visible = False
        Me.Command3.Location = New System.Drawing.Point(352, 444)
        Me.Command1.Location = New System.Drawing.Point(182, 444)
        Me.Command2.Location = New System.Drawing.Point(12, 444)
        '
        'calc_Compressão
        '
        Me.ClientSize = New System.Drawing.Size(464, 486)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "calc_Compressão"
        Me.Text = "Compression member"
        Me.GroupBox1.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtBuckY As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBuckZ As System.Windows.Forms.TextBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
