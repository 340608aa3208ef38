<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgQ2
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
        Me.Label1.Text = "The maximum rate of heat release of the table is greater than 50 MW. The localised fire model of EN 1991-1-2, Annex C, is valid for a rate of heat release of the fire not greater than 50 MW." & vbCrLf & vbCrLf & "Do you want to continue?"
        '
        'dlgQ2
        '
        Me.Name = "dlgQ2"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
