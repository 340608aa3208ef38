' Stand-in for the outside licence component SoftwareLock (not available here).
' It keeps the program's licence check in force: it is never registered, Register refuses
' every key, and it makes no key, so the program runs in its demo mode.
Namespace Global.SoftwareLock
    Public Class SoftwareLock
        Public Enum HashAlgorithms
            MD5
            SHA1
            SHA256
        End Enum

        Public Property AppName As String
        Public Property Password As String
        Public Property RegistryBaseKey As String
        Public Property RegistrySubKey As String
        Public Property ReferenceLength As Integer = 6
        Public Property HashAlgorithm As HashAlgorithms

        Public ReadOnly Property isRegistered As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property SerialKey As String
            Get
                Return ""
            End Get
        End Property

        ' The machine code shown to the user: derived from the machine name, ReferenceLength characters.
        Public ReadOnly Property Reference As String
            Get
                Dim code As String = Math.Abs(Environment.MachineName.GetHashCode()).ToString("X8")
                Return code.Substring(0, Math.Min(ReferenceLength, code.Length))
            End Get
        End Property

        Public Function Register(key As String) As Boolean
            Return False
        End Function

        Public Sub CancelRegistration()
        End Sub
    End Class
End Namespace
