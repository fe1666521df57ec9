Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The panels of the reception window: the mobile reception list, the identity check, the barcode label, the 접수정보
''' grid with its car-accident extras, the visit history and the admission history.
''' </summary>
<Collection("db")>
Public Class ReceptionPanelTests
    ''' <summary>
    ''' Runs before each test, as xUnit creates a new instance per fact.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
    End Sub

    ''' <summary>
    ''' Calls a method by name through reflection, including non-public instance methods, for
    ''' handlers the tests cannot reach directly. An unknown name makes GetMethod return Nothing, so
    ''' the Invoke call then throws.
    ''' </summary>
    Private Shared Sub Invoke(target As Object, method As String, ParamArray args As Object())
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Sets the sheet's active cell as well as building the event args, so handlers that read
    ''' either one see the same cell.
    ''' </summary>
    Private Shared Function Click(spr As FpSpread, row As Integer, col As Integer) As CellClickEventArgs
        spr.ActiveSheet.SetActiveCell(row, col)
        Return New CellClickEventArgs(spr, row, col, 0, 0, MouseButtons.Left, False, False)
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as text, or Nothing when there are no rows. That
    ''' lets a test tell a missing row from an empty value, as the identity check expects "".
    ''' </summary>
    Private Shared Function One(sql As String) As String
        Dim dt = My_SELECT(myCon, sql)
        Return If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", Nothing)
    End Function

    Private Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    ''' <summary>Answers Yes to every question and hands each other dialog, once, to the given action.</summary>
    Private Class Answers
        Implements IDisposable
        ''' <summary>
        ''' Message-box text is gathered by reading every private string field of the box's form and
        ''' joining them. The asserts then match by Contains without knowing which field holds the
        ''' message.
        ''' </summary>
        Public ReadOnly Texts As New List(Of String)
        ''' <summary>
        ''' Each modal form is handled once. A dialog that act closes a little later, or that stays
        ''' open, is not handed over again on later ticks.
        ''' </summary>
        Private ReadOnly done As New HashSet(Of Form)
        Private ReadOnly act As Action(Of Form)
        Private WithEvents t As New Timer With {.Interval = 100}
        Sub New(Optional act As Action(Of Form) = Nothing)
            Me.act = act
            t.Start()
        End Sub
        Private Sub Tick() Handles t.Tick
            For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso Not done.Contains(x)).ToList()
                done.Add(f)
                If f.GetType().Name.Contains("MessageBox") Then
                    Texts.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                          Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                    ' Yes is set before Close, so the caller's ShowDialog returns Yes. Other
                    ' dialogs are left open unless an act was given.
                    f.DialogResult = DialogResult.Yes
                    f.Close()
                ElseIf act IsNot Nothing Then
                    act(f)
                End If
            Next
        End Sub
        Sub Dispose() Implements IDisposable.Dispose
            t.Dispose()
        End Sub
    End Class

    Private Shared Function MobileList(w As frmJupsu) As AlertList2
        ' The mobile list is opened with ARinterlockP at "2", and Done sets it back to "".
        WSREC.ARinterlockP = "2"
        ' The name search (pelnodexSeek) is loaded by file name from the program's folder.
        BasePath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        ' Raised on the waiting-list panel, and the AlertList2 it opens is taken from the open
        ' forms.
        Raise(w._frmSprDaegi, "mnuJdd_Click", w, EventArgs.Empty)
        Return Application.OpenForms.OfType(Of AlertList2).First()
    End Function

    ''' <summary>
    ''' Besides closing both windows, it deletes this test's tempwj rows by name. The names carry
    ''' Now.Ticks, so only this test's rows go.
    ''' </summary>
    Private Shared Sub Done(a As AlertList2, w As frmJupsu, name As String)
        a.Close() : w.Close()
        WSREC.ARinterlockP = ""
        My_EXECUTE(myCon, $"DELETE FROM tempwj WHERE tw_name = '{name}'")
    End Sub

    Private Shared Function RowOf(sheet As SheetView, col As String, text As String) As Integer
        ' First throws when no row has the text, so a missing row fails the test at the lookup
        ' itself.
        Return Enumerable.Range(0, sheet.RowCount).First(Function(r) sheet.Cells(r, sheet.Columns(col).Index).Text = text)
    End Function

    <Fact>
    Public Sub MobileList_DoubleClickOnANewBooking_LinksThePatientOfThatName()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Mobile" & Now.Ticks
            Dim chart = NewPatient(w, name, "8804041234567")
            ' The booking's name matches the patient just created. tw_jupsuid and tw_ddocdocid get
            ' "J" and "D" prefixes so each can be traced to the field it lands in.
            My_EXECUTE(myCon, $"INSERT INTO tempwj (tw_ymd, tw_time, tw_name, tw_hp, tw_jinryo, tw_sayu, tw_jupsuid, tw_ddocdocid, tw_etc1) VALUES ('{Today}', '235959', '{name}', '010-7777-8888', '01', 'Fever', 'J{name}', 'D{name}', 'PHONE')")
            Dim a = MobileList(w)
            Dim row = RowOf(a.sprDD.ActiveSheet, "환자명", name)
            ' The double-click on column 4 is expected to link the booking to the existing chart
            ' of that name. It writes the D value and the phone number to wj, and fills the
            ' window's labels.
            Raise(a, "sprDD_CellDoubleClick", a.sprDD, Click(a.sprDD, row, 4))
            Assert.Equal("D" & name, One($"SELECT wj_etc16 FROM wj WHERE wj_chart = '{chart}'"))
            Assert.Equal("010-7777-8888", One($"SELECT wj_hptel FROM wj WHERE wj_chart = '{chart}'"))
            Assert.Equal(chart, w.txtChartNum.Text)
            Assert.Equal("J" & name, w.lblDdocdocJupsuid.Text)
            ' For a booking with tw_etc1 'PHONE', the label is expected to read "2".
            Assert.Equal("2", w.lblddNonftf.Text)
            Done(a, w, name)
        End Using
    End Sub

    <Fact>
    Public Sub MobileList_NewBookingWithoutAMatch_PrefillsANewChart_EvenIfTheListRefreshesMeanwhile()
        Dim w = Open()
        Dim name = "Nomatch" & Now.Ticks
        My_EXECUTE(myCon, $"INSERT INTO tempwj (tw_ymd, tw_time, tw_name, tw_hp, tw_jinryo, tw_sayu, tw_jupsuid, tw_ddocdocid) VALUES ('{Today}', '000000', '{name}', '010-1212-3434', '02', 'Rash', 'J{name}', 'D{name}')")
        Dim a = MobileList(w)
        ' At 50 ms, the list refreshes about eight times during the 400 ms the search window is
        ' kept open below.
        a.TimerAlert2.Interval = 50
        ' The empty search window is closed after the list has refreshed a few times.
        Using ans As New Answers(Sub(f) Threading.Tasks.Task.Delay(400).ContinueWith(Sub() f.BeginInvoke(New Action(AddressOf f.Close))))
            Raise(a, "sprDD_CellDoubleClick", a.sprDD, Click(a.sprDD, RowOf(a.sprDD.ActiveSheet, "환자명", name), 4))
        End Using
        ' The new-chart state is checked, with the name, phone, reason and room (02) taken from
        ' the booking.
        Assert.True(w.chkChartChng.Checked)
        Assert.Equal(name, w.txtSuname.Text)
        Assert.Equal("010-1212-3434", w.txtHp.Text)
        Assert.Equal("Rash", w.txtNewon.Text)
        Assert.StartsWith("02", w.cmbJinchal.Text)
        Assert.Equal("D" & name, w.lblDdocdocid.Text)
        Done(a, w, name)
    End Sub

    <Fact>
    Public Sub IdentityCheck_FromTheWaitingList_IsAskedOnce_ThenReused()
        Dim w = Open()
        ' 7901011 followed by six digits of Now.Ticks gives a 13-digit jumin that differs between
        ' runs. The patient check list is looked up by jumin, so an earlier run's rows would
        ' otherwise interfere.
        Dim jumin = "7901011" & Format(Now.Ticks Mod 1000000, "000000")
        Dim chart As String
        Using d As New Dialogs
            chart = NewPatient(w, "Check" & Now.Ticks, jumin)
            Raise(w, "btnJupsu_Click", w, EventArgs.Empty)
        End Using
        ' Flags today's reception with 'C', which the list is expected to show as 미확인 after
        ' DaegiRefresh reloads it.
        My_EXECUTE(myCon, $"UPDATE jd SET jd_etc24 = 'C' WHERE jd_chart = '{chart}' AND jd_ymd = '{Today}'")
        Invoke(w, "DaegiRefresh")
        Dim spr = w._frmSprDaegi.sprDaegi
        spr.ActiveSheetIndex = 0
        Dim row = RowOf(spr.ActiveSheet, "차트번호", chart)
        Assert.Equal("미확인", spr.ActiveSheet.Cells(row, spr.ActiveSheet.Columns("본인확인").Index).Text)
        Using ans As New Answers
            Raise(w._frmSprDaegi, "sprDaegi_CellDoubleClick", spr, Click(spr, row, 1))
            Assert.Contains(ans.Texts, Function(t) t.Contains("신분증 본인확인을 했습니까?"))
        End Using
        ' After the Yes, the flag is cleared to "" and a patientchecklist row is stored. The
        ' lookup compares pcl_jumin with Encryptsql(jumin), not the plain number.
        Assert.Equal("", One($"SELECT jd_etc24 FROM jd WHERE jd_chart = '{chart}' AND jd_ymd = '{Today}'"))
        Assert.Equal("0", One($"SELECT pcl_excheck FROM patientchecklist WHERE pcl_jumin = {Encryptsql(jumin)} AND pcl_dc <> '1'"))
        Using ans As New Answers
            Dim checked = "0"
            ' The second check finds the stored row: it returns True, sets checked to "1" and asks
            ' nothing, so Texts stays empty.
            Assert.True(patientCheckListProcedure.patientCheckListCheck(Today, jumin, "x", checked))
            Assert.Equal("1", checked)
            Assert.Empty(ans.Texts)
        End Using
        w.Close()
    End Sub

    <Fact>
    Public Sub IdentityCheck_OfAMinor_IsExemptWithoutAsking()
        ' The birth date is five years back as yyMMdd, then seventh digit 3 and six tick digits.
        ' The check is expected to pass a patient this young without asking, storing "1000" in
        ' pcl_exception.
        Dim jumin = Format(Date.Today.AddYears(-5), "yyMMdd") & "3" & Format(Now.Ticks Mod 1000000, "000000")
        Using ans As New Answers
            Dim checked = "0"
            patientCheckListProcedure.patientCheckListCheck(Today, jumin, "Child", checked)
            Assert.Equal("1", checked)
            Assert.Empty(ans.Texts)
        End Using
        Assert.Equal("1000", One($"SELECT pcl_exception FROM patientchecklist WHERE pcl_jumin = {Encryptsql(jumin)}"))
    End Sub

    <Fact>
    Public Sub BarcodeMenu_AsksToPrintTheLabelOfTheChosenRow()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Label" & Now.Ticks, "6605051234567")
            Raise(w, "btnJupsu_Click", w, EventArgs.Empty)
            Dim spr = w._frmSprDaegi.sprDaegi
            spr.ActiveSheetIndex = 0
            spr.ActiveSheet.SetActiveCell(RowOf(spr.ActiveSheet, "차트번호", chart), 1)
            ' Set to False before the menu, and the label question is then expected to name the
            ' chart.
            WSREC.PBarcodeMsg = False
            Raise(w._frmSprDaegi, "mnuPbarcode_Click", w, EventArgs.Empty)
            Assert.Contains(d.Texts, Function(t) t.Contains(chart & " 환자 바코드를 출력하시겠습니까?"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CoverageGrid_EnterThroughTheRow_RegistersWithIt()
        Dim w = Open()
        ' A workplace code that differs between runs, registered in jh as type '04' so the grid
        ' can look it up.
        Dim code = "W" & Now.Ticks Mod 100000000
        My_EXECUTE(myCon, $"INSERT INTO jh (jh_saupkiho, jh_saupmyung, jh_yuhyung) VALUES ('{code}', 'Works', '04')")
        Dim chart As String
        Using d As New Dialogs
            chart = NewPatient(w, "Grid" & Now.Ticks, "7206061234567")
        End Using
        Dim spr = w._frmSprJupsu.sprJubsu
        Dim enter = New KeyEventArgs(Keys.Enter)
        With spr.Sheets(0)
            ' Each Enter moves along the row. The date goes in column 0 and "1.본인" in column 1,
            ' then the name is expected from the window in column 2, and the code is typed in
            ' column 3.
            .SetActiveCell(0, 0) : .Cells(0, 0).Text = Format(Date.Today, "yyyyMMdd")
            Raise(w._frmSprJupsu, "sprJubsu_KeyDown", spr, enter)
            .Cells(0, 1).Text = "1.본인"
            Raise(w._frmSprJupsu, "sprJubsu_KeyDown", spr, enter)
            Assert.Equal(w.txtSuname.Text, .Cells(0, 2).Text)
            Raise(w._frmSprJupsu, "sprJubsu_KeyDown", spr, enter)
            .Cells(0, 3).Text = code
            Raise(w._frmSprJupsu, "sprJubsu_KeyDown", spr, enter)
            ' After Enter on the code, the name and type are filled from the jh row, and the
            ' cursor is expected to jump to column 6.
            Assert.Equal("Works", .Cells(0, 5).Text)
            Assert.Equal("4.보험", .Cells(0, 4).Text)
            Assert.Equal(6, .ActiveColumnIndex)
            ' A double-click copies the row (its accident fields empty) into the main window's insurance fields.
            Raise(w._frmSprJupsu, "sprJubsu_CellDoubleClick", spr, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, 0, 3, 0, 0, MouseButtons.Left, False, False))
            Assert.Equal({code, "Works"}, {w.txtSaupkiho.Text, w.txtSaupMyung.Text})
            Using ans As New Answers
                ' The final Enter asks to receive, and Answers replies Yes. The bh and jd rows for
                ' today are then expected with type '04'.
                Raise(w._frmSprJupsu, "sprJubsu_KeyDown", spr, enter)
                Assert.Contains(ans.Texts, Function(t) t.Contains("접수하시겠습니까?"))
            End Using
        End With
        Assert.Equal("04", One($"SELECT bh_yuhyung FROM bh WHERE bh_chart = '{chart}' AND bh_saupkiho = '{code}' AND bh_chymd = '{Today}'"))
        Assert.Equal("04", One($"SELECT jd_yuhyung FROM jd WHERE jd_chart = '{chart}' AND jd_ymd = '{Today}'"))
        w.Close()
    End Sub

    <Fact>
    Public Sub CarAccidentRow_EnterOnItsCode_SavesTheExtras_AndLogsThem()
        Dim w = Open()
        Dim code = "C" & Now.Ticks Mod 100000000
        My_EXECUTE(myCon, $"INSERT INTO jh (jh_saupkiho, jh_saupmyung, jh_yuhyung) VALUES ('{code}', 'Car insurer', '07')")
        Dim chart As String
        Using d As New Dialogs
            chart = NewPatient(w, "Car" & Now.Ticks, "8107071234567")
        End Using
        ' An existing bh row of type '07' with this insurer. LinkChartSelect then loads it into
        ' row 0 of the grid.
        My_EXECUTE(myCon, $"INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung, bh_saupkiho, bh_kwange) VALUES ('{chart}', '20260101', '07', '{code}', '1')")
        Invoke(w, "LinkChartSelect", chart)
        Dim spr = w._frmSprJupsu.sprJubsu
        spr.Sheets(0).SetActiveCell(0, 3)
        Using ans As New Answers(Sub(f)
                                     Dim x = DirectCast(f, frmbhChugainfo)
                                     x.txtAcceptNO.Text = "A-123" : x.txtVouchNO.Text = "V-456" : x.txtCarNumber.Text = "12가3456"
                                     ' Outside the tick: a timer does not tick again while its handler waits on a dialog.
                                     x.BeginInvoke(New Action(Sub() Raise(x, "btnSave_Click", x, EventArgs.Empty)))
                                 End Sub)
            ' Enter on the code column asks to change the insurance info (answered Yes), then
            ' opens frmbhChugainfo, which act fills and saves.
            Raise(w._frmSprJupsu, "sprJubsu_KeyDown", spr, New KeyEventArgs(Keys.Enter))
            Assert.Contains(ans.Texts, Function(t) t.Contains("보험정보를 수정하시겠습니까?"))
        End Using
        Dim bh = My_SELECT(myCon, $"SELECT bh_acceptno, bh_vouchno, bh_upchemyung FROM bh WHERE bh_chart = '{chart}'").Rows(0)
        Assert.Equal({"A-123", "V-456", "12가3456"}, {bh(0), bh(1), bh(2)})
        ' The change is also expected in bhlog, in a row with bh_chk = 1.
        Assert.Equal("A-123", One($"SELECT bh_acceptno FROM bhlog WHERE bh_chart = '{chart}' AND bh_chk = 1"))
        ' Column 11 of the grid is expected to show the car number just saved.
        Assert.Equal("12가3456", spr.Sheets(0).Cells(0, 11).Text)
        ' A newer 산재 (08) row: its own fields are shown and saved.
        My_EXECUTE(myCon, $"INSERT INTO jh (jh_saupkiho, jh_saupmyung, jh_yuhyung) VALUES ('S{code}', '근로복지공단', '08')")
        My_EXECUTE(myCon, $"INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung, bh_saupkiho, bh_kwange) VALUES ('{chart}', '20260201', '08', 'S{code}', '1')")
        Invoke(w, "LinkChartSelect", chart)
        spr.Sheets(0).SetActiveCell(0, 3)
        Dim shown As Boolean
        Using ans As New Answers(Sub(f)
                                     Dim x = DirectCast(f, frmbhChugainfo)
                                     ' Read while the form is open, so shown records whether the
                                     ' form offered this field for the '08' row.
                                     shown = x.txtSungKiho.Visible
                                     x.txtSungKiho.Text = "12345678901" : x.txtUpcheMyung.Text = "대한건설"
                                     x.BeginInvoke(New Action(Sub() Raise(x, "btnSave_Click", x, EventArgs.Empty)))
                                 End Sub)
            Raise(w._frmSprJupsu, "sprJubsu_KeyDown", spr, New KeyEventArgs(Keys.Enter))
        End Using
        Assert.True(shown)
        Assert.Equal("12345678901|대한건설", One($"SELECT CONCAT(bh_sungkiho, '|', bh_upchemyung) FROM bh WHERE bh_chart = '{chart}' AND bh_yuhyung = '08'"))
        w.Close()
    End Sub

    <Fact>
    Public Sub VisitHistory_DoubleClickOnAVisit_ShowsItsOrdersAndDiagnoses()
        Dim w = Open()
        Dim chart As String
        Using d As New Dialogs
            chart = NewPatient(w, "History" & Now.Ticks, "5508081234567")
        End Using
        ' The same round-up-to-the-next-thousand name as the order table in the payment tests,
        ' here created through TableCreate.
        Dim table = "d" & Format((CLng(chart) \ 1000 + 1) * 1000, "00000000")
        TableCreate(myCon, "history", WSREC.DBDir, table)
        ' Two rows of one visit: a 'D' row with a drug and a 'C' row with a diagnosis. After the
        ' double-click, they are expected in sprYs and sprSk respectively.
        My_EXECUTE(myCon, $"INSERT INTO {table} (dd_weibgu, dd_chart, dd_yuhyung, dd_jinchal, dd_ymd, dd_chojae, dd_gubun, dd_code, dd_myung, dd_ilto, dd_chongto) VALUES " &
                   $"('2', '{chart}', '04', '01', '20250505', '1', 'D', 'TAB01', 'Tablet', '3', '9'), ('2', '{chart}', '04', '01', '20250505', '1', 'C', 'J00', 'Cold', '', '')")
        Raise(w, "mnuJupHis_Click", w, EventArgs.Empty)
        Dim h = Application.OpenForms.OfType(Of frmJupHis).First()
        ' The visit list shows the date from dd_ymd with dashes.
        Assert.Equal("2025-05-05", h.SprNewon.Sheets(0).Cells(0, 0).Text)
        Raise(h, "SprNewonCellDoubleClick", h.SprNewon, Click(h.SprNewon, 0, 0))
        Assert.Equal("Tablet", h.sprYs.Sheets(0).Cells(0, 1).Text)
        Assert.Equal("Cold", h.sprSk.Sheets(0).Cells(0, 1).Text)
        h.Close() : w.Close()
    End Sub

    <Fact>
    Public Sub AdmissionTab_ListsTheStays_FromTheirLastWardChange()
        Dim w = Open()
        Dim chart As String
        Using d As New Dialogs
            chart = NewPatient(w, "Ward" & Now.Ticks, "6009091234567")
        End Using
        My_EXECUTE(myCon, $"INSERT INTO it (it_chart, it_fymd, it_ibymd, it_teymd, it_jinchal, it_bscode, it_chojae, it_username) VALUES ('{chart}', '20250101', '20250101', '', '01', '10203', '2', 'admin')")
        ' A ward-change row for the stay. Column 1 is expected to show its ch_startymd, while
        ' columns 0 and 6 show the stay's it_ibymd.
        My_EXECUTE(myCon, $"INSERT INTO ich (ch_chart, ch_ibymd, ch_startymd, ch_gubun, ch_jabo) VALUES ('{chart}', '20250101', '20250104', '1', '0')")
        ' Tab 1 is loaded as a user click on it would load it.
        Raise(w._frmSprJupsu, "sprJubsu_SheetTabClick", w._frmSprJupsu.sprJubsu, New SheetTabClickEventArgs(1))
        With w._frmSprJupsu.sprJubsu.Sheets(1)
            Assert.Equal(1, .RowCount)
            ' it_chojae '2' is expected to appear as "재 진" in column 5, and the empty it_teymd
            ' leaves column 2 blank.
            Assert.Equal({"2025-01-01", "2025-01-04", "", "재 진", "2025-01-01"}, {.Cells(0, 0).Text, .Cells(0, 1).Text, .Cells(0, 2).Text, .Cells(0, 5).Text, .Cells(0, 6).Text})
        End With
        w.Close()
    End Sub
End Class
