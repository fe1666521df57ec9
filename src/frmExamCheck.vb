' Shows one exam subject's details and a stack of UserGumjinInfo panels in flPanel, then reports
' each panel's checked state back to a calling form. When gubun is "접수실" or "검진조회" the data comes
' from the lists passed to the constructor. Otherwise it is read from exam_injuk and exam_gumjin
' through ejAuto. The fields must be set before the form loads, because the Load handler picks the
' source from gubun. On OK, gubun also decides whether results go to frmJupsu or to frmExamCheck2.
Imports pelnodexModCommon

Public Class frmExamCheck

    Private ServiceType As String
    Private ijDataList As ExamInjukDataList
    Private gjDataList As ExamGumjinDataList
    Private sgDataList As ExamSugumDataList
    ''' <summary>
    ''' Chooses both the data source at load and the target of btnOk; values other than the two
    ''' literals take the database path and send nothing on OK.
    ''' </summary>
    Private gubun As String
    Private ejAuto As Integer

    ''' <summary>
    ''' Receives the checked rows when gubun is "접수实".
    ''' </summary>
    Private WithEvents public_Main As frmJupsu
    ''' <summary>
    ''' Receives the checked rows when gubun is "검진조회". It is set only if the optional argument was
    ''' supplied.
    ''' </summary>
    Private WithEvents public_exam As frmExamCheck2

    Public Sub New(ServiceType As String,
                   ijDataList As ExamInjukDataList,
                   gjDataList As ExamGumjinDataList,
                   sgDataList As ExamSugumDataList,
                   frmJupsu As frmJupsu,
                   gubun As String,
                   ejAuto As Integer,
                   Optional frmExamCheck2 As Object = Nothing)
        Me.ServiceType = ServiceType
        Me.ijDataList = ijDataList
        Me.gjDataList = gjDataList
        Me.sgDataList = sgDataList
        Me.gubun = gubun
        Me.ejAuto = ejAuto
        InitializeComponent()

        public_Main = frmJupsu
        ' The argument is typed Object, so it is cast here. A value of another type throws
        ' InvalidCastException.
        If Not frmExamCheck2 Is Nothing Then
            public_exam = CType(frmExamCheck2, frmExamCheck2)
        End If


    End Sub

    ''' <summary>
    ''' Sets only gubun and ejAuto and leaves the data lists Nothing, so it fits the database load
    ''' path.
    ''' </summary>
    Public Sub New(gubun As String, ejAuto As Integer)
        Me.gubun = gubun
        Me.ejAuto = ejAuto

        InitializeComponent()
    End Sub

    Private Sub frmExamCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If gubun = "접수실" Or gubun = "검진조회" Then

            ExamIjLoad()

            ExamGjLoad()
        Else

            ' Resolves the exam_injuk key from ejAuto. Both database loads depend on it.
            Dim eiAuto As Integer = GetExamInjukAuto(ejAuto)

            ExamIjLoadFromDB(eiAuto)
            ExamGjLoadFromDB(eiAuto, ejAuto)
        End If

    End Sub


    Private Sub ExamIjLoad()
        If ijDataList.InjukRows.Count <> 0 Then

            ' Only the first subject row is shown, even when the list holds several.
            Dim ijRow As ExamInjukRow = ijDataList.InjukRows.FirstOrDefault

            txtName.Text = Trim(ijRow.ObjectFullName & "")
            txtSaup.Text = Trim(ijRow.BusinessYear & "")
            txtJisa.Text = Trim(ijRow.BranchName & "")
            txtJungNo.Text = Trim(ijRow.HealthInsuranceNumber & "")
            txtJik.Text = Trim(ijRow.HealthCareClassificationName & "")
            txtJindan.Text = Trim(ijRow.InsuranceSubscriberType & "")
            txtBigo.Text = Trim(ijRow.Message & "")
        End If


    End Sub

    Private Sub ExamIjLoadFromDB(eiAuto As Integer)
        Dim Sql As String = vbCrLf &
                    "SELECT * FROM exam_injuk " & vbCrLf &
                    "WHERE ei_auto = {0} "

        Sql = String.Format(Sql, eiAuto)

        Dim dt As DataTable = My_SELECT(myCon, Sql, "exam")


        If dt.Rows.Count > 0 Then
            With dt.Rows(0)

                txtName.Text = Trim(.Item("ei_name") & "")
                txtSaup.Text = Trim(.Item("ei_yyyy") & "")
                txtJisa.Text = Trim(.Item("ei_jisa") & "")
                txtJungNo.Text = Trim(.Item("ei_jungno") & "")
                txtJik.Text = Trim(.Item("ei_gubun") & "")
                txtJindan.Text = Trim(.Item("ei_jindan_target") & "")
                ' The table has no message column to show, so the remark box is cleared.
                txtBigo.Text = ""

            End With
        End If

        dt.Dispose()
    End Sub

    Private Sub ExamGjLoad()

        If gjDataList.GumjinRows.Count <> 0 Then
            ' Counts how many payment rows have been looked up. It stops lookups once they equal
            ' SugumRows.Count, though GetSginfo still searches the whole list. Example: with rows
            ' A0(Y), ZZ(N), D1(Y) and two payment rows, A0 and D1 each get a lookup and the count
            ' ends at 2.
            Dim sgReadCount As Integer = 0


            For i = 0 To gjDataList.GumjinRows.Count - 1
                Dim gjRow As ExamGumjinRow = gjDataList.GumjinRows.Item(i)

                Dim sgRow As ExamSugumRow = Nothing
                If gjRow.Sugumyn = "Y" And sgDataList.SugumRows.Count > sgReadCount Then
                    sgRow = GetSginfo(gjRow.HcTargetPatternCode, sgDataList.SugumRows)
                    sgReadCount += 1
                End If
                ' sgRow stays Nothing when Sugumyn is not "Y" or when the lookup limit is reached.
                Dim UC_GjInfo As New UserGumjinInfo(gjRow, sgRow, ServiceType)
                UC_GjInfo.GumjinListLoad()
                UC_GjInfo.SugumListLoad()
                UC_GjInfo.SetFormHeight()
                flPanel.Controls.Add(UC_GjInfo)

            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns the first payment row whose HcKindCode matches the pattern code, or Nothing. For
    ''' example, A0 matches 01 or 02, and D1 matches 04 or 15. A5, B0, ZZ and unlisted codes never
    ''' match.
    ''' </summary>
    Private Function GetSginfo(pttnCode As String, sgRows As List(Of ExamSugumRow)) As ExamSugumRow
        Dim reRow As ExamSugumRow = Nothing
        For Each sgRow As ExamSugumRow In sgRows

            Select Case pttnCode

                Case "A0"
                    If sgRow.HcKindCode = "01" Or sgRow.HcKindCode = "02" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "A5"

                Case "B0"

                Case "C1"
                    If sgRow.HcKindCode = "03" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "D1"
                    If sgRow.HcKindCode = "04" Or sgRow.HcKindCode = "15" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "D2"
                    If sgRow.HcKindCode = "05" Or sgRow.HcKindCode = "16" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "D3"
                    If sgRow.HcKindCode = "06" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "D4"
                    If sgRow.HcKindCode = "08" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "D5"
                    If sgRow.HcKindCode = "07" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "D6"
                    If sgRow.HcKindCode = "11" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "D7"
                    If sgRow.HcKindCode = "09" Then
                        reRow = sgRow
                        Exit For
                    End If
                Case "ZZ"

            End Select

        Next

        Return reRow
    End Function

    Private Sub ExamGjLoadFromDB(eiAuto As Integer, ejAuto As Integer)
        Dim sgReadCount As Integer = 0
        Dim Sql As String = vbCrLf &
                    "SELECT * FROM exam_gumjin " & vbCrLf &
                    "WHERE eg_eiauto = {0} "

        Sql = String.Format(Sql, eiAuto)

        Dim dt As DataTable = My_SELECT(myCon, Sql, "exam")

        If dt.Rows.Count > 0 Then

            For Each dr As DataRow In dt.Rows
                ' The panel gets no row objects here. It fills itself from dr and ejAuto instead.
                Dim UC_GjInfo As New UserGumjinInfo(Nothing, Nothing, Nothing)
                UC_GjInfo.GumjinListLoadFromDB(dr, ejAuto)
                ' sgReadCount is the panel's position in the loop (0, 1, 2…). It is used as the
                ' index into that subject's payment data.
                UC_GjInfo.SugumListLoadFromDB(eiAuto, sgReadCount)
                UC_GjInfo.SetFormHeightFromDB()

                flPanel.Controls.Add(UC_GjInfo)
                sgReadCount += 1
            Next
        End If

        dt.Dispose()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form in every case. Only the two known gubun values push results first.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Select Case gubun
            Case "접수실"
                GumJinOrderAdd()
            Case "검진조회"
                GumjinCheckAdd()
        End Select

        Me.Close()
    End Sub

    Private Sub GumJinOrderAdd()

        If flPanel.Controls.Count = 0 Then Exit Sub
        Dim j As Integer = 0

        ' Clears the target grid so the rows below replace any earlier list instead of adding to
        ' it.
        public_Main.sprGumjin.Sheets(0).RowCount = 0

        ' Set once an A0 or A5 panel is checked. Every later ZZ panel is then forced to checked. A
        ' ZZ panel that comes earlier in flPanel is not affected. Example: A0 checked, then ZZ
        ' unchecked, so ZZ is sent as checked.
        Dim sbchk As Boolean = False
        For i As Integer = 0 To flPanel.Controls.Count - 1
            ' Assumes every control in flPanel is a UserGumjinInfo, as both load paths add only
            ' those.
            Dim gji As UserGumjinInfo = CType(flPanel.Controls.Item(i), UserGumjinInfo)

            Dim chk As Boolean = gji.GumjinCheck

            If (gji.gj.HcTargetPatternCode = "A0" Or gji.gj.HcTargetPatternCode = "A5") And chk Then
                sbchk = True
            End If

            If gji.gj.HcTargetPatternCode = "ZZ" And sbchk Then
                chk = True
            End If

            ' j is the running row position in frmJupsu. Every panel is sent, checked or not.
            public_Main.GetCheckGumjinList(gji.gj, chk, j, "")
            j += 1
        Next

    End Sub

    Private Sub GumjinCheckAdd()

        If flPanel.Controls.Count = 0 Then Exit Sub

        Dim sbchk As Boolean = False
        For i As Integer = 0 To flPanel.Controls.Count - 1
            Dim gji As UserGumjinInfo = CType(flPanel.Controls.Item(i), UserGumjinInfo)

            Dim chk As Boolean = gji.GumjinCheck

            If (gji.gj.HcTargetPatternCode = "A0" Or gji.gj.HcTargetPatternCode = "A5") And chk Then
                sbchk = True
            End If

            If gji.gj.HcTargetPatternCode = "ZZ" And sbchk Then
                chk = True
            End If

            ' Applies the same A0/A5 to ZZ rule as GumJinOrderAdd, but sends each panel to
            ' frmExamCheck2 with no row index.
            public_exam.GetCheckGumjin(gji.gj, chk)

        Next

    End Sub

End Class
