' Gives the form designer its spread-sheet editing commands and its save and load steps for one
' consent form, whose group and code are fixed at 100 and 0000000001. Editing helpers act on
' sprForm's active sheet, on the current selection or else on the active cell. FormSave first
' calls xmlPropertySave to write sprAttribute's field list to a temporary XML file, then saves the
' layout to a temporary .ss7 file, and writes both to the ilbanform table only when the XML text
' differs from rtxtForm1. The save hides headers and gridlines and restores them afterwards.
' LoadFssFile and LoadSprSet bring a file back into the same editing view.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.IO
Imports FarPoint.Win
Imports pelnodexModCommon

Partial Public Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Spread 관련 Method"

    ''' <summary>
    ''' Asks for one height and applies it to each row of the first selection range, or to the
    ''' active row when that range has no rows; a cancelled or non-numeric answer keeps the active
    ''' row's current height.
    ''' </summary>
    Private Sub SpreadRowHeight()
        Try
            With sprForm.ActiveSheet
                Dim tRow As Integer = .ActiveRowIndex
                Dim TRowHeight As Integer = .GetRowHeight(tRow)
                Dim vRowHeight As String = InputBox("Row Height==>", "Row Height", TRowHeight)
                If IsNumeric(vRowHeight) = True Then
                    TRowHeight = CInt(vRowHeight)
                End If

                Dim Range As FarPoint.Win.Spread.Model.CellRange
                ' Nothing is 0 here, so GetSelection below returns the first selection range only.
                Dim CellRowCnt As Integer = Nothing

                '범위 지정시 select 범위 구하기
                Range = .GetSelection(CellRowCnt)

                If Range IsNot Nothing Then
                    If Range.RowCount > 0 Then
                        For J As Integer = Range.Row To Range.Row + Range.RowCount - 1
                            .SetRowHeight(J, TRowHeight)
                        Next
                    Else
                        .SetRowHeight(tRow, TRowHeight)
                    End If
                End If
            End With
        Catch ex As Exception
            ErrLog("talteVio", "SpreadRowHeight", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Works like SpreadRowHeight for columns: one width from an input box goes to each column of
    ''' the first selection range, or to the active column.
    ''' </summary>
    Private Sub SpreadColWidth()
        Try
            With sprForm.ActiveSheet
                Dim tCol As Integer = .ActiveColumnIndex
                Dim TColWidth As Integer = .GetColumnWidth(tCol)
                Dim vColWidth As String = InputBox("Col Width==>", "Col Width", TColWidth)
                If IsNumeric(vColWidth) = True Then
                    TColWidth = CInt(vColWidth)
                End If

                Dim Range As FarPoint.Win.Spread.Model.CellRange
                Dim CellRowCnt As Integer = Nothing

                '범위 지정시 select 범위 구하기
                Range = .GetSelection(CellRowCnt)
                ' A range with a column count of zero falls back to the active column alone.
                If Range.ColumnCount > 0 Then
                    For k As Integer = Range.Column To Range.Column + Range.ColumnCount - 1
                        .SetColumnWidth(k, TColWidth)
                    Next
                Else
                    .SetColumnWidth(tCol, TColWidth)
                End If
            End With
        Catch ex As Exception
            ErrLog("talteVio", "SpreadColWidth", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' ColorIdx 1 sets text color and 2 sets background color; the dialog opens on the active
    ''' cell's current color so OK without a change keeps it.
    ''' </summary>
    Private Sub SpreadCellColor(ColorIdx As Integer)
        Dim cdlg As New ColorDialog
        Dim sheet As SheetView = sprForm.ActiveSheet
        Try
            With cdlg
                .FullOpen = True
                .ShowHelp = True
                Select Case ColorIdx
                    Case 1
                        cdlg.Color = sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).ForeColor
                    Case 2
                        cdlg.Color = sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).BackColor
                End Select
                Dim ir As DialogResult = .ShowDialog
                If ir = DialogResult.OK Then
                    Dim Range As FarPoint.Win.Spread.Model.CellRange
                    Dim CellRowCnt As Integer = Nothing
                    '범위 지정시 select 범위 구하기
                    Range = sheet.GetSelection(CellRowCnt)
                    ' The first range only decides whether to go on; the loop then walks every
                    ' selection, so a multi-area selection is colored in full.
                    If Range.RowCount > 0 Then
                        For i As Integer = 0 To sheet.SelectionCount - 1
                            Range = sheet.GetSelection(i)
                            For j As Integer = 0 To Range.RowCount - 1
                                For k As Integer = 0 To Range.ColumnCount - 1
                                    ' X and Y are absolute sheet indexes, e.g. a range starting at
                                    ' row 4 with j = 2 gives X = 6.
                                    Dim X As Integer = Range.Row + j
                                    Dim Y As Integer = Range.Column + k
                                    Select Case ColorIdx
                                        Case 1
                                            sheet.Cells(X, Y).ForeColor = cdlg.Color
                                        Case 2
                                            sheet.Cells(X, Y).BackColor = cdlg.Color
                                    End Select
                                Next
                            Next
                        Next
                    End If
                End If
            End With
        Catch ex As Exception
            ' Any failure in reading or applying a color ends here with one message, whichever
            ' ColorIdx was asked for.
            ErrLog2("글자색이 적용되지 않았습니다.", True)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one empty row at the active row, pushing that row and those below it down by one.
    ''' </summary>
    Private Sub SpreadInsertRow()
        With sprForm.ActiveSheet
            Dim tRow As Integer = .ActiveRowIndex
            .AddRows(tRow, 1)
        End With
    End Sub

    ''' <summary>
    ''' Inserts one column at the active column, then resets that column and every column to its
    ''' right to width 20.
    ''' </summary>
    Private Sub SpreadInsertCol()
        With sprForm.ActiveSheet
            Dim tCol As Integer = .ActiveColumnIndex
            .AddColumns(tCol, 1)
            ' Read after the insert, so the loop starts at the active column index as it stands
            ' then and runs to the last column.
            Dim tStartCol As Integer = .ActiveColumnIndex
            Dim tEndCol As Integer = .ColumnCount - 1
            For tCol = tStartCol To tEndCol
                .SetColumnWidth(tCol, 20)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Removes only the active row, not a selected range.
    ''' </summary>
    Private Sub SpreadDeleteRow()
        With sprForm.ActiveSheet
            Dim tRow As Integer = .ActiveRowIndex
            .RemoveRows(tRow, 1)
        End With
    End Sub

    ''' <summary>
    ''' Removes only the active column, not a selected range.
    ''' </summary>
    Private Sub SpreadDeleteCol()
        With sprForm.ActiveSheet
            Dim tCol As Integer = .ActiveColumnIndex
            .RemoveColumns(tCol, 1)
        End With
    End Sub

    ''' <summary>
    ''' AlignIndex 1 to 3 sets horizontal left, center or right, and 4 to 6 sets vertical top,
    ''' center or bottom; other values change nothing.
    ''' </summary>
    Private Sub SpreadCellAlign(AlignIndex As Integer)
        Dim tRow As Integer
        Dim tCol As Integer
        Dim CellRowCnt As Integer = Nothing
        Dim Range As FarPoint.Win.Spread.Model.CellRange
        Try
            With sprForm.ActiveSheet
                ' The lambda reads tRow and tCol when it runs, so each call below must set both
                ' first.
                Dim cellAlign = Sub()
                                    Select Case AlignIndex
                                        Case 1
                                            .Cells(tRow, tCol).HorizontalAlignment = CellHorizontalAlignment.Left
                                        Case 2
                                            .Cells(tRow, tCol).HorizontalAlignment = CellHorizontalAlignment.Center
                                        Case 3
                                            .Cells(tRow, tCol).HorizontalAlignment = CellHorizontalAlignment.Right
                                        Case 4
                                            .Cells(tRow, tCol).VerticalAlignment = CellVerticalAlignment.Top
                                        Case 5
                                            .Cells(tRow, tCol).VerticalAlignment = CellVerticalAlignment.Center
                                        Case 6
                                            .Cells(tRow, tCol).VerticalAlignment = CellVerticalAlignment.Bottom
                                    End Select
                                End Sub

                '범위 지정시 select 범위 구하기
                Range = .GetSelection(CellRowCnt)
                ' With no selection or an empty first range, only the active cell is aligned.
                If Range IsNot Nothing AndAlso Range.RowCount > 0 Then
                    ' CellRowCnt is reused here as the index over every selection range.
                    For CellRowCnt = 0 To .SelectionCount - 1
                        Range = .GetSelection(CellRowCnt)
                        For j As Integer = 0 To Range.RowCount - 1
                            For k As Integer = 0 To Range.ColumnCount - 1
                                tRow = Range.Row + j
                                tCol = Range.Column + k
                                cellAlign()
                            Next
                        Next
                    Next
                Else
                    tRow = .ActiveRowIndex
                    tCol = .ActiveColumnIndex
                    cellAlign()
                End If
            End With
        Catch ex As Exception
            ' The message is chosen by AlignIndex, so an index outside 1 to 6 fails without a
            ' message.
            Select Case AlignIndex
                Case 1
                    ErrLog2("글자 왼쪽정렬이 적용되지 않았습니다.", True)
                Case 2
                    ErrLog2("글자 가운데 정렬이 되지 않았습니다.", True)
                Case 3
                    ErrLog2("글자 오른쪽 정렬이 적용되지 않았습니다.", True)
                Case 4
                    ErrLog2("글자 위로 정렬이 적용되지 않았습니다.", True)
                Case 5
                    ErrLog2("글자 중간정렬이 적용되지 않았습니다.", True)
                Case 6
                    ErrLog2("글자 아래로 정렬이 되지 않았습니다.", True)
            End Select
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Always returns True; the newSave flag picks between adding a new numbered version row and
    ''' updating the row for ifR.Dup.
    ''' </summary>
    Private Function FormSave(Optional newSave As Boolean = False) As Boolean
        Dim rtnValue As Boolean

        Dim sRtn As String = Nothing

        ' bd hides gridlines in the saved file and bd2 puts the light gray editing gridlines back
        ' after the save.
        Dim bd As New GridLine(GridLineType.None)
        Dim bd2 As New GridLine(GridLineType.Flat, Color.LightGray)
        Dim fs As FileStream
        Dim MaxDup As Integer = Nothing
        Dim NowDate As DateTime = DateTime.Now
        Dim iYmd As String = NowDate.ToString("yyyyMMdd")

        With ifR
            ' CInt(False) is 0, so showBorder is "0" unless the border box is checked.
            Dim showBorder As String = CInt(False)
            If Me.chkBorder.CheckState = CheckState.Checked Then
                showBorder = "1"
            End If

            ' The temporary XML file is deleted first so xmlPropertySave writes it fresh.
            Dim xmlFile As String = BasePath & "\temp\F0000000001.xml"
            If Dir(xmlFile) <> "" Then Kill(xmlFile)
            xmlFile = xmlPropertySave(xmlFile, "0000000001")

            Dim ssFile As String = BasePath & "\temp\form\F0000000001.ss7"
            If Dir(ssFile) <> "" Then Kill(ssFile)

            .Gubun = "100"
            .Code = "0000000001"
            .Myung = "개인정보 동의"
            ' A new save starts the version today with an open end date and the next free version
            ' number; otherwise ifR keeps its loaded dates and number.
            If newSave = True Then
                .Symd = iYmd
                .Eymd = ""
                .Dup = maxDupSeek(.Gubun, .Code)
            End If


            ' Headers and gridlines are hidden before saving so the .ss7 file holds the form as it
            ' will print; the block after the database step turns them back on.
            With sprForm.ActiveSheet
                .Protect = False
                .ColumnHeader.Visible = False
                .RowHeader.Visible = False
                .HorizontalGridLine = bd
                .VerticalGridLine = bd

                Dim setPrint As FarPoint.Win.Spread.PrintInfo = sprForm.ActiveSheet.PrintInfo
                If Trim(showBorder) = "1" Then
                    setPrint.ShowBorder = True
                Else
                    setPrint.ShowBorder = False
                End If
                setPrint.ShowColor = True

                sprForm.Save(ssFile, False)
            End With

            ' The XML is loaded as plain text so it can be compared with rtxtForm1 and stored as
            ' text.
            With rtxtForm
                .Text = ""
                .LoadFile(xmlFile, RichTextBoxStreamType.PlainText)
            End With
            ' When the text matches rtxtForm1, no question is asked and no database write happens;
            ' only the .ss7 file and the optional remote copy are refreshed.
            If rtxtForm.Text <> rtxtForm1.Text Then
                If newSave = True Then
                    Dim saveMsg As String = "동의서 파일을 새로 저장 하시겠습니까? "
                    With ifR
                        If Msg(saveMsg, MessageBoxButtons.OKCancel, 1, "") = Windows.Forms.DialogResult.OK Then
                            '최근 폼 변경일자 업데이트

                            Dim Sql As String
                            Dim dt As DataTable


                            ' Finds the newest version row for this form so it can be closed
                            ' before the new row is added.
                            Sql = " SELECT * FROM ilbanform "
                            Sql += " WHERE form_gubun = '100' "
                            Sql += " AND form_code = '0000000001' "
                            Sql += " ORDER BY form_dup DESC LIMIT 1 "

                            dt = My_SELECT(myCon, Sql, WSREC.DBDir)
                            If dt.Rows.Count > 0 Then
                                MaxDup = dt.Select()(0).Item("form_dup")
                                ' The closed version's end date becomes the day before today,
                                ' formatted as yyyyMMdd, so the old and new date ranges do not
                                ' overlap.
                                Sql = String.Format(" UPDATE ilbanform SET form_eymd = '{0}' ", Format(DateAdd("d", -1, Dtrim(iYmd)), "yyyyMMdd"))
                                Sql += " WHERE form_gubun = '100' "
                                Sql += " AND form_code = '0000000001' "
                                Sql += " ANd form_dup = " & MaxDup & " "

                                My_EXECUTE(myCon, Sql, WSREC.DBDir)
                            End If
                            dt = Nothing

                            ' The new row uses the number that maxDupSeek gave ifR.Dup; e.g. if
                            ' versions 1 to 3 exist, the new row is 4.
                            MaxDup = .Dup

                            fs = New FileStream(xmlFile, FileMode.Open, FileAccess.Read)
                            Dim Bxml(CInt(fs.Length)) As Byte
                            ' An empty XML file skips the insert, and the old version then stays
                            ' closed with no new row.
                            If fs.Length > 0 Then
                                Dim BRich As Byte()
                                fs.Read(Bxml, 0, fs.Length)
                                BRich = IO.File.ReadAllBytes(ssFile)
                                '폼db에 저장할것!!
                                sRtn = " REPLACE INTO ilbanform VALUES ('100', '0000000001', '개인정보 동의', " & MaxDup & ", DATE_FORMAT(now(),'%Y%m%d'),  "
                                sRtn += " '', " & Blob_To_Str(BRich) & ", '" & SqlStr(rtxtForm.Text, 0) & "', '" & SqlStr(jUsrR.ID, 0) & "', DATE_FORMAT(now(),'%Y%m%d%H%i%s'),'','','','','','','')   "

                                My_EXECUTE(myCon, sRtn, "")
                                fs.Close()
                            End If

                        End If
                    End With

                Else
                    '문서내용이 변경된경우
                    If Msg("개인정보 수집 동의서 파일이 변경되었습니다." & vbNewLine &
                           " 동의서 파일을 수정하시겠습니까? ", MessageBoxButtons.OKCancel, 1, "") = Windows.Forms.DialogResult.OK Then

                        ' This branch edits the row for the version already loaded in ifR.Dup in
                        ' place instead of adding a version.
                        fs = New FileStream(xmlFile, FileMode.Open, FileAccess.Read)
                        Dim Bxml(CInt(fs.Length)) As Byte
                        If fs.Length > 0 Then
                            Dim BRich As Byte()
                            Dim dt As DataTable

                            fs.Read(Bxml, 0, fs.Length)
                            BRich = IO.File.ReadAllBytes(ssFile)

                            sRtn = String.Format(" SELECT * FROM ilbanform 
								WHERE form_gubun = '100' 
								AND form_code = '{0}' 
								AND form_dup = {1}
								ORDER BY form_dup DESC LIMIT 1 ", "0000000001", ifR.Dup)

                            dt = My_SELECT(myCon, sRtn, WSREC.DBDir)

                            ' If no row has that version number, nothing is written, though the
                            ' user answered OK.
                            If dt.Rows.Count > 0 Then
                                '폼db에 수정한다.
                                MaxDup = dt.Select()(0).Item("form_dup")

                                sRtn = String.Format(" UPDATE ilbanform SET 
									 form_xml = '{0}',
									 form_form = {1},
									 form_upuser = '{2}',
									 form_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s')
									 WHERE form_gubun = '100' 
									 And form_code = '{3}' 
									 And form_dup = {4} ",
                                                        SqlStr(rtxtForm.Text, 0), Blob_To_Str(BRich), SqlStr(USERNAME, 0), "0000000001", MaxDup)
                                My_EXECUTE(myCon, sRtn, WSREC.DBDir)

                            End If
                            dt = Nothing

                            fs.Close()
                        End If
                    End If
                End If

            End If

            ' Puts back the editing view of headers and light gray gridlines removed before the
            ' save.
            With sprForm.ActiveSheet
                .ColumnHeader.Visible = True
                .RowHeader.Visible = True
                .HorizontalGridLine = bd2
                .VerticalGridLine = bd2
                ' The bottom-right cell gets a single space when empty, so that cell is not empty;
                ' FormClear sets it to an empty string.
                If .Cells(.RowCount - 1, .ColumnCount - 1).Value = "" Then
                    .Cells(.RowCount - 1, .ColumnCount - 1).Value = " "
                End If
            End With

            ' The setting is compared in upper case, so "y" also triggers the copy.
            If UCase(WSREC.Setup243) = "Y" Then '저장시 원격서버 스프레드 양식 자동 업데이트
                FormCopyToBase("0000000001", ssFile)
            End If

        End With

        rtnValue = True
        Return rtnValue
    End Function

    ''' <summary>
    ''' Returns the highest form_dup for the group and code plus one; IFNULL makes a form with no
    ''' rows give 0 + 1 = 1, and an empty result also gives 1.
    ''' </summary>
    Private Function maxDupSeek(Gubun As String, Code As String) As Integer
        Dim rtn As System.Data.DataTable
        Dim sRtn As String = String.Format(" SELECT IFNULL(MAX(form_dup), 0) AS maxdup FROM ilbanform
				 WHERE form_gubun = '{0}'
				 AND form_code = '{1}' ", Gubun, Code)
        '중복번호 얻기
        rtn = My_SELECT(myCon, sRtn, WSREC.DBDir)
        If rtn.Rows.Count <> 0 Then
            maxDupSeek = Val(rtn.Rows(0).Item("maxdup")) + 1
        Else
            maxDupSeek = 1
        End If
        rtn = Nothing
    End Function

    ''' <summary>
    ''' Writes one XML element per named field in sprAttribute under a root named "F" plus the code,
    ''' e.g. F0000000001, and returns the path it saved to.
    ''' </summary>
    Private Function xmlPropertySave(xmlFile As String, mrfCode As String) As String
        Dim xmlDoc = New System.Xml.XmlDocument
        ' The declaration is inserted before the first child while the document is still empty, so
        ' it ends up ahead of the root element.
        Dim attributeMake As System.Xml.XmlProcessingInstruction = xmlDoc.CreateProcessingInstruction("xml", "version=""1.0"" encoding=""ks_c_5601-1987"" ")
        xmlDoc.InsertBefore(attributeMake, xmlDoc.ChildNodes.Item(0))

        Dim rootNode As System.Xml.XmlElement = xmlDoc.CreateElement("F" & mrfCode)
        xmlDoc.AppendChild(rootNode)

        Dim tnode As System.Xml.XmlElement
        Dim AttrR As FormAttribute
        With sprAttribute.ActiveSheet
            ' Every row with a name, up to the last one holding data, is written, and blank rows in
            ' between are skipped.
            For varRow As Long = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                AttrR.Name = Trim(.GetText(varRow, .Columns("Name").Index))
                If AttrR.Name = "" Then Continue For
                AttrR.Type = Trim(.GetText(varRow, .Columns("Type").Index))
                AttrR.inputType = Trim(.GetText(varRow, .Columns("InputType").Index))
                ' Row, Col, Size and xmlIndex fall back to 0 when their cell text is not numeric.
                AttrR.Row = 0 : If IsNumeric(.GetText(varRow, .Columns("Row").Index)) = True Then AttrR.Row = CLng(.GetText(varRow, .Columns("Row").Index))
                AttrR.Col = 0 : If IsNumeric(.GetText(varRow, .Columns("Col").Index)) = True Then AttrR.Col = CLng(.GetText(varRow, .Columns("Col").Index))
                AttrR.Size = 0 : If IsNumeric(.GetText(varRow, .Columns("Size").Index)) = True Then AttrR.Size = CLng(.GetText(varRow, .Columns("Size").Index))
                AttrR.xmlIndex = 0 : If IsNumeric(.GetText(varRow, .Columns("xmlIndex").Index)) = True Then AttrR.xmlIndex = CLng(.GetText(varRow, .Columns("xmlIndex").Index))

                ' Only CHECK fields whose names do not start with CS take their value from the
                ' form cell at their Row and Col, and all other fields get an empty Value. A name
                ' shorter than two characters is compared as it is.
                If UCase(Microsoft.VisualBasic.Left(AttrR.Name, 2)) <> "CS" And UCase(AttrR.Type) = "CHECK" Then
                    AttrR.Value = checkValueSeek(AttrR.Row, AttrR.Col)
                Else
                    AttrR.Value = ""
                End If

                ' The element is named after the field, so the field name must be a valid XML name
                ' or CreateElement throws.
                tnode = xmlDoc.CreateElement(AttrR.Name)
                rootNode.AppendChild(tnode)
                InsertAttribute(xmlDoc, tnode, "Name", AttrR.Name)
                InsertAttribute(xmlDoc, tnode, "Type", AttrR.Type)
                InsertAttribute(xmlDoc, tnode, "InputType", AttrR.inputType)
                InsertAttribute(xmlDoc, tnode, "Value", AttrR.Value)
                InsertAttribute(xmlDoc, tnode, "Row", AttrR.Row)
                InsertAttribute(xmlDoc, tnode, "Col", AttrR.Col)
                InsertAttribute(xmlDoc, tnode, "Size", AttrR.Size)
            Next
        End With
        xmlDoc.Save(xmlFile)

        tnode = Nothing
        xmlDoc = Nothing
        Return xmlFile
    End Function

    ''' <summary>
    ''' Turns the form cell at Row and Col into the text "True" or "False" through CBool; an empty
    ''' cell gives "False".
    ''' </summary>
    Private Function checkValueSeek(Row As Integer, Col As Integer) As String
        If CBool(sprForm.ActiveSheet.Cells(Row, Col).Value) = False Then
            checkValueSeek = "False"
        Else
            checkValueSeek = "True"
        End If
    End Function

    ''' <summary>
    ''' Resets the form to a blank 55 by 50 grid of 20-pixel rows and columns and clears both
    ''' property sheets, but only when the form sheet has rows at all.
    ''' </summary>
    Private Sub FormClear()
        With sprForm.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)

                .RowCount = 55
                .ColumnCount = 50
                For tRow As Integer = 0 To 54
                    .SetRowHeight(tRow, 20)
                Next
                For tCol As Integer = 0 To 49
                    .SetColumnWidth(tCol, 20)
                Next
                ' Leaves the bottom-right cell empty, in contrast to FormSave, which puts a space
                ' there.
                .Cells(.RowCount - 1, .ColumnCount - 1).Value = ""
            End If
        End With
        ''폼속성 클리어
        With sprAttribute.ActiveSheet
            If .RowCount > 0 Then
                ' Clears every cell of the attribute sheet but keeps its row and column count.
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With

        With sprProperty.ActiveSheet
            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With

        lblAttrName.Text = ""
        lblRow.Text = ""

        ' Hides the settings panel and enables saving again for the new blank form.
        Me.pnlSetting.Visible = False

        btnSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Picks the load path from the last four characters of the path in upper case, so "a.xlsx"
    ''' gives "XLSX" and "a.xls" gives ".XLS".
    ''' </summary>
    Private Sub LoadFssFile(srcFile As String)
        Dim cKind As String = UCase(Microsoft.VisualBasic.Right(srcFile, 4))
        With sprForm
            Select Case cKind
                Case ".XML"
                    .Open(srcFile)
                    ' The existence check runs after Open, so it only decides whether the editing
                    ' view is applied.
                    If Dir(srcFile) <> "" Then
                        LoadSprSet(srcFile)
                    End If
                Case ".XLS", "XLSX"
                    'xlsx 파일은 여기서 열기
                    .Open(srcFile)
                    .TabStrip.ButtonPolicy = TabStripButtonPolicy.AsNeeded
                    ' A workbook is cut down to its first sheet with no tab insertion, since the
                    ' form uses a single sheet.
                    .Sheets.Count = 1
                    .TabStripInsertTab = False
                    .Skin = DefaultSpreadSkins.Office2007
                    .Sheets(0).GrayAreaBackColor = Color.White
                Case ".SS7"
                    .Open(srcFile)
            End Select
            ' Runs for every extension, including ones that matched no case and opened nothing,
            ' and maps Ctrl+C to copying to the clipboard.
            sprForm.GetInputMap(InputMapMode.WhenFocused).Put(New Keystroke(Keys.C, Keys.Control), SpreadActions.ClipboardCopy)
        End With

    End Sub

    ''' <summary>
    ''' Applies the editing view that FormSave restores after saving: visible headers, light gray
    ''' gridlines, the Office 2007 skin, a white gray area and a vertical scroll bar only when
    ''' needed.
    ''' </summary>
    Private Sub LoadSprSet(FormFile As String)
        Dim bg2 As New GridLine(GridLineType.Flat, Color.LightGray)
        With sprForm.ActiveSheet
            .RowHeader.Visible = True
            .ColumnHeader.Visible = True
            .HorizontalGridLine = bg2
            .VerticalGridLine = bg2
        End With

        sprForm.Skin = DefaultSpreadSkins.Office2007
        sprForm.Sheets(0).GrayAreaBackColor = Color.White
        sprForm.VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded
    End Sub

#Region "폼속성 operation 관련"
    ''' <summary>
    ''' Adds a new field named by type plus index, e.g. type CHECK with index 3 gives CHECK3, placed
    ''' at row 0 and column 0.
    ''' </summary>
    Private Sub ControlInsert(attrType As String)

        ''Attribute에 Type
        Dim attrR As FormAttribute
        attrR = New FormAttribute
        Dim attrIdx As Integer = ControlIndexSeek(attrType)

        attrR.Name = attrType & attrIdx
        attrR.Type = attrType
        attrR.inputType = attrType
        attrR.Size = 0
        attrR.Row = 0
        attrR.Col = 0
        attrR.Items = ""

        ' And evaluates both sides, so the duplicate-name check and its delete run even when
        ' AttrAdd does not return 1.
        If AttrAdd(attrR) = 1 And AttributeNameCheck(attrR.Row, attrR.Col, attrR.Name) = False Then
            AttributeSpreadAdd(attrR, 0)
        End If

    End Sub

    ''' <summary>
    ''' The passed name is compared, ignoring case, with each row's Name column. On a match the user
    ''' is told, AttributeDelete runs for tRow and tCol, and True is returned.
    ''' </summary>
    Private Function AttributeNameCheck(tRow As Integer, tCol As Integer, attName As String) As Boolean
        Dim bSame As Boolean
        Dim vcRow As Integer

        With sprAttribute.Sheets(0)
            vcRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            ' Rows whose Row or Col cell is not numeric are skipped, so their names never count as
            ' duplicates.
            For idx As Integer = 0 To vcRow
                Dim iRow As Integer = -1
                If IsNumeric(.Cells(idx, .Columns("Row").Index).Value) Then
                    iRow = Val(.Cells(idx, .Columns("Row").Index).Value)
                End If
                Dim iCol As Integer = -1
                If IsNumeric(.Cells(idx, .Columns("Col").Index).Value) Then
                    iCol = Val(.Cells(idx, .Columns("Col").Index).Value)
                End If
                Dim ctrlName As String = Trim(.Cells(idx, .Columns("Name").Index).Value)
                If iRow = -1 Or iCol = -1 Then
                Else
                    If LCase(attName) = LCase(ctrlName) Then
                        Msg("변수명: `" & attName & "`은 이미 존재합니다.", MessageBoxButtons.OK, 1, "")
                        ' ControlInsert passes 0 and 0 here, so the attribute at row 0, column 0
                        ' is the one handed to AttributeDelete.
                        AttributeDelete(tRow, tCol, -1)
                        bSame = True
                        ' Jumping to getOut skips the False assignment, so a match returns True at
                        ' once.
                        GoTo getOut
                    End If
                End If

            Next
        End With
        bSame = False
getOut:
        Return bSame
    End Function

#End Region

End Class
