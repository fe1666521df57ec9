Imports System.Net
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Insurance eligibility (자격조회) and health screening (검진) against the stand-in servers of stubs/, started here on
''' 127.0.0.1 with this test's own data; suclient.ini [NHIS] in BasePath points the program at them.
''' </summary>
<Collection("db")>
Public Class EligibilityTests
    Implements IDisposable
    ''' <summary>
    ''' Every HttpListener the constructor starts goes in here so Dispose can close them all. xUnit
    ''' builds a new instance for each test, so each test gets its own pair and then closes it.
    ''' </summary>
    Private ReadOnly servers As New List(Of HttpListener)
    ''' <summary>
    ''' This is shared, so it is fixed once when the class loads and is the same for all its tests.
    ''' It is the last six digits of the tick count, zero-padded; for example, ticks ending in
    ''' 0004321 give "004321". Appended to seven digits, it makes a 13-digit resident number that
    ''' rows from earlier runs are unlikely to share.
    ''' </summary>
    Private Shared ReadOnly Run As String = Format(Now.Ticks Mod 1000000, "000000")
    ' A medical-aid patient of this run (no reply stored for it yet).
    Private Shared ReadOnly AidJumin As String = "7505052" & Run
    ' The holder of a mobile insurance card of this run (QR Q + Run + 000001), no chart yet.
    Private Shared ReadOnly QrJumin As String = "8202021" & Run

    ''' <summary>
    ''' Runs before each test in a fixed order: the data files are written first, then the servers
    ''' are started on them, then suclient.ini is written last, because the URLs need the ports the
    ''' servers took.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
        ' The file names in the temp folder are fixed, so each test's constructor overwrites the
        ' files the previous one wrote.
        Dim persons = Path.Combine(Path.GetTempPath(), "persons13.xml"), targets = Path.Combine(Path.GetTempPath(), "targets13.xml")
        ' There is one PERSON for each case the tests look up. The insured person's DIS number
        ' 2024-001 shows up in the eligibility sheet. A person with resymd and etc17 04 is one
        ' careSupply is expected to refuse. The mother is the one named for a newborn. The QR
        ' holder's qr is Q + Run + 000001. The aid patient's ykiho1 99999999 is not the clinic's
        ' own number until the test rewrites the stored reply.
        File.WriteAllText(persons, "<PERSONS>" &
            "<PERSON jumin='8001011234567' name='Hong Insured' yuhyung='04' etc17=''><DIS index='4' symd='20240101' eymd='20281231' specialkiho='V193' number='2024-001' skcode1='C16'/></PERSON>" &
            "<PERSON jumin='6003031234567' name='Lee Lost' yuhyung='04' etc17='04' resymd='20200101'/>" &
            "<PERSON jumin='9001012345678' name='Mother Kim' yuhyung='04'/><PERSON jumin='" & QrJumin & "' name='최큐알' qr='Q" & Run & "000001' yuhyung='04'/>" &
            "<PERSON jumin='" & AidJumin & "' name='Kim Uigeup' yuhyung='05' jongbl='1' specialcode='M001' ykiho1='99999999'/></PERSONS>")
        ' One screening target for 7001011234567, with two REQ2 rows, A0 and D5, both from
        ' 20260101 to 20261231. The detail panel shows that period as 2026-01-01 ~ 2026-12-31, and
        ' the reception sheet shows it as 2026-01-01~2026-12-31.
        File.WriteAllText(targets, "<TARGETS><TARGET RRNO='7001011234567' OBJT_FNM='Choi Gumjin'>" &
            "<REQ1><ROW><OBJT_FNM>Choi Gumjin</OBJT_FNM><BZ_YYYY>2026</BZ_YYYY></ROW></REQ1><REQ2>" &
            "<ROW><HC_TGT_PTTN_CD>A0</HC_TGT_PTTN_CD><HC_TGT_PTTN_NM>일반건강검진</HC_TGT_PTTN_NM><HC_FR_DT>20260101</HC_FR_DT><HC_TO_DT>20261231</HC_TO_DT></ROW>" &
            "<ROW><HC_TGT_PTTN_CD>D5</HC_TGT_PTTN_CD><HC_TGT_PTTN_NM>자궁경부암검진</HC_TGT_PTTN_NM><HC_FR_DT>20260101</HC_FR_DT><HC_TO_DT>20261231</HC_TO_DT></ROW>" &
            "</REQ2><REQ3/></TARGET></TARGETS>")
        Dim p1 = FreePort(), p2 = FreePort()
        servers.Add(NhisQualifyServer.Start(p1, persons))
        servers.Add(NhisExamApiServer.Start(p2, targets))
        ' Both keys are rewritten on every construction, so the file names the current test's
        ' ports. Dispose leaves the keys in place.
        IniFile_Write(BasePath & "\suclient.ini", "NHIS", "QualifyUrl", "http://127.0.0.1:" & p1 & "/")
        IniFile_Write(BasePath & "\suclient.ini", "NHIS", "ExamApiUrl", "http://127.0.0.1:" & p2 & "/")
    End Sub

    ''' <summary>
    ''' Only the listeners are closed here; the XML files and the ini keys stay until the next
    ''' constructor overwrites them.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        servers.ForEach(Sub(s) s.Close())
    End Sub

    ''' <summary>
    ''' Binding port 0 makes the OS choose a free port. Reading it from LocalEndpoint and then
    ''' stopping the listener hands the number to the caller with nothing bound to it.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim t As New Sockets.TcpListener(IPAddress.Loopback, 0)
        t.Start()
        FreePort = CType(t.LocalEndpoint, IPEndPoint).Port
        t.Stop()
    End Function

    ''' <summary>
    ''' Formats the date as yyyyMMdd, so 5 March 2026 gives "20260305". This is the form compared
    ''' with msg2_ymd and passed as the visit date.
    ''' </summary>
    Private Shared Function Today() As String
        Return Format(Date.Today, "yyyyMMdd")
    End Function

    <Fact>
    Public Sub JagyokSeek_StoresTheReply_ForMessage2ReadAndTheEligibilitySheet()
        ' Dialogs answers each message box with OK and keeps its text, so the menu handler runs to
        ' its end and the test can check what was shown.
        Using d As New Dialogs
            Dim w = Open()
            NewPatient(w, "Hong Insured", "8001011234567")
            Raise(w, "mnuJagyok_Click", EventArgs.Empty)
            ' Any one collected text that contains the phrase passes; the order of the boxes is
            ' not checked.
            Assert.Contains(d.Texts, Function(t) t.Contains("자격이 확인되었습니다"))
            ' Only rows stored today for this person count. Encryptsql supplies the jumin operand,
            ' concatenated unquoted, in the form the column is compared with. Rows(0) throws if
            ' nothing was stored.
            Dim m = My_SELECT(myCon, "SELECT msg2_yuhyung, msg2_suname FROM nmessage2 WHERE msg2_ymd = '" & Today() & "' AND msg2_jumin = " & Encryptsql("8001011234567"))
            Assert.Equal("04", m.Rows(0)("msg2_yuhyung"))
            ' Reads row 0 of the named sheet, with the column found by its header name. 2024-001
            ' is the number attribute of this person's DIS element in the persons file.
            Dim sheet = w._frmSprKicho.sprKicho.Sheets("자격확인내역")
            Assert.Equal("2024-001", sheet.Cells(0, sheet.Columns("등록번호").Index).Text)
            ' The date, type 04 and the name match the stored reply, so Message2Read is expected
            ' to find it and return True.
            Assert.True(modEMRJupsu.Message2Read(Today(), "8001011234567", "01", "01", "04", "Hong Insured", "", ""))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CareSupply_AsksTheServiceWithoutShowingTheWindow()
        ' careSupply is called on a fresh clsEMRJupsu with no window open. The four cases are the
        ' insured person, the person with resymd and etc17 04, a number absent from the persons
        ' file, and a newborn with an empty jumin, flag "1" and the mother's number and name.
        Dim emr As New clsEMRJupsu, u As New userRecord With {.ID = "admin"}
        Assert.True(emr.careSupply(u, "8001011234567", "Hong Insured", "01", "12345678", Today(), "01", "", "", ""))
        Assert.False(emr.careSupply(u, "6003031234567", "Lee Lost", "01", "12345678", Today(), "01", "", "", ""))
        Assert.False(emr.careSupply(u, "0000000000000", "Nobody", "01", "12345678", Today(), "01", "", "", ""))
        Assert.True(emr.careSupply(u, "", "Baby", "01", "12345678", Today(), "01", "1", "9001012345678", "Mother Kim"))
        ' None of the four calls may leave a reception window in Application.OpenForms.
        Assert.Empty(Application.OpenForms.OfType(Of frmJupsu))
    End Sub

    <Fact>
    Public Sub MedicalAidReception_FollowsTheChosenInstitutionRule()
        Using d As New Dialogs
            Dim w = Open()
            ' AidJumin has no nmessage2 row yet, which is the state the first reception needs.
            Dim chart = NewPatient(w, "Kim Uigeup", AidJumin)
            ' Selects index 1 of the type list. The jd_yuhyung read at the end is expected to be
            ' "05", the yuhyung of this person in the persons file.
            w.cmbYuhyung.SelectedIndex = 1
            ' No reply stored yet: asked whether to receive anyway (answered no).
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Contains(d.Texts, Function(t) t.Contains("자격조회를 필히"))
            ' Stores a reply whose ykiho1 is 99999999. The next reception must stop on the
            ' institution message and write no jd row.
            Raise(w, "mnuJagyok_Click", EventArgs.Empty)
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Contains(d.Texts, Function(t) t.Contains("선택의료급여기관"))
            Assert.Equal(0, My_SELECT(myCon, "SELECT 1 FROM jd WHERE jd_chart = '" & chart & "'").Rows.Count)
            ' Chosen here: received.
            My_EXECUTE(myCon, "UPDATE nmessage2 SET msg2_ykiho1 = '" & WKSREC(1).Yoyangno & "' WHERE msg2_jumin = " & Encryptsql(AidJumin))
            ' The stored reply is the same, but msg2_ykiho1 now equals WKSREC(1).Yoyangno, so this
            ' reception goes through.
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Equal("05", My_SELECT(myCon, "SELECT jd_yuhyung FROM jd WHERE jd_chart = '" & chart & "'").Rows(0)(0))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub GongDanPw_ChangesThePassword_AfterTheCaseSensitiveCheck()
        ' The lines after the Using block use this value to put back both the setup row and
        ' WSREC.Setup63, since the first round saves a new password.
        Dim old = WSREC.Setup63
        Using d As New Dialogs
            Dim w = Open(), selected = -1, rounds = 0
            ' The menu shows the dialog modally: saved the first time, cancelled the second; the window answers after each.
            Dim t As New Timer With {.Interval = 200}
            ' The dialog is modal, so this timer ticks inside its message loop. Stopping at once
            ' makes each round act on the dialog only once, and the For loop restarts the timer
            ' for the next round.
            AddHandler t.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of frmGongDanPw).FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Return
                                   t.Stop()
                                   rounds += 1
                                   If rounds = 2 Then f.btnCancel.PerformClick() : Return
                                   ' Sets the old password in the wrong case plus one extra
                                   ' character. selected then records how much of the text is
                                   ' selected right after the box gains focus and the pending
                                   ' messages are handled; the assertion expects all of it.
                                   f.txtPw.Text = UCase(old) & "x"
                                   f.txtPw.Focus()
                                   Application.DoEvents()
                                   selected = f.txtPw.SelectionLength
                                   ' LCase(old) differs from old only where old has capital
                                   ' letters. In that case this save is expected to fail with the
                                   ' case message, and the save with the exact old password that
                                   ' follows succeeds.
                                   f.txtPw.Text = LCase(old)
                                   f.txtNewPw.Text = "New" & Run : f.txtNewPw1.Text = "New" & Run
                                   Raise(f, "btnSave_Click", EventArgs.Empty)
                                   f.txtPw.Text = old
                                   Raise(f, "btnSave_Click", EventArgs.Empty)
                               End Sub
            ' Round 1 saves and round 2 cancels. After each round the reception window must be
            ' enabled again.
            For Each round In {1, 2}
                t.Start()
                w.mnuGongDanPw.RaiseClick()
                Assert.True(w.Enabled)
            Next
            t.Dispose()
            Assert.Equal((old & "x").Length, selected)
            Assert.Contains(d.Texts, Function(x) x.Contains("대소문자"))
            ' su_no 080 in kwamok 00 holds the saved password, which must now be "New" plus Run.
            Assert.Equal("New" & Run, My_SELECT(myCon, "SELECT su_value FROM setup WHERE su_kwamok = '00' AND su_no = '080'").Rows(0)(0))
            w.Close()
        End Using
        ' Puts the old password back in both the setup row and WSREC, so later tests see the
        ' original.
        My_EXECUTE(myCon, "UPDATE setup SET su_value = '" & old & "' WHERE su_kwamok = '00' AND su_no = '080'")
        WSREC.Setup63 = old
    End Sub

    <Fact>
    Public Sub QRScan_FindsTheCardHolderThroughTheService()
        Using d As New Dialogs
            Dim w = Open(), qr = "", first = ""
            ' The clerk scans the card into frmQRScan; among several charts of the holder picks the first.
            Dim t As New Timer With {.Interval = 200}
            ' This handler stays running until the timer is disposed. On each tick it fills any
            ' visible QR window with the current qr and presses Enter. In any visible chart list,
            ' it double-clicks the row whose first cell equals first.
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of frmQRScan).Where(Function(x) x.Visible).ToList()
                                       f.txtQRCode.Text = qr
                                       Raise(f, "txtQRCode_KeyDown", f.txtQRCode, New KeyEventArgs(Keys.Enter))
                                   Next
                                   For Each f In Application.OpenForms.OfType(Of frmChartDuplicate).Where(Function(x) x.Visible).ToList()
                                       ' First throws when no row's first cell equals first.
                                       Dim sh = f.sprList.Sheets(0), r = Enumerable.Range(0, sh.RowCount).First(Function(i) sh.Cells(i, 0).Text = first)
                                       Raise(f, "sprList_CellDoubleClick", f.sprList, New FarPoint.Win.Spread.CellClickEventArgs(sh, r, 0, 0, 0, MouseButtons.Left, False, False))
                                   Next
                               End Sub
            t.Start()
            ' A number that no PERSON carries must bring up the unknown-code message.
            qr = "Q999999999999"
            w.mnuQRScan.RaiseClick()
            Assert.Contains(d.Texts, Function(x) x.Contains("확인되지 않는 QR코드"))
            ' No chart yet: a new chart with the holder's name and resident number.
            qr = "Q" & Run & "000001"
            w.mnuQRScan.RaiseClick()
            ' The form shows the resident number with a hyphen, which is removed before comparing.
            Assert.Equal({"최큐알", QrJumin}, {w.txtSuname.Text, Replace(w.txtJumin.Text, "-", "")})
            Raise(w, "btnSave_Click", w.btnSave, EventArgs.Empty)
            ' This is the chart saved for the card holder. A second chart of the same person is
            ' made next, so the third scan finds two charts and the timer picks this one.
            first = w.txtChartNum.Text
            NewPatient(w, "최큐알", QrJumin)
            w.mnuQRScan.RaiseClick()
            t.Dispose()
            ' The window must end on the first chart, not on the one made last.
            Assert.Equal(first, w.txtChartNum.Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ScreeningLookup_PutsThePickedItemsIntoTheReceptionSheet()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Choi Gumjin", "7001011234567")
            Dim args As New CheckExamArgs With {.Jinchal = "01", .Jumin = "7001011234567", .Ymd = Today(), .Suname = "Choi Gumjin"}
            ' .Result blocks until the lookup against the exam server finishes. Its lists then
            ' feed the form in the same way the window would.
            Dim r = HsApi.FetchCheckExam(args).Result
            Dim f As New frmExamCheck2(r.ServiceType, r.InjukDataList, r.GumjinDataList, r.SugumDataList, w, "접수실", 0, args)
            f.Show()
            Assert.Equal("Choi Gumjin", f.txtName.Text)
            ' D104 is not among the targets, which are only A0 and D5, and its box is expected to
            ' be disabled.
            Assert.False(f.chkD104.Enabled)
            ' 상세 shows each target with its period.
            Dim period = ""
            Dim t As New Timer With {.Interval = 200}
            ' Reads the period label of the first UserGumjinInfo in the detail window, then closes
            ' that window. Stopping the timer first keeps a later tick from acting again.
            AddHandler t.Tick, Sub()
                                   For Each x In Application.OpenForms.OfType(Of frmExamCheck).ToList()
                                       t.Stop() : period = x.flPanel.Controls.OfType(Of UserGumjinInfo).First().LabelControl8.Text : x.Close()
                                   Next
                               End Sub
            t.Start()
            Raise(f, "btnDetail_Click", EventArgs.Empty)
            t.Dispose()
            Assert.Equal("검진 기간 : 2026-01-01 ~ 2026-12-31", period)
            ' Only the D5 box is ticked. After OK, the sheet has two rows, and row 1 holds that
            ' item, ticked, with its period and code 07.
            f.chkD507.Checked = True
            Raise(f, "btnOk_Click", EventArgs.Empty)
            With w.sprGumjin.Sheets(0)
                Assert.Equal(2, .RowCount)
                Assert.Equal("자궁경부암검진", .Cells(1, 1).Text)
                Assert.Equal("2026-01-01~2026-12-31", .Cells(1, 2).Text)
                Assert.Equal(True, .Cells(1, 0).Value)
                Assert.Equal("07", .Cells(1, 3).Text)
            End With
            ' A visit refused (already waiting, not received again) gets no screening reception.
            Exec("INSERT INTO jd (jd_ymd, jd_time, jd_chart, jd_jinchal, jd_check) VALUES (@p0, '090000', @p1, @p2, '0')", Today(), chart, w.cmbJinchal.SelectedValue)
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            Assert.Equal("0", Value("SELECT COUNT(*) FROM exam.exam_jupsu WHERE ej_chart = @p0", chart))
            ' Moves the earlier visit to check 4 so it no longer blocks. The next reception then
            ' writes a new jd row with check 0.
            Exec("UPDATE jd SET jd_check = '4' WHERE jd_chart = @p0", chart)
            ' 접수 with items ticked is a screening reception of the visit, the ticked items its orders.
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            ' jd_etc23 of the new visit holds the exam_jupsu key ej_auto, which links the visit,
            ' the screening reception and its orders.
            Dim ej = Value("SELECT jd_etc23 FROM jd WHERE jd_chart = @p0 AND jd_check = '0'", chart)
            Assert.Equal(chart, Value("SELECT ej_chart FROM exam.exam_jupsu WHERE ej_auto = @p0", ej))
            ' GROUP_CONCAT over all orders of that reception gives just D5. That means there is
            ' one order, for the one ticked item, even though the sheet had two rows.
            Assert.Equal("D5", Value("SELECT GROUP_CONCAT(go_pttn_cd) FROM exam.exam_gumjinorder WHERE go_ejauto = @p0", ej))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ScreeningItems_StayWithThePatientTheyWerePickedFor()
        Using d As New Dialogs
            Dim w = Open()
            NewPatient(w, "Choi Gumjin", "7001011234567")
            ' Puts a ticked D5 item on the first chart's sheet; the next NewPatient must not carry
            ' it over.
            w.GetCheckGumjinList(New ExamGumjinRow With {.HcTargetPatternCode = "D5", .HcTargetPatternName = "자궁경부암검진"}, True, 0, "07")
            ' 신환: a second chart of the same person, received without the first one's items.
            Dim chart = NewPatient(w, "Choi Gumjin", "7001011234567")
            Raise(w, "btnJupsu_Click", EventArgs.Empty)
            ' The new chart is received, with one jd row, but without a screening reception.
            Assert.Equal("0", Value("SELECT COUNT(*) FROM exam.exam_jupsu WHERE ej_chart = @p0", chart))
            Assert.Equal("1", Value("SELECT COUNT(*) FROM jd WHERE jd_chart = @p0", chart))
            w.Close()
        End Using
    End Sub
End Class
