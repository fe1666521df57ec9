' Shows one person's exam eligibility in a dialog and lets the user choose which exam items to
' send back to the owning frmJupsu. When gubun is "접수실", loading fills the person fields from the
' first row of ijDataList and turns on only the check boxes whose pattern code appears in
' gjDataList. Each enabled box keeps its ExamGumjinRow in Tag. On OK, the tagged boxes are walked
' in a fixed order and each is passed to public_Main.GetCheckGumjinList, which fills public_Main's
' sprGumjin sheet.
Imports pelnodexModels
Imports DevExpress.XtraEditors

Public Class frmExamCheck2
    Private ServiceType As String
    Private ijDataList As ExamInjukDataList
    Private gjDataList As ExamGumjinDataList
    Private sgDataList As ExamSugumDataList
    Private examArgs As CheckExamArgs
    Private gubun As String
    Private ejAuto As Integer

    ''' <summary>
    ''' The owning form that receives the chosen exam rows; it is also passed on to the detail
    ''' dialog.
    ''' </summary>
    Private WithEvents public_Main As frmJupsu

    Public Sub New(ServiceType As String, ijDataList As ExamInjukDataList, gjDataList As ExamGumjinDataList, sgDataList As ExamSugumDataList, frmJupsu As frmJupsu, gubun As String, ejAuto As Integer, examArgs As CheckExamArgs)
        Me.ServiceType = ServiceType
        Me.ijDataList = ijDataList
        Me.gjDataList = gjDataList
        Me.sgDataList = sgDataList
        Me.gubun = gubun
        Me.ejAuto = ejAuto
        Me.examArgs = examArgs

        InitializeComponent()

        Me.public_Main = frmJupsu
    End Sub

    Private Sub frmExamCheck2_Load(sender As Object, e As EventArgs) Handles Me.Load
        If gubun = "접수실" Then
            ExamIjLoad()
            ExamGjLoad()
        End If
    End Sub

    Private Sub ExamIjLoad()
        If ijDataList.InjukRows.Count = 0 Then Exit Sub

        ' Only the first row is shown; the early exit above guarantees it exists.
        Dim ijRow As ExamInjukRow = ijDataList.InjukRows.FirstOrDefault()
        Dim result As String = ""
        Dim examCode As String = ServiceType

        If examArgs.Jumin <> "" Then
            ' Val drops leading zeros and the pattern pads them back, so "0101011234567" shows as
            ' "010101-1234567".
            result = Format(Val(examArgs.Jumin), "000000-0000000") '변수에 담아주고
        End If

        txtName.Text = Trim(ijRow.ObjectFullName & "")
        txtYYYY.Text = Trim(ijRow.BusinessYear & "")
        txtJumin.Text = result

        ' ServiceType picks the radio option; any value other than "1", "2" or "3" leaves every
        ' option unchecked.
        If examCode <> "" Then
            Select Case examCode
                Case "1"
                    optIlban.Checked = True
                Case "2"
                    optInfant.Checked = True
                Case "3"
                    optYouth.Checked = True
            End Select
        End If
    End Sub

    Private Sub ExamGjLoad()
        If gjDataList.GumjinRows.Count = 0 Then Exit Sub

        For i As Integer = 0 To gjDataList.GumjinRows.Count - 1
            Dim gumjinRow As ExamGumjinRow = gjDataList.GumjinRows(i)

            ' This rewrites the row's own fields for display. The same row objects are later
            ' handed to public_Main and to frmExamCheck, so they receive the converted text.
            ' HcTargetPatternCode is left unchanged, so the next call can still match on it.
            ChangeValueToStr(gumjinRow)

            ExamGjEnable(gumjinRow)
        Next
    End Sub

    ''' <summary>
    ''' Enables the boxes for a row's pattern code and stores the row in their Tag. If two rows
    ''' share a code, the later one replaces the earlier Tag. Codes with no branch and unlisted
    ''' codes enable nothing.
    ''' </summary>
    Private Sub ExamGjEnable(gj As ExamGumjinRow)
        Select Case gj.HcTargetPatternCode
            Case "A0"
                chkA001.Enabled = True
                chkA001.Tag = gj
            Case "A5"
            Case "B0"
            Case "C1"
            Case "D1"
                chkD104.Enabled = True
                chkD115.Enabled = True
                chkD104.Tag = gj
                chkD115.Tag = gj
            Case "D2"
                chkD205.Enabled = True
                chkD217.Enabled = True
                chkD205.Tag = gj
                chkD217.Tag = gj
            Case "D3"
                chkD306.Enabled = True
                chkD306.Tag = gj
            Case "D4"
                chkD408.Enabled = True
                chkD408.Tag = gj
            Case "D5"
                chkD507.Enabled = True
                chkD507.Tag = gj
            Case "D6"
            Case "D7"
                chkD709.Enabled = True
                chkD709.Tag = gj
            Case "ZZ"
                chkZZ.Enabled = False
                chkZZ.Tag = gj
        End Select
    End Sub

    ''' <summary>
    ''' The sheet is cleared first. Rows are then numbered from 0 with no gaps, because row only
    ''' advances when a box actually held an ExamGumjinRow. The fixed call order sets the sheet
    ''' order, with D408 placed after D709.
    ''' </summary>
    Private Sub GumJinOrderAdd()
        If flPanel.Controls.Count() = 0 Then Exit Sub

        Dim row As Integer = 0

        public_Main.sprGumjin.Sheets(0).RowCount = 0

        If GumjinAdd(chkA001, row) Then row += 1
        If GumjinAdd(chkD104, row) Then row += 1
        If GumjinAdd(chkD115, row) Then row += 1
        If GumjinAdd(chkD205, row) Then row += 1
        If GumjinAdd(chkD217, row) Then row += 1
        If GumjinAdd(chkD306, row) Then row += 1
        If GumjinAdd(chkD507, row) Then row += 1
        If GumjinAdd(chkD709, row) Then row += 1
        If GumjinAdd(chkD408, row) Then row += 1
        If GumjinAdd(chkZZ, row) Then row += 1
    End Sub

    Private Function GumjinAdd(chk As CheckEdit, row As Integer) As Boolean
        ' A box whose pattern code never appeared keeps an empty Tag and is skipped.
        If TypeOf chk.Tag IsNot ExamGumjinRow Then
            Return False
        Else
            Dim cj As ExamGumjinRow = chk.Tag

            Dim sebuYuhyung As String = GetSebuYuhyung(chk.Name)

            ' Checking A001 always forces ZZ to be sent as checked.
            If chk.Name = "chkZZ" Then
                If chkA001.Checked = True Then
                    chk.Checked = True
                End If
            End If

            ' Unchecked tagged boxes are passed as well, with chk.Checked set to False.
            public_Main.GetCheckGumjinList(cj, chk.Checked, row, sebuYuhyung)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Takes the last two characters of the box name: "chkD104" gives "04", while "chkZZ" gives "".
    ''' </summary>
    Private Function GetSebuYuhyung(chkName As String) As String
        Dim value As String = Microsoft.VisualBasic.Right(chkName, 2)

        If value = "ZZ" Then
            Return ""
        Else
            Return value
        End If
    End Function

    ''' <summary>
    ''' Sets boxes from outside using the row's pattern code. ZZ and codes with no branch are
    ''' ignored.
    ''' </summary>
    Public Sub GetCheckGumjin(gj As ExamGumjinRow, chkBool As Boolean)
        Select Case gj.HcTargetPatternCode
            Case "A0"
                chkA001.Checked = chkBool
            Case "D1"
                chkD104.Checked = chkBool
                chkD115.Checked = chkBool
            Case "D2"
                chkD205.Checked = chkBool
                chkD217.Checked = chkBool
            Case "D3"
                chkD306.Checked = chkBool
            Case "D5"
                chkD507.Checked = chkBool
            Case "D7"
                chkD709.Checked = chkBool
            Case "D4"
                chkD408.Checked = chkBool
        End Select
    End Sub

    Private Sub btnDetail_Click(sender As Object, e As EventArgs) Handles btnDetail.Click
        ' Opens the detail dialog modally. It receives the same lists and this form, plus the mode
        ' "검진조회".
        Dim frm As New frmExamCheck(ServiceType, ijDataList, gjDataList, sgDataList, public_Main, "검진조회", 0, Me)

        frm.ShowDialog()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' In any other mode OK does nothing and the dialog stays open.
        If gubun = "접수실" Then
            GumJinOrderAdd()
            Me.Close()
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub ChangeValueToStr(gj As ExamGumjinRow)
        Dim valueToStr = Function(value As Object) As String
                             If value = "1" Then
                                 Return "대상"
                             ElseIf value = "0" Then
                                 Return "비대상"
                             Else
                                 Return ""
                             End If
                         End Function

        With gj
            ' Unmatched codes keep their raw value.
            If .PyamPayPatternCode = "1" Then
                .PyamPayPatternCode = "건강보험"
            ElseIf .PyamPayPatternCode = "2" Then
                .PyamPayPatternCode = "의료급여"
            ElseIf .PyamPayPatternCode = "3" Then
                .PyamPayPatternCode = "학교밖청소년"
            End If

            If .SbaRatCode = "00" Then
                .SbaRatCode = "무료"
            ElseIf .SbaRatCode = "10" Then
                .SbaRatCode = "10%"
            End If

            If .Symd <> "" Then
                ' For example, "20240115" becomes "2024년 01월 15일".
                .Symd = Format(Val(.Symd), "0000년 00월 00일")
            End If

            If .Eymd <> "" Then
                .Eymd = Format(Val(.Eymd), "0000년 00월 00일")
            End If
        End With
    End Sub
End Class
