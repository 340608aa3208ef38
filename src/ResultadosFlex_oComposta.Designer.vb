<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultadosFlexãoComposta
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
        Me.lblProfile = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblElement = New System.Windows.Forms.Label
        Me.cclblCriticalTemperatureResult1 = New ccLabelUserControl.ccLabel
        Me.cclblCriticalTemperatureResult2 = New ccLabelUserControl.ccLabel
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblCrossSection = New System.Windows.Forms.Label
        Me.lblCriticalTemperature = New System.Windows.Forms.Label
        Me.lblEncLat = New System.Windows.Forms.Label
        Me.lblModYoung = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.butBack = New System.Windows.Forms.Button
        Me.butReport = New System.Windows.Forms.Button
        Me.butRestart = New System.Windows.Forms.Button
        Me.butExit = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblProfile
        '
        Me.lblProfile.Location = New System.Drawing.Point(12, 10)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(460, 16)
        Me.lblProfile.Text = "Section"
        Me.lblProfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblElement)
        Me.GroupBox2.Controls.Add(Me.cclblCriticalTemperatureResult1)
        Me.GroupBox2.Controls.Add(Me.cclblCriticalTemperatureResult2)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.lblCrossSection)
        Me.GroupBox2.Controls.Add(Me.lblCriticalTemperature)
        Me.GroupBox2.Controls.Add(Me.lblEncLat)
        Me.GroupBox2.Controls.Add(Me.lblModYoung)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(468, 200)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Results"
        '
        'lblElement
        '
        Me.lblElement.Location = New System.Drawing.Point(10, 20)
        Me.lblElement.Name = "lblElement"
        Me.lblElement.Size = New System.Drawing.Size(440, 16)
        Me.lblElement.Text = "Buckling resistance of the element"
        Me.lblElement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'cclblCriticalTemperatureResult1
        '
        Me.cclblCriticalTemperatureResult1.Location = New System.Drawing.Point(10, 38)
        Me.cclblCriticalTemperatureResult1.Name = "cclblCriticalTemperatureResult1"
        Me.cclblCriticalTemperatureResult1.Size = New System.Drawing.Size(440, 20)
        Me.cclblCriticalTemperatureResult1.TabIndex = 1
        '
        'cclblCriticalTemperatureResult2
        '
        Me.cclblCriticalTemperatureResult2.Location = New System.Drawing.Point(10, 110)
        Me.cclblCriticalTemperatureResult2.Name = "cclblCriticalTemperatureResult2"
        Me.cclblCriticalTemperatureResult2.Size = New System.Drawing.Size(440, 20)
        Me.cclblCriticalTemperatureResult2.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(440, 45)
        Me.Label13.Text = ""
        Me.Label13.Visible = False
        '
        'lblCrossSection
        '
        Me.lblCrossSection.Location = New System.Drawing.Point(10, 38)
        Me.lblCrossSection.Name = "lblCrossSection"
        Me.lblCrossSection.Size = New System.Drawing.Size(440, 16)
        Me.lblCrossSection.Text = ""
        '
        'lblCriticalTemperature
        '
        Me.lblCriticalTemperature.Location = New System.Drawing.Point(10, 160)
        Me.lblCriticalTemperature.Name = "lblCriticalTemperature"
        Me.lblCriticalTemperature.Size = New System.Drawing.Size(440, 16)
        Me.lblCriticalTemperature.Text = ""
        Me.lblCriticalTemperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'lblEncLat
        '
        Me.lblEncLat.Location = New System.Drawing.Point(10, 178)
        Me.lblEncLat.Name = "lblEncLat"
        Me.lblEncLat.Size = New System.Drawing.Size(440, 16)
        Me.lblEncLat.Text = ""
        Me.lblEncLat.Visible = False
        '
        'lblModYoung
        '
        Me.lblModYoung.Location = New System.Drawing.Point(10, 178)
        Me.lblModYoung.Name = "lblModYoung"
        Me.lblModYoung.Size = New System.Drawing.Size(440, 16)
        Me.lblModYoung.Text = "The critical temperature is governed by the reduction of the modulus of elasticity."
        Me.lblModYoung.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.Text = "Temperature:"
        Me.Label5.Visible = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(110, 178)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 16)
        Me.Label10.Text = ""
        Me.Label10.Visible = False
        '
        'butBack
        '
        Me.butBack.Location = New System.Drawing.Point(12, 242)
        Me.butBack.Name = "butBack"
        Me.butBack.Size = New System.Drawing.Size(110, 28)
        Me.butBack.TabIndex = 3
        Me.butBack.Text = "< Back"
        '
        'butReport
        '
        Me.butReport.Location = New System.Drawing.Point(128, 242)
        Me.butReport.Name = "butReport"
        Me.butReport.Size = New System.Drawing.Size(110, 28)
        Me.butReport.TabIndex = 4
        Me.butReport.Text = "Report..."
        '
        'butRestart
        '
        Me.butRestart.Location = New System.Drawing.Point(244, 242)
        Me.butRestart.Name = "butRestart"
        Me.butRestart.Size = New System.Drawing.Size(110, 28)
        Me.butRestart.TabIndex = 5
        Me.butRestart.Text = "Restart"
        '
        'butExit
        '
        Me.butExit.Location = New System.Drawing.Point(360, 242)
        Me.butExit.Name = "butExit"
        Me.butExit.Size = New System.Drawing.Size(110, 28)
        Me.butExit.TabIndex = 6
        Me.butExit.Text = "Exit"
        '
        'ResultadosFlexãoComposta
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(484, 280)
        Me.Text = "Results - bending and axial compression"
        Me.Controls.Add(Me.lblProfile)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.butBack)
        Me.Controls.Add(Me.butReport)
        Me.Controls.Add(Me.butRestart)
        Me.Controls.Add(Me.butExit)
        Me.Name = "ResultadosFlexãoComposta"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblProfile As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblElement As System.Windows.Forms.Label
    Friend WithEvents cclblCriticalTemperatureResult1 As ccLabelUserControl.ccLabel
    Friend WithEvents cclblCriticalTemperatureResult2 As ccLabelUserControl.ccLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblCrossSection As System.Windows.Forms.Label
    Friend WithEvents lblCriticalTemperature As System.Windows.Forms.Label
    Friend WithEvents lblEncLat As System.Windows.Forms.Label
    Friend WithEvents lblModYoung As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents butBack As System.Windows.Forms.Button
    Friend WithEvents butReport As System.Windows.Forms.Button
    Friend WithEvents butRestart As System.Windows.Forms.Button
    Friend WithEvents butExit As System.Windows.Forms.Button
End Class
