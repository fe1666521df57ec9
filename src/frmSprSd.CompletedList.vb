' Fills the second sheet of the sprSd spread with the day's completed payments and reprints
' receipts. SunapWanryo gets the payment date from MainForm.Snymd and queries the yearly sn table
' joined to wj. It writes one row per grouped payment: amounts go through SpreadNumericDisplay,
' and codes become fixed labels or names from lookup helpers, while MainForm.dBar shows progress.
' Init hides a panel and moves both sheets' active cell to the top left. RePirnt sends either of
' two menu clicks to one of two print routines, chosen by the clicked item's Tag.
Imports talteVio.modEMRJupsu
Imports pelnodexModCommon.modCommon
Imports DevComponents.DotNetBar

Partial Public Class frmSprSd
    Inherits System.Windows.Forms.Form

#Region "수납정보 조회"
    ''' <summary>
    ''' Loads every treatment room when dgChoice is "0", cols is Nothing or cols(0) is empty;
    ''' otherwise only rows whose sn_jinchal equals one of the cols entries. The sheet is cleared
    ''' first, so each call replaces what the previous call showed.
    ''' </summary>
    Private Sub SunapWanryo(Optional ByVal dgChoice As String = "0", Optional ByVal cols As String() = Nothing)
        '""""""""""""""""""'
        '수납완료 정보셋업'
        '""""""""""""""""""'
        Dim i As Integer
        Dim DBCount As Integer
        Dim DBTable As DataTable = Nothing

        Dim DBQuery As String
        Dim DBsnChart As String
        Dim SnDate As String = ""
        Dim pYuhyung As String = "", sPano As String = ""
        Dim sSex As String = "", sBirth As String = ""

        Dim sDoctor As String = ""

        Dim myQuery As String = ""
        Dim sPan As String
        Dim sRows As String
        Dim k As Integer = 0
        Dim sSayu As String, sSaupgu As String, sDc As Double
        Dim sMisusayu As String, sMisu As String
        Dim sGyobu As String = "", sDext As String = "", sSabun As String = "", sKwa As String = ""
        Dim sKwamok As String = "", sOutgubun As String = "", sAuto As String = ""
        Dim dAmount As Double = 0, sNab As String = ""
        Dim sNo As String = ""
        Dim sExt As String = ""
        Dim sChung As String = ""
        Dim lcXX As Integer = 0
        Dim sSaup As String = ""
        Dim sLdch As String = ""
        Dim sGbHj0 As String = ""

        ' SnDate must hold at least four characters: its first four are appended to "sn" to name
        ' the yearly table, and the whole value filters sn_ymd.
        MainForm.Snymd(SnDate)

        Dim stDBPath As String

        ' Rows sharing all GROUP BY keys collapse into one line. Cash, card, discount, misu and
        ' cashyongkumak are added up, while total, claim, non-covered, patient share and sn_num2
        ' take the largest value in the group.
        myQuery = " SELECT SUM(sn_cash) as cash, SUM(sn_card)  as card, sn_chart, sn_yuhyung, SUM(sn_dckumak) as dc, sn_misutot, sn_dcsayu, "
        myQuery = myQuery & " SUM(sn_misukumak) as misu, sn_misusayu, MAX(sn_boninkumak) as bonin, sn_jinchal, sn_weibgu, sn_sunapgu,"
        myQuery = myQuery & " sn_saup, MAX(sn_chongkumak) as chong, MAX(sn_chungkumak) as chung, MAX(sn_bigupkumak) as bigup, sn_time, sn_username, sn_magamgu, "
        myQuery = myQuery & " SUM(sn_cashyongkumak) cashyongkumak, sn_jangkumak, sn_num1, MAX(sn_num2) as sn_num2, sn_auto, sn_ymd, wj_sex, wj_birthday "
        myQuery = myQuery & " FROM sn" & SnDate.Substring(0, 4) & ", wj  WHERE sn" & SnDate.Substring(0, 4) & ".sn_chart = wj_chart "

        If dgChoice <> "0" And cols IsNot Nothing AndAlso cols(0) <> "" Then
            myQuery = myQuery & " AND ("
            ' Builds " AND ( sn_jinchal = 'a' or sn_jinchal = 'b') ", and only the last item
            ' closes the parenthesis. With one entry the result is " AND ( sn_jinchal = 'a') ".
            For lcXX = 0 To cols.Count - 1
                If lcXX = cols.Count - 1 Then
                    ' Backslashes and single quotes in each value are doubled before it is placed
                    ' inside quotes.
                    myQuery = myQuery & " sn_jinchal = '" & Replace(Replace(cols(lcXX), "\", "\\"), "'", "''") & "') "
                Else
                    myQuery = myQuery & " sn_jinchal = '" & Replace(Replace(cols(lcXX), "\", "\\"), "'", "''") & "' or "
                End If
            Next
        End If
        ' The date condition is added whether or not the room filter was added.
        myQuery = myQuery & " And sn_ymd = '" & Replace(Replace(SnDate, "\", "\\"), "'", "''") & "' "

        myQuery = myQuery & " GROUP BY sn_saup, sn_weibgu, sn_chart, sn_yuhyung, sn_ymd, sn_sunapgu, sn_magamgu, sn_jinchal "
        ' Ordering by sn_time lists the rows in order of payment time.
        myQuery = myQuery & " ORDER BY sn_time "
        DBTable = My_SELECT(myCon, myQuery, pelnodexModCommon.modCommon.WSREC.DBDir)

        With sprSd.Sheets(1)
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)

            k = 1
            sRows = 0
            sPan = 0
            sSayu = ""
            sAuto = ""
            sExt = ""
            '----'
            sNo = ""
            dAmount = 0
            sNab = ""
            sChung = ""
            '----'
            .RowCount = 100
            ' With no rows the sheet stays cleared at 100 rows and the progress bar is not shown.
            If DBTable.Rows.Count = 0 Then

            Else
                MainForm.dBar.Visible = True
                MainForm.dBar.Value = 0
                DBCount = DBTable.Rows.Count
                MainForm.dBar.Maximum = DBCount
                i = 0
                ' Up to 30 records keep the 100 rows. More than 30 records set exactly that count,
                ' so 45 records give 45 rows. The final trim after the loop fixes the count in
                ' both cases.
                If DBCount > 30 Then
                    .RowCount = DBCount
                End If
                ' sRows holds the zero-based row index as text; it is converted with CInt for each
                ' SpreadNumericDisplay call and advanced after each record. i counts records for
                ' the progress bar.
                For Each DBRow As DataRow In DBTable.Rows
                    i = i + 1
                    sSaupgu = Trim(DBRow("sn_saup") & "")

                    DBsnChart = Trim(DBRow("sn_chart"))
                    Dim sGubun As String = ""
                    ' The patient name cell is filled from sPano as it stands after this call.
                    sBirth = wjBirthSeek(DBsnChart, sGubun, sPano)
                    sSex = Trim(DBRow("wj_sex") & "")
                    sGbHj0 = ""
                    ' Only a non-negative age is shown. If its text starts with "1", three
                    ' characters are kept; otherwise the first character is dropped and the next
                    ' two are kept. So "045" shows "45" and "102" shows "102".
                    If 0 <= Val(pelnodexModCommon.modCommon.AgeCalculate(DBRow("sn_ymd"), DBRow("wj_birthday"))) Then
                        If Strings.Left(pelnodexModCommon.modCommon.AgeCalculate(DBRow("sn_ymd"), DBRow("wj_birthday")), 1) = 1 Then
                            sGbHj0 = Strings.Left(pelnodexModCommon.modCommon.AgeCalculate(DBRow("sn_ymd"), DBRow("wj_birthday")), 3)
                        Else
                            sGbHj0 = Mid(pelnodexModCommon.modCommon.AgeCalculate(DBRow("sn_ymd"), DBRow("wj_birthday")), 2, 2)
                        End If
                    End If
                    ' The received amount in column 0 is cash plus card plus cashyongkumak, each
                    ' added only when numeric. The Double is converted to the Integer parameter of
                    ' SpreadNumericDisplay.
                    dAmount = 0
                    If IsNumeric(Trim(DBRow("Cash") & "")) = True Then dAmount = dAmount + CDec(DBRow("Cash") & "")
                    If IsNumeric(Trim(DBRow("Card") & "")) = True Then dAmount = dAmount + CDec(DBRow("Card") & "")
                    If IsNumeric(DBRow("cashyongkumak") & "") = True Then dAmount = dAmount + CDec(DBRow("cashyongkumak") & "")
                    If IsNumeric(dAmount) Then
                        SpreadNumericDisplay(sprSd_수납완료, CInt(sRows), 0, dAmount)
                    End If
                    '-------------------------------------------------------------------------------------------
                    .Cells(sRows, .Columns("수진자명").Index).Value = sPano
                    .Cells(sRows, .Columns("차트번호").Index).Value = Trim(DBRow("sn_chart"))
                    .Cells(sRows, .Columns("유형").Index).Value = Trim(DBRow("sn_yuhyung"))
                    .Cells(sRows, .Columns("성별나이").Index).Value = sSex + " / " + sGbHj0
                    '-------------------------------------------------------------------------------------------

                    sGubun = Trim(DBRow("sn_sunapgu")) '수납구분
                    ' Codes 1 to 6 get a label and code 6 is also shown in red. Any other code
                    ' leaves the cell empty.
                    Select Case sGubun
                        Case Is = "1"
                            .Cells(sRows, .Columns("수납구분").Index).Value = "외래"
                        Case Is = "2"
                            .Cells(sRows, .Columns("수납구분").Index).Value = "퇴원"
                        Case Is = "3"
                            .Cells(sRows, .Columns("수납구분").Index).Value = "중간"
                        Case Is = "4"
                            .Cells(sRows, .Columns("수납구분").Index).Value = "보증금"
                        Case Is = "5"
                            .Cells(sRows, .Columns("수납구분").Index).Value = "환불"
                        Case Is = "6"
                            .Cells(sRows, .Columns("수납구분").Index).ForeColor = System.Drawing.Color.Red
                            .Cells(sRows, .Columns("수납구분").Index).Value = "미수"
                    End Select

                    ' sBirth is read as a number and shown with dashes, so 19850312 becomes
                    ' 1985-03-12. A non-numeric value becomes 0000-00-00.
                    .Cells(sRows, .Columns("생년월일").Index).Value = Format(Val(sBirth), "0000-00-00")

                    If IsNumeric(Trim(DBRow("Dc") & "")) = True Then
                        SpreadNumericDisplay(sprSd_수납완료, CInt(sRows), .Columns("할인금액").Index, Trim(DBRow("Dc")))
                    End If

                    ' A discount reason code is looked up with prefix "23". If the lookup returns
                    ' blank, the raw code is shown.
                    sSayu = Trim(DBRow("sn_dcsayu")) & ""

                    sDext = ""
                    If Trim(sSayu) <> "" Then
                        sDext = ktMyungSeek("23" & sSayu)
                    End If

                    If Trim(sDext) = "" Then
                        sDext = sSayu
                    End If
                    .Cells(sRows, .Columns("할인사유").Index).Value = sDext

                    If IsNumeric(Trim(DBRow("Misu") & "")) = True Then
                        SpreadNumericDisplay(sprSd_수납완료, CInt(sRows), .Columns("미수금").Index, Trim(DBRow("misu")))
                    End If

                    ' A misu reason is handled the same way as the discount reason, but with
                    ' prefix "24".
                    sMisusayu = Trim(DBRow("sn_misusayu") & "")
                    sDext = ""
                    If Trim(sMisusayu) <> "" Then
                        sDext = ktMyungSeek("24" & sMisusayu)
                    End If

                    If Trim(sDext) = "" Then
                        sDext = sMisusayu
                    End If
                    .Cells(sRows, .Columns("미수사유").Index).Value = sDext

                    If IsNumeric(Trim(DBRow("bonin") & "")) = True Then
                        SpreadNumericDisplay(sprSd_수납완료, CInt(sRows), .Columns("본인부담").Index, Trim(DBRow("bonin")))
                    End If

                    .Cells(sRows, .Columns("진료실").Index).Value = Trim(DBRow("sn_jinchal")) & ""

                    ' The room code is read back from the cell just written. Its department name,
                    ' found for this date, fills 과목 and decides the row background below.
                    sKwamok = Trim(.Cells(sRows, .Columns("진료실").Index).Text)
                    sKwa = ""
                    If sKwamok <> "" Then
                        sKwa = KwamokSeek(myCon, sKwamok, SnDate) '진료과 명
                    End If

                    .Cells(sRows, .Columns("사업구분").Index).Value = Trim(DBRow("sn_saup")) & ""

                    ' Only "1" shows as 입원; any other value, including blank, shows as 외래.
                    .Cells(sRows, .Columns("외입").Index).Value = IIf(Trim(DBRow("sn_weibgu")) = "1", "입원", "외래")

                    If IsNumeric(Trim(DBRow("Chong") & "")) = True Then
                        SpreadNumericDisplay(sprSd_수납완료, CInt(sRows), .Columns("총금액").Index, Trim(DBRow("chong")))
                    End If

                    If IsNumeric(Trim(DBRow("Chung") & "")) = True Then
                        SpreadNumericDisplay(sprSd_수납완료, CInt(sRows), .Columns("청구금액").Index, Trim(DBRow("chung")))
                    End If
                    If IsNumeric(Trim(DBRow("Bigup") & "")) = True Then
                        SpreadNumericDisplay(sprSd_수납완료, CInt(sRows), .Columns("비급여액").Index, Trim(DBRow("bigup")))
                    End If

                    .Cells(sRows, .Columns("수납일자").Index).Value = Trim(SnDate)

                    .Cells(sRows, .Columns("username").Index).Value = Trim(DBRow("sn_username")) & ""
                    ' sSaup holds the username here, not the business code. The 수납인 cell is filled
                    ' only when userNameSeek returns a non-blank name.
                    sSaup = Trim(DBRow("sn_username"))
                    .Cells(sRows, .Columns("과목").Index).Value = sKwa
                    .Cells(sRows, .Columns("수납시간").Index).Value = Trim(DBRow("sn_time")) & ""

                    If IsDBNull(DBRow("sn_jangkumak")) = False Then
                        SpreadNumericDisplay(sprSd_수납완료, CInt(sRows), .Columns("장애인의료").Index, Trim(DBRow("sn_jangkumak")))
                    End If
                    .Cells(sRows, .Columns("snnum1").Index).Value = Trim(DBRow("sn_num1")) & ""
                    .Cells(sRows, .Columns("snnum2").Index).Value = Trim(DBRow("sn_num2")) & ""
                    .Cells(sRows, .Columns("snauto").Index).Value = DBRow("sn_auto")

                    If sSaup <> "" Then
                        sLdch = userNameSeek(sSaup)

                        If sLdch <> "" Then .Cells(sRows, .Columns("수납인").Index).Text = sLdch
                    End If

                    ' Closing codes 1, 2 and 3 get a label; any other code leaves the cell empty.
                    If Trim(DBRow("sn_magamgu")) <> "" Then
                        If Trim(DBRow("sn_magamgu")) = "1" Then
                            .Cells(sRows, .Columns("마감구분").Index).Value = "심야2"
                        ElseIf Trim(DBRow("sn_magamgu")) = "2" Then
                            .Cells(sRows, .Columns("마감구분").Index).Value = "정상"
                        ElseIf Trim(DBRow("sn_magamgu")) = "3" Then
                            .Cells(sRows, .Columns("마감구분").Index).Value = "심야1"
                        End If
                    End If

                    ' Refund rows get red text across every column, and the background is still
                    ' set below.
                    If Trim(DBRow("sn_sunapgu")) = "5" Then
                        .Cells(sRows, 0, sRows, .ColumnCount - 1).ForeColor = System.Drawing.Color.Red
                    End If

                    '색 바꾸기 !!
                    If Trim(sKwa) >= "80" Then

                        ' sKwa is compared with "80" as text, so "85" and also "9" qualify for
                        ' light green. Otherwise an sn_saup above 1 gives lavender, and any other
                        ' row keeps the default background.
                        .Cells(sRows, 0, sRows, .ColumnCount - 1).BackColor = System.Drawing.Color.FromArgb(216, 248, 184) '연두

                    ElseIf Val(Trim(sSaupgu)) > 1 Then
                        .Cells(sRows, 0, sRows, .ColumnCount - 1).BackColor = System.Drawing.Color.Lavender

                    End If

                    ' The chart cell is yellow when GyobuQuery is true for this business code,
                    ' date, room, chart and type. Otherwise it is set to white.
                    If GyobuQuery(sSaupgu, SnDate, sKwamok, DBsnChart, Trim(DBRow("sn_yuhyung") & "")) = True Then
                        .Cells(sRows, .Columns("차트번호").Index).BackColor = Color.Yellow
                    Else
                        .Cells(sRows, .Columns("차트번호").Index).BackColor = Color.White
                    End If


                    sRows = sRows + 1
                    MainForm.dBar.Value = i
                Next

                ' Shrinks the sheet to the last row holding data, removing the unused rows left
                ' from the initial 100 or the record count.
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                MainForm.dBar.Visible = False
            End If
        End With '------------수납정보
    End Sub
    ''' <summary>
    ''' Zero is written as "0" because the "#,###" format turns zero into an empty string. Other
    ''' values get thousands separators, so 12500 becomes "12,500".
    ''' </summary>
    Private Sub SpreadNumericDisplay(ByVal Spr As FarPoint.Win.Spread.SheetView, ByVal Row As Integer, ByVal Col As Integer, ByVal Value As Integer)
        '스프레드에 숫자 디스플레이
        With Spr
            If Value = 0 Then
                .Cells(Row, Col).Text = 0
            Else
                .Cells(Row, Col).Text = Format(Val(Value), "#,###")
            End If
        End With
    End Sub
#End Region
    ''' <summary>
    ''' Resets the view by hiding pnlNNN and moving both sheets' active cell to row 0, column 0.
    ''' </summary>
    Friend Sub Init()
        pnlNNN.Visible = False


        sprSd.Sheets(1).SetActiveCell(0, 0)
        sprSd.Sheets(0).SetActiveCell(0, 0)
    End Sub
    ''' <summary>
    ''' Sender must be a ButtonItem, or DirectCast throws. A Tag of 1 reprints the receipt through
    ''' yongsuPrint, and any other Tag goes to PrescriptionPrint.
    ''' </summary>
    Private Sub RePirnt(ByVal Sender As Object, ByVal e As System.EventArgs) Handles mnuSYongPrint.Click, mnuSCherPrint.Click
        '수납 영수증 '
        If DirectCast(Sender, ButtonItem).Tag = 1 Then
            Call yongsuPrint()
        Else
            Call PrescriptionPrint()
        End If

    End Sub
End Class
