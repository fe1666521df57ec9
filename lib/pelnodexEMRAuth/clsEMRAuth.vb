' pelnodexEMRAuth: signing on the sign tablet (서명패드). Loaded by file name through DllReflection.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports SignPad

Namespace pelnodexEMRAuth
    Public Class clsEMRAuth
        ''' <summary>
        ''' Asks for a signature on the tablet and writes it as a JPEG on white to signFile (relative
        ''' paths are taken under basePath). False when the signer cancels.
        ''' </summary>
        Public Function EMRSignRequest(signFile As String, basePath As String) As Boolean
            Using ink As Bitmap = SignPadForm.AskSign()
                If ink Is Nothing Then Return False
                If Not Path.IsPathRooted(signFile) Then signFile = Path.Combine(basePath, signFile)
                Directory.CreateDirectory(Path.GetDirectoryName(signFile))
                Using jpg As New Bitmap(ink.Width, ink.Height), g = Graphics.FromImage(jpg)
                    g.Clear(Color.White)
                    g.DrawImage(ink, 0, 0)
                    jpg.Save(signFile, ImageFormat.Jpeg)
                End Using
            End Using
            Return True
        End Function
    End Class
End Namespace
