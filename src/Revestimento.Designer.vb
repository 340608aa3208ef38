<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Revestimento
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
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Combo1
        '
        Me.Combo1.Location = New System.Drawing.Point(10, 10)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(160, 22)
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(10, 36)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(160, 22)
        Me.Frame2.Text = "Frame2"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 22)
        Me.Label2.Text = "Label2"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 22)
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 22)
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 22)
        Me.Label6.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 22)
        Me.Label7.Text = "Label7"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 22)
        Me.Label8.Text = "Label8"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 218)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 22)
        Me.Label9.Text = "Label9"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 244)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 22)
        Me.Label11.Text = "Label11"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 22)
        Me.Label12.Text = "Label12"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 296)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 22)
        Me.Label13.Text = "Label13"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 322)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 22)
        Me.Label19.Text = "Label19"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 348)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 22)
        Me.Label20.Text = "Label20"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 374)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 22)
        Me.Label21.Text = "Label21"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(10, 400)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(160, 22)
        '
        'Revestimento
        '
        Me.ClientSize = New System.Drawing.Size(360, 436)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Text1)
        Me.Name = "Revestimento"
        Me.Text = "Revestimento"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Combo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
End Class
