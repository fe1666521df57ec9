' Drives the reception window's booking sheets, basic-measurement grid, eligibility sheet and
' family screen end to end against the shared test database, and checks both the rows written and
' what the grids show. Each test opens the window through TestWindow.Open, makes its patients
' through the window's own new-chart and save, and writes booking rows straight into yk with Book.
' It then calls the window's private handlers through Raise or Press and checks tables and cells
' through Value and RowOf. Dialogs, held for the whole test, answers message boxes and records
' their texts, which some asserts search.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The booking sheets, basic measurements, eligibility records and family screen of the reception window
''' (frmSprKicho, frmYKchg, frmFamily), driven through their own handlers as a user would.
''' </summary>
<Collection("db")>
Public Class BookingTests
    ''' <summary>
    ''' Formatted once per instance; xUnit builds a new instance for each test, so each test books
    ''' and queries under the date on which it started.
    ''' </summary>
    Private ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    ''' <summary>
    ''' Runs before every test; Connect returns at once when the shared connection is already open,
    ''' but it sets the ko-KR culture every time.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
    End Sub

    ' A saved patient with an insurance row (type 04), as the reception window makes one.
    Private Shared Function NewPatient(w As frmJupsu, name As String, jumin As String, Optional tel As String = "") As String
        ' Being a member of this class, this function is the one the calls below reach, not
        ' TestWindow's NewPatient; it also takes a phone number and adds an insurance row.
        w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
        w.txtSuname.Text = name
        w.txtJumin.Text = jumin
        w.txtTel.Text = tel
        ' The two-argument Raise passes the window itself as sender.
        Raise(w, "btnSave_Click", EventArgs.Empty)
        ' Type '04' matches the yk_yuhyung that Book writes, so the patient and the bookings carry
        ' the same type.
        Exec("INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung, bh_kwange) VALUES (@p0, '20240101', '04', '1')", w.txtChartNum.Text)
        Return w.txtChartNum.Text
    End Function

    ''' <summary>
    ''' Writes an open booking for Today: jinchal '01', not cancelled (yk_dc '0') and not received
    ''' (yk_check '0'). Returns the new yk_auto, which RowOf uses to find the booking's row. An
    ''' empty chart makes a first-visit booking.
    ''' </summary>
    Private Function Book(chart As String, name As String, gubun As String, time As String, Optional sayu As String = "") As Integer
        Return Exec("INSERT INTO yk (yk_gubun, yk_chart, yk_suname, yk_ykymd, yk_yktime, yk_jinchal, yk_sayu, yk_yuhyung, yk_dc, yk_check) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, '01', @p5, '04', '0', '0')", gubun, chart, name, Today, time, sayu)
    End Function

    ''' <summary>
    ''' Finds a booking by the id in the sheet's "auto" column, not by row index, because reloads
    ''' and receptions move rows. Returns the first match, or -1 when the booking is not on the
    ''' sheet.
    ''' </summary>
    Private Shared Function RowOf(sheet As FarPoint.Win.Spread.SheetView, auto As Integer) As Integer
        For r = 0 To sheet.RowCount - 1
            If Val(sheet.Cells(r, sheet.Columns("auto").Index).Text) = auto Then Return r
        Next
        Return -1
    End Function

    <Fact>
    Public Sub BookingList_PutsEachKindOnItsSheet()
        Using d As New Dialogs
            Dim w = Open()
            ' The ticks make the name differ from run to run.
            Dim chart = NewPatient(w, "Yk List" & Now.Ticks, "8001011234567")
            ' A time of 235900 is not due until the last minute of the day, so loading the list
            ' leaves these bookings open instead of receiving them at once.
            Dim clinic = Book(chart, "Yk List", "2", "235900"), surgery = Book(chart, "Yk List", "4", "235900"),
                checkup = Book(chart, "Yk List", "5", "235900"), first = Book("", "Yk First", "2", "235900")
            Dim k = w._frmSprKicho
            ' The argument names the sheet to fill: 2 for gubun "2", 3 for "4" and 4 for "5", as
            ' the asserts below show.
            k.YeyakListLoad(2) : k.YeyakListLoad(3) : k.YeyakListLoad(4)
            Dim s = k.sprKicho.Sheets
            Assert.True(RowOf(s(2), clinic) >= 0 AndAlso RowOf(s(3), surgery) >= 0 AndAlso RowOf(s(4), checkup) >= 0)
            Assert.Equal(-1, RowOf(s(2), surgery))
            ' A booking with an empty chart is marked "O" in the 초진 column.
            Assert.Equal("O", s(2).Cells(RowOf(s(2), first), s(2).Columns("초진").Index).Text)
            ' The stored time 235900 is shown as 23:59:00.
            Assert.Equal("23:59:00", s(2).Cells(RowOf(s(2), clinic), s(2).Columns("예약시간").Index).Text)
            ' The chart search box of the first header (right-click), Enter on the typed chart.
            k.sprKicho.ActiveSheetIndex = 2
            s(2).SetActiveCell(RowOf(s(2), first), 0)
            ' The arguments give row 0, column 0, the right button and a column-header click.
            Raise(k, "sprKicho_CellClick", New FarPoint.Win.Spread.CellClickEventArgs(s(2), 0, 0, 0, 0, MouseButtons.Right, True, False))
            k.txtJdChart.Text = chart
            Raise(k, "txtJdChart_KeyDown", k.txtJdChart, New KeyEventArgs(Keys.Enter))
            ' Only the clinic booking carries this chart; the first-visit one has none, so the
            ' search has a single row to land on.
            Assert.Equal(RowOf(s(2), clinic), s(2).ActiveRowIndex)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReceivingABooking_PutsThePatientOnTheWaitingList()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Yk Receive", "8102021234567")
            Dim auto = Book(chart, "Yk Receive", "2", "235900")
            Dim k = w._frmSprKicho
            k.YeyakListLoad(2)
            k.sprKicho.ActiveSheetIndex = 2
            k.sprKicho.Sheets(2).SetActiveCell(RowOf(k.sprKicho.Sheets(2), auto), 0)
            ' Receives the selected booking. The jd row takes the booking's jinchal '01', yk_check
            ' becomes "1", and a reload leaves the booking off the sheet.
            Raise(k, "mnuYJup_Click", EventArgs.Empty)
            Assert.Equal("01", Value("SELECT jd_jinchal FROM jd WHERE jd_chart = @p0 AND jd_ymd = @p1", chart, Today))
            Assert.Equal("1", Value("SELECT yk_check FROM yk WHERE yk_auto = @p0", auto))
            k.YeyakListLoad(2)
            Assert.Equal(-1, RowOf(k.sprKicho.Sheets(2), auto))
            ' 모두접수: the booked patient is received; the first-visit rows, which need a new chart first, stay on the
            ' list, the last of them in the new-chart form.
            Dim firstA = Book("", "초진 하나", "2", "235800"), firstB = Book("", "초진 둘", "2", "235900")
            ' NewPatient is called inline, so the new chart comes from the form's own save, as in
            ' the other tests.
            Dim booked = Book(NewPatient(w, "Yk All", "8102021234568"), "Yk All", "2", "235900")
            k.YeyakListLoad(2)
            ' The asserts expect the last name in the new-chart form to be firstB's; firstB is
            ' booked at 235900, a minute after firstA.
            Raise(k, "mnuYJupAll_Click", EventArgs.Empty)
            Assert.Equal("1", Value("SELECT yk_check FROM yk WHERE yk_auto = @p0", booked))
            Assert.True(RowOf(k.sprKicho.Sheets(2), firstA) >= 0 AndAlso RowOf(k.sprKicho.Sheets(2), firstB) >= 0)
            Assert.Equal("초진 둘", w.txtSuname.Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DueBookings_AreReceivedWhenTheListLoads()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Yk Due", "8203031234567"), later = NewPatient(w, "Yk Later", "8203031234568")
            ' 000000 has passed at any time of day, so only the first booking is due when the list
            ' loads.
            Dim due = Book(chart, "Yk Due", "2", "000000"), notDue = Book(later, "Yk Later", "2", "235900")
            w._frmSprKicho.YeyakListLoad(2)
            Assert.Equal("1", Value("SELECT yk_check FROM yk WHERE yk_auto = @p0", due))
            Assert.Equal("1", Value("SELECT COUNT(*) FROM jd WHERE jd_chart = @p0 AND jd_ymd = @p1", chart, Today))
            Assert.Equal("0", Value("SELECT yk_check FROM yk WHERE yk_auto = @p0", notDue))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CancellingABooking_MarksItCancelledAndLogsIt()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Yk Cancel", "8304041234567")
            Dim auto = Book(chart, "Yk Cancel", "4", "235900")
            Dim k = w._frmSprKicho
            k.YeyakListLoad(3)
            k.sprKicho.ActiveSheetIndex = 3
            k.sprKicho.Sheets(3).SetActiveCell(RowOf(k.sprKicho.Sheets(3), auto), 0)
            ' The cancelling user is the id Open passes by default ("admin").
            Raise(k, "mnuYCan_Click", EventArgs.Empty)
            Assert.Equal("1", Value("SELECT yk_dc FROM yk WHERE yk_auto = @p0", auto))
            Assert.Equal("admin", Value("SELECT yk_canceluser FROM yk WHERE yk_auto = @p0", auto))
            Assert.Equal("1", Value("SELECT COUNT(*) FROM yklog WHERE yk_auto = @p0", auto))
            Assert.Equal(-1, RowOf(k.sprKicho.Sheets(3), auto))
            ' A health-checkup booking is cancelled from its own sheet.
            Dim checkup = Book(chart, "Yk Cancel", "5", "235900")
            ' Sheet 4 holds the gubun "5" bookings, so the cancel is tested there as well as on
            ' sheet 3.
            k.YeyakListLoad(4)
            k.sprKicho.ActiveSheetIndex = 4
            k.sprKicho.Sheets(4).SetActiveCell(RowOf(k.sprKicho.Sheets(4), checkup), 0)
            Raise(k, "mnuYCan_Click", EventArgs.Empty)
            Assert.Equal("1", Value("SELECT yk_dc FROM yk WHERE yk_auto = @p0", checkup))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ChangingABooking_MovesItToTheNewTimeAndRoom()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Yk Change", "8405051234567")
            Dim auto = Book(chart, "Yk Change", "2", "235900", "chg")
            Dim k = w._frmSprKicho
            k.YeyakListLoad(2)
            k.sprKicho.ActiveSheetIndex = 2
            k.sprKicho.Sheets(2).SetActiveCell(RowOf(k.sprKicho.Sheets(2), auto), 0)
            ' The change dialog is modal: the user picks the new time and room and saves.
            Dim shown As String() = Nothing
            ' mnuYeyakChg_Click shows the dialog modally and does not return until it closes. This
            ' WinForms timer ticks on the UI thread in the dialog's own message loop, which is how
            ' the tick finds the dialog open and fills it in.
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of frmYKchg).ToList()
                                       ' Recorded before any edit, so it holds what the dialog
                                       ' loaded from the booking.
                                       shown = {f.txtChart.Text, f.txtSayu.Text, f.cmbJinchal.Text, f.dtiHm.Text, f.yk.yktime}
                                       f.dtiHm.Text = "23:57"
                                       f.cmbSayuCode.SelectedIndex = f.cmbSayuCode.FindStringExact("예방접종")
                                       f.cmbJinchal.SelectedIndex = f.cmbJinchal.FindString("02")
                                       f.btnSave.PerformClick()
                                   Next
                               End Sub
            t.Start()
            Try
                Raise(k, "mnuYeyakChg_Click", EventArgs.Empty)
            Finally
                ' Disposed in Finally so the timer stops even when the handler throws.
                t.Dispose()
            End Try
            ' Only the first four values are compared; f.yk.yktime is recorded but not checked.
            Assert.Equal({chart, "chg", "01 김내과", "23:59"}, shown.Take(4).ToArray)
            ' The time "23:57" is stored as 235700, and jinchal and sayucode come from the items
            ' picked in the two combo boxes.
            Assert.Equal("235700 02 02", Value("SELECT CONCAT(yk_yktime, ' ', yk_jinchal, ' ', yk_sayucode) FROM yk WHERE yk_auto = @p0", auto))
            Dim s = k.sprKicho.Sheets(2)
            Assert.Equal("23:57:00", s.Cells(RowOf(s, auto), s.Columns("예약시간").Index).Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TimedReload_KeepsThePickedBooking()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Yk Keep", "8405051234568")
            Dim auto = Book(chart, "Yk Keep", "2", "235900")
            Dim k = w._frmSprKicho, s = k.sprKicho.Sheets(2)
            k.YeyakListLoad(2)
            s.SetActiveCell(RowOf(s, auto), 0)
            ' The id of this extra booking is not kept; the booking only adds a row to the sheet
            ' before the reload.
            Book(chart, "Yk Keep", "2", "230000")
            k.YeyakListLoad(2)
            ' Checked through the "auto" column, because the extra booking can change the picked
            ' booking's row index.
            Assert.Equal(auto.ToString, s.Cells(s.ActiveRowIndex, s.Columns("auto").Index).Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BookingFromTheReceptionWindow_WritesAnOpenBooking()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Yk New", "8506061234567")
            ' clsWonmu asks for the date, time and reason in its own small form.
            Answering("예약", 1, "2358", Sub() w.YeyakInsert(chart, "04", Today, "Yk New", "8506061234567", "02 이소아"))
            Dim yk = My_SELECT(myCon, "SELECT yk_auto, yk_jinchal, yk_yktime, yk_dc, yk_check FROM yk WHERE yk_chart = '" & chart & "'").Rows(0)
            Assert.Equal({"02", "235800", "0", "0"}, {yk("yk_jinchal"), yk("yk_yktime"), yk("yk_dc"), yk("yk_check")})
            ' No YeyakListLoad is called here, so YeyakInsert itself has to put the new booking on
            ' sheet 2.
            Assert.True(RowOf(w._frmSprKicho.sprKicho.Sheets(2), yk("yk_auto")) >= 0)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOnABooking_LoadsThePatientForReception()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Yk Click", "8607071234567")
            Dim auto = Book(chart, "Yk Click", "2", "235900", "checkup"), first = Book("", "Yk Firstvisit", "2", "235900")
            ' The form is cleared first so that the values checked next can only come from the
            ' double-clicked booking.
            w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
            Dim k = w._frmSprKicho
            k.YeyakListLoad(2)
            k.sprKicho.ActiveSheetIndex = 2
            ' The view is Nothing and column 1 is used; the handler is given the row index.
            Dim click = Sub(row As Integer) Raise(k, "sprKicho_CellDoubleClick",
                                                  New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 1, 0, 0, MouseButtons.Left, False, False))
            click(RowOf(k.sprKicho.Sheets(2), auto))
            Assert.Equal({chart, "checkup", auto.ToString}, {w.txtChartNum.Text, w.txtNewon.Text, w.lblykAuto.Text})
            ' Loading the patient turns the panel to the measurements; the user comes back to the bookings.
            k.sprKicho.ActiveSheetIndex = 2
            click(RowOf(k.sprKicho.Sheets(2), first))
            ' A first-visit booking has no chart, so the patient's chart must not stay in the
            ' form.
            Assert.NotEqual(chart, w.txtChartNum.Text)
            Assert.Equal({"Yk Firstvisit", first.ToString}, {w.txtSuname.Text, w.lblykAuto.Text})
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BasicMeasurements_AreSavedWithTheReceptionAndDeleted()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Kc Patient", "8708081234567")
            ' An earlier measurement, so the save below has to keep it beside the new one.
            Exec("INSERT INTO kc (kc_chart, kc_ymd, kc_kctime, kc_kc1) VALUES (@p0, '20240101', '0930', '110')", chart)
            w.LinkChartSelect(chart)
            Dim sheet = w._frmSprKicho.sprKicho.Sheets(0)
            ' Row 0 is the blank row for today's entry, and column 2 holds kc_kc1.
            sheet.Cells(0, 2).Text = "120"
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Equal("120", Value("SELECT kc_kc1 FROM kc WHERE kc_chart = @p0 AND kc_ymd = @p1", chart, Today))
            ' A second measurement within the minute (received again after a cancel) is kept beside the first.
            Exec("UPDATE jd SET jd_check = '4' WHERE jd_chart = @p0", chart)
            w.LinkChartSelect(chart)
            sheet.Cells(0, 2).Text = "130"
            ' kc_kctime carries seconds, as the later regex match shows, so waiting a second gives
            ' the second save its own time.
            Threading.Thread.Sleep(1000)
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Equal("120,130", Value("SELECT GROUP_CONCAT(kc_kc1 ORDER BY kc_kc1) FROM kc WHERE kc_chart = @p0 AND kc_ymd = @p1", chart, Today))
            w.LinkChartSelect(chart)
            ' After the reload, today's newest measurement is on row 1, under the blank row 0.
            Assert.Equal("130", sheet.Cells(1, 2).Text)
            ' 삭제 on the row just saved deletes its own kc row; 전체삭제 the rest.
            sheet.SetActiveCell(1, 0)
            ' Row 1 is the 130 just saved, so only that row goes and 110 and 120 remain.
            Raise(w._frmSprKicho, "mnuKDel_Click", EventArgs.Empty)
            Assert.Equal("110,120", Value("SELECT GROUP_CONCAT(kc_kc1 ORDER BY kc_kc1) FROM kc WHERE kc_chart = @p0", chart))
            Raise(w._frmSprKicho, "mnuKDelAll_Click", EventArgs.Empty)
            Assert.Equal("0", Value("SELECT COUNT(*) FROM kc WHERE kc_chart = @p0", chart))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BasicMeasurementGrid_KeysAndRowDeletes_TouchOnlyTheirOwnRow()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "기초 김", "8709091234567")
            ' Times are stored in the HHmm and HHmmss forms; after loading, rows 1 to 3 show
            ' 20240103, 20240102 and 20240101 in that order.
            For Each kc In {({"20240103", "1100", "112"}), ({"20240102", "101500", "111"}), ({"20240101", "0930", "110"})}
                Exec("INSERT INTO kc (kc_chart, kc_ymd, kc_kctime, kc_kc1) VALUES (@p0, @p1, @p2, @p3)", chart, kc(0), kc(1), kc(2))
            Next
            w.LinkChartSelect(chart)
            Dim spr = w._frmSprKicho.sprKicho, sheet = spr.Sheets(0)
            ' Lists the rows dated before 2025, that is the test's own 2024 rows, in date order.
            Dim kept = Function() Value("SELECT GROUP_CONCAT(CONCAT(kc_ymd, ' ', kc_kctime, ' ', kc_kc1) ORDER BY kc_ymd) FROM kc WHERE kc_chart = @p0 AND kc_ymd < '2025'", chart)
            ' Enter passes the time of an HH:mm:ss row and of an HH:mm row, BMI goes on to the sheet's last
            ' column and that to the next row's 일자; a wrong time warns and keeps the cursor.
            For Each r In {2, 1}
                sheet.SetActiveCell(r, 1)
                Press(spr, Keys.Enter)
                ' Row 2 has the six-digit time and row 1 the four-digit one; Enter moves from
                ' column 1 to column 2 on both.
                Assert.Equal((r, 2), (sheet.ActiveRowIndex, sheet.ActiveColumnIndex))
            Next
            sheet.SetActiveCell(1, 11)
            Press(spr, Keys.Enter)
            ' Column 12 is the sheet's last column, and Enter from there goes on to column 0 of
            ' the next row.
            Assert.Equal((1, 12), (sheet.ActiveRowIndex, sheet.ActiveColumnIndex))
            Press(spr, Keys.Enter)
            Assert.Equal((2, 0), (sheet.ActiveRowIndex, sheet.ActiveColumnIndex))
            ' 25 is not an hour, so the check in the time column must warn.
            sheet.Cells(0, 0).Text = "2024-01-05" : sheet.Cells(0, 1).Text = "25:00"
            sheet.SetActiveCell(0, 1)
            Press(spr, Keys.Enter)
            Assert.Contains(d.Texts, Function(t) t.Contains("시간 형식"))
            Assert.Equal((0, 1), (sheet.ActiveRowIndex, sheet.ActiveColumnIndex))
            ' Enter fills today's date; 08:05 typed in 시간, then 신장 170, Enter, 체중 60 stay in that row.
            sheet.Cells(0, 0).Text = "" : sheet.Cells(0, 1).Text = "08:05"
            sheet.SetActiveCell(0, 0)
            Press(spr, Keys.Enter)
            Press(spr, Keys.Enter)
            For Each v In {"170", "60"}
                spr.EditMode = True
                ' The spread shows one visible TextBox as its cell editor while in edit mode; the
                ' value is typed into that box.
                Dim ed = spr.Controls.OfType(Of TextBox).Single(Function(x) x.Visible)
                ed.Text = v
                Press(ed, Keys.Enter)
            Next
            ' Two Enters from column 2 end on column 4, in the same row.
            Assert.Equal((0, 4), (sheet.ActiveRowIndex, sheet.ActiveColumnIndex))
            ' Delete on the middle stored row removes that row only; 접수 keeps the others and adds the new one.
            sheet.SetActiveCell(2, 2)
            ' Row 2 is the 20240102 row (111). After the delete, the 20240101 row moves up into
            ' row 2, which is why 110 shows there.
            Press(spr, Keys.Delete)
            Assert.Equal("110", sheet.Cells(2, 2).Text)
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Equal("20240101 0930 110,20240103 1100 112", kept())
            ' The time is 08:05 plus seconds added when saved.
            Assert.Matches("^0805\d\d 170 60$", Value("SELECT CONCAT(kc_kctime, ' ', kc_kc1, ' ', kc_kc2) FROM kc WHERE kc_chart = @p0 AND kc_ymd = @p1", chart, Today))
            ' 줄삭제 on the blank row; the rows that move up are stored under the time and the date changed on them,
            ' and a value in the blank row at the bottom under the minute Enter filled in.
            Exec("UPDATE jd SET jd_check = '4' WHERE jd_chart = @p0", chart)
            w.LinkChartSelect(chart)
            ' Column 12 shows the user who saved today's row.
            Assert.Equal("admin", sheet.Cells(1, 12).Text)
            sheet.SetActiveCell(0, 0)
            ' Removing the blank row 0 moves today's row to row 0, 20240103 to row 1 and 20240101
            ' to row 2, and leaves a blank row at row 3.
            Raise(w._frmSprKicho, "mnuKDel_Click", EventArgs.Empty)
            For Each c In {(1, 1, "11:20:00"), (2, 0, "2024-01-02")}
                ' Row 1 gets the time 11:20:00, stored as 112000, and row 2 gets the date
                ' 2024-01-02, so the 20240101 row is stored under 20240102.
                sheet.Cells(c.Item1, c.Item2).Text = c.Item3
                sheet.SetActiveCell(c.Item1, c.Item2)
                Press(spr, Keys.Enter)
            Next
            sheet.SetActiveCell(3, 0)
            Press(spr, Keys.Enter)
            Press(spr, Keys.Enter)
            ' The hour and minute that Enter filled into the blank row, without colons, for the
            ' match below.
            Dim hm = Replace(sheet.Cells(3, 1).Text, ":", "")
            sheet.Cells(3, 2).Text = "175"
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Equal("20240102 0930 110,20240103 112000 112", kept())
            Assert.Matches("^" & hm & "\d\d$", Value("SELECT kc_kctime FROM kc WHERE kc_chart = @p0 AND kc_kc1 = '175'", chart))
            Assert.Equal("170,175", Value("SELECT GROUP_CONCAT(kc_kc1 ORDER BY kc_kc1) FROM kc WHERE kc_chart = @p0 AND kc_ymd = @p1", chart, Today))
            ' A shown row changed at another desk meanwhile: nothing is saved, and the user is told.
            Exec("UPDATE jd SET jd_check = '4' WHERE jd_chart = @p0", chart)
            w.LinkChartSelect(chart)
            ' Changed in the database after the load, so the sheet is out of date when the user
            ' saves.
            Exec("UPDATE kc SET kc_kc1 = '109' WHERE kc_chart = @p0 AND kc_ymd = '20240102'", chart)
            sheet.Cells(0, 2).Text = "180"
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Contains(d.Texts, Function(t) t.Contains("다른 자리에서 기초검사가 수정되었습니다"))
            Assert.Equal("0", Value("SELECT COUNT(*) FROM kc WHERE kc_chart = @p0 AND kc_kc1 = '180'", chart))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EligibilityRecords_AreShownAndDeleted()
        Using d As New Dialogs
            Dim w = Open()
            ' Eight fixed digits and five from the ticks make a 13-digit number that varies from
            ' run to run.
            Dim jumin = "88090912" & Format(Now.Ticks Mod 100000, "00000")
            Dim chart = NewPatient(w, "Ndis Patient", jumin)
            ' The number is written into the SQL text as Encryptsql gives it; deleting the rows
            ' first means the asserts see only this test's row.
            Exec("DELETE FROM nmsgdis WHERE ndis_jumin = " & Encryptsql(jumin))
            Exec("INSERT INTO nmsgdis (ndis_jumin, ndis_index, ndis_symd, ndis_eymd, ndis_number) VALUES (" & Encryptsql(jumin) & ", '4', '20240101', '20991231', 'V193')")
            w.LinkChartSelect(chart)
            Dim sheet = w._frmSprKicho.sprKicho.Sheets(1)
            ' Sheet 1 lists the records for the patient's number.
            Assert.Equal("V193", sheet.Cells(0, sheet.Columns("등록번호").Index).Text)
            sheet.SetActiveCell(0, 0)
            Raise(w._frmSprKicho, "mnuJagukDelete_Click", EventArgs.Empty)
            Assert.Equal("0", Value("SELECT COUNT(*) FROM nmsgdis WHERE ndis_jumin = " & Encryptsql(jumin)))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FamilyReception_ReceivesTheTickedMembersInTheMainWindowsRoom()
        Using d As New Dialogs
            Dim w = Open()
            ' Both patients get this number, so the family grid's expected count of two relies on
            ' no other patient sharing it.
            Dim tel = "02-" & Now.Ticks Mod 10000000
            Dim mother = NewPatient(w, "Fam Mother", "7001012234567", tel), child = NewPatient(w, "Fam Child", "1501013234567", tel)
            ' No room of their own in the family grid: the main window's room applies. Each has a mobile of their own.
            Exec("UPDATE wj SET wj_jinchal = '', wj_hptel = CONCAT('010-', wj_chart) WHERE wj_chart IN (@p0, @p1)", mother, child)
            w.LinkChartSelect(mother)
            ' Index 1 of the main window's room list is the one expected as '02' in both jd rows
            ' below.
            w.cmbJinchal.SelectedIndex = 1
            Raise(w, "mnuFamily_Click", EventArgs.Empty)
            Dim f = Application.OpenForms.OfType(Of frmFamily).First()
            With f.sprF.ActiveSheet
                Assert.Equal(2, .RowCount)
                ' Column 0 holds the tick box for each member.
                .Cells(0, 0).Value = True : .Cells(1, 0).Value = True
            End With
            Raise(f, "btnOk_Click", EventArgs.Empty)
            For Each c In {mother, child}
                Assert.Equal("02", Value("SELECT jd_jinchal FROM jd WHERE jd_chart = @p0 AND jd_ymd = @p1", c, Today))
            Next
            w.Close()
        End Using
    End Sub
End Class
