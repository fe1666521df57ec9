' Runs per-row actions from the visit grid sprSd: printing a receipt or a prescription, creating a
' reservation, and loading the patient into MainForm. A separate handler does the same kind of
' loading from the checked rows of sprSunap. Each handler reads the active sheet's active row by
' column header name and removes dashes from date cells. It exits quietly when a required cell is
' blank. Sheet 0 and the other sheets use different header names for the type and outpatient
' columns, so the sheet index picks which header to read. Double-click moves the active cell and
' then reuses the patient-info menu handler.
Option Strict Off
Option Explicit On

Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Partial Public Class frmSprSd
    Inherits System.Windows.Forms.Form

    Private Sub yongsuPrint()
        Dim jrow As Long
        Dim wrtno As String
        Dim snum As String
        Dim Ymd As String

        ' The permission check comes before any cell is read, so a user without print rights sees
        ' the message even when the selected row is empty.
        If Trim(jUsrR.aPrint) <> "1" Then
            Call Msg(jUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With sprSd.ActiveSheet
            jrow = .ActiveRowIndex
            wrtno = Trim(.Cells(jrow, .Columns("차트번호").Index).Text)

            If Trim(wrtno) = "" Then Exit Sub

            Ymd = Replace(.Cells(jrow, .Columns("수납일자").Index).Text, "-", "")

            If Trim(Ymd) = "" Then Exit Sub

            snum = Trim(.Cells(jrow, .Columns("snnum1").Index).Text)

            If Trim(snum) = "" Then Exit Sub

            ' The class is resolved by DLL and class name at run time. The receipt needs the chart
            ' number, the payment number from snnum1 and the dash-free date.
            Call DllReflection("pelnodexAccounting.dll", "clsBill").yongsuPrintFromUnite(myCon, WSREC, WKSREC, jUsrR, wrtno, snum, Ymd, BasePath)
        End With
    End Sub

    Private Sub PrescriptionPrint()
        Dim Rtn As reSnRecord
        Dim jrow As Long

        ' Resetting Rtn clears any leftover structure fields, so only the fields set below are
        ' sent to the print call.
        Rtn = Nothing

        With sprSd.ActiveSheet
            jrow = .ActiveRowIndex

            Rtn.Chart = Trim(.Cells(jrow, .Columns("차트번호").Index).Text)

            ' The chart is checked before the permission test, so an empty row exits without a
            ' message here, unlike yongsuPrint.
            If Trim(Rtn.Chart) = "" Then Exit Sub

            If Trim(jUsrR.aPrint) <> "1" Then
                Call Msg(jUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            If sprSd.ActiveSheetIndex = 0 Then
                ' Only the first two characters of the type, room and business cells are used as
                ' codes.
                Rtn.Yuhyung = .Cells(jrow, .Columns("유형코드").Index).Text.Substring(0, 2)
            Else
                Rtn.Yuhyung = .Cells(jrow, .Columns("유형").Index).Text.Substring(0, 2)
            End If

            Rtn.Jinchal = .Cells(jrow, .Columns("진료실").Index).Text.Substring(0, 2)
            Rtn.Saup = .Cells(jrow, .Columns("사업구분").Index).Text.Substring(0, 2)

            ' Weibgu is "1" unless the row reads 외래, in which case it becomes "2".
            Rtn.Weibgu = "1"
            If sprSd.ActiveSheetIndex = 0 Then
                If Trim(.Cells(jrow, .Columns("구분").Index).Text) = "외래" Then
                    Rtn.Weibgu = "2"
                End If
            Else
                If Trim(.Cells(jrow, .Columns("외입").Index).Text) = "외래" Then
                    Rtn.Weibgu = "2"
                End If
            End If

            Rtn.Ymd = Replace(.Cells(jrow, .Columns("수납일자").Index).Text, "-", "", , , CompareMethod.Binary)
            ' Ymd is in yyyyMMdd form after the dashes are removed, so characters 7–8 give the
            ' day.
            Rtn.Dd = Mid(Rtn.Ymd, 7, 2)

            If Trim(Rtn.Ymd) = "" Then Exit Sub

            ''처방전 자료가 존재하나?
            If PrescriptionExist(Rtn.Saup, Rtn.Weibgu, Rtn.Chart, Rtn.Yuhyung, Rtn.Jinchal, Rtn.Ymd) = False Then Exit Sub

            ''처방전 인쇄
            DllReflection("cspChPrint.dll", "clsChPrint").chPrint(myCon, WSREC, WKSREC, Rtn, jUsrR, True, , , , , False)
        End With
    End Sub

    Private Sub frmSprSd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SpreadSetCursor(Me)
    End Sub

    Private Sub mnuYk_Click(sender As Object, e As EventArgs) Handles mnuYk.Click
        Dim jrow As Integer
        Dim chart As String
        Dim Ymd As String
        Dim Yuhyung As String
        Dim jinryoName As String
        Dim Jinchal As String
        Dim wjjumin As String

        If Trim(jUsrR.aPrint) <> "1" Then
            Call Msg(jUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With sprSd.ActiveSheet
            jrow = .ActiveRowIndex
            chart = Trim(.Cells(jrow, .Columns("차트번호").Index).Text)

            If Trim(chart) = "" Then Exit Sub

            ' IIf picks the 유형코드 header on sheet 0 and 유형 on other sheets.
            Yuhyung = Replace(.Cells(jrow, .Columns(IIf(sprSd.ActiveSheetIndex = 0, "유형코드", "유형")).Index).Text, "-", "")

            If Trim(Yuhyung) = "" Then Exit Sub

            Ymd = Replace(.Cells(jrow, .Columns("수납일자").Index).Text, "-", "")

            If Trim(Ymd) = "" Then Exit Sub

            jinryoName = Replace(.Cells(jrow, .Columns("수진자명").Index).Text, "-", "")
            If Trim(jinryoName) = "" Then Exit Sub

            Jinchal = Replace(.Cells(jrow, .Columns("진료실").Index).Text, "-", "")
            If Trim(Jinchal) = "" Then Exit Sub

            ' The resident number is looked up from the chart, because the grid row does not carry
            ' it.
            wjjumin = wjJuminSeek(chart, "")

            Call MainForm.YeyakInsert(chart, Yuhyung, Ymd, jinryoName, wjjumin, Jinchal)
        End With
    End Sub

    Private Sub mnuPinfo_Click(sender As Object, e As EventArgs) Handles mnuPinfo.Click
        Dim wrtno As String
        Dim jrow As Integer
        Dim Rs As DataTable
        Dim sql As String

        With sprSd.ActiveSheet
            jrow = .ActiveRowIndex
            wrtno = Trim(.Cells(jrow, .Columns("차트번호").Index).Text)

            If Trim(wrtno) = "" Then Exit Sub

            ' The decrypted columns get their own aliases next to *, and the chart value is
            ' escaped with MySqlHelper.EscapeString before it is placed in the quoted literal.
            sql = String.Format("SELECT *, {0} , {1} FROM wj WHERE wj_chart = '{2}' ", Decryptsql("wj_jumin", "wjjumin"), Decryptsql("wj_etc22", "wjetc22"), MySql.Data.MySqlClient.MySqlHelper.EscapeString(wrtno))
            Rs = My_SELECT(myCon, sql, "")
            If Rs.Rows.Count > 0 Then
                ' The first matching wj row is shown together with MainForm's current date
                ' formatted as yyyyMMdd.
                MainForm.InjukDisplay(Rs.Select()(0), Replace(Format(MainForm.dtpNow1.Value, "yyyyMMdd"), "-", ""))

                ' btnFdoctor is shown only when DoctorSuSeek returns more than one.
                If DoctorSuSeek() > 1 Then
                    MainForm.btnFdoctor.visible = True
                Else
                    MainForm.btnFdoctor.visible = False
                End If
            End If

            Rs = Nothing
            Rs = Nothing

            ' The inpatient unpaid amount is filled in only when both setup flags are "Y", in any
            ' letter case.
            If UCase(WSREC.Setup199) = "Y" And UCase(WSREC.Setup153) = "Y" Then
                MainForm.txtIbwonMisu.Text = Format(Val(MainForm.restKumakSeek(wrtno)), "#,###")
            End If
        End With
    End Sub

    ''' <summary>A double-click on a visit row loads that patient into the reception form, as 환자정보보기 does.</summary>
    Private Sub sprSd_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSd.CellDoubleClick
        ' Clicks on headers or outside the rows, and rows with no chart number, are ignored.
        If e.ColumnHeader OrElse e.RowHeader OrElse e.Row < 0 Then Exit Sub
        With sprSd.ActiveSheet
            If Trim(.Cells(e.Row, .Columns("차트번호").Index).Text) = "" Then Exit Sub
            ' mnuPinfo_Click reads ActiveRowIndex, so the clicked cell must become active first.
            .SetActiveCell(e.Row, e.Column)
        End With
        ' Cancelling stops the grid's own double-click handling on that cell.
        e.Cancel = True
        mnuPinfo_Click(mnuPinfo, EventArgs.Empty)
    End Sub

    Private Sub cmdChange_Click(sender As Object, e As EventArgs) Handles cmdChange.Click
        Dim Sabun As String = ""
        Dim JS As String = ""
        Dim jubsu As String = ""
        Dim Yuhyung As String = ""
        Dim Jinchal As String = ""
        Dim Ymd As String = ""
        Dim Winno As Double
        Dim jcount As Integer = 0
        Dim i As Integer

        With sprSunap.ActiveSheet
            ' If several rows are checked, every one is counted but only the last checked row's
            ' values reach SunapChangeLoad. For example, with rows 2 and 5 checked, jcount is 2
            ' and row 5 is loaded.
            For i = 0 To .RowCount - 1
                If .Cells(i, .Columns("C").Index).Value = True Then
                    Sabun = .Cells(i, .Columns("사업자").Index).Value
                    JS = .Cells(i, .Columns("외/입").Index).Value
                    jubsu = .Cells(i, .Columns("차트번호").Index).Value
                    Yuhyung = .Cells(i, .Columns("유형").Index).Value
                    Jinchal = .Cells(i, .Columns("진료실").Index).Value
                    Ymd = .Cells(i, .Columns("수납일").Index).Value
                    Winno = .Cells(i, .Columns("snAuto").Index).Value
                    jcount += 1
                End If
            Next i
        End With

        If jcount > 0 Then
            SunapChangeLoad(Sabun, JS, jubsu, Yuhyung, Jinchal, Ymd, Winno)
            ' The selection panel is hidden only after a row has been loaded; with nothing checked
            ' the panel stays open and the message is shown.
            pnlSn.Visible = False
        Else
            Call Msg("변경할 수납건을 선택하세요!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

End Class
