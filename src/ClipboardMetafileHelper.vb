Imports System.Drawing.Imaging

''' <summary>
''' Puts a chart image (a metafile) on the clipboard for the report.
''' </summary>
Public Class ClipboardMetafileHelper
    Public Function PutEnhMetafileOnClipboard(ByVal hWnd As IntPtr, ByVal mf As Metafile) As Boolean
        Clipboard.SetImage(mf)
        Return True
    End Function
End Class
