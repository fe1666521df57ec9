' Fills sheet 0 of sprSd with the sd rows whose sd_sunapchk is not '1', joined to wj for birth
' date, sex and decrypted jumin, one grid row per record in sd_ymd and sd_time order. sdListLoad
' is the entry point: it picks SunapDaegi or SunapWanryo by the active sheet and then calls
' SnCount with the same room filter. While filling each row, SunapDaegi asks GyobuQuery whether a
' matching record exists in the per-business monthly table, to colour the chart cell. When the
' corporate name setting is present, it also calls MediSDalarm to send a JSON notification and
' marks the row's sd_etc5 as '2' when the send succeeds. Literal values placed inside quotes in
' the SQL pass through SqlText for MySQL escaping.
Imports System.Data.OleDb
Imports System.Drawing

Imports pelnodexCalculateStructure
Imports pelnodexCalculateStructure.clsCalculate
Imports pelnodexCalculateStructure.clsCalculate.clsTuyakDlg
Imports pelnodexCalculateStructure.clsCalculate.clsCalcfunc
Imports pelnodexCalculateStructure.clsCalculate.clsKwanri
Imports pelnodexSetup
Imports pelnodexSetup.clsSetup
Imports pelnodexModels
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexRemoteSign
Imports pelnodexRemoteSign.clsChoSung

Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports MySql.Data.MySqlClient

Partial Public Class frmSprSd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from scratch on each call. A dgchoice of "0" means no room filter; any
    ''' other value, together with a non-empty first entry in cols, restricts sd_jinchal to the
    ''' listed values. Grid row k follows the query order, so row k always shows the k-th record
    ''' returned.
    ''' </summary>
    Public Sub SunapDaegi(Optional dgchoice As String = "0", Optional cols As String() = Nothing)

        Dim dt As DataTable
        Dim SQL As String = ""
        Dim Snymd As String = "" ''수납일자
        Dim i As Long
        Dim Chart As String = ""
        Dim SaupOld As String = ""
        Dim sdJanuday As Double
        Dim NaewonCount As String = ""
        Dim Age As String
        Dim Sex As String

        Dim gaesan1 As String = ""
        Dim gaesan2 As String = ""

        Dim NaewonCount1 As String = ""
        Dim Age2 As String = ""
        Dim Day2 As String = ""

        Dim DirOld As String
        Dim DirNew As String
        Dim MatchKey As String

        Dim i1 As Object
        Dim i2 As Object

        Dim dr As clsSpread.Remember

        DirOld = modCommon.WSREC.JinryoDir & Chart & ".kb" & Strings.Left(Snymd, 6)
        ' The selected date comes from MainForm.Snymd; an empty result falls back to today's date
        ' as yyyyMMdd, the eight-digit form the sd_ymd comparison below uses.
        MainForm.Snymd(Snymd)

        If Snymd = "" Then
            Snymd = Format(Today, "yyyyMMdd")
        End If

        ' FixRows(True) here and FixRows(False) in the Finally block bracket the whole refill,
        ' including when the query or a row throws.
        dr = New clsSpread.Remember(sprSd.Sheets(0), 0, True)
        dr.FixRows(True)

        With sprSd.Sheets(0)
            Try
            ' Clearing and zeroing RowCount first means a query with no rows leaves an empty grid
            ' rather than the previous list.
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
            .RowCount = 0

            ' The correlated subquery takes one jd_sayu for the same chart and date where jd_check
            ' is '2'; ifnull turns a missing match into an empty string, so jdsayu is never null.
            SQL = $" SELECT sd.*, wj_birthday, wj_sex, {modCommon.Decryptsql("wj_jumin", "wjjumin")},"
            SQL += "ifnull((select jd_sayu FROM jd where jd_chart = wj_chart And jd_ymd = sd_ymd And jd_check ='2' LIMIT 1), '') as jdsayu "
            SQL &= vbCrLf & " FROM sd, wj   "
            SQL &= vbCrLf & " WHERE sd_chart = wj_chart AND sd_sunapchk <> '1' "

            ' Example: cols = {"A","B"} appends AND ( sd_jinchal = 'A' or  sd_jinchal = 'B'). The
            ' last element closes the parenthesis and exits the loop, so a single element yields
            ' one equality inside the parentheses.
            If dgchoice <> "0" And cols IsNot Nothing Then
                If cols(0) <> "" Then
                    SQL &= " AND ("
                    For i = 0 To cols.Count - 1
                        If i = cols.Count - 1 Then
                            SQL &= $" sd_jinchal = '{SqlText(cols(i))}') "
                            Exit For
                        End If
                        SQL &= $" sd_jinchal = '{SqlText(cols(i))}' or "

                    Next
                End If

            End If

            ' With NightChk set, the query covers a date range instead of one day. The upper bound
            ' is read again from MainForm.Snymd into NaewonCount1, and the lower bound gaesan1 is
            ' produced from it by modEMRJupsu.YmdGaesan.
            If MainForm.NightChk = True Then
                MainForm.Snymd(NaewonCount1)
                modEMRJupsu.YmdGaesan(gaesan1, NaewonCount1)
                SQL &= " AND sd_ymd  >= '" & SqlText(gaesan1) & "' AND sd_ymd <= '" & SqlText(NaewonCount1) & "'  "
            Else
                SQL &= " AND sd_ymd= '" & SqlText(Snymd) & "'  "
            End If

            ' The sort order is what the grid shows, since rows are written in query order with no
            ' later re-sort.
            SQL &= " ORDER BY sd_ymd, sd_time "

            dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                Dim k As Integer = 0
                ' The row count is set once up front, so each cell can be written by index k
                ' without adding rows inside the loop.
                .RowCount = dt.Rows.Count
                For Each row As DataRow In dt.Rows
                    Dim sd As SdModel = New SdModel(row)
                    ' This slash-joined key is stored in the Tag of column 0 so a grid row can be
                    ' traced back to its source record. For example, saup 1, weibgu 2, chart 123,
                    ' yuhyung 00 and jinchal 01 give "1/2/123/00/01/" followed by sd_ymd.
                    Dim matchCriterial As String = $"{sd.saup}/{sd.weibgu}/{sd.chart}/{sd.yuhyung}/{sd.jinchal}/{sd.ymd}"

                    SaupOld = Trim(row("sd_saup") & "")
                    Dim KwaOld = Trim(row("sd_kwamok") & "")
                    Sex = Trim(row("wj_sex") & "")
                    Snymd = row("sd_ymd")
                    Dim Birth As String = row("wj_birthday")
                    ' Val of the AgeCalculate text is used only to detect -1; the displayed age is
                    ' cut from the same text. A result starting with "1" keeps its first three
                    ' characters ("102" stays "102"); otherwise characters two and three are kept
                    ' ("045" becomes "45").
                    Dim AgeValue As Integer = Val(modCommon.AgeCalculate(Snymd, Birth))
                    Dim Jumin As String = row("wjjumin")
                    If AgeValue <> -1 Then
                        If Strings.Left(modCommon.AgeCalculate(row!sd_ymd, row!wj_birthday), 1) = 1 Then
                            Age2 = Strings.Left(modCommon.AgeCalculate(row!sd_ymd, row!wj_birthday), 3)
                        Else
                            Age2 = Mid(modCommon.AgeCalculate(row!sd_ymd, row!wj_birthday), 2, 2)
                        End If
                    End If
                    ' Each amount column goes through SpreadNumericDisplay with the trimmed text;
                    ' a null amount leaves its cell empty.
                    If Not IsDBNull(row!sd_Sunapkumak) Then
                        SpreadNumericDisplay(sprSd_수납대기, k, .Columns("수납금액").Index, Trim(row("sd_sunapkumak")))
                    End If
                    If Not IsDBNull(row!sd_suname) Then
                        .Cells(k, .Columns("수진자명").Index).Value = Trim(row("sd_suname") & "")
                    End If
                    If Not row!sd_chart = Nothing Then
                        .Cells(k, .Columns("차트번호").Index).Value = row("sd_chart")
                    End If
                    .Cells(k, 0).Tag = matchCriterial
                    If Not IsDBNull(row!sd_yuhyung) Then
                        ' For type codes "04" and "05", the extra text from sd_etc7 or sd_etc6 is
                        ' appended after " / " when it is not empty. Every other code shows only
                        ' the looked-up name, and the raw code is kept separately in the 유형코드
                        ' column.
                        If row("sd_yuhyung") = "04" Then
                            If row.Item("sd_etc7") <> "" Then
                                .Cells(k, .Columns("유형").Index).Value = modCommon.CodeMyungSeek("유형", Trim(row("sd_yuhyung") & ""), , , False) & " / " & row.Item("sd_etc7")
                            Else
                                .Cells(k, .Columns("유형").Index).Value = modCommon.CodeMyungSeek("유형", Trim(row("sd_yuhyung") & ""), , , False)
                            End If
                        ElseIf row("sd_yuhyung") = "05" Then
                            If row.Item("sd_etc6") <> "" Then
                                .Cells(k, .Columns("유형").Index).Value = modCommon.CodeMyungSeek("유형", Trim(row("sd_yuhyung") & ""), , , False) & " / " & row.Item("sd_etc6")
                            Else
                                .Cells(k, .Columns("유형").Index).Value = modCommon.CodeMyungSeek("유형", Trim(row("sd_yuhyung") & ""), , , False)
                            End If
                        Else
                            .Cells(k, .Columns("유형").Index).Value = modCommon.CodeMyungSeek("유형", Trim(row("sd_yuhyung") & ""), , , False)
                        End If
                        .Cells(k, .Columns("유형코드").Index).Value = Trim(row("sd_yuhyung") & "")
                    End If
                    .Cells(k, .Columns("성별나이").Index).Value = Sex & " / " & Age2
                    .Cells(k, .Columns("생년월일").Index).Value = modCommon.Dtrim(row("wj_birthday"))
                    ' Discount and outstanding amounts start at zero for every row; they are not
                    ' read from sd.
                    .Cells(k, .Columns("할인금액").Index).Value = "0"
                    .Cells(k, .Columns("미수금").Index).Value = "0"


                    If Val(sdJanuday) > 0 Then
                        SpreadNumericDisplay(sprSd_수납대기, k, .Columns("기수납액").Index, sdJanuday)
                    End If

                    .Cells(k, .Columns("내원사유").Index).Value = Trim(row("jdsayu") & "")

                    If Not IsDBNull(row!sd_boninkumak) Then
                        SpreadNumericDisplay(sprSd_수납대기, k, .Columns("본인부담").Index, Trim(row("sd_boninkumak")))
                    End If

                    If Not IsDBNull(row!sd_jinchal) Then
                        .Cells(k, .Columns("진료실").Index).Value = row("sd_jinchal")
                    End If

                    If Not IsDBNull(row!sd_saup) Then
                        .Cells(k, .Columns("사업구분").Index).Value = row("sd_saup") & ""
                    End If

                    If Not IsDBNull(row!sd_weibgu) Then
                        ' Only weibgu codes 1, 2 and 6 get a label; any other code leaves the cell
                        ' empty.
                        If row!sd_weibgu = "1" Then
                            .Cells(k, .Columns("구분").Index).Value = "입원"
                        ElseIf row!sd_weibgu = "2" Then
                            .Cells(k, .Columns("구분").Index).Value = "외래"
                        ElseIf row!sd_weibgu = "6" Then
                            .Cells(k, .Columns("구분").Index).Value = "미수"
                        End If
                    End If

                    If Not IsDBNull(row!sd_chongkumak) Then
                        SpreadNumericDisplay(sprSd_수납대기, k, .Columns("총금액").Index, Trim(row("sd_chongkumak")))
                    End If

                    If Not IsDBNull(row!sd_chungkumak) Then
                        SpreadNumericDisplay(sprSd_수납대기, k, .Columns("청구금액").Index, Trim(row("sd_chungkumak")))
                    End If

                    If Not IsDBNull(row!sd_bigupkumak) Then
                        SpreadNumericDisplay(sprSd_수납대기, k, .Columns("비급여액").Index, Trim(row("sd_bigupkumak")))
                    End If

                    If Not IsDBNull(row!SD_ymd) Then
                        ' Val turns the eight-digit sd_ymd into a number so the format mask can
                        ' insert dashes, turning yyyyMMdd into yyyy-MM-dd.
                        .Cells(k, .Columns("수납일자").Index).Value = Format(Val(row("sd_ymd")), "0000-00-00")
                    End If

                    If Not IsDBNull(row!sd_username) Then
                        .Cells(k, .Columns("username").Index).Value = row("sd_username") & ""
                    End If

                    If Not IsDBNull(row!sd_kwamok) Then
                        .Cells(k, .Columns("과목").Index).Value = row("sd_kwamok") & ""
                    End If
                    ' sd_etc1 is shown only when it parses as a number; other text leaves the cell
                    ' empty.
                    If IsNumeric(Trim(row("sd_etc1") & "")) Then
                        .Cells(k, .Columns("장애인의료").Index).Value = row("sd_etc1") & ""
                    End If
                    ' This is a string comparison, so "80" and "9" both count as at or above "80"
                    ' while "100" does not. The green row colour wins over lavender, which applies
                    ' only when sd_saup is numerically above 1.
                    If Trim(KwaOld) >= "80" Then
                        .Cells(k, 0, k, .ColumnCount - 1).BackColor = Drawing.Color.FromArgb(216, 248, 184)
                    ElseIf Val(Trim(SaupOld)) > 1 Then
                        .Cells(k, 0, k, .ColumnCount - 1).BackColor = Drawing.Color.Lavender
                    End If

                    ' The chart and room are read back from the cells just written, so GyobuQuery
                    ' sees the grid's values. A yellow chart cell marks a matching record in that
                    ' month's table; otherwise white is set explicitly, overriding the row colour
                    ' for that cell.
                    i1 = .Cells(k, .Columns("차트번호").Index).Value
                    i2 = .Cells(k, .Columns("진료실").Index).Value
                    Dim QueryTrue As Boolean = GyobuQuery(SaupOld, Snymd, i2, i1, Trim(row("sd_yuhyung") & ""))
                    If QueryTrue = True Then
                        .Cells(k, .Columns("차트번호").Index).BackColor = Color.Yellow
                    Else
                        .Cells(k, .Columns("차트번호").Index).BackColor = Color.White
                    End If

                    ' A notification is attempted only when the text before the first "/" of the
                    ' CIcorpName setting is non-empty and the row's sd_etc5 is "1".
                    If Split(modCommon.BaseListR.실손보험청구.CIcorpName, "/")(0) <> "" Then
                        If Trim(row("sd_etc5") & "") = "1" Then
                            If MediSDalarm(row) = True Then
                                ' After a send that did not throw, sd_etc5 becomes '2' for the
                                ' record matched by saup, weibgu, chart, type, date, time and
                                ' collected amount. The next refresh then no longer meets the "1"
                                ' condition and does not send it again. If MediSDalarm returns
                                ' False, the flag stays "1" and the send is retried on the next
                                ' load.
                                SdData.Update("sd_etc5 = '2'",
                                $" AND sd_saup = {row("sd_saup")} AND sd_weibgu = '{SqlText(row("sd_weibgu"))}' AND sd_chart = '{SqlText(row("sd_chart"))}' " & vbCrLf &
                                $"                                           AND sd_yuhyung = '{SqlText(row("sd_yuhyung"))}' AND sd_ymd = '{SqlText(row("sd_ymd"))}' AND sd_time = '{SqlText(row("sd_time"))}'  " & vbCrLf &
                                $"                                           AND sd_sunapkumak = '{SqlText(row("sd_sunapkumak"))}' "
                                )

                            End If
                        End If

                    End If
                    k += 1
                Next


            End If

            Finally
                dr.FixRows(False)
            End Try

        End With
    End Sub

    ''' <summary>
    ''' Builds a JSON payload for one sd row and hands it to
    ''' clsMediHomeReceive.MHClientSendNotification with template code HPN_0001 and the business's
    ''' Yoyangno. It returns True whenever that call returns without throwing, and False on any
    ''' exception, including a missing column or failed conversion while building the payload.
    ''' SunapDaegi uses the result to decide whether to flag the row.
    ''' </summary>
    Function MediSDalarm(dr As DataRow) As Boolean
        Dim DBName As String = ""
        Dim Jinchal As String = ""

        Dim DeptCD As String
        Dim NaewonSayu As String = ""
        Dim MatchKEY As String
        Dim PayAmt As String = ""
        Dim CustomKey As String = ""

        Dim paylist As String = "미결제"

        Dim Saup As String
        Dim JinchalOLD As String = ""
        Dim ChartOLD As String = ""
        Dim Trtymd As String
        Dim Trttime As String
        Dim DeptCDold As String = ""
        Dim DeptNMold As String = ""
        Dim DrCDold As String = ""
        Dim DrNMold As String = ""
        Dim Paygb As String
        Dim PayamtInfo As String
        Dim ImageCnt As String
        Dim CustomTime As String
        Dim jinchal1 As String = ""
        Dim jinchal2 As String = ""
        Dim TheName As String

        Dim ojAllList = New JObject 'Required to use JObject

        Try
        JinchalOLD = dr("sd_jinchal")
        ChartOLD = dr("sd_chart")

        Saup = dr("sd_saup")
        DeptCDold = dr("sd_jinchal")
        NaewonSayu = DeptCDold

        Dim DeptCD2 = NaewonSayu
        Trtymd = dr("sd_ymd")
        Dim Drcd2 As String = ""
        Dim DrName2 As String = ""
        ' The name and doctor fields in the JSON come from this lookup: its return value fills
        ' DEPT_NM, while DeptNMold and DrCDold, passed into the same call, fill DR_NM, DR_CD and
        ' part of the match key.
        DrNMold = modCommon.jinchalMyungSeek2(DeptCDold, Trtymd, DeptNMold, Drcd2, DrCDold, DrName2)
        ' For an eight-character yyyyMMdd value, the first four, middle two and last two
        ' characters become yyyy-MM-dd.
        TheName = Strings.Left(dr("sd_ymd"), 4) & "-" & Mid(dr("sd_ymd"), 5, 2) & "-" & Strings.Right(dr("sd_ymd"), 2)
        ' Only the first five characters of sd_time are sent, so a value such as 09:30:15 would
        ' become 09:30; CUSTOM1 below carries the full sd_time.
        Trttime = Strings.Left(dr("sd_time"), 5)
        ' MatchKEY joins saup, date, short time, the DeptNMold name and the collected amount with
        ' slashes, and is passed to the notification call alongside the JSON.
        MatchKEY = Saup & "/" & TheName & "/" & Trttime & "/" & DeptNMold & "/" & dr("sd_sunapkumak")
        PayamtInfo = $" 진료총액(본인부담+청구액+비급여):{dr("sd_chongkumak")}, 공단부담금(청구금액):{dr("sd_chungkumak")}, 
                        본인부담금:{dr("sd_boninkumak")}, 수납금액:{dr("sd_sunapkumak")} "
        CustomTime = DeptCDold & "/" & DrCDold & "/" & ChartOLD & "/" & TheName & "/" & dr("sd_time")
        PayAmt = dr("sd_sunapkumak")

        ojAllList.Add("TRT_YMD", TheName)
        ojAllList.Add("TRT_TIME", Trttime)
        ojAllList.Add("DEPT_CD", DeptCDold)
        ojAllList.Add("DEPT_NM", DrNMold)
        ojAllList.Add("DR_CD", DrCDold)
        ojAllList.Add("DR_NM", DeptNMold)
        ' PAY_GB is always the fixed 미결제 value, not a value read from the row.
        ojAllList.Add("PAY_GB", "미결제")
        ojAllList.Add("PAY_AMT_INFO", PayamtInfo)
        ojAllList.Add("PAY_AMT", PayAmt)
        ojAllList.Add("PAT_ID", ChartOLD)
        ojAllList.Add("CUSTOM1", CustomTime)
        Dim result As String = ojAllList.ToString

            ' Yoyangno is taken from WKSREC indexed by Val(Saup), so a non-numeric sd_saup indexes
            ' entry 0.
            clsMediHomeReceive.MHClientSendNotification("SendNotification", "1", ChartOLD,
                                      modCommon.WKSREC(Val(Saup)).Yoyangno,
                                      "HPN_0001", result, JinchalOLD, MatchKEY)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the monthly table holds at least one row for this business, chart, type,
    ''' room and the day given by the last two characters of Ymd. When kSetup11 for the business is
    ''' "Y", the lookup is skipped and False is returned, so the chart cell stays white.
    ''' </summary>
    Function GyobuQuery(Saup As String, Ymd As String, Jinchal As String, chart As String, yuhyung As String) As Boolean

        Dim dt As New DataTable

        Dim DBName As String = ""
        Dim DirNew As String
        Dim SQL As String
        If modCommon.WKSREC(Saup).kSetup11 = "Y" Then
            Return False
        End If

        ' With Saup "1", the table name is JinryoDir & "1.kb" followed by the yyyyMM part of Ymd:
        ' one table per business per month, with kb_dd holding the day.
        DirNew = modCommon.WSREC.JinryoDir & Saup & ".kb" & Strings.Left(Ymd, 6)

        SQL = ""
        SQL = SQL & ControlChars.Lf & " SELECT * FROM " & DirNew & " "
        SQL = SQL & ControlChars.Lf & "WHERE kb_saup = '" & SqlText(Saup) & "'  "
        SQL = SQL & ControlChars.Lf & "AND kb_chart = '" & SqlText(chart) & "'  "
        SQL = SQL & ControlChars.Lf & "AND kb_yuhyung = '" & SqlText(yuhyung) & "'  "
        SQL = SQL & ControlChars.Lf & "AND kb_jinchal = '" & SqlText(Jinchal) & "'  "

        SQL = SQL & ControlChars.Lf & "AND kb_dd = '" & SqlText(Strings.Right(Ymd, 2)) & "'  "

        dt = modCommon.My_SELECT(modCommon.myCon, SQL)

        If dt.Rows.Count = 0 Then
            Return False
        Else

            Return True
        End If

    End Function

    ''' <summary>
    ''' Reads the same monthly table as GyobuQuery but filters only by business and day, returning
    ''' every record. It returns Nothing rather than an empty table when there are no rows, so
    ''' callers must test for Nothing; kSetup11 is not checked here.
    ''' </summary>
    Function GyobuQueryALL(Saup As String, Ymd As String) As DataTable
        Dim dt As New DataTable

        Dim DBName As String = ""
        Dim DirNew As String
        Dim SQL As String

        DirNew = modCommon.WSREC.JinryoDir & Saup & ".kb" & Strings.Left(Ymd, 6)

        SQL = ""
        SQL = SQL & ControlChars.Lf & " SELECT * FROM " & DirNew & " "
        SQL = SQL & ControlChars.Lf & "WHERE kb_saup = '" & SqlText(Saup) & "'  "
        SQL = SQL & ControlChars.Lf & "AND kb_dd = '" & SqlText(Strings.Right(Ymd, 2)) & "'  "

        dt = modCommon.My_SELECT(modCommon.myCon, SQL)

        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            Return dt
        End If

    End Function

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal. Concatenating with "" first
    ''' turns Nothing into an empty string before MySqlHelper.EscapeString runs.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return MySqlHelper.EscapeString(value & "")
    End Function

    ''' <summary>
    ''' Refreshes whichever list sheet is active: sheet 0 loads through SunapDaegi and sheet 1
    ''' through SunapWanryo, then both refresh the counts via SnCount with the same filter
    ''' arguments. Any other sheet index does nothing.
    ''' </summary>
    Friend Sub sdListLoad(Optional dgChoice As String = "0", Optional cols As String() = Nothing)


        If Me.sprSd.ActiveSheetIndex = 0 Then
            SunapDaegi(dgChoice, cols)
            SnCount(dgChoice, cols)
        ElseIf Me.sprSd.ActiveSheetIndex = 1 Then
            SunapWanryo(dgChoice, cols)
            SnCount(dgChoice, cols)
        End If



    End Sub
End Class
