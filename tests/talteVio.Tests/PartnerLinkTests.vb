Imports System.Net
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The partner links of the reception window: the MediHome link and its notices, SMS and KakaoTalk requests, the interim
''' payment link, the Goodoc/Ddocdoc objects the host hands in, ClickDesk detection, the GD bridge's JSON lines and the
''' CRM feed's sign-ups. The outside servers are the stand-ins of stubs/, started here on free ports.
''' </summary>
<Collection("db")>
Public Class PartnerLinkTests
    Implements IDisposable
    ''' <summary>
    ''' Runs before each test, so every test starts with the database connected.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Open turns AutoInstall off; turning it back on here gives later test classes the
        ' default.
        WindowsFormsSynchronizationContext.AutoInstall = True
    End Sub

    ''' <summary>
    ''' This is shared, so it is taken once when the class loads. It is compared with jd_ymd and
    ''' used as the booking date.
    ''' </summary>
    Private Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    Private Shared Function Open(Optional goodoc As Object = Nothing, Optional ddocdoc As Object = Nothing) As frmJupsu
        ' Closes the reception and CRM windows left by an earlier test, so the First call below
        ' finds the window opened here.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is frmJupsu OrElse TypeOf x Is AlertList3).ToList()
            f.Close()
        Next
        ' The replies and the ClickDesk answer come back to this thread (Mono's WinForms context marshals to the thread
        ' that first made one, which an earlier test may have left).
        WindowsFormsSynchronizationContext.AutoInstall = False
        ' Pending becomes this thread's context. Callbacks the program posts then wait in its
        ' queue until Pump runs them on this thread.
        Threading.SynchronizationContext.SetSynchronizationContext(Pending)
        ' goodoc and ddocdoc are handed to JupsuStart as the partner objects; either one may be
        ' Nothing.
        Call New clsEMRJupsu().JupsuStart(myCon, WSREC, WKSREC, New userRecord With {.ID = "admin"}, BasePath, "", "", goodoc, ddocdoc)
        ' Lets the new window handle its pending messages before it is looked up.
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of frmJupsu).First()
    End Function

    ''' <summary>
    ''' Makes a fresh chart from the clock. Ticks Mod 100000 gives the name, for example Link12345,
    ''' and 8001011 plus six padded digits makes a 13-digit resident number. Returns the chart
    ''' number the window shows after the save.
    ''' </summary>
    Private Shared Function NewPatient(w As frmJupsu, Optional hp As String = "") As String
        w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
        w.txtSuname.Text = "Link" & Now.Ticks Mod 100000
        w.txtJumin.Text = "8001011" & Format(Now.Ticks Mod 1000000, "000000")
        w.txtHp.Text = hp
        Raise(w, "btnSave_Click", EventArgs.Empty)
        Return w.txtChartNum.Text
    End Function

    ' A new patient received into room 01 (the list refreshes on the reception).
    Private Shared Function Receive(w As frmJupsu) As String
        Dim chart = NewPatient(w)
        ' FindString gives the first item that starts with 01.
        w.cmbJinchal.SelectedIndex = w.cmbJinchal.FindString("01")
        Raise(w, "btnJupsu_Click", EventArgs.Empty)
        Return chart
    End Function

    ''' <summary>
    ''' Binding port 0 makes the OS choose a free port. The listener is stopped so the caller's
    ''' server can bind that number.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim t As New Sockets.TcpListener(IPAddress.Loopback, 0)
        t.Start()
        FreePort = CType(t.LocalEndpoint, IPEndPoint).Port
        t.Stop()
    End Function

    ' The MediHome stand-in with its own replies; baselist 실손보험청구 points at it. Its log starts empty.
    Private Shared Function MediHome(replies As XElement) As Sockets.TcpListener
        ' The replies go to a new temp file, and the server is started with that file.
        Dim file = Path.GetTempFileName()
        replies.Save(file)
        Dim port = FreePort(), s As String = Nothing
        ' Drains lines left by earlier tests, so Logged sees only this test's traffic.
        While MediHomeServer.Log.TryDequeue(s) : End While
        ' These are shared settings the program reads for the link, and they stay set after the
        ' test.
        BaseListR.실손보험청구.IP = "127.0.0.1"
        BaseListR.실손보험청구.Port = port
        BaseListR.실손보험청구.CIcorpName = "MediHome"
        Return MediHomeServer.Start(port, file)
    End Function

    ' Waits (pumping messages) until the stand-in's log holds a line with all the texts.
    Private Shared Function Logged(ParamArray texts() As String) As String
        ' Waits up to 15 seconds and returns Nothing on timeout, which the callers' NotNull and
        ' Contains assertions then reject.
        Dim until = Now.AddSeconds(15)
        Do
            ' A line must contain every text given, in any order. FirstOrDefault reads the
            ' concurrent queue without removing anything.
            Dim hit = MediHomeServer.Log.FirstOrDefault(Function(l) texts.All(Function(t) l.Contains(t)))
            If hit IsNot Nothing OrElse Now > until Then Return hit
            ' Between looks, runs the posted callbacks and window messages and sleeps 50 ms.
            Pump()
        Loop
    End Function

    ' suclient.ini beside the program for the test's length (as the host's has), put back afterwards.
    Private Shared Sub WithIni(text As String, body As Action)
        Dim file = Path.Combine(BasePath, "suclient.ini")
        ' Holds Nothing when no file existed, so the Finally deletes the test's file instead of
        ' writing an old one back.
        Dim old = If(IO.File.Exists(file), IO.File.ReadAllText(file), Nothing)
        IO.File.WriteAllText(file, text)
        Try
            body()
        Finally
            If old Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, old)
        End Try
    End Sub

    <Fact>
    Public Sub BookingReminder_GoesToMediHomeOnce_WhenTheBookingListLoads()
        ' Disposer stops the server's listener when the block ends. The reply list is empty here.
        Using d As New Dialogs, srv = New Disposer(MediHome(<REPLIES/>))
            Dim w = Open()
            Dim chart = NewPatient(w)
            ' Inserts a booking for today at 1030 with yk_etc5 set to 1. Exec's result is used as
            ' the row's yk_auto when the flag is read back.
            Dim auto = Exec("INSERT INTO yk (yk_gubun, yk_chart, yk_suname, yk_ykymd, yk_yktime, yk_jinchal, yk_yuhyung, yk_dc, yk_check, yk_etc5) " &
                            "VALUES ('1', @p0, 'Remind', @p1, '1030', '01', '04', '0', '0', '1')", chart, Today)
            w._frmSprKicho.YeyakListLoad(2)
            ' The logged line must carry HPN_0004, the chart, and the date and time in the form
            ' /yyyy-MM-dd/10:30/, built from today and 1030.
            Assert.NotNull(Logged("> ", """HPN_0004""", """Chart"":""" & chart & """", "/" & Format(Date.Today, "yyyy-MM-dd") & "/10:30/"))
            ' yk_etc5 is expected to move from 1 to 2 after the send.
            Assert.Equal("2", Value("SELECT yk_etc5 FROM yk WHERE yk_auto = @p0", auto))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SmsRequest_ServerAsksForTheMobileLink_QueuesItOnce_AndTheSmsCentreTakesItWhenItRuns()
        ' The relay settings point at the test database's own server and port, both read from its
        ' connection string.
        Dim ini = "[SMSRelay]" & vbCrLf & "Host=" & New MySqlConnectionStringBuilder(TestDb.ConnectionString).Server & vbCrLf &
                  "Port=" & New MySqlConnectionStringBuilder(TestDb.ConnectionString).Port & vbCrLf & "Uid=talte" & vbCrLf & "Pwd=talte" & vbCrLf
        WithIni(ini, Sub()
                         Using d As New Dialogs, srv = New Disposer(MediHome(
                             <REPLIES><REPLY title="SendSMS">{"TITLE":"SendSMSData","Chart":"{Chart}","URL":"http://127.0.0.1/m/{Chart}"}</REPLY></REPLIES>))
                             Dim w = Open()
                             ' The last four digits come from the clock (for example
                             ' 010-5555-0042), so the phone differs between runs.
                             Dim phone = "010-5555-" & Format(Now.Ticks Mod 10000, "0000")
                             Dim chart = NewPatient(w, phone)
                             ' Texts of the last five minutes hold back the next one: these are older.
                             Exec("UPDATE brsmslist SET sms_sendymd = '20000101000000' WHERE sms_sendymd >= @p0", Now.AddMinutes(-10).ToString("yyyyMMddHHmmss"))
                             ' The SMS centre is not running yet: SMSSendData stops at its connection and the text stays queued.
                             WSREC.Setup220 = "127.0.0.1," & FreePort()
                             WSREC.Setup221 = "sms"
                             ' Logged("< ") then waits for the first line with that prefix.
                             clsMediHomeReceive.MHClientSendSMS("SendSMS", WKSREC(1).Yoyangno, chart, "01", "")
                             Assert.NotNull(Logged("< "))
                             Dim rows = My_SELECT(myCon, "SELECT * FROM brsmslist WHERE sms_chart = '" & chart & "'")
                             ' Expects one queued row carrying the link URL, with both flags T.
                             Assert.Equal(1, rows.Rows.Count)
                             Assert.Contains("URL : http://127.0.0.1/m/" & chart, rows.Rows(0)("sms_msg").ToString)
                             Assert.Equal("T", rows.Rows(0)("sms_click"))
                             Assert.Equal("T", rows.Rows(0)("sms_center"))
                             ' A second request for the same chart must add no row.
                             clsMediHomeReceive.MHClientSendSMS("SendSMS", WKSREC(1).Yoyangno, chart, "01", "")
                             Assert.Equal("1", Value("SELECT COUNT(*) FROM brsmslist WHERE sms_chart = @p0", chart))
                             ' With the centre running, another patient's link within the same five minutes is queued, and
                             ' both texts go to the relay and the centre (on another port: the client's pool holds back a
                             ' failed connection's retries for some seconds).
                             Dim port = FreePort()
                             ' The centre listens on this new port, which is set before the centre
                             ' starts.
                             WSREC.Setup220 = "127.0.0.1," & port
                             Using centre = New Disposer(SmsCentreServer.Start(port))
                                 Dim s As String = Nothing
                                 ' Both logs are drained, so the checks below see only what the
                                 ' calls in this block send.
                                 While SmsCentreServer.Log.TryDequeue(s) : End While
                                 While MediHomeServer.Log.TryDequeue(s) : End While
                                 ' A relay that refuses the text (its table gone) leaves both steps to do; a branch setting
                                 ' short of its third field holds back the centre step alone.
                                 Exec("RENAME TABLE cpm.smslist TO cpm.smslist_off")
                                 Try
                                     ' A third patient's request is made while cpm.smslist is
                                     ' renamed. The Finally puts the table back even if the call
                                     ' throws.
                                     clsMediHomeReceive.MHClientSendSMS("SendSMS", WKSREC(1).Yoyangno, NewPatient(w, "010-5557-0001"), "01", "")
                                 Finally
                                     Exec("RENAME TABLE cpm.smslist_off TO cpm.smslist")
                                 End Try
                                 ' The first patient's row is still T T, so neither step was done
                                 ' for it while the relay failed.
                                 Assert.Equal("T T", Value("SELECT CONCAT(sms_click, ' ', sms_center) FROM brsmslist WHERE sms_chart = @p0", chart))
                                 Dim branch = WSREC.Setup219
                                 ' BR01 has no third field, and the old value is restored in the
                                 ' Finally.
                                 WSREC.Setup219 = "BR01"
                                 Try
                                     clsMediHomeReceive.MHClientSendSMS("SendSMS", WKSREC(1).Yoyangno, NewPatient(w, "010-5557-0002"), "01", "")
                                 Finally
                                     WSREC.Setup219 = branch
                                 End Try
                                 ' The first row is now Y T: the relay step went through and the
                                 ' centre step was held back.
                                 Assert.Equal("Y T", Value("SELECT CONCAT(sms_click, ' ', sms_center) FROM brsmslist WHERE sms_chart = @p0", chart))
                                 Dim otherPhone = "010-5556-" & Format(Now.Ticks Mod 10000, "0000")
                                 Dim other = NewPatient(w, otherPhone)
                                 ' The other patient's request, made with the centre running and
                                 ' the branch restored, is expected to send both queued texts.
                                 clsMediHomeReceive.MHClientSendSMS("SendSMS", WKSREC(1).Yoyangno, other, "01", "")
                                 Assert.NotNull(Logged("< "))
                                 ' Anonymous objects pair each chart with its phone.
                                 For Each p In {New With {.Chart = chart, .Phone = phone}, New With {.Chart = other, .Phone = otherPhone}}
                                     ' There must be exactly one relay row for each chart, phone
                                     ' and URL, so neither text was sent twice.
                                     Assert.Equal("1", Value("SELECT COUNT(*) FROM cpm.smslist WHERE sms_chart = @p0 AND sms_hptel = @p1 AND sms_msg LIKE @p2",
                                                             p.Chart, p.Phone, "%URL : http://127.0.0.1/m/" & p.Chart))
                                     ' The centre logs the SQL it received, and the phone appears
                                     ' there without hyphens, for example 01055560042.
                                     Assert.Contains(SmsCentreServer.Log, Function(l) l.Contains("INSERT INTO MMS_MSG") AndAlso
                                                         l.Contains("'" & p.Phone.Replace("-", "") & "'") AndAlso l.Contains("URL : http://127.0.0.1/m/" & p.Chart))
                                     Assert.Equal("Y Y", Value("SELECT CONCAT(sms_click, ' ', sms_center) FROM brsmslist WHERE sms_chart = @p0", p.Chart))
                                 Next
                             End Using
                             w.Close()
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub KakaoAndInterimPayment_TheProgramEchoesTheServersReport_AndShowsTheDeleteResult()
        ' The embedded expression puts 600 characters of 가 in the SendKakao reply.
        Using d As New Dialogs, srv = New Disposer(MediHome(
            <REPLIES>
                <REPLY title="SendKakao">{"TITLE":"SendKakao","Chart":"{Chart}","SMSgubun":"{SMSgubun}","Extra":"<%= New String("가"c, 600) %>"}</REPLY>
                <REPLY title="MHMidSunapSMSsend">{"TITLE":"MHMidSunapSMSsend","Chart":"{Chart}","SunapKumak":"{SunapKumak}"}</REPLY>
                <REPLY title="snDelete">{"TITLE":"snDeleteRequest","RESULT":"True"}</REPLY>
            </REPLIES>))
            Dim w = Open()
            ' A SendKakao request for K001 with SMSgubun 2. Its echo is the log line that has the
            ' < prefix and K001.
            clsMediHomeReceive.MHClientKaKaoSend("SendKakao", "12345678", "K001", "01", "", "2")
            ' The reply, 1,800 bytes of Hangul, takes more than one read; both senders read it whole.
            Dim echo = Logged("< ", """K001""")
            Assert.Contains("""SMSgubun"":""2""", echo)
            ' The echoed line must not carry the Extra field of the long reply.
            Assert.DoesNotContain("Extra", echo)
            ' The task is never awaited. Logged's pumping runs the work it posts to Pending, which
            ' lets the send finish.
            Dim sent = clsMediHomeReceiveAsync.MHClientKaKaoSendAsync("SendKakao", "12345678", "K004", "01", "", "3")
            Assert.Contains("""SMSgubun"":""3""", Logged("< ", """K004"""))
            ' An interim payment for K002 of 15000, which the echo must carry as SunapKumak.
            clsMediHomeReceive.MHMiddleSunapSMS("MHMidSunapSMSsend", "K002", "Kim", "12345678", "", "1", "01", "Dr", "", "15000", "", "01012345678", "N")
            Assert.Contains("""SunapKumak"":""15000""", Logged("< ", """K002"""))
            ' The delete request. Its reply has RESULT True, and the 삭제하였습니다 message is expected
            ' to appear.
            clsMediHomeReceive.MHClientSendRqSVC("snDelete", "12345678", "K003", "")
            Assert.NotNull(Logged("> ", "K003"))
            Assert.Contains(d.Texts, Function(t) t.Contains("삭제하였습니다"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WaitTurnNotices_NearTurnGoesToMediHome_AndTheDdocdocNumberToItsApp()
        Using d As New Dialogs, srv = New Disposer(MediHome(<REPLIES/>))
            ' Records each call it receives as text in Calls, which is checked below.
            Dim dd As New PartnerApps.clsDdocdoc
            ' Passed as the second partner object; the first one stays Nothing.
            Dim w = Open(, dd)
            Dim a = Receive(w), b = Receive(w)
            ' Patient a gets jd_etc20 1 and an empty jd_etc19. Patient b gets jd_etc14 1 and a
            ' jd_etc15 made from its chart.
            Exec("UPDATE jd SET jd_etc20 = '1', jd_etc19 = '' WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, a)
            Exec("UPDATE jd SET jd_etc14 = '1', jd_etc15 = @p2 WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, b, "DD" & b)
            ' Set before the tick, which is expected to send both notices.
            BaseListR.실손보험청구.ClwaitTime = "10/999"
            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Assert.NotNull(Logged("> ", """HPN_0005""", """Chart"":""" & a & """"))
            ' jd_etc19 of a becomes 1 after its notice is sent.
            Assert.Equal("1", Value("SELECT jd_etc19 FROM jd WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, a))
            ' jd_etc17 of b is the number the app call must carry.
            Dim n = Value("SELECT jd_etc17 FROM jd WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, b)
            Assert.Contains("JupsuSangtaeChg(CONFIRM, " & n & ", False, DD" & b & ")", dd.Calls)
            ' The same place in line is not sent again.
            dd.Calls.Clear()
            ' A second tick with nothing changed must make no app call.
            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Assert.Empty(dd.Calls)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub GoodocVisitConfirmation_FromTheWaitingListMenu_AndTheReceptionIsToldToGoodoc()
        Using d As New Dialogs
            Dim gd As New PartnerApps.clsGoodoc
            Dim w = Open(gd)
            Dim chart = Receive(w)
            ' The reception itself calls the partner object with room 01.
            Assert.Contains("GDSequenceChg(01)", gd.Calls)
            ' jd_etc6 1 with an empty jd_etc12 is the state the confirmation menu works on, and
            ' the tick refreshes the waiting list.
            Exec("UPDATE jd SET jd_etc6 = '1', jd_etc12 = '' WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, chart)
            Raise(w, "Timer1_Tick", EventArgs.Empty)
            Dim dg = w._frmSprDaegi, s = dg.sprDaegi.Sheets(0)
            ' Makes the first sheet active and selects the patient's chart cell, so the menu acts
            ' on this row.
            dg.sprDaegi.ActiveSheetIndex = 0
            Dim r = Enumerable.Range(0, s.RowCount).First(Function(i) s.Cells(i, s.Columns("차트번호").Index).Text = chart)
            s.SetActiveCell(r, s.Columns("차트번호").Index)
            ' The chart cell of this visit is expected to have the back colour RGB 231, 193, 76.
            Assert.Equal(Drawing.Color.FromArgb(231, 193, 76), s.Cells(r, s.Columns("차트번호").Index).BackColor)
            ' The menu is expected to set jd_etc12 to 1.
            Raise(dg, "mnuGDconf_Click", EventArgs.Empty)
            Assert.Equal("1", Value("SELECT jd_etc12 FROM jd WHERE jd_ymd = @p0 AND jd_chart = @p1", Today, chart))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClickDesk_ShowsTheIdentityColumn_ForAClinicThatHasIt()
        Dim file = Path.GetTempFileName(), port = FreePort()
        ' Saves one clinic, cd-test, with clickDesk true, to the file the server is started with.
        Call <CLINICS><CLINIC id="cd-test" clickDesk="true"/></CLINICS>.Save(file)
        Dim l = ClickDeskServer.Start(port, file)
        WithIni("[ClickDesk]" & vbCrLf & "BaseUrl=http://127.0.0.1:" & port & "/api/users/" & vbCrLf,
                Sub()
                    ' REPLACE leaves exactly one SocketDaemon ID row, whatever was there before.
                    ' The Finally deletes that row and closes the server.
                    Exec("REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('SocketDaemon', 'ID', 'cd-test')")
                    Try
                        Using d As New Dialogs
                            Dim w = Open()
                            Dim col = w._frmSprDaegi.sprDaegi.Sheets(0).Columns("본인확인")
                            ' The answer comes back through Pending, so the loop pumps for up to
                            ' 15 seconds until the column is shown.
                            Dim until = Now.AddSeconds(15)
                            While Not col.Visible AndAlso Now < until
                                Pump()
                            End While
                            Assert.True(col.Visible)
                            w.Close()
                        End Using
                    Finally
                        Exec("DELETE FROM baselist WHERE bl_gubun = 'SocketDaemon' AND bl_code = 'ID'")
                        l.Close()
                    End Try
                End Sub)
    End Sub

    <Fact>
    Public Sub GdBridgeLines_EventIdsAndFieldsByPosition()
        ' The module's methods are looked up by name through reflection, with any visibility and
        ' as static members.
        Dim m = GetType(frmJupsu).Assembly.GetType("talteVio.modGDApi")
        Dim readAll = Function(s As String) CInt(m.GetMethod("JsonLineReadAll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public).Invoke(Nothing, {s}))
        ' Expected counts from JsonLineReadAll: 1 for a line with eventId 0, 3 for two objects
        ' with eventIds 2 and 100, and 0 for a line with no eventId.
        Assert.Equal(1, readAll("{""jobid"":""1"",""eventId"":""0""}"))
        Assert.Equal(3, readAll("{""eventId"":""2""},{""eventId"":""100""}" & vbLf))
        Assert.Equal(0, readAll("{""jobid"":""7""}"))
        Dim read = m.GetMethod("JsonLineRead", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public)
        ' Values are taken by position into the given column names: cellphone lands in hp and name
        ' in name. The comma inside Kim, A stays part of the value, and the trailing CR LF is not.
        Dim dt = CType(read.Invoke(Nothing, {"{""cellphone"":""010-1"",""name"":""Kim, A""}" & vbCr & vbLf, New String() {"hp", "name"}, 0, 0, -1}), DataTable)
        Assert.Equal("010-1", dt.Rows(0)("hp"))
        Assert.Equal("Kim, A", dt.Rows(0)("name"))
        ' eventId 1 without a leading cellphone: slot 0 stays empty, the first value keeps its quotes, purposes = 1.
        Dim args As Object() = {"{""name"":""Lee"",""x"":""9""}", New String() {"hp", "name", "x"}, 1, 0, -1}
        dt = CType(read.Invoke(Nothing, args), DataTable)
        Assert.Equal("", dt.Rows(0)("hp") & "")
        Assert.Equal("""Lee""", dt.Rows(0)("name"))
        ' The fourth argument is ByRef, so MethodInfo.Invoke writes its new value back into args,
        ' where it reads 1.
        Assert.Equal(1, args(3))
    End Sub

    <Fact>
    Public Sub CrmSignUp_PrefillsANewChart_AndIsDoneOnceSaved()
        Using d As New Dialogs
            Dim smnum = "SM" & Now.Ticks Mod 100000000, name = "Crm" & Now.Ticks Mod 100000
            ' Inserts an older row under the same number with the name Old, then the row the list
            ' is expected to show. Single below throws if both rows appear.
            Exec("INSERT INTO smcrmwj (smc_smnum, smc_save, smc_suname, smc_birth, smc_jumin, smc_hptel) VALUES (@p0, '', 'Old', '19800101', '', '')", smnum)
            Exec("INSERT INTO smcrmwj (smc_smnum, smc_save, smc_suname, smc_birth, smc_jumin, smc_hptel) VALUES (@p0, '', @p1, '19800101', @p2, '010-2222-3333')",
                 smnum, name, "8001011" & Format(Now.Ticks Mod 1000000, "000000"))
            Dim w = Open()
            Raise(w, "mnuAlertList3_Click", EventArgs.Empty)
            Dim a = Application.OpenForms.OfType(Of AlertList3).First()
            Dim s = a.sprSmwj.Sheets(0)
            Dim r = Enumerable.Range(0, s.RowCount).Single(Function(i) s.Cells(i, s.Columns("성민번호").Index).Text = smnum)
            Assert.Equal(name, s.Cells(r, s.Columns("환자명").Index).Text)
            ' A click in column 3 of that row fills the new chart: the name goes into txtSuname
            ' and the number into lblSM.
            Raise(a, "sprSmwj_CellClick", New CellClickEventArgs(Nothing, r, 3, 0, 0, MouseButtons.Left, False, False))
            Assert.Equal(name, w.txtSuname.Text)
            Assert.Equal(smnum, w.lblSM.Text)
            Raise(w, "btnSave_Click", EventArgs.Empty)
            ' After the save, no row for this number and name may remain with smc_save other than
            ' 1.
            Assert.Equal("0", Value("SELECT COUNT(*) FROM smcrmwj WHERE smc_smnum = @p0 AND smc_save <> '1' AND smc_suname = @p1", smnum, name))
            a.Close()
            w.Close()
        End Using
    End Sub

    ' Send runs at once on the caller's thread; Post waits for Pump, on the test's thread.
    Private Shared ReadOnly Pending As New TestContext
    ''' <summary>
    ''' Only Post is overridden, so Send keeps the base behaviour of running the callback at once.
    ''' The queue is concurrent because Post may be called from other threads.
    ''' </summary>
    Private Class TestContext : Inherits Threading.SynchronizationContext
        Public ReadOnly Queue As New Concurrent.ConcurrentQueue(Of Action)
        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Queue.Enqueue(Sub() d(state))
        End Sub
    End Class

    Private Shared Sub Pump()
        Dim a As Action = Nothing
        ' Keeps running until the queue is empty, including callbacks queued by the ones it runs.
        ' Then it handles window messages and sleeps 50 ms.
        While Pending.Queue.TryDequeue(a) : a() : End While
        Application.DoEvents()
        Threading.Thread.Sleep(50)
    End Sub

    ' Stops a stand-in server at the end of a Using block.
    Private Class Disposer
        Implements IDisposable
        ''' <summary>
        ''' The server's listener, which Dispose stops.
        ''' </summary>
        Private ReadOnly l As Sockets.TcpListener
        Public Sub New(l As Sockets.TcpListener)
            Me.l = l
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            l.Stop()
        End Sub
    End Class
End Class
