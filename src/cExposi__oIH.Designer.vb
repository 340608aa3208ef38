<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cExposiçãoIH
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
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.Option5 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Location = New System.Drawing.Point(10, 10)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(160, 22)
        Me.Frame1.Text = "Frame1"
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(10, 36)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(160, 22)
        Me.Frame2.Text = "Frame2"
        '
        'Option1
        '
        Me.Option1.Location = New System.Drawing.Point(10, 62)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(160, 22)
        Me.Option1.Text = "Option1"
        '
        'Option2
        '
        Me.Option2.Location = New System.Drawing.Point(10, 88)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(160, 22)
        Me.Option2.Text = "Option2"
        '
        'Option3
        '
        Me.Option3.Location = New System.Drawing.Point(10, 114)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(160, 22)
        Me.Option3.Text = "Option3"
        '
        'Option4
        '
        Me.Option4.Location = New System.Drawing.Point(10, 140)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(160, 22)
        Me.Option4.Text = "Option4"
        '
        'Option5
        '
        Me.Option5.Location = New System.Drawing.Point(10, 166)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(160, 22)
        Me.Option5.Text = "Option5"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(10, 192)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 22)
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(10, 218)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(160, 22)
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 244)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton1.Text = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(10, 270)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton2.Text = "RadioButton2"
        '
        'cExposiçãoIH
        '
        Me.ClientSize = New System.Drawing.Size(360, 306)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Option1)
        Me.Controls.Add(Me.Option2)
        Me.Controls.Add(Me.Option3)
        Me.Controls.Add(Me.Option4)
        Me.Controls.Add(Me.Option5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Name = "cExposiçãoIH"
        Me.Text = "cExposiçãoIH"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
End Class
