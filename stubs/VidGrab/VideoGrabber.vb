' Stand-in for Datastead VidGrab.VideoGrabber: no camera is driven; one stand-in device whose preview is blank and whose frame capture writes a blank image to the file asked for.
Namespace VidGrab

    Public Enum TFrameCaptureDest
        fc_BmpFile
        fc_JpegFile
    End Enum

    Public Class VideoGrabber
        Inherits Control

        Public Sub New()
            BackColor = Color.Black
        End Sub

        ''' <summary>CRLF-separated device names.</summary>
        Public ReadOnly Property VideoDevices As String = "Stand-in camera"
        Public ReadOnly Property VideoDevicesCount As Integer = 1
        Public ReadOnly Property VideoSizes As String = "640x480"
        Public ReadOnly Property VideoSubtypes As String = "RGB24"
        Public ReadOnly Property VideoInputs As String = "Video"
        Public Property VideoDevice As Integer
        Public Property VideoSize As Integer
        Public Property VideoSubtype As Integer
        Public Property VideoInput As Integer
        ''' <summary>True only while a recording is paused; this stand-in never records.</summary>
        Public ReadOnly Property IsRecordingPaused As Boolean

        ''' <summary>The preview stays the blank control.</summary>
        Public Function StartPreview() As Boolean
            Return True
        End Function
        Public Sub StopPreview()
        End Sub
        Public Sub [Stop]()
        End Sub

        ''' <summary>Writes a blank 640x480 frame to fileName as BMP or JPEG.</summary>
        Public Function CaptureFrameTo(dest As TFrameCaptureDest, fileName As String) As Boolean
            Using bmp As New Bitmap(640, 480), g = Graphics.FromImage(bmp)
                g.Clear(Color.Black)
                ' Through a FileStream, so the file name is mapped as other file access is (MONO_IOMAP).
                Using fs = IO.File.Create(fileName)
                    bmp.Save(fs, If(dest = TFrameCaptureDest.fc_JpegFile, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Bmp))
                End Using
            End Using
            Return True
        End Function
    End Class

End Namespace
