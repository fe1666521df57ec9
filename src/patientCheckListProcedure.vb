' Reads and writes per-patient records in the patientchecklist table. Each record is matched by
' Encryptsql(Jumin) and is valid from pcl_ymd through pcl_eymd, which is set six months after the
' start date. Rows flagged pcl_dc = '1' are excluded from every read. patientCheckListCheck and
' the other entry points call pclChecking to find a matching record. pclTableSave reuses the same
' pclChecking filter to choose between updating that record and inserting a new one, so the index
' passed to both must agree. The shared myCon, WSREC.DBDir and USERNAME from the imported modules
' supply the connection, database and audit user. Small helpers open modal dialogs for exception
' choice, duplicate charts and QR scans.
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.clsCalcModule
Imports MySql.Data.MySqlClient

Public Class patientCheckListProcedure
    ''' <summary>
    ''' Appending "" turns Nothing into an empty string before MySqlHelper.EscapeString escapes it
    ''' for embedding between single quotes.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        SqlText = MySqlHelper.EscapeString(Value & "")
    End Function
    Public Shared Function pclReadFromChart(ByRef opclM As PatientCheckListModel, ByVal Jumin As String, ByVal Ymd As String, Optional ByVal notException As Boolean = False, Optional ByVal Under19 As String = "0") As Boolean
        Dim PclSQL As String
        Dim PclDataTable As DataTable = Nothing

        ' The model is reset before querying, so on a miss the caller gets the state Initialize
        ' produces rather than a previous record.
        opclM.Initialize()

        PclSQL = " SELECT *, " & Decryptsql("pcl_jumin", "pcljumin") & " FROM patientchecklist
      WHERE pcl_jumin = " & Encryptsql(Jumin) & " "
        ' With Under19 = "1", the date window and pcl_excheck filters are dropped, and any row
        ' whose exception code starts with '1' matches.
        If Trim(Under19) = "1" Then
            PclSQL = PclSQL & " AND LEFT(pcl_exception, 1) = '1' "
        Else
            ' Dates are yyyyMMdd strings, so text comparison is chronological: "20240601" falls
            ' inside "20240520".."20241120".
            PclSQL = PclSQL & " AND pcl_ymd <= '" & SqlText(Ymd) & "' 
      AND pcl_eymd >= '" & SqlText(Ymd) & "' "
            If notException = True Then
                PclSQL = PclSQL & vbLf & " AND pcl_excheck <> '1' "
            End If
        End If
        ' Excludes rows soft-deleted by pclTableDelete; every read in this class adds the same
        ' filter.
        PclSQL = PclSQL & vbLf & " AND pcl_dc <> '1' "

        PclDataTable = My_SELECT(myCon, PclSQL, WSREC.DBDir)

        If PclDataTable.Rows.Count < 1 Then
            PclDataTable.Dispose()
            PclDataTable = Nothing
            pclReadFromChart = False
        Else
            ' Only the first row is loaded; with no ORDER BY, which matching row comes first is
            ' left to the database.
            opclM.dataReadFromDr(PclDataTable.Rows(0))

            PclDataTable.Dispose()
            PclDataTable = Nothing
            pclReadFromChart = True
        End If
    End Function
    Public Shared Function pclExist(ByVal Jumin As String, ByVal Ymd As String, Optional ByRef pclAuto As Double = 0, Optional ByVal notException As Boolean = False, Optional ByVal onlyException As Boolean = False, Optional ByRef sYmd As String = "", Optional ByRef eYmd As String = "") As Boolean
        Dim PclSQL As String
        Dim PclDataTable As DataTable

        PclSQL = " SELECT pcl_auto, pcl_ymd, pcl_eymd FROM patientchecklist
      WHERE pcl_jumin = " & Encryptsql(Jumin) & " "
        ' onlyException requires the start date to equal Ymd exactly and pcl_excheck = '1',
        ' instead of Ymd falling inside the window.
        If onlyException = True Then
            PclSQL = PclSQL & vbLf & " AND pcl_ymd = '" & SqlText(Ymd) & "'
      AND pcl_excheck = '1' "
        Else
            PclSQL = PclSQL & vbLf & " And pcl_ymd <= '" & SqlText(Ymd) & "' 
      AND pcl_eymd >= '" & SqlText(Ymd) & "'  "
            If notException = True Then
                PclSQL = PclSQL & vbLf & " AND pcl_excheck <> '1' "
            End If
        End If

        PclSQL = PclSQL & vbLf & " AND pcl_dc <> '1' "

        PclDataTable = My_SELECT(myCon, PclSQL, WSREC.DBDir)

        If PclDataTable.Rows.Count < 1 Then
            pclExist = False
        Else
            ' On a miss, the ByRef outputs pclAuto, sYmd and eYmd keep whatever the caller passed
            ' in.
            pclAuto = PclDataTable.Rows(0).Item("pcl_auto")
            sYmd = Trim(PclDataTable.Rows(0).Item("pcl_ymd") & "")
            eYmd = Trim(PclDataTable.Rows(0).Item("pcl_eymd") & "")

            pclExist = True
        End If

        PclDataTable.Dispose()
        PclDataTable = Nothing
    End Function
    ''' <param name="Jumin">주민번호</param>
    ''' <param name="Ymd">환자수납일자</param>
    ''' <param name="pclAuto">Auto번호</param>
    ''' <param name="pclIndex">인덱스</param>
    Public Shared Function pclChecking(ByVal Jumin As String, ByVal Ymd As String, Optional ByRef pclAuto As Double = 0, Optional ByVal pclIndex As Integer = 0) As Boolean
        Dim PclSQL As String
        Dim PclDataTable As DataTable

        PclSQL = " SELECT pcl_auto FROM patientchecklist "
        PclSQL = PclSQL & vbLf & " WHERE pcl_jumin = " & Encryptsql(Jumin) & " "
        ' Index 1 finds an in-window exception whose code starts with '1'. Index 2 finds an
        ' exception record starting exactly on Ymd. Index 3 finds an in-window record with
        ' pcl_etc1 = '1'. Any other index finds an in-window non-exception record.
        Select Case pclIndex
            Case 1
                PclSQL = PclSQL & vbLf & " AND pcl_ymd <= '" & SqlText(Ymd) & "' "
                PclSQL = PclSQL & vbLf & " AND pcl_eymd >= '" & SqlText(Ymd) & "' "
                PclSQL = PclSQL & vbLf & " AND pcl_excheck = '1' "
                PclSQL = PclSQL & vbLf & " AND LEFT(pcl_exception, 1) = '1' "
            Case 2
                PclSQL = PclSQL & vbLf & " AND pcl_ymd = '" & SqlText(Ymd) & "' "
                PclSQL = PclSQL & vbLf & " AND pcl_excheck = '1' "
            Case 3
                PclSQL = PclSQL & vbLf & " AND pcl_ymd <= '" & SqlText(Ymd) & "' "
                PclSQL = PclSQL & vbLf & " AND pcl_eymd >= '" & SqlText(Ymd) & "' "
                PclSQL = PclSQL & vbLf & " AND pcl_etc1 = '1' "
            Case Else
                PclSQL = PclSQL & vbLf & " AND pcl_ymd <= '" & SqlText(Ymd) & "' "
                PclSQL = PclSQL & vbLf & " AND pcl_eymd >= '" & SqlText(Ymd) & "' "
                PclSQL = PclSQL & vbLf & " AND pcl_excheck <> '1' "
        End Select
        PclSQL = PclSQL & vbLf & " AND pcl_dc <> '1' "

        PclDataTable = My_SELECT(myCon, PclSQL, WSREC.DBDir)

        If PclDataTable.Rows.Count < 1 Then
            pclChecking = False
        Else
            ' Only the key of the first matching row is returned.
            pclAuto = PclDataTable.Rows(0).Item("pcl_auto")

            pclChecking = True
        End If

        PclDataTable.Dispose()
        PclDataTable = Nothing
    End Function
    Private Shared Sub pclTableSave(ByVal opclM As PatientCheckListModel, Optional ByVal pclIndex As Integer = 0)
        Dim PclSQL As String

        With opclM
            ' pclChecking writes the found key back through ByRef into .Auto, and that key then
            ' selects the row in the UPDATE's WHERE clause. The pclIndex passed here must match
            ' the filter used by the caller.
            If pclChecking(.Jumin, .Ymd, .Auto, pclIndex) = True Then
                PclSQL = " UPDATE patientchecklist SET "
                Select Case pclIndex
                    ' Index 3 changes only the end date and etc1. All other indexes change only
                    ' exCheck and exception, plus etc1 when it is "1".
                    Case 3
                        PclSQL = PclSQL & vbLf & " pcl_eymd = '" & SqlText(.Eymd) & "', "
                        PclSQL = PclSQL & vbLf & " pcl_etc1 = '" & SqlText(.Etc1) & "', "
                    Case Else
                        PclSQL = PclSQL & vbLf & " pcl_excheck = '" & SqlText(.exCheck) & "', "
                        PclSQL = PclSQL & vbLf & " pcl_exception = '" & SqlText(.Exception) & "', "
                        If Trim(.Etc1 & "") = "1" Then PclSQL = PclSQL & vbLf & " pcl_etc1 = '" & SqlText(.Etc1) & "', "
                End Select
                ' Every update stamps the current user and a yyyyMMddHHmmss timestamp.
                PclSQL = PclSQL & vbLf & " pcl_upuser = '" & SqlText(USERNAME) & "', "
                PclSQL = PclSQL & vbLf & " pcl_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
                PclSQL = PclSQL & vbLf & " WHERE pcl_auto = " & .Auto & " "
                My_EXECUTE(myCon, PclSQL, WSREC.DBDir)
            Else
                ' pcl_auto is sent as NULL, so the key is assigned by the table. A new row starts
                ' with pcl_dc = '0', a creation stamp, empty update/discontinue fields, and
                ' pcl_enctype taken from WSREC.Setup237.
                PclSQL = " REPLACE INTO patientchecklist "
                PclSQL = PclSQL & vbLf & " ( pcl_auto, pcl_ymd, pcl_jumin, pcl_suname, pcl_eymd, pcl_excheck, pcl_exception, pcl_enctype, pcl_dc, pcl_indate, pcl_update, pcl_dcdate, pcl_inuser, pcl_upuser, pcl_dcuser, "
                PclSQL = PclSQL & vbLf & " pcl_etc1, pcl_etc2, pcl_etc3, pcl_etc4, pcl_etc5 ) "
                PclSQL = PclSQL & vbLf & " VALUES "
                PclSQL = PclSQL & vbLf & " ( NULL, '" & SqlText(.Ymd) & "', " & Encryptsql(.Jumin) & ", '" & SqlText(.Suname) & "', '" & SqlText(.Eymd) & "', '" & SqlText(.exCheck) & "', '" & SqlText(.Exception) & "', '" & SqlText(WSREC.Setup237) & "', '0', "
                PclSQL = PclSQL & vbLf & " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '" & SqlText(USERNAME) & "', '', '', '" & SqlText(.Etc1) & "', '" & SqlText(.Etc2) & "', '" & SqlText(.Etc3) & "', '" & SqlText(.Etc4) & "', '" & SqlText(.Etc5) & "' ) "
                My_EXECUTE(myCon, PclSQL, WSREC.DBDir)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Soft delete: the row stays in the table but the pcl_dc filter hides it from all reads.
    ''' </summary>
    Public Shared Sub pclTableDelete(ByVal pclAuto As Double)
        Dim PclSQL As String

        PclSQL = " UPDATE patientchecklist SET "
        PclSQL = PclSQL & vbLf & " pcl_dc = '1', "
        PclSQL = PclSQL & vbLf & " pcl_dcuser = '" & SqlText(USERNAME) & "', "
        PclSQL = PclSQL & vbLf & " pcl_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        PclSQL = PclSQL & vbLf & " WHERE pcl_auto = " & pclAuto & " "
        My_EXECUTE(myCon, PclSQL, WSREC.DBDir)
    End Sub
    ''' <summary>
    ''' Changes only the end date, leaving the start date, flags and exception code untouched.
    ''' </summary>
    Public Shared Sub pclTableUpdateEymd(ByVal pclAuto As Double, ByVal Eymd As String)
        Dim PclSQL As String

        PclSQL = " UPDATE patientchecklist SET "
        PclSQL = PclSQL & vbLf & " pcl_eymd = '" & SqlText(Eymd) & "', "
        PclSQL = PclSQL & vbLf & " pcl_upuser = '" & SqlText(USERNAME) & "', "
        PclSQL = PclSQL & vbLf & " pcl_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        PclSQL = PclSQL & vbLf & " WHERE pcl_auto = " & pclAuto & " "
        My_EXECUTE(myCon, PclSQL, WSREC.DBDir)
    End Sub
    ''' <summary>
    ''' Returns True on every path. patCheck becomes "1" when a record already covers the date, or
    ''' when the patient is a minor or the user confirms identification. rexCeption is assigned only
    ''' on the prompt-and-save path.
    ''' </summary>
    Public Shared Function patientCheckListCheck(ByVal Ymd As String, ByVal Jumin As String, ByVal Suname As String, Optional ByRef patCheck As String = "0", Optional ByRef rexCeption As String = "0000") As Boolean
        Dim PatCheckListM As New PatientCheckListModel
        Dim mynai As String
        Dim mgY As Integer
        Dim myGesanYear As Integer
        Dim myAge As String
        Dim babyTrue As String
        Dim patSState As Boolean
        Dim patExCheck As String 'patCheck = 중요.
        Dim patException As String
        Dim MsgBolRet As Integer
        Dim patSaveIndex As Integer

        patCheck = "0"

        ' Payment dates before 20240520 skip all checks; patCheck stays "0".
        If Trim(Ymd) < "20240520" Then
            patientCheckListCheck = True
            Exit Function
        End If

        mynai = NaiGaesan(Ymd, Jumin)
        ' The first three characters of NaiGaesan's result and characters 5–7 are read as two
        ' separate numbers.
        mgY = Val(Left(mynai, 3))
        myGesanYear = Val(Mid(mynai, 5, 3))

        babyTrue = babyCheck(Jumin)

        myAge = "0"
        ' For example, mgY = 18 gives "1" and mgY = 19 gives "0"; mgY = 0 still gives "1" if the
        ' second number is positive, and babyCheck returning "1" also gives "1".
        If (mgY > 0 And mgY < 19) OrElse (mgY = 0 And myGesanYear > 0) OrElse Trim(babyTrue) = "1" Then
            myAge = "1"
        End If

        With PatCheckListM
            .Ymd = Ymd
            .Jumin = Jumin
            .Suname = Suname
            ' For example, "20240520" becomes "2024-05-20", plus six months is 2024-11-20, stored
            ' as "20241120". DateAdd clamps month ends, so 20240831 becomes 20250228.
            .Eymd = Format(DateAdd("m", 6, (Format(Val(Ymd), "0000-00-00"))), "yyyyMMdd")

            If Trim(myAge) = "1" Then
                .exCheck = "1"
                .Exception = "1000"
                ' Index 1 updates an existing in-window minor exception or inserts a new one.
                pclTableSave(PatCheckListM, 1)
                patCheck = "1"
                patientCheckListCheck = True
                Exit Function
            End If

            '수납일에 해당하는 수납데이터 확인
            patSState = pclChecking(.Jumin, .Ymd, , 3)
            If patSState = True Then
                patCheck = "1"
                patientCheckListCheck = True
                Exit Function
            Else
                patSState = pclChecking(.Jumin, .Ymd, , 2)
                If patSState = True Then
                    patCheck = "1"
                    patientCheckListCheck = True
                    Exit Function
                Else
                    '수납일에 해당하는 수납데이터 을(를) 확인했으나 존재하지 않아서 신분증 본인확인 후 해당날자에 해당하는 데이터 있는지 확인
                    patSState = pclChecking(.Jumin, .Ymd, , 0)
                    If patSState = True Then
                        patCheck = "1"
                        patientCheckListCheck = True
                        Exit Function
                    Else
                        patException = ""
                        patExCheck = "0"
                        patSaveIndex = 0
                        '그때에도 없으면 확인해 주세요.
                        MsgBolRet = MsgBox("2024년 5월 20일부터 요양기관 본인확인 강화제도가 시행됩니다.!!" & vbCrLf &
                                            "반드시, 신분증 본인확인을 해야합니다.!!" & vbLf & vbLf & "신분증 본인확인을 했습니까?", MsgBoxStyle.YesNo, "가 온 메 디 (주)")
                        ' Answering No seeds the dialog with "0" plus the model's exception
                        ' characters 2–4 and takes its result. Val("0100") = 100 marks an
                        ' exception saved with index 2. A result of "0000" or "" gives 0, which
                        ' returns without saving and leaves patCheck "0".
                        If MsgBolRet = vbNo Then
                            If Trim(myAge) = "1" Then
                                patException = myAge & "000"
                            Else
                                patException = myAge & Mid(.Exception, 2, 3)
                                patException = patCheckShow(patException)
                            End If
                            patExCheck = "0"
                            If Val(patException) > 0 Then
                                patExCheck = "1"
                            End If
                            If Trim(patExCheck) <> "1" Then
                                patientCheckListCheck = True
                                Exit Function
                            Else
                                patSaveIndex = 2
                            End If
                        Else
                            ' Answering Yes saves with index 0, pcl_excheck "0" and an empty
                            ' exception, so rexCeption comes back as "".
                            patCheck = "1"
                        End If
                        .Ymd = Ymd
                        .Jumin = Jumin
                        .Suname = Suname
                        .Eymd = Format(DateAdd("m", 6, (Format(Val(Ymd), "0000-00-00"))), "yyyyMMdd")
                        .exCheck = patExCheck
                        .Exception = patException
                        pclTableSave(PatCheckListM, patSaveIndex)

                        rexCeption = patException

                        patientCheckListCheck = True
                    End If
                End If
            End If
        End With
    End Function

    Public Shared Sub patinetCheckExceptionInsert(ByVal Ymd As String, ByVal Jumin As String, ByVal Suname As String,
                                                  ByVal idCfrExcepYn As String,
                                                  Optional ByVal rexCeption As String = "0000")
        Dim CallM As New PatientCheckListModel
        Dim pclAT As Double

        ' A blank exception code is normalised to "0000" before it is stored.
        If Trim(rexCeption) = "" Then rexCeption = "0000"

        ' When the flag is not "Y", a pcl_etc1 record covering Ymd gets its end date set to Ymd,
        ' and nothing is inserted.
        If UCase(idCfrExcepYn) <> "Y" Then '기존 예외자의 예외만료일을 연장하고 끝냄.
            If pclChecking(Jumin, Ymd, pclAT, 3) = True Then
                pclTableUpdateEymd(pclAT, Ymd)
            End If
        Else
            With CallM
                .Ymd = Ymd
                .Jumin = Jumin
                .Suname = Suname
                .Eymd = Format(DateAdd("m", 6, (Format(Val(Ymd), "0000-00-00"))), "yyyyMMdd")
                .exCheck = "0"
                .Exception = rexCeption
                ' Etc1 = "1" is what pclChecking index 3 later looks for, and it is written on
                ' update only because it equals "1".
                .Etc1 = "1"
                ' Index 0 updates an in-range ordinary record's exCheck, exception and Etc1, or
                ' inserts a new record.
                pclTableSave(CallM)
            End With
        End If
    End Sub

    ''' <summary>
    ''' The result is whatever frs.Exception holds after the modal dialog closes; it is cleared
    ''' beforehand so the value comes only from the dialog.
    ''' </summary>
    Private Shared Function patCheckShow(ByVal Exception As String) As String
        Dim frs As New frmPatCheck

        frs.Exception = ""
        frs.firstSetting(Exception)
        frs.ShowDialog()

        patCheckShow = frs.Exception
        frs.Dispose()
    End Function
    Public Shared Function patientCheckListInsert(ByVal Ymd As String, ByVal Jumin As String, ByVal Suname As String) As Boolean
        Dim PatCheckListM As New PatientCheckListModel

        ' An existing ordinary in-window record makes this a no-op; otherwise pclTableSave repeats
        ' the same index-0 lookup before inserting. Always returns True.
        If pclChecking(Jumin, Ymd) = True Then
            patientCheckListInsert = True
            Exit Function
        End If

        With PatCheckListM
            .Ymd = Ymd
            .Jumin = Jumin
            .Suname = Suname
            .Eymd = Format(DateAdd("m", 6, (Format(Val(Ymd), "0000-00-00"))), "yyyyMMdd")
            .exCheck = "0"
            .Exception = "0000"
            pclTableSave(PatCheckListM)
        End With

        patientCheckListInsert = True
    End Function
    Public Shared Function isQRCode(ByVal QRCode As String) As Boolean
        ' Accepts 'Q' or 'q' followed by 12 characters that IsNumeric accepts, for example
        ' "Q123456789012", which is 13 characters in total.
        If UCase(Left(QRCode, 1)) <> "Q" Or Len(QRCode) <> 13 Then
            isQRCode = False
        ElseIf Not IsNumeric(Mid(QRCode, 2, 12)) Then
            isQRCode = False
        Else
            isQRCode = True
        End If
    End Function

    Public Shared Function chartSeekFromJumin(ByVal Jumin As String) As String
        Dim ChartSQL As String
        Dim ChartDataTable As DataTable

        ChartSQL = " SELECT * FROM wj "
        ChartSQL = ChartSQL & vbLf & " WHERE wj_jumin = " & Encryptsql(Jumin) & " "

        ChartDataTable = My_SELECT(myCon, ChartSQL, WSREC.DBDir)

        ' No row gives "NEW", several rows let the user pick through a dialog, and exactly one row
        ' gives its trimmed wj_chart.
        If ChartDataTable.Rows.Count < 1 Then
            chartSeekFromJumin = "NEW"
        ElseIf ChartDataTable.Rows.Count > 1 Then
            chartSeekFromJumin = multiChartShow(ChartDataTable)
        Else
            chartSeekFromJumin = Trim(ChartDataTable.Rows(0).Item("wj_chart") & "")
        End If

        ChartDataTable.Dispose()
        ChartDataTable = Nothing
    End Function
    Private Shared Function multiChartShow(ByVal dT As DataTable) As String
        Dim frc As New frmChartDuplicate

        frc.Chart = ""
        frc.firstSetting(dT)
        frc.ShowDialog()

        ' Returns the chart number the dialog left in frc.Chart, or "" if it set none.
        multiChartShow = frc.Chart
        frc.Dispose()
    End Function
    Public Shared Function QRScanShow() As String
        Dim fqr As New frmQRScan

        fqr.QRCode = ""

        fqr.ShowDialog()

        ' Returns the code the dialog left in fqr.QRCode; callers can check it with isQRCode.
        QRScanShow = fqr.QRCode
        fqr.Dispose()
    End Function
    Public Shared Sub patientCheckListShow()
        Dim frp As New frmPatientCheckList

        frp.firstSetting()

        ' Show is non-modal and returns at once; the form is not disposed here, and WinForms
        ' disposes it when the user closes it.
        frp.Show()
    End Sub
End Class
