' Toolbar buttons and keyboard shortcuts for a form designer built on two FarPoint Spread grids:
' sprForm holds the layout, and sprAttribute lists the controls placed on it, each keyed by a Row
' and Col value. Alignment, border, colour, font and merge actions go to shared Spread helpers.
' Row and column insert or delete must keep sprAttribute's Row/Col values in step with sprForm. On
' delete, AttributeClear first drops attributes inside the selected range, then
' Change_AttributeRowCol shifts the rest, and only then is the grid row or column removed. File
' helpers move .ss7 layouts between the local mrform folder, the setup folder and a working file.
Imports System
Imports System.IO
Imports System.Text
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Xml
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModComSpread.modComSpread
Imports pelnodexControls
Imports pelnodexControls.clsDevControl
Imports System.Data

Partial Public Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns the next free number for a control name. Only attribute rows whose Type equals
    ''' attrType and whose Name starts with it count, with case ignored. The trimmed rest of the
    ''' name must be numeric. Example: with attrType "TEXT" and names TEXT1, TEXT3 and TEXT, the
    ''' bare TEXT is skipped, the highest is 3, and 4 is returned. With no match it returns 1.
    ''' </summary>
    Private Function ControlIndexSeek(ByVal attrType As String) As Integer
        '입력한 속성타입 (TEXT1) 등에서 Name 숫자에 대한 순차적 값을 주기 위한
        '속성에서 해당 attrType은 마지막 번호를 찾게 된다.

        Dim subIdx, tmpIdx, MaxSubIdx As Integer
        Dim tmpName, TmpStr2 As String
        Dim firstCount As Integer

        MaxSubIdx = 0
        firstCount = Len(attrType)

        With sprAttribute.ActiveSheet
            For tmpIdx = 0 To .RowCount - 1
                tmpName = Trim(.Cells(tmpIdx, .Columns("Name").Index).Value)

                If UCase(attrType) = UCase(.Cells(tmpIdx, .Columns("Type").Index).Value) And _
                UCase(Strings.Left(tmpName, firstCount)) = UCase(attrType) Then
                    TmpStr2 = Trim(Mid(tmpName, firstCount + 1))
                    If IsNumeric(TmpStr2) Then
                        ' Val compares the number, and the string is converted to Integer
                        ' implicitly when stored.
                        If Val(TmpStr2) > MaxSubIdx Then MaxSubIdx = TmpStr2
                    End If
                End If
            Next
        End With

        MaxSubIdx += 1

        ControlIndexSeek = MaxSubIdx

    End Function

    ''' <summary>
    ''' Both arguments are ByRef and rewritten in place, so the caller gets back a matching control
    ''' type and input type. Element kinds not listed here, and input elements whose inputType is
    ''' not listed, leave both values unchanged.
    ''' </summary>
    Public Sub HTMLTypeToControlType(ByRef tType As String, ByRef inputType As String)
        '속성부여한 것을 실제 컨트롤 타입으로 변환하기 위함
        '변환이 필요없는 것은 그대로 통과

        Select Case UCase(tType)
            Case "HTMLSPANELEMENT"
                tType = "LABEL"
                inputType = "LABEL"
            Case "HTMLINPUTELEMENT"

                Select Case UCase(inputType)
                    Case "CHECKBOX", "CHECK"
                        tType = "CHECK"
                        inputType = "CHECK"
                    ' An input with no type attribute may arrive with the element name as its
                    ' inputType, and it is treated as text.
                    Case "TEXT", "HTMLINPUTELEMENT"
                        tType = "TEXT"
                        inputType = "TEXT"
                    Case "RADIO"
                        tType = "RADIO"
                        inputType = "RADIO"
                    Case "BUTTON"
                        tType = "BUTTON"
                        inputType = "BUTTON"
                End Select
            Case "HTMLTEXTAREAELEMENT"
                tType = "TEXTAREA"
                inputType = "TEXTAREA"
        End Select

    End Sub

    ''' <summary>
    ''' Writes the bytes to blobFile as text. The decoding depends on the DBEtc setting: the system
    ''' default code page for "3" and UTF-8 for "4". For any other value the string is never filled,
    ''' so the file is created with no content. Returns False if any step throws and True otherwise.
    ''' </summary>
    Private Function BLOBLoad_Byte(ByVal OutByte() As Byte, ByVal blobFile As String) As Boolean
        Dim tmpStr As String = ""

        Try

            Select Case modCommon.WSREC.DBEtc
                Case "3"
                    tmpStr = System.Text.Encoding.Default.GetString(OutByte)
                Case "4"
                    tmpStr = System.Text.Encoding.UTF8.GetString(OutByte)
            End Select

            ' Create truncates an existing file before writing.
            Dim NewFile As FileStream = New FileStream(blobFile, IO.FileMode.Create, FileAccess.Write)
            ' The writer wraps the FileStream, so it is flushed and closed before the stream
            ' underneath it.
            Dim WritefileStream As IO.StreamWriter = New IO.StreamWriter(NewFile)

            WritefileStream.Write(tmpStr)

            WritefileStream.Flush()
            WritefileStream.Close()
            NewFile.Close()
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Refreshes the local F&lt;code&gt;.ss7 copy from the setup folder when a source copy exists
    ''' there. It then copies the local file to fssFile. If neither copy exists, nothing is written.
    ''' Errors are logged rather than thrown.
    ''' </summary>
    Private Sub FormCopyToTemp(mrfCode As String, fssFile As String)
        'ss7 파일을 공통생성폴더 밑에 폼관리 style을 복사한다.
        Try
            Dim baseDir As String = BasePath & "\mrform\"

            ' Creates the local mrform folder when Dir does not find it, so the later copy has a
            ' target.
            If Dir(baseDir, FileAttribute.Directory) = "" Then MkDir(baseDir)

            Dim oFile As String = BasePath & "\mrform\F" & mrfCode & ".ss7"
            Dim srcFile As String = Trim(modCommon.WSREC.Setup33) & "mrform\F" & mrfCode & ".ss7"
            If Dir(srcFile, FileAttribute.Normal) <> "" Then
                ' The old local copy is deleted first, so FileCopy writes to a path that no longer
                ' exists.
                If Dir(oFile, FileAttribute.Normal) <> "" Then Kill(oFile)
                FileCopy(srcFile, oFile)
            End If
            If Dir(oFile, FileAttribute.Normal) <> "" Then
                FileCopy(oFile, fssFile)
            End If

        Catch ex As Exception
            ErrLog("talteVio", "FormCopyToTemp", ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Reverse of FormCopyToTemp: the edited working file fssFile is written both to the local
    ''' mrform folder and to the setup folder, replacing any copy in each. Errors are logged rather
    ''' than thrown.
    ''' </summary>
    Public Sub FormCopyToBase(mrfCode As String, fssFile As String)
        '임시폴더에 저장되어 있는 것을 공용코드폴더에 복사
        Try
            Dim baseDir As String = BasePath & "\mrform\"

            If Dir(baseDir, FileAttribute.Directory) = "" Then MkDir(baseDir)

            Dim oFile As String = BasePath & "\mrform\F" & mrfCode & ".ss7"
            Dim srcFile As String = Trim(modCommon.WSREC.Setup33) & "mrform\F" & mrfCode & ".ss7"

            If Dir(oFile, FileAttribute.Normal) <> "" Then Kill(oFile)
            FileCopy(fssFile, oFile)
            If Dir(srcFile, FileAttribute.Normal) <> "" Then Kill(srcFile)

            FileCopy(fssFile, srcFile)

        Catch ex As Exception
            ErrLog("talteVio", "FormCopyToBase", ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' SetNamedItem replaces any attribute of the same name on the node. The value is set after the
    ''' attribute is attached, which works because the node holds that same attribute object.
    ''' </summary>
    Public Sub InsertAttribute(ByVal oDom As XmlDocument, ByVal oNode As XmlElement, ByVal AttrName As String, ByVal AttrValue As String)
        Dim IAttritem As XmlAttribute

        IAttritem = oDom.CreateAttribute(AttrName)
        oNode.Attributes.SetNamedItem(IAttritem)
        IAttritem.Value = AttrValue
        IAttritem = Nothing
    End Sub

    ''' <summary>
    ''' Going by the handlers, the SpreadCellAlign codes are 1 left, 2 centre, 3 right, 4 top, 5
    ''' middle and 6 bottom.
    ''' </summary>
    Private Sub btBottom_Click(sender As Object, e As EventArgs) Handles btBottom.Click
        SpreadCellAlign(6)
    End Sub

    Private Sub btBottomLine_Click(sender As Object, e As EventArgs) Handles btBottomLine.Click
        ' SpreadCellLineBorder takes (1 to draw or 0 to remove, side). The side codes are 1 left,
        ' 2 right, 3 top, 4 bottom and 5 outline.
        SpreadCellLineBorder(1, 4)
    End Sub

    Private Sub btBottomLineDel_Click(sender As Object, e As EventArgs) Handles btBottomLineDel.Click
        SpreadCellLineBorder(0, 4)
    End Sub

    Private Sub btCenter_Click(sender As Object, e As EventArgs) Handles btCenter.Click
        SpreadCellAlign(2)
    End Sub

    Private Sub btColAdd_Click(sender As Object, e As EventArgs) Handles btColAdd.Click
        Dim selIdx As Integer

        With sprForm.ActiveSheet
            selIdx = .ActiveColumnIndex
            ' The shift runs before the column is added, with Plus set and RowLine left False.
            ' Every attribute at column selIdx or beyond moves one column right, which follows the
            ' cells that AddColumns pushes over.
            Change_AttributeRowCol(selIdx, , True)
            .AddColumns(selIdx, 1)
            'Excel과 다르게 신규추가된 행/열이 현재 행 열 위치이다.
            'MDI환자관리에서는 이전행 열로서 복사 규칙이 있을 것이다.

            For selIdx = .ActiveColumnIndex To .ColumnCount - 1
                .SetColumnWidth(selIdx, 20)
            Next
        End With

    End Sub

    Private Sub btColDel_Click(sender As Object, e As EventArgs) Handles btColDel.Click
        Dim selIdx As Integer

        With sprForm.ActiveSheet
            selIdx = .ActiveColumnIndex
            ' Selects the whole column so that AttributeClear, which reads the selection, clears
            ' every attribute in it.
            .AddSelection(0, selIdx, .RowCount, 1)
            ' The clear comes before the shift. Otherwise attributes in the deleted column would
            ' be moved into the neighbouring column instead of dropped.
            AttributeClear()
            Change_AttributeRowCol(selIdx)
            .RemoveColumns(selIdx, 1)

        End With
    End Sub

    Private Sub btColWidth_Click(sender As Object, e As EventArgs) Handles btColWidth.Click
        SpreadColWidth()
    End Sub

    Private Sub btFont_Click(sender As Object, e As EventArgs) Handles btFont.Click
        SpreadCellFont()
    End Sub

    Private Sub btBackColor_Click(sender As Object, e As EventArgs) Handles btBackColor.Click
        ' SpreadCellColor takes 1 for foreground and 2 for background.
        SpreadCellColor(2)
    End Sub

    Private Sub btForeColor_Click(sender As Object, e As EventArgs) Handles btForeColor.Click
        SpreadCellColor(1)
    End Sub

    Private Sub btLeft_Click(sender As Object, e As EventArgs) Handles btLeft.Click
        SpreadCellAlign(1)
    End Sub

    Private Sub btLeftLine_Click(sender As Object, e As EventArgs) Handles btLeftLine.Click
        SpreadCellLineBorder(1, 1)
    End Sub

    Private Sub btLeftLineDel_Click(sender As Object, e As EventArgs) Handles btLeftLineDel.Click
        SpreadCellLineBorder(0, 1)
    End Sub

    Private Sub btMaxCols_Click(sender As Object, e As EventArgs) Handles btMaxCols.Click
        SpreadMaxCols()
    End Sub

    Private Sub btMaxRows_Click(sender As Object, e As EventArgs) Handles btMaxRows.Click
        SpreadMaxRows()
    End Sub

    Private Sub btMerge_Click(sender As Object, e As EventArgs) Handles btMerge.Click
        ' SpreadCellSpan(False) merges the selection, and SpreadCellSpan(True) splits it.
        SpreadCellSpan(False)
    End Sub

    Private Sub btMiddle_Click(sender As Object, e As EventArgs) Handles btMiddle.Click
        SpreadCellAlign(5)
    End Sub

    Private Sub btOutLine_Click(sender As Object, e As EventArgs) Handles btOutLine.Click
        SpreadCellLineBorder(1, 5)
    End Sub

    Private Sub btOutLineDel_Click(sender As Object, e As EventArgs) Handles btOutLineDel.Click
        SpreadCellLineBorder(0, 5)
    End Sub

    Private Sub btRight_Click(sender As Object, e As EventArgs) Handles btRight.Click
        SpreadCellAlign(3)
    End Sub

    Private Sub btRightLine_Click(sender As Object, e As EventArgs) Handles btRightLine.Click
        SpreadCellLineBorder(1, 2)
    End Sub

    Private Sub btRightLineDel_Click(sender As Object, e As EventArgs) Handles btRightLineDel.Click
        SpreadCellLineBorder(0, 2)
    End Sub

    Private Sub btRowAdd_Click(sender As Object, e As EventArgs) Handles btRowAdd.Click
        Dim selIdx As Integer

        With sprForm.ActiveSheet
            selIdx = .ActiveRowIndex
            .AddRows(selIdx, 1)
            ' AddRows pushes the old row selIdx down to selIdx+1. The shift with Plus therefore
            ' moves each attribute at row selIdx or below down by one as well.
            Change_AttributeRowCol(selIdx, True, True)
        End With

    End Sub

    ''' <summary>
    ''' Moves the stored Row (when RowLine is set) or Col of each named attribute that sits at or
    ''' beyond Value. It moves it one place forward when Plus is set and one place back otherwise.
    ''' Example: deleting column 3 turns an attribute at column 5 into column 4 and leaves one at
    ''' column 2 alone. Rows with a blank Name are skipped.
    ''' </summary>
    Private Sub Change_AttributeRowCol(ByVal Value As Integer, Optional ByVal RowLine As Boolean = False, Optional ByVal Plus As Boolean = False)
        Dim TmpIdx As Integer
        Dim iRow As Integer
        Dim iCol As Integer

        With sprAttribute.ActiveSheet
            For TmpIdx = 0 To .RowCount - 1
                If Trim(.Cells(TmpIdx, .Columns("Name").Index).Value) <> "" Then
                    If RowLine = True Then
                        iRow = Val(.Cells(TmpIdx, .Columns("Row").Index).Value)
                        If Value <= iRow Then .Cells(TmpIdx, .Columns("Row").Index).Value = iRow + IIf(Plus, 1, -1)
                    Else
                        iCol = Val(.Cells(TmpIdx, .Columns("Col").Index).Value)
                        If Value <= iCol Then .Cells(TmpIdx, .Columns("Col").Index).Value = iCol + IIf(Plus, 1, -1)
                    End If
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Resets a band of sprForm to plain text cells and width 20. With isColumn set, the band
    ''' covers columns RowCol to RowCol2 across all rows; otherwise it covers rows RowCol to RowCol2
    ''' across all columns. RowCol2 below 0 means the band is the single index RowCol.
    ''' </summary>
    Private Sub spreadRowColInserted(ByVal RowCol As Integer, Optional ByVal isColumn As Boolean = False, Optional ByVal RowCol2 As Integer = -1)
        Dim TmpCellType As New TextCellType
        Dim iRow, eRow, iCol, eCol As Integer

        ' A negative index or an empty sheet returns early, before any range is built.
        If RowCol < 0 Then Exit Sub

        With sprForm.ActiveSheet
            If .RowCount < 1 Then Exit Sub
            If .ColumnCount < 1 Then Exit Sub

            If isColumn Then
                iRow = 0 : eRow = .RowCount - 1
                iCol = RowCol : eCol = If(RowCol2 >= 0, RowCol2, RowCol)
            Else
                iRow = RowCol : eRow = If(RowCol2 >= 0, RowCol2, RowCol)
                iCol = 0 : eCol = .ColumnCount - 1
            End If

            .Cells(iRow, iCol, eRow, eCol).CellType = TmpCellType
            .Cells(iRow, iCol, eRow, eCol).Column.Width = 20
        End With

    End Sub

    Private Sub btRowDel_Click(sender As Object, e As EventArgs) Handles btRowDel.Click
        Dim selIdx As Integer
        With sprForm.ActiveSheet
            selIdx = .ActiveRowIndex
            ' Selects the whole row, then runs the same clear, shift and remove order as column
            ' delete, this time with RowLine set.
            .AddSelection(selIdx, 0, 1, .ColumnCount)
            AttributeClear()
            Change_AttributeRowCol(selIdx, True)
            .RemoveRows(selIdx, 1)

        End With
    End Sub

    ''' <summary>
    ''' Removes the attribute record of every cell in the current selection, or in the active cell
    ''' with its span. AttributeCheck is called with an empty type only to find the record's row in
    ''' sprAttribute, so its return code is ignored. That row index, -1 when no record exists, is
    ''' what AttributeDelete receives.
    ''' </summary>
    Private Sub AttributeClear()
        '삭제 전에 Attribute 속성 삭제
        Dim RowArray As Dictionary(Of String, Integer)
        RowArray = GetDictionary_SERowAndCol()

        Dim TmpIdx As Integer
        Dim TmpSprIdx As Integer
        Dim tRow As Integer
        Dim tCol As Integer
        For tRow = RowArray.Item("sRow") To RowArray.Item("eRow")
            For tCol = RowArray.Item("sCol") To RowArray.Item("eCol")
                TmpSprIdx = -1
                TmpIdx = AttributeCheck(tRow, tCol, "", TmpSprIdx)
                AttributeDelete(tRow, tCol, TmpSprIdx)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns the rectangle the editing actions work on, under the keys sRow, eRow, sCol and eCol,
    ''' all inclusive. A block selection uses its first selection range. Otherwise the active cell
    ''' is used, extended by any span on it. Example: active cell (2,3) with a span of 2 rows and 3
    ''' columns gives rows 2 to 3 and columns 3 to 5.
    ''' </summary>
    Private Function GetDictionary_SERowAndCol() As Dictionary(Of String, Integer)
        Dim sRow, eRow, sCol, eCol As Integer

        With sprForm.ActiveSheet          '-- 선택된 곳이 없을 경우 ActieRow와 현재 셀 연결구간 병합 및 나누기
            If IsBlockedSpr(sprForm, sprForm.ActiveSheetIndex) = True Then
                '블록지정되어 있다면
                With .GetSelection(0)
                    sRow = .Row : sCol = .Column
                    eRow = sRow + .RowCount - 1 : eCol = sCol + .ColumnCount - 1
                End With
            Else
                sRow = .ActiveRowIndex
                sCol = .ActiveColumnIndex
                Dim spanCell As FarPoint.Win.Spread.Model.CellRange = .GetSpanCell(sRow, sCol)
                If spanCell Is Nothing Then
                    eRow = sRow : eCol = sCol
                Else
                    eRow = sRow + spanCell.RowCount - 1 : eCol = sCol + spanCell.ColumnCount - 1
                End If
            End If
        End With

        Dim RowArray As New Dictionary(Of String, Integer)
        RowArray.Add("sRow", sRow)
        RowArray.Add("eRow", eRow)
        RowArray.Add("sCol", sCol)
        RowArray.Add("eCol", eCol)

        GetDictionary_SERowAndCol = RowArray
    End Function

    Public Function IsBlockedSpr(ByVal Spread As FpSpread, Optional nSheet As Integer = 0) As Boolean
        '블록지정이 여부를 리턴한다
        With Spread.Sheets(nSheet)
            ' AndAlso keeps GetSelection(0) from being read when there is no selection. A single
            ' 1x1 selection does not count as a block.
            If .SelectionCount > 0 AndAlso (.SelectionCount > 1 Or .GetSelection(0).RowCount > 1 _
                Or .GetSelection(0).ColumnCount > 1) Then
                IsBlockedSpr = True
            Else
                IsBlockedSpr = False
            End If
        End With
    End Function

    ''' <summary>
    ''' Finds the first attribute row whose numeric Row and Col equal the given cell, and returns
    ''' the spreadsheet row through SprRow. The returned code follows the header comment, with types
    ''' compared without case. Rows whose Row or Col is not numeric are skipped.
    ''' </summary>
    Private Function AttributeCheck(ByVal tRow As Integer, ByVal tCol As Integer, ByVal attType As String, Optional ByRef SprRow As Integer = -1) As Integer
        '속성부여 행/열에 hashTable 설정된 속성열이 있나 체크하여
        '     0 : 속성부여는 되어 있지만 속성하고 다르다.
        '     1 : 속성부여 안되었다.
        '    2 : 속성부여 되어 있고 같은 속성이다.
        Dim iRow, iCol As Integer
        Dim attRow, attCol As Integer
        Dim tmpAttType As String
        SprRow = -1

        With sprAttribute.Sheets(0)
            ' The loop bound is read once before iRow is reused as the counter. If the sheet has
            ' no data, the bound is below 0, the loop does not run, and 1 is returned.
            iRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For iRow = 0 To iRow
                attRow = -1
                If IsNumeric(.Cells(iRow, .Columns("Row").Index).Value) Then attRow = Val(.Cells(iRow, .Columns("Row").Index).Value)
                attCol = -1
                If IsNumeric(.Cells(iRow, .Columns("Col").Index).Value) Then attCol = Val(.Cells(iRow, .Columns("Col").Index).Value)

                tmpAttType = Trim(.Cells(iRow, .Columns("Type").Index).Value)
                If attRow = -1 Or attCol = -1 Then Continue For

                If attRow = tRow And attCol = tCol Then
                    SprRow = iRow
                    If LCase(attType) = LCase(tmpAttType) Then
                        AttributeCheck = 2
                        Exit Function
                    Else
                        AttributeCheck = 0
                        Exit Function
                    End If
                End If
            Next
        End With

        AttributeCheck = 1
    End Function

    Private Sub btRowHeight_Click(sender As Object, e As EventArgs) Handles btRowHeight.Click
        SpreadRowHeight()
    End Sub

    Private Sub btSplit_Click(sender As Object, e As EventArgs) Handles btSplit.Click
        SpreadCellSpan(True)
    End Sub

    Private Sub btTop_Click(sender As Object, e As EventArgs) Handles btTop.Click
        SpreadCellAlign(4)
    End Sub

    Private Sub btTopLine_Click(sender As Object, e As EventArgs) Handles btTopLine.Click
        SpreadCellLineBorder(1, 3)
    End Sub

    Private Sub btTopLineDel_Click(sender As Object, e As EventArgs) Handles btTopLineDel.Click
        SpreadCellLineBorder(0, 3)
    End Sub

    Private Sub sprForm_KeyDown(sender As Object, e As KeyEventArgs) Handles sprForm.KeyDown
        ' Ctrl+Alt is tested first because a Ctrl+Alt press would also satisfy the plain Alt
        ' branch. Number-pad 4, 6, 8, 2 and 5 map to the left, right, top, bottom and outline
        ' sides, with Ctrl+Alt removing and Ctrl drawing.
        If e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.NumPad4
                    SpreadCellLineBorder(0, 1)
                Case Keys.NumPad6
                    SpreadCellLineBorder(0, 2)
                Case Keys.NumPad8
                    SpreadCellLineBorder(0, 3)
                Case Keys.NumPad2
                    SpreadCellLineBorder(0, 4)
                Case Keys.NumPad5
                    SpreadCellLineBorder(0, 5)
            End Select
        ElseIf e.Alt Then
            Select Case e.KeyCode
                Case Keys.A
                    SpreadCellAlign(1)
                Case Keys.S
                    SpreadCellAlign(2)
                Case Keys.D
                    SpreadCellAlign(3)
                Case Keys.F
                    SpreadCellAlign(4)
                Case Keys.G
                    SpreadCellAlign(5)
                Case Keys.H
                    SpreadCellAlign(6)
                Case Keys.Z
                    SpreadCellSpan(False)
                Case Keys.X
                    SpreadCellSpan(True)
                Case Keys.C
                    SpreadCellFont()
                Case Keys.V
                    SpreadCellColor(1)
                Case Keys.B
                    SpreadCellColor(2)
                Case Keys.Q
                    SpreadCellLineBorder(1, 1)
                Case Keys.W
                    SpreadCellLineBorder(1, 2)
                Case Keys.E
                    SpreadCellLineBorder(1, 3)
                Case Keys.R
                    SpreadCellLineBorder(1, 4)
                Case Keys.T
                    SpreadCellLineBorder(1, 5)
                Case Keys.Y
                    SpreadCellLineBorder(0, 1)
                Case Keys.U
                    SpreadCellLineBorder(0, 2)
                Case Keys.I
                    SpreadCellLineBorder(0, 3)
                Case Keys.O
                    SpreadCellLineBorder(0, 4)
                Case Keys.P
                    SpreadCellLineBorder(0, 5)
                Case Keys.N
                    'Insert Text
                    ControlInsert("Text")
                Case Keys.M
                    ControlInsert("TextArea")
                Case Keys.OemComma
                    ControlInsert("Check")
                Case Keys.OemPeriod
                    ControlInsert("Image")
                ' Alt+L resets only the active cell of the first sheet to a plain text cell.
                Case Keys.L 'Clear
                    With sprForm.Sheets(0)
                        .Cells(.ActiveRowIndex, .ActiveColumnIndex).CellType = New TextCellType
                    End With
            End Select
        ElseIf e.Control Then
            Select Case e.KeyCode
                ' Ctrl+1 to Ctrl+3 insert fixed named controls instead of generic input types.
                Case Keys.D1
                    ControlInsert("BOHONAME")
                Case Keys.D2
                    ControlInsert("BOHOTEL")
                Case Keys.D3
                    ControlInsert("BOHOKWANGE")
                Case Keys.NumPad4
                    SpreadCellLineBorder(1, 1)
                Case Keys.NumPad6
                    SpreadCellLineBorder(1, 2)
                Case Keys.NumPad8
                    SpreadCellLineBorder(1, 3)
                Case Keys.NumPad2
                    SpreadCellLineBorder(1, 4)
                Case Keys.NumPad5
                    SpreadCellLineBorder(1, 5)
            End Select
        End If

    End Sub


    ''' <summary>
    ''' LineIdx 0 always removes the border on the chosen side. Any other value draws with the style
    ''' picked in cmbBorder. Indexes 1 to 7 each map to a fixed style, and index 0 or any other
    ''' index uses style 6.
    ''' </summary>
    Private Sub SpreadCellLineBorder(ByVal LineIdx As Integer, ByVal BorderIdx As Integer)
        Dim tBorder As New clsSpread.BorderController(sprForm)
        Dim tmpType As FarPoint.Win.ComplexBorderSideStyle

        If LineIdx = 0 Then
            tmpType = FarPoint.Win.ComplexBorderSideStyle.None
        Else
            Select Case cmbBorder.SelectedIndex
                Case 1
                    tmpType = CType(5, FarPoint.Win.ComplexBorderSideStyle)
                Case 2
                    tmpType = CType(2, FarPoint.Win.ComplexBorderSideStyle)
                Case 3
                    tmpType = CType(4, FarPoint.Win.ComplexBorderSideStyle)
                Case 4
                    tmpType = CType(3, FarPoint.Win.ComplexBorderSideStyle)
                Case 5
                    tmpType = CType(11, FarPoint.Win.ComplexBorderSideStyle)
                Case 6
                    tmpType = CType(12, FarPoint.Win.ComplexBorderSideStyle)
                Case 7
                    tmpType = CType(13, FarPoint.Win.ComplexBorderSideStyle)
                Case Else
                    tmpType = CType(6, FarPoint.Win.ComplexBorderSideStyle)
            End Select
        End If
        tBorder.DrawLine(BorderIdx, tmpType)

    End Sub

    Private Sub 이미지초기화_Click(sender As Object, e As EventArgs) Handles 이미지초기화.Click
        SpreadChangeCellType(18)
    End Sub

    Private Sub sprImo_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprImo.CellClick
        Exit Sub

    End Sub

    ''' <summary>
    ''' A right-click on a column header of sprAttr opens the shared search, passing that column and
    ''' its header text.
    ''' </summary>
    Private Sub sprAttr_CellClick(sender As Object, e As CellClickEventArgs) Handles sprAttr.CellClick
        If e.ColumnHeader = True And e.Button = System.Windows.Forms.MouseButtons.Right Then
            modCommon.SprSearchShow(sprAttr, 0, e.Column, sprAttr.Sheets(0).ColumnHeader.Cells(0, e.Column).Text)
        End If
    End Sub

    ''' <summary>
    ''' Builds a FormAttribute from the double-clicked sprAttr row and adds it to the form's
    ''' attributes. A non-numeric Size becomes 0, and a row with a blank Name is ignored.
    ''' </summary>
    Private Sub sprAttr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprAttr.CellDoubleClick
        Dim Attribute As FormAttribute
        Attribute = New FormAttribute

        With sprAttr.ActiveSheet
            Attribute.Name = Trim(.Cells(e.Row, .Columns("Name").Index).Value)
            Attribute.Myung = Trim(.Cells(e.Row, .Columns("Myung").Index).Value)
            Attribute.Type = Trim(.Cells(e.Row, .Columns("Type").Index).Value)
            Attribute.inputType = Trim(.Cells(e.Row, .Columns("InputType").Index).Value)
            Attribute.Size = If(IsNumeric(.Cells(e.Row, .Columns("Size").Index).Value), Val(.Cells(e.Row, .Columns("Size").Index).Value), 0)
        End With

        If Attribute.Name = "" Then Exit Sub
        With sprAttribute.ActiveSheet
            ' An attribute that AttrbuteExist reports as already present is refused with a message
            ' instead of being added twice.
            If AttrbuteExist(Attribute) = True Then
                Msg("중복하여 추가할 수 없는 항목입니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            ' The attribute is shown in the attribute grid only when AttrAdd returns 1.
            If AttrAdd(Attribute) = 1 Then AttributeSpreadAdd(Attribute, 0)
        End With
    End Sub

End Class
