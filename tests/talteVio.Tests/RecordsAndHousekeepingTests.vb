Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The identity-check lists and QR, the logs, the patient extras (primary doctor, coverage pick, guardians, photo and
''' camera setup, DUR), the certificate list, the vaccination-booking import and the start-up housekeeping, each from
''' the reception window where it has an entry.
''' </summary>
<Collection("db")>
Public Class RecordsAndHousekeepingTests
    ''' <summary>
    ''' Today is worked out once per class load, in the yyyyMMdd form the tables' date columns use.
    ''' </summary>
    Private Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    Public Sub New()
        TestDb.Connect()
    End Sub

    ''' <summary>
    ''' Pads front with the last digits of the tick count up to 13 characters; for example front
    ''' "7703031" takes the last 6 digits, so ticks ending in 123456 give 7703031123456. A front
    ''' longer than 13 characters makes the length given to Right negative, and Right throws
    ''' ArgumentException.
    ''' </summary>
    Private Shared Function Unique13(front As String) As String
        Return front & Right(Now.Ticks.ToString, 13 - front.Length)
    End Function

    ''' <summary>
    ''' Builds a left-button click on the given cell; header = True makes it a click on the column
    ''' header.
    ''' </summary>
    Private Shared Function Click(sheet As SheetView, row As Integer, col As Integer, Optional header As Boolean = False) As CellClickEventArgs
        Return New CellClickEventArgs(sheet, row, col, 0, 0, MouseButtons.Left, header, False)
    End Function

    ' Runs act on the first open form of type T while a modal dialog waits (as the clerk would answer it).
    Private Class Answer(Of T As Form)
        Implements IDisposable
        ''' <summary>
        ''' A WinForms Timer ticks through the UI message loop, and a modal dialog's own loop keeps
        ''' pumping messages, so timer_Tick runs while ShowDialog still blocks the test.
        ''' </summary>
        Private WithEvents timer As New Timer With {.Interval = 100}
        Private ReadOnly act As Action(Of T)
        Public Sub New(a As Action(Of T))
            act = a : timer.Start()
        End Sub
        Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
            ' Only a visible modal form counts, so a non-modal window of the same type is passed
            ' over.
            Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal)
            If f Is Nothing Then Return
            ' The timer is stopped before act runs, so act runs at most once even if it opens
            ' another dialog.
            timer.Stop()
            act(f)
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            ' If no dialog ever appeared, act never ran; disposing the timer just stops the
            ' polling.
            timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub IdentityCheckList_SeeksPrintsChecksAllAndCancels()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Pcl" & Now.Ticks
            ' Both rows share the name prefix so one search finds them. Only the B row is an
            ' exception, and the grid is expected to list A first with only B ticked.
            patientCheckListProcedure.patientCheckListInsert(Today, Unique13("80"), name & "A")
            patientCheckListProcedure.patinetCheckExceptionInsert(Today, Unique13("81"), name & "B", "Y", "0100")
            w.mnuPatientCheckList.RaiseClick()
            Dim f = Application.OpenForms.OfType(Of frmPatientCheckList).Single()
            f.txtName.Text = name
            Raise(f, "btnSeek_Click", f.btnSeek, EventArgs.Empty)
            Dim sh = f.sprList.Sheets(0)
            Assert.Equal(2, sh.RowCount)
            Assert.Equal({False, True}, {0, 1}.Select(Function(r) CBool(sh.Cells(r, sh.Columns("본인확인예외대상").Index).Value)))
            Assert.Equal({False, True}, {0, 1}.Select(Function(r) CBool(sh.Cells(r, sh.Columns("진료의뢰및회송").Index).Value)))
            ' A masked number keeps six digits, the hyphen and the seventh digit, and shows
            ' asterisks for the remaining six.
            Assert.Matches("^\d{6}-\d\*{6}$", sh.Cells(0, sh.Columns("주민등록번호").Index).Text)
            d.SaveAs = IO.Path.Combine(IO.Path.GetTempPath(), "pcl" & Now.Ticks & ".xlsx")
            ' btnSeek_Click also serves the Excel and Cancel buttons and tells them apart by
            ' sender. d.SaveAs is the path that answers the save dialog.
            Raise(f, "btnSeek_Click", f.btnExcel, EventArgs.Empty)
            Assert.True(IO.File.Exists(d.SaveAs))
            Assert.DoesNotContain(d.Texts, Function(t) t.Contains("저장하지 못했습니다"))
            ' A click on the header of column 0 ticks every row, which the test checks on row 1.
            Raise(f, "sprList_CellClick", f.sprList, Click(sh, 0, 0, True))
            Assert.True(CBool(sh.Cells(1, 0).Value))
            ' Cancel clears the grid and marks both ticked rows with pcl_dc = '1'.
            Raise(f, "btnSeek_Click", f.btnCancel, EventArgs.Empty)
            Assert.Equal(0, sh.RowCount)
            Assert.Equal(2, My_SELECT(myCon, $"SELECT 1 FROM patientchecklist WHERE pcl_suname LIKE '{name}%' AND pcl_dc = '1'").Rows.Count)
            f.Close() : w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub IdentityCheckException_RunsSixMonths_AndNoCutsItToTheDay()
        Dim jumin = Unique13("82")
        patientCheckListProcedure.patinetCheckExceptionInsert(Today, jumin, "Exempt", "Y")
        ' The number is compared in encrypted form through Encryptsql, and pcl_etc1 = '1' selects
        ' the exception row.
        Dim q = "SELECT pcl_eymd FROM patientchecklist WHERE pcl_jumin = " & Encryptsql(jumin) & " AND pcl_etc1 = '1'"
        Assert.Equal(Format(Date.Today.AddMonths(6), "yyyyMMdd"), My_SELECT(myCon, q).Rows(0)(0))
        ' Inserting the same number again with "N" ends the existing exception today instead of
        ' six months ahead, as the next assert shows.
        patientCheckListProcedure.patinetCheckExceptionInsert(Today, jumin, "Exempt", "N")
        Assert.Equal(Today, My_SELECT(myCon, q).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ResidentNumberSearch_PicksAmongSeveralCharts_AndQRScanWantsAQRCode()
        Using d As New Dialogs
            Dim w = Open()
            ' Both charts get the same resident number, so the search must ask which chart is
            ' meant.
            Dim jumin = Unique13("7703031")
            Dim first = NewPatient(w, "Twin One", jumin)
            Dim second = NewPatient(w, "Twin Two", jumin)
            ' The duplicate list is answered by double-clicking the row whose first column holds
            ' the second chart.
            Using a As New Answer(Of frmChartDuplicate)(Sub(f)
                                                            Dim sh = f.sprList.Sheets(0)
                                                            Dim r = Enumerable.Range(0, sh.RowCount).First(Function(i) sh.Cells(i, 0).Text = second)
                                                            Raise(f, "sprList_CellDoubleClick", f.sprList, Click(sh, r, 0))
                                                        End Sub)
                w.txtJo.Text = jumin
                Raise(w, "txtJo_KeyDown", w.txtJo, New KeyEventArgs(Keys.Enter))
            End Using
            Assert.Equal(second, w.txtChartNum.Text)
            ' chartSeekFromJumin gives "NEW" for a number that belongs to no chart.
            Assert.Equal("NEW", patientCheckListProcedure.chartSeekFromJumin(Unique13("6601011")))

            ' A lower-case q followed by twelve digits is accepted, and a letter among the digits
            ' is rejected.
            Assert.True(patientCheckListProcedure.isQRCode("q123456789012"))
            Assert.False(patientCheckListProcedure.isQRCode("Q12345678901A"))
            ' A plain resident number entered in the QR scan window is refused with a message.
            Using a As New Answer(Of frmQRScan)(Sub(f)
                                                    f.txtQRCode.Text = "8001011234567"
                                                    Raise(f, "txtQRCode_KeyDown", f.txtQRCode, New KeyEventArgs(Keys.Enter))
                                                End Sub)
                w.mnuQRScan.RaiseClick()
            End Using
            Assert.Contains(d.Texts, Function(t) t.Contains("QR코드가 아닙니다"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ViewingAndReceivingAPatient_AreLogged()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Log Patient", Unique13("9001012"))
            w.LinkChartSelect(chart)
            ' Just viewing a chart writes a loginacclog row for the user under the program name
            ' 접수실.
            Assert.True(My_SELECT(myCon, $"SELECT 1 FROM loginacclog WHERE lal_chart = '{chart}' AND lal_user = 'admin' AND lal_program = '접수실'").Rows.Count > 0)
            Raise(w, "btnJupsu_Click", w.btnJupsu, EventArgs.Empty)
            ' One reception writes exactly one jdlog row of kind 10 for the user.
            Assert.Equal(1, My_SELECT(myCon, $"SELECT 1 FROM jdlog WHERE jd_chart = '{chart}' AND jd_logkind = 10 AND jd_loguser = 'admin'").Rows.Count)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PatientChangeHistory_ListsEachSaveWithTheNumberMasked()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "History Old", Unique13("8806062"))
            ' The earlier log rows are backdated, so after the next save the list shows the new
            ' name first and the old one second.
            My_EXECUTE(myCon, $"UPDATE wjlog SET wj_logtime = '20000101000000' WHERE wj_chart = '{chart}'")
            w.txtSuname.Text = "History New"
            Raise(w, "btnSave_Click", w.btnSave, EventArgs.Empty)
            w.mnuWjLogList.RaiseClick()
            Dim f = Application.OpenForms.OfType(Of frmWjLogList).Single()
            Dim sh = f.sprWjlog.Sheets(0)
            Assert.Equal(chart, f.lblChart.Text)
            Assert.Equal({"History New", "History Old"}, {0, 1}.Select(Function(r) sh.Cells(r, sh.Columns("수진자명").Index).Text))
            Assert.Matches("^880606-2\*{6}$", sh.Cells(0, sh.Columns("주민번호").Index).Text)
            f.Close() : w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PrimaryDoctor_IsTickedAndSaved()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Doctor Pick", Unique13("7507071"))
            Using a As New Answer(Of frmFDoctorReg)(Sub(f)
                                                        Dim sh = f.sprFdoc.Sheets(0)
                                                        ' The row whose 진료실 starts with 02 is ticked by a
                                                        ' click on column 1, and saving writes 02 into
                                                        ' wj_pdoctor.
                                                        Dim r = Enumerable.Range(0, sh.RowCount).First(Function(i) sh.Cells(i, sh.Columns("진료실").Index).Text.StartsWith("02"))
                                                        Raise(f, "sprFdoc_CellClick", f.sprFdoc, Click(sh, r, 1))
                                                        Raise(f, "btnFDsave_Click", f.btnFDsave, EventArgs.Empty)
                                                    End Sub)
                Raise(w, "btnFdoctor_Click", w.btnFdoctor, EventArgs.Empty)
            End Using
            Assert.Equal("02", My_SELECT(myCon, $"SELECT wj_pdoctor FROM wj WHERE wj_chart = '{chart}'").Rows(0)(0))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CoverageRecord_OneIsPickedAlone_SeveralAreListed()
        ' The chart exists only in bh, so YuhyungLoad is tested without any wj row.
        Dim chart = "Y" & Right(Now.Ticks.ToString, 7)
        My_EXECUTE(myCon, $"INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung) VALUES ('{chart}', '20240101', '04')")
        Dim f As New frmYuhyung, n As Integer
        ' With a single coverage row, YuhyungLoad returns True, sets n to 1 and fills SChymd and
        ' SYuhyung with no choice from the clerk.
        Assert.True(f.YuhyungLoad(chart, Today, n))
        Assert.Equal((1, "20240101", "04"), (n, f.SChymd, f.SYuhyung))
        My_EXECUTE(myCon, $"INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung) VALUES ('{chart}', '20240301', '09')")
        f = New frmYuhyung
        ' With two rows, n is 2 and the grid lists both. Double-clicking row 0 picks the 20240301
        ' row, so the newest record comes first.
        Assert.True(f.YuhyungLoad(chart, Today, n))
        Assert.Equal(2, n)
        Assert.Equal(2, f.sprYuhyung.Sheets(0).RowCount)
        Raise(f, "sprYuhyung_CellDoubleClick", f.sprYuhyung, Click(f.sprYuhyung.Sheets(0), 0, 1))
        Assert.Equal(("20240301", "09"), (f.SChymd, f.SYuhyung))
        ' A date earlier than every record finds nothing, and YuhyungLoad returns False.
        Assert.False(New frmYuhyung().YuhyungLoad(chart, "20231231", n))
    End Sub

    <Fact>
    Public Sub GuardianContacts_AndDurResult_AreStored()
        Dim chart = "G" & Right(Now.Ticks.ToString, 7)
        BohojalistRepository.Save(New pelnodexModCommon.BohojaListModel With {.chart = chart, .seq = 1, .name = "Mother", .tel = "010-1111-2222", .kwange = "모"})
        BohojalistRepository.Save(New pelnodexModCommon.BohojaListModel With {.chart = chart, .seq = 2, .name = "Father", .tel = "010-3333-4444", .kwange = "부"})
        Dim rows = My_SELECT(myCon, $"SELECT bo_auto, bo_name FROM bohojalist WHERE bo_chart = '{chart}' ORDER BY bo_seq")
        Assert.Equal(2, rows.Rows.Count)
        ' Delete has two forms: by the bo_auto number it removes one guardian, and by chart number
        ' it removes all of them.
        BohojalistRepository.Delete(CLng(rows.Rows(0)("bo_auto")))
        Assert.Equal("Father", My_SELECT(myCon, $"SELECT bo_name FROM bohojalist WHERE bo_chart = '{chart}'").Rows(0)(0))
        BohojalistRepository.Delete(chart)
        Assert.Equal(0, My_SELECT(myCon, $"SELECT 1 FROM bohojalist WHERE bo_chart = '{chart}'").Rows.Count)

        My_EXECUTE(myCon, $"INSERT INTO wj (wj_chart, wj_suname) VALUES ('{chart}', 'Dur')")
        ' UpdateHiraDurResult stores the result flag in wj_etc11.
        Model.WjRepository.UpdateHiraDurResult(chart, "Y")
        Assert.Equal("Y", My_SELECT(myCon, $"SELECT wj_etc11 FROM wj WHERE wj_chart = '{chart}'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub CameraSetup_KeepsTheDevice_AndThePhotoIsWritten()
        Using d As New Dialogs
            ' Without CapSet.ini the setup dialog starts from its defaults, and cmdSet writes
            ' device 0.
            IO.File.Delete(BasePath & "\CapSet.ini")
            Dim w = Open()
            Using a As New Answer(Of frmJupCapSet)(Sub(f)
                                                       Assert.True(f.cmbDevices.Enabled)
                                                       Raise(f, "cmdSet_Click", f.cmdSet, EventArgs.Empty)
                                                   End Sub)
                w.mnuJupCapSet.RaiseClick()
            End Using
            Assert.Equal("0", IniFile_Read(BasePath & "\CapSet.ini", "Jup Capture Setting", "Devices"))
            IniFile_Write(BasePath & "\CapSet.ini", "Jup Capture Setting", "Devices", "1")
            ' CapSetRead loads the ini values into CSet, so a value written straight to the file
            ' is picked up.
            modEMRJupsu.CapSetRead()
            Assert.Equal(1, CSet.Devices)

            Dim chart = NewPatient(w, "Photo Patient", Unique13("9509091"))
            ' A double-click on the capture box writes the photo as Photo\<chart>.jpg under
            ' BasePath.
            Raise(w, "capCapture_DoubleClick", w.capCapture, EventArgs.Empty)
            Assert.True(IO.File.Exists(BasePath & "\Photo\" & chart & ".jpg"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CertificateList_ShowsTheVisitsCertificates()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = NewPatient(w, "Cert Patient", Unique13("8404041"))
            ' A js row dated today is the visit's certificate that the list is expected to show.
            My_EXECUTE(myCon, $"INSERT INTO js (js_chart, js_ymd, js_myung, js_jinchal, js_indate, js_user) VALUES ('{chart}', '{Today}', '진단서', '01', '{Today}0930', 'admin')")
            w.mnuCertificate.RaiseClick()
            ' The certificate list is a control hosted on the reception window itself, with its
            ' chart set to the loaded patient.
            Dim list = w.Controls.OfType(Of pelnodexControls.UserCertificateList).Single()
            Assert.True(list.Visible)
            Assert.Equal(chart, list.Chart)
            Assert.Contains("진단서", list.Controls.OfType(Of ListView).Single().Items(0).Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub VaccineBookingFile_FindsThePatient_OrPrefillsANewOne()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Vac" & Now.Ticks
            Dim chart = NewPatient(w, name, "6512121234567")
            ' The booking file: three header rows, then name, resident number and reason in columns 5 to 7.
            Dim file = IO.Path.Combine(IO.Path.GetTempPath(), name & ".xml")
            ' Cells are zero-based, so rows 3 and 4 follow the three header rows, and columns 5 to
            ' 7 hold name, number and reason.
            Using s As New FpSpread(LegacyBehaviors.None, Nothing)
                s.Sheets(0).RowCount = 5 : s.Sheets(0).ColumnCount = 8
                s.Sheets(0).Cells(3, 5).Value = name : s.Sheets(0).Cells(3, 6).Value = "651212-1234567" : s.Sheets(0).Cells(3, 7).Value = "flu"
                s.Sheets(0).Cells(4, 5).Value = "신생아" & Now.Ticks : s.Sheets(0).Cells(4, 6).Value = "240101-3234567" : s.Sheets(0).Cells(4, 7).Value = "bcg"
                s.Save(file, False)
            End Using
            Dim f As New frmVaccineYeyak With {.MainForm = w}
            f.Show()
            ' excelFileLoad is not public, so it is reached through reflection.
            f.GetType().GetMethod("excelFileLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {file})
            Dim sh = f.sprExcel.Sheets(0)
            ' A known name loads the patient into the reception list and sets 내원 to vac_ followed
            ' by the reason.
            Raise(f, "sprExcel_CellDoubleClick", f.sprExcel, Click(sh, 3, 5))
            Assert.Equal(chart, w.sprList.Sheets(0).Cells(0, w.sprList.Sheets(0).Columns("차트번호").Index).Text)
            Assert.Equal("vac_flu", w.txtNewon.Text)
            ' An unknown person only prefills the form: 240101 with seventh digit 3 gives the
            ' birthday 20240101, the number box holds just those seven digits, and 내원 takes the
            ' reason unchanged.
            Raise(f, "sprExcel_CellDoubleClick", f.sprExcel, Click(sh, 4, 6))
            Assert.Equal("20240101", Mtrim(w.mtxtBirth.Text))
            Assert.Equal("2401013", w.txtJumin.Text.Replace("-", "").Trim)
            Assert.Equal("bcg", w.txtNewon.Text)
            ' The prefilled person, its number completed, is saved as a new chart with 저장.
            w.txtJumin.Text = "240101-3234567"
            ' Saving the completed form creates a new chart under the booking file's name.
            Raise(w, "btnSave_Click", w.btnSave, EventArgs.Empty)
            Assert.Equal(sh.Cells(4, 5).Text, Value("SELECT wj_suname FROM wj WHERE wj_chart = @p0", w.txtChartNum.Text))
            f.Close() : w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OpeningTime_IsAskedOnceADay_WhereTheSiteWantsIt()
        ' Removing today's gh row for 사업장 99 makes sure the question has to be asked.
        My_EXECUTE(myCon, $"DELETE FROM gh WHERE gh_saup = '99' AND gh_ymd = '{Today}'")
        ' WKSREC is shared by other tests, so the three settings are kept and restored in Finally.
        Dim keep = (WKSREC(1).Yoyangno, WKSREC(1).kSetup10, WKSREC(1).kSetup11)
        ' A non-empty 요양기관번호, kSetup10 "L" and kSetup11 "Y" together make start-up ask for the
        ' opening time.
        WKSREC(1).Yoyangno = If(keep.Yoyangno = "", "12345678", keep.Yoyangno) : WKSREC(1).kSetup10 = "L" : WKSREC(1).kSetup11 = "Y"
        Try
            ' A first answer that is not a time asks again, and the second answer counts.
            Dim again As Answer(Of Form) = Nothing
            ' Answer(Of Form) answers whatever modal form comes first. The second Answer is only
            ' created inside the first answer, so it replies to the dialog asked again.
            Using a As New Answer(Of Form)(Sub(f)
                                               f.Controls.OfType(Of TextBox).Single().Text = "8시"
                                               f.AcceptButton.PerformClick()
                                               again = New Answer(Of Form)(Sub(g)
                                                                               g.Controls.OfType(Of TextBox).Single().Text = "08:30"
                                                                               g.AcceptButton.PerformClick()
                                                                           End Sub)
                                           End Sub)
                Assert.True(modEMRJupsu.openTimeSeek())
            End Using
            ' again was created inside the callback, so it is disposed here rather than by a Using
            ' block.
            again.Dispose()
            ' The answer 08:30 is stored without its colon, as 0830 in gh_doctor.
            Assert.Equal("0830", My_SELECT(myCon, $"SELECT gh_doctor FROM gh WHERE gh_saup = '99' AND gh_ymd = '{Today}'").Rows(0)(0))
            ' No Answer is running now, so this call returning True shows that the question is not
            ' asked again once today's row exists.
            Assert.True(modEMRJupsu.openTimeSeek())
        Finally
            WKSREC(1).Yoyangno = keep.Yoyangno : WKSREC(1).kSetup10 = keep.kSetup10 : WKSREC(1).kSetup11 = keep.kSetup11
        End Try
    End Sub

    <Fact>
    Public Sub IdleCheck_ComparesTheLastActivityWithThePeriod()
        Dim ini = BasePath & "\suclient.ini"
        IniFile_Write(ini, "0002", "자동로그인", "1")
        IniFile_Write(ini, "0002", "체크주기(분)", "30")
        ' The last activity was 31 minutes ago and the period is 30, so the first check reports
        ' the period as passed.
        IniFile_Write(ini, "0002", "최종시간", Format(Now.AddMinutes(-31), "yyyy-MM-dd HH:mm:ss"))
        Try
            Assert.True(modEMRJupsu.autoLoginCheck_sub("0002"))
            ' custTimeSave records new activity, and the same check then returns False.
            custTimeSave()
            Assert.False(modEMRJupsu.autoLoginCheck_sub("0002"))
        Finally
            ' Auto login is switched back off so later tests see the section as it was.
            IniFile_Write(ini, "0002", "자동로그인", "0")
        End Try
    End Sub

    <Fact>
    Public Sub Opening_CreatesTheMissingTables_AndStartsTheAutoUpdater()
        ' The auto-updater here: a script that notes the arguments it was started with.
        Dim updater = BasePath & "\prjAutoReg.exe", note = IO.Path.Combine(IO.Path.GetTempPath(), "autoreg" & Now.Ticks & ".txt")
        ' The updater is stood in for by a shell script made executable with chmod; it writes its
        ' arguments to the note file.
        IO.File.WriteAllText(updater, "#!/bin/sh" & vbLf & "echo ""$@"" > " & note & vbLf)
        Process.Start("chmod", "+x " & updater.Replace("\", "/")).WaitForExit()
        ' A database without the tables start-up makes (snbatch with Setup199 on).
        Dim tables = {"sn" & Date.Today.Year, "snbatch", "patientchecklist", "birthinfolist"}.Select(Function(t) WSREC.DBDir & "." & t).Concat(
            {"injuk", "gumjin", "sugum", "jupsu", "gumjinorder"}.SelectMany(Function(t) {"exam.exam_" & t, "examlog.exam_" & t & "log"})).ToList()
        ' The tables are dropped to simulate a database without them, and opening the window must
        ' create each one again.
        tables.ForEach(Sub(t) My_EXECUTE(myCon, "DROP TABLE IF EXISTS " & t))
        Dim keep = WSREC.Setup199
        ' Setup199 "Y" makes start-up also create snbatch; the old value is restored in Finally.
        WSREC.Setup199 = "Y"
        Try
            Dim w = Open()
            Assert.NotNull(w)
            ' Each name is split into database and table for TableExist.
            Assert.Empty(tables.Where(Function(t) Not TableExist(myCon, "", t.Split("."c)(0), t.Split("."c)(1))))
            ' The updater is started without waiting for it, so the test polls up to 50 times 100
            ' ms for its note.
            For i = 1 To 50
                If IO.File.Exists(note) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' The updater is expected to be started with the arguments N and prjJupsu.exe.
            Assert.Equal("N prjJupsu.exe", IO.File.ReadAllText(note).Trim)
            w.Close()
        Finally
            WSREC.Setup199 = keep
            IO.File.Delete(updater)
        End Try
    End Sub
End Class
