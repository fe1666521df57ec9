' pelnodexModCommon.clsSpread: helper classes for FarPoint Spread grids (a combo column, keeping the active row
' across a reload, cell borders). Kept in this project because it needs the Spread stand-in, which
' pelnodexModCommon does not reference; the namespace is pelnodexModCommon's.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Namespace Global.pelnodexModCommon
    Public Class clsSpread

        ''' <summary>Builds one drop-down (combo) cell type from items added one by one.</summary>
        Public Class GcComboCellController
            Private ReadOnly _items As New List(Of String)
            Private ReadOnly _listWidth, _listHeight As Integer

            ''' <summary>listWidth/listHeight: size of the drop-down list in pixels; the offsets are not used.</summary>
            Public Sub New(listWidth As Integer, listHeight As Integer, offsetX As Integer, offsetY As Integer)
                _listWidth = listWidth : _listHeight = listHeight
            End Sub

            Public Sub Add(item As String)
                _items.Add(item)
            End Sub

            ''' <summary>A new non-editable combo cell type listing the items added so far.</summary>
            Public ReadOnly Property gcComboCellType As ComboBoxCellType
                Get
                    Return New ComboBoxCellType With {.Items = _items.ToArray(), .ItemData = _items.ToArray(), .Editable = False,
                                                      .MaxDrop = Math.Max(1, _listHeight \ 20)}
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Keeps the active row of a sheet across a reload: FixRows(True) notes the key of the active
        ''' row (the text of column col, or its Tag with byTag), FixRows(False) makes the row with that
        ''' key active again, or the same row index when the key is gone.
        ''' </summary>
        Public Class Remember
            Private ReadOnly _sheet As SheetView
            Private ReadOnly _col As Integer
            Private ReadOnly _byTag As Boolean
            Private _key As String
            Private _row, _column As Integer

            Public Sub New(sheet As SheetView, col As Integer, byTag As Boolean)
                _sheet = sheet : _col = col : _byTag = byTag
            End Sub

            Private Function KeyOf(row As Integer) As String
                Dim cl As Cell = _sheet.Cells(row, _col)
                Return If(_byTag, cl.Tag, cl.Text) & ""
            End Function

            Public Sub FixRows(save As Boolean)
                If save Then
                    _row = _sheet.ActiveRowIndex : _column = _sheet.ActiveColumnIndex
                    _key = If(_row >= 0 AndAlso _row < _sheet.RowCount, KeyOf(_row), "")
                    Return
                End If
                If _sheet.RowCount = 0 Then Return
                Dim found As Integer = -1
                If _key <> "" Then
                    For r As Integer = 0 To _sheet.RowCount - 1
                        If KeyOf(r) = _key Then found = r : Exit For
                    Next
                End If
                If found < 0 Then found = Math.Min(Math.Max(_row, 0), _sheet.RowCount - 1)
                _sheet.SetActiveCell(found, Math.Max(_column, 0))
            End Sub
        End Class

        ''' <summary>Draws cell borders on the selected block(s) of the active sheet.</summary>
        Public Class BorderController
            Private ReadOnly _spread As FpSpread

            Public Sub New(spread As FpSpread)
                _spread = spread
            End Sub

            ''' <summary>borderIdx: 1 left, 2 right, 3 top, 4 bottom edge of the block, 5 its outline; style None removes the line.</summary>
            Public Sub DrawLine(borderIdx As Integer, style As ComplexBorderSideStyle)
                Dim sh As SheetView = _spread.ActiveSheet
                Dim blocks As New List(Of Integer())
                For i As Integer = 0 To sh.SelectionCount - 1
                    Dim s = sh.GetSelection(i)
                    blocks.Add({Math.Max(s.Row, 0), Math.Max(s.Column, 0),
                                If(s.Row < 0, sh.RowCount, s.RowCount), If(s.Column < 0, sh.ColumnCount, s.ColumnCount)})
                Next
                If blocks.Count = 0 Then blocks.Add({sh.ActiveRowIndex, sh.ActiveColumnIndex, 1, 1})
                For Each b In blocks
                    For r As Integer = b(0) To b(0) + b(2) - 1
                        For c As Integer = b(1) To b(1) + b(3) - 1
                            Dim onLeft = c = b(1), onRight = c = b(1) + b(3) - 1, onTop = r = b(0), onBottom = r = b(0) + b(2) - 1
                            Dim cur = TryCast(sh.Cells(r, c).Border, ComplexBorder)
                            Dim sides As ComplexBorderSide() = If(cur Is Nothing,
                                {New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None),
                                 New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None)},
                                {cur.Left, cur.Top, cur.Right, cur.Bottom})
                            Dim want As Boolean() = {onLeft AndAlso (borderIdx = 1 OrElse borderIdx = 5), onTop AndAlso (borderIdx = 3 OrElse borderIdx = 5),
                                                     onRight AndAlso (borderIdx = 2 OrElse borderIdx = 5), onBottom AndAlso (borderIdx = 4 OrElse borderIdx = 5)}
                            If Not want.Contains(True) Then Continue For
                            For k As Integer = 0 To 3
                                If want(k) Then sides(k) = New ComplexBorderSide(style)
                            Next
                            sh.Cells(r, c).Border = New ComplexBorder(sides(0), sides(1), sides(2), sides(3))
                        Next
                    Next
                Next
            End Sub
        End Class
    End Class
End Namespace
