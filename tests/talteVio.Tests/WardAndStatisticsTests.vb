Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The support-room, admission, discharge and statistics panels of the reception window (frmSprJiwon, frmSprIt,
''' frmSprTe, frmSprGunsu), driven through their own handlers on rows each test writes for a chart of its own.
''' </summary>
<Collection("db")>
Public Class WardAndStatisticsTests
    ''' <summary>
    ''' Captured once per test instance; xUnit builds a new instance for each Fact, so every test
    ''' dates its rows with its own run day, for example "20240315". Left(ymd, 6) and Left(ymd, 4)
    ''' below cut the month and the year from it.
    ''' </summary>
    Private ReadOnly ymd As String = Format(Date.Today, "yyyyMMdd")

    ''' <summary>
    ''' Runs before each Fact for the same reason, so every test starts by calling TestDb.Connect
    ''' before it touches myCon.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
    End Sub

    ''' <summary>
    ''' Builds an 8-character chart number: "9" followed by the milliseconds count modulo
    ''' 10,000,000, padded to seven digits. For example, a count ending in 0001234 gives "90001234".
    ''' The value repeats every 10,000 seconds, so two calls in the same millisecond return the same
    ''' number.
    ''' </summary>
    Private Shared Function NewChart() As String
        Return "9" & Format(Now.Ticks \ 10000 Mod 10000000, "0000000")
    End Function

    ''' <summary>
    ''' Scans every row of the sheet and returns the first row whose text in the given column
    ''' matches exactly. DefaultIfEmpty(-1) makes a missing row come back as -1 rather than
    ''' throwing, and the absence checks below depend on that.
    ''' </summary>
    Private Shared Function RowOf(sheet As SheetView, col As Integer, text As String) As Integer
        Return Enumerable.Range(0, sheet.RowCount).Where(Function(r) sheet.Cells(r, col).Text = text).DefaultIfEmpty(-1).First()
    End Function

    <Fact>
    Public Sub SupportRoom_ListsTheWait_CountsIt_AndShowsThatRoomsOrders()
        ' The chart table name is "ch" plus the year and month, for example "ch202403".
        ' TableCreate is called with that name before the insert that targets it.
        Dim chart = NewChart(), ch = "ch" & Left(ymd, 6)
        TableCreate(myCon, "", WSREC.DBDir, ch)
        ' gd_chk '0', an empty gd_cymd and gd_dc '0' put this row inside the same filter that the
        ' count below uses.
        My_EXECUTE(myCon, $"INSERT INTO gd05 (gd_ymd, gd_time, gd_chart, gd_suname, gd_jinchal, gd_weibgu, gd_chk, gd_cymd, gd_dc) VALUES ('{ymd}', '0930', '{chart}', 'Ray Test', '01', '2', '0', '', '0')")
        My_EXECUTE(myCon, $"INSERT INTO {ch} (ch_ymd, ch_chart, ch_weibgu, ch_jinchal, ch_gubun, ch_chk, ch_dc, ch_yscode, ch_myung, ch_ilto) VALUES " &
                          $"('{ymd}', '{chart}', '2', '01', '05', '0', '0', 'G1234', 'Chest PA', '1'), ('{ymd}', '{chart}', '2', '01', '03', '0', '0', 'B1010', 'CBC', '1')")
        ' The expected wait count is read from the database, not fixed, because rows for the same
        ' day from other tests or earlier runs are counted by the label too.
        Dim waiting = My_SELECT(myCon, $"SELECT COUNT(*) FROM gd05 WHERE gd_ymd = '{ymd}' AND gd_chk = '0' AND gd_cymd = '' AND gd_dc <> '1'").Rows(0)(0)
        Using d As New Dialogs
            Dim w = Open(), j = w._frmSprJiwon, sheet = j.sprJiwon.Sheets(1)
            Dim row = RowOf(sheet, 3, chart)
            ' gd_time '0930' is expected back with a colon, as "09:30".
            Assert.Equal("09:30", sheet.Cells(row, 0).Text)
            Assert.Equal("외래", sheet.Cells(row, 6).Text)
            Assert.Equal(waiting & " 명", w.lblBangD.Text)
            ' The sheet is set to 1 before the timer tick, and the assertion after it checks that
            ' the refresh leaves that sheet active.
            j.sprJiwon.ActiveSheetIndex = 1
            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Assert.Equal(1, j.sprJiwon.ActiveSheetIndex)
            ' The menu handler works on the active cell, so the row must be selected first.
            sheet.SetActiveCell(row, 0)
            Raise(j, "mnuJOrder_Click", j.mnuJOrder, EventArgs.Empty)
            ' Two order rows were inserted, but only one is expected: the G1234 row with ch_gubun
            ' '05'. The CBC row with ch_gubun '03' is left out of this list.
            With j.sprJiw.ActiveSheet
                Assert.Equal(1, .RowCount)
                Assert.Equal("G1234", .Cells(0, 0).Text)
                Assert.Equal("Chest PA", .Cells(0, 1).Text)
            End With
            Assert.Contains(chart, j.lblJiName.Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AdmissionWait_IsListed_AndCancellingDeletesIt()
        Dim chart = NewChart()
        My_EXECUTE(myCon, $"INSERT INTO jsd (jsd_saup, jsd_ymd, jsd_gubun, jsd_chk, jsd_time, jsd_chart, jsd_suname, jsd_yuhyung, jsd_jinchal) VALUES ('01', '{ymd}', '1', 0, '0800', '{chart}', 'Wait Test', '04', '01')")
        Using d As New Dialogs
            Dim w = Open(), it = w._frmSprIt, sheet = it.sprIt.Sheets(0)
            ' Column 0 holds the chart, column 2 the name, and column 3 the time, where '0800' is
            ' shown as "08:00".
            Dim row = RowOf(sheet, 0, chart)
            Assert.Equal("Wait Test", sheet.Cells(row, 2).Text)
            Assert.Equal("08:00", sheet.Cells(row, 3).Text)
            ' Active sheet and active cell are set first because the cancel handler acts on the
            ' current selection.
            it.sprIt.ActiveSheetIndex = 0
            sheet.SetActiveCell(row, 0)
            Raise(it, "입원대기취소ToolStripMenuItem_Click", it.tsmIbDaegiCancel, EventArgs.Empty)
            ' Cancelling is checked in both places: the jsd row is gone, and RowOf no longer finds
            ' the chart on the sheet.
            Assert.Equal(0, My_SELECT(myCon, $"SELECT 1 FROM jsd WHERE jsd_chart = '{chart}'").Rows.Count)
            Assert.Equal(-1, RowOf(sheet, 0, chart))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AdmissionWait_LeavesOutWhoIsAlreadyAdmittedThatDay()
        Dim chart = NewChart()
        ' The same chart gets a jsd wait row and an it row with today's it_ibymd and an empty
        ' it_teymd. The test expects that pairing to keep the wait off the list.
        My_EXECUTE(myCon, $"INSERT INTO jsd (jsd_saup, jsd_ymd, jsd_gubun, jsd_chk, jsd_time, jsd_chart, jsd_suname) VALUES ('01', '{ymd}', '1', 0, '0700', '{chart}', 'Admitted Test')")
        My_EXECUTE(myCon, $"INSERT INTO it (it_chart, it_suname, it_ibymd, it_teymd, it_gubun) VALUES ('{chart}', 'Admitted Test', '{ymd}', '', '1')")
        Using d As New Dialogs
            Dim w = Open()
            Assert.Equal(-1, RowOf(w._frmSprIt.sprIt.Sheets(0), 0, chart))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AdmittingAWait_GivesTheStayItsType_OnTheInpatientAndDischargeLists()
        Dim chart = NewChart()
        My_EXECUTE(myCon, $"INSERT INTO jsd (jsd_saup, jsd_ymd, jsd_gubun, jsd_chk, jsd_time, jsd_chart, jsd_suname, jsd_yuhyung, jsd_jinchal, jsd_kwamok) VALUES ('01', '{ymd}', '1', 0, '0800', '{chart}', 'Admit Test', '04', '01', '01')")
        Using d As New Dialogs
            Dim w = Open(), it = w._frmSprIt, sheet = it.sprIt.Sheets(0)
            ' The admission form: the bed is typed, the rest kept.
            Answering("입원", 2, "201030405", Sub() Raise(it, "sprIt_CellDoubleClick", it.sprIt, New CellClickEventArgs(sheet, RowOf(sheet, 0, chart), 0, 0, 0, MouseButtons.Left, False, False)))
            ' After the admission dialog, sheet 2 is selected and its tab-click handler is raised
            ' to load it. Column 1 must then show "04", the jsd_yuhyung carried over from the wait
            ' row.
            it.sprIt.ActiveSheetIndex = 2
            Raise(it, "sprIt_SheetTabClick", it.sprIt, New SheetTabClickEventArgs(2))
            Assert.Equal("04", it.sprIt.Sheets(2).Cells(RowOf(it.sprIt.Sheets(2), 0, chart), 1).Text)
            ' A second jsd row with jsd_gubun '2' and jsd_chk 2 is added only after admitting, so
            ' the discharge panel has an entry to list for the same chart.
            My_EXECUTE(myCon, $"INSERT INTO jsd (jsd_saup, jsd_ymd, jsd_gubun, jsd_chk, jsd_time, jsd_chart, jsd_suname, jsd_yuhyung, jsd_jinchal) VALUES ('01', '{ymd}', '2', 2, '1500', '{chart}', 'Admit Test', '04', '01')")
            Dim te = w._frmSprTe, leave = te.sprJsd.Sheets(2)
            te.sprJsd.ActiveSheetIndex = 2
            Raise(te, "sprJsd_SheetTabClick", te.sprJsd, New SheetTabClickEventArgs(2))
            ' The column is found by its key "차트번호" rather than by position.
            Assert.True(RowOf(leave, leave.Columns("차트번호").Index, chart) >= 0)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Inpatients_AreSearchedByChartNumber()
        Dim chart = NewChart()
        ' it_bscode '101020304' is expected in column 8 split into 3, 4 and 2 digits, as
        ' "101/0203/04".
        My_EXECUTE(myCon, $"INSERT INTO it (it_chart, it_suname, it_ibymd, it_teymd, it_jinchal, it_bscode, it_birthday, it_gubun) VALUES ('{chart}', 'Ward Test', '{ymd}', '', '01', '101020304', '19700101', '1')")
        Using d As New Dialogs
            Dim w = Open(), it = w._frmSprIt
            it.sprIt.ActiveSheetIndex = 2
            Raise(it, "sprIt_SheetTabClick", it.sprIt, New SheetTabClickEventArgs(2))
            Assert.True(it.sprIt.Sheets(2).RowCount > 0)
            ' A right click on the first header opens the chart search box.
            Raise(it, "sprIt_CellClick", it.sprIt, New CellClickEventArgs(it.sprIt.Sheets(2), 0, 0, 0, 0, MouseButtons.Right, True, False))
            ' Only a right click on the header, with the column-header flag True, makes the search
            ' box appear.
            Assert.True(it.txtIbSearch1.Visible)
            ' Because the chart starts with 9, it has no leading zero, so CStr(Val(chart)) gives
            ' back exactly the chart text that column 0 is compared with.
            it.txtIbSearch1.Text = CStr(Val(chart))
            ' Enter runs the search, and exactly one row must remain, since the chart number is
            ' unique to this test.
            Raise(it, "txtIbSearchKeyDown", it.txtIbSearch1, New KeyEventArgs(Keys.Enter))
            With it.sprIt.Sheets(2)
                Assert.Equal(1, .RowCount)
                Assert.Equal(chart, .Cells(0, 0).Text)
                Assert.Equal("101/0203/04", .Cells(0, 8).Text)
            End With
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DischargeWait_DoubleClick_ShowsTheBillOfTheStay()
        ' The stay starts three days before today, for example on 20240312 when today is 20240315.
        Dim chart = NewChart(), ib = Format(Date.Today.AddDays(-3), "yyyyMMdd")
        My_EXECUTE(myCon, $"INSERT INTO it (it_chart, it_suname, it_ibymd, it_teymd, it_jinchal, it_bscode, it_gubun) VALUES ('{chart}', 'Bill Test', '{ib}', '', '01', '101010101', '1')")
        My_EXECUTE(myCon, $"INSERT INTO bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES ('{chart}', '{ib}', '{ib}', '101010101')")
        My_EXECUTE(myCon, $"INSERT INTO jsd (jsd_saup, jsd_ymd, jsd_gubun, jsd_chk, jsd_time, jsd_chart, jsd_suname, jsd_yuhyung, jsd_jinchal, jsd_kwamok) VALUES ('01', '{ymd}', '2', 2, '1100', '{chart}', 'Bill Test', '04', '01', '01')")
        ' One visit paid in two parts repeats its totals; an outpatient payment is no part of the stay.
        For Each y In {ib, ymd}.Select(Function(s) Left(s, 4)).Distinct
            ' Distinct means TableCreate runs once per year. Early in January, ib falls in the
            ' previous year, so two "sn" tables are needed.
            TableCreate(myCon, "", WSREC.DBDir, "sn" & y)
        Next
        ' Each tuple is (sn_weibgu, date, sn_chongkumak, sn_cash, sn_card). The expected totals
        ' follow from them: charges 100000 once plus 50000 make 150,000, cash 20000 + 0 + 5000
        ' makes 25,000, and card is 10,000. The '2' row of 9999 adds nothing.
        For Each r In {("1", ib, 100000, 20000, 0), ("1", ib, 100000, 0, 10000), ("1", ymd, 50000, 5000, 0), ("2", ymd, 9999, 9999, 0)}
            ' Each row goes into the sn table of its own year, taken from the first four
            ' characters of its date.
            My_EXECUTE(myCon, $"INSERT INTO sn{Left(r.Item2, 4)} (sn_saup, sn_chart, sn_sunapgu, sn_weibgu, sn_ymd, sn_chongkumak, sn_cash, sn_card) " &
                              $"VALUES ('01', '{chart}', '1', '{r.Item1}', '{r.Item2}', {r.Item3}, {r.Item4}, {r.Item5})")
        Next
        Using d As New Dialogs
            Dim w = Open(), te = w._frmSprTe
            te.sprJsd.ActiveSheetIndex = 0
            Raise(te, "sprJsd_SheetTabClick", te.sprJsd, New SheetTabClickEventArgs(0))
            Dim row = RowOf(te.sprJsd.Sheets(0), 0, chart)
            Assert.True(row >= 0)
            Raise(te, "sprJsd_CellDoubleClick", te.sprJsd, New CellClickEventArgs(te.sprJsd.Sheets(0), row, 2, 0, 0, MouseButtons.Left, False, False))
            ' The bill is the last open form whose caption contains the chart, and the grid it
            ' shows is read from its Tag.
            Dim bill = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text.Contains(chart))
            With CType(bill.Tag, FpSpread).Sheets(0)
                ' bsh_bscode '101010101' appears as "101/0101/01". The fifth and last row, index
                ' 4, is the "합계" row holding the sums.
                Assert.Equal("101/0101/01", .Cells(1, 2).Text)
                Assert.Equal(5, .RowCount)
                Assert.Equal("합계", .Cells(4, 0).Text)
                Assert.Equal("150,000", .Cells(4, 2).Text)
                Assert.Equal("25,000", .Cells(4, 7).Text)
                Assert.Equal("10,000", .Cells(4, 8).Text)
            End With
            bill.Close()
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DischargeExpected_ListsTheStay_AndTheHeaderFilterHidesOtherNames()
        Dim chart = NewChart()
        My_EXECUTE(myCon, $"INSERT INTO it (it_chart, it_suname, it_fymd, it_ibymd, it_ibtime, it_teymd, it_gubun) VALUES ('{chart}', 'Leave Test', '{ymd}', '{ymd}', '0900', '', '1')")
        ' it_auto is read back after the insert because the insert does not supply it, and the ich
        ' row links to the stay through ch_itauto.
        Dim auto = My_SELECT(myCon, $"SELECT it_auto FROM it WHERE it_chart = '{chart}'").Rows(0)(0)
        My_EXECUTE(myCon, $"INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd, ch_saup, ch_kwamok, ch_jabo, ch_yuhyung, ch_startymd, ch_endymd) VALUES ({auto}, '{chart}', '{ymd}', '01', '01', '0', '04', '{ymd}', '')")
        My_EXECUTE(myCon, $"INSERT INTO bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES ('{chart}', '{ymd}', '{ymd}', '201030405')")
        My_EXECUTE(myCon, $"INSERT INTO jsd (jsd_saup, jsd_ymd, jsd_gubun, jsd_chk, jsd_time, jsd_chart, jsd_suname, jsd_yuhyung, jsd_jinchal) VALUES ('01', '{ymd}', '2', 2, '1500', '{chart}', 'Leave Test', '04', '01')")
        Using d As New Dialogs
            Dim w = Open(), te = w._frmSprTe, sheet = te.sprJsd.Sheets(2)
            w.sTabSub2.SelectedTabIndex = 1 ' 퇴원: the filter box shows only on the panel in view
            te.sprJsd.ActiveSheetIndex = 2
            Raise(te, "sprJsd_SheetTabClick", te.sprJsd, New SheetTabClickEventArgs(2))
            ' Both columns are found by key, so a reordered layout does not break the lookups.
            Dim nameCol = sheet.Columns("수진자명").Index, row = RowOf(sheet, sheet.Columns("차트번호").Index, chart)
            Assert.Equal("Leave Test", sheet.Cells(row, nameCol).Text)
            ' jsd_time '1500' is shown as "15:00" in the expected-time column.
            Assert.Equal("15:00", sheet.Cells(row, sheet.Columns("퇴원예정시간").Index).Text)
            ' A right click on the name column's header, with the column-header flag True, opens
            ' the filter box that cmbSearch drives.
            Raise(te, "sprJsd_CellClick", te.sprJsd, New CellClickEventArgs(sheet, 1, nameCol, 0, 0, MouseButtons.Right, True, False))
            ' Setting the text filters at once. "zz" matches nothing in "Leave Test", while
            ' "leave" in lower case shows the row again, so the match ignores case.
            te.cmbSearch.Text = "zz"
            Assert.False(sheet.Rows(row).Visible)
            te.cmbSearch.Text = "leave"
            Assert.True(sheet.Rows(row).Visible)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ActivityCounts_CountTodaysAdmission_AndMakeMissingMonthTables()
        ' other is January unless today is in January, then February, so it is always a month
        ' other than the current one. jr is then, for example, "jr202401".
        Dim other = Format(If(Date.Today.Month = 1, 2, 1), "00"), jr = "jr" & Left(ymd, 4) & other
        Using d As New Dialogs
            Dim w = Open(), g = w._frmSprGunsu
            ' The day sheet has one row per day of the month, at Day - 1, so the 15th is row 14.
            ' Commas are stripped before Val because the count is shown with thousands separators.
            ' before is read ahead of the insert, so the existing rows cancel out.
            Dim day = g.sprGunsu.Sheets(0), before = Val(Replace(day.Cells(Date.Today.Day - 1, 5).Text, ",", ""))
            My_EXECUTE(myCon, $"INSERT INTO it (it_chart, it_suname, it_ibymd, it_teymd, it_gubun, it_dc) VALUES ('{NewChart()}', 'Count Test', '{ymd}', '', '1', '0')")
            Raise(g, "sprGunsuSheetTabClick", g.sprGunsu, New SheetTabClickEventArgs(0))
            Assert.Equal(before + 1, Val(Replace(day.Cells(Date.Today.Day - 1, 5).Text, ",", "")))

            ' Dropping another month's table leaves the month tab to run against a missing table,
            ' and the check after the click expects it to exist again.
            My_EXECUTE(myCon, $"DROP TABLE IF EXISTS jinryo01.{jr}")
            Raise(g, "sprGunsuSheetTabClick", g.sprGunsu, New SheetTabClickEventArgs(1))
            Assert.True(TableExist(myCon, "", "jinryo01", jr))
            With g.sprGunsu.Sheets(1)
                ' Row 0, column 4 must match the day count. The current month's row, at index
                ' Month, must be at least that, since it can also hold admissions from other days.
                Assert.Equal(before + 1, Val(Replace(.Cells(0, 4).Text, ",", "")))
                Assert.True(Val(Replace(.Cells(Date.Today.Month, 4).Text, ",", "")) >= before + 1)
            End With
            w.Close()
        End Using
    End Sub
End Class
