' Decides whether a folder can be written. After stripping double quotes from the path, it appends
' to and deletes a probe file test.txt there, and any failure returns False. If the probe
' succeeds, the folder's access rules are read, and the first rule naming the current user with
' Modify bits decides; without one the result is True.
Imports System.Security.AccessControl
Imports System.IO

Public Class clsPermissions

    Public Function CanWrite(ByVal Directory As String) As Boolean
        Try
            My.Computer.FileSystem.WriteAllText(Replace(Directory, Chr(34), "") & "\test.txt", "teste", True)
            My.Computer.FileSystem.WriteAllText(Replace(Directory, Chr(34), "") & "\test.txt", "teste", True)
            My.Computer.FileSystem.DeleteFile(Replace(Directory, Chr(34), "") & "\test.txt")
        Catch ex As Exception
            Try
                My.Computer.FileSystem.DeleteFile(Replace(Directory, Chr(34), "") & "\test.txt")
            Catch ex2 As Exception

            End Try
            Return False
        End Try

        Dim DInfo As DirectoryInfo = New DirectoryInfo(Replace(Directory, Chr(34), ""))
        Dim DSec As DirectorySecurity
        Try
            DSec = DInfo.GetAccessControl()
        Catch ex As PlatformNotSupportedException
            ' No access rules to read here (Mono): the probe write above decides.
            Return True
        End Try
        Dim AuthRules As AuthorizationRuleCollection = DSec.GetAccessRules(True, True, Type.GetType("System.Security.Principal.NTAccount"))
        Dim fsAR As FileSystemAccessRule

        Dim flagAllow As Boolean
        For Each fsAR In AuthRules
            flagAllow = IIf((fsAR.AccessControlType = AccessControlType.Allow), True, False)
            If fsAR.IdentityReference.ToString.Contains(Environment.UserName) Then
                ' Any Modify bit counts, not only the full set, and a Deny rule found first
                ' returns False.
                If fsAR.FileSystemRights And FileSystemRights.Modify Then
                    Return flagAllow
                End If
            End If
        Next
        Return True
    End Function
End Class
