<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class resNormal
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblMomSignal = New System.Windows.Forms.Label
        Me.lblMomfiEd = New System.Windows.Forms.Label
        Me.lblMomfiRd = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 22)
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 22)
        Me.Label3.Text = "Label3"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 22)
        Me.Label5.Text = "Label5"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 22)
        Me.Label10.Text = "Label10"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 22)
        Me.Label11.Text = "Label11"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 140)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 22)
        Me.Label15.Text = "Label15"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 166)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 22)
        Me.Label16.Text = "Label16"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 192)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 22)
        Me.Label17.Text = "Label17"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 218)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 22)
        Me.Label20.Text = "Label20"
        '
        'lblMomSignal
        '
        Me.lblMomSignal.Location = New System.Drawing.Point(10, 244)
        Me.lblMomSignal.Name = "lblMomSignal"
        Me.lblMomSignal.Size = New System.Drawing.Size(160, 22)
        Me.lblMomSignal.Text = "lblMomSignal"
        '
        'lblMomfiEd
        '
        Me.lblMomfiEd.Location = New System.Drawing.Point(10, 270)
        Me.lblMomfiEd.Name = "lblMomfiEd"
        Me.lblMomfiEd.Size = New System.Drawing.Size(160, 22)
        Me.lblMomfiEd.Text = "lblMomfiEd"
        '
        'lblMomfiRd
        '
        Me.lblMomfiRd.Location = New System.Drawing.Point(10, 296)
        Me.lblMomfiRd.Name = "lblMomfiRd"
        Me.lblMomfiRd.Size = New System.Drawing.Size(160, 22)
        Me.lblMomfiRd.Text = "lblMomfiRd"
        '
        'resNormal
        '
        Me.ClientSize = New System.Drawing.Size(360, 332)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblMomSignal)
        Me.Controls.Add(Me.lblMomfiEd)
        Me.Controls.Add(Me.lblMomfiRd)
        Me.Name = "resNormal"
        Me.Text = "resNormal"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblMomSignal As System.Windows.Forms.Label
    Friend WithEvents lblMomfiEd As System.Windows.Forms.Label
    Friend WithEvents lblMomfiRd As System.Windows.Forms.Label
End Class
