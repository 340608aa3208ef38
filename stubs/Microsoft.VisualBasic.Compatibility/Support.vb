' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library, not on this
' machine): only Support.GetPath, the folder of the running program.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6
    Public NotInheritable Class Support
        Public Shared Function GetPath() As String
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        End Function
    End Class
End Namespace
