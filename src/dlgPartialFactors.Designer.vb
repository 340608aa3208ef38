<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPartialFactors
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
        Me.txtGamaM0CarbonSteel = New System.Windows.Forms.TextBox
        Me.txtGamaMfiCarbonSteel = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtGamaM0CarbonSteel
        '
        Me.txtGamaM0CarbonSteel.Location = New System.Drawing.Point(10, 10)
        Me.txtGamaM0CarbonSteel.Name = "txtGamaM0CarbonSteel"
        Me.txtGamaM0CarbonSteel.Size = New System.Drawing.Size(160, 22)
        '
        'txtGamaMfiCarbonSteel
        '
        Me.txtGamaMfiCarbonSteel.Location = New System.Drawing.Point(10, 36)
        Me.txtGamaMfiCarbonSteel.Name = "txtGamaMfiCarbonSteel"
        Me.txtGamaMfiCarbonSteel.Size = New System.Drawing.Size(160, 22)
        '
        'dlgPartialFactors
        '
        Me.ClientSize = New System.Drawing.Size(360, 72)
        Me.Controls.Add(Me.txtGamaM0CarbonSteel)
        Me.Controls.Add(Me.txtGamaMfiCarbonSteel)
        Me.Name = "dlgPartialFactors"
        Me.Text = "dlgPartialFactors"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents txtGamaM0CarbonSteel As System.Windows.Forms.TextBox
    Friend WithEvents txtGamaMfiCarbonSteel As System.Windows.Forms.TextBox
End Class
