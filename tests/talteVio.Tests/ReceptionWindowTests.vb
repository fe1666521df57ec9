Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The reception window as the host opens it (clsEMRJupsu.JupsuStart): the permission, a new chart, the search and
''' display of a patient, and a reception that the waiting list then shows.
''' </summary>
<Collection("db")>
Public Class ReceptionWindowTests
    ''' <summary>
    ''' The constructor runs before each test, because xUnit makes a new instance per test, so every
    ''' test starts with a connected database. The "db" collection keeps these tests from running in
    ''' parallel with the other tests in that collection.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
    End Sub

    <Fact>
    Public Sub Opening_NeedsTheReceptionPermission()
        ' REPLACE INTO makes sure the user exists with an empty user_part whether or not an
        ' earlier run left the row behind, so the refusal happens the same way on every run.
        My_EXECUTE(myCon, "REPLACE INTO member (user_id, user_name, user_part) VALUES ('nurse1', '간호사', '')")
        Using d As New Dialogs
            ' When the permission is missing, Open is expected to return Nothing, and the refusal
            ' reaches the clerk only as a dialog text that Dialogs collects.
            Assert.Null(Open("nurse1"))
            Assert.Contains(d.Texts, Function(t) t.Contains("사용권한이 없습니다"))
            ' A host whose first call is ShowJupsuWithPatient: the user handed in is checked, the window opens on the chart.
            d.Texts.Clear()
            ' jUsrR is emptied first, so the window cannot reuse a user left over from an earlier
            ' test and must take its user from the argument.
            jUsrR = New userRecord
            Call New clsEMRJupsu().ShowJupsuWithPatient(New userRecord With {.ID = "admin"}, Value("SELECT MAX(wj_chart) FROM wj"))
            ' No dialog text at all means the handed-in user passed the permission check and the
            ' largest chart number in wj was found.
            Assert.Empty(d.Texts)
        End Using
        Dim w = Application.OpenForms.OfType(Of frmJupsu).FirstOrDefault()
        Assert.Equal(Value("SELECT MAX(wj_chart) FROM wj"), w.txtChartNum.Text)
        ' The login made through ShowJupsuWithPatient leaves a loginlog row for the user that was
        ' handed in.
        Assert.True(My_SELECT(myCon, "SELECT 1 FROM loginlog WHERE ll_user = 'admin'").Rows.Count > 0)
        w.Close()
    End Sub

    <Fact>
    Public Sub NewChart_IsSavedWithItsResidentNumberEncrypted()
        Using d As New Dialogs
            Dim w = Open("admin")
            Dim chart = NewPatient(w, "Kim Newchart", "8502152345678")
            ' Decryptsql builds the SQL expression that returns the decrypted number as column
            ' jumin, while HEX of the raw column shows the stored bytes.
            Dim dt = My_SELECT(myCon, "SELECT wj_suname, wj_birthday, " & Decryptsql("wj_jumin", "jumin") & ", HEX(wj_jumin) AS raw FROM wj WHERE wj_chart = '" & chart & "'")
            Assert.Equal("Kim Newchart", dt.Rows(0)("wj_suname"))
            ' The birthday is derived from the resident number: the front part 850215 with the
            ' seventh digit 2 gives 19850215.
            Assert.Equal("19850215", dt.Rows(0)("wj_birthday"))
            Assert.Equal("8502152345678", Replace(dt.Rows(0)("jumin"), "-", ""))
            Assert.DoesNotContain("2345678", dt.Rows(0)("raw").ToString)
            ' A second save of a new chart has to produce a different chart number from the first.
            Assert.NotEqual(chart, NewPatient(w, "Kim Second", "8502152345679"))
            ' An apostrophe in the name and the address is stored as typed.
            w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
            w.txtSuname.Text = "O'Hara" : w.txtJumin.Text = "8502152345670" : w.txtJuso.Text = "서울 King's Road" : w.txtBunji.Text = "3'rd"
            Raise(w, "btnSave_Click", w.btnSave, EventArgs.Empty)
            ' The address column holds 주소 and 번지 joined by one space. The doubled quote in the
            ' WHERE clause is only SQL escaping, and the stored name has a single apostrophe.
            Assert.Equal("서울 King's Road 3'rd", Value("SELECT wj_juso FROM wj WHERE wj_chart = @p0 AND wj_suname = 'O''Hara'", w.txtChartNum.Text))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SearchByName_LoadsThePatientIntoTheFields()
        Using d As New Dialogs
            Dim w = Open("admin")
            ' Now.Ticks makes the name unique across runs, so the partial-name search can find
            ' only this patient.
            Dim name = "Park" & Now.Ticks
            Dim chart = NewPatient(w, name, "7703031234567")
            ' 메모 and 참고 typed in, then 저장.
            w.rtxtMemo.Text = "페니실린 알레르기" : w.rtxtChamgo.Text = "보호자 동행" : w.rtxtChamgo.Modified = True
            ' Saving an existing chart writes both memo boxes to wj_memo and wj_chamgo.
            Raise(w, "btnSave_Click", w.btnSave, EventArgs.Empty)
            Assert.Equal("페니실린 알레르기|보호자 동행", Value("SELECT CONCAT(wj_memo, '|', wj_chamgo) FROM wj WHERE wj_chart = @p0", chart))
            w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
            ' A new chart clears both memo boxes, so any text seen after the search must have been
            ' loaded from the database.
            Assert.Equal("", w.rtxtMemo.Text & w.rtxtChamgo.Text)
            ' The search text is the name minus its last two characters, so the lookup has to
            ' match on the start of the name.
            w.txtJo.Text = Left(name, name.Length - 2)
            Raise(w, "txtJo_KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(chart, w.txtChartNum.Text)
            Assert.Equal(name, w.txtSuname.Text)
            ' The number is loaded back decrypted, with a hyphen after the sixth digit.
            Assert.Equal("770303-1234567", w.txtJumin.Text)
            Assert.Equal({"페니실린 알레르기", "보호자 동행"}, {w.rtxtMemo.Text.TrimEnd, w.rtxtChamgo.Text.TrimEnd})
            ' The host's call while the window is open: an unknown chart is told, a known one is shown.
            w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
            ' An unknown chart is reported in a dialog that names the chart number, and the window
            ' stays open.
            Call New clsEMRJupsu().ShowJupsuWithPatient(jUsrR, "99999999")
            Assert.Contains(d.Texts, Function(t) t.Contains("99999999"))
            ' A known chart is loaded into the window that is already open, w, rather than into a
            ' new one.
            Call New clsEMRJupsu().ShowJupsuWithPatient(jUsrR, chart)
            Assert.Equal(name, w.txtSuname.Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Reception_WritesTheJdRow_ThatTheWaitingListShows()
        Using d As New Dialogs
            Dim w = Open("admin")
            Dim chart = NewPatient(w, "이대기", "9107072234567")
            ' Newest coverage 보험100% (09), and a payment row already made today under another name.
            Exec("INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung, bh_kwange) VALUES (@p0, '20240101', '09', '1')", chart)
            ' This sd row for today carries another name and user. The check below expects the
            ' patient's name and admin after reception, so reception rewrites today's row.
            Exec("INSERT INTO sd (sd_saup, sd_weibgu, sd_chart, sd_yuhyung, sd_ymd, sd_suname, sd_jinchal, sd_username) VALUES ('01', '2', @p0, '09', @p1, '이전', '01', 'other')", chart, Format(Date.Today, "yyyyMMdd"))
            w.LinkChartSelect(chart)
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Dim jd = My_SELECT(myCon, "SELECT jd_check, jd_jinchal, jd_yuhyung FROM jd WHERE jd_chart = '" & chart & "' AND jd_ymd = '" & Format(Date.Today, "yyyyMMdd") & "'")
            Assert.Equal(1, jd.Rows.Count)
            ' A fresh reception is written with jd_check 0. jd_yuhyung comes from the newest bh
            ' row, 09 here.
            Assert.Equal("0", jd.Rows(0)("jd_check"))
            Assert.Equal("09", jd.Rows(0)("jd_yuhyung"))
            Assert.Equal("이대기|admin", Value("SELECT CONCAT(sd_suname, '|', sd_username) FROM sd WHERE sd_chart = @p0", chart))
            ' The waiting list is the grid on _frmSprDaegi. The chart column is found by its
            ' header text, so the test does not depend on the column order.
            Dim sheet = w._frmSprDaegi.sprDaegi.Sheets(0)
            Assert.Contains(chart, Enumerable.Range(0, sheet.RowCount).Select(Function(r) sheet.Cells(r, sheet.Columns("차트번호").Index).Text))
            w.Close()
        End Using
    End Sub
End Class
