' Dialog for choosing capture settings kept in the shared CSet. While MainForm's capture is
' paused, it edits size, color format and input source; otherwise only the device can be chosen.
' Load reads the saved values and fills the combo boxes, and Set stores the choices in CapSet.ini
' under BasePath. MainForm must be assigned before the form loads.
Imports pelnodexModCommon

Public Class frmJupCapSet
    Public MainForm
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSet_Click(sender As Object, e As EventArgs) Handles cmdSet.Click
        With CSet
            ' Mirrors the enabling done in Load, so only enabled boxes are read; other fields keep
            ' the values CapSetRead loaded.
            If MainForm.capCapture.IsRecordingPaused Then
                ' The first two characters are taken as the number, so text starting "12" gives
                ' 12, and CLng fails if they aren't numeric; an empty box stores 0.
                If Trim(cmbSizes.Text) <> "" Then .Sizes = CLng(Mid(cmbSizes.Text, 1, 2)) Else .Sizes = 0
                If Trim(cmbColors.Text) <> "" Then .Colors = CLng(Mid(cmbColors.Text, 1, 2)) Else .Colors = 0
                If Trim(cmbSources.Text) <> "" Then .Sources = CLng(Mid(cmbSources.Text, 1, 2)) Else .Sources = 0
            Else
                If Trim(cmbDevices.Text) <> "" Then .Devices = CLng(Mid(cmbDevices.Text, 1, 2)) Else .Devices = 0
            End If
        End With
        ' Writes all four values, changed or not.
        CapSetSave()
        Me.Close()
    End Sub

    Private Sub frmJupCapSet_Load(sender As Object, e As EventArgs) Handles Me.Load
        CapSetRead()
        With MainForm.capCapture
            If .IsRecordingPaused = True Then
                cmbSizes.Items.Clear() : AssignListToComboBox(cmbSizes, .VideoSizes, CSet.Sizes, 0)
                AssignListToComboBox(cmbColors, .VideoSubtypes, CSet.Colors, 0)
                AssignListToComboBox(cmbSources, .VideoInputs, CSet.Sources, 0)
                cmbDevices.Enabled = False : cmbSizes.Enabled = True : cmbColors.Enabled = True : cmbSources.Enabled = True
            Else
                cmbDevices.Items.Clear()
                If .VideoDevicesCount = 0 Then
                    ' Exit Sub stops Load from filling combos after the form has closed.
                    Msg("캡쳐장치를 찾을수 없습니다.!!", MessageBoxButtons.OK, 1, "") : Me.Close() : Exit Sub
                End If
                AssignListToComboBox(cmbDevices, .VideoDevices, CSet.Devices, 0)
                cmbDevices.Enabled = True : cmbSizes.Enabled = False : cmbColors.Enabled = False : cmbSources.Enabled = False
            End If
        End With
    End Sub

    Private Sub CapSetSave()
        Dim P1 As String, P2 As String, P3 As String
        P1 = BasePath + "\CapSet.ini" : P2 = "Jup Capture Setting"
        With CSet
            P3 = "Devices" : IniFile_Write(P1, P2, P3, .Devices)
            P3 = "Sizes" : IniFile_Write(P1, P2, P3, .Sizes)
            P3 = "Colors" : IniFile_Write(P1, P2, P3, .Colors)
            P3 = "sources" : IniFile_Write(P1, P2, P3, .Sources)
        End With
    End Sub

    Private Sub frmJupCapSet_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
