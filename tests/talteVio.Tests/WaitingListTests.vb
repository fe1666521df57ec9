Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The waiting-list panel (frmSprDaegi) of the reception window: the list and its room sheets, editing and cancelling
''' an entry, moving it to another room, loading it into the reception form, and the needs-eligibility list.
''' </summary>
<Collection("db")>
Public Class WaitingListTests
    Public Sub New()
        ' Connect returns early when the shared connection is already open.
        TestDb.Connect()
    End Sub

    ''' <summary>
    ''' Same format as jd_ymd, so it can be compared directly in SQL.
    ''' </summary>
    Private Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    Private Shared Function Jd(chart As String) As DataRow
        ' Ordered by jd_auto descending, so Rows(0) is the newest row of today for the chart. It
        ' throws when there is none.
        Return My_SELECT(myCon, "SELECT * FROM jd WHERE jd_ymd = '" & Today & "' AND jd_chart = '" & chart & "' ORDER BY jd_auto DESC").Rows(0)
    End Function

    ' A new patient received into a room with a visit reason, then the list refreshed as Timer1 does.
    Private Shared Function Receive(w As frmJupsu, room As String, reason As String) As String
        ' Clears the form so the save below makes a new chart instead of changing the last one.
        w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
        w.txtSuname.Text = "Wait" & Now.Ticks Mod 100000
        ' The tick digits vary the number between patients made in one run.
        w.txtJumin.Text = "8001011" & Format(Now.Ticks Mod 1000000, "000000")
        Raise(w, "btnSave_Click", EventArgs.Empty)
        Dim chart = w.txtChartNum.Text
        ' FindString selects the first entry that starts with the room code, e.g. "02" picks an
        ' entry like "02 ...". With no match the index is -1.
        w.cmbJinchal.SelectedIndex = w.cmbJinchal.FindString(room)
        w.txtNewon.Text = reason
        Raise(w, "btnJupsu_Click", EventArgs.Empty)
        ' Without this refresh the new reception would not be on the sheets yet.
        Raise(w, "Timer1_Tick", EventArgs.Empty)
        Return chart
    End Function

    Private Shared Function RowOf(s As SheetView, chart As String) As Integer
        ' The row whose chart cell text matches, or -1 when none does, because DefaultIfEmpty
        ' gives First a value.
        Return Enumerable.Range(0, s.RowCount).Where(Function(r) s.Cells(r, s.Columns("차트번호").Index).Text = chart).DefaultIfEmpty(-1).First()
    End Function

    ' Selects the row on the 전체대기 sheet, as a click does before a menu or key.
    Private Shared Function Pick(d As frmSprDaegi, chart As String, Optional column As String = "차트번호") As Integer
        d.sprDaegi.ActiveSheetIndex = 0
        Dim s = d.sprDaegi.Sheets(0), r = RowOf(s, chart)
        Assert.True(r >= 0, "chart " & chart & " is not on the waiting list")
        ' The active column matters: the handlers read it, e.g. Delete cancels everywhere except
        ' the reason column.
        s.SetActiveCell(r, s.Columns(column).Index)
        Return r
    End Function

    <Fact>
    Public Sub WaitingList_ShowsTheReception_OnItsRoomSheet_WithCounts_AndHeaderSearch()
        Using dl As New Dialogs
            ' IGNORE keeps an existing row, so code '04' shows as 보험 in the 유형 column either way.
            Exec("INSERT IGNORE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('유형', '04', '보험')")
            Dim w = Open("admin"), d = w._frmSprDaegi
            Dim chart = Receive(w, "02", "cough")
            Dim s0 = d.sprDaegi.Sheets(0), r = RowOf(s0, chart)
            Assert.Equal("cough", s0.Cells(r, s0.Columns("내원사유").Index).Text)
            Assert.Equal("보험", s0.Cells(r, s0.Columns("유형").Index).Text)
            ' Counted the way the label counts: today's rows with jd_check '0' or '6', not on
            ' hold, and jd_etc7 not '1'. The label shows the count followed by " 명".
            Dim waiting = My_SELECT(myCon, "SELECT COUNT(*) FROM jd WHERE jd_ymd = '" & Today & "' AND jd_check IN ('0','6') AND jd_boryu <> '1' AND IFNULL(jd_etc7,'') <> '1'").Rows(0)(0)
            Assert.Equal(waiting & " 명", w.lblJupWe.Text)

            ' The patient's classes (kt 6200-6300) show as their names, each drawn in its colour, one class alone too.
            Exec("REPLACE INTO kt (kt_code, kt_myung, kt_username) VALUES ('6201', 'VIP', '255,0,0,255'), ('6202', '당뇨', '255,0,128,0')")
            ' Both tuples bind @p0, so the two classes go to the same chart.
            Exec("INSERT IGNORE INTO wjbunryu (wb_chart, wb_code) VALUES (@p0, '6201'), (@p0, '6202')", chart)
            ' Refreshes the list, then scrolls so the row and the 환자분류 column sit at the top left
            ' of the view. It renders the control and returns every pixel row by row. Pixel i is
            ' at x = i Mod width and y = i \ width, e.g. width 400 and i = 801 give (1, 2).
            Dim drawn = Function() As List(Of Drawing.Color)
                            Raise(w, "Timer1_Tick", EventArgs.Empty)
                            r = RowOf(s0, chart)
                            d.sprDaegi.ActiveSheetIndex = 0
                            d.sprDaegi.SetViewportTopRow(0, r)
                            d.sprDaegi.SetViewportLeftColumn(0, s0.Columns("환자분류").Index)
                            Using bmp As New Drawing.Bitmap(d.sprDaegi.Width, d.sprDaegi.Height)
                                d.sprDaegi.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, bmp.Width, bmp.Height))
                                Return Enumerable.Range(0, bmp.Width * bmp.Height).Select(Function(i) bmp.GetPixel(i Mod bmp.Width, i \ bmp.Width)).ToList()
                            End Using
                        End Function
            ' Smoothed text: its darkest pixels lean far towards the class colour.
            Dim px = drawn()
            Assert.Equal("VIP,당뇨", s0.Cells(r, s0.Columns("환자분류").Index).Text)
            Assert.Contains(px, Function(p) CInt(p.B) - Math.Max(p.R, p.G) > 80)
            Assert.Contains(px, Function(p) CInt(p.G) - Math.Max(p.R, p.B) > 80)
            Exec("DELETE FROM wjbunryu WHERE wb_chart = @p0 AND wb_code = '6201'", chart)
            ' With one class left, its colour is still drawn.
            Assert.Contains(drawn(), Function(p) CInt(p.G) - Math.Max(p.R, p.B) > 80)

            ' Sheets from index 2 on are the room sheets (0 is the full list, 1 the hold list).
            ' Range(2, Count - 2) covers indexes 2 to Count - 1.
            Dim room = Enumerable.Range(2, d.sprDaegi.Sheets.Count - 2).First(Function(i) d.sprDaegi.Sheets(i).SheetName.StartsWith("02 "))
            Raise(d, "sprDaegi_SheetTabClick", New SheetTabClickEventArgs(room))
            ' Clicking a room tab appends that room's counts to its name.
            Assert.Matches("^02 .*\(외래-\d+,보류-\d+\)$", d.sprDaegi.Sheets(room).SheetName)
            Assert.True(RowOf(d.sprDaegi.Sheets(room), chart) >= 0)

            Raise(d, "sprDaegi_SheetTabClick", New SheetTabClickEventArgs(0))
            ' Going back to sheet 0 strips the counts from the room name again.
            Assert.DoesNotContain("(", d.sprDaegi.Sheets(room).SheetName)
            d.sprDaegi.ActiveSheetIndex = 0
            d.txtJdChart.Text = chart
            ' Enter in the header search box makes the matching row active.
            Raise(d, "txtJdChart_KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(RowOf(s0, chart), s0.ActiveRowIndex)

            ' Screening items show as a tool tip only when they run over several lines.
            Dim c = s0.Columns("검사항목").Index, tip As New TextTipFetchEventArgs(r, c, False, False)
            ' A multi-line value set directly in the cell, so only the tip handler is tested.
            s0.Cells(r, c).Value = "혈액" & vbLf & "소변"
            Raise(d, "sprDaegi_TextTipFetch", tip)
            Assert.True(tip.ShowTip)
            Assert.Equal("혈액" & vbLf & "소변", tip.TipText)
            tip = New TextTipFetchEventArgs(r, c, False, False)
            s0.Cells(r, c).Value = "혈액"
            Raise(d, "sprDaegi_TextTipFetch", tip)
            ' A single-line value gets no tip.
            Assert.False(tip.ShowTip)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RoomSheets_AreLimitedToTheSavedDoctorChoice()
        Dim st As New talteVio.My.MySettings
        ' Saved to user settings, so the window opened below reads it.
        st.DgChoiceJin = New Specialized.StringCollection From {"01"}
        st.Save()
        Try
            Dim w = Open("admin")
            Dim sh = w._frmSprDaegi.sprDaegi.Sheets
            Dim rooms = Enumerable.Range(2, sh.Count - 2).Select(Function(i) sh(i).SheetName).ToList()
            ' Only room 01 gets a sheet.
            Assert.Equal({"01 김내과"}, rooms)
            w.Close()
        Finally
            st.DgChoiceJin = Nothing
            st.Save()
        End Try
    End Sub

    <Fact>
    Public Sub NightMode_ListsYesterdaysReceptionsToo()
        Using dl As New Dialogs
            Dim w = Open("admin"), d = w._frmSprDaegi
            Dim chart = Receive(w, "01", "cough")
            ' Moves the reception to yesterday, so the normal list no longer shows it.
            Exec("UPDATE jd SET jd_ymd = @p0 WHERE jd_ymd = @p1 AND jd_chart = @p2", Format(Date.Today.AddDays(-1), "yyyyMMdd"), Today, chart)
            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Assert.Equal(-1, RowOf(d.sprDaegi.Sheets(0), chart))
            ' With night mode on, the refresh also lists yesterday's receptions.
            w.chkNight.Checked = True
            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Assert.True(RowOf(d.sprDaegi.Sheets(0), chart) >= 0)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EditingTimeReasonAndHold_IsSavedToTheJdRow()
        Using dl As New Dialogs
            Dim w = Open("admin"), d = w._frmSprDaegi
            Dim chart = Receive(w, "01", "cough")
            Dim s = d.sprDaegi.Sheets(0), r = Pick(d, chart, "시간")
            ' Typed into the cell's masked editor and Enter pressed there: with fewer than four digits the handler adds no "00".
            d.sprDaegi.EditMode = True
            ' While editing, the time cell's editor is the only MaskedTextBox inside the control.
            Dim ed = d.sprDaegi.Controls.OfType(Of MaskedTextBox).Single()
            ed.Text = "09"
            Press(ed, Keys.Enter)
            Assert.DoesNotMatch("^09 *00$", CStr(Jd(chart)("jd_time")))
            r = Pick(d, chart, "시간")
            d.sprDaegi.EditMode = True
            ed.Text = "1030"
            Press(ed, Keys.Enter)
            ' Four digits are saved with "00" added, e.g. "1030" becomes "103000".
            Assert.Equal("103000", Jd(chart)("jd_time"))

            r = Pick(d, chart, "내원사유")
            s.Cells(r, s.Columns("내원사유").Index).Value = "headache"
            ' Leaving the reason cell, here for column 1, saves the new text.
            Raise(d, "sprDaegi_LeaveCell", New LeaveCellEventArgs(r, s.Columns("내원사유").Index, r, 1))
            Assert.Equal("headache", Jd(chart)("jd_sayu"))

            r = Pick(d, chart)
            ' Column 0 is the hold check box. Its value is set before the click handler reads it.
            s.Cells(r, 0).Value = True
            Raise(d, "sprDaegi_ButtonClicked", New EditorNotifyEventArgs(r, 0, Nothing))
            Assert.Equal("1", Jd(chart)("jd_boryu"))
            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Assert.Equal(-1, RowOf(s, chart))
            ' After the refresh the held entry moves from sheet 0 to the hold sheet.
            Assert.True(RowOf(d.sprDaegi.Sheets(1), chart) >= 0)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CancellingAReception_NeedsTheDeletePermission_ThenCancelsItAndItsBooking()
        Exec("REPLACE INTO member (user_id, user_name, user_part) VALUES ('clerk1', 'clerk', '')")
        ' Every right is granted for 접수실 except delete ('0'), which is the one the cancel checks.
        Exec("REPLACE INTO userauth (ua_id, ua_program, ua_run, ua_insert, ua_update, ua_delete, ua_print) VALUES ('clerk1', '접수실', '1', '1', '1', '0', '1')")
        Using dl As New Dialogs
            Dim w = Open("clerk1")
            Dim chart = Receive(w, "01", "cough")
            Pick(w._frmSprDaegi, chart)
            Raise(w._frmSprDaegi, "mnuJCan_Click", EventArgs.Empty)
            ' The refusal is shown as a message and the reception keeps jd_check '0'.
            Assert.Contains(dl.Texts, Function(t) t.Contains("권한이 없습니다"))
            Assert.Equal("0", Jd(chart)("jd_check"))

            ' Open closes the clerk's window before opening the admin's.
            w = Open("admin")
            Dim d = w._frmSprDaegi, time = Jd(chart)("jd_time")
            ' A booking with the same chart, date, time and room. The cancel below cancels it too.
            Exec("INSERT INTO yk (yk_chart, yk_ykymd, yk_yktime, yk_jinchal, yk_dc) VALUES (@p0, @p1, @p2, '01', '0')", chart, Today, time)
            ' With the eligibility list open, the cancellation refreshes it too.
            Exec("UPDATE wj SET wj_etc14 = '1' WHERE wj_chart = @p0", chart)
            Raise(d, "mnuJQList_Click", EventArgs.Empty)
            Dim al = Application.OpenForms.OfType(Of AlertList).Single()
            Assert.True(RowOf(al.sprAL.Sheets(0), chart) >= 0)

            Pick(d, chart)
            Raise(d, "mnuJCan_Click", EventArgs.Empty)
            Dim row = Jd(chart)
            Assert.Equal("4", row("jd_check"))
            Assert.Equal("admin", row("jd_dcuser"))
            ' The cancel time is stored as 14 characters.
            Assert.Equal(14, CStr(row("jd_dcdate")).Length)
            Assert.Equal("1", My_SELECT(myCon, "SELECT yk_dc FROM yk WHERE yk_chart = '" & chart & "'").Rows(0)(0))
            Assert.Equal(-1, RowOf(d.sprDaegi.Sheets(0), chart))
            ' The open eligibility list is refreshed and no longer shows the patient.
            Assert.Equal(-1, RowOf(al.sprAL.Sheets(0), chart))
            al.Close()
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DeleteKey_CancelsTheReception_ExceptInTheReasonColumn()
        Using dl As New Dialogs
            Dim w = Open("admin"), d = w._frmSprDaegi
            Dim chart = Receive(w, "01", "cough")
            Pick(d, chart, "내원사유")
            Press(d.sprDaegi, Keys.Delete)
            ' Delete in the reason column does not cancel.
            Assert.Equal("0", Jd(chart)("jd_check"))
            Pick(d, chart, "수진자명")
            Press(d.sprDaegi, Keys.Delete)
            ' Delete in another column cancels the reception, which sets jd_check '4'.
            Assert.Equal("4", Jd(chart)("jd_check"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MovingToAnotherRoom_ReinsertsTheEntryThere_ButNotDuringTheConsultation()
        Using dl As New Dialogs
            Dim w = Open("admin"), d = w._frmSprDaegi
            Dim chart = Receive(w, "01", "cough")
            Pick(d, chart)
            Raise(d, "mnuJJinConv_Click", EventArgs.Empty)
            Dim f = Application.OpenForms.OfType(Of frmJinConv).Single()
            ' Picks the first room entry starting with "02".
            f.cmbJinchal.SelectedIndex = f.cmbJinchal.FindString("02")
            Raise(f, "cmbConv_Click", EventArgs.Empty)
            Dim row = Jd(chart)
            Assert.Equal("02", row("jd_jinchal"))
            Assert.Equal("11", row("jd_etc1"))
            Assert.Equal("0", row("jd_check"))
            ' Exactly one visit row remains for today, so the move does not leave a duplicate.
            Assert.Equal(1, My_SELECT(myCon, "SELECT 1 FROM jd WHERE jd_ymd = '" & Today & "' AND jd_chart = '" & chart & "'").Rows.Count)
            ' The move form closes itself after the move.
            Assert.Empty(Application.OpenForms.OfType(Of frmJinConv))

            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Pick(d, chart)
            ' jd_check '3' stands for a consultation in progress, which the move refuses with a
            ' message; the room stays 02.
            Exec("UPDATE jd SET jd_check = '3' WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, chart)
            Raise(d, "mnuJJinConv_Click", EventArgs.Empty)
            Assert.Contains(dl.Texts, Function(t) t.Contains("진료중인 상태"))
            Assert.Equal("02", Jd(chart)("jd_jinchal"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOrEnter_OnAWaitingRow_LoadsThePatientAndItsReceptionOptions()
        Using dl As New Dialogs
            Dim w = Open("admin"), d = w._frmSprDaegi
            Dim chart = Receive(w, "02", "fever")
            Dim name = Jd(chart)("jd_suname")
            ' The form is cleared first, so the values checked below can only come from the loaded
            ' row.
            w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
            Dim r = Pick(d, chart)
            Raise(d, "sprDaegi_CellDoubleClick", New CellClickEventArgs(Nothing, r, 2, 0, 0, MouseButtons.Left, False, False))
            Assert.Equal(chart, w.txtChartNum.Text)
            Assert.Equal(name, w.txtSuname.Text)
            Assert.Equal("fever", w.txtNewon.Text)
            Assert.StartsWith("02", w.cmbJinchal.Text)

            w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
            Pick(d, chart, "수진자명")
            ' Enter on a selected row loads it the same way as a double-click.
            Raise(d, "sprDaegi_KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(chart, w.txtChartNum.Text)
            Assert.Equal("fever", w.txtNewon.Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EligibilityList_ListsFlaggedSameDayBookings_AsksForTheCheck_AndDropsQualifiedOnes()
        Using dl As New Dialogs
            Dim w = Open("admin"), d = w._frmSprDaegi
            Dim chart = Receive(w, "01", "cough")
            Exec("UPDATE wj SET wj_etc14 = '1' WHERE wj_chart = @p0", chart)
            ' Marking both the patient and today's reception makes the menu entry appear and the
            ' row show on the list.
            Exec("UPDATE jd SET jd_etc8 = '1' WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, chart)
            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Dim r = Pick(d, chart)
            ' A right-click shows the context menu, and mnuJQList is visible for this row.
            Raise(d, "sprDaegi_CellClick", New CellClickEventArgs(Nothing, r, 2, 0, 0, MouseButtons.Right, False, False))
            Assert.True(d.mnuJQList.Visible)
            Raise(d, "mnuJQList_Click", EventArgs.Empty)
            Dim al = Application.OpenForms.OfType(Of AlertList).Single()
            Dim s = al.sprAL.Sheets(0), ar = RowOf(s, chart)
            Assert.True(ar >= 0)
            ' The list's timer is running, which is what later removes qualified rows.
            Assert.True(al.Timer1.Enabled)

            ' Clicking column 3 asks whether to run the eligibility check.
            Raise(al, "sprAL_CellClick", New CellClickEventArgs(Nothing, ar, 3, 0, 0, MouseButtons.Left, False, False))
            Assert.Contains(dl.Texts, Function(t) t.Contains("자격확인을 하시겠습니까"))
            Exec("UPDATE jd SET jd_qualify = 'Y' WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, chart)
            ' Once jd_qualify is 'Y', the next tick drops the row.
            Raise(al, "Timer1_Tick", EventArgs.Empty)
            Assert.Equal(-1, RowOf(s, chart))
            al.Close()
            w.Close()
        End Using
    End Sub
End Class
