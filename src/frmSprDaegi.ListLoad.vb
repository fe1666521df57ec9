' Builds the waiting-list grid for one sheet of sprDaegi from today's jd rows joined to wj, and
' pushes place-in-line updates to linked patient apps while it fills each row. SprDaegiListLoad
' builds the query, fills one grid row per result, and restores the user's cell and scroll
' position afterwards. For each row it calls MediJDsequenceChg and jdSequenceChg, which re-read
' the same-day queue for that jinchal and write the sent-state or queue number back into jd. The
' alert popups are opened through ShowLoadAlertList2 and ShowLoadAlertList, and every value put
' into SQL text passes through SqlSafe.
Option Explicit On

Imports System
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Partial Public Class frmSprDaegi
    Inherits UserControl

    ''' <summary>
    ''' Gubun selects the filter. Gubun 0 and 1 also force the sheet index to Gubun. Any other value
    ''' keeps the SheetNum argument (default 2) and filters by the Jinchal code instead. dgChoice
    ''' "0" means an empty result leaves the grid blank.
    ''' </summary>
    Friend Sub SprDaegiListLoad(Optional ByVal Gubun As Int16 = 0, Optional ByVal Jinchal As String = "01", Optional SheetNum As Int32 = 2, Optional ByVal dgChoice As String = "0")

        '/// JD에서 대기리스트 SELECT
        '2018-03-16
        Dim SQL As String
        ' Whether the JS code list contains "BR" and/or "JW" decides which extra filters the Gubun
        ' 0 list gets below.
        Dim bunryu As List(Of BaseListModel) = BaseListData.GetList("bl_code", "AND bl_gubun = 'JS' ")
        Dim BOOL_bunryu As Boolean = bunryu.FindIndex(Function(x) x.code = "BR") > -1
        Dim BOOL_bunryuJW As Boolean = bunryu.FindIndex(Function(x) x.code = "JW") > -1
        Dim TIME As String = Nothing
        Dim Daco As Dictionary(Of String, Color)
        Dim JdRowCount As Integer
        Dim ChartList() As String
        Dim optometryList As List(Of OptometryModel)
        Dim ComNum As Integer

        ' JupYmd fills TIME with the working date used for the jd_ymd filter and the optometry
        ' lookup.
        MainForm.JupYmd(TIME)
        Select Case Gubun
            Case 0, 1
                SheetNum = Gubun
        End Select

        SQL = " SELECT jd.*, wj.wj_birthday, wj.wj_etc13, wj.wj_etc14 FROM jd, wj "
        SQL = SQL & " WHERE jd_chart = wj_chart "

        ' Setup86 "Y" widens the accepted jd_check values from {0,6} to {0,1,3,6}.
        If UCase(Trim(WSREC.Setup86)) = "Y" Then
            SQL = SQL & " AND (jd_check= '0' or jd_check = '1' or jd_check = '3' or jd_check = '6') "
        Else
            SQL = SQL & " AND (jd_check = '0' or jd_check = '6')  "
        End If

        ' In night mode YmdGaesan derives a start date from the working date and the list covers
        ' that whole range. Otherwise only the working date is listed.
        If MainForm.NightChk() Then
            Dim StartJupsuYmd As String = Nothing, EndJupsuYmd As String = TIME
            modEMRJupsu.YmdGaesan(StartJupsuYmd, EndJupsuYmd)
            SQL = SQL & " AND jd_ymd  >= '" & SqlSafe(StartJupsuYmd) & "' AND jd_ymd <= '" & SqlSafe(EndJupsuYmd) & "'  "
        Else
            SQL = SQL & "AND jd_ymd= '" & SqlSafe(TIME) & "'  "
        End If

        If Gubun = 1 Then   '보류  
            SQL = SQL & " AND  jd_boryu = '1'  "
        ElseIf Gubun = 0 Then '대기 
            ' With neither code present, Gubun 1 rows are excluded and jd_etc7 is filtered. BR
            ' alone keeps Gubun 1 rows but drops jd_etc7 = '1'. JW alone only drops Gubun 1 rows.
            ' When both codes are present, no extra filter is added.
            If Not BOOL_bunryu And Not BOOL_bunryuJW Then
                SQL = SQL & " AND jd_boryu <> '1'  "
                ' The string comparison <= '1' keeps empty, '0' and '1' values, so rows with
                ' jd_etc7 = '1' stay listed only under this setting.
                If WSREC.GumsaWanPatientSeen = "Y" Then
                    SQL = SQL & " AND IFNULL(jd_etc7, '') <= '1' "
                Else
                    SQL = SQL & " AND IFNULL(jd_etc7, '') <> '1' "
                End If
            ElseIf BOOL_bunryu And Not BOOL_bunryuJW Then
                SQL = SQL & " AND IFNULL(jd_etc7, '') <> '1' "
            ElseIf Not BOOL_bunryu And BOOL_bunryuJW Then
                SQL = SQL & " AND jd_boryu <> '1'  "
            End If
        Else
            SQL = SQL & " AND jd_jinchal = '" & SqlSafe(Jinchal) & "' "

        End If
        ' Ordering by date, then the jd_boryu flag, then time puts flag-0 rows ahead of flag-1
        ' rows within each day.
        SQL = SQL & " ORDER BY  jd_ymd, jd_boryu ASC, jd_time asc"

        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

        Dim daegiSheet As FarPoint.Win.Spread.SheetView = sprDaegi.Sheets(SheetNum)
        With daegiSheet
            ' The active cell and the top visible row are captured before the rows are cleared, so
            ' the refresh does not move the user's place (restored after the loop).
            Dim liActiveRow As Integer = .ActiveRowIndex
            Dim liActiveCol As Integer = .ActiveColumnIndex
            Dim liViewportTopRow As Integer = sprDaegi.GetViewportTopRow(0)

            If BaseListR.검진실.검진사용 = True Then
                .Columns(.Columns("검사항목").Index).Visible = True
                .Columns(.Columns("일반검진").Index).Visible = True
            End If

            ' Clearing to 0 first discards old cell contents and styles. If the query is empty and
            ' dgChoice is "0", the sheet is left with 100 blank rows.
            .RowCount = 0
            .RowCount = 100
            If dgChoice = "0" Then
                If dt.Rows.Count = 0 Then
                    dt.Dispose()
                    Exit Sub
                End If
            End If
            ' The AlertList2 popup is opened only when auto-registration is on, the interlock mode
            ' is "2", tempwj has rows for today, and no live AlertList2 form is already open.
            If WSREC.AutoRegist = True Then
                If WSREC.ARinterlockP = "2" Then
                    If TempWJSearch() Then
                        Dim openForm As System.Windows.Forms.Form = System.Windows.Forms.Application.OpenForms("AlertList2")
                        If openForm Is Nothing OrElse openForm.IsDisposed Then
                            ShowLoadAlertList2()
                        End If
                    End If
                End If
            End If
            sprDaegi.ActiveSheetIndex = SheetNum
            ComNum = 0
            Daco = Kt_WereDicSetting()

            ' The row count is set to the exact result size, so ComNum stays in range as it
            ' advances once per DataRow.
            .RowCount = dt.Rows.Count
            JdRowCount = 0


            ' Chart numbers are escaped here because they are joined into a quoted IN ('a','b')
            ' list for the optometry query.
            ChartList = (From s In dt
                    Select SqlSafe(Trim(s!jd_chart & ""))
                    ).ToArray

            optometryList = OptometryData.GetList(Nothing, Nothing, Nothing, Nothing, Nothing, "0",
                          $"AND op_chart IN ('{Join(ChartList, "','")}') AND op_ymd = '{SqlSafe(TIME)}' AND op_dc <> '1'",
                          "op_chart, op_kind")

            ' Layout is suspended for the fill and resumed only after every row is written.
            sprDaegi.SuspendLayout()
            For Each JD As DataRow In dt.Rows
                Dim jdItem As New JdModel(JD)
                Dim wjItem As New WjModel(JD)

                ' Each row fetches its own wj classification list, then Wj_WereRTF turns it into
                ' the patient-class cell using the colour map from Kt_WereDicSetting.
                Dim wj_bunryu As List(Of String) = GetList_WjBunryu(jdItem.chart)
                ' The first three characters of nai are read as years and the rest as months,
                ' shown only under 8. For example "00503" gives iAge 5 and monthNai 3, so the cell
                ' reads "5세3개월", while "030" gives "30세".
                Dim iAge As Integer = Val(jdItem.nai.Substring(0, 3))
                Dim monthNai As String = If(iAge < 8,
                       Val(Mid(jdItem.nai, 4)),
                       RSet("", 2))

                CellX(daegiSheet, ComNum, 0).Value = (jdItem.boryu = "1")      '보류
                CellX(daegiSheet, ComNum, "수진자명").Value = jdItem.suname
                ' The stored time is read as a number and formatted with colons, so "093015"
                ' becomes 93015 and then "09:30:15". The raw value is also kept in 시간2.
                CellX(daegiSheet, ComNum, "시간").Text = Format(Val(Mid(jdItem.time, 1)), "00:00:00")
                CellX(daegiSheet, ComNum, "진찰실").Value = jdItem.jinchal

                If jdItem.etc21 <> "" Then
                    CellX(daegiSheet, ComNum, "유형").Value = CodeMyungSeek("유형", jdItem.yuhyung, False, "", False) & " / " & jdItem.etc21
                Else
                    CellX(daegiSheet, ComNum, "유형").Value = CodeMyungSeek("유형", jdItem.yuhyung, False, "", False)
                End If
                CellX(daegiSheet, ComNum, "성별").Value = jdItem.sex
                CellX(daegiSheet, ComNum, "나이").Value = iAge & "세" & If(iAge < 8,
                                                                           monthNai & "개월",
                                                                           "")
                ' This uses the first optometry row for the chart, and the query orders those rows
                ' by op_chart then op_kind. If the chart has no such row, the cell gets Nothing.
                CellX(daegiSheet, ComNum, "검사종류").Value = optometryList.Find(Function(op) op.chart = jdItem.chart)?.kind
                CellX(daegiSheet, ComNum, "구분").Value = jdItem.gubun
                CellX(daegiSheet, ComNum, "내원사유").Value = jdItem.sayu
                CellX(daegiSheet, ComNum, "환자분류").Value = Wj_WereRTF(wj_bunryu, Daco)
                CellX(daegiSheet, ComNum, "생년월일").Value = sFormat(wjItem.birthday, "0000-00-00")
                CellX(daegiSheet, ComNum, "차트번호").Value = jdItem.chart
                CellX(daegiSheet, ComNum, "유형코드").Value = jdItem.yuhyung
                CellX(daegiSheet, ComNum, "지원구분").Value = ""
                CellX(daegiSheet, ComNum, "응급").Value = jdItem.er?.ToUpper()
                CellX(daegiSheet, ComNum, "초재진").Value = jdItem.chojae
                CellX(daegiSheet, ComNum, "공상").Value = jdItem.gongsang
                CellX(daegiSheet, ComNum, "접수일자").Value = sFormat(jdItem.ymd, "0000-00-00")
                CellX(daegiSheet, ComNum, "예외").Value = jdItem.yewe   '추가 20201022
                CellX(daegiSheet, ComNum, "시간2").Value = jdItem.time
                CellX(daegiSheet, ComNum, "username").Value = jdItem.userName
                CellX(daegiSheet, ComNum, "s").Value = (jdItem.etc2 = "1")
                CellX(daegiSheet, ComNum, "검진").Value = jdItem.etc3
                CellX(daegiSheet, ComNum, "과목").Value = jdItem.etc1
                CellX(daegiSheet, ComNum, "보훈구분").Value = jdItem.etc4

                If jdItem.etc8 = "1" Then   '<----2017/10/31
                    CellX(daegiSheet, ComNum, "예약").Value = "Y"
                    ' The colour CellClick reads to offer 자격확인리스트 on same-day booking rows.
                    daegiSheet.Cells(ComNum, 0, ComNum, daegiSheet.Columns("진찰실").Index).BackColor = Color.FromArgb(255, 192, 192)
                Else
                    CellX(daegiSheet, ComNum, "예약").Value = ""
                End If

                ' A non-empty jd_etc23 hands the checkup-state cells for this row to
                ' GetGumjinStateFromEjAuto.
                If jdItem.etc23 <> "" Then
                    modEMRJupsu.GetGumjinStateFromEjAuto(jdItem.etc23, jdItem.ymd, daegiSheet, ComNum)
                End If

                ' A "C" value, matched case-insensitively, marks the 본인확인 cell as 미확인 in yellow.
                If UCase(jdItem.etc24) = "C" Then
                    CellX(daegiSheet, ComNum, "본인확인").Value = "미확인"
                    CellX(daegiSheet, ComNum, "본인확인").BackColor = Color.Yellow
                End If
                ' A Goodoc reception (jd_etc6): the colour CellClick reads to offer 굿닥환자 내원확인.
                If Trim(JD("jd_etc6") & "") = "1" Then CellX(daegiSheet, ComNum, "차트번호").BackColor = Color.FromArgb(231, 193, 76)
                ComNum += 1
                JdRowCount += 1
                ' 대기순번 알림: the app-linked patients hear of their place in line (MediHome, Ddocdoc).
                If Gubun = 0 AndAlso Trim(JD("jd_etc20") & "") = "1" Then MediJDsequenceChg(jdItem.chart, jdItem.jinchal)
                ' These are reset for each row because jdSequenceChg adds to daegiNum ByRef rather
                ' than assigning it.
                Dim daegiNum As Integer = 0, jupsuId As String = "", status As String = ""
                ' The status is pushed only when jdSequenceChg returns True, which happens only
                ' when the stored queue number was missing or differed from the newly counted one.
                If Gubun = 0 AndAlso MainForm.clsDdocdoc IsNot Nothing AndAlso Trim(JD("jd_etc14") & "") = "1" AndAlso
                    jdSequenceChg(jdItem.chart, jdItem.jinchal, daegiNum, jupsuId, status) Then MainForm.clsDdocdoc.JupsuSangtaeChg(status, daegiNum, False, jupsuId)
            Next
            ' The saved cell is restored before layout resumes, and the viewport is scrolled back
            ' afterwards.
            .SetActiveCell(liActiveRow, liActiveCol)
            sprDaegi.ResumeLayout()
            sprDaegi.SetViewportTopRow(0, liViewportTopRow)
        End With
    End Sub

    ''' <summary>
    ''' Returns True if tempwj has at least one row dated today by the local clock.
    ''' </summary>
    Private Function TempWJSearch() As Boolean
        Dim SQL As String
        SQL = $" SELECT 1 FROM tempwj WHERE tw_ymd = '{Now:yyyyMMdd}'"

        Return My_SELECT(myCon, SQL, WSREC.DBDir).Rows.Count <> 0
    End Function
    ''' <summary>
    ''' Counts how many same-day rows for this jinchal come before the patient's app-linked row,
    ''' then sends one of two notifications depending on that count and the jd_etc19 state. The
    ''' function always returns True.
    ''' </summary>
    Private Function MediJDsequenceChg(ByVal Chart As String, Jinchal As String) As Boolean
        Dim SQL As String
        Dim Saupjang As String = "1"
        Dim MessageData As String = ""
        Dim TalkDay As String = ""
        Dim talkTime As String
        Dim JinchalId As String = Jinchal
        Dim JinchalName As String = ""
        Dim DrCode As String = ""
        Dim DrName As String = ""
        Dim obj As New Newtonsoft.Json.Linq.JObject()
        Dim value As String = ""

        ' Only jd_check 0 and 3 rows dated today by the database clock form the queue, ordered by
        ' reception time.
        SQL = $" SELECT * FROM jd 
                     WHERE (jd_check = '0' or jd_check = '3') 
                     AND jd_jinchal = '{SqlSafe(Jinchal)}'
                     AND jd_ymd = DATE_FORMAT(now(), '%Y%m%d') 
                     ORDER BY jd_time ASC "
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Dim waitNum As Integer

        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                ' waitNum grows by one for every row before the match, so the first row in time
                ' order gives 0. A matching row does not increment it, so any later rows for the
                ' same chart see the same count.
                If Chart = dt.Rows(i)!jd_chart And (Trim(dt.Rows(i)!jd_etc20 & "") = "1") Then
                    Saupjang = dt.Rows(i)!jd_saup
                    ' TalkDay is reformatted from yyyyMMdd as yyyy-MM-dd, and talkTime is taken
                    ' from the first four digits as HH:mm.
                    TalkDay = Strings.Left(dt.Rows(i)!jd_ymd, 4) & "-" & Mid(dt.Rows(i)!jd_ymd, 5, 2) & "-" & Strings.Right(dt.Rows(i)!jd_ymd, 2)
                    talkTime = Strings.Left(dt.Rows(i)!jd_time, 2) & ":" & Mid(dt.Rows(i)!jd_time, 3, 2)
                    JinchalName = jinchalMyungSeek2(Jinchal, dt.Rows(i)!jd_ymd, DrName, "", DrCode, "")
                    value = Saupjang & "/" & TalkDay & "/" & talkTime & "/" & DrName & "/" & waitNum

                    With obj
                        .Add("PAT_ID", Chart)
                        .Add("REG_YMD", TalkDay)
                        .Add("REG_TIME", talkTime)
                        .Add("DEPT_CD", JinchalId)
                        .Add("DEPT_NM", JinchalName)
                        .Add("DR_CD", DrCode)
                        .Add("DR_NM", DrName)
                        .Add("WAIT_SEQ", waitNum)
                        If BaseListR.실손보험청구.ClwaitTime <> "" Then
                            .Add("ESTIM_WAIT_TIME", BaseListR.실손보험청구.ClwaitTime)
                        Else
                            ' With no configured wait time, the estimate is 10 per waiting
                            ' patient, so waitNum 2 gives 20.
                            .Add("ESTIM_WAIT_TIME", 10 * waitNum)
                        End If
                    End With
                    MessageData = obj.ToString()
                    ' The notify threshold is the numeric second part of the slash-separated
                    ' ClwaitTime, for example 5 from "15/5". If there is no second part, the
                    ' threshold is 3.
                    Dim Aarys() As String = Split(BaseListR.실손보험청구.ClwaitTime, "/")
                    Dim num As Integer
                    If Aarys.Count > 1 Then
                        num = Val(Aarys(1))
                    Else
                        num = 3
                    End If

                    ' jd_etc19 works as a sent-state. Empty means the "5"/HPN_0005 notice is sent
                    ' at or under the threshold and then marked '1'. Once at position 0 or 1 and
                    ' not yet '2', the "8"/HPN_0009 notice is sent and marked '2', so each notice
                    ' goes out once per row.
                    If waitNum <= num And dt.Rows(i)!jd_etc19 = "" Then
                        '순서기반 접수일 경우
                        Try
                            clsMediHomeReceive.MHClientSendNotification("SendNotification", "5", Chart, WKSREC(Val(Saupjang)).Yoyangno, "HPN_0005", MessageData, Jinchal, value)
                            ' The update is limited to jd_check '0', so a row in state '3' is
                            ' notified but keeps its jd_etc19 value.
                            SQL = $" UPDATE jd SET jd_etc19 = '1' 
                                         WHERE jd_chart = '{SqlSafe(Chart)}' 
                                         AND jd_ymd = '{SqlSafe(Mtrim(TalkDay))}' 
                                         AND jd_jinchal = '{SqlSafe(Jinchal)}'
                                         AND jd_check = '0' "
                            My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        Catch ex As Exception
                            ' A send or update failure is reported in a message box instead of
                            ' stopping the list refresh.
                            Msg("소켓연결 문제가 있습니다. MediHome 설치된 PC의 eClick을 다시 실행해주세요!", MessageBoxButtons.OK, 1, "")
                        End Try
                    ElseIf waitNum <= 1 AndAlso dt.Rows(i)!jd_etc19 <> "2" AndAlso dt.Rows(i)!jd_etc20 <> "" Then
                        '1번째 환자의 진찰실에 변경이 생길 경우
                        value = Saupjang
                        Try
                            clsMediHomeReceive.MHClientSendNotification("SendNotification", "8", Chart, WKSREC(Val(Saupjang)).Yoyangno, "HPN_0009", MessageData, Jinchal, value)
                            SQL = $" UPDATE jd SET jd_etc19 = '2' 
                                         WHERE jd_chart = '{SqlSafe(Chart)}' 
                                         AND jd_ymd = '{SqlSafe(Mtrim(TalkDay))}' 
                                         AND jd_jinchal = '{SqlSafe(Jinchal)}'
                                         AND jd_check = '0' "
                            My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        Catch ex As Exception
                            Msg("소켓연결 문제가 있습니다. MediHome 설치된 PC의 eClick을 다시 실행해주세요!", MessageBoxButtons.OK, 1, "")
                        End Try
                    End If

                Else
                    waitNum += 1
                End If

            Next
        End If


        Return True
    End Function

    ''' <summary>
    ''' Recounts the patient's position in today's jinchal queue and stores it in jd_etc17. It
    ''' returns True with Status "CONFIRM" only when the stored value was written. If no row has
    ''' this chart with a jd_etc15 value, JupsuID is left as passed in and daegiNum ends as the
    ''' queue length.
    ''' </summary>
    Private Function jdSequenceChg(ByVal chart As String, ByVal jinchal As String, ByRef daegiNum As Integer, ByRef JupsuID As String, Optional ByRef Status As String = "") As Boolean
        '대기번호 오류 수정(2019-12-12)
        Dim SQL As String

        SQL = $" SELECT * FROM jd 
                     WHERE (jd_check = '0' or jd_check = '3') 
                     AND jd_jinchal = '{SqlSafe(jinchal)}'
                     AND jd_ymd = DATE_FORMAT(now(), '%Y%m%d') 
                     ORDER BY jd_time ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                ' The position is the number of rows before the first row that has this chart and
                ' a non-empty jd_etc15, and that jd_etc15 becomes JupsuID.
                If chart = dt.Rows(i)!jd_chart And (Trim(dt.Rows(i)!jd_etc15 & "") <> "") Then
                    JupsuID = dt.Rows(i)!jd_etc15
                    Exit For
                Else
                    daegiNum += 1
                End If
            Next
            SQL = Nothing
            SQL = $" SELECT jd_etc17 FROM jd
                         WHERE jd_chart = '{SqlSafe(chart)}' 
                         AND jd_etc15 = '{SqlSafe(JupsuID)}'
                         AND (jd_check = '0' or jd_check = '3') 
                         AND jd_etc14 = '1'
                         AND jd_ymd = DATE_FORMAT(now(), '%Y%m%d') "
            ' Only app-linked rows (jd_etc14 = '1') are considered here. If none match, the
            ' function returns False without writing.
            Dim dt2 = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt2.Rows.Count <> 0 Then
                If Trim(dt2.Rows(0)!jd_etc17 & "") <> "" Then
                    ' For example, a patient third in line gets daegiNum 2. A stored "2" returns
                    ' False with no write, while a stored "3" is overwritten with 2 and the
                    ' function returns True.
                    If daegiNum = Val(dt2.Rows(0)!jd_etc17) Then
                        Return False
                    Else
                        SQL = Nothing
                        SQL = $" UPDATE jd SET jd_etc17 = '{daegiNum}'
                             WHERE jd_chart = '{SqlSafe(chart)}'
                             AND jd_etc15 = '{SqlSafe(JupsuID)}'
                              AND jd_etc14 = '1'
                             AND (jd_check = '0' or jd_check = '3') 
                             AND jd_ymd = DATE_FORMAT(now(), '%Y%m%d') "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        Status = "CONFIRM"
                        Return True
                    End If
                Else
                    SQL = $" UPDATE jd SET jd_etc17 = '{daegiNum}'
                             WHERE jd_chart = '{SqlSafe(chart)}'
                             AND jd_etc15 = '{SqlSafe(JupsuID)}'
                              AND jd_etc14 = '1'
                             AND (jd_check = '0' or jd_check = '3') 
                             AND jd_ymd = DATE_FORMAT(now(), '%Y%m%d') "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    Status = "CONFIRM"
                    Return True
                End If
            End If
        End If

        Return False
    End Function
    ''' <summary>
    ''' The popup is placed at the bottom-right of the working area, raised by twice its height plus
    ''' one pixel. It is shown only when listShow reports there is something to list. If the form is
    ''' already open, its list is refreshed instead.
    ''' </summary>
    Private Sub ShowLoadAlertList2()
        Dim workArea As Rectangle = Screen.GetWorkingArea(Me)
        Dim openForm As System.Windows.Forms.Form = System.Windows.Forms.Application.OpenForms("AlertList2")
        Try
            If openForm Is Nothing OrElse openForm.IsDisposed Then
                alertList2 = New AlertList2()
                alertList2.MainForm = MainForm
                alertList2.sprDaegiForm = Me
                If alertList2.listShow Then
                    alertList2.Location = New Point(workArea.Right - alertList2.Width, workArea.Bottom - (Val(alertList2.Height) * 2 + 1))
                    alertList2.TopMost = True
                    alertList2.Show()
                End If
            Else
                alertList2.listShow()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the AlertList popup at the bottom-right corner if it is not already open, then marks
    ''' the matching jd row with jd_etc11 = '1'.
    ''' </summary>
    Private Sub ShowLoadAlertList(ByVal JupsuId As String, ByVal gubun As String)
        Dim ymd As String = Format(MainForm.dtpNow1.Value, "yyyyMMdd")
        Dim SQL As String
        Dim workArea As Rectangle = Screen.GetWorkingArea(Me)
        Dim openForm As System.Windows.Forms.Form = System.Windows.Forms.Application.OpenForms("AlertList")

        If openForm Is Nothing OrElse openForm.IsDisposed Then
            alertList = New AlertList()
            AlertListShow(alertList, 0, ymd)
            alertList.Location = New Point(workArea.Right - alertList.Width, workArea.Bottom - alertList.Height)
            alertList.Show()
        End If
        ' With gubun "1", JupsuId is matched against jd_etc9. Otherwise JupsuId must hold at least
        ' four '&'-separated parts (chart, ymd, time, yuhyung), and all four identify the row.
        If gubun = "1" Then   'App에서 보낸 JupsuID
            SQL = " UPDATE jd SET jd_etc11 = '1' "
            SQL &= " WHERE jd_etc9 = '" & SqlSafe(JupsuId) & "' "

        Else
            Dim strAry() As String
            strAry = Split(JupsuId, "&")
            Dim Chart As String = strAry(0)
            ymd = strAry(1)
            Dim time As String = strAry(2)
            Dim yuhyung As String = strAry(3)
            '접수
            SQL = " UPDATE jd SET jd_etc11 = '1' "
            SQL &= " WHERE  jd_chart = '" & SqlSafe(Chart) & "' AND jd_ymd = '" & SqlSafe(ymd) & "' AND jd_time = '" & SqlSafe(time) & "' AND jd_yuhyung = '" & SqlSafe(yuhyung) & "' "
        End If
        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' The alert form receives this control as its MainForm before listShow loads rows for the
    ''' given gubun and date.
    ''' </summary>
    Private Sub AlertListShow(ByVal alertForm As AlertList, ByVal gubun As Integer, ByVal ymd As String)
        alertForm.MainForm = Me
        alertForm.listShow(gubun, ymd)
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string. Any other value is escaped with MySqlHelper.EscapeString,
    ''' so the result is meant only for use inside quoted SQL literals.
    ''' </summary>
    Private Shared Function SqlSafe(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function


End Class
