' Drives a two-sheet spread grid that sits under a host form reached through MainForm. Sheet 0
' holds editable entry rows, and sheet 1 shows a read-only history for the current chart. Enter,
' click and double-click handlers walk the cursor across sheet 0's columns, fill names from
' database lookups (jh, bo) or from an external seek DLL, and copy values to and from MainForm's
' controls. They also open the frmbhChugainfo dialog for categories 07 and 08. Pressing Enter on
' the last field asks for confirmation and then runs Kjupsu, which checks the host's patient
' fields and calls back into MainForm. Every handler reaches the host through late binding, so
' MainForm must be assigned before the grid is used.
Imports pelnodexModCommon
Imports VB = Microsoft.VisualBasic

Public Class frmSprJupsu

    ''' <summary>
    ''' One sheet-0 row read back by CellDoubleClick, which then pushes the values to MainForm's
    ''' controls.
    ''' </summary>
    Public Structure BohumData
        Public jYmd As String
        Public Yuhyung As String
        Public Kwangae As String
        Public PiboName As String
        Public SaupKiho As String
        Public SaupMyung As String
        Public JungNo As String
        Public Jongbl As String
        Public SisulKiho As String
        Public SisulMyung As String
        Public AcceptNo As String
        Public VouchNo As String
        Public CarNum As String
        Public GahaeMyung As String
        Public SagoYmd As String
        Public SagoTime As String
        Public SungKiho As String
        Public UpcheMyung As String
        Public bsDate As String
        Public siDate As String
        Public SanjeHuyu As String
    End Structure

    ''' <summary>
    ''' Declared As Object, so each member used on it (txtSuname, cmbYuhyung, rJupsu, MenuBar and
    ''' the others) is resolved at run time. A missing member fails only when that line runs.
    ''' </summary>
    Public MainForm As Object

    ''' <summary>
    ''' Holds the dialog that AddInputShow opened last, so the next call can close it before opening
    ''' a new one.
    ''' </summary>
    Friend Property _frmbhChugainfo As frmbhChugainfo

    ''' <summary>
    ''' MainForm is not set here. The caller must assign it before any grid event fires, because
    ''' every handler dereferences it.
    ''' </summary>
    Public Sub New(ByVal frmJupsu As frmJupsu)
        InitializeComponent()
    End Sub

    Private Sub sprJubsu_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJubsu.CellClick


        ' Row-header clicks are ignored completely, including the context-menu reset below.
        If e.RowHeader = True Then Exit Sub

        ' Clears the context menu on every cell click. Only a right click on an ordinary column of
        ' sheet 0 sets mnuBohum again, so no other click leaves a stale menu.
        MainForm.MenuBar.SetContextMenuEx(sprJubsu, Nothing)

        ' Only the entry sheet reacts. Clicks on the history sheet (index 1) stop here.
        If sprJubsu.ActiveSheetIndex > 0 Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Left Then

            With sprJubsu.ActiveSheet

                ' Left clicks act only on row 0, the top entry row.
                Select Case e.Row
                    Case 0
                        Select Case e.Column
                            Case 0
                                ' Fills today's date into column 0 only while column 4 (the
                                ' category) is still blank, so a row that already has a category
                                ' keeps its date.
                                If Trim(.Cells(e.Row, 4).Text) <> "" Then Exit Sub
                                .Cells(e.Row, 0).Text = VB.Format(Date.Today, "yyyy-MM-dd")
                                .SetActiveCell(e.Row, 0)
                            Case 2
                                ' A value in column 1 starting with "1" makes column 2 a copy of
                                ' the host's txtSuname. Any other value opens the cell for typing,
                                ' replacing its current text.
                                If Mid(.Cells(e.Row, 1).Text, 1, 1) = "1" Then
                                    .Cells(e.Row, 2).Text = Trim(MainForm.txtSuname.Text)
                                Else
                                    sprJubsu.EditMode = True
                                    sprJubsu.EditModeReplace = True
                                End If

                        End Select
                End Select

            End With

            Exit Sub

        End If

        ' A right click needs a date in column 0. On an empty row it does nothing, not even the
        ' context menu.
        If e.Button = Windows.Forms.MouseButtons.Right Then


            With sprJubsu.ActiveSheet

                If Trim(.Cells(e.Row, 0).Text) = "" Then Exit Sub

                Dim sGubun As String
                Dim sSisulKiho As String
                Dim objSeek As Object

                ' Takes only the first character of the category cell and pads it to two digits,
                ' so "4 보험" gives "04". Multi-digit categories therefore use their first digit
                ' only in this path.
                sGubun = VB.Format(Val(Mid(.Cells(e.Row, 4).Text, 1, 1)), "00")
                sSisulKiho = Trim(.Cells(e.Row, 8).Text)

                If e.Column = 3 Then
                    ' Column 3 re-reads two characters instead. "4 보험" gives "4 ", so Val gives 4
                    ' and the result is "04", while a text starting "10" gives "10".
                    sGubun = Trim(VB.Format(Val(Mid(.Cells(e.Row, 4).Text, 1, 2)), "00"))

                    If sGubun = "" Then Exit Sub
                    ' The search object is loaded from pelnodexSeek.dll by reflection and called
                    ' late-bound. RECODE and REMYUNG are read after the call, and the row is
                    ' filled only when the search reports success and RECODE is non-empty. The
                    ' cursor then moves to column 6.
                    objSeek = modCommon.DllReflection("pelnodexSeek.dll", "clsSeek")
                    If objSeek.JHsearch(WSREC, myCon, sGubun, RECODE, REMYUNG) = True Then
                        If RECODE <> "" Then
                            .Cells(e.Row, 3).Text = RECODE
                            .Cells(e.Row, 5).Text = REMYUNG
                            .SetActiveCell(e.Row, 6)
                        End If
                    End If

                ElseIf e.Column = 8 Then

                    ' A facility search is offered only for categories 04, 05, 06 and 09, based on
                    ' the one-character category above.
                    Select Case Trim(sGubun)
                        Case "04", "05", "06", "09"
                            SisulSeek(e.Row, sSisulKiho)
                    End Select
                Else
                    ' Any other column of a dated row gets the host's mnuBohum context menu.
                    MainForm.MenuBar.SetContextMenuEx(sprJubsu, MainForm.mnuBohum)
                End If

            End With
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Enter is the only key handled. On sheet 0 it acts as a per-column step: each column checks
    ''' or fills its value and then places the cursor itself.
    ''' </summary>
    Private Sub sprJubsu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprJubsu.KeyDown

        Dim i As Integer
        Dim k As Integer
        Dim Code As String
        Dim Jymd As String
        Dim Chart As String
        Dim Gubun As String
        Dim SisulCode As String
        Dim SelGu As String = ""


        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                ' The cases below place the cursor themselves; the grid's own Enter (next row) must not follow.
                e.Handled = True
                If sprJubsu.ActiveSheetIndex = 0 Then
                    With sprJubsu.Sheets(0)
                        i = .ActiveRowIndex
                        k = .ActiveColumnIndex
                        Select Case k

                            ' Column 0 accepts the date with or without dashes. The dashes are
                            ' removed, Val turns the text into a number, and the mask "0000-00-00"
                            ' re-inserts them, so eight digits always come back in dashed form.
                            Case 0
                                Jymd = Replace(Trim(.Cells(i, 0).Text), "-", "")
                                If Trim(.Cells(i, 0).Text) = "" Then Exit Sub
                                ' IsDate checks the rebuilt text. On failure the row number is
                                ' shown, the cell is emptied, and the cursor stays on it.
                                If IsDate(VB.Format(Val(Jymd), "0000-00-00")) = False Then
                                    Msg(" " & i & " 줄의 적용일자 형식이 잘못 되었습니다.", Windows.Forms.MessageBoxButtons.OK, 1, "")
                                    .SetActiveCell(i, 0)
                                    .ClearRange(i, 0, 1, 1, False)
                                    Exit Sub
                                End If
                                .Cells(i, 0).Text = VB.Format(Val(Jymd), "0000-00-00")
                                .SetActiveCell(i, k + 1)
                                sprJubsu.Focus()
                            Case 1
                                ' Same rule as the left click on column 2: a column-1 value
                                ' starting with "1" copies the host's name into column 2. The
                                ' cursor then moves there with a Hangul input method for typing a
                                ' name.
                                If Mid(.Cells(i, 1).Text, 1, 1) = "1" Then
                                    .Cells(i, 2).Text = Trim(MainForm.txtSuname.Text)
                                End If
                                .SetActiveCell(i, 2)
                                sprJubsu.Focus()
                                With sprJubsu
                                    .ImeMode = System.Windows.Forms.ImeMode.Hangul
                                End With
                            Case 2
                                .SetActiveCell(i, 3)
                                sprJubsu.Focus()
                            Case 3

                                ' Mid with only a start position takes the whole cell, but Val
                                ' stops at the first non-digit, so "5 ..." still gives "05". This
                                ' value is read before JhChkQuery rewrites column 4, so the
                                ' branches below follow the category the row had before the
                                ' lookup.
                                Code = Trim(.Cells(i, 3).Text)
                                Gubun = VB.Format(Val(Mid(.Cells(i, 4).Text, 1)), "00")

                                ' Checks the length only for numeric codes under category 05. A 05
                                ' code that is not 7 characters long is rejected and the cursor
                                ' stays on column 3.
                                If Trim(Code) <> "" Then
                                    If IsNumeric(Code) Then
                                        If Trim(Gubun) = "05" And Len(Code) <> 7 Then
                                            Msg("의료급여의 사업기호는 7자리입니다.!!!", Windows.Forms.MessageBoxButtons.OK, 1, "")
                                            Exit Sub
                                        End If
                                    End If
                                End If

                                ' With WhLoc 1, JhChkQuery fills columns 4 and 5 of the active row
                                ' and moves to column 6 itself. The branches below may move the
                                ' cursor again.
                                If JhChkQuery(1, Code, Gubun) = True Then
                                    Select Case Trim(Gubun)
                                        ' Category 05 skips to column 7 (k + 4), the column that
                                        ' BohumAdd fills from cmbJogbl for this category.
                                        Case "05"
                                            .SetActiveCell(i, k + 4)
                                            sprJubsu.Focus()
                                        ' Categories 07 and 08 collect columns 11–14, 18 and 19
                                        ' plus the host's chart number and open the
                                        ' extra-information dialog. They do this only when column
                                        ' 0 holds a date; otherwise nothing more happens.
                                        Case "07", "08"
                                            Dim Accept As String
                                            Dim Vouch As String
                                            Dim SungKiho As String
                                            Dim UpcheMyung As String
                                            Dim CarNumber As String
                                            Dim GahaeMyung As String
                                            Accept = Trim(.Cells(i, 11).Text)
                                            Vouch = Trim(.Cells(i, 12).Text)
                                            SungKiho = Trim(.Cells(i, 13).Text)
                                            UpcheMyung = Trim(.Cells(i, 14).Text)
                                            CarNumber = Trim(.Cells(i, 18).Text)
                                            GahaeMyung = Trim(.Cells(i, 19).Text)
                                            Chart = MainForm.txtChartNum.text
                                            Jymd = Replace(Trim(.Cells(i, 0).Text), "-", "")
                                            If Trim(.Cells(i, 0).Text) = "" Then
                                                Exit Sub
                                            Else
                                                AddInputShow(i, Gubun, Accept, Vouch, SungKiho, UpcheMyung, CarNumber, GahaeMyung, Chart, Jymd)
                                            End If
                                        Case Else

                                            .SetActiveCell(i, 6)
                                            sprJubsu.Focus()
                                    End Select
                                    Exit Sub
                                End If

                                ' This is a second lookup with an empty category: a blank code
                                ' then defaults the row to "4 보험" and moves to column 6. A
                                ' non-blank code that is still unmatched is not looked up
                                ' again.
                                If Trim(Code) = "" AndAlso JhChkQuery(1, Code, SelGu) = True Then
                                    .SetActiveCell(i, 6)
                                    sprJubsu.Focus()
                                Else
                                    .SetActiveCell(i, k)
                                    sprJubsu.Focus()
                                End If
                            ' Columns 4 and 5 are filled by lookups, so Enter on them just moves
                            ' on to column 6.
                            Case 4, 5

                                .SetActiveCell(i, 6)
                                sprJubsu.Focus()
                            Case 6
                                ' Column 6 is the last field for every category except 05, which
                                ' continues to column 7. The others ask for confirmation and then
                                ' run Kjupsu.
                                If VB.Format(Val(Mid(.Cells(i, 4).Text, 1, 1)), "00") = "05" Then
                                    .SetActiveCell(i, 7)
                                    sprJubsu.Focus()
                                    Exit Sub
                                End If

                                If Msg(" 접수하시겠습니까? ", Windows.Forms.MessageBoxButtons.YesNo, 1, "") = System.Windows.Forms.DialogResult.Yes Then
                                    Kjupsu()
                                End If

                            Case 7
                                ' Column 7 ends the row only for category 05, and only once it
                                ' holds a value. For any other category, Enter here does nothing.
                                If VB.Format(Val(Mid(.Cells(i, 4).Text, 1, 1)), "00") = "05" Then
                                    If .Cells(i, 7).Text = "" Then Exit Sub
                                    If Msg(" 접수하시겠습니까? ", Windows.Forms.MessageBoxButtons.YesNo, 1, "") = System.Windows.Forms.DialogResult.Yes Then
                                        Kjupsu()
                                    End If
                                    Exit Sub
                                End If
                            Case 8
                                ' Column 8 shows a facility name only for the four categories that
                                ' allow a facility search. A blank code, or any other category,
                                ' leaves the cursor where it is.
                                Gubun = VB.Format(Val(Mid(.Cells(i, 4).Text, 1)), "00")
                                SisulCode = Trim(.Cells(i, 8).Text)
                                Select Case Trim(Gubun)
                                    Case "04", "05", "06", "09"
                                        If Trim(SisulCode) <> "" Then


                                            SisulDisp(i, SisulCode)
                                            .SetActiveCell(i, k + 1)
                                            sprJubsu.Focus()
                                        End If
                                    Case Else

                                End Select

                        End Select

                    End With
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Runs the external facility search, then shows the code's name in columns 8 and 9. It does
    ''' this only when the code passed in is not blank.
    ''' </summary>
    Private Sub SisulSeek(ByVal Row As Long, ByVal SisulKiho As String)
        Dim objSeek As Object

        objSeek = modCommon.DllReflection("pelnodexSeek.dll", "clsSeek")
        objSeek.BoSeek(WSREC, myCon, SisulKiho, "", "")
        If Trim(SisulKiho) <> "" Then
            SisulDisp(Row, SisulKiho)
        End If
    End Sub

    ''' <summary>
    ''' Always writes to sheet 0, whatever sheet is active. A code whose name is not found is erased
    ''' together with the name, so column 8 never keeps an unknown code.
    ''' </summary>
    Private Sub SisulDisp(ByVal Row As Long, ByVal SisulKiho As String)
        Dim SisulMyung As String
        Dim sisulBas As FarPoint.Win.Spread.SheetView

        SisulMyung = SisulMyungSeek(SisulKiho)
        sisulBas = sprJubsu.Sheets(0)
        If Trim(SisulMyung) = "" Then
            sisulBas.Cells(Row, 8).Text = ""
            sisulBas.Cells(Row, 9).Text = ""
        Else
            sisulBas.Cells(Row, 8).Text = Trim(SisulKiho)
            sisulBas.Cells(Row, 9).Text = Trim(SisulMyung)
        End If

        sisulBas = Nothing
    End Sub

    ''' <summary>
    ''' Returns the trimmed bo_myung of the first bo row whose bo_kiho equals the code, or "" when
    ''' no row matches. The code is escaped with MySqlHelper before it is put into the SQL text.
    ''' </summary>
    Public Function SisulMyungSeek(ByVal SisulKiho As String) As String
        Dim myDR As DataTable
        Dim tmpQuery As String
        tmpQuery = " SELECT bo_myung FROM bo "
        tmpQuery = tmpQuery & " WHERE bo_kiho = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(SisulKiho & "") & "' "
        myDR = My_SELECT(myCon, tmpQuery, WSREC.DBDir)

        If myDR.Rows.Count > 0 Then
            SisulMyungSeek = Trim(myDR.Select()(0)("bo_myung") & "")
        Else
            SisulMyungSeek = ""
        End If

    End Function

    ''' <summary>
    ''' Each tab click moves to the first cell of that sheet. Clicking the history tab reloads it
    ''' from the database every time, as long as the host has a chart number.
    ''' </summary>
    Private Sub sprJubsu_SheetTabClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles sprJubsu.SheetTabClick
        Dim Chart As String
        sprJubsu.Sheets(e.SheetTabIndex).SetActiveCell(0, 0)
        Chart = MainForm.txtChartNum.Text

        If Chart <> "" Then
            If e.SheetTabIndex = 1 Then
                IbHistory(Chart)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the grid to Hangul input whenever it gets focus, so typed names need no manual
    ''' switch.
    ''' </summary>
    Private Sub sprJubsu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sprJubsu.Enter
        sprJubsu.ImeMode = System.Windows.Forms.ImeMode.Hangul
    End Sub

    ''' <summary>
    ''' Rebuilds sheet 1 from scratch. It is emptied first, so a chart with no it rows leaves an
    ''' empty sheet and returns False. Otherwise it returns True after one row for each it row.
    ''' </summary>
    Public Function IbHistory(ByVal Chart As String) As Boolean
        Dim myDR As DataTable = Nothing
        Dim tmpQuery As String
        Dim Row As Int32
        Dim Fymd As String
        Dim Teymd As String
        Dim Ibymd As String
        Dim bsCode As String
        Dim Jinchal As String
        Dim SelGu As String = ""
        Dim Chojae As String
        Dim itUser As String

        With sprJubsu.Sheets(1)
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
            .RowCount = 0
        End With

        tmpQuery = " SELECT it_fymd, it_ibymd, it_teymd, it_jinchal, it_bscode, it_chojae, it_username "
        tmpQuery = tmpQuery & " FROM it "
        tmpQuery = tmpQuery & " WHERE it_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart & "") & "' "
        ' Orders by it_fymd and then it_ibymd, so history rows appear oldest first.
        tmpQuery = tmpQuery & " ORDER BY it_fymd ASC, it_ibymd ASC "

        myDR = My_SELECT(myCon, tmpQuery, WSREC.DBDir)

        If myDR.Rows.Count = 0 Then
            myDR = Nothing
            Return False
        End If

        Row = 0
        With sprJubsu.Sheets(1)
            ' Row goes ByRef through reIbwonSeek into hisSpreadInsert, which increments it, so
            ' each it row lands on the next sheet row. SelGu stays "" and is the fallback start
            ' value.
            For Each dr As DataRow In myDR.Rows
                Fymd = Trim(dr("it_fymd") & "")
                Ibymd = Trim(dr("it_ibymd") & "")
                Teymd = Trim(dr("it_teymd") & "")
                Jinchal = Trim(dr("it_jinchal") & "")
                bsCode = Trim(dr("it_bscode") & "")
                Chojae = Trim(dr("it_chojae") & "")
                itUser = Trim(dr("it_username") & "")
                reIbwonSeek(Row, Chart, Fymd, Ibymd, Teymd, bsCode, Jinchal, Chojae, SelGu, itUser)
            Next
        End With
        Return True
    End Function

    ''' <summary>
    ''' Chooses the start value shown in column 1 for one it row, from the ich rows of the same
    ''' chart and it_ibymd. It adds exactly one history row either way, and returns False only when
    ''' no ich row matches.
    ''' </summary>
    Private Function reIbwonSeek(ByRef Row As Integer, ByVal Chart As String, ByVal Fymd As String, ByVal Ibymd As String, ByVal Teymd As String, ByVal bsCode As String, ByVal Jinchal As String, ByVal Chojae As String, ByVal Symd As String, ByVal itUser As String) As Boolean
        Dim myDR As DataTable
        Dim tmpQuery As String
        Dim sSymd As String

        tmpQuery = " SELECT * FROM ich "
        tmpQuery = tmpQuery & " WHERE ch_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart & "") & "' "
        tmpQuery = tmpQuery & " AND ch_ibymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Ibymd & "") & "' "
        ' Compares as strings, so only ch_jabo values that sort before "1" (for example "0" or an
        ' empty string) are included.
        tmpQuery = tmpQuery & " AND ch_jabo < '1' "
        tmpQuery = tmpQuery & " ORDER BY ch_startymd DESC "

        myDR = My_SELECT(myCon, tmpQuery, WSREC.DBDir)

        If myDR.Rows.Count = 0 Then
            myDR = Nothing
            hisSpreadInsert(Row, Fymd, Ibymd, Teymd, Jinchal, bsCode, Chojae, Ibymd, itUser)
            Return False
        End If
        sSymd = Symd
        ' Rows come newest start first. Each row before the first one whose ch_gubun is "2"
        ' replaces sSymd. With starts C, B, A (newest first) and A being gubun "2", the result is
        ' B. If the newest row is already "2", sSymd stays empty.
        For Each dr As DataRow In myDR.Rows
            If Trim(Trim(dr("ch_gubun") & "")) = "2" Then Exit For
            sSymd = Trim(dr("ch_startymd") & "")
        Next

        ' An empty result falls back to the it row's own it_ibymd.
        If Trim(sSymd) = "" Then sSymd = Trim(Ibymd)

        hisSpreadInsert(Row, Fymd, sSymd, Teymd, Jinchal, bsCode, Chojae, Ibymd, itUser)
        Return True

    End Function


    ''' <summary>
    ''' Appends one row to sheet 1 at index Row and then advances Row. Growing RowCount by one each
    ''' call keeps the sheet exactly as long as the rows written.
    ''' </summary>
    Private Sub hisSpreadInsert(ByRef Row As Integer, ByVal Fymd As String, ByVal Ibymd As String, ByVal Teymd As String, ByVal Jinchal As String, ByVal bsCode As String, ByVal Chojae As String, ByVal oIbymd As String, ByVal itUser As String)
        With sprJubsu.Sheets(1)
            .RowCount = Row + 1
            .Cells(Row, 0).Text = VB.Format(Val(Fymd), "0000-00-00")
            .Cells(Row, 1).Text = VB.Format(Val(Ibymd), "0000-00-00")
            ' An empty end value stays blank, because Val("") would otherwise be formatted as a
            ' zero date.
            If Teymd <> "" Then
                .Cells(Row, 2).Text = VB.Format(Val(Teymd), "0000-00-00")
            Else
                .Cells(Row, 2).Text = ""
            End If
            .Cells(Row, 3).Text = Trim(Jinchal)
            If bsCode <> "" Then
                .Cells(Row, 4).Text = VB.Format(Val(bsCode), "000/0000/00")
            End If

            ' Codes 1 to 8 map to fixed Korean labels. Any other value leaves column 5 empty on
            ' the new row.
            Select Case Chojae
                Case "1"
                    .Cells(Row, 5).Text = "초 진"
                Case "2"
                    .Cells(Row, 5).Text = "재 진"
                Case "3"
                    .Cells(Row, 5).Text = "심야초진"
                Case "4"
                    .Cells(Row, 5).Text = "심야재진"
                Case "5"
                    .Cells(Row, 5).Text = "가산초진"
                Case "6"
                    .Cells(Row, 5).Text = "가산재진"
                Case "7"
                    .Cells(Row, 5).Text = "무료진찰"
                Case "8"
                    .Cells(Row, 5).Text = "기 타"
            End Select
            ' Column 6 always shows the original it_ibymd, even when column 1 shows a start value
            ' taken from ich.
            .Cells(Row, 6).Text = VB.Format(Val(oIbymd), "0000-00-00")
            .Cells(Row, 7).Text = itUser
            Row = Row + 1
        End With
    End Sub

    ''' <summary>
    ''' Opens the dialog modally, so the Enter handler resumes only after the user closes it. Any
    ''' dialog still open from before is closed first.
    ''' </summary>
    Private Sub AddInputShow(ByVal Row As Integer, ByVal Yuhyung As String, ByVal UpcheMyung As String, ByVal Sungkiho As String, ByVal Sagoymd As String, ByVal Okymd As String, ByVal AcceptNO As String, ByVal VouchNO As String, ByVal Chart As String, ByVal Chymd As String)

        If FormActing("frmBhChugaInfo") Then

            _frmbhChugainfo.Close()

        End If
        ' The new dialog gets this form as its owner argument and receives its values before
        ' firstSetting and ShowDialog run.
        _frmbhChugainfo = New frmbhChugainfo(Me)
        With _frmbhChugainfo
            .Location = New Point(2000, 3000)
            .Yuhyung = Yuhyung
            .Chart = Chart
            .Chymd = Chymd
            .Row = Row
            .firstSetting(Yuhyung, UpcheMyung, Sungkiho, Sagoymd, Okymd, AcceptNO, VouchNO)
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Stops at the first empty host field, checked in the order chart number, patient name, then
    ''' resident number. It shows a message and focuses that field.
    ''' </summary>
    Private Sub Kjupsu()
        Dim Chart As String

        Dim SueName As String
        Dim PiboName As String
        Dim Jumin As String
        Dim Sex As String
        Dim Yuhyung As String
        Dim FirstYmd As String


        Yuhyung = ""
        Chart = MainForm.txtChartNum.Text
        SueName = MainForm.txtSuname.Text
        PiboName = MainForm.txtcSuname.Text
        Sex = Mid(MainForm.cmbJinchal.Text, 1, 2)
        Jumin = Replace(MainForm.txtJumin.text, "-", "")



        If MainForm.txtChartNum.Text = "" Then
            Msg("차트번호를 입력하세요", Windows.Forms.MessageBoxButtons.OK, 1, "")
            MainForm.txtChartNum.Focus()
            Exit Sub
        End If

        If MainForm.txtSuname.Text = "" Then
            Msg("수진자 성명을 입력하세요", Windows.Forms.MessageBoxButtons.OK, 1, "")
            MainForm.txtSuname.Focus()
            Exit Sub
        End If

        If Jumin = "" Then
            Msg("주민번호를 입력하세요.", Windows.Forms.MessageBoxButtons.OK, 1, "")
            MainForm.txtJumin.Focus()

            Exit Sub
        End If

        ' A top entry row without a category (column 4) is cleared across all columns before the
        ' host's rJupsu runs.
        With sprJubsu.Sheets(0)
            FirstYmd = .Cells(0, 0).Text
            If .Cells(0, 4).Text = "" Then
                .ClearRange(0, 0, 1, .ColumnCount, False)
            End If
        End With

        ' Any result other than False counts as success. The host is then reset with Init(1),
        ' dtpNow is set to today as yyyyMMdd, and the focus goes to txtJo.
        If Not (MainForm.rJupsu(Chart, PiboName, Sex, Jumin, Yuhyung, SueName, "") = False) Then
            MainForm.Init(1)
            MainForm.dtpNow.text = Format(Date.Today, "yyyyMMdd")
            MainForm.txtJo.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Looks up the code in jh and writes the result either to the active row of sheet 0 (WhLoc 1)
    ''' or to the host's controls (any other WhLoc). It returns True when the code is found, or when
    ''' both code and category are blank. Otherwise it calls SaupkihoAdd and returns False.
    ''' </summary>
    Friend Function JhChkQuery(ByVal WhLoc As Integer, ByVal Code As String, ByVal Gubun As String) As Boolean
        Dim sy As System.Data.DataRow()
        Dim myDT As System.Data.DataTable = Nothing
        Dim vIndex As Integer
        Dim tmpQuery As String = " SELECT jh_saupmyung, jh_yuhyung FROM jh "
        Dim i As Integer

        tmpQuery = tmpQuery & " WHERE jh_saupkiho = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(Code)) & "' "
        myDT = My_SELECT(myCon, tmpQuery, WSREC.DBDir)

        ' Forces sheet 0 to be active before ActiveRowIndex is read, so a grid lookup never writes
        ' into the history sheet.
        If WhLoc = 1 Then
            sprJubsu.ActiveSheetIndex = 0
            sprJubsu.Focus()
        End If

        With sprJubsu.ActiveSheet
            i = .ActiveRowIndex

            ' With both code and category blank, the query result is not used: the row or the host
            ' combo box defaults to category 4 / "04".
            If Trim(Code) = "" And Trim(Gubun) = "" Then
                If WhLoc = 1 Then
                    .Cells(i, 4).Text = "4 보험"
                    .SetActiveCell(i, 6)
                Else

                    vIndex = MainForm.cmbYuhyung.FindString("04")
                    MainForm.cmbYuhyung.SelectedIndex = vIndex
                    MainForm.txtJungNo.Focus()
                End If
                Return True
            End If

            ' Uses only the first matching jh row. If there are duplicates, the order of
            ' My_SELECT's result decides which one is used.
            If myDT.Rows.Count > 0 Then
                sy = myDT.Select

                If WhLoc = 1 Then
                    If IsDBNull(sy(0)("jh_saupmyung")) = False Then
                        .Cells(i, 5).Text = Trim(sy(0)("jh_saupmyung"))
                    End If

                    If IsDBNull(sy(0)("jh_yuhyung")) = False Then
                        ' The grid shows the category through CodeMyungSeek. The host combo box
                        ' below instead selects the first item that starts with the stored
                        ' jh_yuhyung.
                        .Cells(i, 4).Text = modCommon.CodeMyungSeek("유형", sy(0)("jh_yuhyung"), True, "0", False)
                    End If

                    .SetActiveCell(i, 6)

                Else

                    If IsDBNull(sy(0)("jh_saupmyung")) = False Then
                        MainForm.txtSaupMyung.Text = Trim(sy(0)("jh_saupmyung"))
                    End If

                    If IsDBNull(sy(0)("jh_yuhyung")) = False Then
                        ' FindString returns -1 when no item starts with the value, and
                        ' SelectedIndex -1 then clears the selection.
                        vIndex = MainForm.cmbyuhyung.FindString(sy(0)("jh_yuhyung"))
                        MainForm.cmbyuhyung.SelectedIndex = vIndex

                    End If

                    MainForm.txtJungNo.Focus()

                End If

                Return True

            Else
                ' An unknown code is passed to the host's SaupkihoAdd. The focus then goes to the
                ' business-name field (column 5 or txtSaupMyung) so it can be typed in.
                MainForm.SaupkihoAdd(Code)


                If WhLoc = 1 Then
                    .SetActiveCell(i, 5)

                Else

                    MainForm.txtSaupMyung.Focus()
                End If

                Return False
            End If
        End With


        JhChkQuery = True

    End Function

    ''' <summary>
    ''' Empties the history sheet first and then the entry sheet. Both keep their rows and
    ''' formatting because only data is cleared, and each returns to its first cell.
    ''' </summary>
    Friend Sub Init()
        Dim iniSheet As FarPoint.Win.Spread.SheetView


        iniSheet = sprJubsu.Sheets(1)

        With iniSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .SetActiveCell(0, 0)
        End With

        '~~~ 접수정보 스프레드

        iniSheet = sprJubsu.Sheets(0)

        With iniSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .SetActiveCell(0, 0)
        End With

    End Sub
    ''' <summary>
    ''' Inserts a new row at the top of sheet 0 and fills it from the host's controls. Columns 0–6
    ''' are always written; later columns depend on the category.
    ''' </summary>
    Friend Sub BohumAdd()

        Dim i As Integer
        Dim lastAuto As Integer

        Dim sheet As FarPoint.Win.Spread.SheetView

        sheet = sprJubsu.Sheets(0)

        lastAuto = sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        For i = 0 To lastAuto
            If sheet.Cells(i, 0).Text <> "" Then
                If Val(Replace(sheet.Cells(i, 0).Text, "-", "")) < Val(Replace(MainForm.dtpchYmd.Text, "-", "")) Then Exit For
            End If
        Next i
        ' AddRows pushes every existing row down by one, so the new entry always becomes row 0.
        ' That is the row the click and Kjupsu logic treat as current.
        sheet.AddRows(0, 1)

        sheet.Cells(0, 0).Text = MainForm.dtpchYmd.Text
        sheet.Cells(0, 1).Text = MainForm.cmbKwangae.Text
        sheet.Cells(0, 2).Text = MainForm.txtPiboname.Text
        sheet.Cells(0, 3).Text = MainForm.txtSaupkiho.Text
        sheet.Cells(0, 4).Text = MainForm.cmbYuhyung.Text
        sheet.Cells(0, 5).Text = MainForm.txtSaupMyung.Text
        sheet.Cells(0, 6).Text = MainForm.txtJungNo.Text


        ' Reads the category from the first two characters of cmbYuhyung, which therefore must
        ' hold at least two characters or Substring throws. 05 adds column 7, 07 adds columns
        ' 11–14, 18 and 19, 08 adds columns 11–14, and other categories add nothing.
        Select Case Val(MainForm.cmbYuhyung.Text.Substring(0, 2))
            Case 4

            Case 5

                sheet.Cells(0, 7).Text = MainForm.cmbJogbl.Text
            Case 6

            Case 7

                sheet.Cells(0, 11).Text = MainForm.txtUpcheMyung.Text
                sheet.Cells(0, 12).Text = MainForm.txtSungKiho.Text
                sheet.Cells(0, 13).Text = MainForm.mtxtSDate.Text
                sheet.Cells(0, 14).Text = MainForm.txtJungNo.Text
                sheet.Cells(0, 18).Text = MainForm.txtAcceptNO.Text
                sheet.Cells(0, 19).Text = MainForm.txtVouchNO.Text
            Case 8

                sheet.Cells(0, 11).Text = MainForm.txtUpcheMyung.Text
                sheet.Cells(0, 12).Text = MainForm.txtSungKiho.Text
                sheet.Cells(0, 13).Text = MainForm.mtxtSDate.Text
                sheet.Cells(0, 14).Text = MainForm.mtxtADate.Text
            Case Else


        End Select

    End Sub
    ''' <summary>
    ''' Copies a sheet-0 row back into the host's controls. Columns are looked up by the names
    ''' written here, so the sheet's columns must carry exactly these names.
    ''' </summary>
    Private Sub sprJubsu_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJubsu.CellDoubleClick
        Dim i As Object
        Dim bohum As BohumData

        bohum = Nothing

        With sprJubsu.Sheets(0)

            bohum.jYmd = .Cells(e.Row, .Columns("적용일자").Index).Value
            bohum.Kwangae = .Cells(e.Row, .Columns("관계").Index).Value
            bohum.PiboName = .Cells(e.Row, .Columns("가입자명").Index).Value
            bohum.SaupKiho = .Cells(e.Row, .Columns("사업기호").Index).Value
            bohum.Yuhyung = Strings.Left(.Cells(e.Row, .Columns("유형").Index).Value, 1)
            bohum.SaupMyung = .Cells(e.Row, .Columns("사업자명칭").Index).Value
            bohum.JungNo = .Cells(e.Row, .Columns("증번호").Index).Value
            bohum.Jongbl = Strings.Left(.Cells(e.Row, .Columns("종별").Index).Value, 1)
            bohum.SisulKiho = .Cells(e.Row, .Columns("시설기호").Index).Value
            bohum.SisulMyung = .Cells(e.Row, .Columns("시설명칭").Index).Value
            bohum.UpcheMyung = .Cells(e.Row, .Columns("업체명").Index).Value
            bohum.SungKiho = .Cells(e.Row, .Columns("성립기호").Index).Value
            bohum.SagoYmd = .Cells(e.Row, .Columns("사고일자").Index).Value
            bohum.SagoTime = .Cells(e.Row, .Columns("사고시간").Index).Value
            bohum.AcceptNo = .Cells(e.Row, .Columns("자보접수번호").Index).Value
            bohum.VouchNo = .Cells(e.Row, .Columns("자보지급보증번호").Index).Value
            bohum.CarNum = .Cells(e.Row, .Columns("업체명").Index).Value
            bohum.GahaeMyung = .Cells(e.Row, .Columns("성립기호").Index).Value
            bohum.bsDate = .Cells(e.Row, .Columns("사고일자").Index).Value
            bohum.siDate = .Cells(e.Row, .Columns("사고시간").Index).Value
            bohum.SanjeHuyu = .Cells(e.Row, .Columns("산재후유").Index).Value
        End With

        With MainForm
            ' An empty date keeps the host's current date value instead of being overwritten.
            If Trim(bohum.jYmd & "") <> "" Then .dtpchYmd.value = bohum.jYmd

            With .cmbYuhyung
                For i = 0 To (.items.count - 1)
                    ' The item matches when its first two characters equal "0" plus the stored
                    ' first character of the category, so "5 ..." selects the item starting "05".
                    ' No match leaves the current selection.
                    If (Strings.Left(.items(i).value, 2) = "0" & bohum.Yuhyung) Then
                        .selecteditem = .items(i)
                        Exit For
                    End If
                Next
            End With

            With .cmbKwangae
                For i = 0 To .items.count - 1
                    ' The whole cell value gets a "0" prefix here, so only a one-character value
                    ' such as "1" (giving "01") can match an item.
                    If ("0" & bohum.Kwangae = Strings.Left(.items(i).value, 2)) Then
                        .selecteditem = .items(i)
                        Exit For
                    End If
                Next
            End With

            .txtPiboname.text = bohum.PiboName
            .txtSaupkiho.text = bohum.SaupKiho
            .txtSaupMyung.text = bohum.SaupMyung
            .txtJungNo.text = bohum.JungNo

            With .cmbJogbl
                For i = 0 To .items.count - 1
                    ' Item and cell are compared on their first character only.
                    If (bohum.Jongbl = Strings.Left(.Items(i).value, 1)) Then
                        .SelectedItem = .Items(i)
                        Exit For
                    End If
                Next
            End With

            .txtAcceptNO.text = bohum.AcceptNo
            .txtVouchNO.text = bohum.VouchNo
            .txtCarNumber.text = bohum.CarNum
            .txtGahaeMyung.text = bohum.GahaeMyung
            .mtxtJDate.text = bohum.SagoYmd
            .mtxtJTime.text = bohum.SagoTime
            .txtSungKiho.text = bohum.SungKiho
            .txtUpcheMyung.text = bohum.UpcheMyung
            .mtxtSDate.text = bohum.bsDate
            .mtxtADate.text = bohum.siDate

            ' Only the exact text "1" checks the box. Anything else, including an empty cell,
            ' clears it.
            If (bohum.SanjeHuyu = "1") Then
                .chkSanjeHuyu.checked = True
            Else
                .chkSanjeHuyu.checked = False
            End If
        End With
    End Sub
End Class
