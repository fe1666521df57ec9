' Runs the waiting-list grid sprDaegi. It saves edits to reception rows, reloads the lists, keeps
' per-room tab titles with counts, and loads a picked patient into MainForm. Sheets 0 and 1 hold
' the two main lists, and their last filled rows give the counts in Jdcount. Tabs from index 2 are
' clones of sheet 0, one per active doctor, made by SprDaegiSetup, and the first two characters of
' each tab name serve as the room code for its query. Cell events call JdSave first, then the
' SprDaegiListLoad variants and Jdcount, so the grid and the MainForm labels show the saved row.
' MainForm.Timer1 is stopped while the grid has focus and started again when it loses focus.
Imports System.Text.RegularExpressions
Imports pelnodexCalculateStructure.modCalculateStructure.SijuCalculate
Imports pelnodexCalculateStructure.modCalculateStructure.StackPercent
Imports pelnodexCalculateStructure.modCalculateStructure.SurgeryCalcurate
Imports pelnodexCalculateStructure.modCalculateStructure.UserData
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Public Class frmSprDaegi
    Inherits System.Windows.Forms.UserControl

#Region " 변  수  선  언 "
#End Region

#Region " 전  역  함  수 "
    ''' <summary>
    ''' Asks for confirmation and shows the chart's wj row on MainForm. It returns True only when
    ''' MainForm.JagyokSeek succeeds, and False when the user declines or the check fails. Because
    ''' no return type is declared, the result is an Object. For type "04" it marks jd rows with
    ''' jd_qualify 'Y' and jd_check '0'. With gubun 1 it marks the one row whose jd_etc9 equals
    ''' JupsuId. With gubun 2 it marks every row with the same chart, reception date, time and type.
    ''' </summary>
    Function QualifyPopup(JupsuId As String, chart As String, yuhyung As String, gubun As Integer, Optional sayu As String = "")
        Dim jupdate As String = ""
        ' JupYmd receives jupdate, and the code then uses it as the reception date, both for the
        ' display and for the gubun 2 filter.
        MainForm.JupYmd(jupdate)
        If Msg("자격확인을 하시겠습니까?", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim strSQL As String = " SELECT *, " & Decryptsql("wj_jumin", "wjjumin") & " , " & Decryptsql("wj_etc22", "wjetc22") & " FROM wj WHERE wj_chart = '" & MySqlHelper.EscapeString(chart) & "' "
            ' The chart must exist in wj, because row(0) is read without checking the row count.
            Dim row As DataRow() = My_SELECT(myCon, strSQL, WSREC.DBDir).Select
            MainForm.InjukDisplay(row(0), jupdate, sayu, True, yuhyung)    '수진자 디스플레이
            If MainForm.JagyokSeek() Then
                If yuhyung = "04" Then
                    Dim QryJd As String = ""
                    QryJd = "UPDATE jd SET jd_qualify = 'Y', jd_check = '0' "
                    If gubun = 1 Then
                        '단일건 처리
                        QryJd &= " WHERE jd_etc9 = '" & MySqlHelper.EscapeString(JupsuId) & "' "
                    ElseIf gubun = 2 Then
                        '전체 처리
                        QryJd &= " WHERE jd_chart = '" & MySqlHelper.EscapeString(chart) & "' AND  jd_ymd = '" & jupdate & "' AND jd_time = '" & MySqlHelper.EscapeString(Microsoft.VisualBasic.Right(JupsuId, 6)) & "' AND jd_yuhyung = '" & MySqlHelper.EscapeString(yuhyung) & "' "
                    End If
                    My_EXECUTE(myCon, QryJd, WSREC.DBDir)
                End If
                ' The reload runs after the UPDATE so that the grid reads the new flags.
                SprDaegiListLoad()
                Return True ' 정상 종료
            End If
            Return False ' 실패 종료
        End If
        Return False ' 실패 종료
    End Function

    ''' <summary>
    ''' Joins the names with commas in a throwaway RichTextBox and colours each name found in DicKt
    ''' by selecting its span. It returns the control's RTF, or "" for an empty list. Example: for
    ''' ["A","BC"] the text is "A,BC", "A" is coloured at offset 0 with length 1, and "BC" at offset
    ''' 2 with length 2.
    ''' </summary>
    Private Function Wj_WereRTF(ListwBunru As List(Of String), DicKt As Dictionary(Of String, Color)) As String

        Dim rtf As String = ""
        If ListwBunru.Count > 0 Then
            Dim intStart As Integer = 0
            Dim RtfBox As New RichTextBox
            RtfBox.Text = Join(ListwBunru.ToArray, ",")
            For Each View_WereJinryo As String In ListwBunru
                ' A name missing from DicKt keeps the default colour, but the offset still moves
                ' past it, so later names stay aligned.
                If DicKt.Keys.Contains(View_WereJinryo) Then

                    RtfBox.SelectionStart = intStart
                    RtfBox.SelectionLength = Len(View_WereJinryo)
                    RtfBox.SelectionColor = DicKt(View_WereJinryo)

                End If
                ' Adding 1 skips the comma that Join put between items.
                intStart = intStart + Len(View_WereJinryo) + 1
            Next
            rtf = RtfBox.Rtf
            RtfBox.Dispose()
            RtfBox = Nothing
        End If
        Return rtf
    End Function

    ''' <summary>
    ''' Builds a map from name to colour out of kt rows, turning the kt_username text into a Color
    ''' with ColorFromArgb_Str. Dictionary.Add raises an error on a duplicate key, and GROUP BY
    ''' kt_myung keeps the names distinct before they are trimmed.
    ''' </summary>
    Private Function Kt_WereDicSetting() As Dictionary(Of String, Color)
        Dim DicKt As New Dictionary(Of String, Color)

        Dim strSQL As String = " SELECT kt_myung, kt_username FROM kt "
        ' These are string comparisons, so codes '6200' and '6300' themselves are left out.
        strSQL &= " WHERE kt_code > '6200' "
        strSQL &= " AND kt_code < '6300' "
        strSQL &= " GROUP BY kt_myung "
        strSQL &= " ORDER BY kt_code "
        Dim dt = modCommon.My_SELECT(myCon, strSQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                DicKt.Add(Trim(dr("kt_myung") & ""), ColorFromArgb_Str(Trim(dr("kt_username") & "")))
            Next
        End If
        dt.Dispose()
        dt = Nothing
        Return DicKt
    End Function
#End Region

#Region " 이   벤   트 "

    ''' <summary>
    ''' Captures the active sheet index before saving, because the reloads that follow can move the
    ''' grid to another sheet, and the last line selects this sheet again.
    ''' </summary>
    Private Sub sprDaegi_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles sprDaegi.LeaveCell
        With sprDaegi.ActiveSheet
            Dim Sheetno As Integer = sprDaegi.ActiveSheetIndex
            Select Case e.Column
                Case .Columns("구분").Index, .Columns("내원사유").Index, .Columns("시간").Index
                    Call JdSave(e.Row, e.Column)
                    SprDaegiListLoad(sprDaegi.ActiveSheetIndex)
                    ' Tabs above index 1 are per-room lists that need their own room query on top
                    ' of the general reload.
                    If Sheetno > 1 Then SprDaegiListLoad_Jinchal(Sheetno)
                    Call Jdcount()
                    sprDaegi.ActiveSheetIndex = Sheetno
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Runs only while the control is visible. It reads the row's cells and writes jd_boryu and
    ''' jd_sayu through JdData.Update, filtered by date, chart, room and time. For clicks outside
    ''' column 0, Boryu stays empty and is written as ''.
    ''' </summary>
    Private Sub sprDaegi_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprDaegi.ButtonClicked
        Dim strchart As String
        Dim strymd As String
        Dim struntno As String
        Dim strjinchal As String
        Dim strsayu As String
        Dim Boryu As String = ""
        If Me.Visible Then
            With sprDaegi.ActiveSheet
                If e.Column = 0 Then
                    ' The check-box cell reports its state as the text "True", which is stored as
                    ' '1'.
                    If .Cells(e.Row, .Columns("보").Index).Text = "True" Then
                        Boryu = "1"
                    Else
                        Boryu = "0"
                    End If
                End If
                strchart = .Cells(e.Row, .Columns("차트번호").Index).Value
                struntno = .Cells(e.Row, .Columns("유형코드").Index).Value
                struntno = .Cells(e.Row, .Columns("시간").Index).Value
                strjinchal = .Cells(e.Row, .Columns("진찰실").Index).Value
                strsayu = .Cells(e.Row, .Columns("내원사유").Index).Value
                ' Dashes are removed so that the date matches the form used in jd.
                strymd = Replace(.Cells(e.Row, .Columns("접수일자").Index).Value, "-", "")
            End With
            ' Rows without a chart number are not written.
            If Trim(strchart) <> "" Then
                JdData.Update(ymd:=strymd, chart:=strchart, jinchal:=strjinchal, Sets:=String.Format(" jd_boryu = '{0}', jd_sayu = '{1}'", Boryu, MySqlHelper.EscapeString(strsayu & "")), Wheres:=String.Format(" AND jd_time = '{0}'", MySqlHelper.EscapeString(struntno & "")))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches input to Hangul so Korean text can be typed straight into cells, and stops the
    ''' timer while the grid has focus.
    ''' </summary>
    Private Sub sprDaegi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sprDaegi.Enter
        MainForm.Timer1.Stop()
        sprDaegi.ImeMode = System.Windows.Forms.ImeMode.Hangul
    End Sub

    Private Sub sprDaegi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sprDaegi.Leave
        MainForm.Timer1.Start()
    End Sub


    ''' <summary>
    ''' Saves the current cell before doing anything else, so an edit in progress is written before
    ''' the tab changes. Nothing more happens unless MainForm.lblLoadchk reads "Y". On a room tab
    ''' (index above 1), it reloads the tab, counts the rows on hold and not on hold, and appends
    ''' those counts to this tab's name. It also strips that suffix from other visible room tabs. On
    ''' tabs 0 and 1 it strips the suffix from every room tab.
    ''' </summary>
    Private Sub sprDaegi_SheetTabClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles sprDaegi.SheetTabClick
        Dim SheetNo As Integer = e.SheetTabIndex
        Dim sTitle As String
        Dim nwejinja As Integer
        Dim nBojinja As Integer
        Dim strPluseText As String
        Call JdSave(sprDaegi.ActiveSheet.ActiveRowIndex, sprDaegi.ActiveSheet.ActiveColumnIndex)

        If MainForm.lblLoadchk.Text = "Y" Then
            With sprDaegi.Sheets(SheetNo)
                .SetActiveCell(0, 1)
                SpreadCellFoces(sprDaegi, 0, 0)
                '탭 추가

                If SheetNo > 1 Then
                    Call SprDaegiListLoad_Jinchal(SheetNo)
                    If .RowCount > -1 Then
                        ' The first two characters of the tab name are the room code, because
                        ' SprDaegiSetup names tabs "code name".
                        sTitle = .SheetName.Substring(0, 2)
                        Call SprDaegiListLoad(2, sTitle, SheetNo)
                        ' GetLastNonEmptyRow returns -1 on an empty sheet, so the loop then runs
                        ' zero times and both counts stay 0.
                        For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                            ' Column 0 is the hold check box: False counts as not on hold,
                            ' anything else as on hold.
                            If .Cells(i, 0).Value = False Then
                                nwejinja += 1
                            Else
                                nBojinja += 1
                            End If
                        Next
                        ' A tab whose prefix matches the clicked tab includes the clicked tab
                        ' itself, and the suffix is only ever appended to the clicked tab.
                        For SheetCnt As Integer = 2 To sprDaegi.Sheets.Count - 1
                            If sprDaegi.Sheets(SheetCnt).Visible = True Then
                                If Mid(sprDaegi.Sheets(SheetCnt).SheetName, 1, 2) = Mid(.SheetName, 1, 2) Then
                                    ' The ")" check stops the suffix from being added twice. For
                                    ' example, "01 AB" becomes "01 AB(외래-3,보류-1)".
                                    If Microsoft.VisualBasic.Right(.SheetName, 1) <> ")" Then
                                        strPluseText = "(외래-" & nwejinja & ",보류-" & nBojinja & ")"
                                        .SheetName = .SheetName & strPluseText
                                    End If
                                ElseIf Mid(sprDaegi.Sheets(SheetCnt).SheetName, 1, 2) <> Mid(.SheetName, 1, 2) Then
                                    '탭 이름에 외래보류명 삭제
                                    If Microsoft.VisualBasic.Right(sprDaegi.Sheets(SheetCnt).SheetName, 1) = ")" Then
                                        ' InStrRev is 1-based, so Substring(0, po - 1) keeps the
                                        ' text before "(". Example: in "01 AB(외래-3,보류-1)", "(" is
                                        ' at position 6, which leaves "01 AB".
                                        Dim po As Integer = InStrRev(sprDaegi.Sheets(SheetCnt).SheetName, "(")
                                        sprDaegi.Sheets(SheetCnt).SheetName = sprDaegi.Sheets(SheetCnt).SheetName.Substring(0, po - 1)
                                    End If
                                End If
                            End If
                        Next
                    End If
                Else
                    For SheetCnt As Integer = 2 To sprDaegi.Sheets.Count - 1
                        If sprDaegi.Sheets(SheetCnt).Visible = True Then
                            If Microsoft.VisualBasic.Right(sprDaegi.Sheets(SheetCnt).SheetName, 1) = ")" Then
                                Dim po As Integer = InStrRev(sprDaegi.Sheets(SheetCnt).SheetName, "(")
                                sprDaegi.Sheets(SheetCnt).SheetName = sprDaegi.Sheets(SheetCnt).SheetName.Substring(0, po - 1)
                            End If
                        End If
                    Next
                    Call SprDaegiListLoad(SheetNo)
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Adds one tab per doctor active on the reception date by cloning sheet 0 and naming the clone
    ''' "code name". It then loads both main lists and the counts. A doctor counts as active when
    ''' doctor_ymd is on or before the date and doctor_jungji is either empty or on or after the
    ''' date.
    ''' </summary>
    Sub SprDaegiSetup(Optional Sheetno As Integer = 0, Optional dgchoice As String = "0")
        Dim jupdate As String = ""
        MainForm.JupYmd(jupdate)
        Dim DgChoiceJin As String
        Dim DtJin As DataTable
        Dim co As New My.MySettings

        Dim DgSavedItems As System.Collections.Specialized.StringCollection = Nothing
        DgSavedItems = co.DgChoiceJin '//저장값 가져오기
        Dim SplitChoice As String()
        SplitChoice = Nothing

        If DgSavedItems IsNot Nothing Then
            ' Only the first saved entry is used, split on spaces. For example, "01 03 07" gives
            ' three codes.
            SplitChoice = Split(DgSavedItems(0), " ")
        End If
        DgChoiceJin = " SELECT DISTINCT doctor_code, doctor_myung  FROM doctor "
        DgChoiceJin += " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & jupdate & "' ) "
        DgChoiceJin += " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & jupdate & "' AND doctor_jungji >= '" & jupdate & "' )) "
        ' A code filter is added only when dgchoice is not "0" and the saved first code is not
        ' empty. Otherwise every active doctor gets a tab.
        If dgchoice <> "0" And SplitChoice IsNot Nothing Then
            If SplitChoice(0) <> "" And SplitChoice.Count = 1 Then
                DgChoiceJin += String.Format(" AND doctor_code = '{0}' ", MySqlHelper.EscapeString(SplitChoice(0)))
            ElseIf SplitChoice(0) <> "" And SplitChoice.Count > 1 Then
                DgChoiceJin += " AND "
                For i = 0 To SplitChoice.Count - 1
                    If i = 0 Then
                        DgChoiceJin += String.Format(" ( doctor_code = '{0}' ", MySqlHelper.EscapeString(SplitChoice(i)))
                    ElseIf i > 0 And i < SplitChoice.Count - 1 Then
                        DgChoiceJin += String.Format(" OR doctor_code = '{0}' ", MySqlHelper.EscapeString(SplitChoice(i)))
                    ElseIf i = SplitChoice.Count - 1 Then
                        DgChoiceJin += String.Format(" OR doctor_code = '{0}' ) ", MySqlHelper.EscapeString(SplitChoice(i)))
                    End If

                Next
            End If
        End If
        DgChoiceJin += " ORDER BY doctor_code ASC, doctor_ymd DESC "
        DtJin = My_SELECT(myCon, DgChoiceJin, WSREC.DBDir)
        Dim JindanSheet() As FarPoint.Win.Spread.SheetView
        ' A nonzero row count is read as True. When no doctor qualifies, no tabs are added and
        ' nothing is loaded or counted.
        If DtJin.Rows.Count Then
            ReDim Preserve JindanSheet(DtJin.Rows.Count - 1)
            For i As Integer = 0 To DtJin.Rows.Count - 1
                ' Each doctor tab starts as a copy of sheet 0, so it has the same column layout
                ' that the handlers look up by column name.
                JindanSheet(i) = sprDaegi.Sheets(0).Clone()
                JindanSheet(i).SheetName = DtJin.Rows(i)("doctor_code") & " " & DtJin.Rows(i)("doctor_myung")
                sprDaegi.Sheets.Add(JindanSheet(i))
            Next
            SprDaegiListLoad()
            SprDaegiListLoad(1)
            Call Jdcount()
        End If
    End Sub

    ''' <summary>
    ''' With 0, reloads every tab from index 2 through Sheets.Count - 3. With a positive index,
    ''' reloads only that tab. Each tab is loaded through SprDaegiListLoad(2, code, index), using
    ''' the first two characters of its name as the code.
    ''' </summary>
    Private Sub SprDaegiListLoad_Jinchal(Optional ByVal SheetNo As Integer = 0) '진찰실명 탭
        Dim i As Integer
        Dim StrText As String = ""

        With sprDaegi

            Dim Startsheet As Integer
            Dim EndSheet As Integer
            If SheetNo = 0 Then Startsheet = 2 Else Startsheet = SheetNo
            EndSheet = .Sheets.Count - 3
            If SheetNo > 0 Then EndSheet = SheetNo

            For i = Startsheet To EndSheet
                StrText = .Sheets(i).SheetName.Substring(0, 2)
                Call SprDaegiListLoad(2, StrText, i)     '진찰실 쿼리
            Next

        End With
    End Sub

    ''' <summary>
    ''' Each count is the last non-empty data row plus 1. For example, rows 0 to 4 filled give "5
    ''' 명", and an empty sheet gives -1 + 1 = 0. Sheet 0 fills lblJupWe and sheet 1 fills lblJupBo.
    ''' When IbwonYn is set, the jsd count for gubun "1" also goes to lblJupIb.
    ''' </summary>
    Sub Jdcount()
        Dim jupdate As String = ""
        Dim cntWe As Integer = 0
        Dim cntBo As Integer = 0
        Dim cntIb As Integer = 0
        MainForm.JupYmd(jupdate)

        With sprDaegi
            cntBo = .Sheets(1).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            cntWe = .Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With

        If WSREC.IbwonYn = True Then
            Dim guBun As String = "1"
            ' JsdCount takes its argument ByRef, so a local variable is passed.
            cntIb = JsdCount(guBun)
        End If

        If WSREC.IbwonYn = False Then
            MainForm.lblJupWe.Text = cntWe & " 명"
            MainForm.lblJupBo.Text = cntBo & " 명"
        ElseIf WSREC.IbwonYn = True Then
            MainForm.lblJupWe.Text = cntWe & " 명"
            MainForm.lblJupBo.Text = cntBo & " 명"
            MainForm.lblJupIb.Text = cntIb & " 명"
        End If

    End Sub

    ''' <summary>
    ''' Counts jsd rows for the date that have the given gubun and jsd_chk '0'. Gubun "1" takes its
    ''' date from JupYmd and "2" from Snymd. Any other value, or an empty date, falls back to today.
    ''' </summary>
    Private Function JsdCount(ByRef Gubun As String) As Integer
        Dim strsql As String
        Dim jupdate As String = ""
        Dim readcnt As DataTable
        Dim CountJS As Integer = 0
        If Gubun = "1" Then
            MainForm.JupYmd(jupdate)
        ElseIf Gubun = "2" Then
            Call MainForm.Snymd(jupdate)
        End If
        If jupdate = "" Then
            jupdate = Format(Today, "yyyyMMdd")
        End If
        '환자수 체크 -----------------------------------------------------
        strsql = " SELECT COUNT(jsd_chart) as cnt FROM  jsd   "
        strsql &= "  WHERE   jsd_ymd = '" & jupdate & "' "
        strsql &= "  AND  jsd_gubun = '" & Gubun & "'  "
        strsql &= "  AND jsd_chk = '0'"
        readcnt = My_SELECT(myCon, strsql, WSREC.DBDir)
        If readcnt.Rows.Count > 0 Then
            ' COUNT returns one row even when nothing matches. The value is concatenated with ""
            ' and then converted to Integer on assignment.
            CountJS = readcnt.Select()(0).Item("cnt") & ""
        End If
        Return CountJS
    End Function

    ''' <summary>
    ''' On Enter, it completes a partly typed time, saves the row, reloads the list and selects the
    ''' previous sheet again. It then sends every sheet 0 room value to MainForm.clsGoodoc when that
    ''' object exists. On Delete outside the 내원사유 column, it confirms, cancels the reception and
    ''' refreshes the counts.
    ''' </summary>
    Private Sub sprDaegi_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprDaegi.DialogKey
        Dim strNm As String
        Dim sCurrTime As String
        Dim Sheetno As Integer
        Select Case e.KeyCode
            Case Keys.Enter
                With sprDaegi.ActiveSheet
                    If .ActiveColumnIndex = .Columns("시간").Index Then
                        sCurrTime = .Cells(.ActiveRowIndex, .Columns("시간").Index).Value
                        If IsNumeric(sCurrTime) = False Then
                            ' Underscores are input placeholders: "0930__" becomes "0930" and then
                            ' "093000". With fewer than four digits, the handler exits without
                            ' saving.
                            If Replace(sCurrTime, "_", "").Length >= 4 Then
                                .Cells(.ActiveRowIndex, .Columns("시간").Index).Value = Replace(sCurrTime, "_", "") & "00"
                            Else
                                Exit Sub
                            End If
                        End If
                    End If
                End With

                Sheetno = sprDaegi.ActiveSheetIndex
                Call JdSave(sprDaegi.ActiveSheet.ActiveRowIndex, sprDaegi.ActiveSheet.ActiveColumnIndex)
                SprDaegiListLoad()
                sprDaegi.ActiveSheetIndex = Sheetno
                With sprDaegi.ActiveSheet
                    With sprDaegi.Sheets(0)
                        ' The loop runs over RowCount, so empty rows are sent as well.
                        For k As Integer = 0 To .RowCount - 1
                            Dim existingValue As Object = .Cells(k, .Columns("진찰실").Index).Value
                            If Not MainForm.clsGoodoc Is Nothing Then
                                If WSREC.DdocdocUsePC = "Y" Then
                                    MainForm.clsGoodoc.GDSequenceChg(existingValue)
                                Else
                                    MainForm.clsGoodoc.Goodoc_DataInput(104, "", "", existingValue, "")
                                End If
                            End If
                        Next
                    End With
                End With
            Case Keys.Delete
                With sprDaegi.ActiveSheet
                    ' Delete in the 내원사유 column does nothing in this handler.
                    If .ActiveColumnIndex = .Columns("내원사유").Index Then


                    Else
                        strNm = .Cells(.ActiveRowIndex, .Columns("수진자명").Index).Text
                        If strNm = "" Then
                            Exit Sub
                        Else
                            ' A return value of 1 is DialogResult.OK.
                            If Msg(strNm & " 님의 접수를 취소하시겠습니까?", MessageBoxButtons.OKCancel) = 1 Then
                                ' gdJsCancel runs before JdDelete, and Jdcount runs last so the
                                ' labels match the remaining rows.
                                gdJsCancel()
                                Call JdDelete()
                                Call Jdcount()
                            End If
                        End If
                    End If
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Any key pressed on the 차트번호 or 수진자명 column loads that row into MainForm: patient details,
    ''' subject, emergency flag, exception, duty, visit type, gongsang, exam index and bohun index.
    ''' The emergency and duty boxes are only ever checked here, never cleared.
    ''' </summary>
    Private Sub sprDaegi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprDaegi.KeyDown
        Dim strChart As String
        Dim strNm As String
        Dim strSayu As String
        Dim jupdate As String = ""
        Dim struntno As String = ""
        Dim strjinchal As String
        Dim strEmergency As String
        Dim strChojae As String
        Dim strGongsang As String
        Dim strYewe As String
        Dim strboryu As String
        Dim strexam As String
        Dim strgwamok As String
        Dim pan As String = ""
        Dim BoryuGubun As String
        With sprDaegi.ActiveSheet
            If .ActiveColumnIndex = .Columns("차트번호").Index Or .ActiveColumnIndex = .Columns("수진자명").Index Then
                strChart = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Text

                If Trim(strChart) = "" Then Exit Sub

                struntno = Trim(.Cells(.ActiveRowIndex, .Columns("유형코드").Index).Text)
                strNm = Trim(.Cells(.ActiveRowIndex, .Columns("수진자명").Index).Text)
                strjinchal = Mid(.Cells(.ActiveRowIndex, .Columns("진찰실").Index).Text, 1, 2)
                strSayu = Trim(.Cells(.ActiveRowIndex, .Columns("내원사유").Index).Text)
                strEmergency = Trim(.Cells(.ActiveRowIndex, .Columns("응급").Index).Text)
                strChojae = Trim(.Cells(.ActiveRowIndex, .Columns("초재진").Index).Text)
                strGongsang = Trim(.Cells(.ActiveRowIndex, .Columns("공상").Index).Text)
                strYewe = Trim(.Cells(.ActiveRowIndex, .Columns("예외").Index).Text)
                strboryu = "0"

                ' A checked "s" column sets strboryu to "1", which later checks chkDuty.
                If .Cells(.ActiveRowIndex, .Columns("s").Index).Value = True Then
                    strboryu = "1"
                End If
                strexam = Trim(.Cells(.ActiveRowIndex, .Columns("검진").Index).Text)
                strgwamok = Trim(.Cells(.ActiveRowIndex, .Columns("과목").Index).Text)
                BoryuGubun = Trim(.Cells(.ActiveRowIndex, .Columns("보훈구분").Index).Text)

                '활력정보 DISPLAY
                MainForm.JupYmd(jupdate)
                MainForm.sTabInjuk.SelectedTabIndex = 1

                '수진자정보 DISPLAY
                Dim strSQL As String = " SELECT *, " & Decryptsql("wj_jumin", "wjjumin") & " , " & Decryptsql("wj_etc22", "wjetc22") & " FROM wj WHERE wj_chart = '" & MySqlHelper.EscapeString(strChart) & "' "
                Dim row As DataRow() = My_SELECT(myCon, strSQL, WSREC.DBDir).Select
                MainForm.InjukDisplay(row(0), jupdate, strSayu, True, struntno)    '수진자 디스플레이
                ' pan stays "0" unless both setup flags are "Y" (case-insensitive) and the type is
                ' "04" or "05". In that case bohunIndexSeek supplies it.
                pan = "0"
                If UCase(WSREC.Setup122) = "Y" And UCase(WSREC.Setup189) = "Y" Then
                    If Trim(struntno) = "04" Or Trim(struntno) = "05" Then
                        '보훈인덱스 체크
                        pan = bohunIndexSeek(struntno, jupdate, strGongsang, BoryuGubun)
                    End If

                End If

                '과목
                MainForm.cmbKwamok.Text = strgwamok & "   " & ktMyungSeek("16" & strgwamok)
                '응급
                If strEmergency = "Y" Then
                    MainForm.chkUngb.CheckState = CheckState.Checked
                End If
                '예외
                MainForm.cmbYewe.Text = strYewe & " " & YeweMyungSeek(strYewe)
                '듀티
                If Trim(strboryu) = "1" Then
                    MainForm.chkDuty.Checked = True
                End If

                '초재진
                MainForm.cmbChojae.SelectedValue = strChojae
                '공상감염
                If strGongsang <> "" Then
                    MainForm.cmbGongsang.SelectedValue = strGongsang
                Else
                    MainForm.cmbGongsang.SelectedIndex = -1
                End If

                '검진인덱스
                If strexam <> "" Then
                    MainForm.cmbExamIndex.SelectedValue = strexam
                Else
                    MainForm.cmbExamIndex.SelectedIndex = -1
                End If

                '보훈인덱스
                If pan <> "" Then
                    MainForm.cmbBohunIndex.SelectedValue = pan
                Else
                    MainForm.cmbBohunIndex.SelectedIndex = -1
                End If
            End If
        End With
    End Sub

    Private Sub mnuJdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJdd.Click
        Call ShowLoadAlertList2()
    End Sub

    Private Sub mnuGDconf_Click(sender As Object, e As EventArgs) Handles mnuGDconf.Click
        Dim jupdate As String
        Msg("내원확인을 진행합니다. 확인을 누르고 잠시만 기다려주세요")
        With sprDaegi.ActiveSheet
            ' jupdate holds the active row's chart number here, and that is what GdNaewonCheck
            ' receives.
            jupdate = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value
        End With
        MainForm.GdNaewonCheck(jupdate)

    End Sub

    ''' <summary>
    ''' A second Enter handler. It allows in-place editing only on the 시간, 구분 and 내원사유 columns.
    ''' There it sets the timer interval to 60 seconds, sets SequenceChg and stores the row's room
    ''' in GDeJinchal. Other columns are read-only, with a 10-second interval. The timer itself
    ''' restarts in sprDaegi_Leave.
    ''' </summary>
    Private Sub sprDaegi_Enter_1(sender As Object, e As EventArgs) Handles sprDaegi.Enter
        sprDaegi.EditMode = False
        sprDaegi.EditModeReplace = False
        With sprDaegi.ActiveSheet
            '타이머 컨트롤
            If .ActiveColumnIndex = .Columns("시간").Index Or .ActiveColumnIndex = .Columns("구분").Index Or .ActiveColumnIndex = .Columns("내원사유").Index Then
                MainForm.Timer1.Interval = 60000
                sprDaegi.EditMode = True
                sprDaegi.EditModeReplace = True
                SequenceChg = True
                GDeJinchal = .Cells(.ActiveRowIndex, .Columns("진찰실").Index).Value
            Else
                sprDaegi.EditMode = False
                sprDaegi.EditModeReplace = False
                MainForm.Timer1.Interval = 10000
            End If
        End With

    End Sub

    Private Sub sprDaegi_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprDaegi.ComboCloseUp
        With sprDaegi.ActiveSheet
            ' Saves as soon as a 구분 choice is picked, without waiting for the cell to be left.
            If e.Column = .Columns("구분").Index Then
                Call JdSave(e.Row, e.Column)
            End If
        End With
    End Sub

#End Region


End Class
