Imports System.Net
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Health screening (검진): the reception from a 건강검진 booking (ExamInfoSave), the screening waiting list and its cancel
''' (frmExamDaegi), and the stored eligibility shown through clsEMRJupsu.ShowExamCheck; the screening lookup answers from
''' the stand-in of stubs/NhisExamApi started here with this run's own target.
''' </summary>
<Collection("db")>
Public Class ScreeningTests
    Implements IDisposable
    ''' <summary>
    ''' Listener that answers the screening lookup for this instance. xUnit builds one instance per
    ''' test, so each test starts its own listener and Dispose closes it.
    ''' </summary>
    Private ReadOnly server As HttpListener
    ''' <summary>
    ''' Shared, so it is fixed once per run and every test's patient carries the same number:
    ''' "7002022" plus the last six digits of the tick count, e.g. ticks ending 123456 give
    ''' "7002022123456". The targets file is keyed on it, so the lookup finds the patient that
    ''' Booked registers.
    ''' </summary>
    Private Shared ReadOnly Jumin As String = "7002022" & Format(Now.Ticks Mod 1000000, "000000")

    Public Sub New()
        TestDb.Connect()
        ' Written fresh before each test. The file path is the same every time, so each test
        ' overwrites the previous file.
        Dim targets = Path.Combine(Path.GetTempPath(), "screening13.xml")
        ' One TARGET for Jumin. REQ1 gives the card number 5550001 checked in the first test. REQ2
        ' gives two targets for the current year: A0, not yet taken (SUGUMYN N), with item A101=Y,
        ' and D5, already taken (Y). REQ3 gives one history row from Other Clinic on 20260310. The
        ' assertions below trace these values through the reception.
        File.WriteAllText(targets, "<TARGETS><TARGET RRNO='" & Jumin & "' OBJT_FNM='Park Gumjin'>" &
            "<REQ1><ROW><OBJT_FNM>Park Gumjin</OBJT_FNM><BZ_YYYY>" & Year(Now) & "</BZ_YYYY><BRCH_NM>Jungbu</BRCH_NM><HIC_NO>5550001</HIC_NO></ROW></REQ1><REQ2>" &
            "<ROW><BZ_YYYY>" & Year(Now) & "</BZ_YYYY><HC_TGT_PTTN_CD>A0</HC_TGT_PTTN_CD><HC_TGT_PTTN_NM>General</HC_TGT_PTTN_NM><SUGUMYN>N</SUGUMYN><A101>Y</A101></ROW>" &
            "<ROW><BZ_YYYY>" & Year(Now) & "</BZ_YYYY><HC_TGT_PTTN_CD>D5</HC_TGT_PTTN_CD><HC_TGT_PTTN_NM>Cervical</HC_TGT_PTTN_NM><SUGUMYN>Y</SUGUMYN></ROW></REQ2>" &
            "<REQ3><ROW><WB_HC_DT>20260310</WB_HC_DT><WB_HCC_NM>Other Clinic</WB_HCC_NM><HC_KIND_CD>07</HC_KIND_CD></ROW></REQ3></TARGET></TARGETS>")
        ' Binding to port 0 lets the OS choose a free port. It is read and then released so the
        ' lookup server can take it.
        Dim t As New Sockets.TcpListener(IPAddress.Loopback, 0)
        t.Start()
        Dim port = CType(t.LocalEndpoint, IPEndPoint).Port
        t.Stop()
        server = NhisExamApiServer.Start(port, targets)
        ' The code under test reads the lookup address from suclient.ini under BasePath. It must
        ' point at this run's port before any reception is made.
        IniFile_Write(BasePath & "\suclient.ini", "NHIS", "ExamApiUrl", "http://127.0.0.1:" & port & "/")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Frees the port so the next test's constructor can start its own listener.
        server.Close()
    End Sub

    Private Shared Function Rows(sql As String) As DataTable
        ' Runs the query on the shared connection. The values spliced into the SQL here are all
        ' made by the tests themselves.
        Return My_SELECT(myCon, sql, WSREC.DBDir)
    End Function

    ''' <summary>Opens the window, registers a patient of this run and books its screening today; returns the chart.</summary>
    Private Shared Function Booked(ByRef w As frmJupsu) As String
        ' Any reception window left from an earlier test is closed, so First below finds the one
        ' just opened.
        For Each f In Application.OpenForms.OfType(Of frmJupsu).ToList()
            f.Close()
        Next
        Call New clsEMRJupsu().JupsuStart(myCon, WSREC, WKSREC, New userRecord With {.ID = "admin"}, BasePath)
        w = Application.OpenForms.OfType(Of frmJupsu).First()
        ' "8" plus seven digits: the milliseconds (ticks \ 10000) taken Mod 10000000, e.g. a
        ' millisecond count ending 1234567 gives "81234567". Calls made in different milliseconds
        ' therefore get different charts.
        Dim chart = "8" & Format(Now.Ticks \ 10000 Mod 10000000, "0000000")
        My_EXECUTE(myCon, "INSERT INTO wj (wj_chart, wj_suname, wj_jumin, wj_birthday, wj_sex) VALUES ('" & chart & "', 'Park Gumjin', '" & Jumin & "', '19700202', 'F')")
        ' A booking for today at 0900 with yk_check and yk_dc both '0'. The first test expects
        ' yk_check to become '1' once the booking is received.
        My_EXECUTE(myCon, "INSERT INTO yk (yk_gubun, yk_chart, yk_suname, yk_jumin, yk_ykymd, yk_yktime, yk_yuhyung, yk_jinchal, yk_check, yk_dc) VALUES " &
                   "('5', '" & chart & "', 'Park Gumjin', '" & Jumin & "', '" & Format(Now, "yyyyMMdd") & "', '0900', '04', '01', '0', '0')")
        Return chart
    End Function

    ''' <summary>The 건강검진 booking taken in from the booking panel (접수, 선택한자료만).</summary>
    Private Shared Function Receive(w As frmJupsu, chart As String) As Integer
        With w._frmSprKicho
            ' Sheet 4 is filled first and then made active. The handler acts on the active cell of
            ' the active sheet.
            .YeyakListLoad(4)
            .sprKicho.ActiveSheetIndex = 4
            Dim sv = .sprKicho.Sheets(4)
            ' First throws when the booking is not listed, so a missing booking fails the test
            ' here.
            sv.SetActiveCell(Enumerable.Range(0, sv.RowCount).First(Function(i) sv.Cells(i, sv.Columns("차트번호").Index).Value & "" = chart), 0)
            Raise(w._frmSprKicho, "mnuYJup_Click", EventArgs.Empty)
        End With
        ' The key of the single undeleted screening reception for the chart. Rows(0) throws when
        ' the reception wrote none.
        Return CInt(Rows("SELECT ej_auto FROM exam.exam_jupsu WHERE ej_chart = '" & chart & "' AND ej_dc = '0'").Rows(0)(0))
    End Function

    <Fact>
    Public Sub ScreeningBooking_IsReceivedWithItsLookupStored_AndLinkedToTheVisit()
        Using d As New Dialogs
            Dim w As frmJupsu = Nothing
            Dim chart = Booked(w)
            Dim ej = Receive(w, chart)
            ' The visit row stores the screening reception key as text, which links the two.
            Assert.Equal(ej & "", Rows("SELECT jd_etc23 FROM jd WHERE jd_chart = '" & chart & "'").Rows(0)(0))
            Dim ei = Rows("SELECT ej_eiauto FROM exam.exam_jupsu WHERE ej_auto = " & ej).Rows(0)(0)
            ' The card number comes from REQ1 of the lookup answer.
            Assert.Equal("5550001", Rows("SELECT ei_jungno FROM exam.exam_injuk WHERE ei_auto = " & ei).Rows(0)(0))
            ' The history row of the cervical screening sits at the position of its target.
            Assert.Equal({"", "20260310"}, Rows("SELECT es_hc_dt FROM exam.exam_sugum WHERE es_eiauto = " & ei & " ORDER BY es_auto").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ""))
            ' Ordered: the target not yet taken this year.
            Assert.Equal({"A0"}, Rows("SELECT go_pttn_cd FROM exam.exam_gumjinorder WHERE go_ejauto = " & ej).Rows.Cast(Of DataRow).Select(Function(r) r(0) & ""))
            ' The booking is linked through exam_yk and marked as received.
            Assert.Equal(1, Rows("SELECT 1 FROM exam.exam_yk ey JOIN cs2002.yk ON yk_auto = ey_ykauto WHERE yk_chart = '" & chart & "' AND yk_check = '1'").Rows.Count)
            Assert.Equal(1, Rows("SELECT 1 FROM examlog.exam_jupsulog WHERE ej_auto = " & ej & " AND logkind = 10").Rows.Count)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ScreeningWaitingList_CancelUnlinksTheVisit_AndDropsTheRow()
        Dim w As frmJupsu = Nothing
        Dim chart = Booked(w)
        Dim ej = Receive(w, chart)
        Dim sv = w._frmExamDaegi.sprExamDaegi.Sheets(0)
        Dim row = Enumerable.Range(0, sv.RowCount).First(Function(i) sv.Cells(i, sv.Columns("Auto").Index).Value & "" = ej & "")
        Assert.Equal("General" & vbNewLine & "Cervical", sv.Cells(row, sv.Columns("검사항목").Index).Value)
        Assert.Equal("미수검" & vbNewLine & "수검", sv.Cells(row, sv.Columns("일반검진").Index).Value)
        sv.SetActiveCell(row, 0)
        ' Runs the window's periodic refresh so the list holds the new reception before the
        ' cancel.
        Raise(w, "Timer1_Tick", EventArgs.Empty)
        ' Asked whether to cancel: yes.
        Dim yes As New Timer With {.Interval = 100}
        AddHandler yes.Tick, Sub()
                                 For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                                     f.DialogResult = DialogResult.Yes
                                     f.Close()
                                 Next
                             End Sub
        yes.Start()
        Raise(w._frmExamDaegi, "tsmExamCancel_Click", EventArgs.Empty)
        ' Disposed right after the cancel, so later dialogs are left unanswered.
        yes.Dispose()
        ' Cancelling marks the reception deleted, clears the visit link and the order, and removes
        ' the exam_yk link. It also writes a log row of kind 30.
        Assert.Equal("1", Rows("SELECT ej_dc FROM exam.exam_jupsu WHERE ej_auto = " & ej).Rows(0)(0))
        Assert.Equal("", Rows("SELECT jd_etc23 FROM jd WHERE jd_chart = '" & chart & "'").Rows(0)(0))
        Assert.Equal("1", Rows("SELECT go_dc FROM exam.exam_gumjinorder WHERE go_ejauto = " & ej).Rows(0)(0))
        Assert.Equal(0, Rows("SELECT 1 FROM exam.exam_yk ey JOIN cs2002.yk ON yk_auto = ey_ykauto WHERE yk_chart = '" & chart & "'").Rows.Count)
        Assert.Equal(1, Rows("SELECT 1 FROM examlog.exam_jupsulog WHERE ej_auto = " & ej & " AND logkind = 30").Rows.Count)
        Assert.DoesNotContain(Enumerable.Range(0, sv.RowCount), Function(i) sv.Cells(i, sv.Columns("Auto").Index).Value & "" = ej & "")
        w.Close()
    End Sub

    <Fact>
    Public Sub ShowExamCheck_ShowsTheStoredEligibility()
        Using d As New Dialogs
            Dim w As frmJupsu = Nothing
            Dim chart = Booked(w)
            Dim ej = Receive(w, chart)
            ' The window is closed first to show that ShowExamCheck needs only the reception key
            ' and reads stored data.
            w.Close()
            Call New clsEMRJupsu().ShowExamCheck(New userRecord With {.ID = "admin"}, "검진실", ej)
            Dim f = Application.OpenForms.OfType(Of frmExamCheck).Single()
            Assert.Equal("Park Gumjin", f.txtName.Text)
            Dim items = f.flPanel.Controls.Cast(Of UserGumjinInfo).ToList()
            ' The targets appear in the order of REQ2.
            Assert.Equal({"A0", "D5"}, items.Select(Function(x) x.gj.HcTargetPatternCode))
            ' Checked where an order stands; the item and the screening taken are shown as stored.
            Assert.Equal({True, False}, items.Select(Function(x) x.GumjinCheck))
            ' Item A101=Y of the A0 target is listed under that target.
            Assert.Contains(items(0).FlowLayoutPanel1.Controls.Cast(Of UserGumjinItem), Function(x) x.lblMyung.Text = "A101" AndAlso x.lblValue.Text = "Y")
            ' The D5 target carries the REQ3 history, matching the second history slot checked in
            ' the first test.
            Assert.Contains(items(1).FlowLayoutPanel1.Controls.Cast(Of UserGumjinItem), Function(x) x.lblValue.Text = "Other Clinic")
            ' A0's history slot is empty, so it has no date-taken item.
            Assert.DoesNotContain(items(0).FlowLayoutPanel1.Controls.Cast(Of UserGumjinItem), Function(x) x.lblMyung.Text = "수검일")
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ItemsPickedInTheReceptionSheet_AreTheOrders()
        Using d As New Dialogs
            Dim w As frmJupsu = Nothing
            Dim chart = Booked(w)
            ' The chart number is set before the picks so they belong to this patient.
            w.txtChartNum.Text = chart
            ' D5 is checked and A0 left unchecked. The indexes 0 and 1 and the kind "07" match the
            ' second REQ2 row and the REQ3 row.
            w.GetCheckGumjinList(New ExamGumjinRow With {.HcTargetPatternCode = "D5", .HcTargetPatternName = "Cervical"}, True, 0, "07")
            w.GetCheckGumjinList(New ExamGumjinRow With {.HcTargetPatternCode = "A0", .HcTargetPatternName = "General"}, False, 1, "")
            Dim ej = Receive(w, chart)
            ' The picks replace the default order, which in the first test was A0 alone.
            Assert.Equal({"D5"}, Rows("SELECT go_pttn_cd FROM exam.exam_gumjinorder WHERE go_ejauto = " & ej).Rows.Cast(Of DataRow).Select(Function(r) r(0) & ""))
            w.Close()
        End Using
    End Sub
End Class
