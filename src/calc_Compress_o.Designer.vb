<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_Compressão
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
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.Option5 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.txtBuckY = New System.Windows.Forms.TextBox
        Me.txtBuckZ = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Combo1
        '
        Me.Combo1.Location = New System.Drawing.Point(10, 10)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(160, 22)
        '
        'Combo2
        '
        Me.Combo2.Location = New System.Drawing.Point(10, 36)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(160, 22)
        '
        'Combo3
        '
        Me.Combo3.Location = New System.Drawing.Point(10, 62)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(160, 22)
        '
        'Frame3
        '
        Me.Frame3.Location = New System.Drawing.Point(10, 88)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(160, 22)
        Me.Frame3.Text = "Frame3"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(10, 114)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 140)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 22)
        Me.Label13.Text = "Label13"
        '
        'Option1
        '
        Me.Option1.Location = New System.Drawing.Point(10, 166)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(160, 22)
        Me.Option1.Text = "Option1"
        '
        'Option2
        '
        Me.Option2.Location = New System.Drawing.Point(10, 192)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(160, 22)
        Me.Option2.Text = "Option2"
        '
        'Option3
        '
        Me.Option3.Location = New System.Drawing.Point(10, 218)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(160, 22)
        Me.Option3.Text = "Option3"
        '
        'Option4
        '
        Me.Option4.Location = New System.Drawing.Point(10, 244)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(160, 22)
        Me.Option4.Text = "Option4"
        '
        'Option5
        '
        Me.Option5.Location = New System.Drawing.Point(10, 270)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(160, 22)
        Me.Option5.Text = "Option5"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 296)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton1.Text = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(10, 322)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton2.Text = "RadioButton2"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(10, 348)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(160, 22)
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(10, 374)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(160, 22)
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(10, 400)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 426)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(10, 452)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(180, 10)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(160, 22)
        '
        'txtBuckY
        '
        Me.txtBuckY.Location = New System.Drawing.Point(180, 36)
        Me.txtBuckY.Name = "txtBuckY"
        Me.txtBuckY.Size = New System.Drawing.Size(160, 22)
        '
        'txtBuckZ
        '
        Me.txtBuckZ.Location = New System.Drawing.Point(180, 62)
        Me.txtBuckZ.Name = "txtBuckZ"
        Me.txtBuckZ.Size = New System.Drawing.Size(160, 22)
        '
        'calc_Compressão
        '
        Me.ClientSize = New System.Drawing.Size(360, 488)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Combo3)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Option1)
        Me.Controls.Add(Me.Option2)
        Me.Controls.Add(Me.Option3)
        Me.Controls.Add(Me.Option4)
        Me.Controls.Add(Me.Option5)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.txtBuckY)
        Me.Controls.Add(Me.txtBuckZ)
        Me.Name = "calc_Compressão"
        Me.Text = "calc_Compressão"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Text3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBuckY As System.Windows.Forms.TextBox
    Friend WithEvents txtBuckZ As System.Windows.Forms.TextBox
End Class
