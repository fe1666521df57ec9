' Shows a three-sheet Spread grid: sheet 0 lists waiting entries from jsd, sheet 1 lists patients
' admitted on the main form's date, and sheet 2 lists everyone still admitted on that date, both
' from it with a type column looked up in ich. Tab clicks choose which loader refills its sheet.
' Right-clicking header column 0 or 2 opens a search box whose Enter key refills the active sheet
' by chart number or name. Double-clicking a row hands its chart number to a reflected clsWonmu
' object and reloads sheet 0. Every loader reads dates, labels or the progress bar from MainForm,
' so it must be set before any of them runs.
Imports System.Runtime.CompilerServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup.clsVarSetup
Imports MySql.Data.MySqlClient

Public Class frmSprIt
    ''' <summary>
    ''' Declared without a type, so it is Object and every member used on it (optJupsu, JupYmd,
    ''' dBar2, lblTeDaegiinwon) is resolved late, at run time.
    ''' </summary>
    Public MainForm    '<--  EMR 메인 프로그램 폼 변수

    ''' <summary>
    ''' Each SprHeader_Ctrl call pairs a search box with a header column: column 0 for chart number
    ''' and column 2 for patient name. The search boxes stay hidden until the right-click handler
    ''' shows one.
    ''' </summary>
    Public Sub New(ByVal frmJupsu As frmJupsu)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SprHeader_Ctrl(sprIt, 0, txtIbSearch1, 0, -1) '입원 대기 : 차트번호
        SprHeader_Ctrl(sprIt, 2, txtIbSearch2, 0, -1) '재원현황 : 환자성명
        ' txtIbSearch2 is not given a Tag here, and any Tag other than 1 sends the key handler to
        ' the name search.
        txtIbSearch1.Tag = 1 ' txtIbSearchKeyDown: Tag 1 searches by chart number
    End Sub

    ''' <summary>
    ''' A left click anywhere hides both search boxes. A right click first makes the clicked cell
    ''' active, so the context menu and the cancel routine act on that row.
    ''' </summary>
    Private Sub sprIt_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprIt.CellClick
        If e.Button = MouseButtons.Left Then
            txtIbSearch1.Visible = False
            txtIbSearch2.Visible = False
        ElseIf e.Button = MouseButtons.Right Then
            SetActiveCell_RClick(sender, e)
            Dim sheet As FpSpread = sprIt
            Dim view As SheetView = sheet.Sheets(2)
            ' Only a right click on a column header opens a search box, and it is emptied and
            ' focused so the Enter handler gets fresh input. Any other cell closes both boxes.
            If e.Column = 0 And e.ColumnHeader = True Then
                txtIbSearch1.Visible = True
                txtIbSearch1.Text = ""
                txtIbSearch2.Visible = False
                txtIbSearch1.Focus()
            ElseIf e.Column = 2 And e.ColumnHeader = True Then
                txtIbSearch1.Visible = False
                txtIbSearch2.Visible = True
                txtIbSearch2.Text = "" '환자성명
                txtIbSearch2.Focus()
            Else
                txtIbSearch1.Visible = False
                txtIbSearch2.Visible = False
            End If
            ' The cancel-waiting menu item is shown only on sheet 0, since only rows built by
            ' JsdQuery carry the jsd DataRow in their Tag that IbDaegiCancel needs.
            If sheet.ActiveSheetIndex = 0 Then
                tsmIbDaegiCancel.Visible = True
            Else
                tsmIbDaegiCancel.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Header double-clicks are ignored. For data rows, the grid's own double-click action is
    ''' cancelled and the chart number in column 0 of the active sheet is passed to ItLoad. Sheet 0
    ''' is then reloaded whichever sheet was active, because a patient loaded this way may have left
    ''' the waiting list.
    ''' </summary>
    Private Sub sprIt_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprIt.CellDoubleClick
        If e.ColumnHeader = True Then Exit Sub

        ' The object comes from the DLL by reflection and is held as Object, so ItLoad is bound
        ' late with the shared connection and setup records.
        Dim usrMain As Object = DllReflection("pelnodexWonmu.dll", "clsWonmu")
        e.Cancel = True

        Dim ChtNo As String = sprIt.ActiveSheet.Cells(e.Row, 0).Text()
        usrMain.ItLoad(myCon, WSREC, WKSREC, ChtNo, jUsrR)
        JsdQuery(sprIt, "1")
    End Sub

    ''' <summary>
    ''' The clicked tab is made active with its first cell selected before its loader runs. Tab 2
    ''' calls ItRead, tab 1 calls ItMyung and any other tab calls JsdQuery for waiting entries.
    ''' </summary>
    Private Sub sprIt_SheetTabClick(sender As Object, e As SheetTabClickEventArgs) Handles sprIt.SheetTabClick
        With sprIt
            .ActiveSheetIndex = e.SheetTabIndex
            .Sheets(e.SheetTabIndex).SetActiveCell(0, 0)

            If e.SheetTabIndex = 2 Then  '재원현황
                ItRead()
            ElseIf e.SheetTabIndex = 1 Then   '당일입원명단
                ItMyung()
            Else
                JsdQuery(sprIt, "1")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills sheet 0 with jsd entries for one date, whatever the Gubun. Gubun "1" keeps rows with
    ''' jsd_chk '0', and Gubun "2" keeps the jsd_chk range from '1' (exclusive) to '13'. The date
    ''' comes from the main form only when its matching option box is checked, otherwise it is today
    ''' as yyyyMMdd.
    ''' </summary>
    Sub JsdQuery(ByVal sprObj As FpSpread, ByVal Gubun As String)

        Dim Rs As DataTable

        Dim strSQL As String = ""
        Dim strYmd As String = ""
        Dim Row As Long = 0
        Dim strTime As String

        ' Any Gubun other than "1" or "2" leaves strYmd empty, so the query asks for jsd_ymd = ''.
        If Gubun = "1" Then
            If CheckState.Checked = MainForm.optJupsu.CheckState Then
                MainForm.JupYmd(strYmd)
            Else
                strYmd = Date.Today.ToString("yyyyMMdd")
            End If
        ElseIf Gubun = "2" Then
            If CheckState.Checked = MainForm.OptSunap.CheckState Then
                MainForm.Snymd(strYmd)
            Else
                strYmd = Date.Today.ToString("yyyyMMdd")
            End If
        End If
        '조건 설정
        With sprObj.Sheets(0)
            ' The sheet is cleared before the query runs, so the early exit below still leaves it
            ' empty rather than showing stale rows.
            If .RowCount > 0 Then .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        strSQL = " SELECT * FROM jsd "
        strSQL += " WHERE jsd_ymd = '" & strYmd & "' "
        strSQL += " AND jsd_gubun = '" & Gubun & "' "
        If Gubun = "1" Then
            strSQL = strSQL & " AND jsd_chk = '0' "
        ElseIf Gubun = "2" Then
            strSQL = strSQL & " AND  jsd_chk > '1'  AND jsd_chk <= '13' "
        End If
        ' Drops any entry whose chart already has an it row admitted on the same date, so a
        ' patient leaves this list once admitted.
        strSQL = strSQL & " and NOT EXISTS(
                SELECT 1 FROM it
                WHERE it_chart = jsd_chart
                AND it_ibymd = jsd_ymd                
				)
				 ORDER BY jsd_time ASC "

        Rs = My_SELECT(myCon, strSQL, WSREC.DBDir)

        ' With admission turned off in WSREC, waiting entries are never shown. The sheet stays
        ' empty and the count label keeps its previous text.
        If Gubun = "1" And WSREC.IbwonYn = False Then '입원대기
            Rs.Dispose()
            Exit Sub
        End If

        With sprObj.Sheets(0)
            If Rs.Rows.Count > 0 Then
                For Each Row2 As DataRow In Rs.Rows
                    ' RowCount grows one row at a time, so Row always points at the row just
                    ' added.
                    .RowCount = Row + 1
                    strTime = Trim(Row2("jsd_time") & "")
                    ' The whole DataRow is kept in the Tag of column 0. IbDaegiCancel later
                    ' rebuilds its delete key from it.
                    .Cells(Row, 0).Tag = Row2
                    .Cells(Row, 0).Text = Trim(Row2("jsd_chart") & "")
                    .Cells(Row, 1).Text = Trim(Row2("jsd_yuhyung") & "")
                    .Cells(Row, 2).Text = Trim(Row2("jsd_suname") & "")
                    ' Keeps the first four characters of jsd_time as a number, so "093015" becomes
                    ' 930 and is shown as "09:30".
                    If strTime <> "" Then .Cells(Row, 3).Text = Format(Val(Microsoft.VisualBasic.Left(strTime, 4)), "00:00")
                    .Cells(Row, 4).Text = Trim(Row2("jsd_jinchal") & "")
                    .Cells(Row, 5).Text = Trim(Row2("jsd_Sex") & "")
                    .Cells(Row, 6).Text = Trim(Row2("jsd_nai") & "") & "세"
                    ' The birth date is looked up by chart number and formatted as a number, so
                    ' 19800512 becomes "1980-05-12". An empty result gives Val 0.
                    .Cells(Row, 7).Text = Format(Val(wjBirthSeek(Trim(Row2("jsd_chart") & ""), "", "")), "0000-00-00")
                    If Gubun = "2" Then .Cells(Row, 8).Text = Trim(Row2("jsd_saup") & "") '구분이 "예약"일 경우 사업자
                    ' The insurance type is written untrimmed and only when it is non-empty.
                    If Row2("jsd_jongbl") <> "" Then .Cells(Row, 9).Text = Row2("jsd_jongbl") '입원대기 종별
                    .Cells(Row, 10).Text = Format(Val(Row2("jsd_ymd")), "0000-00-00")
                    .Cells(Row, 11).Text = Trim(Row2("jsd_kwamok") & "")
                    Row += 1
                Next
            End If
        End With

        ' Row now equals the number of rows written, and it is shown on the main form as the
        ' waiting count.
        MainForm.lblTeDaegiinwon.Text = CStr(Row) & " 명"

        Rs.Dispose()

    End Sub

    ''' <summary>
    ''' Fills sheet 1 with it rows whose admission date equals the main form's date, in
    ''' admission-time order. For each row, ich is queried separately for the type with ch_jabo
    ''' below '1'.
    ''' </summary>
    Private Sub ItMyung()

        Dim Rs1 As DataTable = Nothing
        Dim strSQL1 As String = ""
        Dim strJYmd As String = ""
        Dim Row As Long
        Dim strChart As String = ""
        Dim StrYuhyung As String = ""
        Dim strYmd As String = ""
        Dim Rs2 As DataTable = Nothing
        Dim strSQL2 As String = ""
        Dim strIbymd As String = ""
        Dim strSex As String = ""
        Dim strAge As String = ""

        MainForm.JupYmd(strJYmd)

        With sprIt.Sheets(1)
            If .RowCount > 0 Then .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        strSQL1 = " SELECT it_chart, it_suname, it_ibymd, it_jinchal, it_bscode, it_enctype, it_birthday, it_sex FROM it "
        strSQL1 = strSQL1 & " WHERE it_ibymd = '" & strJYmd & "' "

        strSQL1 = strSQL1 & " ORDER BY it_ibtime ASC "

        Rs1 = My_SELECT(myCon, strSQL1, WSREC.DBDir)

        If Rs1.Rows.Count > 0 Then
            Row = 0
            For Each Row1 As DataRow In Rs1.Rows
                ' DoEvents between rows keeps the form responsive while the per-row ich queries
                ' run.
                Application.DoEvents()

                With sprIt.Sheets(1)
                    .RowCount = Row + 1
                    strChart = Trim(Row1("it_chart") & "")
                    strIbymd = Trim(Row1("it_ibymd") & "")
                    strSex = Trim(Row1("it_sex") & "")
                    strYmd = Trim(Row1("it_birthday") & "")
                    ' Val reads the leading digits of the first three characters of AgeCalculate's
                    ' result and ignores what follows.
                    strAge = Val(Microsoft.VisualBasic.Left(AgeCalculate(strJYmd, strYmd), 3))
                    .Cells(Row, 0).Text = strChart
                    .Cells(Row, 3).Text = Format(Val(strIbymd), "0000-00-00")

                    strSQL2 = " SELECT ch_yuhyung FROM ich "
                    strSQL2 = strSQL2 & " WHERE ch_chart = '" & strChart & "' "
                    strSQL2 = strSQL2 & " AND ch_ibymd = '" & strIbymd & "' "
                    strSQL2 = strSQL2 & " AND ch_jabo < '1' "

                    Rs2 = My_SELECT(myCon, strSQL2, WSREC.DBDir)
                    If Rs2.Rows.Count > 0 Then
                        ' This query has no ORDER BY, so when several ich rows match, the type
                        ' shown is whichever the database returns first.
                        StrYuhyung = Trim(Rs2.Select()(0).Item("ch_yuhyung"))
                    Else
                        StrYuhyung = ""
                    End If
                    Rs2.Dispose()

                    .Cells(Row, 1).Text = StrYuhyung
                    .Cells(Row, 2).Text = Trim(Row1("it_suname") & "")
                    .Cells(Row, 4).Text = strSex   '성별
                    .Cells(Row, 5).Text = strAge   '나이
                    .Cells(Row, 6).Text = Dtrim(strYmd)  '생년월일
                    .Cells(Row, 7).Text = Trim(Row1("it_jinchal") & "")  '진료실
                    ' The room code is split into characters 1-3, 4-7 and 8-9, so "101020301"
                    ' shows as "101/0203/01". An empty code shows nothing.
                    .Cells(Row, 8).Text = IIf(Row1("it_bscode") <> "", Mid(Row1("it_bscode"), 1, 3) & "/" & Mid(Row1("it_bscode"), 4, 4) & "/" & Mid(Row1("it_bscode"), 8, 2), "") '병실
                End With
                Row = Row + 1
            Next
        End If
        Rs1.Dispose()

    End Sub

    ''' <summary>
    ''' Fills sheet 2 with patients admitted on or before the main form's date whose discharge date
    ''' is empty or not earlier than it, ordered by chart. The main form's progress bar tracks the
    ''' per-row ich lookups.
    ''' </summary>
    Private Sub ItRead()

        Dim strSQL1 As String
        Dim Rs1 As DataTable = Nothing
        Dim strJYmd As String = ""
        Dim Row As Integer
        Dim strChart As String
        Dim StrYuhyung As String = ""
        Dim strIbymd As String
        Dim TotCount As Integer
        Dim strSex As String
        Dim strAge As String = ""
        Dim Rs3 As DataTable = Nothing
        Dim strSQL3 As String

        MainForm.JupYmd(strJYmd)

        MainForm.dBar2.Visible = True

        With sprIt.Sheets(2)
            If .RowCount > 0 Then .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        strSQL1 = " SELECT DISTINCT it_chart ,  it_ibymd , it_suname ,it_teymd, it_jinchal, it_bscode, it_enctype, it_birthday, it_sex FROM it   "

        strSQL1 = strSQL1 & " WHERE  it_ibymd <= '" & strJYmd & "'"
        strSQL1 = strSQL1 & " AND (it_teymd = '' or it_teymd >= '" & strJYmd & "') "
        strSQL1 = strSQL1 & " ORDER BY it_chart"
        Rs1 = My_SELECT(myCon, strSQL1, WSREC.DBDir)
        Dim intCount As Integer = 0

        MainForm.dBar2.Value = 0
        TotCount = Rs1.Rows.Count

        With sprIt.Sheets(2)
            Row = 0
            ' Rows are sized once to the result count, so cells are written by index without
            ' growing the sheet.
            .RowCount = TotCount
            If Rs1.Rows.Count > 0 Then
                For Each ps1 As DataRow In Rs1.Rows
                    Application.DoEvents()
                    intCount += 1

                    strChart = Trim(ps1.Item("it_chart") & "")
                    strIbymd = Trim(ps1.Item("it_ibymd") & "")
                    ' Age is left blank when there is no birthday instead of calling AgeCalculate
                    ' on an empty string.
                    If Trim(ps1.Item("it_birthday") & "") <> "" Then
                        strAge = Val(AgeCalculate(strJYmd, Trim(ps1.Item("it_birthday") & "")).Substring(0, 3))
                    Else
                        strAge = ""
                    End If

                    strSex = Trim(ps1.Item("it_sex") & "")   'it_sex
                    .Cells(Row, 0).Text = strChart
                    .Cells(Row, 3).Text = Format(Val(strIbymd), "0000-00-00")
                    strSQL3 = " SELECT ch_yuhyung FROM ich "
                    strSQL3 = strSQL3 & " WHERE ch_chart = '" & strChart & " '"
                    strSQL3 = strSQL3 & " AND ch_ibymd = '" & strIbymd & "'"
                    ' The type is taken from the ich row with the latest ch_startymd, because the
                    ' first returned row is used.
                    strSQL3 = strSQL3 & "ORDER BY ch_startymd DESC"
                    Rs3 = My_SELECT(myCon, strSQL3, WSREC.DBDir)
                    If Rs3.Rows.Count > 0 Then
                        StrYuhyung = Trim(Rs3.Select()(0).Item("ch_yuhyung"))
                    Else
                        StrYuhyung = ""
                    End If
                    Rs3 = Nothing
                    .Cells(Row, 1).Text = StrYuhyung '유형
                    .Cells(Row, 2).Text = Trim(ps1.Item("it_suname") & "")  '수진자명
                    .Cells(Row, 4).Text = strSex   '성별
                    .Cells(Row, 5).Text = strAge   '나이
                    .Cells(Row, 6).Text = Dtrim(Trim(ps1.Item("it_birthday") & "")) '생년월일
                    .Cells(Row, 7).Text = Trim(ps1.Item("it_jinchal") & "")  '진료실
                    .Cells(Row, 8).Text = IIf(ps1.Item("it_bscode") <> "", Mid(ps1.Item("it_bscode"), 1, 3) & "/" & Mid(ps1.Item("it_bscode"), 4, 4) & "/" & Mid(ps1.Item("it_bscode"), 8, 2), "") '병실
                    Row = Row + 1
                    ' TotCount is at least 1 inside the loop. For example, the 3rd of 12 rows sets
                    ' the bar to 25.
                    MainForm.dBar2.Value = CLng((intCount / TotCount) * 100)
                Next ps1
            End If
        End With

        Rs1.Dispose()
        MainForm.dBar2.Visible = False

    End Sub

    ''' <summary>
    ''' Acts only on Enter. Tag 1 searches it by chart number, and anything else searches by exact
    ''' patient name. Matches must have an empty discharge date, an it_gubun other than 2 and an
    ''' admission on or before the main form's date.
    ''' </summary>
    Private Sub txtIbSearchKeyDown(sender As Object, e As KeyEventArgs) Handles txtIbSearch1.KeyDown, txtIbSearch2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim txt As DevComponents.DotNetBar.Controls.TextBoxX = CType(sender, DevComponents.DotNetBar.Controls.TextBoxX)
            Dim strWhere As String
            Dim strItem As String
            If txt.Tag = 1 Then '차트번호 검색
                ' Chart input is normalised to eight digits, so "1234" becomes "00001234".
                ' Non-numeric input becomes "00000000".
                txt.Text = Format(Val(txt.Text), "00000000") '차트 8리로 통일
                strItem = txt.Text
            Else '환자명 검색
                strItem = Trim(txt.Text)
            End If
            Dim Row As Double
            Dim strSQL As String
            Dim Rs1 As DataTable
            Dim strIbymd As String
            Dim strBirth As String
            Dim strSex As String
            Dim strAge As String
            Dim strChart As String
            Dim stryuhyung As String = ""
            Dim strJYmd As String = ""
            Dim Rs2 As DataTable = Nothing
            Dim strSQL2 As String
            MainForm.JupYmd(strJYmd)
            ' Results replace whatever sheet is active, not only sheet 2.
            With sprIt.ActiveSheet
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
                .RowCount = 0
            End With
            Row = 0

            strSQL = " SELECT * FROM it "
            strSQL = strSQL & " WHERE it_teymd = ''  AND  it_gubun <> 2"
            strSQL = strSQL & " AND it_ibymd <= '" & strJYmd & "'"
            If txt.Tag = 1 Then  '차트
                strSQL = strSQL & " AND it_chart  =  '" & MySqlHelper.EscapeString(strItem) & "'"
            Else
                strSQL = strSQL & " AND it_suname  =  '" & MySqlHelper.EscapeString(strItem) & "'"
            End If
            strSQL = strSQL & " ORDER BY it_chart ASC "
            Rs1 = My_SELECT(myCon, strSQL, WSREC.DBDir)

            If Rs1.Rows.Count > 0 Then
                With sprIt.ActiveSheet
                    For Each ps1 As DataRow In Rs1.Rows
                        .RowCount = Row + 1
                        strChart = Trim(ps1.Item("it_chart") & "")
                        strIbymd = Trim(ps1.Item("it_ibymd") & "")
                        strBirth = Trim(ps1.Item("it_birthday") & "")
                        strSex = Trim(ps1.Item("it_sex") & "")
                        ' Unlike ItRead, the age here is computed without first checking for an
                        ' empty birthday.
                        strAge = Val(AgeCalculate(strJYmd, strBirth).Substring(0, 3))
                        .Cells(Row, 0).Text = strChart
                        ' The admission date goes through Dtrim here, while the other loaders
                        ' format it as a number.
                        .Cells(Row, 3).Text = Dtrim(strIbymd)
                        strSQL2 = " SELECT ch_yuhyung FROM ich "
                        strSQL2 = strSQL2 & " WHERE ch_chart = '" & strChart & " '"
                        strSQL2 = strSQL2 & " AND ch_ibymd = '" & strIbymd & "'"
                        strSQL2 = strSQL2 & " AND ch_jabo = '0' "
                        strSQL2 = strSQL2 & " ORDER BY ch_startymd DESC "
                        Rs2 = My_SELECT(myCon, strSQL2, WSREC.DBDir)

                        If Rs2.Rows.Count > 0 Then
                            stryuhyung = Trim(Rs2.Select()(0).Item("ch_yuhyung"))
                        Else
                            stryuhyung = ""
                        End If
                        Rs2 = Nothing
                        .Cells(Row, 1).Text = stryuhyung
                        .Cells(Row, 2).Text = Trim(ps1.Item("it_suname") & "")
                        .Cells(Row, 4).Text = strSex
                        .Cells(Row, 5).Text = strAge
                        .Cells(Row, 6).Text = Dtrim(strBirth)
                        .Cells(Row, 7).Text = Trim(ps1.Item("it_jinchal") & "")
                        .Cells(Row, 8).Text = IIf(ps1.Item("it_bscode") <> "", Mid(ps1.Item("it_bscode"), 1, 3) & "/" & Mid(ps1.Item("it_bscode"), 4, 4) & "/" & Mid(ps1.Item("it_bscode"), 8, 2), "")
                        Row = Row + 1
                    Next
                End With
                ' After a match, focus returns to the grid and the search box stays visible until
                ' the next click.
                sprIt.Focus()
            Else
                ' With no match, sheet 2 is reloaded in full and the box is hidden. A different
                ' active sheet that was cleared above stays empty.
                ItRead()
                txt.Visible = False
                Exit Sub
            End If
            Rs1.Dispose()
        End If
    End Sub

    Private Sub frmSprIt_Load(sender As Object, e As EventArgs) Handles Me.Load
        SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' Prints the sheet the user is currently viewing.
    ''' </summary>
    Private Sub 출력ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 출력ToolStripMenuItem.Click
        With sprIt
            PrintLoad(sprIt, .ActiveSheetIndex)
        End With
    End Sub


    ''' <summary>
    ''' The waiting list is reloaded after the call even when the user answers No.
    ''' </summary>
    Private Sub 입원대기취소ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsmIbDaegiCancel.Click
        IbDaegiCancel()
        JsdQuery(sprIt, "1")
    End Sub

    ''' <summary>
    ''' Prints one sheet by index, titling it by sheet: 0, 1 and 2 have titles, and any other index
    ''' prints an empty title. It then shows a completion message once the print call returns.
    ''' </summary>
    Private Sub PrintLoad(spread As FpSpread, gubun As Integer)
        Dim header As String = ""
        Select Case gubun
            Case 0
                header = "[당일입원대기]"
            Case 1
                header = "[당일입원명단]"
            Case 2
                header = "[재원현황]"
        End Select

        Dim printinfo As PrintInfo = spread.Sheets(gubun).PrintInfo

        ' The Spread header codes place the bold centred title first, then the print date on the
        ' left and the page number on the right, with blank lines between.
        printinfo.Header = "/c/fn""돋움""/fz""18""/fb1/fu0/fs1/f1" + header + "/l/fz""10"" /n/l/fz""10"" /n/l/fn""돋움""/fz""10""/fb0/fu0/fs1/f1출력일자: " + Format(DateTime.Now.ToString("yyyy-MM-dd"), "") + "/fn/r/fn""돋움""/fz""10""/fb0/fu0/fs1/f1#Page :/p/n/l/fz""10"" /n"
        printinfo.Orientation = PrintOrientation.Portrait
        printinfo.PrintType = PrintType.All
        printinfo.Centering = Centering.Horizontal
        printinfo.ShowBorder = True
        printinfo.ShowColor = False
        printinfo.Margin.Bottom = 20
        printinfo.Margin.Top = 20

        Dim smartPrintRules As SmartPrintRulesCollection = New SmartPrintRulesCollection()

        ' Lets smart print shrink the sheet from full size down to 30% in steps of 0.01. Together
        ' with one page wide and up to 1000 pages tall, wide sheets are scaled to fit the page
        ' width.
        smartPrintRules.Add(New ScaleRule(ResetOption.All, 1.0, 0.3, 0.01))

        printinfo.SmartPrintRules = smartPrintRules
        printinfo.SmartPrintPagesWide = 1
        printinfo.SmartPrintPagesTall = 1000
        printinfo.UseSmartPrint = True

        ' Preview is off, so the sheet goes straight to the printer.
        printinfo.Preview = False
        spread.SafePrint(spread, gubun)
        Msg("출력이 완료되었습니다.", MessageBoxButtons.OK, 1, "")

        printinfo = Nothing
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the jsd row behind the active row. It is matched on all
    ''' six stored key fields, so only that entry is removed. Rows without a DataRow Tag, such as
    ''' those on sheets 1 and 2, are left alone.
    ''' </summary>
    Private Sub IbDaegiCancel()
        Dim sheet As SheetView = sprIt.ActiveSheet
        If Msg("선택한 환자의 입원대기를 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Exit Sub

        If TypeOf sheet.Cells(sheet.ActiveRowIndex, 0).Tag Is DataRow Then
            Dim row As DataRow = sheet.Cells(sheet.ActiveRowIndex, 0).Tag
            Dim saup As String = Trim(row.Item("jsd_saup") & "")
            Dim ymd As String = Trim(row.Item("jsd_ymd") & "")
            Dim gubun As String = Trim(row.Item("jsd_gubun") & "")
            Dim chk As String = Trim(row.Item("jsd_chk") & "")
            Dim time As String = Trim(row.Item("jsd_time") & "")
            Dim chart As String = Trim(row.Item("jsd_chart") & "")

            ' Each value taken from the stored DataRow is escaped before being placed in the
            ' DELETE text.
            Dim sql As String = String.Format("
DELETE FROM jsd WHERE jsd_saup = '{0}' AND jsd_ymd = '{1}' AND jsd_gubun = '{2}' AND jsd_chk = '{3}' AND jsd_time = '{4}' AND jsd_chart = '{5}' ",
MySqlHelper.EscapeString(saup), MySqlHelper.EscapeString(ymd), MySqlHelper.EscapeString(gubun), MySqlHelper.EscapeString(chk), MySqlHelper.EscapeString(time), MySqlHelper.EscapeString(chart))
            My_EXECUTE(myCon, sql, WSREC.DBDir)
        End If
    End Sub

End Class
