' Stand-in for clip.exe, the Windows program that the report (Resultados_FO) runs to write the
' metafile on the clipboard, a graph, back to the file named on its command line. Here the
' clipboard can't hand a picture to another program while the report waits for this one, so it
' writes a blank picture of the report's graph size (498 x 318) in its place.
Imports System.Drawing

Module Clip
    Sub Main(ByVal args As String())
        Using bmp As New Bitmap(498, 318), g As Graphics = Graphics.FromImage(bmp), file As IO.Stream = IO.File.Create(String.Join(" ", args))
            g.Clear(Color.White)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
    End Sub
End Module
