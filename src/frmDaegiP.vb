Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmDaegiP
    ''' <summary>
    ''' Late-bound; JinchalGubunquery calls NowYmd on it only when it is not Nothing, and otherwise
    ''' uses today's date.
    ''' </summary>
    Public MainForm As Object
    ''' <summary>
    ''' Compared against "접수", "수납" and "접수대기" in btnStart and btnPrint. Any other value loads
    ''' nothing and prints with an empty title. The shown code only reads it.
    ''' </summary>
    Friend JobGubun As String


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim strDaTitle As String = ""
        Dim strHead As String
        Dim Symd As String
        Dim Eymd As String

        ' Cancel leaves before any print setting on the sheet is changed.
        If MsgBox("출력하시겠습니까?", MsgBoxStyle.OkCancel, "가 온 정 보 (주)") = vbCancel Then Exit Sub

        ' Takes the pickers' Value converted to text, so the period in the footer follows the
        ' current culture's date format. The loaders instead use the pickers' Text with dashes
        ' removed.
        Symd = dtpSymd.Value
        Eymd = dtpEymd.Value

        If JobGubun = "접수" Then
            strDaTitle = "접 수 대 기 자 출 력"
        ElseIf JobGubun = "수납" Then
            strDaTitle = "수 납 대 기 자 출 력"
        ElseIf JobGubun = "접수대기" Then
            strDaTitle = "접 수 대 기 출 력"
        End If

        With sprJd.ActiveSheet
            ' Spread print-header codes: /c centers, /l and /r align left and right, /n breaks the
            ' line, and /p and /pc give the page number and the page count.
            strHead = "/c/fn""맑은 고딕""/fz""18""/fb1/fs1/fu1/f1" & strDaTitle
            Dim strFoot As String = Space(2) & "/l/fn""맑은 고딕""/fz""10""/fb1/fu0/fs2/f2 출력일자: " & Format(Date.Now, "yyyy-MM-dd") & "/c/fn""맑은 고딕""/fz""10""/fb1/fu0/fs2/f2기간 : " & Symd & "  ~  " & Eymd & "/r/fn""맑은 고딕""/fz""10""/fb1/fu0/fs2/f2/rPage: /p///pc/n"
            ' The "foot" text is appended to the Header after a line break, so the title line and
            ' the print-date, period and page line both print at the top. HeaderHeight 70 leaves
            ' room for both.
            .PrintInfo.Header = strHead & "/l/fz""15"" " & "/n" & strFoot

            .PrintInfo.HeaderHeight = 70
            .PrintInfo.Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait
            .PrintInfo.PrintType = FarPoint.Win.Spread.PrintType.All
            .PrintInfo.ShowRowHeader = FarPoint.Win.Spread.PrintHeader.Show
            .PrintInfo.ShowBorder = True
            .PrintInfo.ShowGrid = True
            .PrintInfo.ShowColor = False
            .PrintInfo.ShowShadows = False
            .PrintInfo.UseMax = True
            .PrintInfo.Margin.Left = 30
            .PrintInfo.Margin.Top = 60
            .PrintInfo.Margin.Right = 30
            .PrintInfo.Margin.Bottom = 50
            .PrintInfo.UseSmartPrint = True

        End With

        ' Prints whatever sheet is active, so the SdSet, JdSet or jsdSet call that was made
        ' decides the content, not JobGubun.
        sprJd.PrintSheet(sprJd.ActiveSheetIndex)

    End Sub

    ''' <summary>
    ''' Re-enables the combo, removes every item and empties the active sheet. Until new items are
    ''' added, cmbGubun.Text may be empty.
    ''' </summary>
    Private Sub Clear()

        cmbGubun.Enabled = True

        cmbGubun.Items.Clear()

        sprJd.ActiveSheet.RowCount = 0
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Dispose()
    End Sub

    '시작버튼
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' Each loader clears and fills its own sheet by a fixed index, whatever sheet is active.
        If JobGubun = "접수" Then
            JdPrint()
        ElseIf JobGubun = "수납" Then
            SdPrint()
        ElseIf JobGubun = "접수대기" Then
            JsdPrint()
        End If

        ' Cuts the active sheet to its last row with data plus one. JsdPrint sizes sheet 2 to all
        ' fetched rows but packs only the kept ones at the top, so for example 10 fetched and 6
        ' kept leaves last data row 5 and a RowCount of 6.
        sprJd.ActiveSheet.RowCount = sprJd.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1


    End Sub

    Friend Sub SdSet()
        ' Payment mode: hides pnlJd and shows sheet 1, the sheet SdPrint fills.
        Me.lblTitle.Text = "수납 대기자출력"
        Me.pnlJd.Visible = False
        Me.sprJd.ActiveSheetIndex = 1
    End Sub

    Friend Sub JdSet()

        ' Shows sheet 0, the sheet JdPrint fills.
        Me.sprJd.ActiveSheetIndex = 0
    End Sub


    Friend Sub jsdSet()
        ' Shows sheet 2, the sheet JsdPrint fills, and makes pnlJsd visible.
        Me.sprJd.ActiveSheetIndex = 2
        Me.pnlJsd.Visible = True

    End Sub

    Private Sub SdPrint()
        ' Queries sd between the two dates, optionally narrowed by saup or jinchal code, and
        ' appends one sheet-1 row per record in sd_ymd, sd_time order.
        Dim myList As DataTable
        Dim strSQL As String
        Dim nRow As Integer
        Dim strJinchal As String = ""
        Dim strLast As String = ""
        Dim strSymd As String
        Dim strEymd As String

        With sprJd.Sheets(1)
            ' Removes data and formatting and then the rows, so nothing from an earlier run
            ' remains before rows are added one at a time.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        ' Assumes the picker text is yyyy-MM-dd, so removing the dashes gives yyyyMMdd for a
        ' string comparison against sd_ymd.
        strSymd = Replace(dtpSymd.Text, "-", "")
        strEymd = Replace(dtpEymd.Text, "-", "")

        ' OptSaup and OptJinchal both take the two-character code prefix of items such as "01
        ' 사업자". Under OptAll1, or when no option is checked, the code stays empty and no code
        ' filter is added.
        If Me.OptSaup.CheckState = 1 Then
            strJinchal = cmbGubun.Text.Substring(0, 2)
        ElseIf Me.OptJinchal.CheckState = 1 Then
            strJinchal = cmbGubun.Text.Substring(0, 2)
        ElseIf Me.OptAll1.CheckState = 1 Then
            strJinchal = ""
        End If

        strSQL = " SELECT * FROM sd  "
        strSQL = strSQL & " WHERE sd_ymd >=  '" & strSymd & "'  "
        strSQL = strSQL & " AND sd_ymd <= '" & strEymd & "'   "
        If strJinchal <> "" Then
            If Me.OptSaup.CheckState = 1 Then
                strSQL = strSQL & " AND sd_saup = '" & strJinchal & "'  "
            ElseIf Me.OptJinchal.CheckState = 1 Then
                strSQL = strSQL & " AND sd_jinchal = '" & strJinchal & "'  "
            End If
        End If
        strSQL = strSQL & " ORDER BY sd_ymd, sd_time "

        myList = My_SELECT(myCon, strSQL, WSREC.DBDir)

        ' With no rows, sheet 1 stays empty.
        If myList.Rows.Count > 0 Then

            With sprJd.Sheets(1)

                nRow = 0
                For Each dr As DataRow In myList.Rows
                    .RowCount += 1
                    ' The date is written only on the first row of each day, so later rows of the
                    ' same day show a blank date. This grouping relies on the ORDER BY sd_ymd.
                    ' strLast starts empty, so the first row always gets a date.
                    If strLast <> dr.Item("sd_ymd") Then
                        .Cells(nRow, 0).Text = Dtrim(dr.Item("sd_ymd"))      '날짜
                    End If
                    ' Appending "" before Trim turns a DBNull field into an empty string instead
                    ' of failing.
                    .Cells(nRow, 1).Text = Trim(dr.Item("sd_saup") & "")    '사업자
                    .Cells(nRow, 2).Text = Trim(dr.Item("sd_jinchal") & "")    '진료실
                    .Cells(nRow, 3).Text = Trim(dr.Item("sd_chart") & "")    '차트번호
                    .Cells(nRow, 4).Text = CodeMyungSeek("유형", Trim(dr.Item("sd_yuhyung") & ""), False, "", False) '유형
                    .Cells(nRow, 5).Text = Trim(dr.Item("sd_suname") & "")    '수진자
                    .Cells(nRow, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                    ' The amount columns are right-aligned even when the value is null. Non-null
                    ' values go through Val and the "#,0" mask, so 1234567 becomes "1,234,567",
                    ' and text that is not numeric becomes "0".
                    If IsDBNull(dr.Item("sd_Sunapkumak")) = False Then .Cells(nRow, 6).Text = Format(Val(dr.Item("sd_Sunapkumak")), "#,0") '수납금액
                    .Cells(nRow, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                    If IsDBNull(dr.Item("sd_chongkumak")) = False Then .Cells(nRow, 7).Text = Format(Val(dr.Item("sd_chongkumak")), "#,0") '총금액
                    .Cells(nRow, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                    If IsDBNull(dr.Item("sd_boninkumak")) = False Then .Cells(nRow, 8).Text = Format(Val(dr.Item("sd_boninkumak")), "#,0") ' 본인부담금
                    .Cells(nRow, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                    If IsDBNull(dr.Item("sd_chungkumak")) = False Then .Cells(nRow, 9).Text = Format(Val(dr.Item("sd_chungkumak")), "#,0") ' 청구금액 
                    .Cells(nRow, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                    If IsDBNull(dr.Item("sd_bigupkumak")) = False Then .Cells(nRow, 10).Text = Format(Val(dr.Item("sd_bigupkumak")), "#,0")  '비급여
                    strLast = dr.Item("sd_ymd")
                    nRow += 1
                Next

            End With
        End If

    End Sub

    Private Sub btnSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetting.Click
        ' Only the chosen printer name is carried over, onto the active sheet's PrintInfo. The
        ' other dialog settings are not applied.
        Dim PrintWindow As New PrintDialog

        If PrintWindow.ShowDialog() = DialogResult.OK Then
            sprJd.ActiveSheet.PrintInfo.Printer = PrintWindow.PrinterSettings.PrinterName
        End If

    End Sub

    Private Sub frmDaegiP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        ' The combo starts disabled. When OptAll1 is already checked at load, it holds only the
        ' "00  전체" item.
        SpreadSetCursor(Me)

        cmbGubun.Enabled = False

        lblGubun.Text = "사업자"
        cmbGubun.Items.Clear()

        If Me.OptAll1.CheckState = 1 Then
            cmbGubun.Items.Add("00  전체")
            cmbGubun.SelectedIndex = 0
        End If

        ' Both pickers default to today, so an unchanged range covers a single day.
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")

    End Sub

    '****************************************
    '사용법  : 진료 스프레드 로드
    '****************************************
    Public Sub JdPrint()
        ' Queries jd between the two dates with the check-state and code filters and writes every
        ' record to sheet 0 in jd_ymd, jd_time, jd_boryu order.
        Dim myList As DataTable
        Dim strSQL As String
        Dim nRow As Long
        Dim strJinchal As String = ""
        Dim strLast As String = ""
        Dim strAge As String = ""
        Dim strHui As String = ""
        Dim strSymd As String
        Dim strEymd As String

        With sprJd.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        ' Mid reads the first two characters as the code. The code is used only when OptJinchal or
        ' OptSaup is checked.
        strJinchal = Mid(cmbGubun.Text, 1, 2)

        strSymd = Replace(dtpSymd.Text, "-", "")
        strEymd = Replace(dtpEymd.Text, "-", "")

        strSQL = " SELECT * FROM jd "
        strSQL = strSQL & " WHERE jd_ymd >= '" & strSymd & "'   "
        strSQL = strSQL & " AND jd_ymd <= '" & strEymd & "'   "

        ' OptYes keeps records whose jd_check is not '0', and OptNo keeps only '0'. The cancel
        ' filter below is always added too, so OptYes with chkJupsuCancel checked leaves only '4',
        ' and OptNo with it checked can match nothing.
        If Me.OptYes.CheckState = 1 Then
            strSQL = strSQL & " AND jd_check <> '0'  "
        ElseIf Me.OptNo.CheckState = 1 Then
            strSQL = strSQL & " AND jd_check = '0' "
        End If

        If chkJupsuCancel.CheckState = 1 Then
            strSQL = strSQL & " AND jd_check = '4' "
        Else
            ' This is a text comparison, so '0' to '3' pass and '4' and above are dropped.
            strSQL = strSQL & " AND jd_check < '4' "
        End If

        If Me.OptJinchal.CheckState = 1 Then
            strSQL = strSQL & " AND jd_jinchal = '" & strJinchal & "'  "
        ElseIf Me.OptSaup.CheckState = 1 Then
            strSQL = strSQL & " AND jd_saup = '" & strJinchal & "'  "
        End If

        strSQL = strSQL & " ORDER BY jd_ymd, jd_time, jd_boryu "

        myList = My_SELECT(myCon, strSQL, WSREC.DBDir)

        ' An empty result leaves sheet 0 cleared and exits.
        If myList.Rows.Count = 0 Then
            myList.Dispose()
            myList = Nothing
            Exit Sub
        End If

        nRow = 0

        With sprJd.Sheets(0)
            ' Sized once to the full count, because every fetched record gets a row here.
            .RowCount = myList.Rows.Count
            For Each dr As DataRow In myList.Rows
                If strLast <> dr.Item("jd_ymd") Then
                    If IsDBNull(dr.Item("jd_ymd")) = False Then
                        ' Inserts dashes into the eight-digit day, so 12345678 becomes
                        ' "1234-56-78". It is written only on the first row of each day.
                        .Cells(nRow, 0).Text = Format(Val(dr.Item("jd_ymd")), "0000-00-00") '날짜
                    End If
                End If
                ' A jd_check of "0" unticks the column-1 box and any other value ticks it. A null
                ' leaves the box unset.
                If IsDBNull(dr.Item("jd_check")) = False Then
                    If dr.Item("jd_check") = "0" Then
                        .Cells(nRow, 1).Value = False
                    Else
                        .Cells(nRow, 1).Value = True '여부
                    End If
                End If
                If IsDBNull(dr.Item("jd_jinchal")) = False Then .Cells(nRow, 2).Text = Format(Val(Trim(dr.Item("jd_jinchal"))), "00") '진료실
                ' Zero-pads the chart number to eight digits, so "123" becomes "00000123".
                If IsDBNull(dr.Item("jd_chart")) = False Then .Cells(nRow, 3).Text = Format(Val(dr.Item("jd_chart")), "00000000") '차트번호
                If IsDBNull(dr.Item("jd_yuhyung")) = False Then .Cells(nRow, 4).Text = CodeMyungSeek("유형", Trim(dr.Item("jd_yuhyung")), False, "", False) '유형
                If IsDBNull(dr.Item("jd_suname")) = False Then .Cells(nRow, 5).Text = dr.Item("jd_suname") '수진자
                ' Reads the first four characters of jd_time as HHmm, so "0930" becomes "09:30".
                If IsDBNull(dr.Item("jd_time")) = False Then .Cells(nRow, 6).Text = Format(Val(Trim(dr.Item("jd_time")).Substring(0, 4)), "00:00") '시간

                ' Looks up the number by chart through wjJuminSeek. Val drops leading zeros, and
                ' the 13-digit mask puts them back along with the dash.
                .Cells(nRow, 9).Text = Format(Val(wjJuminSeek(Trim(dr.Item("jd_chart") & ""), "")), "000000-0000000") '주민번호
                If IsDBNull(dr.Item("jd_nai")) = False Then
                    ' The first three characters are right-aligned to width 3. Under 8, characters
                    ' 4 and 5 are appended. For example, "00503" gives "  5" and "03", which
                    ' displays "  5세03", while "010" gives " 10" and two spaces.
                    strAge = Strings.Left(Trim(dr.Item("jd_nai")), 3)           '나이
                    strAge = RSet(Val(strAge), 3)
                    If Val(strAge) < 8 Then
                        strHui = RSet(Mid(Trim(dr.Item("jd_nai")), 4, 2), 2)           '나이
                    Else
                        strHui = RSet("", 2)           '나이
                    End If
                Else
                    strAge = "0"
                    strHui = "0"
                End If
                ' A null jd_nai sets both parts to "0", so the age cell is left blank.
                If Trim(strAge) <> "0" Or Trim(strHui) <> "0" Then
                    .Cells(nRow, 7).Text = strAge & "세" & strHui '나이
                End If
                If IsDBNull(dr.Item("jd_sayu")) = False Then .Cells(nRow, 8).Text = Trim(dr.Item("jd_sayu")) '내원사유
                ' These columns are found by key, "user", "접수취소자" and "취소날짜", not by position.
                .Cells(nRow, .Columns("user").Index).Value = Trim(dr.Item("jd_username"))
                If IsDBNull(dr.Item("jd_dcuser")) = False Then .Cells(nRow, .Columns("접수취소자").Index).Value = Trim(dr.Item("jd_dcuser"))
                ' The digits of jd_dcdate are laid into date-and-time form with dashes, spaces and
                ' colons by sFormat.
                If IsDBNull(dr.Item("jd_dcdate")) = False Then .Cells(nRow, .Columns("취소날짜").Index).Value = sFormat(Val(dr.Item("jd_dcdate")), "0000-00-00 00:00:00")

                strLast = dr.Item("jd_ymd")
                nRow += 1
            Next
        End With

        myList = Nothing

    End Sub

    '****************************************
    '사용법  : 진료 스프레드 로드
    '****************************************
    Friend Sub JsdPrint()
        ' Uses the same date, check and code filters as JdPrint, adds a sex filter through the wj
        ' join, and then keeps or drops each record by whether a payment row exists in sn. Kept
        ' rows are packed from the top of sheet 2.
        Dim myList As DataTable
        Dim strSQL As String
        Dim nRow As Long
        Dim strJinchal As String = ""
        Dim strLast As String = ""
        Dim strAge As String = ""
        Dim strHui As String = ""
        Dim strSymd As String
        Dim strEymd As String
        Dim blnSn As Boolean
        Dim strChk As String
        Dim strChart As String

        With sprJd.Sheets(2)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With


        strJinchal = cmbGubun.Text.Substring(0, 2)

        strSymd = Replace(dtpSymd.Text, "-", "")
        strEymd = Replace(dtpEymd.Text, "-", "")

        ' The LEFT JOIN keeps jd records that have no wj match, with a null wj_sex. Those records
        ' drop out once OptF or OptM adds a wj_sex condition.
        strSQL = " SELECT * FROM jd LEFT JOIN wj ON wj_chart = jd_chart "
        strSQL = strSQL & " WHERE jd_ymd >= '" & strSymd & "'   "
        strSQL = strSQL & " AND jd_ymd <= '" & strEymd & "'   "
        If Me.OptYes.CheckState = 1 Then
            strSQL = strSQL & " AND jd_check <> '0'  "
        ElseIf Me.OptNo.CheckState = 1 Then
            strSQL = strSQL & " AND jd_check = '0' "
        End If

        If chkJupsuCancel.CheckState = 1 Then
            strSQL = strSQL & " AND jd_check = '4' "
        Else
            strSQL = strSQL & " AND jd_check < '4' "
        End If

        If Me.OptJinchal.CheckState = 1 Then
            strSQL = strSQL & " AND jd_jinchal = '" & strJinchal & "'  "
        ElseIf Me.OptSaup.CheckState = 1 Then
            strSQL = strSQL & " AND jd_saup = '" & strJinchal & "'  "
        End If
        If OptF.CheckState = 1 Then
            strSQL = strSQL & " AND wj_sex = 'F' "
        ElseIf OptM.CheckState = 1 Then
            strSQL = strSQL & " AND wj_sex = 'M' "
        End If
        strSQL = strSQL & " ORDER BY jd_ymd, jd_time, jd_boryu "

        myList = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If myList.Rows.Count = 0 Then
            myList = Nothing
            Exit Sub
        End If

        nRow = 0

        With sprJd.Sheets(2)
            ' Sized to every fetched record even though some may be skipped. The blank tail rows
            ' are removed by the trim in btnStart_Click.
            .RowCount = myList.Rows.Count
            For Each dr As DataRow In myList.Rows
                strChk = ""
                '수납 여부는 sn 테이블로 확인
                strChart = Trim(dr.Item("jd_chart") & "")

                ' The table name is sn followed by the first four characters of jd_ymd, so each
                ' record is checked in the table for its own year.
                strSQL = " SELECT sn_chart  FROM   sn" & Strings.Left(dr.Item("jd_ymd") & "", 4)
                strSQL = strSQL & "  WHERE  sn_chart = '" & strChart & "'   "
                strSQL = strSQL & "  AND sn_ymd = '" & dr.Item("jd_ymd") & "'  "

                ' With no payment row, the record is kept under OptSnNot or OptSn. With a payment
                ' row, it is kept under OptSn or OptSnOk and marked as paid.
                If My_SELECT(myCon, strSQL, "").Rows.Count = 0 Then '수납 내역이 없는 경우
                    If OptSnNot.CheckState = 1 Or OptSn.CheckState = 1 Then
                        blnSn = True
                        strChk = ""
                    ElseIf OptSnOk.CheckState = 1 Then
                        blnSn = False
                        strChk = ""
                    End If
                Else '수납 내역이 있는 경우
                    If OptSn.CheckState = 1 Or OptSnOk.CheckState = 1 Then
                        blnSn = True
                        strChk = "1"
                    ElseIf OptSnNot.CheckState = 1 Then
                        blnSn = False
                        strChk = ""
                    End If

                End If

                ' Only kept records write cells and advance nRow, so skipped ones leave no gap.
                If blnSn = True Then

                    ' strLast is updated only for kept records, so the date appears on the first
                    ' kept row of each day.
                    If strLast <> dr.Item("jd_ymd") Then
                        If IsDBNull(dr.Item("jd_ymd")) = False Then .Cells(nRow, 0).Text = Dtrim(dr.Item("jd_ymd")) '날짜
                    End If
                    If IsDBNull(dr.Item("jd_check")) = False Then
                        If dr.Item("jd_check") = "0" Then
                            .Cells(nRow, 1).Value = False
                        Else
                            .Cells(nRow, 1).Value = True '여부
                        End If
                    End If
                    ' Column 2 is ticked only when a payment row was found. Unpaid records kept
                    ' under OptSn show it unticked.
                    If strChk = "1" Then '수납 체크
                        .Cells(nRow, 2).Value = True
                    Else
                        .Cells(nRow, 2).Value = False
                    End If
                    If IsDBNull(dr.Item("jd_jinchal")) = False Then .Cells(nRow, 3).Text = Trim(dr.Item("jd_jinchal")) '진료실
                    ' Unlike JdPrint, the chart number and type are written raw, without padding
                    ' or the CodeMyungSeek lookup.
                    If IsDBNull(dr.Item("jd_chart")) = False Then .Cells(nRow, 4).Text = dr.Item("jd_chart") '차트번호
                    If IsDBNull(dr.Item("jd_yuhyung")) = False Then .Cells(nRow, 5).Text = Trim(dr.Item("jd_yuhyung")) '유형
                    If IsDBNull(dr.Item("jd_suname")) = False Then .Cells(nRow, 6).Text = dr.Item("jd_suname") '수진자
                    If IsDBNull(dr.Item("jd_time")) = False Then .Cells(nRow, 7).Text = Format(Val(Trim(dr.Item("jd_time")).Substring(0, 4)), "00:00") '시간
                    If IsDBNull(dr.Item("jd_nai")) = False Then
                        strAge = Strings.Left(Trim(dr.Item("jd_nai")), 3)           '나이
                        strAge = RSet(Val(strAge), 3)
                        If Val(strAge) < 8 Then
                            strHui = RSet(Mid(Trim(dr.Item("jd_nai")), 4, 2), 2)           '나이
                        Else
                            strHui = RSet("", 2)           '나이
                        End If
                    Else
                        strAge = "0"
                        strHui = "0"
                    End If
                    If Trim(strAge) <> "0" Or Trim(strHui) <> "0" Then
                        .Cells(nRow, 8).Text = strAge & "세" & strHui '나이
                    End If

                    ' Comes from the joined wj row and stays blank when no wj row matched.
                    If IsDBNull(dr.Item("wj_sex")) = False Then .Cells(nRow, 9).Text = dr.Item("wj_sex") '성별
                    If IsDBNull(dr.Item("jd_sayu")) = False Then .Cells(nRow, 10).Text = Trim(dr.Item("jd_sayu")) '내원사유
                    .Cells(nRow, .Columns("user").Index).Value = Trim(dr.Item("jd_username"))
                    If IsDBNull(dr.Item("jd_dcuser")) = False Then .Cells(nRow, .Columns("접수취소자").Index).Value = Trim(dr.Item("jd_dcuser"))
                    If IsDBNull(dr.Item("jd_dcdate")) = False Then .Cells(nRow, .Columns("취소날짜").Index).Value = sFormat(Val(dr.Item("jd_dcdate")), "0000-00-00 00:00:00")

                    strLast = dr.Item("jd_ymd")
                    nRow += 1
                End If
            Next
        End With

        myList = Nothing

    End Sub


    Private Sub SaupGubunquery()
        ' Lists each distinct doctor_saup whose rows are active today. If nothing matches, the
        ' combo is left as it was, because it is cleared only when rows come back.
        Dim myList As DataTable
        Dim strSQL As String
        Dim strChartDate As String = ""

        ' strChartDate is always empty at this point, so the date is always today as yyyyMMdd.
        If strChartDate = "" Then strChartDate = Format(Date.Now, "yyyyMMdd").ToString

        strSQL = " SELECT DISTINCT doctor_saup FROM doctor "
        ' A row is active when doctor_ymd is not later than the date and either doctor_jungji is
        ' empty or doctor_jungji is not earlier than the date. The comparisons are on strings, so
        ' they assume yyyyMMdd text.
        strSQL = strSQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & strChartDate & "' ) "
        strSQL = strSQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & strChartDate & "' AND doctor_jungji >= '" & strChartDate & "' )) "

        strSQL = strSQL & " ORDER BY doctor_saup ASC "

        '조건에 맞는 데이터가 있으면 콤보박스를 추가시킨다.
        '아니면 기본 콤보 00모두 하나만..

        myList = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If myList.Rows.Count > 0 Then

            cmbGubun.Items.Clear()
            cmbGubun.Enabled = True

            For Each dr As DataRow In myList.Rows
                cmbGubun.Items.Add(Trim(dr.Item("doctor_saup")) & "  사업자")
            Next
            ' With a single item there is nothing to choose, so the combo is disabled but still
            ' shows that item.
            If cmbGubun.Items.Count < 2 Then
                cmbGubun.Enabled = False
            End If
            cmbGubun.SelectedIndex = 0

        End If
    End Sub

    Public Sub JinchalGubunquery(ByVal Jinchal As String)
        ' Appends active doctor codes to cmbGubun without clearing it first. A Jinchal of "" or
        ' "00" means no code filter.
        Dim myList As DataTable
        Dim strSQL As String
        Dim strChartDate As String = ""

        If Not MainForm Is Nothing Then
            ' Asks MainForm for the current date through NowYmd. If strChartDate is still empty
            ' afterwards, today is used.
            MainForm.NowYmd(strChartDate)
        End If

        If strChartDate = "" Then strChartDate = Format(Date.Now, "yyyyMMdd")

        cmbGubun.Enabled = True

        strSQL = " SELECT doctor_code, doctor_myung  FROM doctor "

        strSQL = strSQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & strChartDate & "' ) "
        strSQL = strSQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & strChartDate & "' AND doctor_jungji >= '" & strChartDate & "' )) "

        If Jinchal <> "" And Jinchal <> "00" Then
            strSQL = strSQL & "  AND   doctor_code = '" & Jinchal & "'   "
        End If

        ' A code with several active rows is listed once per row, with the newest doctor_ymd
        ' first.
        strSQL = strSQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "

        '조건에 맞는 데이터가 있으면 콤보박스를 추가시킨다.
        '아니면 기본 콤보 00모두 하나만..

        myList = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If myList.Rows.Count > 0 Then
            For Each dr As DataRow In myList.Rows
                cmbGubun.Items.Add(dr.Item("doctor_code") & "  " & dr.Item("doctor_myung"))
            Next
        End If
        ' Selects the first item so that cmbGubun.Text starts with a code for the loaders.
        cmbGubun.SelectedIndex = 0
    End Sub

    Private Sub frmDaegiP_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    Private Sub OptJinchal_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptJinchal.CheckValueChanged
        ' Runs even when the option is being unchecked, emptying the combo and the active sheet.
        Clear()
        lblGubun.Text = "진료실"

        If OptJinchal.CheckState = CheckState.Checked Then
            ' ComboJinchalSet runs before JinchalGubunquery(""), and JinchalGubunquery appends
            ' every active code.
            ComboJinchalSet(Format(Now, "yyyyMMdd"), Me.cmbGubun, False)
            JinchalGubunquery("")
        End If

    End Sub

    Private Sub OptSaup_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptSaup.CheckValueChanged
        ' No Clear here. The combo is refilled only when SaupGubunquery finds rows.
        Me.cmbGubun.Enabled = True
        lblGubun.Text = "사업자"
        If OptSaup.CheckState = CheckState.Checked Then SaupGubunquery()
    End Sub

    Private Sub OptAll1_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptAll1.CheckValueChanged
        ' Leaves only "00  전체" in a disabled combo. No code filter applies, because the loaders
        ' add one only under OptSaup or OptJinchal.
        Me.cmbGubun.Enabled = False
        lblGubun.Text = "사업자"
        cmbGubun.Items.Clear()
        If Me.OptAll1.CheckState = 1 Then
            cmbGubun.Items.Add("00  전체")
            cmbGubun.SelectedIndex = 0
        End If

    End Sub
End Class
