' This code runs the form-template editor: loading a template, its buttons, and the helpers that
' fill the attribute grids. On load and after every save or cancel, the screen is cleared,
' formsHistory runs, and OneFormLoad reloads form code "0000000001". OneFormLoad reads the newest
' matching ilbanform row and writes its two blob columns to temp files. The .ss7 file is loaded
' into sprForm, and the .xml file is read by xmlPropertyLoad into sprAttribute. btnSummit copies
' position values edited in sprProperty back into the selected sprAttribute row. atrrRowColUpdate
' keeps stored Row or Col values aligned with sheet indexes when rows or columns are inserted or
' deleted.
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModComSpread


Partial Public Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Sets white grid lines so they vanish in the preview, prints with headers hidden and the
    ''' sheet centred and fitted to one page, then restores headers and light gray grid lines for
    ''' editing.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        Dim noneGri, grayLine As GridLine
        Dim prf As SheetView

        noneGri = New GridLine(GridLineType.Flat, Color.White)
        grayLine = New GridLine(GridLineType.Flat, Color.LightGray)

        prf = sprForm.ActiveSheet

        prf.Protect = False

        prf.HorizontalGridLine = noneGri
        prf.VerticalGridLine = noneGri

        With sprForm.ActiveSheet.PrintInfo
            .Orientation = PrintOrientation.Portrait
            .ShowBorder = False
            .ShowColumnHeader = PrintHeader.Hide
            .ShowRowHeader = PrintHeader.Hide
            .Centering = Centering.Both

            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1
            .SmartPrintRules = New SmartPrintRulesCollection()
            ' Smart print starts at full scale and shrinks toward 0.1 in steps of 0.001 until the
            ' sheet fits the one-page-wide, one-page-tall limit set above.
            .SmartPrintRules.Add(New ScaleRule(ResetOption.All, 1.0F, 0.1F, 0.001F))
            .UseSmartPrint = True

            ' With Preview on, the PrintSheet call below opens a preview window instead of sending
            ' the sheet straight to the printer.
            .Preview = True
        End With

        sprForm.PrintSheet(0)

        ' The PrintInfo settings only hide headers in the printout, so visibility and gray grid
        ' lines are set again here for the editing view.
        prf = sprForm.ActiveSheet
        prf.Protect = False
        prf.ColumnHeader.Visible = True
        prf.RowHeader.Visible = True
        prf.HorizontalGridLine = grayLine
        prf.VerticalGridLine = grayLine

    End Sub

    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
        '양식 서식 설정 화면 종료
        Me.Dispose()

    End Sub

    Private Sub cmdForm_Click(sender As Object, e As EventArgs) Handles cmdForm.Click
        '서식 파일 생성 기능 숨김/표시
        If pnlSetting.Visible = True Then
            pnlSetting.Visible = False
        Else
            pnlSetting.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' If the required-attribute check fails, nothing happens. Otherwise the result of
    ''' FormSave(False) is not checked: the clear, history refresh and reload run even if the save
    ''' fails.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        '기존의 제목, 수정일자로 양식 저장 후 화면을 초기화 
        '필수로 입력되어야하는 항목의 속성이 입력되었는지 체크

        If MustAttributeListCheck() Then
            FormSave(False)
            FormClear()

            formsHistory()

            '조회 처리
            OneFormLoad("0000000001", "")
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        '현재 화면 초기화 후 첫번째 양식 표시
        FormClear()

        formsHistory()

        OneFormLoad("0000000001", "")

    End Sub

    ''' <summary>
    ''' The screen is cleared only when FormSave(True) succeeds, but OneFormLoad runs either way, so
    ''' the first form replaces whatever is on screen.
    ''' </summary>
    Private Sub btnNewSave_Click(sender As Object, e As EventArgs) Handles btnNewSave.Click

        '새로 생성후 기존 양식 초기화
        '필수로 입력되어야하는 항목의 속성이 입력되었는지 체크

        If MustAttributeListCheck() Then
            If FormSave(True) Then
                FormClear()
            End If

            formsHistory()

            '조회 처리
            OneFormLoad("0000000001", "")
        End If
    End Sub

    ''' <summary>
    ''' lblRow holds the index of the selected sprAttribute row. If it is not numeric, or is
    ''' negative, nothing is copied.
    ''' </summary>
    Private Sub btnSummit_Click(sender As Object, e As EventArgs) Handles btnSummit.Click

        '속성 입력 폼을 속성리스트로 붙임
        Dim Attr As FormAttribute
        Dim myIndex As Integer

        Attr = New FormAttribute
        myIndex = -1

        If IsNumeric(lblRow.Text) Then myIndex = CInt(lblRow.Text)
        If myIndex >= 0 Then

            '속성입력 창에서 속성 Record 정리(공란)
            Attr.Initialize()

            ' Column 1 of sprProperty rows 0 to 5 holds name, type, input type, row, col and size.
            ' A non-numeric row, col or size becomes 0.
            With sprProperty.ActiveSheet
                Attr.Name = Trim(.Cells(0, 1).Text)
                Attr.Type = Trim(.Cells(1, 1).Text)
                Attr.inputType = Trim(.Cells(2, 1).Text)

                Attr.Row = 0
                If IsNumeric(.Cells(3, 1).Text) Then
                    Attr.Row = CInt(.Cells(3, 1).Text)
                End If

                Attr.Col = 0
                If IsNumeric(.Cells(4, 1).Text) Then
                    Attr.Col = CInt(.Cells(4, 1).Text)
                End If

                Attr.Size = 0
                If IsNumeric(.Cells(5, 1).Text) Then
                    Attr.Size = CInt(.Cells(5, 1).Text)
                End If

            End With

            '속성리스트에 해당 index row 에 셋트
            With sprAttribute.ActiveSheet
                ' Only Row, Col and Size are written back. For example, lblRow "3" and property
                ' cell (3,1) "12" put 12 in the Row column of attribute row 3.
                .Cells(myIndex, .Columns("Row").Index).Text = Attr.Row
                .Cells(myIndex, .Columns("Col").Index).Text = Attr.Col
                .Cells(myIndex, .Columns("Size").Index).Text = Attr.Size

            End With

            '속성설정 스프레드 클리어
            With sprProperty.ActiveSheet
                ' Emptying the property grid means it shows nothing until another attribute is
                ' selected.
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
                .RowCount = 0

            End With
        End If

    End Sub

    ''' <summary>
    ''' sObj is the inserted or deleted index, and RowCol names the column to adjust ("Row" or
    ''' "Col"). An insert at 5 moves stored 5 to 6 and leaves 4 alone. A delete at 5 moves 7 to 6
    ''' and leaves 5 unchanged. Non-numeric cells count as 0, so an insert at 0 writes 1 into them.
    ''' </summary>
    Private Sub atrrRowColUpdate(ByVal sObj As Integer, RowCol As String, Optional isDelete As Boolean = False)

        Dim iRow As Integer
        Dim irowcol As Integer
        With sprAttribute.Sheets(0)
            For iRow = 0 To .RowCount - 1
                If IsNumeric(.Cells(iRow, .Columns(RowCol).Index).Value()) Then
                    irowcol = Val(.Cells(iRow, .Columns(RowCol).Index).Value())
                Else
                    irowcol = 0
                End If

                If isDelete Then
                    If irowcol > sObj Then
                        .Cells(iRow, .Columns(RowCol).Index).Value() = irowcol - 1
                    End If
                Else
                    If irowcol >= sObj Then
                        .Cells(iRow, .Columns(RowCol).Index).Value() = irowcol + 1
                    End If
                End If
            Next iRow
        End With

    End Sub

    ''' <summary>
    ''' Headers are labelled with zero-based indexes, the same numbering SpreadRowCol stores in Row
    ''' and Col, so positions can be read straight off the sheet.
    ''' </summary>
    Private Sub SpreadHeaderSet()

        '화면에 있는 row/columm 값 출력

        Dim ic, ir As Integer

        With sprForm.ActiveSheet

            For ic = 0 To .ColumnCount - 1
                .ColumnHeader.Columns(ic).Label = ic
            Next

            For ir = 0 To .RowCount - 1
                .RowHeader.Rows(ir).Label = ir
            Next

        End With

    End Sub

    ''' <summary>
    ''' Both grids are emptied first, so a missing file, a missing root element or an error leaves
    ''' them blank or only partly filled.
    ''' </summary>
    Private Sub xmlPropertyLoad(mrfCode As String, xmlFile As String)

        Dim xmlDoc As Xml.XmlDocument
        Dim rootNode, aNode As Xml.XmlNode
        Dim mAttr As FormAttribute
        Dim aie As Xml.XmlElement
        Dim myRow As Integer

        xmlDoc = New Xml.XmlDocument()
        mAttr = New FormAttribute

        With sprProperty.ActiveSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        With sprAttribute.ActiveSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        Try

            xmlDoc.Load(xmlFile)
            ' The root element must be named "F" followed by the form code, for example
            ' F0000000001.
            rootNode = xmlDoc.SelectSingleNode("F" & mrfCode)

            If rootNode Is Nothing Then
                rootNode = Nothing
                Exit Sub
            End If

            With sprAttribute.ActiveSheet
                myRow = 0

                ' Rows are allocated up front, and each child is passed its zero-based position as
                ' the target row and xmlIndex.
                .RowCount = rootNode.ChildNodes.Count

                '속성 리스트에 표시
                For Each aNode In rootNode.ChildNodes
                    ' Every child must be an element with Type, Value, InputType, Row, Col and
                    ' Size attributes. Otherwise the cast or attribute read throws, and the catch
                    ' logs it, leaving the remaining children unread.
                    aie = DirectCast(aNode, Xml.XmlElement)

                    mAttr.Initialize()
                    mAttr.Type = ""
                    mAttr.Name = aie.Name
                    mAttr.Myung = attrMyungSeek(mAttr.Name)

                    mAttr.Type = aie.Attributes.GetNamedItem("Type").Value
                    mAttr.Value = aie.Attributes.GetNamedItem("Value").Value
                    mAttr.inputType = aie.Attributes.GetNamedItem("InputType").Value
                    ' Row, Col and Size arrive as attribute strings and are converted implicitly
                    ' when assigned.
                    mAttr.Row = aie.Attributes.GetNamedItem("Row").Value
                    mAttr.Col = aie.Attributes.GetNamedItem("Col").Value
                    mAttr.Size = aie.Attributes.GetNamedItem("Size").Value
                    mAttr.xmlIndex = myRow

                    Call HTMLTypeToControlType(mAttr.Type, mAttr.inputType)
                    Call AttributeSpreadAdd(mAttr, myRow)

                    myRow = myRow + 1

                Next

            End With

            rootNode = Nothing
            xmlDoc = Nothing

        Catch ex As Exception
            Call ErrLog2(ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' The lookup ignores case because the name is upper-cased first. Any name not listed returns
    ''' an empty label.
    ''' </summary>
    Private Function attrMyungSeek(attrName As String) As String

        '공용 속성 이름을 찾아준다

        Dim seekName As String

        seekName = UCase(attrName)
        Select Case seekName

            Case "CSCYY"
                attrMyungSeek = "년도"

            Case "CSCMM"
                attrMyungSeek = "월"

            Case "CSCDD"
                attrMyungSeek = "일"

            Case "CSPIINFOTEXT1"
                attrMyungSeek = "이름"

            Case "CSPIINFORELATION"
                attrMyungSeek = "관계"

            Case "CSPIINFOSAYU"
                attrMyungSeek = "사유"

            Case "CSSIGN1"
                attrMyungSeek = "환자사인"

            Case "CSGUARDSIGN"
                attrMyungSeek = "보호자사인"

            Case "CSPIINFOCHECK1"
                attrMyungSeek = "동의여부1"

            Case "CSNOTAGREE1"
                attrMyungSeek = "동의안함1"

            Case "CSPIINFOCHECK2"
                attrMyungSeek = "동의여부2"

            Case "CSNOTAGREE2"
                attrMyungSeek = "동의안함2"

            Case "CSHOSNAME"
                attrMyungSeek = "병원이름"

            Case "CSGUARDIAN"
                attrMyungSeek = "보호자이름"

            Case Else
                attrMyungSeek = ""

        End Select

    End Function

    ''' <summary>
    ''' Scans row by row up to the last row holding data and stops at the first cell whose text
    ''' matches seekName, ignoring case. If nothing matches, mAttr's Row and Col are left as they
    ''' were.
    ''' </summary>
    Private Sub SpreadRowCol(seekName As String, mAttr As FormAttribute)
        Dim lastDataRow As Integer
        Dim ir, ic As Integer

        '주어진 텍스트에 대한 Spread 상 row/column index
        lastDataRow = sprForm.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

        With sprForm.ActiveSheet

            For ir = 0 To lastDataRow
                For ic = 0 To .ColumnCount - 1
                    If UCase(.Cells(ir, ic).Text) = UCase(seekName) Then
                        mAttr.Row = ir
                        mAttr.Col = ic
                        Exit Sub
                    End If
                Next
            Next

        End With

    End Sub

    ''' <summary>
    ''' Returns False when the query fails or finds no row. The text arguments are escaped, and Dup
    ''' is an Integer inserted directly.
    ''' </summary>
    Private Function OneFormLoad(mrfCode As String, mrfName As String, Optional Ymd As String = "", Optional Dup As Integer = 0) As Boolean

        Dim cRs As DataTable
        Dim iRs() As DataRow
        Dim sql As String
        Dim sFile, sFile2 As String

        cRs = Nothing

        Try

            sql = " SELECT * FROM ilbanform "
            sql += " WHERE form_gubun = '100' "
            sql += " AND form_code = '" & MySqlHelper.EscapeString(mrfCode) & "' "

            If Trim(Ymd) <> "" Then
                sql += String.Format(" AND form_symd = '{0}' ", MySqlHelper.EscapeString(Ymd))
            End If

            If Dup > 0 Then
                sql += String.Format(" AND form_dup = {0} ", Dup)
            End If

            ' Sorting by form_dup descending with LIMIT 1 picks the highest duplicate number. For
            ' example, rows with dup 1, 2 and 3 and no Dup argument load dup 3, while Dup=2 loads
            ' only dup 2.
            sql += " ORDER BY form_dup DESC LIMIT 1 "

            cRs = My_SELECT(myCon, sql, WSREC.DBDir)
            '원하는 양식 문서
        Catch ex As Exception
            Call ErrLog("talteVio", "OneFormLoad", ex.Message, True)
        End Try

        If cRs Is Nothing OrElse cRs.Rows.Count = 0 Then
            '양식저장화면에서 호출시 데이터가 없는 경우도 있음(빈화면)
            cRs = Nothing
            Return False
        End If

        iRs = cRs.Select()

        ifR = ifReadFromDT(iRs(0))


        ' Old temp files are deleted first, so a leftover file from an earlier load is never
        ' reloaded when the matching blob is empty or absent.
        sFile = BasePath & "\temp\F" & mrfCode & ".xml"
        If Dir(sFile) <> "" Then Kill(sFile)

        rtxtForm1.Text = ""
        BLOBLoad((iRs(0)("form_xml")), sFile, 0)

        sFile2 = BasePath & "\temp\F" & mrfCode & ".ss7"
        If Dir(sFile2) <> "" Then Kill(sFile2)


        ' If form_form is DBNull, no .ss7 file is written and sprForm keeps its current content.
        If IsDBNull((iRs(0)("form_form"))) = False Then
            blobToFile((iRs(0)("form_form")), sFile2)
        End If

        cRs = Nothing


        If Dir(sFile2) <> "" Then
            '양식 문서를 화면에 일단 출력
            LoadFssFile(sFile2)
        End If

        If Dir(sFile) <> "" Then
            'xml속성 파일화면에 출력
            Call xmlPropertyLoad(mrfCode, sFile)
        End If

        Dim sheet As SheetView
        sheet = sprForm.ActiveSheet
        sheet.ColumnHeader.Visible = True
        sheet.RowHeader.Visible = True

        Return True

    End Function

    ''' <summary>
    ''' Startup pins the window to the top-left corner, clears the editor, loads the first form,
    ''' shows headers and attaches the mnuType context menu to sprForm.
    ''' </summary>
    Private Sub frmPIFormMake_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.SetDesktopLocation(0, 0)
        Call SpreadSetCursor(Me)

        Call MakeDirectory()

        Call BorderComboSet()

        '기본 속성 리스트 설정
        Call baseAttrSetting()

        'Form Clear
        Call FormClear()

        formsHistory()

        OneFormLoad("0000000001", "")

        With sprForm.ActiveSheet
            .ColumnHeader.Visible = True
            .RowHeader.Visible = True
        End With

        MenuBar.SetContextMenuEx(sprForm, mnuType)

    End Sub

End Class
