' Payment-related handlers for frmSprSd read keys from the active row of the sprSd sheets, query
' MySQL tables, and fill the sprSunap and sprJy grids or the count labels on MainForm.
' mnuSSunap_Click does one of two things: it lists every payment record sharing a first sequence
' number in pnlSn through SunapAllListLoad, or it hands the row to SunapChangeLoad.
' mnuSOrder_Click runs DddQuery and opens pnlNNN only when records were found. Sheet index 0 and
' sheet index 1 of sprSd carry different column names, so the methods branch on ActiveSheetIndex.
' SQL text is built by concatenation, with values passed through SqlText and year tables named
' through SnTable.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmSprSd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escapes a value with MySqlHelper.EscapeString for use inside single-quoted SQL literals;
    ''' Nothing becomes an empty string, so raw cell text can be passed directly.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Wraps "sn" plus the year text in backticks and doubles any backtick inside; for example
    ''' "abc" gives `snabc` and "a`b" gives `sna``b`.
    ''' </summary>
    Private Shared Function SnTable(ByVal year As String) As String
        Return "`sn" & Replace(If(year, ""), "`", "``") & "`"
    End Function

    ''' <summary>
    ''' Selects from the year table named by the first four characters of Ymd, matching business,
    ''' inpatient/outpatient code, chart, date and Num1, ordered by sn_num2. It writes one sprSunap
    ''' row per record. Every row's check column starts False, and sprSunap_CellClick later keeps
    ''' that column to a single checked row. The name shown in lblsnName comes from the last record
    ''' read and stays empty when nothing matches.
    ''' </summary>
    Private Sub SunapAllListLoad(ByVal Chart As String, ByVal Num1 As String, ByVal Saup As String, ByVal Weibgu As String, ByVal Ymd As String)
        Dim SQL As String
        Dim i As Integer
        Dim REC As DataTable
        Dim strSuName As String = ""

        SQL = " SELECT * FROM " & SnTable(Mid(Ymd, 1, 4))
        SQL = SQL & " WHERE sn_saup = '" & SqlText(Saup) & "' "
        SQL = SQL & " AND sn_weibgu = '" & SqlText(Weibgu) & "' "
        SQL = SQL & " AND sn_chart = '" & SqlText(Chart) & "' "
        SQL = SQL & " AND sn_ymd = '" & SqlText(Ymd) & "' "
        SQL = SQL & " AND sn_num1 = '" & SqlText(Num1) & "' "
        SQL = SQL & " ORDER BY sn_num2 "

        REC = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' Resetting the row count first means a query with no match leaves the grid empty instead
        ' of showing the previous patient's records.
        sprSunap.ActiveSheet.RowCount = 0
        If REC.Rows.Count > 0 Then
            With sprSunap.ActiveSheet
                i = 0
                For Each rec_Row As DataRow In REC.Rows
                    ' The sheet grows one row per record, so its length always equals the number
                    ' of records read.
                    .RowCount = i + 1
                    strSuName = Trim(rec_Row("sn_suname") & "")

                    .Cells(i, 0).Value = False
                    ' An amount is written only when the column is not null; Val then "#,###"
                    ' turns 12345 into 12,345, while 0 renders as an empty cell.
                    If Not IsDBNull(rec_Row("sn_cash")) Then .Cells(i, .Columns("현금수납").Index).Value = Format(Val(rec_Row("sn_cash")), "#,###")

                    If Not IsDBNull(rec_Row("sn_cashyongkumak")) Then .Cells(i, .Columns("현금영수증").Index).Value = Format(Val(rec_Row("sn_cashyongkumak")), "#,###")

                    If Not IsDBNull(rec_Row("sn_card")) Then .Cells(i, .Columns("카드수납").Index).Value = Format(Val(rec_Row("sn_card")), "#,###")
                    If Not IsDBNull(rec_Row("sn_dckumak")) Then .Cells(i, .Columns("할인금액").Index).Value = Format(Val(rec_Row("sn_dckumak")), "#,###")
                    If Not IsDBNull(rec_Row("sn_misukumak")) Then .Cells(i, .Columns("미수금액").Index).Value = Format(Val(rec_Row("sn_misukumak")), "#,###")

                    .Cells(i, .Columns("NUM1").Index).Text = rec_Row("sn_num1")
                    .Cells(i, .Columns("NUM2").Index).Text = rec_Row("sn_num2")
                    .Cells(i, .Columns("사업자").Index).Text = Trim(rec_Row("sn_saup") & "")
                    .Cells(i, .Columns("외/입").Index).Text = Trim(rec_Row("sn_weibgu") & "")
                    .Cells(i, .Columns("차트번호").Index).Text = Trim(rec_Row("sn_chart") & "")

                    .Cells(i, .Columns("유형").Index).Text = Trim(rec_Row("sn_yuhyung") & "")
                    .Cells(i, .Columns("진료실").Index).Text = Trim(rec_Row("sn_jinchal") & "")
                    .Cells(i, .Columns("수납일").Index).Text = Trim(rec_Row("sn_ymd") & "")
                    .Cells(i, .Columns("snAuto").Index).Text = rec_Row("sn_auto")

                    i += 1
                Next
            End With
        End If
        REC = Nothing

        ' The chart shown is the argument passed in, not a value read from the records.
        lblsnName.Text = "☆ 차트번호:" & Chart & "  ☆수진자명:" & strSuName & " 님"
    End Sub

    ''' <summary>
    ''' Reads only sprSd.Sheets(1), so it leaves at once when the first sheet is active. The
    ''' inpatient/outpatient code defaults to "2" and becomes "1" when the trimmed 외입 text is "입원",
    ''' matching the sn_weibgu values used in the queries.
    ''' </summary>
    Private Sub mnuSSunap_Click(sender As Object, e As EventArgs) Handles mnuSSunap.Click

        If sprSd.ActiveSheetIndex = 0 Then Exit Sub

        Dim str차트번호 As String
        Dim strSaup As String
        Dim strYoung As String
        Dim strYmd As String
        Dim strNum1 As String
        Dim num2 As Integer
        Dim strAuto As Double
        Dim strYuhyung As String
        Dim strJinchal As String

        With sprSd.Sheets(1)
            str차트번호 = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Text
            strYuhyung = .Cells(.ActiveRowIndex, .Columns("유형").Index).Text
            strJinchal = .Cells(.ActiveRowIndex, .Columns("진료실").Index).Text
            strSaup = .Cells(.ActiveRowIndex, .Columns("사업구분").Index).Text
            strYoung = "2"
            If Trim(.Cells(.ActiveRowIndex, .Columns("외입").Index).Text) = "입원" Then strYoung = "1"
            ' Dashes are removed so the date compares with sn_ymd values and its first four
            ' characters name the year table.
            strYmd = Replace(.Cells(.ActiveRowIndex, .Columns("수납일자").Index).Text, "-", "")
            strNum1 = .Cells(.ActiveRowIndex, .Columns("snnum1").Index).Text
            ' CInt and CDbl throw on empty or non-numeric text, so the active row must carry
            ' numeric snnum2 and snauto values.
            num2 = CInt(.Cells(.ActiveRowIndex, .Columns("snnum2").Index).Text)
            strAuto = CDbl(.Cells(.ActiveRowIndex, .Columns("snauto").Index).Text)
        End With

        ' When snnum2 exceeds 1, for example 3, every record with the same snnum1 is shown in
        ' pnlSn and SunapChangeLoad is not called. A value of 1 or less goes straight to
        ' SunapChangeLoad with the snauto value.
        If num2 > 1 Then
            SunapAllListLoad(str차트번호, strNum1, strSaup, strYoung, strYmd)

            pnlSn.Visible = True
            pnlSn.BringToFront()

            Exit Sub
        End If

        SunapChangeLoad(strSaup, strYoung, str차트번호, strYuhyung, strJinchal, strYmd, strAuto)
    End Sub


    ''' <summary>
    ''' Runs DddQuery without the Cherbang check; pnlNNN opens only when at least one record was
    ''' loaded into sprJy, otherwise a message box is shown.
    ''' </summary>
    Private Sub mnuSOrder_Click(sender As Object, e As EventArgs) Handles mnuSOrder.Click
        Dim ok As Boolean = DddQuery(False)
        If ok Then
            pnlNNN.Visible = True
        Else
            Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    ''' <summary>
    ''' A click in column 0 unchecks every row up to the last non-empty one and then checks only the
    ''' clicked row, so one record is selected at a time. Clicks in other columns change nothing.
    ''' </summary>
    Private Sub sprSunap_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSunap.CellClick
        Dim i As Integer
        Dim LastRow As Integer = sprSunap.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        If e.Column = 0 Then
            With sprSunap.ActiveSheet
                For i = 0 To LastRow
                    .Cells(i, 0).Value = False
                Next
                .Cells(e.Row, 0).Value = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Reads patient keys from the active row of the active sprSd sheet. Sheet 0 takes the date
    ''' from 수납일자 and the type from 유형코드; sheet 1 takes the date from MainForm.lblSnymd and the type
    ''' from 유형. It picks a dd table from the chart number and loads matching records into sprJy.
    ''' The result is True when at least one record matched, and False when the sheet has no rows,
    ''' no data, or the active row has no name.
    ''' </summary>
    Private Function DddQuery(Optional Cherbang As Boolean = False) As Boolean
        DddQuery = False
        Dim REC As DataTable
        Dim SQL As String
        Dim strchaNo As String = ""
        Dim strsaup As String = ""
        Dim strjinchal As String = ""
        Dim i As Integer
        Dim strName As String = ""
        Dim stryuhyung As String = ""
        Dim stryoung As String = ""
        Dim strDo As String = ""
        Dim strDddYmd As String = ""
        Dim intSheet As Integer
        Dim LastRow As Integer
        Dim ROWNO As Integer

        intSheet = sprSd.ActiveSheetIndex

        With sprSd.ActiveSheet
            LastRow = sprSd.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If .RowCount <> 0 Then
                ROWNO = .ActiveRowIndex
                If intSheet = 0 Then
                    strName = .Cells(ROWNO, .Columns("수진자명").Index).Text
                    strchaNo = .Cells(ROWNO, .Columns("차트번호").Index).Text
                    stryuhyung = .Cells(ROWNO, .Columns("유형코드").Index).Text
                    strjinchal = .Cells(ROWNO, .Columns("진료실").Index).Text
                    strsaup = .Cells(ROWNO, .Columns("사업구분").Index).Text
                    Dim strGubun = .Cells(ROWNO, .Columns("구분").Index).Text
                    stryoung = "2"
                    If strGubun = "입원" Then stryoung = "1"
                    strDo = Trim(.Cells(ROWNO, .Columns("과목").Index).Text)
                    strDddYmd = Replace(.Cells(ROWNO, .Columns("수납일자").Index).Text, "-", "")
                ElseIf intSheet = 1 Then
                    strDddYmd = Replace(MainForm.lblSnymd.Text, "-", "")
                    strName = .Cells(ROWNO, .Columns("수진자명").Index).Text
                    strchaNo = .Cells(ROWNO, .Columns("차트번호").Index).Text
                    stryuhyung = .Cells(ROWNO, .Columns("유형").Index).Text
                    strjinchal = .Cells(ROWNO, .Columns("진료실").Index).Text
                    strsaup = .Cells(ROWNO, .Columns("사업구분").Index).Text
                    Dim strGubun = .Cells(ROWNO, .Columns("외입").Index).Text
                    stryoung = "2"
                    If strGubun = "입원" Then stryoung = "1"
                    strDo = Trim(.Cells(ROWNO, .Columns("과목").Index).Text)
                End If

                ' Any other sheet index leaves strName empty, so the function returns False here.
                If LastRow < 0 Or strName = "" Then Exit Function

            Else
                Exit Function
            End If
        End With

        Dim dddname As String = ""

        ' This is a string comparison, not a numeric one: "80" through "99" and also "9" compare
        ' as >= "80", while "100" does not; the result selects the "hd" or "d" table prefix.
        If Trim(strDo) >= "80" Then
            ' Chart numbers are grouped into thousand blocks named by the next thousand: 12345 \
            ' 1000 = 12, plus 1 is 13, times 1000 is 13000, formatted as 00013000 to give
            ' d00013000 or hd00013000. An exact multiple such as 5000 gives 6000. CLng throws when
            ' the chart text is not numeric.
            dddname = (CLng(strchaNo) \ 1000 + 1) * 1000
            dddname = Format(Val(dddname), "00000000")
            dddname = "hd" & dddname
        Else
            dddname = (CLng(strchaNo) \ 1000 + 1) * 1000
            dddname = Format(Val(dddname), "00000000")
            dddname = "d" & dddname
        End If
        With sprJy.ActiveSheet
            ' sprJy is cleared before the query, so a lookup with no result leaves it empty.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        SQL = " SELECT dd_gubun, dd_code  ,  dd_myung ,  dd_ilto ,  dd_chongto, dd_yewe  FROM  " & dddname & " "
        SQL = SQL & " WHERE  dd_saup = '" & SqlText(strsaup) & "'  "
        SQL = SQL & " AND dd_weibgu = '" & SqlText(stryoung) & "'  "
        SQL = SQL & " AND dd_chart = '" & SqlText(strchaNo) & "' "
        SQL = SQL & " AND dd_yuhyung = '" & SqlText(stryuhyung) & "' "
        ' A blank room adds no condition, so records from any dd_jinchal match.
        If Trim(strjinchal) <> "" Then
            SQL = SQL & " AND dd_jinchal = '" & SqlText(strjinchal) & "' "
        End If
        SQL = SQL & " AND dd_ymd = '" & SqlText(strDddYmd) & "'   "

        REC = My_SELECT(myCon, SQL, WSREC.DBDir)

        If REC.Rows.Count > 0 Then
            DddQuery = True
            i = 0
            With sprJy.ActiveSheet
                For Each rec_Row As DataRow In REC.Rows
                    .RowCount = i + 1
                    .Cells(i, 0).Value = Trim(rec_Row("dd_code") & "")
                    .Cells(i, 1).Value = Trim(rec_Row("dd_myung") & "")
                    .Cells(i, 2).Value = Trim(rec_Row("dd_yewe") & "")

                    ' With Cherbang True, the function stops at the first record whose dd_gubun is
                    ' "B" and whose dd_yewe is blank. It returns True with sprJy only partly
                    ' filled and LblName unchanged. Without Cherbang, a dd_yewe of "52" is shown
                    ' in red and others in black.
                    If Cherbang Then
                        If Trim(rec_Row("dd_gubun") & "") = "B" And Trim(rec_Row("dd_yewe") & "") = "" Then DddQuery = True : Exit Function
                    Else
                        If Trim(rec_Row("dd_yewe") & "") = "52" Then
                            .Cells(i, 2).ForeColor = Color.Red
                        Else
                            .Cells(i, 2).ForeColor = Color.Black
                        End If
                    End If
                    .Cells(i, 3).Value = If(Trim(CStr(rec_Row("dd_ilto"))), "")
                    .Cells(i, 4).Value = If(Trim(CStr(rec_Row("dd_chongto"))), "")

                    i += 1
                Next
            End With
        Else
            DddQuery = False
            REC = Nothing

            Exit Function
        End If

        If sprJy.ActiveSheet.RowCount < 0 Then
            DddQuery = False
            REC = Nothing

            Exit Function
        Else
            ' LblName is set only on this path, after every record has been loaded.
            LblName.Text = "☆ 차트번호:" & strchaNo & "  ☆수진자명:" & strName & " 님"
        End If


    End Function

    ''' <summary>
    ''' Double-clicking any cell clears the name label and closes the panel opened by
    ''' mnuSOrder_Click.
    ''' </summary>
    Private Sub sprJy_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJy.CellDoubleClick
        LblName.Text = ""
        pnlNNN.Visible = False
    End Sub

    Private Sub btnSnExist_Click(sender As Object, e As EventArgs) Handles btnSnExist.Click
        pnlSn.Visible = False
    End Sub

    ''' <summary>
    ''' Counts rows on the active sprSd sheet whose 수납일자, without dashes, equals the date obtained
    ''' through MainForm.Snymd. On sheet 1, a row whose 외입 is "외래" counts only when column 0 has
    ''' text, and any other row adds to ibwonNo; on sheet 0 every matching row counts. The figure
    ''' shown in lblSnWe is RsCnt from the database, which stays 0 when the sheet has no data rows.
    ''' </summary>
    Public Sub SnCount(Optional dgChoice As String = "0", Optional cols As String() = Nothing)
        Dim LastRow As Integer
        Dim i As Integer
        Dim hangNo As Integer = 0
        Dim Ymd As String = ""
        Dim ibwonNo As Double = 0
        Dim intSheet As Integer
        Dim size As Integer
        Dim strSQL As String
        Dim RsCnt As Integer
        Dim RecordCount As DataTable

        intSheet = sprSd.ActiveSheetIndex

        With sprSd.Sheets(intSheet)
            LastRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If LastRow >= 0 Then
                hangNo = 0
                MainForm.Snymd(Ymd)

                For i = 0 To LastRow
                    If Replace(CellX(sprSd.Sheets(intSheet), i, "수납일자").Text, "-", "") = Ymd Then

                        If intSheet = 1 Then
                            If CellX(sprSd.Sheets(1), i, "외입").Text = "외래" Then
                                If .Cells(i, 0).Text <> "" Then
                                    hangNo = hangNo + 1  ' 외래환자
                                End If
                            Else
                                ibwonNo = ibwonNo + 1    '  입원환자
                            End If
                        Else
                            hangNo = hangNo + 1  ' 외래환자
                        End If


                    End If
                Next

                strSQL = ""
                RecordCount = Nothing

                If intSheet = 0 Then
                    strSQL = " SELECT count(*) as cnt  FROM sd WHERE sd_ymd = '" & SqlText(Ymd) & "' AND sd_sunapchk <> '1' "

                    ' Filtering applies only when dgChoice is not "0" and cols has a non-empty
                    ' first entry; cols {"A","B"} appends AND ( sd_jinchal = 'A' or sd_jinchal =
                    ' 'B').
                    If dgChoice <> "0" And cols IsNot Nothing Then
                        If cols(0) <> "" Then
                            strSQL = strSQL & " AND ("
                            size = cols.Count - 1
                            For j = 0 To size
                                If j = cols.Count - 1 Then
                                    strSQL = strSQL & " sd_jinchal = '" & SqlText(cols(j)) & "') "
                                    Exit For
                                Else
                                    strSQL = strSQL & " sd_jinchal = '" & SqlText(cols(j)) & "' or "
                                End If
                            Next
                        End If
                    End If

                    RecordCount = My_SELECT(myCon, strSQL, "")
                    If RecordCount.Rows.Count > 0 Then
                        ' count(*) always returns one row, so the first row's cnt is the number of
                        ' sd records for the date whose sd_sunapchk is not '1'.
                        RsCnt = RecordCount.Select()(0)("cnt")
                    End If
                ElseIf intSheet = 1 Then
                    strSQL = " SELECT 1 FROM " & SnTable(Microsoft.VisualBasic.Left(Ymd, 4)) & " WHERE sn_ymd = '" & SqlText(Ymd) & "' AND sn_weibgu = '2' "

                    If dgChoice <> "0" And cols IsNot Nothing Then
                        If cols(0) <> "" Then
                            strSQL = strSQL & " AND ("
                            size = cols.Count - 1
                            For j = 0 To size
                                If j = cols.Count - 1 Then
                                    strSQL = strSQL & " sn_jinchal = '" & SqlText(cols(j)) & "') "
                                    Exit For
                                Else
                                    strSQL = strSQL & " sn_jinchal = '" & SqlText(cols(j)) & "' or "
                                End If
                            Next
                        End If
                    End If

                    ' Grouping makes RsCnt the number of distinct combinations of these eight
                    ' columns among outpatient ('2') records; two records differing only in other
                    ' columns count once.
                    strSQL += " GROUP BY sn_saup, sn_weibgu, sn_chart, sn_yuhyung, sn_ymd, sn_sunapgu, sn_magamgu, sn_jinchal  "

                    RecordCount = My_SELECT(myCon, strSQL, "")
                    If RecordCount.Rows.Count > 0 Then
                        RsCnt = RecordCount.Rows.Count
                    End If
                End If

                RecordCount = Nothing
            End If

        End With

        ' lblSnWe is always rewritten, while the inpatient label is updated only when
        ' WSREC.IbwonYn is set.
        MainForm.lblSnWe.Text = RsCnt & " 건 "
        If WSREC.IbwonYn Then
            MainForm.lblsnIb.Text = ibwonNo & " 건 "
        End If
    End Sub

End Class
