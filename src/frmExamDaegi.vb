' Shows the day's active health-checkup receptions in a spread grid and lets staff cancel one from
' a right-click menu. The list reads exam_jupsu joined to exam_injuk for the date that
' MainForm.JupYmd leaves in the variable passed to it. A cancel runs in a fixed order: mark the
' reception cancelled, write a log entry, clear the matching jd link, cancel its checkup orders,
' delete the day's exam_yk row, then reload the grid. MainForm must be assigned before any of
' these methods run.
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread

Public Class frmExamDaegi
    ''' <summary>
    ''' Declared without a type, so JupYmd and SaveExamLog are resolved at run time against whatever
    ''' object is assigned here.
    ''' </summary>
    Public MainForm

    Sub New(ByVal frmJupsu As frmJupsu)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    Friend Sub SprExamDaegiListLoad()
        ' When checkup use is switched off, the method returns without touching the grid.
        If modCommon.BaseListR.검진실.검진사용 = False Then Exit Sub
        Dim ykYmd As String
        Dim Sql As String
        Dim myTable As DataTable
        Dim mySheet As SheetView
        Dim rowIndex As Integer

        ykYmd = ""
        MainForm.JupYmd(ykYmd)

        ' Only uncancelled receptions are listed: ej_dc '0'. ExamJupsuCancel sets ej_dc to '1',
        ' which is why a cancelled row drops out on reload.
        Sql = String.Format(vbCrLf &
                    "SELECT * FROM exam_injuk INNER JOIN exam_jupsu on ei_auto = ej_eiauto " & vbCrLf &
                    "WHERE ej_ymd = '{0}' AND ej_dc = '0' ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(ykYmd & ""))

        myTable = modCommon.My_SELECT(myCon, Sql, "exam")

        mySheet = sprExamDaegi.Sheets(0)
        rowIndex = 0
        ' The list reloads on the window's timer: the picked reception stays picked.
        Dim keep As New clsSpread.Remember(mySheet, mySheet.Columns("Auto").Index, False)
        ' Remember is keyed on the Auto column. FixRows(True) must run before the rows are cleared
        ' and FixRows(False) after they are refilled, so both calls need to stay around the
        ' rebuild.
        keep.FixRows(True)

        ' An empty result clears the grid and disposes the table before returning.
        If myTable.Rows.Count = 0 Then
            myTable.Dispose()
            mySheet.RowCount = 0
            Exit Sub
        End If

        ' Setting the count to zero first discards every old cell value, so no stale row survives
        ' when the new count is applied.
        mySheet.RowCount = 0
        mySheet.RowCount = myTable.Rows.Count

        sprExamDaegi.SuspendLayout()

        For Each myRow As DataRow In myTable.Rows
            Dim model As New ExamJupsuDaegiModel(myRow)

            ' Age is worked out against the reception date, not today's date, so a past date shows
            ' the age the person had on that day.
            Dim age As String = modCommon.AgeCalculate2(ykYmd, model.eiBirth)

            CellX(mySheet, rowIndex, "차트번호").Value = model.ejChart
            CellX(mySheet, rowIndex, "수진자명").Value = model.eiName
            CellX(mySheet, rowIndex, "유형").Value = model.ejYuhyung
            CellX(mySheet, rowIndex, "접수상태").Value = model.ejState
            CellX(mySheet, rowIndex, "성별").Value = model.eiSex
            CellX(mySheet, rowIndex, "나이").Value = age
            CellX(mySheet, rowIndex, "생년월일").Value = model.eiBirth
            CellX(mySheet, rowIndex, "사업년도").Value = model.eiYyyy
            CellX(mySheet, rowIndex, "지사명").Value = model.eiJisa
            CellX(mySheet, rowIndex, "증번호").Value = model.eiJungNo
            CellX(mySheet, rowIndex, "직역구분명").Value = model.eiGubun
            CellX(mySheet, rowIndex, "진단대상").Value = model.eiJindanTarget
            CellX(mySheet, rowIndex, "Auto").Value = model.ejAuto

            ' Fills the row's remaining checkup-status cells from the reception number and date.
            ' This must run after rowIndex points at the current row and before it is advanced.
            GetGumjinStateFromEjAuto(model.ejAuto, model.ejYmd, mySheet, rowIndex)
            rowIndex = rowIndex + 1
        Next

        sprExamDaegi.ResumeLayout()
        keep.FixRows(False)

        myTable.Dispose()
    End Sub

    Private Sub sprExamDaegi_CellClick(sender As Object, e As CellClickEventArgs) Handles sprExamDaegi.CellClick
        ' Only a right click on a data cell opens the menu; header clicks and left clicks are
        ' ignored.
        If (e.ColumnHeader = False And e.Button = Windows.Forms.MouseButtons.Right) Then
            cmsExam.Show(MousePosition)
        End If
    End Sub

    Private Sub tsmExamCancel_Click(sender As Object, e As EventArgs) Handles tsmExamCancel.Click
        Dim mySheet As SheetView = sprExamDaegi.Sheets(0)
        Dim ejAuto As Integer = 0
        Dim suName As String = CellX(mySheet, mySheet.ActiveRowIndex, "수진자명").Value
        Dim chart As String = CellX(mySheet, mySheet.ActiveRowIndex, "차트번호").Value
        Dim ymd As String = ""
        MainForm.JupYmd(ymd)

        ' A blank Auto cell leaves ejAuto at 0, so the check below skips both the prompt and the
        ' cancellation.
        If Trim(CellX(mySheet, mySheet.ActiveRowIndex, "Auto").Value & "") <> "" Then
            ejAuto = CInt(CellX(mySheet, mySheet.ActiveRowIndex, "Auto").Value)
        End If

        If ejAuto > 0 Then
            If modCommon.Msg(suName & "님의 검진접수를 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                ExamJupsuCancel(ejAuto, chart, ymd)

                SprExamDaegiListLoad()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each statement runs separately, so a failure partway leaves the earlier updates in place.
    ''' </summary>
    Private Sub ExamJupsuCancel(ejAuto As Integer, chart As String, ymd As String)
        Dim Sql As String = String.Format(vbCrLf &
            "UPDATE exam_jupsu SET " & vbCrLf &
            "ej_dc = '1', " & vbCrLf &
            "ej_dcuser = '{0}', " & vbCrLf &
            "ej_dcdate = DATE_FORMAT(NOW(), '%Y%m%d%H%i%s')" & vbCrLf &
            "WHERE ej_auto = {1} ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(modEMRJupsu.jUsrR.ID & ""), ejAuto)

        modCommon.My_EXECUTE(myCon, Sql, "exam")
        MainForm.SaveExamLog("exam_jupsu", CType(30, SaveLogKind), ejAuto, "ej_auto") '접수취소

        jdJupsuCancel(chart, ymd, ejAuto)

        'exam_yk는 삭제 시킴.
        ExamYkDelete(chart, ymd)
    End Sub

    Private Sub jdJupsuCancel(chart As String, ymd As String, ejAuto As Integer)
        Dim Sql As String
        Dim myTable As DataTable

        ' The jd visit is found by date, chart and jd_etc23 holding the reception number. When
        ' several rows match, only the first has its link fields cleared.
        Sql = String.Format(" " & vbCrLf &
            "SELECT jd_auto, jd_etc23 FROM jd WHERE jd_ymd = '{0}' AND jd_chart = '{1}' AND jd_etc23 = '{2}'", MySql.Data.MySqlClient.MySqlHelper.EscapeString(ymd & ""), MySql.Data.MySqlClient.MySqlHelper.EscapeString(chart & ""), ejAuto)
        myTable = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
        'jd_etc23을 참조하여 해당 jd_etc23 값이 있으면 삭제
        If myTable.Rows.Count > 0 Then
            Dim jdAuto As Integer = CInt(myTable.Rows(0)("jd_auto"))
            Sql = String.Format(vbCrLf &
                "UPDATE jd SET jd_etc23 = '', " & vbCrLf &
                "jd_etc24 = '' " & vbCrLf &
                "WHERE jd_auto = {0} ", jdAuto)
            modCommon.My_EXECUTE(myCon, Sql, WSREC.DBDir)

        End If

        ' Checkup orders are cancelled whether or not a jd row was found.
        Sql = String.Format(vbCrLf &
            "UPDATE exam_gumjinorder SET  " & vbCrLf &
            "go_dc = '1', " & vbCrLf &
            "go_dcuser = '{0}',  " & vbCrLf &
            "go_dcdate = DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') " & vbCrLf &
            "WHERE go_ejauto = {1} ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(modEMRJupsu.jUsrR.ID & ""), ejAuto)
        modCommon.My_EXECUTE(myCon, Sql, "exam")

        myTable.Dispose()
    End Sub

    Private Sub ExamYkDelete(chart As String, ymd As String)
        Dim Sql As String
        Dim ykAuto As Integer

        ' A result of 0 means no exam_yk record exists for this chart and date, so nothing is
        ' deleted.
        ykAuto = GetGumjinYkAuto(chart, ymd, False)

        If ykAuto <> 0 Then
            Sql = String.Format(vbCrLf &
                        "DELETE FROM exam_yk WHERE ey_ykauto = {0}", ykAuto)
            modCommon.My_EXECUTE(myCon, Sql, "exam")
        End If
    End Sub

    Private Sub sprExamDaegi_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprExamDaegi.TextTipFetch
        Dim mySheet As SheetView

        mySheet = sprExamDaegi.ActiveSheet
        ' Tips appear only for these two columns, and only when the trimmed text contains a line
        ' break. Single-line text shows no tip.
        If e.Column = mySheet.Columns("일반검진").Index Or e.Column = mySheet.Columns("검사항목").Index Then
            Dim tooltip As String = Trim(sprExamDaegi.ActiveSheet.Cells(e.Row, e.Column).Value & "")

            If tooltip <> "" Then
                If tooltip.Contains(vbCrLf) Then
                    e.TipText = tooltip
                    e.ShowTip = True
                End If
            End If
        End If
    End Sub
End Class
