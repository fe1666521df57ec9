' Builds a grid control with two sheets of reception rows and handles its context-menu commands
' and its chart search box. The constructor sets up the grid, then applies settings from
' pelnodexModCommon.modCommon to the columns, the combo cells and the barcode menu. The cancel
' command checks the user's delete right and pauses MainForm.Timer1. It then calls gdJsCancel to
' notify MainForm.clsGoodoc or MainForm.clsDdocdoc before JdDelete and Jdcount, and restarts the
' timer. The room-change command copies the active row into frmJinConv. Pressing Enter in
' txtJdChart seeks the grid, with a column argument chosen from the input and the active sheet.
Imports FarPoint.Win.Spread.CellType
Imports System.Net.Http
Imports Newtonsoft.Json
Imports Microsoft.Win32
Imports ConvenientLib

Partial Public Class frmSprDaegi
    Inherits System.Windows.Forms.UserControl

    Public Sub New(frmJupsu As frmJupsu)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' Setting ActiveSheetIndex to 0 first makes the ActiveSheet used below sheet 0, so the
        ' 100-row count applies only to that sheet.
        sprDaegi.ActiveSheetIndex = 0
        sprDaegi.Sheets(0).SetActiveCell(0, 1)
        Call SpreadCellFoces(sprDaegi, 0, 0)
        MenuBar.SetContextMenuEx(sprDaegi, mnuJupsu)
        pelnodexModComSpread.modComSpread.SprHeader_Ctrl(sprDaegi, 1, txtJdChart, 0, -1)
        sprDaegi.ActiveSheet.RowCount = 100
        ' These steps read columns and menu items by name, so they run after InitializeComponent
        ' has created them.
        Call SetColumnVisible()
        Call JGubunSettingLoad()
        Call SetBarcodeButtonVisible()
        Call ClickDeskUsedCheck()
    End Sub
    ''' <summary>
    ''' When the 구분 setting is off, neither sheet's 구분 cell type is changed.
    ''' </summary>
    Private Sub JGubunSettingLoad()
        Dim sNominalSort As Boolean = pelnodexModCommon.modCommon.BaseListR.접수실.접수구분.사용
        Dim hv As pelnodexModCommon.clsSpread.GcComboCellController = Nothing

        For Each ws As FarPoint.Win.Spread.SheetView In {sprDaegi.Sheets(0), sprDaegi.Sheets(1)}
            If sNominalSort Then
                ' The controller is created once, on the first sheet. The second sheet reuses the
                ' same gcComboCellType, so the list items are added only once.
                If hv Is Nothing Then
                    hv = New pelnodexModCommon.clsSpread.GcComboCellController(200, 600, 0, 0)
                    pelnodexModCommon.modCommon.BaseListR.접수실.접수구분.list.ForEach(
                        Sub(x)
                            hv.Add(x)
                        End Sub)
                End If
                ws.Columns("구분").CellType = hv.gcComboCellType
            End If
        Next ws


    End Sub
    Private Sub SetColumnVisible()
        For Each ws As FarPoint.Win.Spread.SheetView In {sprDaegi.Sheets(0), sprDaegi.Sheets(1)}
            ws.Columns("구분").Visible = pelnodexModCommon.modCommon.BaseListR.접수실.접수구분.사용
            ' 검사종류 is shown only when JuyoKwamok is exactly "1". 구분 follows the same flag that
            ' JGubunSettingLoad uses.
            ws.Columns("검사종류").Visible = (pelnodexModCommon.modCommon.WSREC.JuyoKwamok = "1")
        Next
    End Sub
    Private Sub SetBarcodeButtonVisible()
        If pelnodexModCommon.modCommon.WSREC.UsePatientBarcodePrint Then
            mnuPbarcode.Visible = True
        Else
            mnuPbarcode.Visible = False
        End If
    End Sub
    Private Sub mnuJCan_Click(sender As Object, e As EventArgs) Handles mnuJCan.Click

        ' The right counts only when the trimmed flag is exactly "1". An empty or any other value
        ' is refused before the timer is touched.
        If Trim(jUsrR.aDelete) <> "1" Then
            pelnodexModCommon.modCommon.Msg(jUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & ControlChars.CrLf & ControlChars.CrLf & _
                       "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The timer stays stopped while the row is read and the confirm dialog is open. It is
        ' restarted on both exits after this point: the blank-name return and the end of the
        ' method.
        MainForm.Timer1.Stop()
        Dim str수진자명 As String
        Dim str차트번호 As String

        With sprDaegi.ActiveSheet
            str수진자명 = Trim(.Cells(.ActiveRowIndex, .Columns("수진자명").Index).Text)
            str차트번호 = Trim(sprDaegi.ActiveSheet.Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value)
        End With

        ' A blank 수진자명 means the active row holds no patient, so nothing is cancelled.
        If str수진자명 = "" Then
            MainForm.Timer1.Start()
            Exit Sub
        End If

        If pelnodexModCommon.modCommon.Msg(str수진자명 & " 님의  접수를 취소하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = vbOK Then
            '접수취소
            Call gdJsCancel()
            Call JdDelete()
            Call Jdcount()
            If pelnodexModCommon.modCommon.FormActing("AlertList", True) Then
                alertList.listShow(0, "")
            End If
        End If

        MainForm.Timer1.Start()
    End Sub
    Private Sub gdJsCancel()
        '굿닥 접수 취소
        If pelnodexModCommon.modCommon.WSREC.AutoRegist Then
            ' Only rows whose jd_ymd is today's date in yyyyMMdd form can match, whatever date the
            ' grid shows.
            Dim nowDate As String = Format(Date.Now, "yyyyMMdd")
            Dim dtList As DataTable
            Dim strSql As String
            Dim sMessage As String = ""
            Dim str차트번호 As String
            Dim str접수시간 As String = ""

            With sprDaegi.ActiveSheet
                str차트번호 = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value
                str접수시간 = .Cells(.ActiveRowIndex, .Columns("시간2").Index).Value
            End With

            ' In Visual Basic, a Nothing string compares equal to "". A cell with no value
            ' therefore also ends the method here.
            If str차트번호 = "" Then Exit Sub
            ' Each value is passed through EscapeString, with If(x, "") turning Nothing into "".
            ' The jd_check = '0' condition narrows the match.
            strSql = String.Format("  SELECT * FROM jd WHERE jd_chart = '{0}' 
                         AND jd_check = '0' 
                         AND jd_ymd = '{1}' 
                         AND jd_time = '{2}'", MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(str차트번호, "")),
                                               MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(nowDate, "")),
                                               MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(str접수시간, "")))
            dtList = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, strSql, pelnodexModCommon.modCommon.WSREC.DBDir)
            ' Only the first matching row is used. With no match, the timer is neither stopped nor
            ' restarted here.
            If dtList.Rows.Count <> 0 Then
                MainForm.Timer1.Stop()

                Try
                    ' Appending "" turns a DBNull field into an empty string before Trim, so a
                    ' null flag simply fails the test. jd_etc6 is tested before jd_etc14, so a row
                    ' with both set takes only this branch.
                    If Trim(dtList.Rows(0)("jd_etc6") & "") = "1" Then
                        If pelnodexModCommon.modCommon.WSREC.DdocdocUsePC = "Y" Then
                            If Not MainForm.clsGoodoc Is Nothing Then
                                MainForm.clsGoodoc.JupsuCancel(str차트번호, False, sMessage, dtList.Rows(0)("jd_etc9"))
                            End If
                        Else
                            If Not MainForm.clsGoodoc Is Nothing Then
                                ' Two Goodoc_DataInput calls are made in order, with codes 102 and
                                ' then 104. Both pass jd_jinchal, and only the first passes
                                ' jd_etc9 and the chart number.
                                MainForm.clsGoodoc.Goodoc_DataInput(102, dtList.Rows(0)("jd_etc9"), str차트번호, dtList.Rows(0)("jd_jinchal"), "")
                                MainForm.clsGoodoc.Goodoc_DataInput(104, "", "", dtList.Rows(0)("jd_jinchal"), "")
                            End If
                        End If

                    ElseIf Trim(dtList.Rows(0)("jd_etc14") & "") = "1" Then
                        Dim str As String = dtList.Rows(0)("jd_etc15")
                        If Not MainForm.clsDdocdoc Is Nothing Then
                            MainForm.clsDdocdoc.JupsuSangtaeChg("CANCEL", 0, False, str)
                        End If
                        If alertList2 IsNot Nothing Then
                            alertList2.listShow()
                        End If

                    End If
                Catch ex As Exception
                    ' Any exception from the service calls is shown as a message. Execution then
                    ' reaches the timer restart below.
                    pelnodexModCommon.modCommon.Msg(ex.Message, MessageBoxButtons.OK, 1, "")
                End Try
                MainForm.Timer1.Start()
            End If


        End If
    End Sub

    Private Sub mnuJJinConv_Click(sender As Object, e As EventArgs) Handles mnuJJinConv.Click

        If Trim(jUsrR.aUpdate) <> "1" Then
            pelnodexModCommon.modCommon.Msg(jUsrR.Name & "님은 `수정`권한이 없습니다.!!" & ControlChars.CrLf & ControlChars.CrLf & _
                       "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim frm As New frmJinConv(Me)
        frm.MainForm = MainForm
        Dim dtList As DataTable
        Dim strSql As String
        With sprDaegi.ActiveSheet

            ' The dialog receives the active row's values as text. The 접수일자 value has its dashes
            ' removed so that it matches the dashless jd_ymd format.
            frm._Chart = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Text
            frm._Yuh = .Cells(.ActiveRowIndex, .Columns("유형코드").Index).Text
            frm._Suname = .Cells(.ActiveRowIndex, .Columns("수진자명").Index).Text
            frm._Jinchal = .Cells(.ActiveRowIndex, .Columns("진찰실").Index).Text
            frm._Ymd = Replace(.Cells(.ActiveRowIndex, .Columns("접수일자").Index).Text, "-", "")
            frm._Time = .Cells(.ActiveRowIndex, .Columns("시간2").Index).Text
        End With
        frm.SetDesktopLocation(5000, 1000)

        strSql = " SELECT * FROM jd where jd_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(frm._Chart, "")) _
            & "' and jd_jinchal = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(frm._Jinchal, "")) _
            & "' and jd_ymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(frm._Ymd, "")) & "' "
        strSql += " AND jd_time = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(frm._Time, "")) & "' "
        dtList = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, strSql, pelnodexModCommon.modCommon.WSREC.DBDir)
        ' The check applies only when AutoRegist is on and ARinterlockP is "1". A row flagged
        ' jd_etc6 = "1" then needs jd_etc12 = "1" before the dialog can open.
        If pelnodexModCommon.modCommon.WSREC.AutoRegist AndAlso pelnodexModCommon.modCommon.WSREC.ARinterlockP = "1" Then
            If dtList.Rows.Count > 0 AndAlso Trim(dtList.Rows(0)("jd_etc6") & "") = "1" AndAlso Trim(dtList.Rows(0)("jd_etc12") & "") <> "1" Then
                pelnodexModCommon.modCommon.Msg("굿닥 접수환자는 내원확인을 해야 진료실 변경이 가능합니다!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

        End If
        frm.Show()
    End Sub

    Private Sub mnuJQList_Click(sender As Object, e As EventArgs) Handles mnuJQList.Click
        ' FormActing returning True means an AlertList is already open, and nothing is done.
        ' Otherwise a new one is built for the date in MainForm.dtpNow1.
        If pelnodexModCommon.modCommon.FormActing("AlertList", True) Then
        Else
            alertList = New AlertList
            Dim Workingarea As Rectangle = Screen.GetWorkingArea(Me)
            Dim str일자 As String = Format(MainForm.dtpNow1.Value, "yyyyMMdd")
            AlertListShow(alertList, 1, str일자)
            ' The list is placed in the bottom-right corner of the working area of the screen
            ' holding this control. For example, with a right edge of 1920, a bottom edge of 1040
            ' and a 300×200 form, the location is (1620, 840).
            alertList.Location = New Point(Workingarea.Right - alertList.Width, _
                                 Workingarea.Bottom - alertList.Height)
            alertList.Show()
        End If

    End Sub

    Private Sub txtJdChart_GotFocus(sender As Object, e As EventArgs) Handles txtJdChart.GotFocus
        ' Korean input mode is switched on, so names can be typed without toggling the IME.
        txtJdChart.ImeMode = ImeMode.Hangul
    End Sub

    Private Sub txtJdChart_LostFocus(sender As Object, e As EventArgs) Handles txtJdChart.LostFocus
        ' The box is cleared and hidden whenever it loses focus, so each search starts empty.
        txtJdChart.Text = ""
        txtJdChart.Visible = False

    End Sub

    Private Sub txtJdChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJdChart.KeyDown
        Dim str명 As String
        Select Case e.KeyCode
            Case Keys.Enter
                str명 = Trim(txtJdChart.Text)
                If Trim(str명) = "" Then
                    Exit Sub
                Else
                    ' Numeric input always seeks with argument 1. Other text uses 1 on sheet 1 and
                    ' 2 on sheet 0. For example, "1234" uses 1 on either sheet, while a name typed
                    ' on sheet 0 uses 2.
                    If IsNumeric(str명) Then
                        pelnodexModComSpread.modComSpread.SpreadSeek(Me.sprDaegi, 1, str명, True, False)
                    Else
                        If Me.sprDaegi.ActiveSheetIndex = 1 Then
                            pelnodexModComSpread.modComSpread.SpreadSeek(Me.sprDaegi, 1, str명, True, False)
                        Else
                            pelnodexModComSpread.modComSpread.SpreadSeek(Me.sprDaegi, 2, str명, True, False)
                        End If
                    End If

                End If
        End Select
    End Sub
End Class
