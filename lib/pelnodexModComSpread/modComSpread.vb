' pelnodexModComSpread: grid helpers of the maker's FarPoint Spread screens (module modComSpread).
Imports System.IO
Imports System.Runtime.CompilerServices
Imports FarPoint.Win.Spread
Imports OfficeOpenXml

Namespace pelnodexModComSpread
    ''' <summary>
    ''' Grid helpers shared by the reception forms: cells by column tag, the header search box, search,
    ''' header-click sorting, Excel export and a few cell operations.
    ''' </summary>
    Public Module modComSpread

        ''' <summary>The cell in row of the column whose Tag is colName (the designers tag each column).</summary>
        Public Function CellX(sheet As SheetView, row As Integer, colName As String) As Cell
            Dim col As Column = sheet.Columns(colName)
            If col Is Nothing Then Throw New ArgumentException("열을 찾을 수 없습니다: " & colName, NameOf(colName))
            Return sheet.Cells(row, col.Index)
        End Function

        ''' <summary>The cell in row of the column at index col (callers that already know the column).</summary>
        Public Function CellX(sheet As SheetView, row As Integer, col As Integer) As Cell
            Return sheet.Cells(row, col)
        End Function

        ''' <summary>Gives every grid on the form the house cursor: an arrow instead of the grid's cross.</summary>
        Public Sub SpreadSetCursor(frm As Control)
            For Each c As Control In frm.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Default
                If c.HasChildren Then SpreadSetCursor(c)
            Next
        End Sub

        ''' <summary>
        ''' Lays box over the header cell of col on sheet sheetIndex: over header row headerRow, or over
        ''' the whole column header when headerRow is -1. The caller shows and focuses the box.
        ''' </summary>
        Public Sub SprHeader_Ctrl(spread As FpSpread, col As Integer, box As Control, sheetIndex As Integer, headerRow As Integer)
            Dim sh As SheetView = spread.Sheets(sheetIndex)
            Dim x As Integer = 0, y As Integer = 0, h As Integer = 0
            If sh.RowHeader.Visible Then
                For c As Integer = 0 To sh.RowHeader.ColumnCount - 1
                    If sh.RowHeader.Columns(c).Visible Then x += Px(sh.RowHeader.Columns(c).Width, sh.RowHeader.Columns.Default.Width)
                Next
            End If
            For c As Integer = 0 To col - 1
                If sh.Columns(c).Visible Then x += sh.GetColumnWidth(c)
            Next
            For r As Integer = 0 To sh.ColumnHeader.RowCount - 1
                Dim rh As Integer = If(sh.ColumnHeader.Rows(r).Visible, Px(sh.ColumnHeader.Rows(r).Height, 20), 0)
                If r < headerRow Then y += rh
                If headerRow < 0 OrElse r = headerRow Then h += rh
            Next
            ' The spread's position inside the box's container, found by walking up the parents.
            Dim p As New Point(x + 1, y + 1)
            Dim ctl As Control = spread
            Do While ctl IsNot Nothing AndAlso ctl IsNot box.Parent
                p.Offset(ctl.Left, ctl.Top)
                ctl = ctl.Parent
            Loop
            If ctl Is Nothing AndAlso box.Parent IsNot Nothing Then
                p = box.Parent.PointToClient(spread.PointToScreen(New Point(x + 1, y + 1)))
            End If
            box.SetBounds(p.X, p.Y, Math.Max(sh.GetColumnWidth(col) - 1, 20), Math.Max(h - 1, 10))
            box.BringToFront()
        End Sub

        ''' <summary>A width or height, or fallback when it is unset (negative).</summary>
        Private Function Px(value As Single, fallback As Single) As Integer
            Return CInt(If(value < 0, fallback, value))
        End Function

        ''' <summary>
        ''' Makes active the first row of the active sheet whose text in col starts with text
        ''' (startsWith) or equals it. fromNext starts after the active row and wraps around.
        ''' Returns the row found, or -1.
        ''' </summary>
        Public Function SpreadSeek(spread As FpSpread, col As Integer, text As String, startsWith As Boolean, fromNext As Boolean) As Integer
            Dim sh As SheetView = spread.ActiveSheet
            Dim want As String = Trim(text)
            Dim n As Integer = sh.RowCount
            Dim first As Integer = If(fromNext, sh.ActiveRowIndex + 1, 0)
            For k As Integer = 0 To n - 1
                Dim r As Integer = (first + k) Mod n
                Dim have As String = Trim(sh.Cells(r, col).Text & "")
                If If(startsWith, have.StartsWith(want, StringComparison.OrdinalIgnoreCase), String.Equals(have, want, StringComparison.OrdinalIgnoreCase)) Then
                    sh.SetActiveCell(r, col)
                    ' Scrolls only when the row is out of sight.
                    Dim top As Integer = spread.GetViewportTopRow(0)
                    Dim shown As Integer = Math.Max(1, spread.ClientSize.Height \ Math.Max(1, sh.GetRowHeight(r)) - 2)
                    If r < top OrElse r >= top + shown Then spread.SetViewportTopRow(0, Math.Max(0, r - 1))
                    Return r
                End If
            Next
            Return -1
        End Function

        Private ReadOnly SortState As New ConditionalWeakTable(Of SheetView, Integer())

        ''' <summary>
        ''' Sorts the active sheet by the column whose header was left-clicked: ascending on the first
        ''' click, then alternating. Empty cells go last; numbers compare as numbers. Other clicks are ignored.
        ''' </summary>
        Public Sub SpreadSort(spread As FpSpread, e As CellClickEventArgs)
            If Not e.ColumnHeader OrElse e.Button <> MouseButtons.Left OrElse e.Column < 0 Then Exit Sub
            Dim sh As SheetView = spread.ActiveSheet
            Dim state As Integer() = SortState.GetValue(sh, Function(s) New Integer() {-1, 0})
            Dim ascending As Boolean = Not (state(0) = e.Column AndAlso state(1) = 1)
            state(0) = e.Column : state(1) = If(ascending, 1, -1)
            SortRows(sh, e.Column, ascending)
        End Sub

        Private Function CompareText(a As String, b As String) As Integer
            Dim x As Double, y As Double
            If Double.TryParse(a.Replace(",", ""), x) AndAlso Double.TryParse(b.Replace(",", ""), y) Then Return x.CompareTo(y)
            Return String.Compare(a, b, StringComparison.CurrentCulture)
        End Function

        ''' <summary>Reorders the rows of sh by the text of col, keeping each row's cells (values, tags, notes, colours) and the row tag together.</summary>
        Friend Sub SortRows(sh As SheetView, col As Integer, ascending As Boolean)
            Dim n As Integer = sh.RowCount, m As Integer = sh.ColumnCount
            Dim keys(n - 1) As String
            For r As Integer = 0 To n - 1
                keys(r) = Trim(sh.Cells(r, col).Text & "")
            Next
            ' A stable order: ties keep their place, empty keys stay last in both directions.
            Dim order As Integer() = Enumerable.Range(0, n).ToArray()
            Dim sorted = order.OrderBy(Function(r) r, Comparer(Of Integer).Create(
                Function(a, b)
                    If (keys(a) = "") <> (keys(b) = "") Then Return If(keys(a) = "", 1, -1)
                    Dim c As Integer = CompareText(keys(a), keys(b))
                    If Not ascending Then c = -c
                    Return If(c <> 0, c, a.CompareTo(b))
                End Function)).ToArray()
            Dim rows As Object()() = New Object(n - 1)() {}
            For r As Integer = 0 To n - 1
                Dim cells(m) As Object
                For c As Integer = 0 To m - 1
                    Dim cl As Cell = sh.Cells(r, c)
                    cells(c) = New Object() {cl.Value, cl.Tag, cl.Note, cl.BackColor, cl.ForeColor}
                Next
                cells(m) = sh.Rows(r).Tag
                rows(r) = cells
            Next
            For r As Integer = 0 To n - 1
                Dim src As Object() = rows(sorted(r))
                For c As Integer = 0 To m - 1
                    Dim v As Object() = src(c)
                    Dim cl As Cell = sh.Cells(r, c)
                    cl.Value = v(0) : cl.Tag = v(1) : cl.Note = v(2) : cl.BackColor = v(3) : cl.ForeColor = v(4)
                Next
                sh.Rows(r).Tag = src(m)
            Next
        End Sub

        ''' <summary>
        ''' Asks where to save and writes the grid to an .xlsx named after title: the active sheet, or
        ''' every sheet with allSheets; header captions first when columnHeader; opens the file after
        ''' with openAfter. Hidden rows and columns are left out.
        ''' </summary>
        Public Sub SaveExcel(title As String, spread As FpSpread, Optional allSheets As Boolean = False, Optional columnHeader As Boolean = True, Optional openAfter As Boolean = False)
            Dim fileName As String
            Using dlg As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = title & "_" & Format(Now, "yyyyMMdd") & ".xlsx"}
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                fileName = dlg.FileName
            End Using
            Dim sheets As New List(Of SheetView)
            If allSheets Then
                For i As Integer = 0 To spread.Sheets.Count - 1
                    sheets.Add(spread.Sheets(i))
                Next
            Else
                sheets.Add(spread.ActiveSheet)
            End If
            Try
                WriteExcel(fileName, sheets, columnHeader)
            Catch ex As Exception
                MessageBox.Show("엑셀 파일을 저장하지 못했습니다." & vbCrLf & ex.Message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try
            Try
                If openAfter Then Process.Start(New ProcessStartInfo(fileName) With {.UseShellExecute = True})
            Catch ex As Exception
                ' The file is saved; only opening it failed (no program to open it with).
                MessageBox.Show("엑셀 파일을 저장했습니다." & vbCrLf & fileName, title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Friend Sub WriteExcel(fileName As String, sheets As List(Of SheetView), columnHeader As Boolean)
            Using pkg As New ExcelPackage()
                For Each sh As SheetView In sheets
                    Dim name As String = If(String.IsNullOrEmpty(sh.SheetName), "Sheet" & (pkg.Workbook.Worksheets.Count + 1), sh.SheetName)
                    Dim ws = pkg.Workbook.Worksheets.Add(name)
                    Dim cols = Enumerable.Range(0, sh.ColumnCount).Where(Function(c) sh.Columns(c).Visible).ToList()
                    Dim y As Integer = 1
                    If columnHeader Then
                        For hr As Integer = 0 To sh.ColumnHeader.RowCount - 1
                            For i As Integer = 0 To cols.Count - 1
                                ws.Cells(y, i + 1).Value = sh.ColumnHeader.Cells(hr, cols(i)).Text
                                ws.Cells(y, i + 1).Style.Font.Bold = True
                            Next
                            y += 1
                        Next
                    End If
                    For r As Integer = 0 To sh.RowCount - 1
                        If Not sh.Rows(r).Visible Then Continue For
                        For i As Integer = 0 To cols.Count - 1
                            Dim v As Object = sh.Cells(r, cols(i)).Value
                            ws.Cells(y, i + 1).Value = If(TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal OrElse TypeOf v Is Long, v, sh.Cells(r, cols(i)).Text)
                        Next
                        y += 1
                    Next
                    For i As Integer = 0 To cols.Count - 1
                        ws.Column(i + 1).Width = Math.Max(sh.GetColumnWidth(cols(i)) / 7.0, 4)
                    Next
                Next
                pkg.SaveAs(New FileInfo(fileName))
            End Using
        End Sub

        ''' <summary>
        ''' Puts value ("code name") into the combo cell at row/col of the active sheet: the item equal to
        ''' it, else the item with the same code (the text before the first space). No match leaves the cell.
        ''' </summary>
        Public Sub ComboValueSetting(spread As FpSpread, row As Integer, col As Integer, value As String)
            Dim sh As SheetView = spread.ActiveSheet
            Dim ct = TryCast(If(sh.Cells(row, col).CellType, sh.Columns(col).CellType), CellType.ComboBoxCellType)
            If ct Is Nothing OrElse ct.Items Is Nothing Then Exit Sub
            Dim code As String = Split(Trim(value), " ")(0)
            Dim item As String = ct.Items.FirstOrDefault(Function(s) Trim(s) = Trim(value))
            If item Is Nothing Then item = ct.Items.FirstOrDefault(Function(s) Split(Trim(s), " ")(0) = code)
            If item IsNot Nothing Then sh.Cells(row, col).Value = item
        End Sub

        ''' <summary>Makes the right-clicked data cell the active cell (a right click does not move it by itself).</summary>
        Public Sub SetActiveCell_RClick(sender As Object, e As CellClickEventArgs)
            Dim spread As FpSpread = sender
            If e.ColumnHeader OrElse e.Row < 0 Then Exit Sub
            Dim sh As SheetView = spread.ActiveSheet
            sh.SetActiveCell(e.Row, If(e.RowHeader OrElse e.Column < 0, sh.ActiveColumnIndex, e.Column))
        End Sub

        ''' <summary>Merges the block into one cell, first removing any merged cell that overlaps it.</summary>
        Public Sub AddSpanCells(sheet As SheetView, row As Integer, col As Integer, rowCount As Integer, colCount As Integer)
            For r As Integer = row To row + rowCount - 1
                For c As Integer = col To col + colCount - 1
                    Dim span = sheet.GetSpanCell(r, c)
                    If span IsNot Nothing Then sheet.RemoveSpanCell(span.Row, span.Column)
                Next
            Next
            If rowCount > 1 OrElse colCount > 1 Then sheet.AddSpanCell(row, col, rowCount, colCount)
        End Sub

        ''' <summary>Every cell in the sheet's selections (whole rows/columns expanded), or the active cell when nothing is selected.</summary>
        Public Function GetSelectionCells(sheet As SheetView) As IEnumerable(Of Cell)
            Dim list As New List(Of Cell)
            For i As Integer = 0 To sheet.SelectionCount - 1
                Dim sel = sheet.GetSelection(i)
                Dim r0 As Integer = If(sel.Row < 0, 0, sel.Row), c0 As Integer = If(sel.Column < 0, 0, sel.Column)
                Dim rn As Integer = If(sel.Row < 0 OrElse sel.RowCount < 0, sheet.RowCount, sel.RowCount)
                Dim cn As Integer = If(sel.Column < 0 OrElse sel.ColumnCount < 0, sheet.ColumnCount, sel.ColumnCount)
                For r As Integer = r0 To r0 + rn - 1
                    For c As Integer = c0 To c0 + cn - 1
                        list.Add(sheet.Cells(r, c))
                    Next
                Next
            Next
            If list.Count = 0 AndAlso sheet.ActiveCell IsNot Nothing Then list.Add(sheet.ActiveCell)
            Return list
        End Function
    End Module
End Namespace
