Imports System.IO
Imports pelnodexModCommon

Friend Class PiSaveManager

    ''' <summary>
    ''' Set by TryGetSignBuffer or SetSignBuffer; whichever runs last wins.
    ''' </summary>
    Private _signBuffer As Byte() = Nothing
    Private ReadOnly _signType As SignType
    Private ReadOnly _xmlString As String

    Private Function ImageFileToBytes(fileName As String) As Byte()
        Dim bitmapCopy As Bitmap = Nothing
        ' The bitmap is copied and the file-backed one disposed, because GDI+ keeps the file
        ' locked while it is open.
        Using signBitmap As New Bitmap(fileName)
            bitmapCopy = New Bitmap(signBitmap)
        End Using

        Dim bytes = ImageToBytes(bitmapCopy)

        bitmapCopy.Dispose()

        Return bytes
    End Function

    Private Function ImageToBytes(img As Image) As Byte()
        Using bmp As New Bitmap(img)
            Return Image2Byte(bmp, System.Drawing.Imaging.ImageFormat.Jpeg)
        End Using
    End Function

    Private Function EMRSignRequest(signFile As String) As Boolean
        Dim objDll As Object = DllReflection("pelnodexEMRAuth.dll", "clsEMRAuth")

        ' An earlier file with this name is removed first, so it cannot be read as this signature.
        If File.Exists(signFile) Then File.Delete(signFile)

        Return CBool(objDll.EMRSignRequest(signFile, BasePath))
    End Function

    Private Function TryGetSignBuffer(piR As PIInformationRecord) As Boolean
        ' Only patient and guardian signing fetch an image; other types return True with no
        ' buffer.
        If _signType = SignType.PATIENT OrElse _signType = SignType.GUARDIAN Then
            Dim signFile As String = If(_signType = SignType.GUARDIAN, piR.guardSignFile, piR.signFile)
            If Not EMRSignRequest(signFile) Then
                Msg("사인을 하셔야 합니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If

            _signBuffer = ImageFileToBytes(signFile)
        End If

        Return True
    End Function

    Private Sub SetPiR(ByRef piR As PIInformationRecord, isCancel As Boolean)
        ' Cancelling clears chk1 before the re-consent check, so a cancelled record always keeps
        ' Etc6 "0".
        If isCancel Then
            piR.chk1 = "F"
            piR.chk2 = "F"
        End If

        piR.Etc5 = "1"
        piR.Etc6 = "0"

        piR.Xml = _xmlString

        If BaseListData.KHealth.개인정보재동의 Then
            If UCase(Left(piR.chk1, 1)) = "T" Then piR.Etc6 = "1"
        End If
    End Sub

    Private Sub SavePatientInfo(ByRef piR As PIInformationRecord, isCancel As Boolean)
        SetPiR(piR, isCancel)

        ' The record is saved before the sign image, which is keyed by Yoyangkiho and Jumin.
        PiInformationRepository.Save(piR)

        If _signBuffer IsNot Nothing Then
            PiInformationRepository.UpdateSign(New UpdateSignArgs With {.ImageBuffer = _signBuffer, .Yoyangkiho = piR.Yoyangkiho, .Jumin = piR.Jumin, .IsGuard = _signType = SignType.GUARDIAN})
        End If
    End Sub

    Public Sub New(signType As SignType, xmlString As String)
        _signType = signType
        _xmlString = xmlString
    End Sub

    Friend Function Sign(piR As PIInformationRecord) As Boolean
        ' False only when the sign pad is in use and no signature was obtained.
        Return If(frmPIInformation.UseSignPad AndAlso Not TryGetSignBuffer(piR), False, True)
    End Function

    Friend Function Save(ByRef piR As PIInformationRecord, isCancel As Boolean) As Boolean
        SavePatientInfo(piR, isCancel)

        Return True
    End Function

    Friend Function SetSignBuffer(img As Image) As Boolean
        _signBuffer = ImageToBytes(img)
        ' The image is disposed here, so callers must not use it afterwards.
        img.Dispose()

        Return True
    End Function

End Class
