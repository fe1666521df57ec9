' A popup that picks an insurance-type record, a date and a type code, for a chart number. The
' caller runs YuhyungLoad, which reads bh rows dated up to a given day, newest first. With no
' rows, one row, or only type 04/05 rows, it sets the result itself and closes the form. Otherwise
' it fills the grid and the user picks a row with double-click or Enter. That pick turns the shown
' type name back into its code and closes the form. The public fields SChymd and SYuhyung carry
' the result out.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmYuhyung
    ''' <summary>
    ''' Chosen date. YuhyungLoad or a row pick sets it, and it keeps its earlier value when neither
    ''' does.
    ''' </summary>
    Public SChymd As String
    Public SYuhyung As String

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmYuhyung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
        ' Starts on the first row so Enter works without clicking.
        Me.sprYuhyung.ActiveSheet.SetActiveCell(0, 0)
        Me.sprYuhyung.Focus()
    End Sub

    Private Sub frmYuhyung_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Public Function YuhyungLoad(ByVal Chart As String, ByVal Ymd As String, ByRef Gunsu As Integer) As Boolean
        Dim strSQL As String
        Dim cDt As DataTable = Nothing
        Dim ii As Integer
        Dim ch As String
        Dim CNT As Integer
        Dim YYMM As String
        Dim YUHYUNG As String
        Dim SAUPKIHO As String
        Dim SAUPMYUNG As String
        Dim JUNGNO As String
        Dim JONGBL As String
        Dim RtnRow As DataRow()
        Dim ShtRow As Long
        Dim Sht As FarPoint.Win.Spread.SheetView
        Dim YuhyungFirst As String = ""
        Dim ChymdFirst As String = ""
        Dim isOne As Boolean = False
        Dim isMore As New Boolean
        isMore = False
        Dim VRow As DataRow
        strSQL = " SELECT bh_chymd, bh_yuhyung, bh_saupkiho, bh_jungno, bh_jongbl FROM bh "
        ' Backslashes and single quotes are doubled before the text goes inside the quoted SQL
        ' literal. The same is done for Ymd.
        strSQL = strSQL & " WHERE bh_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
        strSQL = strSQL & " AND bh_chymd <= '" & Replace(Replace(Ymd, "\", "\\"), "'", "''") & "' "
        ' Newest first, so the first row read gives ChymdFirst and YuhyungFirst.
        strSQL = strSQL & " ORDER BY bh_chymd DESC "

        cDt = My_SELECT(myCon, strSQL, WSREC.DBDir)
        ' No history: Gunsu is 0, the function returns False and the form closes.
        If cDt.Rows.Count = 0 Then
            Gunsu = 0
            cDt = Nothing
            YuhyungLoad = False
            Me.Close()
            Exit Function
        End If

        YuhyungLoad = True

        CNT = cDt.Rows.Count
        RtnRow = cDt.Select
        ' A single row is picked directly and the grid is never filled.
        If CNT = 1 Then
            SChymd = Trim(RtnRow(0).Item("bh_chymd") & "")
            SYuhyung = Trim(RtnRow(0).Item("bh_yuhyung") & "")
            Gunsu = 1
            cDt = Nothing
            YuhyungLoad = True
            Me.Close()
            Exit Function
        End If

        ShtRow = 0
        Sht = Me.sprYuhyung.ActiveSheet
        Gunsu = CNT
        Sht.RowCount = CNT
        For Each VRow In cDt.Rows
            YYMM = Trim(VRow("bh_chymd") & "")
            YUHYUNG = Trim(VRow("bh_yuhyung") & "")
            SAUPKIHO = Trim(VRow("bh_saupkiho") & "")
            JUNGNO = Trim(VRow("bh_jungno") & "")
            JONGBL = Trim(VRow("bh_jongbl") & "")
            ' Keeps the newest non-blank values. A later row fills them only if earlier rows were
            ' blank.
            If Trim(YuhyungFirst) = "" Then
                YuhyungFirst = Trim(YUHYUNG)
            End If
            If Trim(ChymdFirst) = "" Then
                ChymdFirst = Trim(YYMM)
            End If
            ' isOne marks that some row is 04 or 05, and isMore that some row has any other code.
            ' Rows 04, 05, 04 give isOne only, so the newest is picked automatically. Rows 04, 06
            ' set both flags, so the grid stays for the user.
            Select Case Trim(YUHYUNG)
                Case "04", "05"
                    isOne = True
                Case Else
                    isMore = True

            End Select
            SAUPMYUNG = SaupkihoNameSeek(myCon, SAUPKIHO, "")
            Sht.Cells(ShtRow, 0).Text = Dtrim(YYMM)
            Sht.Cells(ShtRow, 1).Text = CodeMyungSeek("유형", YUHYUNG, False, "", False)
            Sht.Cells(ShtRow, 2).Text = SAUPKIHO
            Sht.Cells(ShtRow, 3).Text = SAUPMYUNG
            Sht.Cells(ShtRow, 4).Text = JUNGNO
            Sht.Cells(ShtRow, 5).Text = CodeMyungSeek("종별", JONGBL, False, "", False)
            ShtRow = ShtRow + 1
        Next
        Sht = Nothing
        cDt = Nothing

        ' Only in the all-04/05 case is Gunsu cut back to 1. Otherwise it stays CNT and the filled
        ' grid waits for a pick.
        If isOne = True And isMore = False Then
            SChymd = ChymdFirst
            SYuhyung = YuhyungFirst
            Gunsu = 1
            YuhyungLoad = True
            Me.Close()
        End If
    End Function
    Private Sub sprYuhyung_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYuhyung.CellDoubleClick
        If e.RowHeader = True Then Exit Sub
        Dim Sht = Me.sprYuhyung.ActiveSheet
        ' Removes the dashes from the shown date to store it.
        SChymd = Replace(Sht.Cells(e.Row, 0).Text, "-", "")
        If Trim(Sht.Cells(e.Row, 0).Text) = "" Then Exit Sub
        ' Turns the shown type name back into its code. An unmatched name leaves SYuhyung as it
        ' was. Both "의료급여" and "의급" give 05 here.
        Select Case Trim(Sht.Cells(e.Row, 1).Text)
            Case "보험"
                SYuhyung = "04"
            Case "의료급여", "의급"
                SYuhyung = "05"
            Case "일반"
                SYuhyung = "06"
            Case "자보"
                SYuhyung = "07"
            Case "산재"
                SYuhyung = "08"
            Case "보험100%"
                SYuhyung = "09"
        End Select
        Sht = Nothing
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter picks the active row the same way as double-click, but without the "의급" case. Other
    ''' keys do nothing.
    ''' </summary>
    Private Sub sprYuhyung_KeyDown(sender As Object, e As KeyEventArgs) Handles sprYuhyung.KeyDown
        Dim GridRow As Integer
        Dim Sht = Me.sprYuhyung.ActiveSheet
        GridRow = Sht.ActiveRowIndex
        Select Case e.KeyCode
            Case Keys.Enter
                If Trim(Sht.Cells(GridRow, 0).Text) = "" Then Exit Sub
                SChymd = Replace(Sht.Cells(GridRow, 0).Text, "-", "")
                Select Case Trim(Sht.Cells(GridRow, 1).Text)
                    Case "보험"
                        SYuhyung = "04"
                    Case "의료급여"
                        SYuhyung = "05"
                    Case "일반"
                        SYuhyung = "06"
                    Case "자보"
                        SYuhyung = "07"
                    Case "산재"
                        SYuhyung = "08"
                    Case "보험100%"
                        SYuhyung = "09"
                End Select
                Me.Close()
        End Select
        Sht = Nothing
    End Sub

    Private Sub sprYuhyung_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYuhyung.CellClick

    End Sub
End Class
