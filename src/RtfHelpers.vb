Namespace Utilities.Rtf
    Public Class Helpers
        ''' <summary>
        ''' An RTF picture group holding the image file at path, shown at width x height pixels.
        ''' </summary>
        Public Shared Function GetRtfImage(ByVal path As String, ByVal width As Integer, ByVal height As Integer) As String
            Dim data() As Byte = IO.File.ReadAllBytes(path)
            Dim blip As String = If(data.Length > 3 AndAlso data(1) = &H50 AndAlso data(2) = &H4E AndAlso data(3) = &H47, "\pngblip", "\emfblip")
            Dim twips As Integer = 15
            Return "{\pict" & blip & "\picw" & width & "\pich" & height & "\picwgoal" & width * twips & "\pichgoal" & height * twips & " " & BitConverter.ToString(data).Replace("-", "") & "}"
        End Function
    End Class
End Namespace
