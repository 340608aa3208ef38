<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_BIFlexão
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
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.txtMyFiEd = New System.Windows.Forms.TextBox
        Me.txtMzFiEd = New System.Windows.Forms.TextBox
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
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 88)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton1.Text = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(10, 114)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton2.Text = "RadioButton2"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(10, 140)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton3.Text = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(10, 166)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton4.Text = "RadioButton4"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(10, 192)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(10, 218)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(160, 22)
        '
        'txtMyFiEd
        '
        Me.txtMyFiEd.Location = New System.Drawing.Point(10, 244)
        Me.txtMyFiEd.Name = "txtMyFiEd"
        Me.txtMyFiEd.Size = New System.Drawing.Size(160, 22)
        '
        'txtMzFiEd
        '
        Me.txtMzFiEd.Location = New System.Drawing.Point(10, 270)
        Me.txtMzFiEd.Name = "txtMzFiEd"
        Me.txtMzFiEd.Size = New System.Drawing.Size(160, 22)
        '
        'calc_BIFlexão
        '
        Me.ClientSize = New System.Drawing.Size(360, 306)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Combo3)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.txtMyFiEd)
        Me.Controls.Add(Me.txtMzFiEd)
        Me.Name = "calc_BIFlexão"
        Me.Text = "calc_BIFlexão"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents txtMyFiEd As System.Windows.Forms.TextBox
    Friend WithEvents txtMzFiEd As System.Windows.Forms.TextBox
End Class
