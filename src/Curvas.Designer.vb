<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Curvas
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
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command5 = New System.Windows.Forms.Button
        Me.Command6 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.Option5 = New System.Windows.Forms.RadioButton
        Me.Option6 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(10, 10)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(160, 22)
        Me.Command1.Text = "Command1"
        '
        'Command5
        '
        Me.Command5.Location = New System.Drawing.Point(10, 36)
        Me.Command5.Name = "Command5"
        Me.Command5.Size = New System.Drawing.Size(160, 22)
        Me.Command5.Text = "Command5"
        '
        'Command6
        '
        Me.Command6.Location = New System.Drawing.Point(10, 62)
        Me.Command6.Name = "Command6"
        Me.Command6.Size = New System.Drawing.Size(160, 22)
        Me.Command6.Text = "Command6"
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(10, 88)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(160, 22)
        Me.Frame2.Text = "Frame2"
        '
        'Frame3
        '
        Me.Frame3.Location = New System.Drawing.Point(10, 114)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(160, 22)
        Me.Frame3.Text = "Frame3"
        '
        'Frame4
        '
        Me.Frame4.Location = New System.Drawing.Point(10, 140)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(160, 22)
        Me.Frame4.Text = "Frame4"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 166)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 22)
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 22)
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 218)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 22)
        Me.Label5.Text = "Label5"
        '
        'Option1
        '
        Me.Option1.Location = New System.Drawing.Point(10, 244)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(160, 22)
        Me.Option1.Text = "Option1"
        '
        'Option3
        '
        Me.Option3.Location = New System.Drawing.Point(10, 270)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(160, 22)
        Me.Option3.Text = "Option3"
        '
        'Option4
        '
        Me.Option4.Location = New System.Drawing.Point(10, 296)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(160, 22)
        Me.Option4.Text = "Option4"
        '
        'Option5
        '
        Me.Option5.Location = New System.Drawing.Point(10, 322)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(160, 22)
        Me.Option5.Text = "Option5"
        '
        'Option6
        '
        Me.Option6.Location = New System.Drawing.Point(10, 348)
        Me.Option6.Name = "Option6"
        Me.Option6.Size = New System.Drawing.Size(160, 22)
        Me.Option6.Text = "Option6"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 374)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton1.Text = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(10, 400)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton2.Text = "RadioButton2"
        '
        'Curvas
        '
        Me.ClientSize = New System.Drawing.Size(360, 436)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Command5)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Option1)
        Me.Controls.Add(Me.Option3)
        Me.Controls.Add(Me.Option4)
        Me.Controls.Add(Me.Option5)
        Me.Controls.Add(Me.Option6)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Name = "Curvas"
        Me.Text = "Curvas"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Command5 As System.Windows.Forms.Button
    Friend WithEvents Command6 As System.Windows.Forms.Button
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Option6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
End Class
