' Shows three waiting lists on the sheets of sprJiwon and, on demand, the pending entries of one
' patient in a pop-up panel. JiwonListLoad fills sheets 2, 1 and 0 through JiwonDaegi from the gd
' tables for the date that MainForm.JupYmd returns, then JiwonInwon writes the per-sheet counts to
' labels on MainForm. Choosing the context-menu item on a row runs JiwonQuery, which reads that
' patient's rows from a monthly ch table into sprJiw and shows pnlJiwon. MainForm is late-bound
' under Option Strict Off and must be set before any of these paths run.
Option Strict Off
Option Explicit On

Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.ModComSpread

Public Class frmSprJiwon

    ''' <summary>
    ''' Must expose JupYmd, which fills a String passed by reference, and the labels lblGumsaD,
    ''' lblBangD and lblMulriD. The constructor does not assign it, so the caller sets it.
    ''' </summary>
    Public MainForm As Object
    ''' <summary>
    ''' 생성자
    ''' </summary>
    Public Sub New(frmJupsu As frmJupsu)

        InitializeComponent()
        ' This attaches mnuJiwon as the right-click menu of sprJiwon, which is the only way
        ' mnuJOrder_Click is reached.
        Me.MenuBar.SetContextMenuEx(sprJiwon, mnuJiwon)
    End Sub

    Private Sub btnEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnEnd.Click
        ' Only the panel is hidden; sprJiw and lblJiName keep their contents until the next query
        ' or double-click.
        pnlJiwon.Visible = False
    End Sub

    Private Sub mnuJOrder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuJOrder.Click

        With sprJiwon.ActiveSheet
            ' Column 3 holds the chart number, so a blank row is skipped without any message.
            If Trim(.Cells(.ActiveRowIndex, 3).Text) = "" Then Exit Sub

            If JiwonQuery() Then
                pnlJiwon.Visible = True
            Else
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            End If
        End With

    End Sub

    ''' <summary>
    ''' SQL 문자열 값 이스케이프
    ''' </summary>
    Private Function SqlQuote(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' Doubles backslashes and single quotes, so O'Neil becomes O''Neil and a\b becomes a\\b;
        ' Nothing becomes an empty string.
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Function JiwonQuery() As Boolean
        ' Assigning Nothing to a Boolean gives False, so every early exit reports no data.
        Dim Result As Boolean = Nothing
        Dim strSQL As String

        Dim DR As DataRow
        Dim DT As DataTable = Nothing
        Dim str차트번호 As String = ""
        Dim strJincha As String = ""
        Dim str수진자명 As String = ""
        Dim str외래 As String = ""
        Dim str입원 As String = ""
        Dim strTDate As String = ""
        Dim r As Integer

        With sprJiwon.ActiveSheet
            Dim lngRow As Long = .ActiveRowIndex

            strJincha = .Cells(lngRow, 1).Text '진료과
            str수진자명 = .Cells(lngRow, 2).Text '수진자명
            str차트번호 = .Cells(lngRow, 3).Text '차트번호
            str외래 = .Cells(lngRow, 6).Text '입외원구분

            ' This maps the text that JiwonDaegi wrote back to its code. Any other text leaves the
            ' code empty, so the query matches no ch_weibgu value of '1' or '2'.
            If str외래 = "외래" Then
                str입원 = "2"
            ElseIf str외래 = "입원" Then
                str입원 = "1"
            End If

            ' When the sheet is empty or the name is blank, the function returns False without
            ' querying.
            If .RowCount = 0 Or str수진자명 = "" Then
                Result = False
            Else
                Call MainForm.JupYmd(strTDate)
                ' The first six characters of the date from JupYmd form the monthly table name. A
                ' date shorter than six characters makes Substring throw.
                strSQL = " SELECT ch_yscode, ch_myung, ch_ilto, ch_mcodegubun FROM  ch" + strTDate.Substring(0, 6) + " "
                strSQL = strSQL + " WHERE ch_weibgu = '" + str입원 + "' "
                strSQL = strSQL + " AND ch_chart = '" + SqlQuote(str차트번호) + "' "
                strSQL = strSQL + " AND ch_jinchal = '" + SqlQuote(strJincha) + "' "
                strSQL = strSQL + " AND ch_ymd = '" + SqlQuote(strTDate) + "' "
                strSQL = strSQL & " AND ch_chk = '0' "
                strSQL = strSQL & " AND ch_dc <> '1' "
                ' The active sheet picks ch_gubun with the same codes JiwonListLoad uses per
                ' sheet: 0 is '03', 1 is '05' and 2 is '04'. Any other index adds no category
                ' filter.
                If sprJiwon.ActiveSheetIndex = 0 Then
                    strSQL = strSQL & " AND ch_gubun = '03' "
                ElseIf sprJiwon.ActiveSheetIndex = 1 Then
                    strSQL = strSQL & " AND ch_gubun = '05' "
                ElseIf sprJiwon.ActiveSheetIndex = 2 Then
                    strSQL = strSQL & " AND ch_gubun = '04' "
                End If

                Call ErrLog2(strSQL, False)
                DT = My_SELECT(myCon, strSQL, WSREC.DBDir)
                With sprJiw.ActiveSheet
                    ' Old results are cleared first, so a query with no rows leaves sprJiw empty.
                    .ClearRange(0, 0, .RowCount, .ColumnCount, True)
                    .RowCount = 0
                End With

                If DT.Rows.Count > 0 Then
                    Result = True
                    r = 0
                    With sprJiw.ActiveSheet
                        For Each DR In DT.Rows
                            .RowCount = r + 1
                            .Cells(r, 0).Text = Trim(DR!ch_yscode & "")
                            .Cells(r, 1).Text = Trim(DR!ch_myung & "")
                            .Cells(r, 2).Text = Trim(DR!ch_ilto & "")


                            ' Rows whose ch_mcodegubun is M, in either case, get a light green
                            ' background across columns 0 to 2.
                            If UCase(DR!ch_mcodegubun) = "M" Then
                                .Cells(r, 0, r, 2).BackColor = Color.FromArgb(216, 248, 184)
                            End If

                            r = r + 1
                        Next
                    End With
                Else
                    Result = False
                    DT = Nothing
                    GoTo LnExit:
                End If

                ' If every loaded row is blank after trimming, the result still counts as no data.
                If sprJiw.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then
                    Result = False
                    GoTo LnExit:
                Else
                    lblJiName.Text = "☆ 차트번호:" & str차트번호 & "  ☆수진자명:" & str수진자명 & " 님"

                End If
            End If
        End With
LnExit:
        Return Result
    End Function

    Private Sub JiwonInwon()
        Dim lngKum As Integer
        Dim lngBang As Integer
        Dim lngMul As Integer
        ' Counts come from the last row holding data, not from RowCount, because JiwonDaegi keeps
        ' the old row count when a list empties. An empty sheet gives -1 + 1 = 0, and data in rows
        ' 0 to 4 gives 5.
        lngKum = sprJiwon.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        lngBang = sprJiwon.Sheets(1).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        lngMul = sprJiwon.Sheets(2).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        MainForm.lblGumsaD.Text = lngKum & " 명"
        MainForm.lblBangD.Text = lngBang & " 명"
        MainForm.lblMulriD.Text = lngMul & " 명"
    End Sub

    ''' <summary>
    ''' 지원실 스프래드 기본값 set
    ''' </summary>
    ''' <param name="Idx"></param>
    Friend Sub JiwonListLoad(ByVal Idx As Integer)
        '물리치료실 대기목록 세팅
        JiwonDaegi("04", 2)
        '방사선실 대기목록 세팅
        JiwonDaegi("05", 1)
        '검사실 대기목록 세팅
        JiwonDaegi("03", 0)
        ' Counts are taken only after all three sheets are filled; Idx then chooses the sheet left
        ' showing.
        JiwonInwon()
        sprJiwon.ActiveSheetIndex = Idx

    End Sub

    Private Sub JiwonDaegi(ByVal Gubun As String, ByVal SheetIdx As Integer)
        Dim strSQL As String
        Dim jupYmd As String = ""
        Dim DT As DataTable
        Dim DR As DataRow
        Dim idx As Integer
        Dim str외입 As String

        Call MainForm.JupYmd(jupYmd)

        ' Gubun is the table suffix, as in gd03. Rows are kept only if unchecked, with an empty
        ' gd_cymd, on the JupYmd date and not marked gd_dc = '1', ordered oldest first.
        strSQL = " SELECT * FROM gd" & Gubun
        strSQL = strSQL & " WHERE gd_chk = '0' "
        strSQL = strSQL & " AND gd_cymd = '' "
        strSQL = strSQL & " AND gd_ymd = '" & SqlQuote(jupYmd) & "' "
        strSQL = strSQL & " AND gd_dc <> '1' "

        strSQL = strSQL & " ORDER BY gd_time ASC "
        DT = My_SELECT(myCon, strSQL, WSREC.DBDir)

        With sprJiwon.Sheets(SheetIdx)
            idx = 0
            ' Only cell data is cleared and RowCount stays. With no rows, the sheet keeps its
            ' previous number of blank rows.
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
            If DT.Rows.Count = 0 Then
                DT = Nothing
                Exit Sub
            End If
            .RowCount = DT.Rows.Count
            For Each DR In DT.Rows
                ' A six-digit time such as 093015 becomes Val 93015, formatted as 09:30:15; a
                ' four-digit 0930 becomes 09:30. Any other length leaves column 0 blank.
                If Len(DR!gd_time) = 6 Then
                    .Cells(idx, 0).Text = Format(Val(DR!gd_time), "00:00:00")
                ElseIf Len(DR!gd_time) = 4 Then
                    .Cells(idx, 0).Text = Format(Val(DR!gd_time), "00:00")
                End If

                .Cells(idx, 1).Text = Trim(DR!gd_jinchal) & ""
                .Cells(idx, 2).Text = Trim(DR!gd_suname) & ""
                .Cells(idx, 3).Text = Trim(DR!gd_chart) & ""

                .Cells(idx, 4).Text = Trim(DR!gd_sex & "")
                .Cells(idx, 5).Text = Trim(DR!gd_nai & "")

                ' Only the code 1 is shown as 입원; every other value, blank included, is shown as
                ' 외래, the text JiwonQuery maps back.
                If Trim(DR!gd_weibgu) = "1" Then
                    str외입 = "입원"
                Else
                    str외입 = "외래"
                End If
                .Cells(idx, 6).Text = str외입
                .Cells(idx, 7).Text = Trim(DR!gd_chamgo & "")
                .Cells(idx, 8).Text = Trim(DR!gd_username & "")
                idx = idx + 1
            Next DR
        End With
        DT = Nothing
    End Sub

    ''' <summary>
    ''' 지원실 초기화
    ''' </summary>
    Friend Sub Init()

        pnlJiwon.Visible = False

        ' The labels are reset to zero without querying. The refreshed values come from
        ' JiwonListLoad.
        MainForm.lblGumsaD.Text = "0 명"
        MainForm.lblBangD.Text = "0 명"
        MainForm.lblMulriD.Text = "0 명"

        ' All three sheets go back to the top-left cell, with sheet 0 made active last so it is
        ' the one shown.
        sprJiwon.Sheets(2).SetActiveCell(0, 0)
        sprJiwon.Sheets(1).SetActiveCell(0, 0)
        sprJiwon.ActiveSheetIndex = 0
        sprJiwon.Sheets(0).SetActiveCell(0, 0)


    End Sub

    ''' <summary>
    ''' 지원실 더블클릭 이벤트
    ''' </summary>
    Private Sub sprJiw_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJiw.CellDoubleClick
        ' Double-clicking any result closes the panel and clears the patient header.
        lblJiName.Text = ""
        pnlJiwon.Visible = False
    End Sub

    ''' <summary>
    ''' 지원실 클릭 이벤트
    ''' </summary>
    Private Sub sprJiwon_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJiwon.CellClick
    End Sub

    ''' <summary>
    ''' form load CursorOverride
    ''' </summary>
    Private Sub frmSprJiwon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' Spread Sheet Click시 Cell Active
    ''' </summary>
    Private Sub sprJiwon_SheetTabClick(sender As Object, e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles sprJiwon.SheetTabClick
        With sprJiwon
            ' The clicked sheet's active cell moves to row 0, so the context-menu query reads the
            ' first patient until another row is selected.
            .Sheets(e.SheetTabIndex).SetActiveCell(0, 0)
        End With
    End Sub
End Class
