Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The payment panel (frmSprSd) of the reception window: the waiting and completed payment lists, changing a payment,
''' the receipt and prescription reprints, a visit's orders, booking the next visit and loading the patient of a row.
''' Printing needs no printer: without one the slip's failure is shown as a message, which the test answers.
''' </summary>
<Collection("db")>
Public Class PaymentTests
    ''' <summary>
    ''' The run date as yyyyMMdd; its first 4 characters name the year table, its first 6 the month
    ''' table and its last 2 fill kb_dd. For example, 20250315 gives sn2025, kb202503 and day "15".
    ''' </summary>
    Private ReadOnly today As String = Format(Date.Today, "yyyyMMdd")

    ''' <summary>
    ''' xUnit builds a new instance for each fact, so this runs before every test. It connects, then
    ''' makes sure this year's sn table and this month's kb table exist. Each is copied from its
    ''' template's structure with CREATE TABLE … LIKE, and IF NOT EXISTS turns later runs into
    ''' no-ops.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
        My_EXECUTE(myCon, $"CREATE TABLE IF NOT EXISTS sn{Left(today, 4)} LIKE tpl_sn")
        ' The kb table is in another schema, named by WSREC.JinryoDir with "01" appended. The
        ' inserts in the prescription tests need that schema.
        My_EXECUTE(myCon, $"CREATE TABLE IF NOT EXISTS {WSREC.JinryoDir}01.kb{Left(today, 6)} LIKE {WSREC.JinryoDir}01.tpl_kb")
    End Sub

    ''' <summary>
    ''' Fills the entry form (clsBill / clsWonmu Ask) whose title starts with title, one round of values (by position)
    ''' each time it opens; once the rounds are used up it is cancelled.
    ''' </summary>
    Private Class Answer
        Implements IDisposable
        ''' <summary>
        ''' A WinForms timer ticks on the UI thread, and a modal dialog's message loop keeps pumping
        ''' it. That is how the form can be filled while ShowDialog is still blocking the handler
        ''' under test.
        ''' </summary>
        Private WithEvents timer As New Timer With {.Interval = 100}
        ''' <summary>
        ''' Each inner array is one opening's values, in the order of the form's text boxes.
        ''' </summary>
        Private ReadOnly title As String, rounds As String()()
        ''' <summary>
        ''' Rounds used so far. It is shared by every matching form, so a reopened form gets the
        ''' next round.
        ''' </summary>
        Private count As Integer

        Public Sub New(title As String, ParamArray rounds As String()())
            Me.title = title : Me.rounds = rounds
            timer.Start()
        End Sub

        ''' <summary>
        ''' The snapshot (ToList) is taken before any DialogResult is set, because setting it closes
        ''' the modal form and changes Application.OpenForms. Message boxes are skipped even if
        ''' their caption matches the title.
        ''' </summary>
        Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
            For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Text.StartsWith(title) AndAlso Not x.GetType().Name.Contains("MessageBox")).ToList()
                ' Once the rounds are spent, the form is cancelled. With two rounds, a third
                ' opening is cancelled, which ends a handler that keeps asking.
                If count >= rounds.Length Then f.DialogResult = DialogResult.Cancel : Continue For
                ' Only text boxes placed directly on the form are filled, in their Controls order.
                ' Boxes inside panels or group boxes are not reached.
                Dim boxes = f.Controls.OfType(Of TextBox).ToList()
                ' Math.Min covers both mismatches. A round shorter than the boxes leaves the extra
                ' boxes as they were, and extra values beyond the last box are dropped.
                For i = 0 To Math.Min(rounds(count).Length, boxes.Count) - 1
                    boxes(i).Text = rounds(count)(i)
                Next
                ' The count moves before OK closes the form, so the next opening reads the next
                ' round.
                count += 1
                f.DialogResult = DialogResult.OK
            Next
        End Sub

        ''' <summary>
        ''' After disposal, dialogs opened later are no longer answered, so each Using block limits
        ''' the answers to the call inside it.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
        End Sub
    End Class

    ' A new patient through the window, with an unpaid visit today (room 01, type 04; outpatient unless weibgu says).
    Private Function Patient(w As frmJupsu, name As String, Optional weibgu As String = "2", Optional amount As Integer = 4500) As String
        ' The patient goes through the window's own new-chart and save handlers. The chart number
        ' is read back from txtChartNum after saving rather than chosen by the test.
        w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
        w.txtSuname.Text = name
        w.txtJumin.Text = "8001011234567"
        Raise(w, "btnSave_Click", w, EventArgs.Empty)
        Dim chart = w.txtChartNum.Text
        ' The visit is inserted straight into sd with the paid amount and the share both equal to
        ' amount, and the total three times it. With the default 4500, that is 4500, 4500 and
        ' 13500. The waiting-list test expects the first of these as "4,500".
        My_EXECUTE(myCon, "INSERT INTO sd (sd_saup, sd_weibgu, sd_chart, sd_yuhyung, sd_ymd, sd_time, sd_suname, sd_jinchal, sd_kwamok, sd_sunapkumak, sd_boninkumak, sd_chongkumak) " &
                          $"VALUES ('01', '{weibgu}', '{chart}', '04', '{today}', '{Format(Now, "HH:mm:ss")}', '{name}', '01', '01', {amount}, {amount}, {amount * 3})")
        Return chart
    End Function

    ''' <summary>
    ''' Adds one payment entry to this year's sn table. num1 is fixed at '1', and num2 numbers the
    ''' entries of one payment. cash and card are what that entry paid, and bonin is the share,
    ''' which the tests repeat on every entry of a split payment.
    ''' </summary>
    Private Sub Paid(chart As String, name As String, num2 As Integer, cash As Integer, card As Integer, bonin As Integer)
        My_EXECUTE(myCon, $"INSERT INTO sn{Left(today, 4)} (sn_saup, sn_weibgu, sn_chart, sn_yuhyung, sn_ymd, sn_time, sn_jinchal, sn_sunapgu, sn_magamgu, sn_suname, sn_username, sn_num1, sn_num2, sn_cash, sn_card, sn_boninkumak) " &
                          $"VALUES ('01', '2', '{chart}', '04', '{today}', '{Format(Now, "HH:mm:ss")}', '01', '1', '2', '{name}', 'admin', '1', {num2}, {cash}, {card}, {bonin})")
    End Sub

    ' The chart's order history table (d + the next thousand), made as the EMR would.
    Private Shared Function OrderTable(chart As String) As String
        ' Rounds the chart up to the next thousand. Chart 12345 gives 12345 \ 1000 = 12, then 13 ×
        ' 1000 = 13000, so the table is d00013000. Chart 1000 gives d00002000. CLng throws on a
        ' chart that isn't numeric.
        Dim table = "d" & Format((CLng(chart) \ 1000 + 1) * 1000, "00000000")
        My_EXECUTE(myCon, $"CREATE TABLE IF NOT EXISTS {table} LIKE tpl_dd")
        Return table
    End Function

    ' Loads a sheet as its tab does and makes the chart's row the active one.
    Private Shared Function Pick(sd As frmSprSd, sheet As Integer, chart As String) As Integer
        ' Raising the tab handler reloads the sheet from the database, so Pick also reflects rows
        ' changed since the last load. Sheet 0 holds waiting visits and sheet 1 completed ones.
        Raise(sd, "sprSd_SheetTabClick", sd.sprSd, New FarPoint.Win.Spread.SheetTabClickEventArgs(sheet))
        With sd.sprSd.Sheets(sheet)
            ' DefaultIfEmpty(-1) makes a missing chart return -1 instead of throwing. That lets a
            ' test assert that a row has left the list.
            Dim row = Enumerable.Range(0, .RowCount).Where(Function(r) .Cells(r, .Columns("차트번호").Index).Text = chart).DefaultIfEmpty(-1).First()
            ' Menu handlers act on the active row, so the found row is made active (column 1)
            ' before they are raised.
            If row >= 0 Then .SetActiveCell(row, 1)
            Return row
        End With
    End Function

    ' The laid-out text of the PDF page (README's CUPS-PDF printer, ~/PDF) that holds key; waits for it up to 20 s.
    Private Shared Function PdfText(key As String) As String
        ' Polls ~/PDF every 200 ms until the 20-second deadline. Only files written within the
        ' last minute are read, so older runs' printouts are ignored. If no page contains key in
        ' time, the result is "".
        Dim until = Now.AddSeconds(20), dir = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Do
            ' cups-pdf makes the folder with its first printout.
            For Each f In If(Directory.Exists(dir), New DirectoryInfo(dir).GetFiles("*.pdf"), Array.Empty(Of FileInfo)()).Where(Function(x) x.LastWriteTime > Now.AddMinutes(-1))
                ' -layout keeps the printed columns aligned, and "-" sends the text to standard
                ' output. The receipt test's right-edge regex depends on that alignment.
                Using p = Process.Start(New ProcessStartInfo("pdftotext", $"-layout ""{f.FullName}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim text = p.StandardOutput.ReadToEnd()
                    If text.Contains(key) Then Return text
                End Using
            Next
            ' Lets the window's message loop run between polls, since the test is on the UI
            ' thread.
            Application.DoEvents() : Threading.Thread.Sleep(200)
        Loop While Now < until
        Return ""
    End Function

    <Fact>
    Public Sub WaitingList_ShowsTheUnpaidVisit_MarkedWhenItHasAPrescription()
        Using d As New Dialogs
            Dim w = Open()
            Dim plain = Patient(w, "Sd Plain" & Now.Ticks)
            Dim withRx = Patient(w, "Sd Rx" & Now.Ticks)
            ' A kb row for this chart, dated today with kb_dd set to the day of the month. The
            ' test expects it to turn the chart cell yellow while the plain visit stays white.
            My_EXECUTE(myCon, $"INSERT INTO {WSREC.JinryoDir}01.kb{Left(today, 6)} (kb_saup, kb_weibgu, kb_chart, kb_yuhyung, kb_jinchal, kb_ymd, kb_dd) VALUES ('01', '2', '{withRx}', '04', '01', '{today}', '{Right(today, 2)}')")
            Dim sd = w._frmSprSd
            Dim row = Pick(sd, 0, withRx)
            Dim sheet = sd.sprSd.Sheets(0)
            Assert.True(row >= 0)
            Assert.Equal("4,500", sheet.Cells(row, sheet.Columns("수납금액").Index).Text)
            Assert.Equal("보험", sheet.Cells(row, sheet.Columns("유형").Index).Text)
            Assert.Equal(Drawing.Color.Yellow, sheet.Cells(row, sheet.Columns("차트번호").Index).BackColor)
            Assert.Equal(Drawing.Color.White, sheet.Cells(Pick(sd, 0, plain), sheet.Columns("차트번호").Index).BackColor)
            ' The label is expected to show the count of today's sd rows not marked '1' in
            ' sd_sunapchk, followed by " 건 ".
            Assert.Equal(My_SELECT(myCon, $"SELECT 1 FROM sd WHERE sd_ymd = '{today}' AND sd_sunapchk <> '1'").Rows.Count & " 건 ", w.lblSnWe.Text)
            ' A paid visit leaves the list.
            My_EXECUTE(myCon, $"UPDATE sd SET sd_sunapchk = '1' WHERE sd_chart = '{plain}'")
            ' Pick reloads sheet 0, so the updated row is gone and -1 comes back.
            Assert.Equal(-1, Pick(sd, 0, plain))
            ' The header search finds a row by its chart number.
            sheet.SetActiveCell(0, 0)
            sd.txtsdChart.Text = withRx
            ' Only Enter is sent; the handler is expected to look up the typed chart and make its
            ' row active.
            Raise(sd, "txtsdChart_KeyDown", sd.txtsdChart, New KeyEventArgs(Keys.Enter))
            Assert.Equal(withRx, sheet.Cells(sheet.ActiveRowIndex, sheet.Columns("차트번호").Index).Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WaitingList_KeepsToTheSavedRooms_AtLoadAndOnRefresh()
        ' DgChoiceJin is saved to the user settings so that a freshly opened window reads it.
        ' Finally sets it back to Nothing and saves, so later tests see every room again.
        Dim st As New talteVio.My.MySettings With {.DgChoiceJin = New Specialized.StringCollection From {"01"}}
        st.Save()
        Try
            Using d As New Dialogs
                Dim w = Open()
                Dim mine = Patient(w, "Sd 내과" & Now.Ticks), other = Patient(w, "Sd 외과" & Now.Ticks)
                ' The second visit is moved to room 02 after creation, so it falls outside the
                ' saved room 01.
                My_EXECUTE(myCon, $"UPDATE sd SET sd_jinchal = '02' WHERE sd_chart = '{other}'")
                Dim listed = Function()
                                 With w._frmSprSd.sprSd.Sheets(0)
                                     Return Enumerable.Range(0, .RowCount).Select(Function(r) .Cells(r, .Columns("차트번호").Index).Text).ToList()
                                 End With
                             End Function
                ' The timer tick covers the refresh path; reopening the window below covers the
                ' load path.
                Raise(w, "Timer1_Tick", EventArgs.Empty)
                Assert.Contains(mine, listed())
                Assert.DoesNotContain(other, listed())
                w = Open()
                Assert.Contains(mine, listed())
                Assert.DoesNotContain(other, listed())
                w.Close()
            End Using
        Finally
            st.DgChoiceJin = Nothing
            st.Save()
        End Try
    End Sub

    <Fact>
    Public Sub CompletedList_AddsTheEntriesOfAReceipt()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Sn Done" & Now.Ticks
            Dim chart = Patient(w, name)
            ' Two entries of one payment: cash 2,000 and card 4,000, each carrying the 6,000
            ' share.
            Paid(chart, name, 1, 2000, 0, 6000)
            Paid(chart, name, 2, 0, 4000, 6000)
            Dim sd = w._frmSprSd
            Dim row = Pick(sd, 1, chart)
            With sd.sprSd.Sheets(1)
                ' The row found shows 6,000 in column 0, not 12,000, and entry number 2 in snnum2.
                ' "외래" follows from weibgu '2' in Paid.
                Assert.Equal("6,000", .Cells(row, 0).Text)
                Assert.Equal("2", .Cells(row, .Columns("snnum2").Index).Text)
                Assert.Equal("외래", .Cells(row, .Columns("외입").Index).Text)
            End With
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ChangingAPayment_RewritesItsEntry_AndMustAddUpToTheShare()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Sn Change" & Now.Ticks
            Dim chart = Patient(w, name)
            Paid(chart, name, 1, 5000, 0, 5000)
            Dim sd = w._frmSprSd
            Pick(sd, 1, chart)
            ' 1000 + 3000 falls short of the 5,000 share: the form is asked again, then cash 2000 / card 3000 is kept.
            Using a As New Answer("수납내역변경", {"1000", "3000"}, {"2000", "3000"})
                Raise(sd, "mnuSSunap_Click", sd.mnuSSunap, EventArgs.Empty)
            End Using
            ' The refusal of the first round is a message box naming the share.
            Assert.Contains(d.Texts, Function(t) t.Contains("본인부담 5,000"))
            Dim sn = My_SELECT(myCon, $"SELECT sn_cash, sn_card, sn_username FROM sn{Left(today, 4)} WHERE sn_chart = '{chart}'")
            ' Only one sn row exists, and it is rewritten in place with the second round's cash
            ' and card. The user stays admin.
            Assert.Equal("2000/3000/admin", $"{sn.Rows(0)(0)}/{sn.Rows(0)(1)}/{sn.Rows(0)(2)}")
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ChangingASplitPayment_ChangesTheEntryChosenInThePanel()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Sn Split" & Now.Ticks
            Dim chart = Patient(w, name)
            Paid(chart, name, 1, 2000, 0, 6000)
            Paid(chart, name, 2, 4000, 0, 6000)
            Dim sd = w._frmSprSd
            Pick(sd, 1, chart)
            ' With two entries, the menu opens the pnlSn panel listing one row per entry instead
            ' of going straight to the form.
            Raise(sd, "mnuSSunap_Click", sd.mnuSSunap, EventArgs.Empty)
            Assert.True(sd.pnlSn.Visible)
            Assert.Equal(2, sd.sprSunap.ActiveSheet.RowCount)
            ' With nothing checked in column 0, the change is refused with a message.
            Raise(sd, "cmdChange_Click", sd.cmdChange, EventArgs.Empty)
            Assert.Contains(d.Texts, Function(t) t.Contains("변경할 수납건을 선택하세요"))
            sd.sprSunap.ActiveSheet.Cells(1, 0).Value = True
            ' The second entry becomes card; with the first entry's 2,000 it still makes the 6,000 share.
            Using a As New Answer("수납내역변경", {"0", "4000"})
                Raise(sd, "cmdChange_Click", sd.cmdChange, EventArgs.Empty)
            End Using
            Assert.False(sd.pnlSn.Visible)
            ' Sorted by sn_num2, so row 0 is entry 1 (unchanged) and row 1 is the one changed to
            ' card 4,000. In total 2,000 + 0 + 0 + 4,000 = 6,000.
            Dim sn = My_SELECT(myCon, $"SELECT sn_cash, sn_card FROM sn{Left(today, 4)} WHERE sn_chart = '{chart}' ORDER BY sn_num2")
            Assert.Equal("2000/0 0/4000", $"{sn.Rows(0)(0)}/{sn.Rows(0)(1)} {sn.Rows(1)(0)}/{sn.Rows(1)(1)}")
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptReprint_FindsTheStoredReceipt_AndNeedsThePrintRight()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Sn Receipt" & Now.Ticks
            Dim chart = Patient(w, name)
            ' A split payment: each entry carries the whole 4,500 share.
            Paid(chart, name, 1, 2000, 0, 4500)
            Paid(chart, name, 2, 0, 2500, 4500)
            Dim sd = w._frmSprSd
            Pick(sd, 1, chart)
            ' Which reprint runs depends on the sender. mnuSYongPrint gives the receipt here, and
            ' mnuSCherPrint gives the prescription in the next test.
            Raise(sd, "RePirnt", sd.mnuSYongPrint, EventArgs.Empty)
            Assert.DoesNotContain(d.Texts, Function(t) t.Contains("영수증 자료가 없습니다") OrElse t.Contains("권한이 없습니다"))
            ' On README's PDF printer (.ci/run sets it up) the page shows the share once and what each entry paid;
            ' the amounts at the right edge, top down: total, insurer, patient share, non-covered, discount, unpaid, cash, card, cash receipt.
            Dim amounts = Text.RegularExpressions.Regex.Matches(PdfText(name), "\s{10,}([\d,]+)$", Text.RegularExpressions.RegexOptions.Multiline).Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Groups(1).Value)
            Assert.EndsWith("0 0 4,500 0 0 0 2,000 2,500 0", String.Join(" ", amounts))
            ' Clears the print right for this one call, and Finally sets it back to "1" so later
            ' tests can print.
            jUsrR.aPrint = "0"
            Try
                Raise(sd, "RePirnt", sd.mnuSYongPrint, EventArgs.Empty)
            Finally
                jUsrR.aPrint = "1"
            End Try
            Assert.Contains(d.Texts, Function(t) t.Contains("`인쇄`권한이 없습니다"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PrescriptionReprint_NeedsTheVisitsPrescription()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = Patient(w, "Rx Reprint" & Now.Ticks)
            ' The order table has to exist even though it stays empty. Without it, the
            ' prescription path would fail on a missing table instead of reaching its messages.
            OrderTable(chart)
            Dim sd = w._frmSprSd
            Pick(sd, 0, chart)
            Raise(sd, "RePirnt", sd.mnuSCherPrint, EventArgs.Empty)
            Assert.Contains(d.Texts, Function(t) t.Contains("처방전이 없습니다"))
            My_EXECUTE(myCon, $"INSERT INTO {WSREC.JinryoDir}01.kb{Left(today, 6)} (kb_saup, kb_weibgu, kb_chart, kb_yuhyung, kb_jinchal, kb_ymd, kb_dd) VALUES ('01', '2', '{chart}', '04', '01', '{today}', '{Right(today, 2)}')")
            ' Cleared so the next assertion sees only the second reprint's messages.
            d.Texts.Clear()
            Raise(sd, "RePirnt", sd.mnuSCherPrint, EventArgs.Empty)
            ' The prescription is found; its slip lists the visit's drugs, and there are none yet.
            Assert.Contains(d.Texts, Function(t) t.Contains("처방 내역이 없습니다"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Orders_ListTheVisitsItemsInThePanel()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = Patient(w, "Dd Orders" & Now.Ticks)
            Dim table = OrderTable(chart)
            Dim sd = w._frmSprSd
            Pick(sd, 0, chart)
            Raise(sd, "mnuSOrder_Click", sd.mnuSOrder, EventArgs.Empty)
            ' The panel's message for a visit with no rows in its order table.
            Assert.Contains(d.Texts, Function(t) t.Contains("자료가 없습니다"))
            ' One order row for today's visit, in gubun 'B', with dd_yewe '52'. The panel is
            ' expected to list its code and name and show its third cell red.
            My_EXECUTE(myCon, $"INSERT INTO {table} (dd_saup, dd_weibgu, dd_chart, dd_yuhyung, dd_jinchal, dd_ymd, dd_gubun, dd_code, dd_myung, dd_ilto, dd_chongto, dd_yewe) VALUES " &
                              $"('01', '2', '{chart}', '04', '01', '{today}', 'B', 'A001', 'Tylenol', '3', '3', '52')")
            Raise(sd, "mnuSOrder_Click", sd.mnuSOrder, EventArgs.Empty)
            Assert.True(sd.pnlNNN.Visible)
            With sd.sprJy.ActiveSheet
                Assert.Equal("A001 Tylenol", .Cells(0, 0).Text & " " & .Cells(0, 1).Text)
                Assert.Equal(Drawing.Color.Red, .Cells(0, 2).ForeColor)
            End With
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Booking_FromAPaymentRow_WritesTheAppointment()
        Using d As New Dialogs
            Dim w = Open()
            Dim chart = Patient(w, "Yk Next" & Now.Ticks)
            Dim sd = w._frmSprSd
            Pick(sd, 0, chart)
            ' Seven days ahead, as yyyyMMdd, typed into the booking form's first box.
            Dim next7 = Format(Date.Today.AddDays(7), "yyyyMMdd")
            ' The text boxes take the date, the time and the reason, in that order.
            Using a As New Answer("예약", {next7, "1030", "follow-up"})
                Raise(sd, "mnuYk_Click", sd.mnuYk, EventArgs.Empty)
            End Using
            Dim yk = My_SELECT(myCon, $"SELECT yk_ykymd, yk_yktime, yk_jinchal, yk_yuhyung, yk_sayu FROM yk WHERE yk_chart = '{chart}'")
            ' The time typed as "1030" is stored as "103000". Room 01 and type 04 are the values
            ' Patient wrote into the visit.
            Assert.Equal($"{next7} 103000 01 04 follow-up", String.Join(" ", yk.Rows(0).ItemArray))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickingAVisit_LoadsThePatient_WithTheInpatientBalance()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Ib Balance" & Now.Ticks
            ' An inpatient visit (weibgu "1") of 120,000, which the balance field is expected to
            ' show after loading.
            Dim chart = Patient(w, name, "1", 120000)
            ' Clears the window first, so the chart, name and balance checked below can only come
            ' from the double-click.
            w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
            Dim sd = w._frmSprSd
            Dim row = Pick(sd, 0, chart)
            ' Both setup flags are on only for the double-click, and Finally puts them back to "".
            WSREC.Setup199 = "Y" : WSREC.Setup153 = "Y"
            Try
                Raise(sd, "sprSd_CellDoubleClick", sd.sprSd, New FarPoint.Win.Spread.CellClickEventArgs(sd.sprSd.Sheets(0), row, 1, 0, 0, MouseButtons.Left, False, False))
            Finally
                WSREC.Setup199 = "" : WSREC.Setup153 = ""
            End Try
            Assert.Equal(chart, w.txtChartNum.Text)
            Assert.Equal(name, w.txtSuname.Text)
            Assert.Equal("120,000", w.txtIbwonMisu.Text)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WaitingListPrint_ListsTheDaysReceptions_AndTheWardModeFiltersBySex()
        Using d As New Dialogs
            Dim w = Open()
            Dim charts As New List(Of String)
            ' The two jumins differ only in the seventh digit (2, then 1), which also becomes the
            ' name suffix. In the ward-mode check, the "2" patient is expected and the "1" patient
            ' is not.
            For Each jumin In {"8202022234567", "8202021234567"}
                w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
                w.txtSuname.Text = "Print" & jumin.Substring(6, 1)
                w.txtJumin.Text = jumin
                Raise(w, "btnJupsu_Click", w, EventArgs.Empty)
                ' The highest chart in jd, read right after each reception, is taken as the chart
                ' just received.
                charts.Add(My_SELECT(myCon, "SELECT MAX(jd_chart) FROM jd").Rows(0)(0).ToString)
            Next
            ' The host's 접수 list (clsEMRJupsu.DaegiP).
            Call New clsEMRJupsu().DaegiP(myCon, WSREC, WKSREC, New userRecord With {.ID = "admin"}, BasePath)
            Dim p = Application.OpenForms.OfType(Of frmDaegiP).Last()
            Raise(p, "btnStart_Click", p, EventArgs.Empty)
            ' Reads the text of one column down every row of the given sheet of the open list
            ' form.
            Dim listed = Function(sheet As Integer, col As Integer) Enumerable.Range(0, p.sprJd.Sheets(sheet).RowCount).Select(Function(r) p.sprJd.Sheets(sheet).Cells(r, col).Text).ToList()
            Assert.Contains(charts(0), listed(0, 3))
            Assert.Contains(charts(1), listed(0, 3))
            p.Close()
            ' The 접수대기 list opened from the main window, women only.
            Raise(w, "mnuDaegiJsd_Click", w, EventArgs.Empty)
            p = Application.OpenForms.OfType(Of frmDaegiP).Last()
            p.OptF.Checked = True
            Raise(p, "btnStart_Click", p, EventArgs.Empty)
            ' The main-window list is checked on sheet 2, with the chart in column 4. The other
            ' list used sheet 0, column 3.
            Assert.Contains(charts(0), listed(2, 4))
            Dim jdTime = Value("SELECT jd_time FROM jd WHERE jd_chart = @p0", charts(0))
            ' jd_time is stored as HHmmss, and column 7 is expected to show it as HH:mm. For
            ' example, 093015 appears as 09:30.
            Assert.Contains($"{jdTime.Substring(0, 2)}:{jdTime.Substring(2, 2)}", listed(2, 7))
            Assert.DoesNotContain(charts(1), listed(2, 4))
            p.Close()
            w.Close()
        End Using
    End Sub
End Class
