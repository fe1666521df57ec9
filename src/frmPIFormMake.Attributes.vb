' Builds a form layout in the sprForm sheet and keeps a list of placed attributes in sprAttribute.
' Each attribute row holds a name, its type and the sprForm Row and Col it occupies. AttrAdd turns
' the active sprForm cell into the cell type that matches an attribute, and AttributeSpreadAdd
' records it in the list. Clicking a list row shows it in sprProperty and moves focus to its form
' cell, while clicking a form cell finds the list row by its stored Row and Col. AttrbuteExist
' disables btnSave for some duplicate names, and AttributeDuplicateCheck enables it again only
' once every name is unique.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Rebuilds the sprAttr palette from scratch, so the row order matches the call order below.
    ''' Each call passes a name, a display label, a type, an input type and a maximum size; CHECK,
    ''' IMAGE and LABEL entries pass size 0.
    ''' </summary>
    Private Sub baseAttrSetting()
        With sprAttr.ActiveSheet
            ' Rows are removed only when some exist, and RowCount is then forced to 0 so the first
            ' attrSpreadInsert writes row 0.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        attrSpreadInsert("csCyy", "년도", "TEXT", "TEXT", 4)
        attrSpreadInsert("csCmm", "월", "TEXT", "TEXT", 2)
        attrSpreadInsert("csCdd", "일", "TEXT", "TEXT", 2)
        attrSpreadInsert("csPiInfoText1", "이름", "TEXT", "TEXT", 100)
        attrSpreadInsert("csGuardian", "보호자이름", "TEXT", "TEXT", 100)
        attrSpreadInsert("csPiInfoRelation", "관계", "TEXT", "TEXT", 100)
        attrSpreadInsert("csPiInfoSayu", "사유", "TEXT", "TEXT", 100)
        attrSpreadInsert("csSign1", "환자사인", "IMAGE", "IMAGE", 0)
        attrSpreadInsert("csGuardSign", "보호자사인", "IMAGE", "IMAGE", 0)
        attrSpreadInsert("csPiInfoCheck1", "동의여부1", "CHECK", "CHECK", 0)
        attrSpreadInsert("csNotAgree1", "동의안함1", "CHECK", "CHECK", 0)
        attrSpreadInsert("csPiInfoCheck2", "동의여부2", "CHECK", "CHECK", 0)
        attrSpreadInsert("csNotAgree2", "동의안함2", "CHECK", "CHECK", 0)
        attrSpreadInsert("csHosName", "병원이름", "LABEL", "LABEL", 0)
        attrSpreadInsert("csChart", "차트번호", "LABEL", "LABEL", 0)
    End Sub

    ''' <summary>
    ''' Appends one row at the index equal to the old RowCount, so repeated calls fill rows 0, 1, 2
    ''' in order. Columns are found by the keys Name, Myung, Type, InputType and Size, so sprAttr
    ''' must define those columns.
    ''' </summary>
    Private Sub attrSpreadInsert(ByVal attrName As String,
           ByVal attrMyung As String, ByVal attrType As String, ByVal attrInputType As String, ByVal attrSize As Integer)
        Dim intRow As Integer
        With sprAttr.ActiveSheet
            intRow = .RowCount
            .RowCount = intRow + 1
            .Cells(intRow, .Columns("Name").Index).Value = attrName
            .Cells(intRow, .Columns("Myung").Index).Value = attrMyung
            .Cells(intRow, .Columns("Type").Index).Value = attrType
            .Cells(intRow, .Columns("InputType").Index).Value = attrInputType
            .Cells(intRow, .Columns("Size").Index).Value = attrSize
        End With
    End Sub

    ''' <summary>
    ''' Lists every saved version of one form code under form_gubun '100', oldest form_dup first. An
    ''' empty result returns at once and leaves cmbYmd untouched. Format puts dashes between the
    ''' digits, so a form_symd of 12345678 with form_dup 3 becomes the entry "1234-56-78 / 3".
    ''' </summary>
    Private Sub formsHistory()
        Dim strYmd As String
        Dim SQL As String = String.Format(" SELECT form_symd, form_dup FROM ilbanform 
			      WHERE form_gubun = '100' 
				AND form_code = '{0}'	
				ORDER BY form_dup ASC ", "0000000001")
        Dim dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        If dt.Rows.Count = 0 Then Return
        cmbYmd.Items.Clear()

        For Each R1 As DataRow In dt.Rows
            strYmd = Format(Val(R1("form_symd")), "0000-00-00") + " / "
            cmbYmd.Items.Add(strYmd & R1("form_dup"))
        Next

        ' Selecting the last entry, which has the highest form_dup, raises SelectedIndexChanged
        ' and so loads the newest version.
        cmbYmd.SelectedIndex = cmbYmd.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Parses a "1234-56-78 / 3" entry back into its parts. The first 10 characters without dashes
    ''' give "12345678". Mid from position 13 gives " 3", and Val skips the space to give 3. A blank
    ''' date or a dup below 1 exits before FormClear, so the current form is kept.
    ''' </summary>
    Private Sub cmbYmd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYmd.SelectedIndexChanged
        Dim SymdOne As String
        Dim SymdDup As Integer

        SymdOne = Replace(Strings.Left(cmbYmd.SelectedItem, 10), "-", "")
        If Trim(SymdOne) = "" Then Exit Sub
        SymdDup = Val(Mid(cmbYmd.SelectedItem, 13))
        If Val(SymdDup) < 1 Then Exit Sub

        FormClear()
        OneFormLoad("0000000001", "", SymdOne, SymdDup)
    End Sub

    ''' <summary>
    ''' The first style is selected so the combo always starts with a value.
    ''' </summary>
    Private Sub BorderComboSet()
        With cmbBorder.Items
            .Clear()
            .Add("Solid")
            .Add("Dash")
            .Add("Dot")
            .Add("Dash Dot")
            .Add("Dash Dot Dot")
            .Add("Fine Solid")
            .Add("Fine Dash")
            .Add("Fine Dot")
            .Add("Fine Dash Dot")
            .Add("Fine Dash Dot Dot")
            cmbBorder.SelectedIndex = 0
        End With
    End Sub

    Private Sub frmPIFormMake_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A positive sRow overwrites that row. Otherwise the row is appended after the last row
    ''' holding data; on an empty sheet that is row 0. Passing 0 therefore means append, not row 0.
    ''' </summary>
    Private Sub AttributeSpreadAdd(ByVal mAttr As modPIInformation.FormAttribute, Optional sRow As Integer = 0)
        Dim ar As Integer

        With sprAttribute.ActiveSheet
            If sRow > 0 Then
                ar = sRow
            Else
                ar = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End If

            ' Grows the sheet only when needed. If ar is 5 and RowCount is 3, RowCount becomes 6;
            ' if ar equals RowCount it grows by one.
            If ar > .RowCount Then
                .RowCount = ar + 1
            ElseIf ar = .RowCount Then
                .RowCount += 1
            End If

            ' Values are written as Text, so numbers come back as strings and are checked with
            ' IsNumeric when read back.
            .Cells(ar, .Columns("Name").Index).Text = mAttr.Name
            .Cells(ar, .Columns("Myung").Index).Text = mAttr.Myung
            .Cells(ar, .Columns("Type").Index).Text = mAttr.Type
            .Cells(ar, .Columns("InputType").Index).Text = mAttr.inputType
            .Cells(ar, .Columns("Row").Index).Text = mAttr.Row
            .Cells(ar, .Columns("Col").Index).Text = mAttr.Col
            .Cells(ar, .Columns("Size").Index).Text = mAttr.Size
            .Cells(ar, .Columns("xmlIndex").Index).Text = mAttr.xmlIndex
            .Cells(ar, .Columns("Items").Index).Text = mAttr.Items
        End With
    End Sub

    ''' <summary>
    ''' Compares names case-insensitively across all rows. A match on CSSIGN1, CSPIINFOCHECK1 or
    ''' CSPIINFOCHECK2 returns True. A match on any other name only disables btnSave and keeps
    ''' scanning, so the function still returns False.
    ''' </summary>
    Private Function AttrbuteExist(ByVal mAttr As modPIInformation.FormAttribute) As Boolean
        Dim i As Integer

        With sprAttribute.ActiveSheet
            For i = 0 To .RowCount - 1
                If UCase(.Cells(i, .Columns("Name").Index).Value) = UCase(mAttr.Name) Then
                    If (UCase(mAttr.Name) = "CSSIGN1") Or (UCase(mAttr.Name) = "CSPIINFOCHECK1") Or (UCase(mAttr.Name) = "CSPIINFOCHECK2") Then
                        Return True
                    Else
                        btnSave.Enabled = False
                    End If
                End If
            Next
        End With

        Return False
    End Function

    ''' <summary>
    ''' Rebuilds an attribute from the clicked list row. Row, Col or Size that are not numeric
    ''' become 0, and a blank name ends the handler. Myung and Items are not read, so sprProperty
    ''' shows whatever the new FormAttribute holds for them.
    ''' </summary>
    Private Sub sprAttribute_CellClick(sender As Object, e As CellClickEventArgs) Handles sprAttribute.CellClick
        Dim mAttr As New modPIInformation.FormAttribute

        If e.RowHeader Then Exit Sub

        With sprAttribute.ActiveSheet
            mAttr.Name = Trim(.GetText(e.Row, .Columns("Name").Index))
            mAttr.Type = Trim(.GetText(e.Row, .Columns("Type").Index))
            mAttr.inputType = Trim(.GetText(e.Row, .Columns("InputType").Index))
            mAttr.Row = 0
            If IsNumeric(.GetText(e.Row, .Columns("Row").Index)) Then mAttr.Row = CLng(.GetText(e.Row, .Columns("Row").Index))
            mAttr.Col = 0
            If IsNumeric(.GetText(e.Row, .Columns("Col").Index)) Then mAttr.Col = CLng(.GetText(e.Row, .Columns("Col").Index))
            mAttr.Size = 0
            If IsNumeric(.GetText(e.Row, .Columns("Size").Index)) Then mAttr.Size = CLng(.GetText(e.Row, .Columns("Size").Index))

            If Trim(mAttr.Name) = "" Then Exit Sub
        End With

        AttrInProperty(mAttr, e.Row)
    End Sub

    ''' <summary>
    ''' Delete asks for confirmation, then removes the list row and clears its form cell. A Row or
    ''' Col that is not numeric falls back to 0, so cell 0,0 is cleared.
    ''' </summary>
    Private Sub sprAttribute_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprAttribute.KeyDown
        Dim mInt As Long
        Dim mName As String
        Dim mType As String
        Dim mRow As Long
        Dim mCol As Long

        With sprAttribute.ActiveSheet
            mInt = .ActiveRowIndex
            If mInt < 0 Then Exit Sub

            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Delete
                    mName = .GetText(mInt, .Columns("Name").Index)
                    mType = .GetText(mInt, .Columns("Type").Index)
                    mRow = 0
                    If IsNumeric(.GetText(mInt, .Columns("Row").Index)) Then mRow = .GetText(mInt, .Columns("Row").Index)
                    mCol = 0
                    If IsNumeric(.GetText(mInt, .Columns("Col").Index)) Then mCol = .GetText(mInt, .Columns("Col").Index)

                    ' DefaultButton2 makes No the default answer, so pressing Enter cancels the
                    ' delete.
                    If MsgBox(mName & "을 삭제하시겠습니까?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "한 빛 정 보 (주)") = MsgBoxResult.No Then Exit Sub

                    AttributeDelete(mRow, mCol, mInt)
                    ' Runs after the removal so btnSave is enabled again once the last duplicate
                    ' name is gone.
                    AttributeDuplicateCheck()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' A negative AttSprRow skips the list removal and only resets the form cell. The reset clears
    ''' the cell type, tag, text, formula and padding, and removes any page break on that row.
    ''' </summary>
    Private Sub AttributeDelete(ByVal Row As Integer, ByVal Col As Integer, ByVal AttSprRow As Integer)
        If AttSprRow > -1 Then sprAttribute.ActiveSheet.RemoveRows(AttSprRow, 1)

        With sprForm.ActiveSheet
            .Cells(Row, Col).CellType = Nothing
            .Cells(Row, Col).Tag = ""
            .Cells(Row, Col).Text = ""
            .Cells(Row, Col).Formula = Nothing
            .Cells(Row, Col).CellPadding = New CellPadding(0)
            .Rows(Row).PageBreak = False
        End With
    End Sub

    ''' <summary>
    ''' Enables btnSave only when every non-blank name, uppercased and trimmed, is unique. With the
    ''' names A, b and B, the second "B" exits early and btnSave keeps its current state.
    ''' </summary>
    Private Sub AttributeDuplicateCheck()
        Dim mHash As HashSet(Of String) = New HashSet(Of String)
        Dim mName As String
        Dim i As Integer

        With sprAttribute.ActiveSheet
            For i = 0 To .RowCount - 1
                ' Appending "" turns a Nothing cell value into an empty string, so blank rows are
                ' skipped.
                mName = Trim(UCase(.Cells(i, .Columns("Name").Index).Value) & "")
                If mName <> "" Then
                    If mHash.Contains(mName) Then
                        Exit Sub
                    Else
                        mHash.Add(mName)
                    End If
                End If
            Next
        End With

        btnSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns the cell back into a plain edit cell with empty text and tag, without touching
    ''' formula, padding or page breaks.
    ''' </summary>
    Private Sub mrAttributeDelete(ByVal attrType As String, ByVal Row As Long, ByVal Col As Long)
        With sprForm.ActiveSheet
            .Cells(Row, Col).CellType = New EditBaseCellType
            .Cells(Row, Col).Text = ""
            .Cells(Row, Col).Tag = ""
        End With
    End Sub

    ''' <summary>
    ''' Clears sprProperty and fixes it at 20 rows. Rows 0 to 6 get captions in column 0 and the
    ''' attribute's values in column 1. lblRow keeps the sprAttribute row index, and focus then
    ''' moves to the attribute's cell in sprForm.
    ''' </summary>
    Private Sub AttrInProperty(ByVal mAttr As modPIInformation.FormAttribute, ByVal Row As Long)
        lblAttrName.Text = mAttr.Name
        lblRow.Text = Row

        With sprProperty.ActiveSheet
            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If

            .RowCount = 20
            .Cells(0, 0).Value = "이름"
            .Cells(1, 0).Value = "형식"
            .Cells(2, 0).Value = "입력형식"
            .Cells(3, 0).Value = "행"
            .Cells(4, 0).Value = "열"
            .Cells(5, 0).Value = "크기"
            .Cells(6, 0).Value = "내용"

            .Cells(0, 1).Value = mAttr.Name
            .Cells(1, 1).Value = mAttr.Type
            .Cells(2, 1).Value = mAttr.inputType
            .Cells(3, 1).Value = mAttr.Row
            .Cells(4, 1).Value = mAttr.Col
            .Cells(5, 1).Value = mAttr.Size
            .Cells(6, 1).Value = mAttr.Items

            sprForm.Focus()
            sprForm.ActiveSheet.SetActiveCell(mAttr.Row, mAttr.Col)

        End With
    End Sub

    ''' <summary>
    ''' Places an attribute at the active sprForm cell. If AttributeCheck reports the cell as not
    ''' free, it shows a message and returns 0. Otherwise it applies the cell type, writes the cell
    ''' position back through the ByRef mAttr and returns 1. GRID and unknown types leave the cell
    ''' with no cell type, because it is cleared first.
    ''' </summary>
    Private Function AttrAdd(ByRef mAttr As modPIInformation.FormAttribute) As Integer
        Dim sRow, sCol As Integer
        Dim mText As CellType.TextCellType = New CellType.TextCellType
        Dim mCheck As CellType.CheckBoxCellType = New CellType.CheckBoxCellType
        Dim mOption As CellType.MultiOptionCellType = New CellType.MultiOptionCellType
        Dim mButton As CellType.ButtonCellType = New CellType.ButtonCellType
        Dim mComboBox As CellType.ComboBoxCellType = New CellType.ComboBoxCellType
        Dim mNum As CellType.NumberCellType = New CellType.NumberCellType
        Dim mGen As CellType.GeneralCellType = New CellType.GeneralCellType
        Dim mDate As CellType.DateTimeCellType = New CellType.DateTimeCellType
        Dim mImage As CellType.ImageCellType = New CellType.ImageCellType

        With sprForm.ActiveSheet
            sRow = .ActiveRowIndex
            sCol = .ActiveColumnIndex

            If AttributeCheck(sRow, sCol, mAttr.Type, -1) = False Then
                modCommon.Msg("빈 셀이 아닙니다.!!!")
                Return 0
            End If

            .Cells(sRow, sCol).CellType = Nothing

            ' The type is uppercased, so "text" and "TEXT" both select the same case.
            Select Case UCase(mAttr.Type)
                Case "LABEL"
                    .Cells(sRow, sCol).CellType = New CellType.EmptyCellType
                    .Cells(sRow, sCol).Text = mAttr.Name
                    .Cells(sRow, sCol).Locked = True

                Case "TEXT"
                    .Cells(sRow, sCol).CellType = mText
                    ' A Size of 0 or above 10000 becomes 100, and the change reaches the caller
                    ' through ByRef; a Size of 20000 ends up as 100. The cell type object is
                    ' shared, so setting MaxLength after assigning it still applies.
                    If mAttr.Size > 10000 Or mAttr.Size = 0 Then mAttr.Size = 100
                    mText.MaxLength = mAttr.Size
                    .Cells(sRow, sCol).Text = mAttr.Name

                Case "TEXTAREA"
                    .Cells(sRow, sCol).CellType = mText
                    mText.Multiline = True
                    mText.WordWrap = True
                    mText.ScrollBars = ScrollBars.Vertical

                    ' The same rule with a default of 2000, for multiline text with word wrap and
                    ' a vertical scroll bar.
                    If mAttr.Size > 10000 Or mAttr.Size = 0 Then mAttr.Size = 2000
                    mText.MaxLength = mAttr.Size
                    .Cells(sRow, sCol).Text = mAttr.Name

                ' CHECK, BUTTON and IMAGE cells keep the name in Tag, while LABEL, TEXT and
                ' TEXTAREA show it as the cell text.
                Case "CHECK"
                    .Cells(sRow, sCol).CellType = mCheck
                    .Cells(sRow, sCol).Tag = mAttr.Name

                    mCheck.Caption = ""

                Case "BUTTON"
                    .Cells(sRow, sCol).CellType = mButton
                    .Cells(sRow, sCol).Tag = mAttr.Name

                Case "IMAGE"
                    .Cells(sRow, sCol).CellType = mImage
                    .Cells(sRow, sCol).Tag = mAttr.Name
                    mImage.Style = FarPoint.Win.RenderStyle.Stretch

                Case "NUMERIC"
                    mNum.FixedPoint = False
                    .Cells(sRow, sCol).CellType = mNum

                Case "DATE/TIME"
                    .Cells(sRow, sCol).CellType = mDate
                    mDate.DateTimeFormat = CType(5, DateTimeFormat)

                Case "GRID"

                Case "COMBO"
                    .Cells(sRow, sCol).CellType = mComboBox

            End Select

            mAttr.Row = sRow
            mAttr.Col = sCol
        End With

        Return 1
    End Function

    ''' <summary>
    ''' A right click sets the active cell explicitly so that later actions apply to the clicked
    ''' cell. Every non-header click then syncs the selection in the attribute list.
    ''' </summary>
    Private Sub sprForm_CellClick(sender As Object, e As CellClickEventArgs) Handles sprForm.CellClick
        With sprForm.ActiveSheet
            If .RowCount = 0 Then Exit Sub
            If e.RowHeader Or e.ColumnHeader Then Exit Sub
            If e.Button = Windows.Forms.MouseButtons.Right Then
                .SetActiveCell(e.Row, e.Column)
            End If

            AttributeFind(e.Row, e.Column)
        End With
    End Sub

    ''' <summary>
    ''' Scans the list up to the last row with data, reading columns 4 and 5 as the cell position.
    ''' Val turns blanks into 0, so a row with a blank position matches cell 0,0. On the first match
    ''' it selects that row, scrolls it to the top and sets refRow. The Boolean result is returned
    ''' as Object.
    ''' </summary>
    Private Function AttributeFind(ByVal Row As Integer, ByVal Col As Integer, Optional ByRef refRow As Integer = -1) As Object
        Dim i, sRow, sCol As Integer

        With sprAttribute.Sheets(0)
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                sRow = Val(.Cells(i, 4).Value)
                sCol = Val(.Cells(i, 5).Value)
                If Row = sRow AndAlso Col = sCol Then
                    .SetActiveCell(i, 0)
                    sprAttribute.SetViewportTopRow(0, i)
                    refRow = i
                    Return True
                End If
            Next
        End With

        Return False
    End Function


    ''' <summary>
    ''' Marks the form as edited on any cell change.
    ''' </summary>
    Private Sub sprForm_Change(sender As Object, e As ChangeEventArgs) Handles sprForm.Change
        FormChange = True
    End Sub

    ''' <summary>
    ''' Uses AttrAdd with a fresh attribute to check that the active sprForm cell is free and to
    ''' prepare it. On success, Row and Col are replaced with the double-clicked sprImo cell so
    ''' ImageAdd can copy that image. A result of 0 does nothing.
    ''' </summary>
    Private Sub sprImo_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprImo.CellDoubleClick
        If e.RowHeader Then Exit Sub

        Dim mAttr As New modPIInformation.FormAttribute
        mAttr.Initialize()

        Select Case AttrAdd(mAttr)
            Case 0

            Case 1

                With sprImo
                    mAttr.Row = e.Row
                    mAttr.Col = e.Column
                End With
                ImageAdd(mAttr)
        End Select

    End Sub

    ''' <summary>
    ''' Gives the active sprForm cell a stretched image cell type and copies the value of sprImo at
    ''' mAttr.Row, mAttr.Col into it.
    ''' </summary>
    Private Sub ImageAdd(ByVal mAttr As modPIInformation.FormAttribute)
        With sprForm.ActiveSheet
            Dim mImage As ImageCellType = New ImageCellType

            mImage.Style = FarPoint.Win.RenderStyle.Stretch

            .Cells(.ActiveRowIndex, .ActiveColumnIndex).CellType = mImage
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = sprImo.ActiveSheet.Cells(mAttr.Row, mAttr.Col).Value
        End With
    End Sub

    ''' <summary>
    ''' Prompts with the current row count. A cancelled or non-numeric answer keeps that count
    ''' unchanged.
    ''' </summary>
    Private Sub SpreadMaxRows()
        Dim cRows As Integer: Dim tRows As String

        With sprForm.ActiveSheet
            cRows = .RowCount
            tRows = InputBox("Max Rows==>", "MaxRows", cRows)
            If IsNumeric(tRows) Then cRows = tRows
            .RowCount = cRows
        End With
    End Sub

    ''' <summary>
    ''' Same as SpreadMaxRows, for the column count.
    ''' </summary>
    Private Sub SpreadMaxCols()
        Dim cCols As Integer: Dim tCols As String

        With sprForm.ActiveSheet
            cCols = .ColumnCount
            tCols = InputBox("Max Cols==>", "MaxCols", cCols)
            If IsNumeric(tCols) Then cCols = tCols
            .ColumnCount = cCols
        End With
    End Sub

    ''' <summary>
    ''' With a block selection and notSpan False, the selection is merged into one span. Otherwise,
    ''' including when notSpan is True, any span at the active cell is removed. Exceptions are
    ''' logged and not rethrown.
    ''' </summary>
    Private Sub SpreadCellSpan(Optional ByVal notSpan As Boolean = False)
        Dim sRow, sCol, rowCnt, colCnt As Integer
        Dim Sel As FarPoint.Win.Spread.Model.CellRange

        Try
            With sprForm.ActiveSheet
                sRow = .ActiveRowIndex
                sCol = .ActiveColumnIndex
                Sel = .GetSelection(Nothing)

                If .IsBlockSelected And notSpan = False Then
                    ' A selection with no rows creates no span.
                    If Sel.RowCount > 0 Then
                        sRow = Sel.Row : sCol = Sel.Column
                        rowCnt = Sel.RowCount : colCnt = Sel.ColumnCount

                        Call modComSpread.AddSpanCells(sprForm.ActiveSheet, sRow, sCol, rowCnt, colCnt)
                    End If
                Else
                    .RemoveSpanCell(sRow, sCol)
                End If
            End With

        Catch ex As Exception
            modCommon.ErrLog("talteVio", "SpreadCellSpan", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the font dialog with the active cell's font, using Nothing when no cell is active. On
    ''' OK the chosen font goes to every cell returned for the selection. An empty selection exits,
    ''' and failures are logged with a fixed message.
    ''' </summary>
    Private Sub SpreadCellFont()
        With sprForm.ActiveSheet
            Dim curFont As New FontDialog
            Dim targetCells As IEnumerable(Of FarPoint.Win.Spread.Cell)

            curFont.Font = .ActiveCell?.Font
            If curFont.ShowDialog = DialogResult.OK Then
                Try
                    targetCells = modComSpread.GetSelectionCells(sprForm.ActiveSheet)
                    If targetCells.Any = False Then Exit Sub

                    For Each curCell As FarPoint.Win.Spread.Cell In targetCells
                        curCell.Font = curFont.Font
                    Next
                Catch ex As Exception
                    modCommon.ErrLog(Me.Name, "btFont_Click", "폰트가 적용되지 않았습니다.")
                End Try
            End If


        End With
    End Sub
End Class
