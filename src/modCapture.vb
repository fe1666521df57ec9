Option Explicit On
Option Strict On
Imports pelnodexModCommon

Module modCapture
    ''' <summary>
    ''' Returns False only when no capture device exists. While recording is paused it returns True
    ''' without changing the device.
    ''' </summary>
    Public Function Connect(ByRef objCap As VidGrab.VideoGrabber, Optional ByRef oWd As Single = Nothing, Optional ByRef oHt As Single = Nothing) As Boolean
        With objCap
            If .VideoDevicesCount < 1 Then
                Msg("캡쳐 장치를 찾을수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If

            If Not .IsRecordingPaused Then
                ' Device, size, subtype and input all come from CSet.
                .VideoDevice = CSet.Devices
                .VideoSize = CSet.Sizes
                .VideoSubtype = CSet.Colors
                .VideoInput = CSet.Sources

                .StartPreview()
            End If
        End With

        Return True
    End Function

    Public Sub DisConnect(ByRef objCap As VidGrab.VideoGrabber)
        With objCap
            ' Preview and capture are stopped only while IsRecordingPaused is False; otherwise
            ' nothing happens.
            If Not .IsRecordingPaused Then
                .StopPreview()
                .Stop()
            End If
        End With
    End Sub

    Public Sub AssignListToComboBox(ByRef Dest As ComboBox, ByRef CRLFString As String, ByRef Indx As Integer, Optional ByRef MaxIndxLimit As Integer = Nothing)
        Dest.Items.Clear()

        Dim ilt As IList(Of String) = CRLFDelimitedStringToIList(CRLFString)

        For Each item As String In ilt
            ' Entries from CRLFDelimitedStringToIList already carry a prefix, so a line "Cam" at
            ' index 0 shows as "00 Cam".
            Dest.Items.Add(item)
        Next

        ' An out-of-range Indx leaves the combo box with no selection.
        If Indx >= 0 And Indx < Dest.Items.Count Then
            Dest.SelectedIndex = Indx
        Else
            Dest.SelectedIndex = -1
        End If
    End Sub

    Public Function CRLFDelimitedStringToIList(ByVal CRLFString As String) As IList(Of String)
        Dim ilt As IList(Of String) = New List(Of String)

        If Not IsDBNull(CRLFString) Then
            Dim j As Integer
            ' Splits only on CRLF; a lone LF stays inside an item, and an empty string yields one
            ' item, "00 ".
            For Each item As String In System.Text.RegularExpressions.Regex.Split(CRLFString, "\r\n")
                ilt.Add(Format(j, "00") & Space(1) & item)
                j += 1
            Next
        End If

        Return ilt
    End Function
End Module
