''' <summary>
''' Fills a two-sheet spreadsheet with record counts and prints the active sheet; the error labels
''' name the six kinds as PT, outpatient reception, outpatient payment, outpatient treatment,
''' admissions and discharges. GunsuListLoad and tab clicks both go through GunsuList, which takes a
''' code from MainForm's combo, resolves Saup and a working database name, then fills sheet 0
''' through DayGunsu and DayCount or sheet 1 through DayMonthCount. Each count method builds one
''' COUNT query per day or month, runs it with My_SELECT and writes formatted results plus a total
''' row. MainForm supplies the combo, the dates and the dBar/dBar1 progress bars, so it must be set
''' before any load.
''' </summary>
Public Class frmSprGunsu
    ''' <summary>
    ''' Typed Object, so every member used on it is resolved late at run time; it must be assigned
    ''' before GunsuListLoad or a tab click, or the first member access throws.
    ''' </summary>
    Public MainForm As Object


    '생성자
    Sub New(ByVal frmJupsu As frmJupsu)
        InitializeComponent()



    End Sub

    ''' <summary>
    ''' Entry point: selects the first sheet so the display matches the daily counts that
    ''' GunsuList(0) then fills.
    ''' </summary>
    Public Sub GunsuListLoad()

        sprGunsu.ActiveSheetIndex = 0
        GunsuList(0)

    End Sub



    ''' <summary>
    ''' Each tab click re-runs the queries for that sheet, so counts are refreshed rather than
    ''' cached.
    ''' </summary>
    Private Sub sprGunsuSheetTabClick(sender As Object, e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles sprGunsu.SheetTabClick

        sprGunsu.Sheets(e.SheetTabIndex).SetActiveCell(0, 0)
        GunsuList(e.SheetTabIndex)
    End Sub

    ''' <summary>
    ''' TabIdx 0 fills the daily sheet and 1 the monthly sheet; any other index only does the Saup
    ''' lookup and leaves the sheets unchanged.
    ''' </summary>
    Private Sub GunsuList(ByVal TabIdx As Integer)

        Dim CboJinchal As String
        Dim Saup As String
        Dim MisSaup As String = ""
        Dim NowYmd As String = ""
        Dim JobGubun As Integer

        Dim WorkDir As String

        ' The first two characters of the combo text are the room code; Substring throws if the
        ' text is shorter than two characters.
        CboJinchal = MainForm.cmbJinchal.Text.Substring(0, 2)

        ' Val returns 0 for non-numeric text, so a blank or non-numeric code shows the message,
        ' but the method still continues.
        If Val(CboJinchal) < 1 Then
            Call Msg("진료실을 선택하세요.!!", MessageBoxButtons.OK, 1, "")

        End If

        MainForm.Snymd(NowYmd)
        ' The first lookup with an empty third argument acts as a check: a result whose Val is
        ' below 1 ends the load before any sheet is touched.
        Saup = JinchalSaupSeek(CboJinchal, NowYmd, "")
        If Val(Saup) < 1 Then Exit Sub
        Saup = JinchalSaupSeek(CboJinchal, NowYmd, MisSaup)

        ' This is a string comparison, so "85" and also "9" choose MisDir, while "12" or an empty
        ' MisSaup choose JinryoDir; Saup is appended to form the schema name.
        WorkDir = If(MisSaup >= "80", WSREC.MisDir, WSREC.JinryoDir) & Saup

        With sprGunsu.Sheets(TabIdx)
            Select Case TabIdx
                Case 0
                    Try

                        ' Lets the form repaint before the long run of queries starts.
                        Application.DoEvents()
                        MainForm.dBar1.Visible = False
                        MainForm.dBar.Visible = True
                        MainForm.dBar.Value = 0
                        ' DayGunsu clears and relabels sheet 0, so it must run before DayCount
                        ' writes its columns, or old values and labels would remain.
                        Call DayGunsu()
                        MainForm.dBar.Value = 10
                        ' Progress runs 10, 25, 40 … up to 100 after the sixth job.
                        For JobGubun = 1 To 6
                            Call DayCount(JobGubun, WorkDir)
                            MainForm.dBar.Value = MainForm.dBar.Value + 15
                        Next

                        MainForm.dBar.Visible = False
                        MainForm.dBar1.Visible = False
                    Catch ex As Exception

                        ' JobGubun still holds the job that was running when the exception was
                        ' thrown, so the log names the failing step; if DayGunsu throws, JobGubun
                        ' is 0 and the label stays empty.
                        Dim ErrGuBun As String = ""
                        Select Case JobGubun
                            Case 1
                                ErrGuBun = "PT 일자별 건수"
                            Case 2
                                ErrGuBun = "외래 접수 건수"
                            Case 3
                                ErrGuBun = "외래 수납 건수"
                            Case 4
                                ErrGuBun = "외래 진료 건수"
                            Case 5
                                ErrGuBun = "입원 건수"
                            Case 6
                                ErrGuBun = "퇴원 건수"
                        End Select


                        ErrLog2("접수실_dayCount=" & ErrGuBun, False)

                    End Try

                Case 1
                    Try
                        Application.DoEvents()
                        MainForm.dBar1.Visible = True
                        MainForm.dBar1.Value = 0
                        For JobGubun = 1 To 6
                            Call DayMonthCount(JobGubun, Saup, WorkDir)
                            ' Math.Min keeps the value within the bar's Maximum, because setting a
                            ' value above it would throw.
                            MainForm.dBar1.Value = Math.Min(MainForm.dBar1.Maximum, MainForm.dBar1.Value + 15)
                        Next

                        MainForm.dBar1.Visible = False

                    Catch ex As Exception

                        Dim ErrGuBun As String = ""
                        Select Case JobGubun
                            Case 1
                                ErrGuBun = "PT 월별 건수"
                            Case 2
                                ErrGuBun = "외래 접수 월별 건수"
                            Case 3
                                ErrGuBun = "외래 수납 월별 건수"
                            Case 4
                                ErrGuBun = "외래 진료 월별 건수"
                            Case 5
                                ErrGuBun = "입원 월별 건수"
                            Case 6
                                ErrGuBun = "퇴원 월별 건수"
                        End Select

                        ErrLog2("접수실_DayMonthCount =" & ErrGuBun, False)
                        ' Hides the monthly bar on failure too, so it is not left showing a
                        ' partial value.
                        MainForm.dBar1.Visible = False

                    End Try

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Writes one count per day into column Job of sheet 0: rows 0 to 30 hold days 1 to 31 and row
    ''' 31 holds the total. database is the working schema name that prefixes the jr/jy month
    ''' tables.
    ''' </summary>
    Private Sub DayCount(ByVal Job As Integer, ByVal database As String)
        Dim V_SQL As String = ""
        Dim myDt As DataTable = Nothing
        Dim SearchYmd As String = ""
        Call MainForm.NowYmd(SearchYmd)
        Dim WorkYmd As String
        ' Jobs 1 and 4 query monthly jr/jy tables and job 3 a yearly sn table; creating them first
        ' keeps the FROM clause from failing for a month or year that has no data yet.
        If Job = 1 Or Job = 4 Then
            '해당 월 테이블 없으면 생성
            Call TableCreate(myCon, "jinryo", database, "jr" & Mid(SearchYmd, 1, 6))
            Call TableCreate(myCon, "jinryo", database, "jy" & Mid(SearchYmd, 1, 6))
        ElseIf Job = 3 Then
            Call TableCreate(myCon, "", WSREC.DBDir, "sn" & Mid(SearchYmd, 1, 4))
        End If


        With sprGunsu.Sheets(0)
            Dim ColIdx As Integer = 0
            Dim TotCount As Long = 0
            Dim TotDay As Integer = 31
            Dim TotCnt As Integer = 0
            Dim DayYmd As String
            MainForm.dBar1.Value = 0
            ' All 31 day numbers are queried whatever the month's length; a day that does not
            ' exist matches no rows and shows "0".
            For i = 1 To 31
                ' For example, i = 7 gives DayYmd "07" and WorkYmd "YYYYMM07" from the first six
                ' characters of SearchYmd.
                DayYmd = Format(Val(i), "00")
                TotCnt = i
                WorkYmd = Mid(SearchYmd, 1, 6) & DayYmd
                Select Case Job
                    Case 1  '건수
                        ' DISTINCT over chart and day counts each chart at most once per day,
                        ' however many rows it has.
                        V_SQL = " SELECT COUNT(DISTINCT jy_chart, jy_dd) AS cnt FROM " & database & ".jy" & Mid(SearchYmd, 1, 6) & " "
                        V_SQL = V_SQL & " WHERE jy_hcode = '06' AND jy_dd = '" & DayYmd & "' "
                        V_SQL = V_SQL & " AND jy_dc <> '1' "

                    Case 2
                        V_SQL = " SELECT COUNT(jd_chart) AS cnt FROM jd WHERE jd_ymd = '" & WorkYmd & "' "

                    Case 3
                        ' Counting distinct combinations of these columns means duplicate rows for
                        ' the same payment record are counted once.
                        V_SQL = " SELECT COUNT( DISTINCT sn_saup, sn_weibgu, sn_chart, sn_yuhyung, sn_ymd, sn_sunapgu, sn_magamgu, sn_jinchal) as Cnt FROM sn" & SearchYmd.Substring(0, 4) & " "
                        V_SQL = V_SQL & " WHERE sn_ymd= '" & WorkYmd & "'  "
                        V_SQL = V_SQL & " AND  sn_sunapgu = '1' "
                        V_SQL = V_SQL & " AND  sn_weibgu = '2'  "

                    Case 4
                        V_SQL = " SELECT COUNT(jr_dd) AS cnt FROM " & database & ".jr" & Mid(SearchYmd, 1, 6) & " "
                        V_SQL = V_SQL & " WHERE jr_weibgu = '2' AND jr_dd = '" & DayYmd & "' "
                        V_SQL = V_SQL & " AND jr_dc <> '1' "

                    Case 5
                        V_SQL = " SELECT count(it_chart) AS cnt FROM it "
                        V_SQL = V_SQL & " WHERE it_ibymd = '" & WorkYmd & "' "

                    Case 6
                        V_SQL = " SELECT count(it_chart) AS cnt FROM it "
                        V_SQL = V_SQL & " WHERE  it_teymd = '" & WorkYmd & "'  "

                End Select

                myDt = My_SELECT(myCon, V_SQL, WSREC.DBDir)

                ' Non-zero counts are shown with thousands separators (1234 becomes "1,234") and
                ' added to the total; an empty result or a zero count shows "0".
                If myDt.Rows.Count > 0 Then
                    Dim foundRows() As DataRow
                    foundRows = myDt.Select()
                    If Val(foundRows(0).Item("cnt")) > 0 Then
                        .Cells(ColIdx, Job).Text = Format(Val(foundRows(0).Item("cnt")), "#,0")
                        TotCount = TotCount + Val(foundRows(0).Item("cnt"))
                    Else
                        .Cells(ColIdx, Job).Text = "0"
                    End If
                Else
                    .Cells(ColIdx, Job).Text = "0"
                End If
                ColIdx = ColIdx + 1
                ' For example, day 15 gives CLng(15 / 31 * 100) = 48.
                MainForm.dBar1.Value = CLng((TotCnt / TotDay) * 100)
            Next

            ' The total goes to row 31, which DayGunsu labels and shades as the sum row.
            If TotCount > 0 Then
                .Cells(31, Job).Text = Format(Val(TotCount), "#,0")
            Else
                .Cells(ColIdx, Job).Text = "0"
            End If


        End With

    End Sub

    ''' <summary>
    ''' Prepares sheet 0 before DayCount fills it: it clears the data, labels 31 day rows and the
    ''' total row, and highlights the current day.
    ''' </summary>
    Private Sub DayGunsu()
        Dim i As Integer
        Dim SearchYmd As String = ""
        Call MainForm.Snymd(SearchYmd)

        With sprGunsu.Sheets(0)
            ' The True argument clears only data, so formatting and header labels stay in place.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .SetActiveCell(0, 0)
            .Cells(31, 0, 31, 6).BackColor = Color.FromArgb(192, 248, 248)
            ' Characters 5–6 of the YYYYMMDD date give the month, so "20240315" yields "03 월";
            ' PrintGunsuLoad later reads this label as the print period.
            .ColumnHeader.Columns(0).Label = Mid(SearchYmd, 5, 2) & " 월"

            For i = 1 To 31
                .Cells(i - 1, 0).Text = i & " 일"

            Next i
            .RowHeader.Rows(31).Label = "합 계"

            ' The day part picks the row to shade: day "15" shades row 14 across columns 0 to 6.
            .Cells(Val(Mid(SearchYmd, 7, 2)) - 1, 0, Val(Mid(SearchYmd, 7, 2)) - 1, 6).BackColor = Color.FromArgb(248, 224, 192)


        End With

    End Sub

    ''' <summary>
    ''' Fills column Job−1 of sheet 1: row 0 is today's count, rows 1 to 12 are the twelve months of
    ''' the current year, and row 13 is the yearly total.
    ''' </summary>
    Private Sub DayMonthCount(ByVal Job As Integer, ByVal Saup As String, Optional ByVal database As String = "")
        Dim V_SQL As String = ""
        Dim myDt As DataTable = Nothing
        Dim ET01Dt As DataTable = Nothing

        Dim SearchYmd As String = ""
        Call MainForm.NowYmd(SearchYmd)

        Dim WorkYmd As String
        If Job = 1 Or Job = 4 Then
            '해당 월 테이블 없으면 생성
            Call TableCreate(myCon, "jinryo", database, "jr" & Mid(SearchYmd, 1, 6))
            Call TableCreate(myCon, "jinryo", database, "jy" & Mid(SearchYmd, 1, 6))
        ElseIf Job = 3 Then
            Call TableCreate(myCon, "", WSREC.DBDir, "sn" & Mid(SearchYmd, 1, 4))
        End If

        With sprGunsu.Sheets(1)
            Dim ColIdx As Integer = 0
            Dim TotCount As Long = 0
            Dim TotMonth As Integer
            Dim TotCnt As Integer = 0

            ColIdx = 0

            Select Case Job

                Case 1  '건수
                    V_SQL = " SELECT COUNT(DISTINCT jy_chart, jy_dd) AS cnt FROM " & database & ".jy" & Mid(SearchYmd, 1, 6) & " "
                    ' Mid(SearchYmd, 7) is the day part, so this row 0 query counts only today
                    ' within the current month's table.
                    V_SQL = V_SQL & " WHERE jy_hcode = '06' AND jy_dd = '" & Mid(SearchYmd, 7) & "' "
                    V_SQL = V_SQL & " AND jy_dc <> '1' "

                Case 2
                    ' Matching the month prefix and the day suffix separately selects the same
                    ' rows as comparing the full date.
                    V_SQL = " SELECT COUNT(jd_chart) AS cnt FROM jd WHERE left(jd_ymd, 6) = '" & Mid(SearchYmd, 1, 6) & "' "
                    V_SQL = V_SQL & " AND mid(jd_ymd, 7) = '" & Mid(SearchYmd, 7) & "'"

                Case 3
                    V_SQL = " SELECT COUNT( DISTINCT sn_saup, sn_weibgu, sn_chart, sn_yuhyung, sn_ymd, sn_sunapgu, sn_magamgu, sn_jinchal) as Cnt FROM sn" & SearchYmd.Substring(0, 4) & " "
                    V_SQL = V_SQL & " WHERE sn_ymd = '" & SearchYmd & "'  "
                    V_SQL = V_SQL & " AND  sn_sunapgu = '1' "
                    V_SQL = V_SQL & " AND  sn_weibgu = '2'  "

                Case 4
                    V_SQL = " SELECT COUNT(jr_dd) AS cnt FROM " & database & ".jr" & Mid(SearchYmd, 1, 6) & " "
                    V_SQL = V_SQL & " WHERE jr_weibgu = '2' AND jr_dd = '" & Mid(SearchYmd, 7) & "' "
                    V_SQL = V_SQL & " AND jr_dc <> '1' "

                Case 5
                    V_SQL = " SELECT count(it_chart) AS cnt FROM it "
                    V_SQL = V_SQL & " WHERE it_ibymd = '" & SearchYmd & "'  "
                    V_SQL = V_SQL & " AND it_dc <> '1' "

                Case 6
                    V_SQL = " SELECT count(it_chart) AS cnt FROM it "
                    V_SQL = V_SQL & " WHERE  it_teymd = '" & SearchYmd & "'  "
                    V_SQL = V_SQL & " AND it_dc <> '1' "
            End Select

            myDt = My_SELECT(myCon, V_SQL, WSREC.DBDir)

            If myDt.Rows.Count > 0 Then
                Dim foundRows() As DataRow
                foundRows = myDt.Select()
                If Val(foundRows(0).Item("cnt")) > 0 Then
                    .Cells(ColIdx, Job - 1).Text = Format(Val(foundRows(0).Item("cnt")), "#,###")
                Else
                    .Cells(ColIdx, Job - 1).Text = "0"
                End If
            Else
                .Cells(ColIdx, Job - 1).Text = "0"
            End If

            TotCount = 0
            TotMonth = 12
            ColIdx = ColIdx + 1
            ' The month loop below reads the jr/jy table of every month of the year, so all twelve
            ' must exist before the loop starts.
            If Job = 1 Or Job = 4 Then
                Call jTableCheck(Saup, database)
            End If
            For i = 1 To 12
                Dim Month As String = Format(Val(i), "00")
                TotCnt = i
                ' For example, March of 2024 gives "202403", used as the table suffix for jobs 1
                ' and 4 and as a LEFT(..., 6) match for the other jobs.
                WorkYmd = Mid(SearchYmd, 1, 4) & Month
                Select Case Job
                    Case 1  '건수
                        V_SQL = " SELECT COUNT(DISTINCT jy_chart, jy_dd) AS cnt FROM " & database & ".jy" & WorkYmd & " "
                        V_SQL = V_SQL & " WHERE jy_hcode = '06' "

                        V_SQL = V_SQL & " AND jy_dc <> '1' "

                    Case 2
                        V_SQL = " SELECT COUNT(jd_chart) AS cnt FROM jd WHERE LEFT(jd_ymd, 6) = '" & WorkYmd & "' "

                    Case 3

                        Call TableExist(myCon, "", WSREC.DBDir, "sn" & SearchYmd.Substring(0, 4), False)

                        V_SQL = " SELECT COUNT( DISTINCT sn_saup, sn_weibgu, sn_chart, sn_yuhyung, sn_ymd, sn_sunapgu, sn_magamgu, sn_jinchal) as Cnt FROM sn" & SearchYmd.Substring(0, 4) & " "
                        V_SQL = V_SQL & " WHERE LEFT(sn_ymd, 6) = '" & WorkYmd & "'  "
                        V_SQL = V_SQL & " AND  sn_sunapgu= '1'  "
                        V_SQL = V_SQL & " AND  sn_weibgu = '2'  "

                    Case 4
                        V_SQL = " SELECT COUNT(jr_dd) AS cnt FROM " & database & ".jr" & WorkYmd & " "

                        V_SQL = V_SQL & " WHERE jr_weibgu = '2' "
                        V_SQL = V_SQL & " AND jr_dc <> '1' "

                    Case 5
                        'jr_weibgu  : (1-입원 2-외래 3-종검)
                        V_SQL = " SELECT COUNT(it_chart) AS cnt FROM it "
                        V_SQL = V_SQL & " WHERE LEFT(it_ibymd, 6) = '" & WorkYmd & "'  "
                        V_SQL = V_SQL & " AND it_dc <> '1' "
                    Case 6
                        V_SQL = " SELECT count(it_chart) AS cnt FROM it "
                        V_SQL = V_SQL & " WHERE  LEFT(it_teymd, 6) = '" & WorkYmd & "'  "

                        V_SQL = V_SQL & " AND it_dc <> '1' "

                End Select

                ET01Dt = My_SELECT(myCon, V_SQL, WSREC.DBDir)
                If ET01Dt.Rows.Count > 0 Then
                    Dim foundRows2() As DataRow
                    foundRows2 = ET01Dt.Select()
                    ' "#,###" formats 0 as an empty string, which is why a zero count is written
                    ' as "0" separately.
                    If Val(foundRows2(0).Item("cnt")) > 0 Then
                        .Cells(ColIdx, Job - 1).Text = Format(Val(foundRows2(0).Item("cnt")), "#,###")
                        TotCount = TotCount + Val(foundRows2(0).Item("cnt"))
                    Else
                        .Cells(ColIdx, Job - 1).Text = "0"
                    End If
                Else
                    .Cells(ColIdx, Job - 1).Text = "0"
                End If

                ColIdx = ColIdx + 1
                ' For example, month 6 gives 6 / 12 * 100 = 50.
                MainForm.dBar1.Value = CLng((TotCnt / TotMonth) * 100)
            Next

            ET01Dt = Nothing
            If TotCount > 0 Then
                ' After twelve months ColIdx is 13, so the total lands on the row just below
                ' December.
                .Cells(ColIdx, Job - 1).Text = Format(Val(TotCount), "#,###")
            Else
                .Cells(ColIdx, Job - 1).Text = "0"
            End If


        End With

    End Sub

    ''' <summary>
    ''' Checks the jr/jy tables for all twelve months of the year taken from JupYmd. The names are
    ''' assigned to JRTABLE and JYTABLE, which are not locals, so month 12's names are the ones left
    ''' in them afterwards.
    ''' </summary>
    Private Sub jTableCheck(ByVal Saup As String, ByVal database As String)
        Dim myJupDate As String = ""
        Dim Jupmonth As String
        Dim i As Int16


        Call MainForm.JupYmd(myJupDate)

        For i = 1 To 12
            Jupmonth = Format(Val(i), "00")

            JRTABLE = "jr" & myJupDate.Substring(0, 4) & Jupmonth
            JYTABLE = "jy" & myJupDate.Substring(0, 4) & Jupmonth
            Call TableExist(myCon, "jinryo", database, JRTABLE, True)
            Call TableExist(myCon, "jinryo", database, JYTABLE, True)
        Next i

    End Sub

    ''' <summary>
    ''' Resets the spreadsheet cursor after a menu closes.
    ''' </summary>
    Private Sub frmSprGunsu_MenuComplete(sender As Object, e As EventArgs) Handles MyBase.MenuComplete
        SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' Prints whichever sheet is active, so the title, period and orientation follow the tab the
    ''' user is viewing.
    ''' </summary>
    Private Sub 출력ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 출력ToolStripMenuItem.Click
        With sprGunsu.ActiveSheet

            PrintGunsuLoad(sprGunsu, sprGunsu.ActiveSheetIndex)
        End With

    End Sub

    ''' <summary>
    ''' Sets the header, layout and scaling for the chosen sheet, then prints it. The header uses
    ''' Spread print codes: /c, /l and /r align, /fn sets the font, /fz the size, /fb bold, /n
    ''' starts a new line and /p inserts the page number.
    ''' </summary>
    Private Sub PrintGunsuLoad(ByVal spread As FarPoint.Win.Spread.FpSpread, ByVal gubun As Integer)

        Dim Title As String = ""
        Dim WorkYmd As String

        Select Case gubun
            Case Is = 0
                Title = "현황건수 일자별 보기"
            Case Is = 1
                Title = "현황건수 전체 보기"
        End Select

        ' The daily sheet's period is the month label written by DayGunsu, for example "03 월"; the
        ' monthly sheet prints "전체" instead.
        WorkYmd = spread.Sheets(gubun).ColumnHeader.Columns(0).Label

        With spread.Sheets(gubun).PrintInfo
            .Header = "/c/fn""돋움""/fz""18""/fb1/fu0/fs1/f1" + Title _
                    + "/l/fz""10"" /n" _
                    + "/l/fz""10"" /n" _
                    + "/l/fn""돋움""/fz""10""/fb0/fu0/fs1/f1" + "출력일자: " + Format(Date.Now.ToString("yyyy-MM-dd"), "") _
                    + "/fn"

            If gubun = 0 Then
                .Header = .Header + "/c/fn""돋움""/fz""10""/fb0/fu0/fs1/f1" + String.Format("기간: {0}", WorkYmd)
            Else
                .Header = .Header + "/c/fn""돋움""/fz""10""/fb0/fu0/fs1/f1" + "기간: " + "전체"
            End If

            .Header = .Header _
                    + "/r/fn""돋움""/fz""10""/fb0/fu0/fs1/f1" + "#Page :" + "/p/n" _
                    + "/l/fz""10"" /n"

            ' Portrait fits the daily sheet's seven columns, while the monthly sheet is printed
            ' landscape.
            If gubun = 0 Then
                .Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait
            Else
                .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            End If
            .PrintType = FarPoint.Win.Spread.PrintType.All
            .Centering = FarPoint.Win.Spread.Centering.Horizontal
            .ShowBorder = True
            .ShowColor = False

            .Margin.Bottom = 20
            .Margin.Top = 20
            Dim smartRules As New FarPoint.Win.Spread.SmartPrintRulesCollection()
            ' The scale rule tries factors from 1 down to 0.3 in steps of 0.01 until the sheet
            ' fits one page wide, while up to 1000 pages are allowed in height.
            smartRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.AllPaperAndScale, 1, 0.3F, 0.01F))
            .SmartPrintRules = smartRules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True
            .Preview = False

            ' The completion message is shown only after SafePrint returns; an exception there
            ' skips it.
            spread.SafePrint(spread, gubun)
            Call Msg("출력이 완료되었습니다.", MessageBoxButtons.OK, 1, "")

        End With

        Return


    End Sub


End Class
