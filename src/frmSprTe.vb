' Shows three discharge-related patient lists in one spread, one per sheet tab: the same-day
' discharge waiting list (sheet 0), the same-day discharge list (sheet 1) and the
' expected-discharge list (sheet 2). Clicking a tab reloads only that sheet and updates counter
' labels on MainForm. Clicking a column header both sorts the sheet and opens a combo box whose
' text filters rows. The filter text is kept in header row 1 of each column. Printing sends the
' active sheet with a title chosen by its tab index.
Imports DevComponents.DotNetBar.Controls
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmSprTe
    ''' <summary>
    ''' Every handler and loader below goes through MainForm, so it must be assigned before any of
    ''' them run; the constructor does not assign it.
    ''' </summary>
    Public MainForm As frmJupsu

    Public Sub New(frmJupsu As frmJupsu)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' This lambda and sprJsd_CellClick both run on the same header click, so a left click
        ' sorts the sheet and also opens the filter combo.
        AddHandler sprJsd.CellClick, Sub(s As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
                                         Dim spd = sprJsd.ActiveSheet
                                         If e.Button = MouseButtons.Left And e.ColumnHeader = True Then
                                             SpreadSort(sprJsd, e)
                                             sprJsd.Refresh()
                                         End If
                                     End Sub

    End Sub

    Private Sub sprJsd_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJsd.CellDoubleClick
        ' Only sheet 0 opens a patient; double-clicks on other sheets are just cancelled.
        If e.RowHeader = True Then Exit Sub
        If sprJsd.ActiveSheetIndex = 0 Then
            With sprJsd.ActiveSheet
                Dim strChart As String, strYuCode As String, strJinchal As String, strKwamok As String
                ' Columns 0, 1, 4 and 11 of sheet 0 are read by position, so the layout JsdQuery
                ' gives that sheet must keep them in those places.
                strChart = .Cells(e.Row, 0).Text
                strYuCode = .Cells(e.Row, 1).Text
                strJinchal = .Cells(e.Row, 4).Text
                strKwamok = .Cells(e.Row, 11).Text

                MainForm.IBVill(strChart, strYuCode, strJinchal, strKwamok)
            End With
        End If
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' 당일 퇴원환자 명단 조회
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub TeMyungDan()
        Dim Rs As DataTable, ymd As String = "", strSQL As String = "", n As Integer
        Dim lngCnt As Integer = 0
        ' NowYmd fills ymd by reference, and the query below uses it as the discharge date.
        MainForm.NowYmd(ymd)
        strSQL = " SELECT jsd_chart, jsd_suname, jsd_yuhyung, jsd_jinchal, jsd_sex, jsd_nai, jsd_kwamok, it_ibymd, it_bscode, "
        strSQL = strSQL & vbCrLf & " (SELECT wj_birthday FROM wj WHERE wj_chart = jsd_chart ) as birth FROM jsd, it"
        strSQL = strSQL & vbCrLf & " WHERE jsd_chart = it_chart"
        ' Matching jsd_ymd to it_teymd keeps only visit rows recorded on the discharge date
        ' itself.
        strSQL = strSQL & vbCrLf & " AND jsd_ymd = it_teymd "
        strSQL = strSQL & vbCrLf & " AND jsd_ymd  ='" & ymd & "' "
        strSQL = strSQL & vbCrLf & " AND jsd_gubun = '2'"
        strSQL = strSQL & vbCrLf & " AND jsd_chk = '1' "
        strSQL = strSQL & vbCrLf & " ORDER BY jsd_time"

        ' Rows come back in jsd_time order and are written in that order, one sheet row per result
        ' row.
        Rs = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If Rs.Rows.Count > 0 Then
            With sprJsd.Sheets(1)
                n = 0
                lngCnt = Rs.Rows.Count
                ' Sizing the sheet to the result count first drops any leftover rows from an
                ' earlier, longer load.
                .RowCount = lngCnt

                For Each row As DataRow In Rs.Rows
                    .Cells(n, 0).Text = Trim(row("jsd_chart") & "") '차트번호
                    .Cells(n, 1).Text = CodeMyungSeek("유형", Trim(row("jsd_yuhyung") & ""), False, "", False)   ' 유형
                    .Cells(n, 2).Text = Trim(row("jsd_jinchal") & "")  ' 진료실
                    .Cells(n, 3).Text = Trim(row("jsd_suname") & "") ' 수진자명
                    .Cells(n, 4).Text = Trim(row("jsd_Sex") & "")  ' 성별
                    .Cells(n, 5).Text = Trim(row("jsd_nai") & "")  ' 나이
                    .Cells(n, 6).Text = Dtrim(row("birth")) '생년월일
                    .Cells(n, 7).Text = Dtrim(row("it_ibymd")) '입원날짜
                    ' Val turns the code into a number, which is padded to nine digits and split
                    ' 3/4/2. For example, 123456789 becomes "123/4567/89", and a non-numeric code
                    ' becomes "000/0000/00".
                    .Cells(n, 8).Text = Format(Val(Trim(row("it_bscode") & "")), "000/0000/00") '병실
                    .Cells(n, 9).Text = Trim(row("jsd_kwamok") & "") '과
                    n = n + 1
                Next
                Rs = Nothing
            End With
        Else
            ' On an empty result the sheet is cleared, and lngCnt stays 0, so the label reads "0
            ' 명".
            sprJsd.Sheets(1).RowCount = 0
        End If
        MainForm.lblTeinwon.Text = CStr(lngCnt) & " 명"
    End Sub

    ''' <summary>
    ''' 스프레드 초기화
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub Init()
        ' Sheet 1's active cell is reset before switching, so it starts at the top when its tab is
        ' opened later.
        sprJsd.Sheets.Item(1).SetActiveCell(0, 0)
        sprJsd.ActiveSheetIndex = 0
        sprJsd.Sheets.Item(0).SetActiveCell(0, 0)
        SpreadCellFoces(sprJsd, 0, 0)
        MainForm.lblTeDaegiinwon.Text = "0 명"
        MainForm.lblTeinwon.Text = "0 명"
        MainForm.lblPteNum.Text = "0 명"
    End Sub
    Private Sub sprJsd_SheetTabClick(sender As Object, e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles sprJsd.SheetTabClick
        ' Each tab click reloads its sheet from the database, so the data is fresh on every visit.
        ' Only tab 2 shows the patient-count label.
        sprJsd.Sheets.Item(e.SheetTabIndex).SetActiveCell(0, 0)
        Select Case e.SheetTabIndex
            Case 0 ' 당일퇴원대기
                MainForm._frmSprIt.JsdQuery(sprJsd, "2")
                MainForm.lblPteNum.Visible = False
                MainForm.lblPteNumStr.Visible = False
            Case 1 ' 당일퇴원명단
                TeMyungDan()
                MainForm.lblPteNum.Visible = False
                MainForm.lblPteNumStr.Visible = False
            Case 2
                JsdSearch()
                MainForm.lblPteNum.Visible = True
                MainForm.lblPteNumStr.Visible = True
        End Select
    End Sub

    Private Sub JsdSearch()
        Dim Ymd As String = Date.Now.ToString("yyyyMMdd")
        Dim jinChal As String = MainForm.cmbJinchal.SelectedValue

        ' The third argument is true when the selected room code's numeric value is 80 or more.
        Dim repository As New jsdRepository(jinChal, Ymd, Val(jinChal) >= 80)
        ' Turns an "hhmm" string into "hh:mm", for example "0930" into "09:30". Empty input stays
        ' empty.
        Dim TimeFormat = Function(val As String) As String
                             If (val = "") Then
                                 Return ""
                             End If
                             Return Strings.Left(val, 2) & ":" & Mid(val, 3, 2)
                         End Function

        ' Turns an eight-character yyyymmdd string into yyyy-mm-dd by slicing characters 1–4, 5–6
        ' and 7–8. Empty input stays empty.
        Dim DateFormat = Function(val As String) As String
                             If (val = "") Then
                                 Return ""
                             End If
                             Return Strings.Left(val, 4) & "-" & Mid(val, 5, 2) & "-" & Mid(val, 7, 2)
                         End Function

        Dim items = repository.GetDataOfJsdModels
        With sprJsd.Sheets(2)
            .RowCount = items.Count
            For i As Integer = 0 To .RowCount - 1
                ' Cells are addressed by header caption rather than position, so the columns of
                ' sheet 2 can be reordered without changing this loop.
                CellX(sprJsd.Sheets(2), i, "병실").Value = Bstrim(items(i).Byungsil, 1)
                CellX(sprJsd.Sheets(2), i, "차트번호").Value = items(i).Chart
                CellX(sprJsd.Sheets(2), i, "수진자명").Value = items(i).Suname
                CellX(sprJsd.Sheets(2), i, "유형").Value = items(i).Yuhyung
                CellX(sprJsd.Sheets(2), i, "성별").Value = items(i).Sex
                CellX(sprJsd.Sheets(2), i, "나이").Value = items(i).Age
                CellX(sprJsd.Sheets(2), i, "입원일자").Value = DateFormat(items(i).Ibymd)
                CellX(sprJsd.Sheets(2), i, "입원시간").Value = TimeFormat(items(i).IbTime)
                CellX(sprJsd.Sheets(2), i, "퇴원예정일").Value = DateFormat(items(i).TeYmd)
                CellX(sprJsd.Sheets(2), i, "퇴원예정시간").Value = TimeFormat(items(i).TeTime)
                CellX(sprJsd.Sheets(2), i, "진료실").Value = items(i).JinChal
            Next
        End With

        ' The count shown is the number of records loaded, not the number left visible after
        ' header filtering.
        MainForm.lblPteNum.Text = items.Count
    End Sub

    Private Sub frmSprTe_Load(sender As Object, e As EventArgs) Handles Me.Load
        SpreadSetCursor(Me)
    End Sub

    Private Sub 출력ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 출력ToolStripMenuItem.Click
        Dim spd = sprJsd.ActiveSheet
        PrintLoad(sprJsd, sprJsd.ActiveSheetIndex)
    End Sub

    Private Sub PrintLoad(spread As FarPoint.Win.Spread.FpSpread, gubun As Integer)
        Dim strGubun As String = ""
        Select Case gubun
            ' gubun is the sheet index, so the title matches the tab being printed. Any other
            ' index prints with an empty title.
            Case 0 : strGubun = "[당일퇴원현황]"
            Case 1 : strGubun = "[당일퇴원명단]"
            Case 2 : strGubun = "[퇴원예정환자]"
        End Select

        With spread.Sheets(gubun).PrintInfo
            ' FarPoint header codes: /c, /l and /r align, /fn, /fz and /fb set font name, size and
            ' bold, /n breaks the line, and /p inserts the page number. The result is a large
            ' centred title, then a left print date and a right page number.
            .Header = "/c/fn""돋움""/fz""18""/fb1/fu0/fs1/f1" & strGubun _
                & "/l/fz""10"" /n/l/fz""10"" /n/l/fn""돋움""/fz""10""/fb0/fu0/fs1/f1" & _
                "출력일자: " & Format(Date.Now.ToString("yyyy-MM-dd"), "") & "/fn" & _
                          "/r/fn""돋움""/fz""10""/fb0/fu0/fs1/f1#Page :/p/n/l/fz""10"" /n"
            .Orientation = CType(1, FarPoint.Win.Spread.PrintOrientation)
            .PrintType = FarPoint.Win.Spread.PrintType.All
            .Centering = FarPoint.Win.Spread.Centering.Horizontal
            .ShowBorder = True
            .ShowColor = False
            .Margin.Bottom = 20
            .Margin.Top = 20
            Dim smartPages As New FarPoint.Win.Spread.SmartPrintRulesCollection()
            ' Scales output from 100% down to no less than 30% in 1% steps, so each row fits one
            ' page wide. It uses as many pages tall as needed, up to 1000.
            smartPages.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F))
            .SmartPrintRules = smartPages
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True
            .Preview = False
            spread.SafePrint(spread, gubun)
            ' The completion message appears once SafePrint returns; no result from it is checked.
            Msg("출력이 완료되었습니다.", MessageBoxButtons.OK, 1, "")
        End With
    End Sub

    Private Sub sprJsd_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJsd.CellClick
        With sprJsd.ActiveSheet
            If e.ColumnHeader = True Then
                ' Index 0 is the caption row. Only clicks on header row 1, which holds the filter
                ' text, open the combo.
                If e.ActualRowLayoutIndex > 0 Then ' 칼럼이 클릭이면
                    SprHeader_Ctrl(sprJsd, e.Column, cmbSearch, sprJsd.ActiveSheetIndex, 1)
                    cmbSearch.DropDownWidth = 60
                    ' The Tag keeps the header filter cell, and cmbSearch_TextChanged writes typed
                    ' text back into it.
                    cmbSearch.Tag = .ColumnHeader.Cells(1, e.Column) '대상 셀 지정 (다음 리스트에 맞게 텍스트를 바꿔주기 위함)
                    ' The list starts with "" so the user can pick an empty entry to clear this
                    ' column's filter.
                    Dim myList As New List(Of String) From {""}
                    Dim searchBoxText As String = Trim(.ColumnHeader.Cells(1, e.Column).Text)
                    For i As Integer = 0 To .RowCount - 1
                        Dim searchText As String = Trim((.Cells(i, e.Column).Value))
                        ' The drop-down widens to fit the longest value, using measured width
                        ' times 1.15 plus 35 pixels, and never narrows below 60.
                        Dim w As Integer = TextRenderer.MeasureText(searchText, cmbSearch.Font).Width * 1.15 + 35
                        If w > cmbSearch.DropDownWidth Then
                            cmbSearch.DropDownWidth = w
                        End If
                        If Not myList.Contains(searchText) Then
                            myList.Add(searchText)
                        End If
                    Next
                    ' Values are de-duplicated before sorting, so each distinct cell text appears
                    ' once.
                    myList.Sort()
                    cmbSearch.Items.Clear()
                    cmbSearch.Items.AddRange(myList.ToArray)
                    cmbSearch.Text = searchBoxText
                    cmbSearch.Visible = True
                    cmbSearch.Focus()
                End If
            ElseIf e.ColumnHeader = False Then
                cmbSearch.Visible = False
            End If
        End With
    End Sub
    Private Sub cmbSearch_Enter(sender As Object, e As EventArgs) Handles cmbSearch.Enter
        ' Switches input to Hangul so Korean filter text can be typed directly.
        cmbSearch.ImeMode = Windows.Forms.ImeMode.Hangul
    End Sub
    Private Sub cmbSearch_Leave(sender As Object, e As EventArgs) Handles cmbSearch.Leave
        ' Hiding the combo first matters: clearing Text below raises TextChanged, which only
        ' filters while the combo is visible. Without this, the stored filter would be wiped.
        cmbSearch.Visible = False
        cmbSearch.Items.Clear()
        cmbSearch.Text = Nothing
        With sprJsd.ActiveSheet
            For i As Integer = 0 To .ColumnCount - 1
                ' Filter cells left as Nothing become "", so later Trim and compare steps read a
                ' plain empty string.
                If .ColumnHeader.Cells(1, i).Value = Nothing Then
                    .ColumnHeader.Cells(1, i).Value = ""
                End If
            Next
        End With
    End Sub

    Private Sub cmbSearch_TextChanged(sender As Object, e As EventArgs) Handles cmbSearch.TextChanged
        If cmbSearch.Visible Then
            Dim searchBoxText As String = cmbSearch.Text
            ' The text goes into the header cell before filtering, because SearchEvent reads every
            ' column's filter from header row 1.
            With CType(cmbSearch.Tag, FarPoint.Win.Spread.Cell)
                .Text = searchBoxText
                SearchEvent(.Column.Index)
            End With
        End If
    End Sub

    Private Sub SearchEvent(selectedColumn As Integer)
        With sprJsd.ActiveSheet
            ' Stops on an empty sheet, where the row range below would start at 0 and end at -1.
            If .RowCount = 0 Then Exit Sub
            sprJsd.SuspendLayout()
            ' All rows are shown again first, so shortening a filter brings back rows that an
            ' earlier, longer filter hid.
            .Rows(0, .RowCount - 1).Visible = True ' 일단 전체행이 보이게
            Dim foundCnt As Integer = 0
            For i As Integer = 0 To .ColumnCount - 1
                Dim searchText As String = Trim(.ColumnHeader.Cells(1, i).Text)
                ' Filters combine column by column. A row stays visible only if every non-empty
                ' filter is found in that column's trimmed text, ignoring case.
                If searchText <> "" Then
                    For a As Integer = 0 To .RowCount - 1
                        ' Rows already hidden by an earlier column are skipped, since they cannot
                        ' become visible again in this pass.
                        If .Rows(a).Visible Then
                            Dim targetText As String = Trim(.Cells(a, i).Value)
                            ' A blank cell yields an empty targetText, which never contains a
                            ' non-empty filter, so that row is hidden.
                            If targetText.IndexOf(searchText, 0, targetText.Length, StringComparison.InvariantCultureIgnoreCase) = -1 Then
                                .Rows(a).Visible = False
                            End If
                            If .Rows(a).Visible Then foundCnt += 1
                        End If
                    Next
                End If
            Next
            sprJsd.ResumeLayout()
        End With
    End Sub
End Class
