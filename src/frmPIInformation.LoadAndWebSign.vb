' Loads a patient's personal-information consent record and its form into this window, and
' optionally runs a remote web-signing session that saves the consent when a signature arrives.
' PIInformationLoad stores the identifying values, then PIInformationExist queries a stored
' consent. If one is found, it fills the shared piR and restores its XML and signature images to
' temp files. If not, a default record is built. Either path can call baseFormLoad, which writes
' the form layout and XML from the ilbanForm template into the temp folder and loads them.
' RemoteSignCommander events are moved onto the UI thread, where the signature is buffered, piR is
' saved through _saveManager and the form closes.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports pelnodexCalculateStructure.modCalculate
Imports pelnodexCalculateStructure.modCalculateGlobal
Imports ConvenientLib.Utils
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModels
Imports pelnodexRefInterface
Imports pelnodexRemoteSign.[Lib]
Imports pelnodexVarSetup.modVarSetup
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports MySql.Data.MySqlClient


Partial Public Class frmPIInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' True when the third character of client setup value 0002/153 is "1" or Setup138 is "1".
    ''' Because it uses Or rather than OrElse, both sides are always evaluated.
    ''' </summary>
    Friend Shared ReadOnly Property UseSignPad() As Boolean
        Get
            Return Mid(clientSetupRead("0002", "153"), 3, 1) = "1" Or UCase(WSREC.Setup138) = "1"
        End Get
    End Property



    Public Sub New(frmJupsu As frmJupsu)
        InitializeComponent()
        ' The signer exists only when the EMR web-consent flag is on. Otherwise _remoteSign stays
        ' Nothing, which is why every later use goes through ?.
        InitializeWebSign()

        ' The viewer is created here because FormClosing closes it unconditionally.
        _frmPIInfoViewer = New frmPIInfoViewer(Me)
        MainForm = frmJupsu
    End Sub

    Private Sub InitializeWebSign()
        If BaseListR.EMR서식.Web연동동의서서명사용연동 Then
            Me._remoteSign = New RemoteSignCommander()
            AddHandler Me._remoteSign.OnJoinRoomStateChanged, AddressOf HandleJoinRoomStateChanged
            AddHandler Me._remoteSign.OnSigned, AddressOf HandleSigned
        End If
    End Sub

    Private Sub frmPIInformation_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Setting Checked here raises CheckedChanged, which opens or closes the remote form to
        ' match the saved setting.
        chkUseWebSign.Checked = SettingsBool.접수실_개인정보동의_웹서명
        ' The viewer opens when Setup139 is "1" or when the fifth character of setup 0002/153 is
        ' "1".
        If UCase(WSREC.Setup139) = "1" Or Mid(clientSetupRead("0002", "153"), 5, 1) = "1" Then viewerLoad()
    End Sub

    Private Sub chkUseWebSign_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseWebSign.CheckedChanged
        If BaseListR.EMR서식.Web연동동의서서명사용연동 Then
            ' Only a user click on the focused box writes the setting back, so the programmatic
            ' change in Shown does not rewrite it.
            If chkUseWebSign.Focused Then
                SettingsBool.접수실_개인정보동의_웹서명 = chkUseWebSign.Checked
            End If

            If chkUseWebSign.Checked Then
                Me._remoteSign?.Show(Me, Me.sprConsent, False)
            Else
                Me._remoteSign?.CloseRemoteForm()
            End If
        End If
    End Sub

    Private Sub HandleSigned(img As Image)
        ' The event may arrive on another thread. Invoke re-enters this method on the UI thread,
        ' and Return stops the original call from doing the work a second time.
        If InvokeRequired Then
            Invoke(New Action(Of Image)(AddressOf HandleSigned), img)
            Return
        End If

        ImageUtils.CombineWithWhiteBackground(img)
        ' The signature must be in the buffer before Save runs with piR and piCancel.
        Me._saveManager.SetSignBuffer(img)
        Me._saveManager.Save(piR, piCancel)
        ' Closing raises FormClosing, which calls WithHold on the signer and closes the viewer.
        Close()
    End Sub

    Private Sub HandleJoinRoomStateChanged(join As Boolean)
        ' Leaving the room (join False) does nothing. Only joining starts screen sharing, on the
        ' UI thread.
        If join Then
            If InvokeRequired Then
                Invoke(New Action(Of Boolean)(AddressOf HandleJoinRoomStateChanged), join)
                Return
            End If

            Me._remoteSign?.StartSharing()
        End If
    End Sub

    Private Sub frmPIInformation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me._remoteSign?.WithHold()
        _frmPIInfoViewer.Close()
    End Sub

    Friend Property _frmPIInfoViewer As frmPIInfoViewer

    ''' <summary>
    ''' When no row matches, this returns False and leaves piR unchanged. With notFirst False, it
    ''' takes the newest pi_ymd among rows with pi_chk1 'T', and also requires pi_etc6 '1' when
    ''' KHealth re-consent is enabled. With notFirst True, it matches Ymd exactly. Only the first
    ''' row is used.
    ''' </summary>
    Private Function PIInformationExist(Yoyangkiho As String, Jumin As String, inShow As Boolean, Optional Ymd As String = "", Optional notFirst As Boolean = False) As Boolean
        Dim i As Boolean
        Dim wsTbl As DataTable
        Dim wsSql As String

        i = True
        wsSql = " SELECT * FROM piinformation "
        wsSql = wsSql & " WHERE pi_yoyangkiho = '" & MySqlHelper.EscapeString(Yoyangkiho & "") & "' "
        wsSql = wsSql & " AND pi_jumin = " & modCommon.Encryptsql(Jumin) & " "
        If notFirst = False Then
            wsSql = wsSql & " AND pi_chk1 = 'T' "
            If BaseListData.KHealth.사용여부 And BaseListData.KHealth.개인정보재동의 Then
                wsSql = wsSql & " AND pi_etc6 = '1' "
            End If
            wsSql = wsSql & " ORDER BY pi_ymd DESC "
        Else
            wsSql = wsSql & " AND pi_ymd = '" & MySqlHelper.EscapeString(Ymd & "") & "' "
        End If
        ' The finished query text is written to the log before it is run.
        modCommon.ErrLog2(wsSql)
        wsTbl = My_SELECT(modCommon.myCon, wsSql, WSREC.DBDir)

        If wsTbl.Rows.Count = 0 Then
            wsTbl = Nothing
            i = False
            Return i
        End If

        Dim wsDRs() As DataRow
        wsDRs = wsTbl.Select

        With piR
            .Saup = Trim(wsDRs(0).Item("pi_saup") & "")
            .Yoyangkiho = Trim(Yoyangkiho)
            .Jumin = Trim(Jumin)
            .Ymd = Trim(wsDRs(0).Item("pi_ymd") & "")
            .Suname = Trim(wsDRs(0).Item("pi_suname") & "")
            .Relationship = Trim(wsDRs(0).Item("pi_relationship") & "")
            .USERNAME = Trim(wsDRs(0).Item("pi_username") & "")
            .inDate = Trim(wsDRs(0).Item("pi_indate") & "")
            .Hospital = Trim(wsDRs(0).Item("pi_hospital") & "")
            .Reason = Trim(wsDRs(0).Item("pi_etc1") & "")
            ' The old temp signature files are deleted first, so a null blob leaves no file rather
            ' than an image from an earlier patient.
            .signFile = ""
            .signFile = BasePath & "\temp\consentsign.jpg"
            If File.Exists(.signFile) Then File.Delete(.signFile)
            .guardSignFile = BasePath & "\temp\consentguardsign.jpg"
            If File.Exists(.guardSignFile) Then File.Delete(.guardSignFile)
            .chk1 = Trim(wsDRs(0).Item("pi_chk1") & "")
            .chk2 = Trim(wsDRs(0).Item("pi_chk2") & "")
            .Xml = Trim(wsDRs(0).Item("pi_xml") & "")
            .Etc2 = Trim(wsDRs(0).Item("pi_etc2") & "")
            .Etc3 = Trim(wsDRs(0).Item("pi_etc3") & "")
            .Etc4 = Val(Trim(wsDRs(0).Item("pi_etc4") & ""))
            .Etc5 = Trim(wsDRs(0).Item("pi_etc5") & "")
            ' Missing values fall back to defaults. For example, an empty Etc3 gives mrfCode
            ' "0000000001", and an Etc4 of "" gives Val 0, so mrfVersion becomes 1.
            .mrfCode = .Etc3
            If Trim(.mrfCode) = "" Then .mrfCode = "0000000001"
            .mrfVersion = Val(.Etc4)
            If .mrfVersion = 0 Then .mrfVersion = 1
            .Etc6 = Trim(wsDRs(0).Item("pi_etc6") & "")
            .Etc7 = Trim(wsDRs(0).Item("pi_etc7") & "")
            .Etc8 = Trim(wsDRs(0).Item("pi_etc8") & "")
            .Etc9 = Trim(wsDRs(0).Item("pi_etc9") & "")
            .Etc10 = Trim(wsDRs(0).Item("pi_etc10") & "")
            .xmlFile = BasePath & "\temp\F" & .mrfCode & ".xml"
            If File.Exists(.xmlFile) Then File.Delete(.xmlFile)
            ' The stored XML is written with the Korean code page ks_c_5601-1987, overwriting any
            ' earlier file.
            Dim sw As New StreamWriter(.xmlFile, False, System.Text.Encoding.GetEncoding("ks_c_5601-1987"))
            sw.Write(wsDRs(0).Item("pi_xml"))
            sw.Close()
            If IsDBNull(wsDRs(0).Item("pi_sign")) = False Then
                blobToFile(CType(wsDRs(0).Item("pi_sign"), Byte()), .signFile)
            End If
            If IsDBNull(wsDRs(0).Item("pi_guardsign")) = False Then
                blobToFile(CType(wsDRs(0).Item("pi_guardsign"), Byte()), .guardSignFile)
            End If
            ' i is always True at this point, so the form loads exactly when inShow is set, and
            ' the result of baseFormLoad is ignored.
            If inShow And i Then baseFormLoad(piR)

        End With

        wsTbl = Nothing
        Return i
    End Function

    ''' <summary>
    ''' For example, if a record exists and inShow is False, PIIConsent is set True and the method
    ''' returns False. If a record exists and inShow is True, it returns True. With no record, it
    ''' returns whatever the blank template load returns.
    ''' </summary>
    Function PIInformationLoad(Saup As String, Yoyangkiho As String, Jumin As String, Suname As String, Ymd As String, Optional inShow As Boolean = False, Optional notFirst As Boolean = False, Optional Chart As String = "") As Boolean
        PIIConsent = False
        MakeDirectory()
        ' Follow-up calls (notFirst True) keep the sSaup, sYoyangkiho, sJumin and sSuname values
        ' from the first call.
        If notFirst = False Then
            sSaup = Saup
            sYoyangkiho = Yoyangkiho
            sJumin = Jumin
            sSuname = Suname
        End If
        ' The markers 11, 22 and 33 in the log show which branch ran.
        modCommon.ErrLog2("11")
        If PIInformationExist(Yoyangkiho, Jumin, inShow, Ymd, notFirst) Then
            modCommon.ErrLog2("33")
            If inShow Then
                Return True
            Else
                PIIConsent = True
                Return False
            End If
        Else
            modCommon.ErrLog2("22")
            ' The new consent defaults to the patient as signer ("본인"), both checks "T", form code
            ' 0000000001, version 0, the site's SangHo as hospital, and the chart number in Etc7.
            With piR
                .Saup = Trim(Saup)
                .Yoyangkiho = Trim(Yoyangkiho)
                .Jumin = Trim(Jumin)
                .Ymd = Trim(Ymd)
                .Suname = Suname
                .Relationship = "본인"
                .USERNAME = ""
                .inDate = ""
                .Hospital = WKSREC(Saup).SangHo
                .Reason = ""
                .chk1 = "T"
                .chk2 = "T"
                .mrfCode = "0000000001"
                .mrfVersion = 0
                .signFile = BasePath & "\temp\consentsign.jpg"
                If File.Exists(.signFile) Then File.Delete(.signFile)
                .guardSignFile = BasePath & "\temp\consentguardsign.jpg"
                If File.Exists(.guardSignFile) Then File.Delete(.guardSignFile)
                .formFile = BasePath & "\temp\F" & .mrfCode & ".ss7"
                If (File.Exists(.formFile)) Then File.Delete(.formFile)
                .xmlFile = BasePath & "\temp\F" & .mrfCode & ".xml"
                If (File.Exists(.xmlFile)) Then File.Delete(.xmlFile)
                .Etc7 = Chart
                ' With isBlank True, the template XML is always written over the temp XML file.
                If baseFormLoad(piR, True) = False Then Return False
            End With
        End If
        Return True
    End Function

    Private Sub viewerLoad()
        Dim opiInfoViewer As frmPIInfoViewer
        opiInfoViewer = _frmPIInfoViewer
        With opiInfoViewer
            ' Left is set to the first screen's working-area width, so the viewer opens past that
            ' screen's right edge.
            .Left = Screen.AllScreens(0).WorkingArea.Width
            .Top = 0
            If .viewerLoad(Me.sprConsent) Then
                .Show()
            End If
        End With
    End Sub

    ''' <summary>
    ''' With an empty Etc3, the newest form_dup for the code is taken. Otherwise the exact
    ''' mrfVersion is required. On a match, Etc3, Etc4, mrfCode and mrfVersion are replaced with the
    ''' row's values before loading.
    ''' </summary>
    Private Function baseFormLoad(ByRef opiR As PIInformationRecord, Optional isBlank As Boolean = False) As Boolean
        Dim wsSql As String
        Dim wsTbl As DataTable = Nothing
        Dim wsDRs() As DataRow

        baseFormLoad = True

        wsSql = " SELECT * FROM ilbanForm "
        wsSql = wsSql & " WHERE form_gubun = '100' "
        wsSql = wsSql & " AND form_code = '" & MySqlHelper.EscapeString(opiR.mrfCode & "") & "' "
        If Trim(opiR.Etc3) = "" Then
            wsSql = wsSql & " ORDER BY form_dup DESC LIMIT 1 "
        Else
            wsSql = wsSql & " AND form_dup = " & opiR.mrfVersion & " "
            wsSql = wsSql & " ORDER BY form_dup DESC LIMIT 1 "
        End If

        wsTbl = My_SELECT(myCon, wsSql, WSREC.DBDir)
        If wsTbl.Rows.Count > 0 Then
            wsDRs = wsTbl.Select
            opiR.Etc3 = Trim(wsDRs(0).Item("form_code") & "")
            opiR.Etc4 = wsDRs(0).Item("form_dup")
            opiR.mrfCode = opiR.Etc3
            opiR.mrfVersion = Val(opiR.Etc4)
            Dim wsFilename As String
            ' The layout always goes to F0000000001.ss7, whatever form code was matched.
            wsFilename = BasePath & "\temp\F0000000001.ss7"
            If File.Exists(wsFilename) Then File.Delete(wsFilename)
            If IsDBNull(wsDRs(0).Item("form_form")) = False Then
                blobToFile(CType(wsDRs(0).Item("form_form"), Byte()), wsFilename)
            End If
            If File.Exists(wsFilename) Then LoadFssFile(wsFilename)
            ' The template XML replaces the record's XML unless this is not a blank load and Etc5
            ' is "1". In that case the patient XML written by PIInformationExist is kept and
            ' loaded.
            If isBlank Or Trim(opiR.Etc5) <> "1" Then
                opiR.xmlFile = BasePath & "\temp\F0000000001.xml"
                If File.Exists(opiR.xmlFile) Then File.Delete(opiR.xmlFile)
                Dim sw As New StreamWriter(opiR.xmlFile, False, System.Text.Encoding.GetEncoding("ks_c_5601-1987"))
                sw.Write(wsDRs(0).Item("form_xml"))
                sw.Close()

            End If
            If File.Exists(opiR.xmlFile) Then
                ' isBlank is passed through, so LoadXmlFile is told whether this is a fresh
                ' consent.
                LoadXmlFile(opiR, opiR.xmlFile, isBlank)
            End If
        Else
            ' With no template row, nothing is loaded and the caller gets False.
            baseFormLoad = False
        End If
        wsTbl = Nothing
    End Function


End Class
