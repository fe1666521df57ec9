' Shows a draggable list of the day's reception rows that still need a qualification check.
' listShow queries the jd and wj tables and fills the sprAL sheet. A click on column 3 hands that
' row to MainForm.QualifyPopup and reloads the list when the popup returns True. Timer1, started
' once a load finds rows, keeps reloading with the main form's date. The drag handlers share the
' xpos1/ypos1 offset fields.
Imports pelnodexModComSpread
Imports pelnodexModCommon

Public Class AlertList
    ''' <summary>
    ''' Declared without a type, so calls on it are late-bound and it must be assigned before any
    ''' click or timer tick reaches it.
    ''' </summary>
    Public MainForm
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' Runs after InitializeComponent so that sprAL already exists when the spread setup is
        ' applied.
        modComSpread.SpreadSetCursor(Me)

    End Sub

    ''' <summary>
    ''' gubun decides what happens when nothing matches: 0 clears the sheet silently, and any other
    ''' value shows a message and leaves the sheet unchanged. An empty ymd means today.
    ''' </summary>
    Public Sub listShow(ByVal gubun As Integer, Optional ByVal ymd As String = "")
        Dim strJupsus As String = ""
        Dim i As Integer = 0

        If ymd = "" Then
            ymd = Format(Now, "yyyyMMdd")
        End If

        strJupsus = " SELECT jd.*, wj.wj_etc13, wj.wj_etc14 FROM jd, wj "
        strJupsus += " WHERE jd_chart = wj_chart "


        strJupsus += " AND (jd_check = '0' or jd_check = '6') "
        ' ymd is escaped because it is concatenated straight into the SQL text.
        strJupsus += " AND jd_ymd= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ymd) & "' "
        strJupsus += " AND jd_boryu <> '1'  "
        strJupsus += " AND IFNULL(jd_etc7, '') <> '1' "
        ' A row qualifies when jd_qualify is 'P', or when it is 'N' or empty and either wj_etc14
        ' is '1' or the type is '05'.
        strJupsus += " AND ((jd_qualify = 'N' and wj_etc14 = '1') or (jd_qualify = '' and wj_etc14 = '1')"
        strJupsus += " or (jd_qualify = 'N' and jd_yuhyung = '05') or (jd_qualify = '' and jd_yuhyung = '05')
                 or jd_qualify = 'P')  "

        strJupsus += " ORDER BY jd_ymd, jd_time"
        Dim dt As DataTable = My_SELECT(myCon, strJupsus, WSREC.DBDir)

        If dt.Rows.Count > 0 Then

            With sprAL.Sheets(sprAL.ActiveSheetIndex)
                ' The row count is sized to the result before writing, so rows from an earlier,
                ' longer load are dropped.
                .RowCount = dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    .Cells(i, .Columns("차트번호").Index).Value = dr("jd_chart")
                    .Cells(i, .Columns("유형").Index).Value = dr("jd_yuhyung")
                    .Cells(i, .Columns("환자명").Index).Value = dr("jd_suname")

                    If Trim(dr("jd_etc9") & "") <> "" Then
                        .Cells(i, .Columns("접수아이디").Index).Value = Trim(dr("jd_etc9") & "")
                    Else
                        ' Without jd_etc9, the id is the chart number, date and time joined with
                        ' no separator.
                        .Cells(i, .Columns("접수아이디").Index).Value = Trim(dr("jd_chart") & dr("jd_ymd") & dr("jd_time"))
                    End If

                    .Cells(i, .Columns("사유").Index).Value = Trim(dr("jd_sayu") & "")

                    If Trim(dr("jd_etc6") & "") = "1" Then
                        .Cells(i, .Columns("굿닥접수").Index).Value = "1"
                    Else
                        .Cells(i, .Columns("굿닥접수").Index).Value = "0"
                    End If

                    i += 1
                Next
            End With
        Else
            ' Both branches return before Timer1.Start, so an empty load never starts the timer,
            ' though it does not stop one already running.
            If gubun = 0 Then
                sprAL.Sheets(sprAL.ActiveSheetIndex).RowCount = 0
                Exit Sub
            Else
                Msg("자격확인이 필요한 환자가 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

        End If


        ' Reached only when rows were loaded. From then on, each tick reloads the list.
        Timer1.Start()
    End Sub

    Private Sub sprAL_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAL.CellClick
        Dim jupsuid As String = ""
        Dim chartno As String = ""
        Dim yuhyung As String = ""
        Dim sayu As String = ""

        ' Only column 3 reacts. The row's id, chart, type and reason are passed to the popup.
        If e.Column = 3 Then
            With sprAL.Sheets(sprAL.ActiveSheetIndex)
                jupsuid = .Cells(e.Row, .Columns("접수아이디").Index).Value
                chartno = .Cells(e.Row, .Columns("차트번호").Index).Value
                yuhyung = .Cells(e.Row, .Columns("유형").Index).Value
                sayu = .Cells(e.Row, .Columns("사유").Index).Value
                Dim goodfall As String = .Cells(e.Row, .Columns("굿닥접수").Index).Value
                ' The popup receives mode 1 for rows flagged in column 굿닥접수 and mode 2 otherwise.
                If goodfall = "1" Then
                    If MainForm.QualifyPopup(jupsuid, chartno, yuhyung, 1, sayu) = True Then
                        listShow(0, Format(MainForm.mainform.dtpNow1.value, "yyyyMMdd"))
                    Else
                        ' On False, the list is left as it is and the selection moves to the first
                        ' cell of sheet 0.
                        sprAL.Sheets(0).SetActiveCell(0, 0)
                    End If
                Else
                    If MainForm.QualifyPopup(jupsuid, chartno, yuhyung, 2, sayu) = True Then
                        listShow(0, Format(MainForm.mainform.dtpNow1.value, "yyyyMMdd"))
                    Else
                        sprAL.Sheets(0).SetActiveCell(0, 0)
                    End If
                End If
            End With
        End If
    End Sub

    '상단패널 마우스다운
    Dim xpos1 As Integer
    Dim ypos1 As Integer
    Private Sub pnltop_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnltop.MouseDown

        ' The cursor's offset from the form's corner is stored so that dragging keeps the grab
        ' point under the pointer.
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y

    End Sub
    '상단패널 마우스무브
    Dim newpoint As Point
    Private Sub pnltop_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnltop.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            ' The new location is the cursor position minus the offset saved on mouse down.
            Me.Location = newpoint
        End If

    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The same drag logic as the top panel, sharing xpos1/ypos1, so a drag can start from the
    ''' title label too.
    ''' </summary>
    Private Sub LabelX1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub LabelX1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub

    ''' <summary>
    ''' The same drag logic again, for PictureBox1.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub PictureBox1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim ymd As String

        ymd = Format(MainForm.mainform.dtpNow1.value, "yyyyMMdd")

        ' gubun 0 keeps automatic refreshes silent, so an empty result clears the sheet without a
        ' message.
        listShow(0, ymd)
    End Sub

End Class
