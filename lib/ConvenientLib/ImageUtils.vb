Imports System.Drawing

Namespace ConvenientLib.Utils
    Public Class ImageUtils
        ''' <summary>Flattens a (transparent) image onto white, in place.</summary>
        Public Shared Sub CombineWithWhiteBackground(img As Image)
            If img Is Nothing Then Return
            ' The copy keeps the original pixels, because g draws onto img itself: clearing to
            ' white would otherwise erase what is drawn back.
            Using copy As New Bitmap(img), g = Graphics.FromImage(img)
                g.Clear(Color.White)
                g.DrawImage(copy, 0, 0, img.Width, img.Height)
            End Using
        End Sub
    End Class
End Namespace
