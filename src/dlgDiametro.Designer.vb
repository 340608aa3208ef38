<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDiametro
    Inherits dlgQ

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Text = "The diameter of the fire is greater than 10 m. The localised fire model of EN 1991-1-2, Annex C, is valid for a diameter of the fire not greater than 10 m." & vbCrLf & vbCrLf & "Do you want to continue?"
        '
        'dlgDiametro
        '
        Me.Name = "dlgDiametro"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
