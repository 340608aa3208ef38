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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cclblCriticalTemperatureResult1 = New ccLabelUserControl.ccLabel
        Me.cclblCriticalTemperatureResult2 = New ccLabelUserControl.ccLabel
        Me.lblCriticalTemperature = New System.Windows.Forms.Label
        Me.lblCrossSection = New System.Windows.Forms.Label
        Me.lblElement = New System.Windows.Forms.Label
        Me.lblEncLat = New System.Windows.Forms.Label
        Me.lblModYoung = New System.Windows.Forms.Label
        Me.lblProfile = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 22)
        Me.Label5.Text = "Label5"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 22)
        Me.Label10.Text = "Label10"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 22)
        Me.Label13.Text = "Label13"
        '
        'cclblCriticalTemperatureResult1
        '
        Me.cclblCriticalTemperatureResult1.Location = New System.Drawing.Point(10, 114)
        Me.cclblCriticalTemperatureResult1.Name = "cclblCriticalTemperatureResult1"
        Me.cclblCriticalTemperatureResult1.Size = New System.Drawing.Size(160, 22)
        '
        'cclblCriticalTemperatureResult2
        '
        Me.cclblCriticalTemperatureResult2.Location = New System.Drawing.Point(10, 140)
        Me.cclblCriticalTemperatureResult2.Name = "cclblCriticalTemperatureResult2"
        Me.cclblCriticalTemperatureResult2.Size = New System.Drawing.Size(160, 22)
        '
        'lblCriticalTemperature
        '
        Me.lblCriticalTemperature.Location = New System.Drawing.Point(10, 166)
        Me.lblCriticalTemperature.Name = "lblCriticalTemperature"
        Me.lblCriticalTemperature.Size = New System.Drawing.Size(160, 22)
        Me.lblCriticalTemperature.Text = "lblCriticalTemperature"
        '
        'lblCrossSection
        '
        Me.lblCrossSection.Location = New System.Drawing.Point(10, 192)
        Me.lblCrossSection.Name = "lblCrossSection"
        Me.lblCrossSection.Size = New System.Drawing.Size(160, 22)
        Me.lblCrossSection.Text = "lblCrossSection"
        '
        'lblElement
        '
        Me.lblElement.Location = New System.Drawing.Point(10, 218)
        Me.lblElement.Name = "lblElement"
        Me.lblElement.Size = New System.Drawing.Size(160, 22)
        Me.lblElement.Text = "lblElement"
        '
        'lblEncLat
        '
        Me.lblEncLat.Location = New System.Drawing.Point(10, 244)
        Me.lblEncLat.Name = "lblEncLat"
        Me.lblEncLat.Size = New System.Drawing.Size(160, 22)
        Me.lblEncLat.Text = "lblEncLat"
        '
        'lblModYoung
        '
        Me.lblModYoung.Location = New System.Drawing.Point(10, 270)
        Me.lblModYoung.Name = "lblModYoung"
        Me.lblModYoung.Size = New System.Drawing.Size(160, 22)
        Me.lblModYoung.Text = "lblModYoung"
        '
        'lblProfile
        '
        Me.lblProfile.Location = New System.Drawing.Point(10, 296)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(160, 22)
        Me.lblProfile.Text = "lblProfile"
        '
        'ResultadosFlexãoComposta
        '
        Me.ClientSize = New System.Drawing.Size(360, 332)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cclblCriticalTemperatureResult1)
        Me.Controls.Add(Me.cclblCriticalTemperatureResult2)
        Me.Controls.Add(Me.lblCriticalTemperature)
        Me.Controls.Add(Me.lblCrossSection)
        Me.Controls.Add(Me.lblElement)
        Me.Controls.Add(Me.lblEncLat)
        Me.Controls.Add(Me.lblModYoung)
        Me.Controls.Add(Me.lblProfile)
        Me.Name = "ResultadosFlexãoComposta"
        Me.Text = "ResultadosFlexãoComposta"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cclblCriticalTemperatureResult1 As ccLabelUserControl.ccLabel
    Friend WithEvents cclblCriticalTemperatureResult2 As ccLabelUserControl.ccLabel
    Friend WithEvents lblCriticalTemperature As System.Windows.Forms.Label
    Friend WithEvents lblCrossSection As System.Windows.Forms.Label
    Friend WithEvents lblElement As System.Windows.Forms.Label
    Friend WithEvents lblEncLat As System.Windows.Forms.Label
    Friend WithEvents lblModYoung As System.Windows.Forms.Label
    Friend WithEvents lblProfile As System.Windows.Forms.Label
End Class
