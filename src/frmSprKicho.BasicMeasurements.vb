' Runs the sprKicho spread sheets on this form. Sheet 0 holds basic exam rows, which KcData loads,
' lays out and saves. The sheet named 자격확인내역 lists eligibility records read from nmsgdis.
' Reservation rows on sheet 2 carry a YeyakRecord in each row Tag. Each method builds its SQL as
' text, with literals escaped by EscapeSqlText, and runs it through My_SELECT or My_EXECUTE on
' myCon and WSREC.DBDir. Reservation cancels are logged through CsLog and then passed to
' MainForm.clsGoodoc when it exists, and the delete menus need jUsrR.aDelete = "1" plus a
' confirmation.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Partial Public Class frmSprKicho
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancels the reservation in the given row, on sheet 2 unless AcSheetIndex is given. It reads
    ''' the yk_auto key from the row's YeyakRecord Tag and first checks that the reservation is
    ''' still active before changing it.
    ''' </summary>
    Friend Sub YeDelete(Row As Integer, Optional AcSheetIndex As Integer = 2)
        '--------------------------------------------------------------------------------
        '   예약등록 취소 
        '--------------------------------------------------------------------------------
        Dim strSQL As String
        Dim dtYeyak As DataTable
        Dim rYeyak As YeyakRecord
        Dim strUpdate As String
        Dim vSheet As FarPoint.Win.Spread.SheetView
        vSheet = sprKicho.Sheets.Item(AcSheetIndex)
        rYeyak = CType(vSheet.Rows.Item(Row).Tag, YeyakRecord)
        strSQL = " SELECT * FROM yk "
        ' yk_auto is joined in without quotes, so the key is used as a number.
        strSQL = strSQL & " WHERE yk_auto = " & rYeyak.Auto & " "
        strSQL = strSQL & " AND yk_dc = '0' "
        strSQL = strSQL & " AND yk_check <> 'C' "
        dtYeyak = My_SELECT(myCon, strSQL, WSREC.DBDir)
        ' No row means the reservation is no longer active (yk_dc is not '0' or yk_check is 'C').
        ' The stale grid row is dropped so the sheet matches the table, and nothing is written.
        If dtYeyak.Rows.Count = 0 Then
            dtYeyak = Nothing
            vSheet.Rows.Item(Row).Remove()
            Msg("이미 예약이 취소된 환자입니다")
            Exit Sub
        End If
        strUpdate = " UPDATE yk SET "
        strUpdate = strUpdate & " yk_canceluser = '" & EscapeSqlText(jUsrR.ID) & "', "
        strUpdate = strUpdate & " yk_dc = '1',  "
        ' MySQL DATE_FORMAT stores the cancel time as a 14-digit year-to-seconds string.
        strUpdate = strUpdate & " yk_canceldate =DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
        strUpdate = strUpdate & " yk_cancelcert = '' "
        strUpdate = strUpdate & " WHERE yk_auto = " & rYeyak.Auto & " "
        My_EXECUTE(myCon, strUpdate, WSREC.DBDir)
        vSheet = Nothing
        ' The log call is keyed by the same yk_auto filter as the UPDATE.
        Call CsLog.Save(WSREC.DBDir, "yk", SaveLogKind.Update, jUsrR.ID, $"AND yk_auto = {rYeyak.Auto}")

        ' The database cancel is already done at this point, so an absent clsGoodoc only skips the
        ' outside notice.
        If MainForm.clsGoodoc Is Nothing = True Then Exit Sub
        ' dtYeyak still holds the rows read before the UPDATE, so the yk_etc6 and yk_etc9 values
        ' here are the pre-cancel ones.
        For Each r1 As DataRow In dtYeyak.Rows
            ' A row is forwarded when yk_etc6 is "1" or yk_etc9 is not empty. The yk_etc9 value is
            ' the id passed on.
            If Trim(r1("yk_etc6") & "") = "1" Or Trim(r1("yk_etc9") & "") <> "" Then
                ' WSREC.DdocdocUsePC = "Y" picks the cancel-request call; any other value sends
                ' code 202 through Goodoc_DataInput.
                If WSREC.DdocdocUsePC = "Y" Then
                    Call MainForm.clsGoodoc.YeyakCancelRequest(r1("yk_etc9"), False)
                Else
                    Call MainForm.clsGoodoc.Goodoc_DataInput(202, r1("yk_etc9"), "", "", "")
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A right click only acts on sheet 2 when the active column is 예약사유. Sheet 3 has a case but no
    ''' action.
    ''' </summary>
    Private Sub sprKicho_MouseDown(sender As Object, e As MouseEventArgs) Handles sprKicho.MouseDown
        If e.Button = MouseButtons.Right Then
            Select Case sprKicho.ActiveSheetIndex
                Case 2
                    With sprKicho.ActiveSheet
                        If .ActiveColumnIndex = .Columns("예약사유").Index Then
                            Dim strKind As String
                            strKind = "13"
                            ' Opens the code search from pelnodexSeek.dll, loaded by reflection,
                            ' with kind "13". Afterwards the chosen code is read from RECODE.
                            Call DllReflection("pelnodexSeek.dll", "clsSeek").KtSearch(WSREC, myCon, "Y", RECODE, strKind)
                            If RECODE <> "" Then
                                ' The name lookup key is the kind followed by the code. For
                                ' example, code "05" looks up "1305", and the cell then shows "05
                                ' " plus that name.
                                REMYUNG = ktMyungSeek(strKind & RECODE)
                                .Cells(.ActiveRowIndex, .Columns("예약사유").Index).Text = RECODE & " " & REMYUNG
                            End If
                        End If
                    End With
                Case 3
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Gives sheet 0 ten blank rows and the KcData column headers. Setting RowCount to 0 first
    ''' throws away any rows already there.
    ''' </summary>
    Friend Sub KcLoad()
        ' 기초 관리
        Dim vSheet As FarPoint.Win.Spread.SheetView
        vSheet = sprKicho.Sheets.Item(0)
        vSheet.RowCount = 0
        vSheet.RowCount = 10
        KcData.View.SetColumnHeader(vSheet)
    End Sub

    Friend Sub nMsgdisplay()
        '--------------------------------------------------------------------------------
        '   주민번호 조회 
        '   2005.07.02 Modify
        '--------------------------------------------------------------------------------
        sprKicho.ActiveSheetIndex = 1
        nMsgdisLoad()
    End Sub

    Friend Sub KichoDisplay(Chart As String)
        ' 기초 관리
        sprKicho.ActiveSheetIndex = 0
        Dim vSheet = sprKicho.Sheets.Item(0)

        vSheet.RowCount = 0

        Dim displayList = KcData.GetDisplayList(Chart)

        ' An empty list gives 10 blank rows. Otherwise one spare row is added for entry, so 4
        ' records give 5 rows.
        vSheet.RowCount = If(displayList.Count = 0, 10, displayList.Count + 1)

        KcData.View.SetSheetData(vSheet, displayList, 1)
    End Sub

    ''' <summary>
    ''' Saves edited basic exam rows for Chart. It returns False only when the chart has no bh row,
    ''' and returns True when the sheet is empty or after the save attempt.
    ''' </summary>
    Friend Function KcSave(Chart As String, Nai As String) As Boolean
        '--------------------------------------------------------------------------------
        '   기초 등록 관리 
        '--------------------------------------------------------------------------------
        Dim vSheet As FarPoint.Win.Spread.SheetView
        Dim strSQL As String
        Dim dtBohum As DataTable
        Dim strBh_yuhyung As String

        vSheet = sprKicho.Sheets.Item(0)
        If vSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then Return True

        ' 첫번째 보험적용구분 가져오기
        strSQL = $"SELECT bh_yuhyung FROM bh WHERE bh_chart = '{EscapeSqlText(Chart)}' ORDER BY bh_chymd DESC "
        dtBohum = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If dtBohum.Rows.Count = 0 Then
            dtBohum.Dispose()
            Return False
        End If
        strBh_yuhyung = Trim(dtBohum.Rows(0).Item("bh_yuhyung"))
        dtBohum.Dispose()

        Dim sav As New KcData.SpreadSave(vSheet)
        ' Nothing is written unless the sheet reports edits.
        If sav.DataChange Then
            ' If the stored data for Chart changed since it was loaded, the user is warned and the
            ' edits are dropped. The sheet is still cleared below and True is returned.
            If sav.DataChanged(Chart) Then
                Msg("다른 자리에서 기초검사가 수정되었습니다.!! 기초검사가 저장되지 않았습니다.!!")
            Else
                sav.Save(Chart, strBh_yuhyung, jUsrR.ID)
            End If
        End If

        sprKicho.ActiveSheetIndex = 0
        ' Clears every cell of sheet 0 after the save, so a new display has to reload it.
        sprKicho.ActiveSheet.ClearRange(0, 0, sprKicho.ActiveSheet.RowCount, sprKicho.ActiveSheet.ColumnCount, False)

        Return True
    End Function

    ''' <summary>
    ''' Deletes the kc row that matches the active sheet 0 row. The date comes from column 0 without
    ''' '-' and the time from column 1 without ':', so "12:30" matches kc_kctime "1230". The chart
    ''' number comes from MainForm.
    ''' </summary>
    Private Sub mnuKDel_Click(sender As Object, e As EventArgs) Handles mnuKDel.Click
        ' 기초검사 삭제 
        If Trim(jUsrR.aDelete) <> "1" Then
            Call Msg(jUsrR.Name & "님은 `삭제`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If
        If Msg("삭제하시겠습니까?", MessageBoxButtons.OKCancel) <> vbOK Then Exit Sub
        Dim vSheet As FarPoint.Win.Spread.SheetView
        Dim strSQL As String
        Dim strkcdate As String
        Dim strkctime As String
        Dim strChart As String
        vSheet = sprKicho.Sheets.Item(0)
        strkcdate = Replace(vSheet.Cells(vSheet.ActiveRowIndex, 0).Text, "-", "")
        strkctime = Replace(vSheet.Cells(vSheet.ActiveRowIndex, 1).Text, ":", "")
        strChart = MainForm.txtChartNum.Text
        strSQL = " DELETE FROM kc "
        strSQL = strSQL & "  WHERE  kc_chart = '" & EscapeSqlText(strChart) & "'  "
        strSQL = strSQL & "  AND kc_ymd = '" & EscapeSqlText(strkcdate) & "'   "
        strSQL = strSQL & "  AND kc_kctime = '" & EscapeSqlText(strkctime) & "'   "
        My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        vSheet.Rows(vSheet.ActiveRowIndex).Remove()
        ' Keeps one blank row after the last data row. A sheet left with no data gets -1 + 2 = 1
        ' row.
        vSheet.RowCount = vSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 2
        vSheet = Nothing
    End Sub

    ''' <summary>
    ''' The DELETE filters on kc_chart only, so every kc row for the chart is removed. It then cuts
    ''' sheet 0 down to one row.
    ''' </summary>
    Private Sub mnuKDelAll_Click(sender As Object, e As EventArgs) Handles mnuKDelAll.Click
        '--------------------------------------------------------------------------------
        '   기초검사 원내 마지막 내역만 삭제 
        '--------------------------------------------------------------------------------
        Dim strSQL As String
        Dim strChart As String
        Dim vSheet As FarPoint.Win.Spread.SheetView
        strChart = MainForm.txtChartNum.Text
        ' An empty chart number returns before the permission check and the prompt.
        If strChart = "" Then Exit Sub
        If Trim(jUsrR.aDelete) <> "1" Then
            Call Msg(jUsrR.Name & "님은 `삭제`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If
        If Msg("삭제하시겠습니까", MessageBoxButtons.OKCancel) <> vbOK Then Exit Sub
        strSQL = "DELETE FROM kc WHERE kc_chart = '" & EscapeSqlText(strChart) & "' "
        My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        vSheet = sprKicho.Sheets.Item(0)
        vSheet.RowCount = 1
        vSheet.SetActiveCell(0, 0)
    End Sub

    ''' <summary>
    ''' Fills 자격확인내역 for the patient on MainForm. A non-numeric resident number (dashes removed) or
    ''' an empty name returns before the sheet is touched.
    ''' </summary>
    Private Sub nMsgdisLoad()
        '-----------------------------------------------------------------------------------------------
        '   자격확인내역 조회 null
        '-----------------------------------------------------------------------------------------------
        Dim x As Integer
        Dim strSQL As String
        Dim dtList As DataTable
        Dim r As ndisRecord
        Dim strJumin As String
        Dim strName As String
        Dim strToday As String
        Dim strIndex As String
        Dim strEymd As String
        Dim strKiho As String

        strToday = Replace(MainForm.lblJupymd.Text, "-", "")
        strJumin = Replace(Trim(MainForm.txtJumin.Text), "-", "")
        strName = Trim(MainForm.txtSuname.Text)
        If IsNumeric(strJumin) = False Then Exit Sub
        If Trim(strName) = "" Then Exit Sub
        With sprKicho.Sheets("자격확인내역")
            .RowCount = 0
            .ClearRange(0, 0, .ColumnCount, .RowCount, True)
            .RowCount = 10
        End With
        strSQL = " SELECT * FROM nmsgdis "
        ' Encryptsql's result goes into the SQL without quotes, so it is used as a complete SQL
        ' value.
        strSQL = strSQL & " WHERE ndis_jumin = " & Encryptsql(strJumin) & " "
        ' Newest start date first; within a start date, by index and then end date.
        strSQL = strSQL & " ORDER BY ndis_symd DESC, ndis_index ASC, ndis_eymd ASC "
        dtList = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If dtList.Rows.Count = 0 Then
            dtList = Nothing
            Exit Sub
        End If
        x = 0
        With sprKicho.Sheets("자격확인내역")
            For Each dR As DataRow In dtList.Rows
                r = ndisReadFromdR(dR)
                strKiho = Trim(dR("ndis_index") & "")
                strEymd = Trim(dR("ndis_eymd") & "")
                strIndex = Trim(dR("ndis_specialkiho") & "")

                ' RowCount grows one record at a time, so the sheet ends with exactly as many rows
                ' as records and the ten blank rows are gone.
                .RowCount = x + 1
                .Cells(x, .Columns("구분").Index).Text = CsText.GetNmsgDisIndex(r.disIndex, r.Special)
                .Cells(x, 0).ForeColor = System.Drawing.Color.Blue
                ' Val plus the "0000-00-00" format turns an eight-digit value such as 12345678
                ' into "1234-56-78".
                .Cells(x, .Columns("등록일자").Index).Text = Format(Val(Trim(dR("ndis_symd") & "")), "0000-00-00")
                .Cells(x, .Columns("종료일자").Index).Text = Format(Val(strEymd), "0000-00-00")
                ' This compares digit strings, which orders them correctly only when both are the
                ' same length. An empty end date sorts before any date, so it is also coloured
                ' red.
                If Trim(strEymd) <= Trim(strToday) Then
                    .Cells(x, 2).ForeColor = System.Drawing.Color.Red
                Else
                    .Cells(x, 2).ForeColor = System.Drawing.Color.Blue
                End If
                .Cells(x, .Columns("특정").Index).Text = Trim(dR("ndis_specialkiho") & "")
                .Cells(x, .Columns("공상").Index).Text = Trim(dR("ndis_gongsang") & "")
                .Cells(x, .Columns("등록번호").Index).Text = Trim(dR("ndis_number") & "")
                .Cells(x, .Columns("상병기호1").Index).Text = Trim(dR("ndis_skcode1") & "")
                .Cells(x, .Columns("상병기호2").Index).Text = Trim(dR("ndis_skcode2") & "")
                ' The full record stays on the row for later use.
                .Rows(x).Tag = r
                x = x + 1
            Next dR
        End With
    End Sub

    ''' <summary>
    ''' Copies one nmsgdis row into an ndisRecord. Appending "" turns DBNull into an empty string
    ''' before Trim.
    ''' </summary>
    Private Function ndisReadFromdR(tdR As DataRow) As ndisRecord
        ' nmsgdis table에서 가져오기
        Dim r As ndisRecord
        r.disIndex = Trim(tdR("ndis_index") & "")
        r.sYmd = Trim(tdR("ndis_symd") & "")
        r.eYmd = Trim(tdR("ndis_eymd") & "")
        r.Special = Trim(tdR("ndis_specialkiho") & "")
        r.Gongsang = Trim(tdR("ndis_gongsang") & "")
        r.Jongbl = Trim(tdR("ndis_jongbl") & "")
        r.disNum = Trim(tdR("ndis_number") & "")
        r.skCode1 = Trim(tdR("ndis_skcode1") & "")
        r.skCode2 = Trim(tdR("ndis_skcode2") & "")
        Return r
    End Function

    ''' <summary>
    ''' Returns the label for an eligibility code. UCase lets lowercase letter codes match, and an
    ''' unknown code gives "".
    ''' </summary>
    Private Function disIndexSeek(disIndex As String, Optional specialKiho As String = "") As String
        Dim rtnVal As String = ""
        Select Case UCase(disIndex)
            Case "1" : rtnVal = "희귀난치대상자"
            Case "2" : rtnVal = "산정특례(희귀)등록대상자"
            Case "3" : rtnVal = "차상위대상자"
            Case "4" : rtnVal = "산정특례(암)등록대상자"
            Case "5" : rtnVal = "산정특례(화상)등록대상자"
            Case "6"
                Select Case Trim(specialKiho)
                    Case "01", "02"
                        ' Val drops the leading zero, so special code "02" gives "제2형 당뇨병환자 대상자".
                        rtnVal = "제" & Val(specialKiho) & "형 당뇨병환자 대상자"
                    Case Else
                        rtnVal = "당뇨병환자 대상자"
                End Select
            Case "7" : rtnVal = "동일성분 의약품 제한자"
            Case "8" : rtnVal = "자가도뇨 카테타 대상자"
            Case "9" : rtnVal = "산정특례(결핵)등록대상자"
            Case "A" : rtnVal = "노인틀니 대상자(상악)"
            Case "B" : rtnVal = "노인틀니 대상자(하악)"
            Case "C" : rtnVal = "임플란트 대상자정보1"
            Case "D" : rtnVal = "임플란트 대상자정보2"
            Case "E" : rtnVal = "산정특례(극희귀)등록 대상자"
            Case "F" : rtnVal = "산정특례(상세불명희귀)등록 대상자"
            Case "G" : rtnVal = "보훈대상자"
            Case "H" : rtnVal = "조산아 및 저체중출생아 등록대상자"
            Case "I" : rtnVal = "산정특례(중복암)등록 대상자2"
            Case "J" : rtnVal = "산정특례(중복암)등록 대상자3"
            Case "K" : rtnVal = "산정특례(중복암)등록 대상자4"
            Case "L" : rtnVal = "산정특례(중복암)등록 대상자5"
            Case "M" : rtnVal = "요양기관별 산정특례(결핵)등록 대상자"
            Case "N" : rtnVal = "산정특례(중증치매)등록 대상자"
            Case "O" : rtnVal = "산정특례(중증난치)등록 대상자"
            Case "P" : rtnVal = "산정특례(기타염색체)등록 대상자"
            Case "Q" : rtnVal = "산정특례(잠복결핵)등록 대상자"
        End Select
        Return rtnVal
    End Function

    Private Function EscapeSqlText(value As String) As String
        ' Nothing becomes "" before MySqlHelper escapes it for a MySQL string literal. Callers
        ' still supply the surrounding quotes.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

End Class
