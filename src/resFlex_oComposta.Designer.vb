<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class resFlexãoComposta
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.butBack = New System.Windows.Forms.Button
        Me.butReport = New System.Windows.Forms.Button
        Me.butRestart = New System.Windows.Forms.Button
        Me.butExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(460, 16)
        Me.Label3.Text = "Section"
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 16)
        Me.Label4.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(314, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 12)
        Me.Label11.Text = "y,θ"
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(208, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(270, 16)
        Me.Label10.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(460, 16)
        Me.Label1.Text = ""
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(460, 16)
        Me.Label2.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(460, 16)
        Me.Label6.Text = ""
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(460, 16)
        Me.Label8.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(460, 16)
        Me.Label7.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(460, 52)
        Me.Label9.Text = ""
        Me.Label9.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(460, 16)
        Me.Label5.Text = "Temperature:"
        Me.Label5.Visible = False
        '
        'butBack
        '
        Me.butBack.Location = New System.Drawing.Point(12, 196)
        Me.butBack.Name = "butBack"
        Me.butBack.Size = New System.Drawing.Size(110, 28)
        Me.butBack.TabIndex = 0
        Me.butBack.Text = "< Back"
        '
        'butReport
        '
        Me.butReport.Location = New System.Drawing.Point(128, 196)
        Me.butReport.Name = "butReport"
        Me.butReport.Size = New System.Drawing.Size(110, 28)
        Me.butReport.TabIndex = 1
        Me.butReport.Text = "Report..."
        '
        'butRestart
        '
        Me.butRestart.Location = New System.Drawing.Point(244, 196)
        Me.butRestart.Name = "butRestart"
        Me.butRestart.Size = New System.Drawing.Size(110, 28)
        Me.butRestart.TabIndex = 2
        Me.butRestart.Text = "Restart"
        '
        'butExit
        '
        Me.butExit.Location = New System.Drawing.Point(360, 196)
        Me.butExit.Name = "butExit"
        Me.butExit.Size = New System.Drawing.Size(110, 28)
        Me.butExit.TabIndex = 3
        Me.butExit.Text = "Exit"
        '
        'resFlexãoComposta
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(484, 234)
        Me.Text = "Results - bending and axial compression"
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.butBack)
        Me.Controls.Add(Me.butReport)
        Me.Controls.Add(Me.butRestart)
        Me.Controls.Add(Me.butExit)
        Me.Name = "resFlexãoComposta"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents butBack As System.Windows.Forms.Button
    Friend WithEvents butReport As System.Windows.Forms.Button
    Friend WithEvents butRestart As System.Windows.Forms.Button
    Friend WithEvents butExit As System.Windows.Forms.Button
End Class
