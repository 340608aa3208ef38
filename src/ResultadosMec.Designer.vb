<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultadosMec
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.abcabc = New System.Windows.Forms.Label
        Me.aquiiii = New System.Windows.Forms.Label
        Me.gggg = New System.Windows.Forms.Label
        Me.hahaha = New System.Windows.Forms.Label
        Me.lblCriticalTemperature = New System.Windows.Forms.Label
        Me.lblCriticalTemperatureResult1 = New System.Windows.Forms.Label
        Me.lblCriticalTemperatureResult2 = New System.Windows.Forms.Label
        Me.lblCrossSection = New System.Windows.Forms.Label
        Me.lblMom1 = New System.Windows.Forms.Label
        Me.lblMomSignal = New System.Windows.Forms.Label
        Me.lblMomfiEd = New System.Windows.Forms.Label
        Me.lblMomfiRd = New System.Windows.Forms.Label
        Me.lblResistanceElement = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 22)
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 22)
        Me.Label2.Text = "Label2"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 22)
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 22)
        Me.Label6.Text = "Label6"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 22)
        Me.Label9.Text = "Label9"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 22)
        Me.Label10.Text = "Label10"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 22)
        Me.Label11.Text = "Label11"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 192)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 22)
        Me.Label13.Text = "Label13"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 218)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 22)
        Me.Label14.Text = "Label14"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 244)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 22)
        Me.Label15.Text = "Label15"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 270)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 22)
        Me.Label16.Text = "Label16"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 296)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 22)
        Me.Label18.Text = "Label18"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(10, 322)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 22)
        '
        'abcabc
        '
        Me.abcabc.Location = New System.Drawing.Point(10, 348)
        Me.abcabc.Name = "abcabc"
        Me.abcabc.Size = New System.Drawing.Size(160, 22)
        Me.abcabc.Text = "abcabc"
        '
        'aquiiii
        '
        Me.aquiiii.Location = New System.Drawing.Point(10, 374)
        Me.aquiiii.Name = "aquiiii"
        Me.aquiiii.Size = New System.Drawing.Size(160, 22)
        Me.aquiiii.Text = "aquiiii"
        '
        'gggg
        '
        Me.gggg.Location = New System.Drawing.Point(10, 400)
        Me.gggg.Name = "gggg"
        Me.gggg.Size = New System.Drawing.Size(160, 22)
        Me.gggg.Text = "gggg"
        '
        'hahaha
        '
        Me.hahaha.Location = New System.Drawing.Point(10, 426)
        Me.hahaha.Name = "hahaha"
        Me.hahaha.Size = New System.Drawing.Size(160, 22)
        Me.hahaha.Text = "hahaha"
        '
        'lblCriticalTemperature
        '
        Me.lblCriticalTemperature.Location = New System.Drawing.Point(10, 452)
        Me.lblCriticalTemperature.Name = "lblCriticalTemperature"
        Me.lblCriticalTemperature.Size = New System.Drawing.Size(160, 22)
        Me.lblCriticalTemperature.Text = "lblCriticalTemperature"
        '
        'lblCriticalTemperatureResult1
        '
        Me.lblCriticalTemperatureResult1.Location = New System.Drawing.Point(180, 10)
        Me.lblCriticalTemperatureResult1.Name = "lblCriticalTemperatureResult1"
        Me.lblCriticalTemperatureResult1.Size = New System.Drawing.Size(160, 22)
        Me.lblCriticalTemperatureResult1.Text = "lblCriticalTemperatureResult1"
        '
        'lblCriticalTemperatureResult2
        '
        Me.lblCriticalTemperatureResult2.Location = New System.Drawing.Point(180, 36)
        Me.lblCriticalTemperatureResult2.Name = "lblCriticalTemperatureResult2"
        Me.lblCriticalTemperatureResult2.Size = New System.Drawing.Size(160, 22)
        Me.lblCriticalTemperatureResult2.Text = "lblCriticalTemperatureResult2"
        '
        'lblCrossSection
        '
        Me.lblCrossSection.Location = New System.Drawing.Point(180, 62)
        Me.lblCrossSection.Name = "lblCrossSection"
        Me.lblCrossSection.Size = New System.Drawing.Size(160, 22)
        Me.lblCrossSection.Text = "lblCrossSection"
        '
        'lblMom1
        '
        Me.lblMom1.Location = New System.Drawing.Point(180, 88)
        Me.lblMom1.Name = "lblMom1"
        Me.lblMom1.Size = New System.Drawing.Size(160, 22)
        Me.lblMom1.Text = "lblMom1"
        '
        'lblMomSignal
        '
        Me.lblMomSignal.Location = New System.Drawing.Point(180, 114)
        Me.lblMomSignal.Name = "lblMomSignal"
        Me.lblMomSignal.Size = New System.Drawing.Size(160, 22)
        Me.lblMomSignal.Text = "lblMomSignal"
        '
        'lblMomfiEd
        '
        Me.lblMomfiEd.Location = New System.Drawing.Point(180, 140)
        Me.lblMomfiEd.Name = "lblMomfiEd"
        Me.lblMomfiEd.Size = New System.Drawing.Size(160, 22)
        Me.lblMomfiEd.Text = "lblMomfiEd"
        '
        'lblMomfiRd
        '
        Me.lblMomfiRd.Location = New System.Drawing.Point(180, 166)
        Me.lblMomfiRd.Name = "lblMomfiRd"
        Me.lblMomfiRd.Size = New System.Drawing.Size(160, 22)
        Me.lblMomfiRd.Text = "lblMomfiRd"
        '
        'lblResistanceElement
        '
        Me.lblResistanceElement.Location = New System.Drawing.Point(180, 192)
        Me.lblResistanceElement.Name = "lblResistanceElement"
        Me.lblResistanceElement.Size = New System.Drawing.Size(160, 22)
        Me.lblResistanceElement.Text = "lblResistanceElement"
        '
        'ResultadosMec
        '
        Me.ClientSize = New System.Drawing.Size(360, 488)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.abcabc)
        Me.Controls.Add(Me.aquiiii)
        Me.Controls.Add(Me.gggg)
        Me.Controls.Add(Me.hahaha)
        Me.Controls.Add(Me.lblCriticalTemperature)
        Me.Controls.Add(Me.lblCriticalTemperatureResult1)
        Me.Controls.Add(Me.lblCriticalTemperatureResult2)
        Me.Controls.Add(Me.lblCrossSection)
        Me.Controls.Add(Me.lblMom1)
        Me.Controls.Add(Me.lblMomSignal)
        Me.Controls.Add(Me.lblMomfiEd)
        Me.Controls.Add(Me.lblMomfiRd)
        Me.Controls.Add(Me.lblResistanceElement)
        Me.Name = "ResultadosMec"
        Me.Text = "ResultadosMec"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents abcabc As System.Windows.Forms.Label
    Friend WithEvents aquiiii As System.Windows.Forms.Label
    Friend WithEvents gggg As System.Windows.Forms.Label
    Friend WithEvents hahaha As System.Windows.Forms.Label
    Friend WithEvents lblCriticalTemperature As System.Windows.Forms.Label
    Friend WithEvents lblCriticalTemperatureResult1 As System.Windows.Forms.Label
    Friend WithEvents lblCriticalTemperatureResult2 As System.Windows.Forms.Label
    Friend WithEvents lblCrossSection As System.Windows.Forms.Label
    Friend WithEvents lblMom1 As System.Windows.Forms.Label
    Friend WithEvents lblMomSignal As System.Windows.Forms.Label
    Friend WithEvents lblMomfiEd As System.Windows.Forms.Label
    Friend WithEvents lblMomfiRd As System.Windows.Forms.Label
    Friend WithEvents lblResistanceElement As System.Windows.Forms.Label
End Class
