Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' Shows a patient's visit history in two grids and, on double-click, that visit's detail lines.
''' MainForm must be assigned before DD runs, because DDSub reads its dtpNow1 text.
''' </summary>
Public Class frmJupHis
    Public MainForm As Object
    Public Sub New(frmJupsu As talteVio.frmJupsu)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Clears both detail grids and moves their active cells back to the top-left.
    ''' </summary>
    Private Sub sTabInjuk_Click()
        sprYs.ActiveSheet.ClearRange(0, 0, sprYs.ActiveSheet.RowCount, sprYs.ActiveSheet.RowCount, True)
        sprSk.ActiveSheet.ClearRange(1, 1, sprSk.ActiveSheet.RowCount, sprSk.ActiveSheet.RowCount, True)
        sprYs.ActiveSheet.SetActiveCell(0, 0)
        sprSk.ActiveSheet.SetActiveCell(0, 0)
    End Sub
    Private Sub cmdExit_Click() Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disposes the form once it has closed, so the instance cannot be shown again.
    ''' </summary>
    Private Sub frmJupHis_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Shared by both history grids. It reads the key columns that DDSub wrote into the clicked
    ''' row, queries that visit's detail records and splits them between sprYs and sprSk.
    ''' </summary>
    Private Sub SprNewonCellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprNewon.CellDoubleClick, SprNewonH.CellDoubleClick
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = sender

        With spr.ActiveSheet
            ' Blank rows have no date in column 0, so there is nothing to load.
            If Trim(.Cells(e.Row, 0).Text) = "" Then Exit Sub
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 < 0 Then Exit Sub
        End With
        Dim S As String
        Dim Ymd As String, YY As String, Chart As String, Jin As String, Wei As String, Yu As String
        Dim Gubun As String = "d"
        Dim J As Integer

        Dim ch As DataTable
        Dim dr As DataRow(), er As DataRow()

        ' Both detail grids are emptied and reset to 100 rows before each load, so stale lines
        ' never remain.
        With sprYs.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 100
        End With

        With sprSk.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 100
        End With

        With spr.Sheets(0)
            Chart = .Cells(e.Row, 5).Text
            ' Rounds the chart number up to the next thousand to choose the table, the same way
            ' DDSub does. For example, chart 12345 gives 12 + 1 = 13, then 13000, formatted as
            ' "00013000".
            YY = ((CLng(Chart) \ 1000) + 1) * 1000
            YY = Format(Val(YY), "00000000")
            Ymd = Replace(.Cells(e.Row, 0).Text, "-", "")
            Jin = .Cells(e.Row, 1).Text
            ' Column 2 holds a label such as "1.…". Its first character is the raw ward-type code
            ' that the query needs.
            Wei = .Cells(e.Row, 2).Text.Substring(0, 1)
            ' The Tag holds the raw type code, while the cell text shows the looked-up name.
            Yu = .Cells(e.Row, 4).Tag
            ' Character 9 of "SprNewonH" is "H", so that grid reads the "hd" tables. "SprNewon"
            ' has only 8 characters, so Mid returns "" and the default "d" prefix is kept.
            If Mid(spr.Name, 9, 1) = "H" Then Gubun = "hd"
            S = " SELECT * FROM " & Gubun & YY & "  "
            S = S + " WHERE dd_ymd = '" + Ymd & "' AND dd_weibgu = '" & Wei & "' "
            S = S + " AND dd_yuhyung = '" & Yu & "' AND  dd_jinchal = '" & Jin & "'  "
            S = S + " AND dd_chart = '" + Chart & "'   "
            ch = My_SELECT(myCon, S, WSREC.DBDir)
            If ch.Rows.Count = 0 Then
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            ' Records marked B or D go to sprYs with code, name and two amount columns. Records
            ' marked C go to sprSk with code and name only.
            dr = ch.Select("dd_gubun='B' or dd_gubun='D'")
            If dr.GetUpperBound(0) >= 0 Then
                J = 0
                For i As Integer = 0 To dr.GetUpperBound(0)
                    With sprYs.Sheets(0)
                        .Cells(J, 0).Text = Trim(dr(i)("dd_code") & "")
                        .Cells(J, 1).Text = Trim(dr(i)("dd_myung") & "")
                        .Cells(J, 2).Text = Trim(dr(i)("dd_ilto") & "")
                        .Cells(J, 3).Text = Trim(dr(i)("dd_chongto") & "")
                        J = J + 1
                        ' Once 100 rows are filled, each new line raises RowCount to J + 1, so the
                        ' grid always has room for the next row.
                        If J > 99 Then
                            .RowCount = J + 1
                        End If
                    End With
                Next
            End If
            er = ch.Select("dd_gubun='C'")
            If er.GetUpperBound(0) >= 0 Then
                J = 0
                For i As Integer = 0 To er.GetUpperBound(0)
                    With sprSk.Sheets(0)
                        .Cells(J, 0).Text = Trim(er(i)("dd_code") & "")
                        .Cells(J, 1).Text = Trim(er(i)("dd_myung") & "")
                        J = J + 1
                        If J > 99 Then
                            .RowCount = J + 1
                        End If
                    End With
                Next
            End If
            ch = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Returns False only when no history is found. With Hanchk "2", both grids are loaded, because
    ''' And evaluates both DDSub calls, and the result is False only if both are empty. Otherwise
    ''' only SprNewon is loaded.
    ''' </summary>
    Function DD(Chart As String, Hanchk As String) As Boolean

        If Hanchk = "2" Then
            If DDSub(True, Chart, SprNewonH) = False And DDSub(False, Chart, SprNewon) = False Then
                Return False
            End If
        Else
            If DDSub(False, Chart, SprNewon) = False Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fills one history grid with one row per distinct visit for the chart and returns whether any
    ''' rows were found.
    ''' </summary>
    Private Function DDSub(Han As Boolean, Chart As String, Spr As FarPoint.Win.Spread.FpSpread) As Boolean
        Dim fpSpr As FarPoint.Win.Spread.FpSpread
        fpSpr = Spr
        Dim J As Integer = 0
        Dim S As String, jhsChart As String, Yy As String
        Dim ch As DataTable
        Dim Wei As String, YuHyung As String, Jijin As String
        Dim JinBef As String = "", WeiBef As String = "", YuChongBef As String = "", JinchalBef As String = ""
        J = 0
        With fpSpr.ActiveSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With
        '==================
        Yy = ((CLng(Chart) \ 1000) + 1) * 1000
        ' The table is created if needed before the SELECT, so a chart with no table yet simply
        ' returns no rows.
        If Han = True Then
            Yy = "hd" & Format(Val(Yy), "00000000")
            TableCreate(myCon, "hhistory", WSREC.DBDir, Yy)
        Else
            Yy = "d" & Format(Val(Yy), "00000000")
            TableCreate(myCon, "history", WSREC.DBDir, Yy)
        End If



        ' Compares the first four characters of dd_ymd with the first four characters of
        ' MainForm.dtpNow1, so every later record is excluded.
        jhsChart = Mid(MainForm.dtpNow1.text, 1, 4)
        S = "SELECT dd_ymd , dd_jinchal  ,  dd_weibgu ,  dd_chojae ,  dd_yuhyung FROM " & Yy & "  "
        S = S & "  WHERE dd_chart = '" & Chart & "' " & " AND left(dd_ymd ,4) <= '" & jhsChart & "'  "
        ' The ORDER BY sorts on all four key fields, so records with identical keys sit next to
        ' each other. The change check below then collapses each group into one grid row.
        S = S & "  ORDER BY dd_ymd desc,  dd_weibgu desc, dd_yuhyung DESC, dd_jinchal ASC "
        ch = My_SELECT(myCon, S, WSREC.DBDir)
        If ch.Rows.Count > 0 Then
            DDSub = True
            For Each dRow As DataRow In ch.Rows
                If JinBef <> dRow("dd_ymd") Or WeiBef <> dRow("dd_weibgu") Or _
                       YuChongBef <> dRow("dd_yuhyung") Or JinchalBef <> dRow("dd_jinchal") Then
                    With fpSpr.ActiveSheet
                        .RowCount += 1
                        .Cells(J, 0).Text = Dtrim(dRow("dd_ymd"))
                        .Cells(J, 1).Text = Trim(dRow("dd_jinchal") & "")
                        Wei = Trim(dRow("dd_weibgu") & "")
                        ' Ward codes other than "1" and "2" leave column 2 empty.
                        If Wei = "1" Then
                            .Cells(J, 2).Text = "1.입원"
                        ElseIf Wei = "2" Then
                            .Cells(J, 2).Text = "2.외래"
                        End If
                        Jijin = dRow("dd_chojae")
                        .Cells(J, 3).Text = ChojaeMyungSeek(Wei, Jijin)
                        YuHyung = dRow("dd_yuhyung")
                        .Cells(J, 4).Text = CodeMyungSeek("유형", YuHyung, False, "", False)
                        ' The Tag in column 4 and the chart in column 5 are what
                        ' SprNewonCellDoubleClick later reads to rebuild the detail query.
                        .Cells(J, 4).Tag = YuHyung
                        .Cells(J, 5).Text = Chart
                    End With
                    JinBef = dRow("dd_ymd")
                    WeiBef = dRow("dd_weibgu")
                    YuChongBef = dRow("dd_yuhyung")
                    JinchalBef = dRow("dd_jinchal")
                    J = J + 1
                End If
            Next
            ch = Nothing
        Else
            DDSub = False
        End If

    End Function
    Private Sub frmJupHis_Load(sender As Object, e As EventArgs) Handles Me.Load
        SpreadSetCursor(Me)
        SprNewon.Focus()
    End Sub


End Class
