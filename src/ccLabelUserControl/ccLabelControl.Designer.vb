Namespace ccLabelUserControl
Partial Class ccLabel
    Inherits System.Windows.Forms.UserControl

    '''<summary>
    ''' Required designer variable.
    '''</summary>
    Private components As System.ComponentModel.Container = Nothing

    ''' <summary> 
    ''' Clean up any resources being used.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Component Designer generated code"
    '''<summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    '''</summary>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'ccLabel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Name = "ccLabel"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
End Namespace
