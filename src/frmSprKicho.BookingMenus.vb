' Context-menu handlers for the reservation spreadsheet form that admit or cancel reservations,
' one row or all rows of a sheet, and trigger a manual visit check. Admission and cancellation
' both check the user's permission flag, work out a row range on the chosen sheet, act row by row,
' and only then remove or reload rows and refresh the counters. Each row's reservation data comes
' from the YeyakRecord stored in the row's Tag. Depending on the sheet and the row, admission
' either fills the main form's new-chart fields or looks up the chart's latest bh record and calls
' MainForm.JupsuOk.
Imports System.Data
Imports System.Windows.Forms
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread

Partial Public Class frmSprKicho
    Inherits System.Windows.Forms.Form

    Public SpreadSelect As Boolean = False

    Public Sub New(ByVal frmJupsu As frmJupsu)

        InitializeComponent()
        ' The form opens on sheet 2, the same sheet that bulk admission always works on.
        sprKicho.ActiveSheetIndex = 2
        SprHeader_Ctrl(sprKicho, 0, txtJdChart, 0, -1) '--> 포커스 강조
        ' Sheet 4 is shown only while 검진사용 is on.
        If BaseListR.검진실.검진사용 = True Then
            sprKicho.Sheets(4).Visible = True
        Else
            sprKicho.Sheets(4).Visible = False
        End If

    End Sub

    '일괄예약접수
    Private Sub mnuYJupAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuYJupAll.Click
        ' Bulk admission always targets sheet 2, whichever sheet is active.
        YeyakJupsu(0, -1, 2)
    End Sub

    '선택레코드`자동`진료실로
    Private Sub mnuYJup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuYJup.Click
        YeyakJupsu(1, sprKicho.ActiveSheet.ActiveRowIndex, sprKicho.ActiveSheetIndex)
    End Sub

    Private Sub YeyakJupsu(ByVal Gubun As Integer, Optional ByVal RowIdx As Integer = -1, Optional ByVal ActiveSheetIndex As Integer = 2)
        Dim j As Integer
        Dim sql As String
        Dim dt As DataTable = Nothing
        Dim vFDate, vTDate As Integer
        Dim yk As New YeyakRecord

        Dim tmpYkymd As String = ""
        ' Only a trimmed value of exactly "1" grants the right; otherwise the user is told and
        ' nothing is read or changed.
        If Trim(jUsrR.aInsert) <> "1" Then
            Msg(jUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim objSpr As FarPoint.Win.Spread.SheetView = sprKicho.Sheets(ActiveSheetIndex)
        If Gubun = 0 Then
            ' For a bulk run the loop starts at row 0 and ends at the last row holding data; if
            ' that call gives a value below 0, the loop body never runs.
            vFDate = objSpr.GetLastNonEmptyRow(NonEmptyItemFlag.Data) '--> 마지막 행번호
            vTDate = 0                                                  '--> 첫번째 행번호
        Else
            vFDate = RowIdx
            vTDate = RowIdx
        End If

        For j = vTDate To vFDate
            If ActiveSheetIndex = 2 Then
                ' On sheet 2, a row marked "O" is not admitted here: it only opens the main form's
                ' new-chart entry with the reservation's personal data copied in, so that a chart
                ' can be created first.
                If objSpr.Cells(j, objSpr.Columns("초진").Index).Value = "O" Then
                    yk = objSpr.Rows(j).Tag
                    With MainForm
                        .sTabInjuk.SelectedTabIndex = 1
                        .btnNewChart_Click(.btnNewChart, Nothing)
                        .txtSuname.Focus()
                        .txtSuname.Text = yk.Suname
                        .txtCSuname.Text = yk.Suname
                        .txtJumin.Text = yk.Jumin
                        .mtxtBirth.Text = yk.birthDay
                        .txtNewon.Text = yk.Sayu
                        .txtHp.Text = yk.HpTel
                        .txtJuso.Text = yk.Juso
                        .txtBunji.Text = yk.SebuJuso

                        ' The first combo item whose value starts with the row's 진료실 code is
                        ' chosen, e.g. cell "01" matches item value "01-A"; with no match the
                        ' selection stays as the new-chart click left it.
                        For k = 0 To .cmbJinchal.Items.Count - 1
                            If objSpr.Cells(j, objSpr.Columns("진료실").Index).Value = Strings.Left(.cmbJinchal.Items(k).value, 2) Then
                                .cmbJinchal.SelectedIndex = k
                                Exit For
                            End If
                        Next

                        .lblykAuto.Text = yk.Auto
                    End With
                Else
                    yk = objSpr.Rows(j).Tag
                    ' Backslashes and single quotes in the chart number are doubled before it is
                    ' placed in the SQL literal, e.g. A'1 becomes A''1.
                    sql = "SELECT bh_yuhyung,bh_chymd FROM bh WHERE bh_chart = '" & Replace(Replace(yk.Chart, "\", "\\"), "'", "''") & "'  "
                    sql = sql & " ORDER BY bh_chymd DESC"
                    dt = My_SELECT(myCon, sql, WSREC.DBDir)
                    ' The newest bh_chymd comes first because of the DESC order. With no history,
                    ' today's date is used, e.g. "2024-03-05" for 5 March 2024. A null date sets
                    ' tmpYkymd to "".
                    If dt.Rows.Count > 0 Then
                        Dim dr() As DataRow = dt.Select()
                        If IsDBNull(dr(0)("bh_chymd")) = False Then
                            tmpYkymd = Trim(dr(0)("bh_chymd"))    '--> 최종접수내역
                        Else
                            tmpYkymd = ""
                        End If
                    Else
                        tmpYkymd = Format(Today, "yyyy-MM-dd")
                    End If
                    dt = Nothing

                    ' A blank Yuhyung is filled from the bh record that BhData.GetModel_LastYmd
                    ' finds for the chart and reservation date.
                    If Trim(yk.Yuhyung) = "" Then yk.Yuhyung = BhData.GetModel_LastYmd(yk.Chart, yk.ykYmd, " * ").yuhyung           '--> 유형이 없을때 가져온다.
                    MainForm.JupsuOk(yk.Chart, yk.Suname, yk.Jinchal, yk.Sayu, yk.Jumin, yk.Yuhyung, yk.Suname, tmpYkymd, yk.ykTime, "", "", "", "", yk.Auto, "", False)
                End If
            ElseIf ActiveSheetIndex = 3 Then
                ' On sheet 3, only rows with an empty 차트번호 cell do anything, and they only open
                ' the new-chart entry; rows with a chart number are skipped.
                If CellX(objSpr, j, "차트번호").Value = "" Then
                    yk = objSpr.Rows(j).Tag
                    With MainForm
                        .sTabInjuk.SelectedTabIndex = 1
                        .btnNewChart_Click(.btnNewChart, Nothing)
                        .txtSuname.Focus()
                        .txtSuname.Text = yk.Suname
                        .txtCSuname.Text = yk.Suname
                        .txtJumin.Text = yk.Jumin
                        .mtxtBirth.Text = yk.birthDay
                        .txtNewon.Text = yk.Sayu
                        .txtHp.Text = yk.HpTel
                        .txtJuso.Text = yk.Juso
                        .txtBunji.Text = yk.SebuJuso

                        For k = 0 To .cmbJinchal.Items.Count - 1
                            ' The room code is read from the sheet's active row.
                            If objSpr.Cells(objSpr.ActiveRowIndex, objSpr.Columns("진료실").Index).Value = Strings.Left(.cmbJinchal.Items(k).value, 2) Then
                                .cmbJinchal.SelectedIndex = k
                                Exit For
                            End If
                        Next

                        .lblykAuto.Text = yk.Auto
                    End With

                End If
            Else
                ' Every other sheet admits every row in range, with the same bh lookup as sheet 2.
                yk = objSpr.Rows(j).Tag
                sql = "SELECT bh_yuhyung,bh_chymd FROM bh WHERE bh_chart = '" & Replace(Replace(yk.Chart, "\", "\\"), "'", "''") & "'  "
                sql = sql & " ORDER BY bh_chymd DESC"
                dt = My_SELECT(myCon, sql, WSREC.DBDir)
                If dt.Rows.Count > 0 Then
                    Dim dr() As DataRow = dt.Select()
                    ' tmpYkymd is declared once outside the loop, so here a null date leaves
                    ' whatever value it already held, from an earlier row or the initial empty
                    ' string.
                    If IsDBNull(dr(0)("bh_chymd")) = False Then
                        tmpYkymd = Trim(dr(0)("bh_chymd"))    '--> 최종접수내역
                    End If
                Else
                    tmpYkymd = Format(Today, "yyyy-MM-dd")
                End If
                dt = Nothing

                If Trim(yk.Yuhyung) = "" Then yk.Yuhyung = BhData.GetModel_LastYmd(yk.Chart, yk.ykYmd, " * ").yuhyung           '--> 유형이 없을때 가져온다.

                '검진사용이면서 검진실 진행후 접수하는경우 건강검진 진행상태로 전환
                If BaseListR.검진실.검진사용 = True Then
                    MainForm.ExamInfoSave(yk.Chart, yk.Suname, yk.Jinchal, yk.Jumin, yk.Yuhyung, yk.Juso, yk.SebuJuso)
                End If

                MainForm.JupsuOk(yk.Chart, yk.Suname, yk.Jinchal, yk.Sayu, yk.Jumin, yk.Yuhyung, yk.Suname, tmpYkymd, yk.ykTime, "", "", "", "", yk.Auto, "", False)
            End If
        Next


        ' Rows are removed only after the loop so the indices used inside it stay valid. A single
        ' row that only opened the new-chart form is removed too; after a bulk admission the list
        ' is read again, so the first-visit rows, which no admission took, stay on it.
        If Gubun = 0 Then
            ' The reload index is the sheet index minus 2, so sheet 2 reloads list 0 and sheet 3
            ' reloads list 1.
            YkQuery(ActiveSheetIndex - 2)
        Else
            If objSpr.RowCount > 0 Then
                objSpr.Rows(RowIdx).Remove()
            End If
        End If

        ' The reservation count and the waiting list's count are refreshed after the rows change,
        ' because admission adds patients to that list.
        Ykcount()

        MainForm._frmSprDaegi.Jdcount()
        objSpr = Nothing

    End Sub

    '선택레코드 예약취소
    Private Sub mnuYCan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuYCan.Click


        YkCancel(1, sprKicho.ActiveSheet.ActiveRowIndex, sprKicho.ActiveSheetIndex)

    End Sub

    '일괄 예약취소
    Private Sub mnuYCanAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuYCanAll.Click
        YkCancel(0, -1, sprKicho.ActiveSheetIndex)
    End Sub

    '접수된건에서 내원확인 수동으로 진행
    Private Sub mnuYGDconF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuYGDconF.Click
        Dim ActSheet As FarPoint.Win.Spread.SheetView
        Dim Chart As String
        Msg("내원확인을 진행합니다. 확인을 누르고 잠시만 기다려주세요", MessageBoxButtons.OK, 1, "")
        ActSheet = sprKicho.ActiveSheet
        ' The chart number is taken from the active row of whichever sheet is active, after the
        ' user dismisses the notice.
        Chart = ActSheet.Cells(ActSheet.ActiveRowIndex, ActSheet.Columns("차트번호").Index).Value
        ActSheet = Nothing
        MainForm.GdNaewonCheck(Chart, 0)

    End Sub

    '예약취소
    Private Sub YkCancel(ByVal Gubun As Integer, Optional ByVal RowIdx As Integer = -1, Optional ByVal ActiveSheetIndex As Integer = 2)
        Dim vFDate, vTDate As Integer
        Dim i As Integer

        ' Cancelling requires the delete right, checked the same way as the insert right for
        ' admission.
        If Trim(jUsrR.aDelete) <> "1" Then
            Msg(jUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim objSpr As FarPoint.Win.Spread.SheetView
        ' The target sheet follows the passed sheet index.
        objSpr = sprKicho.Sheets(ActiveSheetIndex)
        If Gubun = 0 Then
            vFDate = objSpr.GetLastNonEmptyRow(NonEmptyItemFlag.Data) '--> 마지막 행번호
            vTDate = 0                                               '--> 첫번째 행번호
        Else
            vFDate = RowIdx
            vTDate = RowIdx
        End If

        For i = vTDate To vFDate
            ' YeDelete is called for each row index before any row is removed, so the index it
            ' receives still points at the right row.
            YeDelete(i, ActiveSheetIndex)

        Next

        If Gubun = 0 Then
            ' After a bulk cancel the sheet is emptied directly instead of being queried again.
            objSpr.RowCount = 0
        Else
            ' With no rows left the method returns before Ykcount, so the count is not refreshed
            ' in that case.
            If objSpr.RowCount = 0 Then Exit Sub
            objSpr.Rows(RowIdx).Remove()
        End If


        Ykcount()

        objSpr = Nothing

    End Sub


End Class
