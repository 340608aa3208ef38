''' <summary>
''' Texts of the program. The keys are the English texts; %0, %1 ... are filled from args.
''' </summary>
Public Module ElefirTranslation
    Public Function T(ByVal text As String, ByVal ParamArray args() As Object) As String
        For i As Integer = args.Length - 1 To 0 Step -1
            text = text.Replace("%" & i, CStr(args(i)))
        Next
        Return text
    End Function
End Module
