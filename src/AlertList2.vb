' Shows the day's pending receptions for mode "2" of WSREC.ARinterlockP in the sprDD grid and lets
' staff confirm a visit or carry a row into the patient screens. listShow merges rows from jd/wj
' and tempwj into one time-ordered list; it runs on each TimerAlert2 tick and again after any
' button click. A button click on a charted row flags it in jd, works out its position among
' today's jd rows and hands that position to MainForm. A double-click passes charted rows to
' sprDaegiForm, while rows without a chart go through a name search into MainForm's fields. Both
' form references are late-bound and must be set before the grid events fire. The three drag
' handler pairs share one cursor offset.
Imports pelnodexModCommon

Partial Public Class AlertList2

    ''' <summary>
    ''' Late-bound, so every member used on it is resolved by name at run time; left as Nothing, the
    ''' first call made through it throws.
    ''' </summary>
    Public MainForm As Object
    Public sprDaegiForm As Object

    ''' <summary>
    ''' Offset from the form's top-left corner to the cursor, in screen coordinates, written on each
    ''' MouseDown and read on each MouseMove by all three drag pairs.
    ''' </summary>
    Dim newpoint As Point, xpos1 As Integer, ypos1 As Integer

    ''' <summary>
    ''' Returns False only in mode "2" when the query yields no rows; every other mode leaves the
    ''' grid untouched and returns True.
    ''' </summary>
    Public Function listShow() As Boolean

        ' Eight-digit yyyyMMdd string from the local clock, compared as text against jd_ymd and
        ' tw_ymd.
        Dim sdate As String = Format(Date.Now, "yyyyMMdd")
        Dim sql As String
        ' Only the value "2" fills the grid; any other value falls through to Return True.
        If WSREC.ARinterlockP <> "1" Then  '0은 체크X 1은 체크 
            If WSREC.ARinterlockP = "2" Then
                ' Each branch blanks the other branch's columns and aliases its time column as
                ' JupsuTime, so the outer ORDER BY interleaves both sources. A blank jd_chart is
                ' what marks a tempwj row below. jd rows leave the list once jd_etc16 becomes '1'.
                sql = $" (SELECT jd_chart, jd_yuhyung, jd_suname, jd_jinchal, jd_sayu, jd_etc15, jd_ddnonftf, wj_etc16, 
                 '' tw_etc1, '' tw_jinryo, '' tw_sayu, '' tw_jupsuid, '' tw_ddocdocid, '' tw_name, '' tw_hp, '' tw_sex, '' tw_birth, '' tw_ymd, jd_time as JupsuTime  
                 FROM jd, wj
                 WHERE jd_chart = wj_chart 
                 AND jd_check = '0'
                 AND jd_ymd= '{sdate}' 
                 AND jd_boryu <> '1' 
                 AND wj_etc16 <> ''
                 AND IFNULL(jd_etc16, '') <> '1'
                 ORDER BY jd_ymd, jd_time)
                 UNION ALL
                 (select '' jd_chart, '' jd_yuhyung, '' jd_suname, '' jd_jinchal, '' jd_sayu, '' jd_etc15, '' jd_ddnonftf, '' wj_etc16, 
                 tw_etc1, tw_jinryo, tw_sayu, tw_jupsuid, tw_ddocdocid, tw_name, tw_hp, tw_sex, tw_birth, tw_ymd, tw_time as JupsuTime 
                 FROM tempwj
                 WHERE tw_ymd = '{sdate}'
                 ORDER BY tw_time)
                 ORDER BY JupsuTime "

                Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
                With sprDD.Sheets(sprDD.ActiveSheetIndex)
                    ' Dropping to zero rows first discards the previous refresh's rows before the
                    ' grid is resized to the new result.
                    .RowCount = 0
                    .RowCount = dt.Rows.Count
                    Dim i As Integer = 0
                    ' Integer-to-Boolean conversion: any nonzero count enters the loop.
                    If dt.Rows.Count Then
                        For Each dr As DataRow In dt.Rows
                            ' Rows from the jd branch carry a chart number; tempwj rows have ''
                            ' here and take the Else branch.
                            If dr("jd_chart") <> "" Then
                                ' "X" marks a charted row and "O" a row without a chart; the
                                ' button and double-click handlers branch on this cell.
                                .Cells(i, .Columns("신규").Index).Value = "X"
                                .Cells(i, .Columns("차트번호").Index).Value = dr("jd_chart")
                                .Cells(i, .Columns("유형").Index).Value = dr("jd_yuhyung")
                                .Cells(i, .Columns("환자명").Index).Value = dr("jd_suname")
                                .Cells(i, .Columns("진료실").Index).Value = dr("jd_jinchal")
                                .Cells(i, .Columns("사유").Index).Value = dr("jd_sayu")
                                .Cells(i, .Columns("접수아이디").Index).Value = dr("jd_etc15")
                                .Cells(i, .Columns("똑닥아이디").Index).Value = dr("wj_etc16")
                                .Cells(i, .Columns("비대면").Index).Value = dr("jd_ddnonftf")
                            Else
                                .Cells(i, .Columns("신규").Index).Value = "O"
                                ' Spans use fixed column positions (2–3 and 4–5), so they depend
                                ' on the grid's column layout rather than on the column names used
                                ' elsewhere.
                                .AddSpanCell(i, 2, 1, 2)
                                .Cells(i, .Columns("차트번호").Index).Value = "더블클릭 해주세요!"
                                .Cells(i, .Columns("환자명").Index).Value = dr("tw_name")
                                .AddSpanCell(i, 4, 1, 2)
                                .Cells(i, .Columns("진료실").Index).Value = dr("tw_jinryo")
                                .Cells(i, .Columns("사유").Index).Value = dr("tw_sayu")
                                .Cells(i, .Columns("접수아이디").Index).Value = dr("tw_jupsuid")
                                .Cells(i, .Columns("똑닥아이디").Index).Value = dr("tw_ddocdocid")
                                .Cells(i, .Columns("성별").Index).Value = dr("tw_sex")
                                .Cells(i, .Columns("생일").Index).Value = dr("tw_birth")
                                .Cells(i, .Columns("HP").Index).Value = dr("tw_hp")
                                ' Maps tw_etc1 onto the same codes jd rows carry in jd_ddnonftf:
                                ' CONTACT or VISIT gives "1", PHONE "2", VIDEO "3"; any other
                                ' value leaves the cell empty.
                                Select Case dr("tw_etc1")
                                    Case "CONTACT", "VISIT"
                                        .Cells(i, .Columns("비대면").Index).Value = "1"
                                    Case "PHONE"
                                        .Cells(i, .Columns("비대면").Index).Value = "2"
                                    Case "VIDEO"
                                        .Cells(i, .Columns("비대면").Index).Value = "3"
                                End Select
                            End If
                            ' Kept in step with the DataRow loop, so grid row i always shows
                            ' result row i.
                            i += 1
                        Next
                    End If
                    dt.Dispose()
                    If .RowCount = 0 Then
                        Return False
                    End If
                End With
            End If
        End If

        Return True

    End Function

    Private Sub pnltop_MouseDown(sender As Object, e As MouseEventArgs) Handles pnltop.MouseDown
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub pnltop_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltop.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub

    Private Sub LabelX1_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTitle.MouseDown
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub LabelX1_MouseMove(sender As Object, e As MouseEventArgs) Handles lblTitle.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub

    ''' <summary>
    ''' Only column 5 reacts, and only mode "2" after a Yes answer; listShow still runs at the end
    ''' for any column or answer.
    ''' </summary>
    Private Sub sprDD_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprDD.ButtonClicked
        If e.Column = 5 Then
            If WSREC.ARinterlockP <> "1" Then  '0은 체크X 1은 체크 
                If WSREC.ARinterlockP = "2" Then
                    If Msg("내원확인(환자 정보 저장)을 완료하시겠습니까?", MessageBoxButtons.YesNoCancel, 1, "") = System.Windows.Forms.DialogResult.Yes Then
                        Dim sSql As String
                        Dim chart As String
                        Dim jupsuid As String

                        With sprDD.Sheets(sprDD.ActiveSheetIndex)
                            jupsuid = .Cells(e.Row, .Columns("접수아이디").Index).Value

                            ' Only charted rows are written back; an "O" row just gets refreshed.
                            If .Cells(e.Row, .Columns("신규").Index).Value = "X" Then
                                .Cells(e.Row, .Columns("C").Index).Value = True

                                jupsuid = .Cells(e.Row, .Columns("접수아이디").Index).Value
                                chart = .Cells(e.Row, .Columns("차트번호").Index).Value

                                ' Setting jd_etc16 to '1' matches listShow's filter, so the row
                                ' drops off at the refresh below. The date here comes from the
                                ' database clock via now().
                                sSql = $" UPDATE jd SET jd_etc16 = '1' 
                             WHERE jd_chart = '{SqlEscape(chart)}'
                             AND jd_ymd = DATE_FORMAT(now(), '%Y%m%d') 
                             AND jd_etc15 = '{SqlEscape(jupsuid)}' "
                                My_EXECUTE(myCon, sSql, WSREC.DBDir)

                                Dim i As Integer = 0
                                Dim sSqltmp As String

                                ' Lists today's jd rows with jd_check 0 or 3 in time order, to
                                ' find where the confirmed chart sits.
                                sSqltmp = " SELECT * FROM jd 
                             WHERE (jd_check = '0' or jd_check = '3') 
                             AND jd_ymd = DATE_FORMAT(now(), '%Y%m%d') 
                             ORDER BY jd_time ASC "

                                With My_SELECT(myCon, sSqltmp, WSREC.DBDir)
                                    If .Rows.Count > 0 Then
                                        ' i ends as the zero-based position of the first row with
                                        ' this chart, or the row count if none matches. Example:
                                        ' charts A, B, C in order with chart B gives i = 1.
                                        For z As Integer = 0 To .Rows.Count - 1
                                            If chart = .Rows(z)("jd_chart") Then
                                                Exit For
                                            Else
                                                i += 1
                                            End If
                                        Next
                                    End If

                                    ' The computed position and the reception id go to MainForm's
                                    ' clsDdocdoc under the "VISIT" status.
                                    MainForm.clsDdocdoc.JupsuSangtaeChg("VISIT", i, False, jupsuid)

                                End With
                            End If

                        End With
                    End If
                End If
            End If
        End If
        ' Rebuilds the list so the flagged row disappears.
        Call listShow()
    End Sub

    Private Sub sprDD_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDD.CellDoubleClick
        Dim chart As String = ""
        ' The name search is modal: the 10 s refresh must not rebuild the rows read below meanwhile.
        TimerAlert2.Stop()
        ' Reads from ActiveRowIndex, which a double-click has just set to the clicked row.
        If WSREC.ARinterlockP = "2" Then
            With sprDD.Sheets(sprDD.ActiveSheetIndex)

                ' Charted rows only pass chart, type and reason to sprDaegiForm.
                If .Cells(.ActiveRowIndex, .Columns("신규").Index).Value = "X" Then

                    chart = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value
                    Dim jinryo As String = .Cells(.ActiveRowIndex, .Columns("유형").Index).Value
                    Dim sayu As String = .Cells(.ActiveRowIndex, .Columns("사유").Index).Value
                    Dim ddocdocid As String = .Cells(.ActiveRowIndex, .Columns("똑닥아이디").Index).Value
                    Dim ddnonftf As String = .Cells(.ActiveRowIndex, .Columns("비대면").Index).Value

                    sprDaegiForm.DdocdocPatientInfochg(chart, jinryo, sayu)
                Else
                    Dim ddocdocid As String = .Cells(.ActiveRowIndex, .Columns("똑닥아이디").Index).Value
                    Dim jupsuid As String = .Cells(.ActiveRowIndex, .Columns("접수아이디").Index).Value
                    Dim ddnonftf As String = .Cells(.ActiveRowIndex, .Columns("비대면").Index).Value
                    Dim hptel As String = .Cells(.ActiveRowIndex, .Columns("HP").Index).Value
                    MainForm.sTabInjuk.SelectedTabIndex = 1
                    Dim sname As String = .Cells(.ActiveRowIndex, .Columns("환자명").Index).Value

                    ' chart is still "" here; WJBhSearch fills it through its ByRef parameter when
                    ' the search finds a patient.
                    If WJBhSearch(chart, sname) Then
                        ' Stores this row's 똑닥아이디 and phone on the found patient's wj record.
                        wjUpdate(chart, ddocdocid, hptel)

                        MainForm.sTabInjuk.SelectedTabIndex = 1

                        MainForm.chkDdocdoc.visible = True
                        MainForm.chkDdocdoc.checked = True
                        MainForm.lblDdocdocid.text = ""
                        MainForm.lblDdocdocJupsuid.text = ""
                        MainForm.lblDdocdocid.text = ddocdocid
                        MainForm.lblDdocdocJupsuid.text = jupsuid

                        MainForm.lblddNonftf.text = ddnonftf
                        MainForm.txtHp.text = .Cells(.ActiveRowIndex, .Columns("HP").Index).Value

                    Else
                        MainForm.sTabInjuk.SelectedTabIndex = 1

                        ' No patient found: opens a new chart on MainForm and prefills it from the
                        ' row.
                        MainForm.btnNewChart_Click(MainForm.btnNewChart, Nothing)

                        MainForm.txtSuname.focus()
                        MainForm.txtSuname.text = .Cells(.ActiveRowIndex, .Columns("환자명").Index).Value

                        MainForm.txtCSuname.text = .Cells(.ActiveRowIndex, .Columns("환자명").Index).Value
                        MainForm.txtNewon.text = .Cells(.ActiveRowIndex, .Columns("사유").Index).Value
                        MainForm.txtHp.text = .Cells(.ActiveRowIndex, .Columns("HP").Index).Value

                        ' Picks the first cmbJinchal item whose value starts with the row's 진료실
                        ' code (compared on two characters); with no match the selection is left
                        ' as it was.
                        For i As Integer = 0 To MainForm.cmbJinchal.items.count - 1
                            If .Cells(.ActiveRowIndex, .Columns("진료실").Index).Value = Microsoft.VisualBasic.Left(MainForm.cmbJinchal.items(i).value, 2) Then
                                MainForm.cmbJinchal.selectedindex = i
                                Exit For
                            End If
                        Next

                        MainForm.chkDdocdoc.visible = True
                        MainForm.chkDdocdoc.checked = True
                        MainForm.lblDdocdocid.text = ""
                        MainForm.lblDdocdocJupsuid.text = ""
                        MainForm.lblDdocdocid.text = ddocdocid
                        MainForm.lblDdocdocJupsuid.text = jupsuid

                        MainForm.lblddNonftf.text = ddnonftf

                    End If

                End If

            End With
        End If
        ' Restarts the refresh stopped on entry.
        TimerAlert2.Start()

    End Sub

    ''' <summary>
    ''' An empty hptel omits the phone assignment, so the existing wj_hptel is kept; wj_etc16 is
    ''' always overwritten.
    ''' </summary>
    Private Sub wjUpdate(chart As String, DdocdocID As String, Optional hptel As String = "")
        Dim sSql As String

        sSql = $" UPDATE wj SET wj_etc16 = '{SqlEscape(DdocdocID)}'"
        If hptel <> "" Then
            sSql = sSql & $" , wj_hptel = '{SqlEscape(hptel)}' "
        End If
        sSql = sSql & $" WHERE wj_chart = '{SqlEscape(chart)}' "
        Call My_EXECUTE(myCon, sSql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Loads clsSeek by reflection and runs its name search. The code then treats suname as the
    ''' search result: empty means nothing chosen, otherwise its first eight characters are the
    ''' chart number, so a non-empty result shorter than eight characters would throw.
    ''' </summary>
    Private Function WJBhSearch(ByRef Chart As String, suname As String) As Boolean
        Dim sSql As String
        Dim dt As DataTable
        Dim aDate As Date = Date.Now
        Dim vdate As String = aDate.ToString("yyyyMMdd")
        Dim clsSeek = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim myBound As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' X comes from the working area's Top and Y from its Bottom; with top 0 and bottom 1040
        ' the point is (200, 240).
        Dim myPoint As New Point(myBound.Top + 200, myBound.Bottom - 800)

        clsSeek.InjukSearch(WSREC, myCon, "수진자명", suname, , myPoint)

        If suname = "" Then
            Return False
        Else
            ' Chart is ByRef, so the caller's chart variable receives this value.
            Chart = suname.Substring(0, 8)

            ' Adds the two Decryptsql expressions, aliased wjjumin and wjetc22, next to all wj
            ' columns.
            sSql = " SELECT *, " & Decryptsql("wj_jumin", "wjjumin") _
                    & " , " & Decryptsql("wj_etc22", "wjetc22") _
                    & " FROM wj "
            sSql = sSql & ($" WHERE wj_chart = '{SqlEscape(Chart)}' ")

            dt = My_SELECT(myCon, sSql, WSREC.DBDir)

            ' Only the first matching row is shown, together with today's yyyyMMdd date.
            If dt.Rows.Count Then
                Dim drs() As DataRow = dt.Select
                MainForm.InjukDisplay(drs(0), vdate)
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Turns Nothing, as an empty grid cell may give, into an empty string; otherwise escapes the
    ''' value with MySqlHelper so it can sit inside the single-quoted literals of the SQL built in
    ''' this class.
    ''' </summary>
    Private Function SqlEscape(value As String) As String
        If value Is Nothing Then Return ""
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Boolean result is ignored; an empty list simply stays empty until the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles TimerAlert2.Tick
        Call listShow()
    End Sub


    ''' <summary>
    ''' In mode "2" it sets the title and gives both gradient stops the same colour, so the header
    ''' is flat.
    ''' </summary>
    Private Sub AlertList2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If WSREC.ARinterlockP <> "1" Then  '0은 체크X 1은 체크 
            If WSREC.ARinterlockP = "2" Then

                lblTitle.Text = "똑닥접수환자"

                pnltop.Style.BackColor1.Color = Color.FromArgb(235, 202, 137)
                pnltop.Style.BackColor2.Color = Color.FromArgb(235, 202, 137)
            End If
        End If

        ' Starts regardless of mode, so listShow runs on every tick even when it has nothing to
        ' do.
        TimerAlert2.Start()

    End Sub

End Class
