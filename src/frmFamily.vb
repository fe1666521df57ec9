' Lets staff pick family members who share a patient's phone number and either register them for a
' visit or book them. The load follows one chain. A chart number, phone or name search ends in
' WJquery, which fills the patient boxes from wj. FcDisplay then reads the phone box and lists
' every wj patient with that phone in sprF, together with the latest bh row. FJinChal puts room
' combo lists on the grid. btnOk and btnYk walk the ticked rows and pass each one on, through the
' late-bound MainForm or a class loaded from a DLL.
Option Strict Off
Option Explicit On
Imports ConvenientLib
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModels.modEnums
Imports pelnodexVarSetup.clsVarSetup

Public Class frmFamily
    ''' <summary>
    ''' Late-bound under Option Strict Off: cmbJinchal, JupsuOk, JupYmd and lblJupymd are resolved
    ''' at run time, so this must be set before the grid is loaded or any button is pressed.
    ''' </summary>
    Public MainForm As Object
    Private Sub mnuAll_Click(sender As Object, e As EventArgs) Handles mnuAll.Click
        AllorUnall(sender, True)
    End Sub
    Private Sub mnuUnall_Click(sender As Object, e As EventArgs) Handles mnuUnall.Click
        AllorUnall(sender, False)
    End Sub
    ''' <summary>
    ''' Sets the tick column "C" to chk for every row from 0 to the last row holding data; rows
    ''' below that are left alone.
    ''' </summary>
    Private Sub AllorUnall(Sender As Object, ByVal chk As Boolean)
        Dim i As Integer
        With sprF.ActiveSheet
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                .Cells(i, .Columns("C").Index).Value = chk
            Next i
        End With
    End Sub
    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal; Nothing becomes an empty
    ''' string, so callers can concatenate without a null check.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function
    ''' <summary>
    ''' For each ticked row with a chart number, registers the patient through MainForm.JupsuOk and
    ''' then writes back wj_mansung. MiTGubun is reset to "" at the top of each row and set only
    ''' after JupsuOk, so JupsuOk always receives "" for it.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim i As Integer, strChart As String, strJinchal As String, strSuname As String, strTel As String
        Dim bh_yuhyung As String, MiTGubun As String, strDate As String = ""
        Dim Ds_MiT As DataTable = Nothing, sql As String, MiTPrice As String = "", Patname As String
        Dim FAMNUM As String

        With sprF.ActiveSheet
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                MiTGubun = ""
                If .Cells(i, 0).Value = True Then
                    If Trim$(.Cells(i, .Columns("차트번호").Index).Value) <> "" Then
                        strChart = .Cells(i, .Columns("차트번호").Index).Value
                        bh_yuhyung = .Cells(i, .Columns("유형").Index).Value
                        strSuname = .Cells(i, .Columns("수진자명").Index).Value
                        ' The room cell holds "code name" text from the FJinChal combo, so its
                        ' first two characters are taken as the room code.
                        strJinchal = .Cells(i, .Columns("진찰실").Index).Value?.Substring(0, 2)
                        Patname = .Cells(i, .Columns("csuname").Index).Value
                        If Trim(strJinchal) = "" Then
                            ' The main form's room: the code is the first two characters of "code name".
                            strJinchal = Strings.Left(MainForm.cmbJinchal.Text, 2)
                        End If
                        ' Newest claim date first, so row 0 is the latest bh_chymd for this chart
                        ' and insurance type.
                        sql = "SELECT  bh_chymd FROM bh WHERE bh_chart= '" & SqlText(strChart) & "' " & " AND bh_yuhyung = '" & SqlText(bh_yuhyung) & "' ORDER BY bh_chymd DESC "
                        Ds_MiT = My_SELECT(myCon, sql, WSREC.DBDir)
                        If Ds_MiT.Rows.Count > 0 Then
                            Dim rowsMiT() As DataRow = Ds_MiT.Select()
                            If Not rowsMiT(0)("bh_chymd") Is Nothing Then
                                strDate = rowsMiT(0)("bh_chymd")
                            End If
                        Else
                            ' With no bh row the date becomes a single space. If bh rows exist but
                            ' the value is empty, the value from the previous row is kept.
                            strDate = " "
                        End If
                        Ds_MiT = Nothing
                        FAMNUM = wjJuminSeek(strChart, "")

                        MainForm.JupsuOk(strChart, Patname, strJinchal, MiTPrice, FAMNUM, bh_yuhyung, strSuname, strDate, "", "", MiTGubun)
                        '****가족에 대한 관계 저장
                        sql = "  SELECT  wj_mansung  FROM  wj "
                        sql &= "  WHERE   wj_chart = '" & SqlText(strChart) & "'  "
                        Dim DsYuhyung As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
                        If DsYuhyung.Rows.Count > 0 Then
                            Dim rowsYuhyung() As DataRow = DsYuhyung.Select()
                            ' A blank wj_mansung gets a default: "0" when Setup119 is "Y" in
                            ' either case (for example "y" becomes "Y" and gives "0"), and "1"
                            ' otherwise. A non-blank value is kept and written back unchanged.
                            If Trim(rowsYuhyung(0).Item("wj_mansung") & "") = "" Then
                                If UCase(WSREC.Setup119) = "Y" Then
                                    MiTGubun = "0"
                                Else
                                    MiTGubun = "1"
                                End If
                            Else
                                MiTGubun = rowsYuhyung(0).Item("wj_mansung") & ""
                            End If
                        Else
                            ' With no wj row for the chart, the same Setup119 default applies; the
                            ' UPDATE that follows then matches no row.
                            If UCase(WSREC.Setup119) = "Y" Then
                                MiTGubun = "0"
                            Else
                                MiTGubun = "1"
                            End If
                        End If
                        DsYuhyung = Nothing
                        '**** 관계 저장
                        sql = "  UPDATE   wj  SET   "
                        sql &= "  wj_mansung = '" & SqlText(MiTGubun) & "'   "
                        sql &= "   WHERE   wj_chart = '" & SqlText(strChart) & "'  "
                        My_EXECUTE(myCon, sql, WSREC.DBDir)
                    End If
                End If
            Next
        End With
        Me.Close()
    End Sub
    ''' <summary>
    ''' Books each row ticked in column "C" through YeyakInsert, using the main form's receipt date.
    ''' The room is passed as the full cell text, not the two-character code that btnOk uses.
    ''' </summary>
    Private Sub btnYk_Click(sender As Object, e As EventArgs) Handles btnYk.Click
        Dim iRow As Integer = sprF.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
        Dim strChart As String, strSuname As String, strJinchal As String, bh_yuhyung As String
        ' Dashes are removed, so a yyyy-MM-dd label becomes yyyyMMdd.
        Dim strJupymd As String = Replace(MainForm.lblJupymd.Text, "-", "")
        With sprF.ActiveSheet
            For i As Integer = 0 To iRow
                If .Cells(i, .Columns("C").Index).Value = True Then
                    If Trim$(.Cells(i, .Columns("차트번호").Index).Value) <> "" Then
                        strChart = .Cells(i, .Columns("차트번호").Index).Value
                        bh_yuhyung = .Cells(i, .Columns("유형").Index).Value
                        strSuname = .Cells(i, .Columns("수진자명").Index).Value
                        strJinchal = .Cells(i, .Columns("진찰실").Index).Value
                        Dim FAMNUM As String = wjJuminSeek(strChart, "")

                        ' clsWonmu is loaded by reflection and called late-bound; a wrong DLL or
                        ' method name fails only at run time.
                        Dim oTemp As Object = DllReflection("pelnodexWonmu.dll", "clsWonmu")
                        oTemp.YeyakInsert(WSREC, WKSREC, myCon, strChart, bh_yuhyung, strJupymd, strSuname, FAMNUM, strJinchal, "", "", jUsrR, "2", "", BasePath)
                    End If
                End If
            Next
        End With
        Me.Close()
    End Sub
    ''' <summary>
    ''' Empties the four search boxes and the grid. RowCount 0 lets FcDisplay rebuild the rows from
    ''' scratch.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        TxtChart.Text = ""
        TxtSuname.Text = ""
        TxtTel.Text = ""
        TxtYuhyung.Text = ""
        With sprF.ActiveSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
            .RowCount = 0
        End With
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub frmFamily_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub
    ''' <summary>
    ''' Builds a read-only combo of rooms valid on the main form's receipt date, or on today when
    ''' that date is empty, and applies it to column 7 for rows Row1 through Row2. With Row2 left at
    ''' -1, only Row1 is set.
    ''' </summary>
    Private Sub FJinChal(ByVal Row1 As Integer, Optional ByVal Row2 As Integer = -1)
        Dim DS_JinChal As DataTable
        Dim strSQL As String, arrData() As String
        Dim StrDate As String = ""
        MainForm.JupYmd(StrDate)
        If StrDate = "" Then
            StrDate = Date.Today.ToString("yyyyMMdd")
        End If
        strSQL = " SELECT doctor_code, doctor_myung  FROM doctor "
        ' A room counts when it has started (doctor_ymd on or before the date) and either has no
        ' end date or ends on or after it. Dates are yyyyMMdd strings, so string order matches
        ' date order.
        strSQL &= " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(StrDate) & "' ) "
        strSQL &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(StrDate) & "' AND doctor_jungji >= '" & SqlText(StrDate) & "' )) "
        strSQL &= " ORDER BY doctor_code ASC, doctor_ymd DESC "
        DS_JinChal = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If DS_JinChal.Rows.Count > 0 Then
            ReDim Preserve arrData(0)
            If Row2 = -1 Then Row2 = Row1
            Dim CBT As New FarPoint.Win.Spread.CellType.ComboBoxCellType
            Dim k As Integer = 0
            For Each DatRow As DataRow In DS_JinChal.Rows
                ReDim Preserve arrData(k)
                ' Items read "code name", for example code "01" and name "A" give "01 A".
                ' FcDisplay and btnOk depend on this layout.
                arrData(k) = Trim(DatRow("doctor_code") & "") & Space(1) & Trim(DatRow("doctor_myung") & "")
                k += 1
            Next
            DS_JinChal = Nothing
            With CBT
                .Editable = False
                .Items = arrData
                .ItemData = arrData
            End With
            ' If no room matches, this line is skipped and the cells keep their previous type.
            sprF.ActiveSheet.Cells(Row1, 7, Row2, 7).CellType = CBT
        End If
    End Sub
    Private Sub SprF_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprF.CellClick
    End Sub
    ''' <summary>
    ''' Enter pads the chart number to eight digits with Val, so "123" becomes "00000123". It then
    ''' loads the patient and the family rows and adds room combos to every listed row. Down moves
    ''' focus straight to the grid.
    ''' </summary>
    Private Sub TxtChart_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtChart.KeyDown
        Dim KeyCode As Keys = e.KeyCode

        Dim strChart As String, strSuname As String = ""
        Dim strTel As String = ""
        Dim iRow As Integer
        Select Case KeyCode
            Case System.Windows.Forms.Keys.Return
                TxtChart.Text = Format(Val(TxtChart.Text), "00000000")
                strChart = TxtChart.Text
                Dim famnum As String = FamNumSeek(strChart)
                If strChart = "" Then Exit Sub
                ' Must run before FcDisplay, because FcDisplay finds the family through the phone
                ' text box that WJquery fills.
                WJquery(strChart, strSuname, strTel)
                FcDisplay(strChart, famnum)
                iRow = sprF.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                FJinChal(0, iRow)
                sprF.ActiveSheet.SetActiveCell(0, 0)
                sprF.Focus()
            Case System.Windows.Forms.Keys.Down
                sprF.ActiveSheet.SetActiveCell(0, 0)
                sprF.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Enter searches by phone number. Nothing happens on a blank box.
    ''' </summary>
    Private Sub TxtTel_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtTel.KeyDown
        Dim Gubun As String
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Return
                Gubun = "전화번호"
                RECODE = Trim(TxtTel.Text)
                If RECODE = "" Then Exit Sub
                FC인적조회(Gubun, RECODE)
            Case System.Windows.Forms.Keys.Up
                TxtSuname.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Enter searches by name when the box is not blank, then always moves to the phone box.
    ''' </summary>
    Private Sub txtSuname_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtSuname.KeyDown
        Dim Gubun As String
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Return
                Gubun = "수진자명"
                RECODE = Trim(TxtSuname.Text)
                If RECODE <> "" Then
                    FC인적조회(Gubun, RECODE)
                End If
                TxtTel.Focus()
            Case System.Windows.Forms.Keys.Down
                TxtTel.Focus()
            Case System.Windows.Forms.Keys.Up
                TxtYuhyung.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Runs the search in clsSeek and then reads RECODE back. When it is not empty, its first eight
    ''' characters are taken as the chart number, so a shorter result makes Substring throw. Unlike
    ''' the chart-number path, this path adds no room combos.
    ''' </summary>
    Private Sub FC인적조회(ByVal Gubun As String, ByVal Code As String)
        RECODE = Code
        Dim tmp As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        tmp.InjukSearch(WSREC, myCon, Gubun, RECODE)
        If Not RECODE = "" Then
            TxtChart.Text = Format(Val(RECODE.Substring(0, 8)), "00000000")
            Dim strChart As String = TxtChart.Text
            Dim famnum As String = FamNumSeek(strChart)
            WJquery(strChart, "", "")
            FcDisplay(strChart, famnum)
        End If
    End Sub
    Private Sub TxtYuhyung_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtYuhyung.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Return, Keys.Down
                TxtSuname.Focus()
            Case System.Windows.Forms.Keys.Left
                TxtChart.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Loads a search result the same way as FC인적조회: the chart is taken from the first eight
    ''' characters, then the boxes are filled and the family is listed.
    ''' </summary>
    Private Sub m인적사항조회_result(ByVal RECODE As String)

        Dim strChart As String, strSuname As String = "", strTel As String = ""
        strChart = RECODE.Substring(0, 8)
        Dim famnum As String = FamNumSeek(strChart)

        WJquery(strChart, strSuname, strTel)
        FcDisplay(strChart, famnum)
    End Sub
    ''' <summary>
    ''' Fills the type, name and phone boxes from wj for one chart. The type comes from the most
    ''' recent bh row through the correlated subquery. Suname and Tel are ByVal, so nothing reaches
    ''' the caller except the text boxes. With no matching wj row, the boxes keep their old text.
    ''' </summary>
    Sub WJquery(ByVal Chart As String, ByVal Suname As String, ByVal Tel As String)
        Dim rs As DataTable = Nothing
        Dim strSql As String = ""
        Dim yuhyung As String
        If Not Chart = "" Then
            strSql = " SELECT  *, (SELECT  bh_yuhyung FROM bh WHERE bh_chart = wj_chart ORDER BY bh_chymd DESC LIMIT 1) bh_yuhyung " &
                     " FROM wj WHERE  wj_chart = '" & SqlText(Chart) & "'  "
        End If
        rs = My_SELECT(myCon, strSql, WSREC.DBDir)
        If rs.Rows.Count = 0 Then
            rs = Nothing
            Return
        End If
        Dim rows() As DataRow = rs.Select()
        Chart = Trim(rows(0).Item("wj_chart"))
        ' Without a bh insurance type, the type box is cleared and the name and phone are still
        ' filled.
        If IsDBNull(rows(0).Item("bh_yuhyung")) = False Then
            yuhyung = rows(0).Item("bh_yuhyung")
            TxtYuhyung.Text = CodeMyungSeek("유형", yuhyung, False, "", False)
        Else
            TxtYuhyung.Text = ""
        End If

        TxtSuname.Text = Trim(rows(0).Item("wj_suname") & "")

        If IsDBNull(rows(0).Item("wj_tel")) Then
            TxtTel.Text = ""
        Else
            Tel = Trim(rows(0).Item("wj_tel"))
            TxtTel.Text = Trim$(rows(0).Item("wj_tel"))
        End If
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Lists every wj patient whose phone equals the phone box, one grid row per patient that has a
    ''' bh row. An empty phone box, or no match, leaves the grid as it is.
    ''' </summary>
    Sub FcDisplay(ByVal Chart As String, ByVal Famnum As String)
        Dim rs As DataTable
        Dim Dt_Gener As DataTable
        Dim strSuname, strYuhyung, strSql, strTel As String
        Dim k As Integer
        If Not TxtTel.Text = "" Then
            strTel = TxtTel.Text

            strSql = " SELECT *, " & Decryptsql("wj_jumin", "wjjumin") & " FROM wj "
            strSql &= " WHERE wj_tel= '" & SqlText(strTel) & "' "
            rs = My_SELECT(myCon, strSql, WSREC.DBDir)
            If rs.Rows.Count = 0 Then
                rs = Nothing
                Return
            End If

            k = 0
            For Each datrow As DataRow In rs.Rows
                Chart = ""
                ' Val and Format normalise the chart to eight digits, so a stored "123" also
                ' matches the padded bh_chart key.
                Chart = Format(Val(datrow.Item("wj_chart")), "00000000")

                strSql = " SELECT *, " & Decryptsql("bh_pibojumin", "bhpibojumin") & " FROM bh "
                strSql &= " WHERE bh_chart = '" & Chart & "' "
                strSql &= " ORDER BY bh_chymd DESC "
                strSql &= "  LIMIT 1 "
                Dt_Gener = My_SELECT(myCon, strSql, WSREC.DBDir)
                With sprF.ActiveSheet
                    ' The row is added before its bh data is known. A patient with no bh row fills
                    ' nothing and leaves k unchanged, so the next patient writes into the same
                    ' row.
                    .RowCount = k + 1
                    For Each row As DataRow In Dt_Gener.Rows
                        .Cells(k, .Columns("차트번호").Index).Value = Chart
                        .Cells(k, .Columns("유형").Index).Value = Trim(row("bh_yuhyung") & "")
                        .Cells(k, .Columns("수진자명").Index).Value = Trim(datrow.Item("wj_suname") & "")
                        .Cells(k, .Columns("피보성명").Index).Value = Trim(row("bh_piboname") & "")
                        .Cells(k, .Columns("생년월일").Index).Value = Dtrim(Trim(datrow.Item("wj_birthday") & ""))
                        If Not IsDBNull(datrow.Item("wj_jinchal")) Then
                            strYuhyung = datrow.Item("wj_jinchal")
                            Dim strDATE As String = ""
                            ' The room name is looked up for the main form's receipt date, or for
                            ' today when that date is empty. The same date rule is used again
                            ' inside FJinChal.
                            MainForm.JupYmd(strDATE)
                            If strDATE = "" Then
                                strDATE = Date.Today.ToString("yyyyMMdd")
                            End If
                            Dim wjjinchal As String = jinchalMyungSeek(strYuhyung, strDATE, "")
                            FJinChal(k, k)
                            ' The selected value is built as "code name" so it matches an item in
                            ' the combo that FJinChal just set on this row.
                            ComboValueSetting(sprF, k, .Columns("진찰실").Index, strYuhyung & Space(1) & wjjinchal)
                        End If
                        .Cells(k, .Columns("csuname").Index).Value = Trim(datrow.Item("wj_csuname") & "")
                        If Not IsDBNull(row("bh_kwange")) Then
                            ' Val turns the stored text into a number before the comparison, so "
                            ' 2" and "2" both show 배 우 자. Values outside 1 to 5 leave the
                            ' relationship cell unchanged.
                            Dim kwange As Double = Val(Trim(row("bh_kwange") & ""))
                            Select Case kwange
                                Case "1"
                                    .Cells(k, .Columns("관계").Index).Value = "본  인"
                                Case "2"
                                    .Cells(k, .Columns("관계").Index).Value = "배 우 자"
                                Case "3"
                                    .Cells(k, .Columns("관계").Index).Value = "  자  "
                                Case "4"
                                    .Cells(k, .Columns("관계").Index).Value = "부  모"
                                Case "5"
                                    .Cells(k, .Columns("관계").Index).Value = "기  타"
                            End Select
                        End If
                        k = k + 1
                    Next
                    Dt_Gener = Nothing
                End With
            Next
            rs = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Entry point for other forms. It fills the boxes, then lists the family by the given phone,
    ''' then shows the form. Tel must be set before FcDisplay runs, because FcDisplay reads TxtTel.
    ''' </summary>
    Sub FcApp(ByVal Chart As String, ByVal Suname As String, ByVal Tel As String, ByVal Jinchal As String, ByVal Yuhyung As String, ByVal Famnum As String)
        TxtChart.Text = Chart
        TxtSuname.Text = Suname
        TxtTel.Text = Tel
        TxtYuhyung.Text = Yuhyung
        txtFamNum.Text = Famnum
        SpreadSetCursor(Me)
        FcDisplay(Chart, Famnum)
        Me.Show()
    End Sub
End Class
