' Drives a multi-sheet grid in which sheet 0 holds editable rows with a date and a time, sheet 1
' is filled by nMsgdisLoad, and sheets 2 to 4 list the day's open bookings from the yk table. A
' tab click reloads the sheet that was picked, and a right click chooses the context menu for it.
' YkQuery rebuilds a booking sheet and stores a YeyakRecord in each row's Tag. The double-click
' handler and YkJdQuery read that record back to pass the booking to MainForm, and YkJdQuery
' relies on YkQuery placing first-visit rows last. Most steps use the shared connection myCon and
' the fields of MainForm.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmSprKicho
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the clicked sheet to its top-left cell and reloads its content. Sheet 0 is loaded for
    ''' the chart number currently shown on MainForm. Tabs 2 to 4 pass their own index to
    ''' YeyakListLoad, and any tab past 4 only has its cell reset.
    ''' </summary>
    Private Sub sprKicho_SheetTabClick(sender As Object, e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles sprKicho.SheetTabClick
        Dim ChartNum As String

        sprKicho.Sheets(e.SheetTabIndex).SetActiveCell(0, 0)

        ChartNum = MainForm.txtChartNum.Text

        Select Case e.SheetTabIndex
            Case 0
                KichoDisplay(ChartNum)
            Case 1
                nMsgdisLoad()
            Case 2
                YeyakListLoad(2)
            Case 3
                YeyakListLoad(3)
            Case 4
                YeyakListLoad(4)
        End Select

    End Sub


    Private Sub sprKicho_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprKicho.CellClick
        ' SpreadSelect is raised for the length of the handler and lowered at its end, so it is
        ' False when the handler returns, whatever its value on entry.
        If SpreadSelect = False Then
            SpreadSelect = True
        End If

        If e.Button = MouseButtons.Left Then

            If sprKicho.ActiveSheetIndex = 0 Then

                With sprKicho.ActiveSheet
                    ' Only row 0 is stamped, and only while its first cell is blank, with today's
                    ' date as yyyy-MM-dd and the current time as HH:mm. A row that is already
                    ' filled keeps its values.
                    If e.Row = 0 And Trim(.Cells(e.Row, 0).Text) = "" Then
                        .Cells(0, 0).Text = Format(Date.Today, "yyyy-MM-dd")
                        .Cells(0, 1).Text = Format(Now(), "HH:mm")
                    End If
                End With

            End If

        Else

            If sprKicho.ActiveSheetIndex = 0 Then
                ' Any non-left button sets the grid's context menu from the active sheet before
                ' the menu opens.
                Me.MenuBar.SetContextMenuEx(sprKicho, Me.mnuKicho)

            ElseIf sprKicho.ActiveSheetIndex = 1 Then

                Me.MenuBar.SetContextMenuEx(sprKicho, Me.mnuJaguk)

            ElseIf sprKicho.ActiveSheetIndex = 2 Then
                ' On sheet 2 both receive items are shown before the row checks below decide the
                ' remaining items.
                Me.mnuYJup.Visible = True
                Me.mnuYJupAll.Visible = True

                With sprKicho.ActiveSheet

                    ' mnuYGDconF appears only for a row whose 차트번호 cell has exactly the back
                    ' colour YkQuery paints. Any other colour, including none, hides it.
                    If .Cells(e.Row, .Columns("차트번호").Index).BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(76, Byte), Integer)) Then
                        mnuYGDconF.Visible = True
                    Else
                        mnuYGDconF.Visible = False
                    End If

                    ' mnuYeyakChg follows the 예약구분 setting: it is shown only when the setting is
                    ' "2". The branch for sheets 3 and up repeats this check.
                    If modCommon.BaseListR.접수실.예약구분 = "2" Then
                        mnuYeyakChg.Visible = True
                    Else
                        mnuYeyakChg.Visible = False
                    End If

                    ' A right click on the first column's header opens txtJdChart over that header
                    ' as a chart search box and removes the context menu. A right click on any
                    ' other header only removes the menu. Body rows get mnuYeyak.
                    If e.ColumnHeader Then
                        If e.Column = 0 Then
                            SprHeader_Ctrl(sprKicho, e.Column, txtJdChart, 0, -1)
                            txtJdChart.Visible = True
                            txtJdChart.Focus()
                            Me.MenuBar.SetContextMenuEx(sprKicho, Nothing)
                        Else
                            Me.MenuBar.SetContextMenuEx(sprKicho, Nothing)
                        End If
                    Else
                        Me.MenuBar.SetContextMenuEx(sprKicho, Me.mnuYeyak)
                    End If

                End With

            ElseIf sprKicho.ActiveSheetIndex >= 3 Then
                ' Sheet 4 (건강검진) gets the same menu. mnuYJup is only turned on here; otherwise it keeps whatever visibility the
                ' previous click left.
                If CellX(sprKicho.ActiveSheet, e.Row, "차트번호").Value = "" Then
                    Me.mnuYJup.Visible = True
                End If
                ' On sheets 3 and up the same booking menu is used, with the receive-all and
                ' mnuYGDconF items hidden.
                Me.MenuBar.SetContextMenuEx(sprKicho, Me.mnuYeyak)
                Me.mnuYJupAll.Visible = False
                Me.mnuYGDconF.Visible = False

                If modCommon.BaseListR.접수실.예약구분 = "2" Then
                    mnuYeyakChg.Visible = True
                Else
                    mnuYeyakChg.Visible = False
                End If

            End If
        End If

        If SpreadSelect = True Then
            SpreadSelect = False
        End If
    End Sub

    ''' <summary>
    ''' A double-click on a booking row (sheets 2-4) loads that patient into the reception form, as the other lists
    ''' do: a first visit opens the new-chart form filled from the booking. Sheets 0 and 1 keep their own behaviour.
    ''' </summary>
    Private Sub sprKicho_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprKicho.CellDoubleClick
        ' Header cells and sheets 0 and 1 are left to the grid's own double-click. On the booking
        ' sheets, e.Cancel stops the grid's default action, such as entering edit mode.
        If e.ColumnHeader OrElse e.RowHeader OrElse sprKicho.ActiveSheetIndex < 2 Then Exit Sub
        e.Cancel = True
        ' Only rows built by YkQuery carry a YeyakRecord in their Tag. Rows written by Display
        ' have no record, so a double-click on them does nothing.
        If TypeOf sprKicho.ActiveSheet.Rows(e.Row).Tag IsNot YeyakRecord Then Exit Sub
        Dim yk As YeyakRecord = sprKicho.ActiveSheet.Rows(e.Row).Tag
        With MainForm
            ' With no chart, MainForm switches to tab 1 and runs the new-chart button handler
            ' first. The booking's name, ID, birth date, phone and address are then written over
            ' whatever that handler set.
            If yk.Chart = "" Then
                .sTabInjuk.SelectedTabIndex = 1
                .btnNewChart_Click(.btnNewChart, Nothing)
                .txtSuname.Text = yk.Suname
                .txtCSuname.Text = yk.Suname
                .txtJumin.Text = yk.Jumin
                .mtxtBirth.Text = yk.birthDay
                .txtHp.Text = yk.HpTel
                .txtJuso.Text = yk.Juso
                .txtBunji.Text = yk.SebuJuso
            Else
                ' sYuhyung is assigned before LinkChartSelect runs, so anything that call reads
                ' from it sees the booking's type.
                .sYuhyung = yk.Yuhyung
                .LinkChartSelect(yk.Chart)
            End If
            ' Both paths then copy the reason, select the cmbJinchal item whose Value equals the
            ' booking's 진료실 code, and keep the booking key in lblykAuto. If no item matches, the
            ' combo's selection stays as it was.
            .txtNewon.Text = yk.Sayu
            For k = 0 To .cmbJinchal.Items.Count - 1
                If .cmbJinchal.Items(k).Value = yk.Jinchal Then .cmbJinchal.SelectedIndex = k : Exit For
            Next
            .lblykAuto.Text = yk.Auto
        End With
    End Sub

    ''' <summary>
    ''' Acts only on sheet 0. Enter moves through the row column by column and checks the date and
    ''' time cells on the way, and Delete runs the row-delete menu handler.
    ''' </summary>
    Private Sub sprKicho_KeyDown(sender As Object, e As KeyEventArgs) Handles sprKicho.KeyDown
        Dim ActRow As Integer
        Dim ActColumn As Integer
        Dim tSTR As String

        If sprKicho.ActiveSheetIndex = 0 Then       '기초내역 수정 //2018 6 14


            With sprKicho.Sheets(0)
                ActRow = .ActiveRowIndex()
                ActColumn = .ActiveColumnIndex()

                Select Case e.KeyCode
                    Case Keys.Enter
                        ' The move below (or none, after a warning) is the only one: the grid adds none.
                        e.Handled = True
                        Select Case ActColumn
                            Case 0
                                ' A blank date cell is first filled with today's date.
                                If .Cells(ActRow, 0).Text = "" Then
                                    .Cells(ActRow, 0).Text = Format(Date.Today, "yyyy-MM-dd")
                                End If

                                ' The hyphens are removed and Format re-inserts them by digit
                                ' position. For example, "12" becomes "0000-00-12", which IsDate
                                ' rejects, so the message names the zero-based row and the cursor
                                ' does not move.
                                If Not IsDate(Format(Val(Replace(.Cells(ActRow, 0).Text, "-", "")), "0000-00-00")) Then
                                    Msg(" " & ActRow & " 줄의 적용일자 형식이 잘못 되었습니다.", MessageBoxButtons.OK, 1, "")
                                    Exit Sub
                                End If

                                .SetActiveCell(ActRow, 1)

                            Case 1
                                If .Cells(ActRow, 1).Text = "" Then
                                    .Cells(ActRow, 1).Text = Format(Now(), "HH:mm")
                                End If

                                Dim t0 As String = Replace(.Cells(ActRow, 0).Text, "-", "")
                                ' For example, "12:30" becomes "1230", gets "00" appended, and is
                                ' checked after the eight date digits as a 14-digit value.
                                tSTR = Replace(.Cells(ActRow, 1).Text, ":", "")

                                ' Date digits and the time as shown (HH:mm gets "00" seconds, HH:mm:ss
                                ' keeps its own) must form a valid 14-digit date-time.
                                If Not IsDate(Format(Val(t0 & tSTR & If(tSTR.Length = 4, "00", "")), "0000-00-00 00:00:00")) Then
                                    Msg(" " & ActRow & " 줄의 시간 형식이 잘못 되었습니다.", MessageBoxButtons.OK, 1, "")
                                    Exit Sub
                                End If

                                .SetActiveCell(ActRow, ActColumn + 1)

                            ' Columns 2 to 11 step right unless the next column has width 0, in
                            ' which case the cursor jumps to column 12. For example, from column 5
                            ' with column 6 hidden, it goes to 12. Columns 12 up to the
                            ' second-to-last do not move.
                            Case 2, 3, 4, 5, 6, 7, 8, 9, 10, 11
                                If .Columns(ActColumn + 1).Width = 0 Then
                                    .SetActiveCell(ActRow, 12)
                                Else
                                    .SetActiveCell(ActRow, ActColumn + 1)
                                End If

                            ' Select Case takes the first match, so this case is reached only when
                            ' the last column's index is not in 0 to 11. From there Enter goes to
                            ' column 0 of the next row.
                            Case .ColumnCount - 1
                                .SetActiveCell(ActRow + 1, 0)
                        End Select

                    ' Left has an empty case and leaves e.Handled unset, so the grid handles the
                    ' key itself.
                    Case Keys.Left
                    Case Keys.Delete
                        ' Delete runs the same handler as the delete menu item, and clears no cell of its own.
                        e.Handled = True
                        mnuKDel_Click(mnuKDel, e)

                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Sheet indexes 2, 3 and 4 become YkQuery kinds 0, 1 and 2, and any other value loads nothing.
    ''' Only the sheet 2 reload may be followed by automatic reception, and only while YeyakNotAuto
    ''' is False.
    ''' </summary>
    Friend Sub YeyakListLoad(ByVal gubun As Integer)

        If gubun = 2 Then '초진
            Call YkQuery(0)
            If modCommon.WSREC.YeyakNotAuto = False Then
                YkJdQuery()
            End If
        ElseIf gubun = 3 Then '진료
            Call YkQuery(1)
        ElseIf gubun = 4 Then '기타
            Call YkQuery(2)
        End If

    End Sub

    ''' <summary>
    ''' Fills sheet 2 + kind with the open bookings (yk_dc '0') not yet received (yk_check '0') of the reception date.
    ''' yk_gubun splits them: '5' (건강검진) on sheet 4, '4' (수술, 내시경, 초음파) on sheet 3, the rest on
    ''' sheet 2. Rows with a chart come first, so YkJdQuery meets the first-visit rows ("O") last.
    ''' </summary>
    Friend Sub YkQuery(ByVal kind As Integer)
        Dim sql As String = " SELECT * FROM yk WHERE yk_ykymd = @ymd AND yk_dc = '0' AND yk_check = '0' "
        Select Case kind
            Case 0 : sql &= " AND yk_gubun NOT IN ('4', '5') "
            Case 1 : sql &= " AND yk_gubun = '4' "
            Case Else : sql &= " AND yk_gubun = '5' "
        End Select
        ' In MySQL, yk_chart = '' evaluates to 0 for a row with a chart and 1 for a row without
        ' one. Rows with a chart therefore sort first, then by booking time, then by key.
        sql &= " ORDER BY yk_chart = '', yk_yktime, yk_auto "

        ' The date comes from MainForm's reception-date label with hyphens removed. When the label
        ' is blank, today's date in yyyyMMdd is used, the form the query compares yk_ykymd
        ' against.
        Dim ymd As String = Replace(MainForm.lblJupymd.Text, "-", "")
        If Trim(ymd) = "" Then ymd = Date.Today.ToString("yyyyMMdd")

        ' The shared connection is opened if needed and switched to WSREC.DBDir when that setting
        ' is set and differs from the current database.
        If myCon.State <> ConnectionState.Open Then myCon.Open()
        If WSREC.DBDir <> "" AndAlso myCon.Database <> WSREC.DBDir Then myCon.ChangeDatabase(WSREC.DBDir)
        Dim dt As New DataTable
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, myCon), da As New MySql.Data.MySqlClient.MySqlDataAdapter(cmd)
            cmd.Parameters.AddWithValue("@ymd", ymd)
            da.Fill(dt)
        End Using

        Dim sv As FarPoint.Win.Spread.SheetView = sprKicho.Sheets(2 + kind)
        ' The list reloads on the window's timer: the picked booking stays picked.
        Dim keep As New clsSpread.Remember(sv, sv.Columns("auto").Index, False)
        ' FixRows(True) runs before the rows are cleared and FixRows(False) after every row is
        ' refilled. The pair brackets the rebuild, so both calls must stay in that order.
        keep.FixRows(True)
        ' Setting the count to 0 drops all old rows with their Tags, and the sheet is then sized
        ' to exactly the rows returned.
        sv.RowCount = 0
        sv.RowCount = dt.Rows.Count
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim dR As DataRow = dt.Rows(i)
            Dim r As YeyakRecord = YkRecordSet(dR)
            ' ykEtc6 is filled here rather than in YkRecordSet. The service-row colouring below
            ' and YkJdQuery's skip test both read it.
            r.ykEtc6 = Trim(dR("yk_etc6") & "")
            sv.Rows(i).Tag = r
            ' A booking without a chart is a first visit; only sheet 2 has the 초진 column.
            If kind = 0 AndAlso r.Chart = "" Then CellX(sv, i, "초진").Value = "O"
            CellX(sv, i, "수진자명").Value = r.Suname
            CellX(sv, i, "차트번호").Value = r.Chart
            CellX(sv, i, "생년월일").Value = Dtrim(r.birthDay)
            CellX(sv, i, "예약일자").Value = Dtrim(r.ykYmd)
            ' Val drops the leading zero and Format re-inserts the separators by length. For
            ' example, "930" gives "09:30", and "143015" gives "14:30:15".
            CellX(sv, i, "예약시간").Value = If(r.ykTime = "", "", Format(Val(r.ykTime), If(Len(r.ykTime) > 4, "00:00:00", "00:00")))
            CellX(sv, i, "예약사유").Value = r.Sayu
            CellX(sv, i, "진료실").Value = r.Jinchal
            CellX(sv, i, "예약코드").Value = r.SayuCode
            CellX(sv, i, "등록일자").Value = Dtrim(r.dYmd)
            CellX(sv, i, "등록시간").Value = If(r.dTime = "", "", Format(Val(r.dTime), If(Len(r.dTime) > 4, "00:00:00", "00:00")))
            CellX(sv, i, "유형").Value = r.YuhyungMyung
            CellX(sv, i, "유형").Tag = r.Yuhyung
            CellX(sv, i, "예약자").Value = r.ykName
            CellX(sv, i, "UserName").Value = r.UserName
            ' 예약 알림 (as MediSDalarm's sd_etc5): a pending notice ('1') goes out once and is marked '2'.
            If Split(modCommon.BaseListR.실손보험청구.CIcorpName, "/")(0) <> "" AndAlso Trim(dR("yk_etc5") & "") = "1" AndAlso MediYKalarm(dR) Then
                ' AndAlso stops MediYKalarm from being called unless the first segment of
                ' CIcorpName is set and the row's notice is pending. The row is marked '2' only
                ' when the send returns True, so a failed send stays '1' and is tried again on the
                ' next reload.
                Using c As New MySql.Data.MySqlClient.MySqlCommand("UPDATE yk SET yk_etc5 = '2' WHERE yk_auto = @a", myCon)
                    c.Parameters.AddWithValue("@a", dR("yk_auto"))
                    c.ExecuteNonQuery()
                End Using
            End If
            CellX(sv, i, "사유구분").Value = r.SayuGubun
            CellX(sv, i, "auto").Value = r.Auto
            ' Booking-service rows (as YeDelete tells them apart); sprKicho_CellClick matches this exact colour.
            If r.ykEtc6 = "1" OrElse Trim(dR("yk_etc9") & "") <> "" Then
                CellX(sv, i, "차트번호").BackColor = Color.FromArgb(231, 193, 76)
            End If
        Next
        keep.FixRows(False)
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a slash-separated message of the fields 01, yyyy-MM-dd, HH:mm, mHP and the wait in
    ''' minutes, and sends it for the booking's chart and 진료실 code. Returns True when the send
    ''' throws nothing.
    ''' </summary>
    Public Function MediYKalarm(dR As DataRow) As Boolean

        Dim sendMsg As String = ""

        Dim sYmd As String = Strings.Left(dR("yk_ykymd"), 4) & "-" & Mid(dR("yk_ykymd"), 5, 2) & "-" & Strings.Right(dR("yk_ykymd"), 2)
        ' A four-digit time such as "0930" becomes "09:30".
        Dim sTime As String = Strings.Left(dR("yk_yktime"), 2) & ":" & Mid(dR("yk_yktime"), 3, 2)
        Dim cChart As String = dR("yk_chart")
        Dim cKaCode As String = dR("yk_jinchal")
        Dim BangNo As String = "01"
        ' Only the part of ClwaitTime before the first "/" is used. For example, "10/..." gives
        ' 30.
        Dim ClaimWait As String = Val(Split(modCommon.BaseListR.실손보험청구.ClwaitTime, "/")(0)) * 3 '치료준비시간 분 곱하기 3
        Dim mHP As String = ""
        Dim cKa As String = ""
        Dim dKaCode As String = cKaCode
        Dim dkaYmd As String = dR("yk_ykymd")

        jinchalMyungSeek2(dKaCode, dkaYmd, mHP, "", cKa, "")
        sendMsg = BangNo & "/" & sYmd & "/" & sTime & "/" & mHP & "/" & ClaimWait
        ' Any exception from the send is caught and reported as False, so a failed send does not
        ' stop the reload loop in YkQuery.
        Try
            ' BangNo "01" is read as 1 to pick the WKSREC entry whose Yoyangno is sent.
            clsMediHomeReceive.MHClientSendNotification("SendNotification", "4", cChart, WKSREC(Val(BangNo)).Yoyangno, "HPN_0004", "", cKaCode, sendMsg)
            MediYKalarm = True
        Catch ex As Exception
            MediYKalarm = False
        End Try

    End Function

    ''' <summary>
    ''' Maps one yk row to a YeyakRecord. Each column is joined with "" so that DBNull becomes an
    ''' empty string, and is then trimmed. A blank ID is looked up from the chart with wjJuminSeek.
    ''' </summary>
    Private Function YkRecordSet(ByVal dR As DataRow) As YeyakRecord
        Dim wYeyakRecord As YeyakRecord = New YeyakRecord

        wYeyakRecord.Auto = Trim(dR("yk_auto") & "")
        wYeyakRecord.Chojin = Trim(dR("yk_chojin") & "")
        wYeyakRecord.Gubun = Trim(dR("yk_gubun") & "")
        wYeyakRecord.Chart = Trim(dR("yk_chart") & "")
        wYeyakRecord.Suname = Trim(dR("yk_suname") & "")

        If Trim(dR("yk_jumin") & "") <> "" Then
            wYeyakRecord.Jumin = Trim(dR("yk_jumin") & "")
        Else
            wYeyakRecord.Jumin = wjJuminSeek(wYeyakRecord.Chart, "")
        End If

        wYeyakRecord.ykYmd = Trim(dR("yk_ykymd") & "")
        wYeyakRecord.ykTime = Trim(dR("yk_yktime") & "")

        ' With a chart, the birth date comes from wjBirthSeek. Without one, it comes from the ID's
        ' seventh character. For example, six leading digits xxxxxx with a seventh character of 3
        ' give "20xxxxxx". A hyphen or anything else in seventh place gives an empty birth date.
        If wYeyakRecord.Chart <> "" Then
            wYeyakRecord.birthDay = wjBirthSeek(wYeyakRecord.Chart, "", "")
        Else
            Select Case Mid(wYeyakRecord.Jumin, 7, 1)
                Case "1", "2", "5", "6"
                    wYeyakRecord.birthDay = "19" & Strings.Left(wYeyakRecord.Jumin, 6)
                Case "3", "4", "7", "8"
                    wYeyakRecord.birthDay = "20" & Strings.Left(wYeyakRecord.Jumin, 6)
                Case Else
                    wYeyakRecord.birthDay = ""
            End Select
        End If

        wYeyakRecord.Sayu = Trim(dR("yk_sayu") & "")
        wYeyakRecord.Jinchal = Trim(dR("yk_jinchal") & "")
        wYeyakRecord.SayuCode = Trim(dR("yk_sayucode") & "")
        wYeyakRecord.dYmd = Trim(dR("yk_dymd") & "")
        wYeyakRecord.dTime = Trim(dR("yk_dtime") & "")
        wYeyakRecord.Yuhyung = Trim(dR("yk_yuhyung") & "")
        ' The raw type code stays in Yuhyung and its looked-up name goes in YuhyungMyung. YkQuery
        ' shows the name in the cell and keeps the code in the cell's Tag.
        wYeyakRecord.YuhyungMyung = CodeMyungSeek("유형", Trim(dR("yk_yuhyung") & ""), False, "", False)
        wYeyakRecord.ykName = Trim(dR("yk_ykname") & "")
        wYeyakRecord.UserName = SetUserNameStr(Trim(dR("yk_username") & ""))
        wYeyakRecord.SayuGubun = Trim(dR("yk_sayugubun") & "")
        wYeyakRecord.ykEtc5 = Trim(dR("yk_etc5") & "")
        wYeyakRecord.HpTel = Trim(dR("yk_hptel") & "")
        wYeyakRecord.Juso = Trim(dR("yk_juso") & "")
        wYeyakRecord.SebuJuso = Trim(dR("yk_sebujuso") & "")

        Return wYeyakRecord
    End Function

    ''' <summary>
    ''' An empty id gives an empty string. An id with a known user name gives "id(name)", for
    ''' example "u1(name)", and an unknown id is returned unchanged.
    ''' </summary>
    Private Function SetUserNameStr(ByVal id As String) As String
        Dim UserNM As String

        If id = "" Then
            SetUserNameStr = ""
        Else
            UserNM = userNameSeek(id)
            If UserNM = "" Then
                SetUserNameStr = id
            Else
                SetUserNameStr = id & "(" & UserNM & ")"
            End If
        End If
    End Function

    ''' <summary>
    ''' Walks sheet 2 from the top and receives every booking dated today whose time is not later
    ''' than now, that has a chart, and whose ykEtc6 is not "1". It stops at the first row marked
    ''' "O", because YkQuery places first-visit rows after all charted ones.
    ''' </summary>
    Friend Sub YkJdQuery()                               '초진자동등록 //2019 2 22 
        Dim i As Integer
        Dim tTime As String
        Dim tYmd As String
        Dim wYR As New YeyakRecord

        tYmd = Date.Today.ToString("yyyyMMdd")
        tTime = Date.Now.ToString("HHmmss")

        With Me.sprKicho.Sheets(2)
            Dim LastRow As Integer = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If LastRow >= 0 Then
                For i = 0 To LastRow
                    If .Cells(i, .Columns("초진").Index).Value = "O" Then
                        Exit Sub
                    End If
                    Dim rYMD As String = Replace(.Cells(i, .Columns("예약일자").Index).Text, "-", "")
                    Dim rTime As String = Replace(.Cells(i, .Columns("예약시간").Index).Text, ":", "")
                    ' A five-digit time gets a leading zero so it has the six-digit HHmmss width
                    ' of tTime. Both sides are then compared as numbers with Val.
                    If Len(rTime) = 5 Then rTime = "0" & rTime
                    If Trim(rYMD) = Trim(tYmd) And Val(rTime) <= Val(tTime) Then
                        ' The row's Tag is the YeyakRecord that YkQuery stored, and its values are
                        ' what get passed to JupsuOk.
                        wYR = .Rows(i).Tag
                        If wYR.Chart <> "" And wYR.ykEtc6 <> "1" Then
                            Call MainForm.JupsuOk(wYR.Chart, wYR.Suname, wYR.Jinchal, wYR.Sayu, wYR.Jumin _
                                        , wYR.Yuhyung, wYR.Suname, "", wYR.ykTime, "", "", "", "", wYR.Auto, "", False)
                            ' Each reception is followed by a reload of sheet 2, a recount of
                            ' MainForm's waiting list, and an update of the booking count label.
                            Call YkQuery(0)
                            MainForm._frmSprDaegi.Jdcount()
                            Call Ykcount()
                        End If
                    End If
                Next i
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes one booking into sheet 2, makes that sheet active, and puts the cursor on the written
    ''' row. The Rowcnt argument is ByVal and is replaced by the chosen row, so the caller's value
    ''' is neither used nor changed.
    ''' </summary>
    Friend Sub Display(ByVal Chart As String, ByVal Suname As String, ByVal Jumin As String, _
                       ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Sayucode As String, _
                       ByVal JupMyung As String, ByVal Sayu As String, ByVal YkYmd As String, ByVal YkTime As String, _
                       ByVal JupYmd As String, ByVal JupTime As String, ByVal ykname As String, ByVal SayuGubun As String, _
                       ByVal Rowcnt As Integer)
        Dim i As Integer

        With Me.sprKicho
            .ActiveSheetIndex = 2
            With sprKicho.ActiveSheet
                ' The first row whose chart matches is reused, otherwise the row after the last
                ' one is used; with LastRow of 0 or less, row 1
                ' is used.
                Dim LastRow As Integer = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' For example, with LastRow 3 and no chart match in rows 0 to 3, the loop sets i
                ' to 4. A match at row 2 stops it with i at 2.
                If LastRow > 0 Then
                    For i = 0 To LastRow
                        If .Cells(i, .Columns("차트번호").Index).Text = Chart Then
                            Exit For
                        ElseIf i = LastRow Then
                            i = LastRow + 1
                            Exit For
                        End If
                    Next
                Else
                    i = 1
                End If

                Rowcnt = i
                ' RowCount grows to reach the written row and is never cut back.
                If .RowCount < Rowcnt + 1 Then .RowCount = Rowcnt + 1
                .Cells(Rowcnt, .Columns("수진자명").Index).Text = Suname
                .Cells(Rowcnt, .Columns("차트번호").Index).Text = Chart
                ' Dates given as yyyyMMdd digits get hyphens added, while times are written as
                ' given. No Tag is set on the row.
                .Cells(Rowcnt, .Columns("예약일자").Index).Text = Format(Val(YkYmd), "0000-00-00")
                .Cells(Rowcnt, .Columns("예약시간").Index).Text = YkTime
                .Cells(Rowcnt, .Columns("예약사유").Index).Text = Trim(Sayu)
                .Cells(Rowcnt, .Columns("진료실").Index).Text = Jinchal
                .Cells(Rowcnt, .Columns("예약코드").Index).Text = Sayucode
                .Cells(Rowcnt, .Columns("등록일자").Index).Text = Format(Val(JupYmd), "0000-00-00")
                .Cells(Rowcnt, .Columns("등록시간").Index).Text = JupTime
                .Cells(Rowcnt, .Columns("유형").Index).Text = Yuhyung
                .Cells(Rowcnt, .Columns("유형").Index).Tag = Yuhyung
                .Cells(Rowcnt, .Columns("예약자").Index).Text = ykname
                .Cells(Rowcnt, .Columns("사유구분").Index).Text = SayuGubun
                .SetActiveCell(Rowcnt, 0)
            End With
        End With
    End Sub

    Friend Sub Ykcount()
        ' The count is the last data row's index plus one. For example, a last row of 4 shows
        ' "5명", and an empty sheet gives -1 + 1 = 0.
        Dim mCnt As Short = Val(Me.sprKicho.Sheets(2).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1)
        Me.MainForm.lblYk.Text = mCnt & "명"
    End Sub

    Friend Sub Init()
        With sprKicho.Sheets(0)
            ' ClearRange with True clears only the data of every cell on sheet 0, so formatting
            ' stays.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .SetActiveCell(0, 0)
        End With

        ' Sheets 2 and 3 keep their rows and only have the cursor reset, and only when one of them
        ' is active.
        If sprKicho.ActiveSheetIndex = 3 Then
            sprKicho.Sheets(3).SetActiveCell(0, 0)
        ElseIf sprKicho.ActiveSheetIndex = 2 Then
            sprKicho.Sheets(2).SetActiveCell(0, 0)
        End If

    End Sub

    Private Sub frmSprKicho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
    End Sub

    Private Sub sprKicho_Leave(sender As Object, e As EventArgs) Handles sprKicho.Leave
        ' MainForm's Timer1 is started again whenever focus leaves the grid.
        MainForm.Timer1.Start()
    End Sub


    ''' <summary>
    ''' Deletes the nmsgdis row behind the active row of the 자격확인내역 sheet, matched on its index, the
    ''' encrypted ID from MainForm and its start and end dates, then reloads that sheet. A blank ID
    ''' or a record with a blank index does nothing.
    ''' </summary>
    Private Sub mnuJagukDelete_Click(sender As Object, e As EventArgs) Handles mnuJagukDelete.Click  '//2018 6 1
        Dim sJumin As String
        Dim sqlStr As String
        Dim tRecord As ndisRecord

        sJumin = Replace(MainForm.txtJumin.Text, "-", "")
        If Trim(sJumin) = "" Then Exit Sub
        Dim sSuname As String = MainForm.txtCSuname.Text
        With sprKicho.Sheets("자격확인내역")
            tRecord = .Rows(.ActiveRowIndex).Tag

            If Trim(tRecord.disIndex) <> "" Then

                sqlStr = " DELETE FROM nmsgdis "
                sqlStr = sqlStr & " WHERE ndis_index = '" & SqlText(tRecord.disIndex) & "' "
                ' The ID goes through Encryptsql and is placed without added quotes, while the
                ' other values are escaped with SqlText inside quotes.
                sqlStr = sqlStr & " AND ndis_jumin = " & Encryptsql(sJumin) & " "
                sqlStr = sqlStr & " AND ndis_symd = '" & SqlText(tRecord.sYmd) & "' "
                sqlStr = sqlStr & " AND ndis_eymd = '" & SqlText(tRecord.eYmd) & "' "

                Call My_EXECUTE(myCon, sqlStr, "")
                nMsgdisLoad()
            End If
        End With

    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Backslashes are doubled before quotes, which MySQL treats as escape characters in string
        ' literals. For example, O'Neil becomes O''Neil, and a\b becomes a\\b.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Private Sub txtJdChart_GotFocus(sender As Object, e As EventArgs) Handles txtJdChart.GotFocus
        ' The search box switches to Hangul input whenever it receives focus.
        txtJdChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
    End Sub

    Private Sub txtJdChart_LostFocus(sender As Object, e As EventArgs) Handles txtJdChart.LostFocus
        ' Losing focus empties and hides the box, so it appears again only through the header
        ' right-click in sprKicho_CellClick.
        txtJdChart.Text = ""
        txtJdChart.Visible = False
    End Sub

    Private Sub txtJdChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJdChart.KeyDown
        Dim tmpText As String

        Select Case e.KeyCode
            Case Keys.Enter
                tmpText = Trim(txtJdChart.Text)
                If Trim(tmpText) <> "" Then
                    ' Enter with non-blank text searches the active sheet's 차트번호 column. The box
                    ' stays open until focus leaves it.
                    SpreadSeek(sprKicho, sprKicho.ActiveSheet.Columns("차트번호").Index, tmpText, True, False)
                End If
        End Select
    End Sub
End Class
