' Handles mouse events on the waiting-list spread sprDaegi and writes row edits and cancellations
' back to the jd and yk tables. A left click decides whether the clicked column may be edited and
' sets MainForm.Timer1's interval to match. A right click pauses that timer while it sets up the
' header filter box or the row context menu. A double click reads the row's cells, loads the
' patient's wj record by chart number and fills MainForm's intake controls from both. JdSave and
' JdDelete locate the jd row by its key cells, and most cell text is passed through EscapeSqlValue
' before being spliced into SQL.
Imports System.Windows.Forms
Imports pelnodexControls.cDouzone
Imports pelnodexControls.cEdit
Imports pelnodexControls.cButton
Imports pelnodexModCommon
Imports pelnodexModCommon.JdData
Imports pelnodexModComSpread
Imports FarPoint.Win
Imports pelnodexModels
Imports Newtonsoft.Json
Imports pelnodexRemoteSign
Imports MySql.Data.MySqlClient
Partial Public Class frmSprDaegi
    Inherits System.Windows.Forms.UserControl

#Region "스프레드 이벤트"

    ''' <summary>
    ''' Left and right clicks take separate paths: a left click only toggles editing and the refresh
    ''' interval, while a right click prepares menus between Timer1.Stop and Timer1.Start.
    ''' </summary>
    Private Sub sprDaegi_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDaegi.CellClick
        If e.Button = MouseButtons.Left Then
            With sprDaegi.ActiveSheet
                ' Only the 시간, 구분 and 내원사유 columns become editable, and replace mode overwrites
                ' the cell text instead of appending to it.
                If e.Column = .Columns("시간").Index Or e.Column = .Columns("구분").Index Or e.Column = .Columns("내원사유").Index Then
                    ' While one of these cells is being edited the timer runs every 60000 ms
                    ' instead of 10000, and any other column restores the 10000 ms rate.
                    ' SequenceChg is set and the row's 진찰실 value is kept in GDeJinchal.
                    MainForm.Timer1.Interval = 60000
                    sprDaegi.EditMode = True
                    sprDaegi.EditModeReplace = True
                    SequenceChg = True
                    GDeJinchal = .Cells(e.Row, .Columns("진찰실").Index).Value
                Else
                    sprDaegi.EditMode = False
                    sprDaegi.EditModeReplace = False
                    MainForm.Timer1.Interval = 10000
                End If
            End With
        ElseIf e.Button = MouseButtons.Right Then
            ' The timer stays stopped while menus and the filter box are set up and is restarted
            ' only after the Select Case.
            MainForm.Timer1.Stop()
            mnuJdd.Visible = True
            ' mnuGDconf is shown only when the chart cell has the exact back color (231,193,76).
            ' Any other color hides it.
            If sprDaegi.ActiveSheet.Cells(e.Row, sprDaegi.ActiveSheet.Columns("차트번호").Index).BackColor = Color.FromArgb(231, 193, 76) Then '첫페이지 기준
                mnuGDconf.Visible = True
            Else
                mnuGDconf.Visible = False
            End If

            ' Row 0 is handled specially only when the click lands on the column header. A click
            ' on data row 0 takes the same path as every other row.
            Select Case e.Row
                Case 0 '맨윗줄
                    If e.ColumnHeader Then
                        If e.Column = 1 Then '차트
                            ' Header clicks on column 1 (chart) or column 2 (name) position
                            ' txtJdChart through SprHeader_Ctrl. Left is then set twice, and only
                            ' the second value, 49, remains.
                            modComSpread.SprHeader_Ctrl(sprDaegi, e.Column, txtJdChart, 0, -1)
                            txtJdChart.Left = 0
                            txtJdChart.Left = 49
                            txtJdChart.Visible = True
                            txtJdChart.Focus()
                            ' Clearing the context menu keeps the row menu from popping up over
                            ' the header filter box.
                            MenuBar.SetContextMenuEx(sprDaegi, Nothing)
                        ElseIf e.Column = 2 Then '이름
                            modComSpread.SprHeader_Ctrl(sprDaegi, e.Column, txtJdChart, 0, -1)
                            ' For the name column the box's final Left is 49 on sheet index 1 and
                            ' 109 on any other sheet.
                            If sprDaegi.ActiveSheetIndex = 1 Then
                                txtJdChart.Left = 0
                                txtJdChart.Left = 49
                            Else
                                txtJdChart.Left = 0
                                txtJdChart.Left = 109
                            End If

                            txtJdChart.Visible = True
                            txtJdChart.Focus()
                            MenuBar.SetContextMenuEx(sprDaegi, Nothing)
                        Else
                            MenuBar.SetContextMenuEx(sprDaegi, Nothing)
                        End If
                    Else
                        ' Moving the active cell to column 1 of the clicked row makes the menu
                        ' commands act on that row.
                        sprDaegi.ActiveSheet.SetActiveCell(e.Row, 1)
                        MenuBar.SetContextMenuEx(sprDaegi, mnuJupsu)
                        ' mnuJQList appears only when the cells from column 0 to 진찰실 on that row
                        ' carry the (255,192,192) back color.
                        If sprDaegi.ActiveSheet.Cells(e.Row, 0, e.Row, sprDaegi.ActiveSheet.Columns("진찰실").Index).BackColor = Color.FromArgb(255, 192, 192) Then '본일 예약
                            mnuJQList.Visible = True
                        Else
                            mnuJQList.Visible = False
                        End If
                    End If
                Case Else
                    sprDaegi.ActiveSheet.SetActiveCell(e.Row, 1)
                    MenuBar.SetContextMenuEx(sprDaegi, mnuJupsu)
                    If sprDaegi.ActiveSheet.Cells(e.Row, 0, e.Row, sprDaegi.ActiveSheet.Columns("진찰실").Index).BackColor = Color.FromArgb(255, 192, 192) Then '본일 예약
                        mnuJQList.Visible = True
                    Else
                        mnuJQList.Visible = False
                    End If

            End Select
            MainForm.Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Loads the wj row for the chart, with wj_jumin and wj_etc22 decrypted under the aliases
    ''' wjjumin and wjetc22. It passes the first row, an empty date and the given reason and type to
    ''' InjukDisplay. The chart is expected to match a wj row, because QR_spr(0) is indexed without
    ''' a count check.
    ''' </summary>
    Public Sub DdocdocPatientInfochg(Chart As String, Yuhyung As String, Sayu As String)
        Dim QR_spr As DataRow()
        Dim Qry_spr As String, strYmd As String
        '시간 공백
        MainForm.sTabInjuk.SelectedTabIndex = 1
        ' The date starts empty and is handed to JupYmd before the display call.
        strYmd = ""

        Qry_spr = " SELECT *, " & modCommon.Decryptsql("wj_jumin", "wjjumin") & " , " & modCommon.Decryptsql("wj_etc22", "wjetc22") & " FROM wj WHERE wj_chart = '" & EscapeSqlValue(Chart) & "' "
        QR_spr = modCommon.My_SELECT(modCommon.myCon, Qry_spr, modCommon.WSREC.DBDir).Select
        '''접수 공통일때
        MainForm.JupYmd(strYmd)
        MainForm.InjukDisplay(QR_spr(0), strYmd, Sayu, True, Yuhyung, "")

    End Sub

    ''' <summary>
    ''' Copies the double-clicked row into MainForm's intake controls. Each combo is cleared with
    ''' SelectedIndex -1 when its source cell is blank.
    ''' </summary>
    Private Sub sprDaegi_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDaegi.CellDoubleClick
        Dim strQuery As String = ""
        Dim strChart, strSayu, strYuhyung As String, strYmd As String = ""
        Dim strJinchal As String, strSu1Co As String, strGongsang As String, strBohun As String, strChojae As String  '수가 코드
        Dim strVGubun As String, strTkjCls As String, strVCode As String = "", strTKJ As String
        Dim lngStartIndex As Integer
        Dim strBonInf As String, strExamIndex As String '보험구분, 검진코드
        Dim strSuname As String
        Dim chYk As Boolean, strRight As String = ""
        Dim strEmergency As String '응급
        Dim QR_spr As DataRow()
        ' Row-header double clicks are ignored, and so are rows whose chart cell is blank or
        ' whitespace.
        If e.RowHeader = True Then Exit Sub '버그 수정부분

        With sprDaegi.ActiveSheet
            strChart = .Cells(e.Row, .Columns("차트번호").Index).Text
            If Trim(strChart) = "" Then Exit Sub

            strYuhyung = Trim(.Cells(e.Row, .Columns("유형코드").Index).Text)
            strSuname = Trim(.Cells(e.Row, .Columns("수진자명").Index).Text)
            ' Only the first two characters of 진찰실 are kept. For example, "01 내과" yields "01", and
            ' FindString later matches that prefix in cmbJinchal.
            strJinchal = Mid(.Cells(e.Row, .Columns("진찰실").Index).Text, 1, 2)

            strSayu = Trim(.Cells(e.Row, .Columns("내원사유").Index).Text)
            strEmergency = Trim(.Cells(e.Row, .Columns("응급").Index).Text)

            strVGubun = Trim(.Cells(e.Row, .Columns("초재진").Index).Text)
            strGongsang = Trim(.Cells(e.Row, .Columns("공상").Index).Text)
            strBohun = Trim(.Cells(e.Row, .Columns("예외").Index).Text)

            strChojae = "0"

            ' A checked "s" cell sets strChojae to "1", which later ticks chkDuty. An unchecked
            ' cell leaves chkDuty as it was.
            If .Cells(e.Row, .Columns("s").Index).Value = True Then strChojae = "1"
            strExamIndex = Trim(.Cells(e.Row, .Columns("검진").Index).Text)

            strSu1Co = Trim(.Cells(e.Row, .Columns("과목").Index).Text)
            strBonInf = Trim(.Cells(e.Row, .Columns("보훈구분").Index).Text)
            '2018-05-12 예약우선제 항목 추가
            If modComSpread.CellX(sprDaegi.ActiveSheet, e.Row, "예약").Value = "Y" Then chYk = True Else chYk = False
            strRight = Trim(.Cells(e.Row, .Columns("본인확인").Index).Text)
        End With

        '진찰일자 없을경우
        MainForm.JupYmd(strYmd)


        MainForm.sTabInjuk.SelectedTabIndex = 1 '수진자 가준 탭으로 이동


        strQuery = " SELECT *, " & modCommon.Decryptsql("wj_jumin", "wjjumin") & " , " & modCommon.Decryptsql("wj_etc22", "wjetc22") & " FROM wj WHERE wj_chart = '" & EscapeSqlValue(strChart) & "' "
        QR_spr = modCommon.My_SELECT(modCommon.myCon, strQuery, modCommon.WSREC.DBDir).Select
        '''접수 공통일때
        MainForm.InjukDisplay(QR_spr(0), strYmd, strSayu, True, strYuhyung, "")

        ' strTKJ defaults to "0". bohunIndexSeek replaces it only when Setup122 and Setup189 are
        ' both "Y" and the type code is 04 or 05. So cmbBohunIndex is cleared only if that lookup
        ' returns an empty string.
        strTKJ = "0"
        If UCase(modCommon.WSREC.Setup122) = "Y" And
           UCase(modCommon.WSREC.Setup189) = "Y" And
           (Trim(strYuhyung) = "04" Or Trim(strYuhyung) = "05") Then

            strTKJ = modEMRJupsu.bohunIndexSeek(strYuhyung, strYmd, strGongsang, strBonInf, strVCode, lngStartIndex)
        End If

        ' The subject text is the code, three spaces, then the name looked up with the prefix
        ' "16". For example, code "01" looks up "1601".
        MainForm.cmbKwamok.Text = strSu1Co & "   " & modCommon.ktMyungSeek("16" & strSu1Co)
        '응급
        If strEmergency = "Y" Then MainForm.chkUngb.CheckState = CheckState.Checked

        ' The exception combo gets the code, one space, then the name from YeweMyungSeek.
        MainForm.cmbYewe.Text = strBohun & " " & modEMRJupsu.YeweMyungSeek(strBohun)

        If Trim(strChojae) = "1" Then  '조제하는 당직일 경우
            MainForm.chkDuty.Checked = True
        End If

        ' chkYkJupsu is set both ways from the 예약 cell, so every double click overwrites it.
        If chYk = True Then
            MainForm.chkYkJupsu.Checked = True
        Else
            MainForm.chkYkJupsu.Checked = False
        End If

        MainForm.cmbChojae.SelectedValue = strVGubun
        If Not strGongsang = "" Then
            MainForm.cmbGongsang.SelectedValue = strGongsang
        Else
            MainForm.cmbGongsang.SelectedIndex = -1
        End If

        If strExamIndex <> "" Then
            MainForm.cmbExamIndex.SelectedValue = strExamIndex
        Else
            MainForm.cmbExamIndex.SelectedIndex = -1
        End If

        If strTKJ <> "" Then
            MainForm.cmbBohunIndex.SelectedValue = strTKJ
        Else
            MainForm.cmbBohunIndex.SelectedIndex = -1
        End If

        '주치의
        Dim ch As Integer = MainForm.cmbJinchal.FindString(strJinchal)
        ' FindString returns -1 when no item starts with the prefix, which clears the selection.
        MainForm.cmbJinchal.SelectedIndex = ch

        '2022-05-18 전문의 2명이상일 경우 필수체크 버튼 표시
        If modEMRJupsu.DoctorSuSeek() > 1 Then MainForm.btnFdoctor.Visible = True

        ' The self-check runs only when 본인확인 has text. Appending "" turns a DBNull wjjumin into an
        ' empty string before Trim.
        If strRight <> "" Then
            Dim strJumin As String = Trim(QR_spr(0)("wjjumin") & "")
            Call SetUpdateSelfCheck(strYmd, strJumin, strSuname, strChart)
        End If

    End Sub

    ''' <summary>
    ''' Calls patientCheckListCheck with fixed values "0" and "0000". When it returns True, jd_etc24
    ''' is blanked for every jd row of that chart on that date, regardless of time or room.
    ''' </summary>
    Private Sub SetUpdateSelfCheck(Ymd As String, Jumin As String, Suname As String, Chart As String)


        Dim strYmd As String = Ymd
        Dim strJumin As String = Jumin
        Dim strSuname As String = Suname
        Dim strIpssy As String = "0"
        Dim strWibjcode As String = "0000"

        If patientCheckListProcedure.patientCheckListCheck(strYmd, strJumin, strSuname, strIpssy, strWibjcode) Then
            JdData.Update(Nothing, Nothing, Nothing, Nothing, Nothing, "jd_etc24 = ''", String.Format(vbCrLf & " AND jd_ymd = '{0}' " & vbCrLf &
                                " AND jd_chart = '{1}' ", EscapeSqlValue(Ymd), EscapeSqlValue(Chart)))

        End If

    End Sub

    ''' <summary>
    ''' Writes the row's edited 구분, 내원사유, 보 and 시간 back to jd. The row is located by date, chart,
    ''' room, type and the previous time held in 시간2, so a changed 시간 updates the row instead of
    ''' missing it.
    ''' </summary>
    Private Sub JdSave(Row As Long, Col As Long)
        ' A negative row index exits before any cell is read. An empty chart exits only after the
        ' model is filled, so no update is issued.
        If Row < 0 Then Exit Sub
        Dim de As JdModel
        With sprDaegi.ActiveSheet
            de = New JdModel
            ' The 보 checkbox is stored as "1" when checked and "0" otherwise.
            de.boryu = If(CBool(.Cells(Row, .Columns("보").Index).Value), "1", "0")
            de.chart = Trim(.Cells(Row, .Columns("차트번호").Index).Value)
            de.yuhyung = Trim(.Cells(Row, .Columns("유형코드").Index).Value)
            de.time = .Cells(Row, .Columns("시간").Index).Value
            de.jinchal = Trim(.Cells(Row, .Columns("진찰실").Index).Value)
            de.gubun = Trim(.Cells(Row, .Columns("구분").Index).Value)
            ' Single quotes in the reason become backticks before escaping.
            de.sayu = Replace(Trim(.Cells(Row, .Columns("내원사유").Index).Value), "'", "`")
            ' Dashes are stripped from the displayed date so it matches the compact jd_ymd form.
            de.ymd = Replace(.Cells(Row, .Columns("접수일자").Index).Value, "-", "")
            Dim strTime2 As String = .Cells(Row, .Columns("시간2").Index).Value
            If de.chart = "" Then Exit Sub
            JdData.Update(Nothing, Nothing, Nothing, Nothing, Nothing, String.Format("jd_gubun = '{0}', jd_sayu = '{1}', " &
                                                 " jd_boryu = '{2}'  , jd_time  = '{3}'  ",
                                               modCommon.SqlStr(de.gubun, 0), EscapeSqlValue(de.sayu), de.boryu, EscapeSqlValue(de.time)), String.Format(vbCrLf & "    AND jd_ymd = '{0}' " &
           vbCrLf & "    AND jd_chart = '{1}' " &
           vbCrLf & "    AND jd_jinchal = '{2}' " &
           vbCrLf & "    AND jd_yuhyung = '{3}' " &
           vbCrLf & "    AND jd_time = '{4}'",
                                               EscapeSqlValue(de.ymd), EscapeSqlValue(de.chart), EscapeSqlValue(de.jinchal), EscapeSqlValue(de.yuhyung), EscapeSqlValue(strTime2)))
        End With
    End Sub

    ''' <summary>
    ''' Cancels the active row. It first checks that a jd row exists for its time, date and chart,
    ''' then marks it cancelled in jd, cancels the matching yk reservation and removes the row from
    ''' the sheet.
    ''' </summary>
    Private Sub JdDelete()
        Dim QR_Rs As DataTable
        Dim strQry As String
        Dim strQ As String, strYmd As String, strTime As String, strChart As String, strYuhyung As String, strJinchal As String '진찰실
        With sprDaegi.ActiveSheet
            strYmd = Replace(.Cells(.ActiveRowIndex, .Columns("접수일자").Index).Text, "-", "")
            strTime = .Cells(.ActiveRowIndex, .Columns("시간2").Index).Text
            strChart = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Text
            strYuhyung = .Cells(.ActiveRowIndex, .Columns("유형코드").Index).Text
            strJinchal = .Cells(.ActiveRowIndex, .Columns("진찰실").Index).Text

            strQ = "SELECT * FROM jd WHERE jd_time= '" & EscapeSqlValue(strTime) & "' AND jd_ymd = '" & EscapeSqlValue(strYmd) & "' AND jd_chart= '" & EscapeSqlValue(strChart) & "'  "
            QR_Rs = modCommon.My_SELECT(modCommon.myCon, strQ, modCommon.WSREC.DBDir)
            ' When no jd row matches, nothing is updated and the sheet row stays.
            If QR_Rs.Rows.Count = 0 Then
                Exit Sub
            End If

            ' jd_check is set to '4' with the current user ID and a timestamp from DATE_FORMAT in
            ' %Y%m%d%H%i%s form, for example 14 digits. The row is matched on date, chart, type
            ' and time, but not room.
            strQry = String.Format(" UPDATE jd SET 
                         jd_check = '4'
                         , jd_dcuser = '{0}'
                         , jd_dcdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s')      
                         WHERE jd_ymd = '", modEMRJupsu.jUsrR.ID) & EscapeSqlValue(strYmd) &
                  "' 
                         And jd_chart = '" & EscapeSqlValue(strChart) & "' 
                         And jd_yuhyung = '" & EscapeSqlValue(strYuhyung) & "' 
                         And jd_time = '" & EscapeSqlValue(strTime) & "' "
            modCommon.My_EXECUTE(modCommon.myCon, strQry, modCommon.WSREC.DBDir)

            ' The yk row is matched by reservation date, chart and reservation time taken from the
            ' same cells. It is flagged yk_dc = '1' with the cancelling user and time, and the
            ' certificate field is blanked.
            strQry = String.Format(" UPDATE  yk SET 
                         yk_canceluser = '{0}' 
                         , yk_dc =  '1' 
                         , yk_canceldate =DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
                         , yk_cancelcert='' 
                         WHERE yk_ykymd= '{1}'  AND yk_chart= '{2}' 
                         AND yk_yktime = '{3}' ", modEMRJupsu.jUsrR.ID, EscapeSqlValue(strYmd), EscapeSqlValue(strChart), EscapeSqlValue(strTime))
            modCommon.My_EXECUTE(modCommon.myCon, strQry, modCommon.WSREC.DBDir)

            ' The row is removed only after both updates. Everything used afterwards was already
            ' read into locals, so the shift in ActiveRowIndex does not affect the rest of the
            ' method.
            .Rows(.ActiveRowIndex).Remove()

            '진찰실 재정리
            Try
                ' Any exception from GDSequenceChg is swallowed, so the cancellation already
                ' written to the database is not interrupted.
                If MainForm.clsGoodoc IsNot Nothing Then
                    MainForm.clsGoodoc.GDSequenceChg(strJinchal)
                End If
            Catch exp As Exception

            End Try

            ' OptometryData.Delete runs only when JuyoKwamok is "1".
            If modCommon.WSREC.JuyoKwamok = "1" Then
                Call OptometryData.Delete(modEMRJupsu.jUsrR.ID, 0, strChart, strYmd)
            End If
        End With

    End Sub

#End Region

    ''' <summary>
    ''' Maps Nothing to an empty string and escapes the value with MySqlHelper.EscapeString. The
    ''' result is placed inside single quotes in the query text.
    ''' </summary>
    Private Shared Function EscapeSqlValue(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

End Class
