' Stand-in for FarPoint Spread for WinForms: the sheet model (SheetView, Cell, Cells, Row(s), Column(s), headers, sheet collection).
' A SheetView holds all state without painting; FpSpread only draws it and turns mouse and keys into calls on it.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    ''' <summary>Data and look of one cell, kept in its row and keyed by its column object, so inserting rows or columns moves it along.</summary>
    Friend Class CellData
        Public Value, Tag As Object
        Public Formula, Note As String
        Public Locked As Boolean?
        Public CellType As ICellType
        Public Font As Font
        Public BackColor As Color = Color.Empty, ForeColor As Color = Color.Empty
        Public HAlign As CellHorizontalAlignment, VAlign As CellVerticalAlignment
        Public Border As IBorder
        Public RowSpan As Integer = 1, ColumnSpan As Integer = 1
        Public StyleName As String
    End Class

    Friend Class CellLook
        Public Back As Color = Color.Empty, Fore As Color = Color.Empty, Font As Font, Border As IBorder
        Public HAlign As CellHorizontalAlignment, VAlign As CellVerticalAlignment
    End Class

    ''' <summary>A grid of cells over a list of rows and a list of columns: the data area, the column header (own rows, sheet columns)
    ''' or the row header (sheet rows, own columns).</summary>
    Friend Class Area
        Public ReadOnly Sheet As SheetView, Rows As List(Of Row), Cols As List(Of Column)
        Public Sub New(sheet As SheetView, rows As List(Of Row), cols As List(Of Column))
            Me.Sheet = sheet : Me.Rows = rows : Me.Cols = cols
        End Sub
        Public Function Peek(r As Integer, c As Integer) As CellData
            If r < 0 OrElse c < 0 OrElse r >= Rows.Count OrElse c >= Cols.Count Then Return Nothing
            Dim d As CellData = Nothing
            Rows(r).Data.TryGetValue(Cols(c), d)
            Return d
        End Function
        Public Function Touch(r As Integer, c As Integer) As CellData
            If r < 0 OrElse c < 0 OrElse r >= Rows.Count OrElse c >= Cols.Count Then Return Nothing
            Dim d As CellData = Nothing
            If Not Rows(r).Data.TryGetValue(Cols(c), d) Then d = New CellData() : Rows(r).Data(Cols(c)) = d
            Return d
        End Function
        ''' <summary>All spans (anchor cells with RowSpan/ColumnSpan above 1).</summary>
        Public Function Spans() As List(Of CellRange)
            Dim list As New List(Of CellRange)
            For r = 0 To Rows.Count - 1
                For Each kv In Rows(r).Data
                    If kv.Value.RowSpan > 1 OrElse kv.Value.ColumnSpan > 1 Then
                        Dim c = Cols.IndexOf(kv.Key)
                        If c >= 0 Then list.Add(New CellRange(r, c, kv.Value.RowSpan, kv.Value.ColumnSpan))
                    End If
                Next
            Next
            Return list
        End Function
        Public Function SpanAt(r As Integer, c As Integer) As CellRange
            Return Spans().FirstOrDefault(Function(s) s.Contains(r, c))
        End Function
        ''' <summary>Effective cell type: cell, then row, then column.</summary>
        Public Function TypeAt(r As Integer, c As Integer) As ICellType
            Dim d = Peek(r, c)
            If d?.CellType IsNot Nothing Then Return d.CellType
            Dim st = Sheet.StyleChain(d?.StyleName).FirstOrDefault(Function(x) x.CellType IsNot Nothing)
            If st IsNot Nothing OrElse Me IsNot Sheet.Data Then Return st?.CellType
            If r >= 0 AndAlso r < Rows.Count AndAlso Rows(r).CellType IsNot Nothing Then Return Rows(r).CellType
            If c >= 0 AndAlso c < Cols.Count Then
                Return If(Cols(c).CellType, Sheet.StyleChain(Cols(c).StyleName).FirstOrDefault(Function(x) x.CellType IsNot Nothing)?.CellType)
            End If
            Return Nothing
        End Function
        Public Function Formatter(r As Integer, c As Integer) As BaseCellType
            Return If(TryCast(TypeAt(r, c), BaseCellType), New GeneralCellType())
        End Function
        Public Function LockedAt(r As Integer, c As Integer) As Boolean
            Dim d = Peek(r, c)
            If d?.Locked IsNot Nothing Then Return d.Locked.Value
            Dim st = Sheet.StyleChain(d?.StyleName).FirstOrDefault()
            If st IsNot Nothing Then Return st.Locked OrElse (c >= 0 AndAlso c < Cols.Count AndAlso Cols(c).Locked)
            Return (c >= 0 AndAlso c < Cols.Count AndAlso Cols(c).Locked) OrElse (r >= 0 AndAlso r < Rows.Count AndAlso Rows(r).Locked)
        End Function
    End Class

    ''' <summary>A cell or a block of cells (the 4-argument Cells form): setters apply to every cell, getters read the first.</summary>
    Public Class Cell
        Private ReadOnly area As Area, r1, c1, r2, c2 As Integer
        Friend Sub New(area As Area, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.area = area : Me.r1 = r1 : Me.c1 = c1 : Me.r2 = r2 : Me.c2 = c2
        End Sub
        Private Function First() As CellData
            Return area.Peek(r1, c1)
        End Function
        Private Sub ForAll(action As Action(Of CellData, Integer, Integer))
            For r = r1 To r2
                For c = c1 To c2
                    Dim d = area.Touch(r, c)
                    If d IsNot Nothing Then action(d, r, c)
                Next
            Next
            area.Sheet.Changed()
        End Sub
        Public Property Value As Object
            Get
                Return First()?.Value
            End Get
            Set(v As Object)
                ForAll(Sub(d, r, c) d.Value = v)
            End Set
        End Property
        ''' <summary>The value as the cell type shows it; setting it parses the text into the value.</summary>
        Public Property Text As String
            Get
                Return area.Formatter(r1, c1).Format(First()?.Value)
            End Get
            Set(v As String)
                ForAll(Sub(d, r, c) d.Value = area.Formatter(r, c).Parse(v))
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return First()?.Tag
            End Get
            Set(v As Object)
                ForAll(Sub(d, r, c) d.Tag = v)
            End Set
        End Property
        ''' <summary>
        ''' This stub only stores the formula and never evaluates it, so Value is not recalculated
        ''' from it. Spread computes the formula into the cell's value.
        ''' </summary>
        Public Property Formula As String
            Get
                Return First()?.Formula
            End Get
            Set(v As String)
                ForAll(Sub(d, r, c) d.Formula = v)
            End Set
        End Property
        Public Property Note As String
            Get
                Return First()?.Note
            End Get
            Set(v As String)
                ForAll(Sub(d, r, c) d.Note = v)
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return area.LockedAt(r1, c1)
            End Get
            Set(v As Boolean)
                ForAll(Sub(d, r, c) d.Locked = v)
            End Set
        End Property
        Public Property CellType As ICellType
            Get
                Return area.TypeAt(r1, c1)
            End Get
            Set(v As ICellType)
                ForAll(Sub(d, r, c) d.CellType = v)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return If(First()?.BackColor, Color.Empty)
            End Get
            Set(v As Color)
                ForAll(Sub(d, r, c) d.BackColor = v)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return If(First()?.ForeColor, Color.Empty)
            End Get
            Set(v As Color)
                ForAll(Sub(d, r, c) d.ForeColor = v)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(First()?.Font, area.Sheet.FontAt(area, r1, c1))
            End Get
            Set(v As Font)
                ForAll(Sub(d, r, c) d.Font = v)
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return If(First()?.HAlign, CellHorizontalAlignment.General)
            End Get
            Set(v As CellHorizontalAlignment)
                ForAll(Sub(d, r, c) d.HAlign = v)
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return If(First()?.VAlign, CellVerticalAlignment.General)
            End Get
            Set(v As CellVerticalAlignment)
                ForAll(Sub(d, r, c) d.VAlign = v)
            End Set
        End Property
        Public Property Border As IBorder
            Get
                Return First()?.Border
            End Get
            Set(v As IBorder)
                ForAll(Sub(d, r, c) d.Border = v)
            End Set
        End Property
        Public Property StyleName As String
            Get
                Return First()?.StyleName
            End Get
            Set(v As String)
                ForAll(Sub(d, r, c) d.StyleName = v)
            End Set
        End Property
        Public Property RowSpan As Integer
            Get
                Return If(First()?.RowSpan, 1)
            End Get
            Set(v As Integer)
                area.Touch(r1, c1).RowSpan = Math.Max(1, v) : area.Sheet.Changed()
            End Set
        End Property
        Public Property ColumnSpan As Integer
            Get
                Return If(First()?.ColumnSpan, 1)
            End Get
            Set(v As Integer)
                area.Touch(r1, c1).ColumnSpan = Math.Max(1, v) : area.Sheet.Changed()
            End Set
        End Property
        Public Property CellPadding As CellPadding
        Public ReadOnly Property Row As Row
            Get
                Return area.Rows(r1)
            End Get
        End Property
        Public ReadOnly Property Column As Column
            Get
                Return area.Cols(c1)
            End Get
        End Property
    End Class

    Public Class Cells
        Private ReadOnly area As Area
        Friend Sub New(area As Area)
            Me.area = area
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(area, row, column, row, column)
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(area, row, column, row2, column2)
            End Get
        End Property
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function
    End Class

    Public Class Row
        Friend ReadOnly Data As New Dictionary(Of Column, CellData)
        Friend ReadOnly Sheet As SheetView, List As List(Of Row)
        Friend Sub New(sheet As SheetView, list As List(Of Row))
            Me.Sheet = sheet : Me.List = list
        End Sub
        ''' <summary>Height in pixels; a negative value means the sheet's default.</summary>
        Public Property Height As Single = -1
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Property CellType As ICellType
        Public Property Locked As Boolean
        Public Property PageBreak As Boolean
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property VisualStyles As VisualStyles
        Public Property Resizable As Boolean = True
        Public ReadOnly Property Index As Integer
            Get
                Return If(List Is Nothing, -1, List.IndexOf(Me))
            End Get
        End Property
        ''' <summary>Row header text (last row-header column).</summary>
        Public Property Label As String
            Get
                Return Sheet.RowHeader.Cells(Index, Sheet.RowHeader.ColumnCount - 1).Text
            End Get
            Set(v As String)
                Sheet.RowHeader.Cells(Index, Sheet.RowHeader.ColumnCount - 1).Value = v
            End Set
        End Property
        Public Sub Remove()
            Sheet.RemoveRows(Index, 1)
        End Sub
    End Class

    Public Class RowRange
        Private ReadOnly rows As List(Of Row)
        Friend Sub New(rows As List(Of Row))
            Me.rows = rows
        End Sub
        Public WriteOnly Property Visible As Boolean
            Set(v As Boolean)
                rows.ForEach(Sub(r) r.Visible = v)
                rows.FirstOrDefault()?.Sheet.Changed()
            End Set
        End Property
        Public WriteOnly Property Height As Single
            Set(v As Single)
                rows.ForEach(Sub(r) r.Height = v)
                rows.FirstOrDefault()?.Sheet.Changed()
            End Set
        End Property
    End Class

    Public Class Column
        Friend ReadOnly Sheet As SheetView, List As List(Of Column)
        Friend Sub New(sheet As SheetView, list As List(Of Column))
            Me.Sheet = sheet : Me.List = list
        End Sub
        ''' <summary>Width in pixels; a negative value means the sheet's default.</summary>
        Public Property Width As Single = -1
        Public Property Visible As Boolean = True
        ''' <summary>Key of Columns("tag") lookups.</summary>
        Public Property Tag As Object
        Public Property Locked As Boolean
        Public Property CellType As ICellType
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Border As IBorder
        Public Property StyleName As String
        Public Property SortIndicator As SortIndicator
        Public Property VisualStyles As VisualStyles
        Public Property Resizable As Boolean = True
        Public Property TabStop As Boolean = True
        Public ReadOnly Property Index As Integer
            Get
                Return If(List Is Nothing, -1, List.IndexOf(Me))
            End Get
        End Property
        ''' <summary>Column header text (last column-header row).</summary>
        Public Property Label As String
            Get
                Return Sheet.ColumnHeader.Cells(Sheet.ColumnHeader.RowCount - 1, Index).Text
            End Get
            Set(v As String)
                Sheet.ColumnHeader.Cells(Sheet.ColumnHeader.RowCount - 1, Index).Value = v
            End Set
        End Property
    End Class

    Public Class Rows
        Private ReadOnly list As List(Of Row)
        Friend Sub New(list As List(Of Row), def As Row)
            Me.list = list : [Default] = def
        End Sub
        Public ReadOnly Property [Default] As Row
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return list(index)
            End Get
        End Property
        ''' <summary>Rows first..last together (setting Visible or Height sets it on each).</summary>
        Default Public ReadOnly Property Item(first As Integer, last As Integer) As RowRange
            Get
                Return New RowRange(list.GetRange(first, Math.Max(0, last - first + 1)))
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return list(index)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
    End Class

    Public Class Columns
        Private ReadOnly list As List(Of Column)
        Friend Sub New(list As List(Of Column), def As Column)
            Me.list = list : [Default] = def
        End Sub
        Public ReadOnly Property [Default] As Column
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return list(index)
            End Get
        End Property
        ''' <summary>The column whose Tag equals the text (Nothing when none has it).</summary>
        Default Public ReadOnly Property Item(tag As String) As Column
            Get
                Return list.FirstOrDefault(Function(c) c.Tag IsNot Nothing AndAlso CStr(c.Tag) = tag)
            End Get
        End Property
        Public Function [Get](index As Integer) As Column
            Return list(index)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
    End Class

    ''' <summary>Column header: its own rows over the sheet's columns.</summary>
    Public Class ColumnHeader
        Friend ReadOnly HeaderRows As New List(Of Row)
        Private ReadOnly sheet As SheetView
        Friend ReadOnly Area As Area
        Friend Sub New(sheet As SheetView)
            Me.sheet = sheet
            Area = New Area(sheet, HeaderRows, sheet.ColList)
            Rows = New Rows(HeaderRows, New Row(sheet, Nothing))
            RowCount = 1
        End Sub
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Area)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return sheet.Columns
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
        Public Property RowCount As Integer
            Get
                Return HeaderRows.Count
            End Get
            Set(v As Integer)
                SheetView.Resize(HeaderRows, v, Function() New Row(sheet, HeaderRows)) : sheet.Changed()
            End Set
        End Property
        Public Property Visible As Boolean = True
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Letters
        Public ReadOnly Property DefaultStyle As New StyleInfo()
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
    End Class

    ''' <summary>Row header: its own columns over the sheet's rows.</summary>
    Public Class RowHeader
        Friend ReadOnly HeaderCols As New List(Of Column)
        Private ReadOnly sheet As SheetView
        Friend ReadOnly Area As Area
        Friend Sub New(sheet As SheetView)
            Me.sheet = sheet
            Area = New Area(sheet, sheet.RowList, HeaderCols)
            Columns = New Columns(HeaderCols, New Column(sheet, Nothing) With {.Width = 35})
            ColumnCount = 1
        End Sub
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Area)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return sheet.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
        Public Property ColumnCount As Integer
            Get
                Return HeaderCols.Count
            End Get
            Set(v As Integer)
                SheetView.Resize(HeaderCols, v, Function() New Column(sheet, HeaderCols)) : sheet.Changed()
            End Set
        End Property
        Public Property Visible As Boolean = True
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Numbers
        Public ReadOnly Property DefaultStyle As New StyleInfo()
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
    End Class

    ''' <summary>One sheet: cells, rows, columns, headers, spans, active cell, selection and print settings.</summary>
    Public Class SheetView
        Implements ISupportInitialize

        Friend ReadOnly RowList As New List(Of Row), ColList As New List(Of Column)
        Friend ReadOnly Data As Area
        Friend Owner As FpSpread
        Friend ReadOnly Selections As New List(Of CellRange)
        Friend TopRow, LeftColumn As Integer
        Private _active As New Point(0, 0) ' X = column, Y = row

        Public Sub New()
            Data = New Area(Me, RowList, ColList)
            Rows = New Rows(RowList, New Row(Me, Nothing) With {.Height = 20})
            Columns = New Columns(ColList, New Column(Me, Nothing) With {.Width = 60})
            ColumnHeader = New ColumnHeader(Me)
            RowHeader = New RowHeader(Me)
            Resize(ColList, 5, Function() New Column(Me, ColList))
            Resize(RowList, 10, Function() New Row(Me, RowList))
        End Sub

        Public Sub New(name As String)
            Me.New()
            SheetName = name
        End Sub

        Friend Shared Sub Resize(Of T)(list As List(Of T), n As Integer, make As Func(Of T))
            n = Math.Max(0, n)
            If list.Count > n Then list.RemoveRange(n, list.Count - n)
            While list.Count < n : list.Add(make()) : End While
        End Sub

        ''' <summary>Asks the owning control to repaint.</summary>
        Friend Sub Changed()
            Owner?.SheetChanged(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub

        ''' <summary>Designers call this first: a sheet of 500 rows and 500 columns, as Spread makes one.</summary>
        Public Sub Reset()
            Resize(ColList, 500, Function() New Column(Me, ColList))
            Resize(RowList, 500, Function() New Row(Me, RowList))
        End Sub

        Public Property SheetName As String = "Sheet1"
        Public Property Visible As Boolean = True
        Public Property Protect As Boolean = True
        Public Property OperationMode As OperationMode
        Public Property SelectionPolicy As SelectionPolicy = SelectionPolicy.MultiRange
        Public Property SelectionUnit As SelectionUnit
        Public Property SelectionBackColor As Color = Color.Empty
        Public Property SelectionForeColor As Color = Color.Empty
        Public Property GrayAreaBackColor As Color = Color.FromArgb(171, 171, 171)
        Public Property HorizontalGridLine As New GridLine(GridLineType.Flat)
        Public Property VerticalGridLine As New GridLine(GridLineType.Flat)
        Public Property StartingRowNumber As Integer = 1
        Public Property StartingColumnNumber As Integer = 1
        Public ReadOnly Property PrintInfo As New PrintInfo()
        Public ReadOnly Property DefaultStyle As New StyleInfo()
        Public ReadOnly Property AlternatingRows As New AlternatingRows()
        Public ReadOnly Property ColumnHeader As ColumnHeader
        Public ReadOnly Property RowHeader As RowHeader
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property Columns As Columns
        ' Looks-only designer settings.
        Public Property ReferenceStyle As ReferenceStyle
        Public Property DefaultStyleName As String
        Public Property ActiveSkin As SheetSkin
        Public ReadOnly Property ColumnFooter As New StyleHolder()
        Public ReadOnly Property FilterBar As New StyleHolder()
        Public ReadOnly Property ColumnFooterSheetCornerStyle As New StyleInfo()
        Public ReadOnly Property FilterBarHeaderStyle As New StyleInfo()
        Public ReadOnly Property SheetCornerStyle As New StyleInfo()
        Public ColumnFooterSheetCornerHorizontalGridLine, ColumnFooterSheetCornerVerticalGridLine As GridLine
        Public FilterBarHeaderHorizontalGridLine, FilterBarHeaderVerticalGridLine As GridLine
        Public SheetCornerHorizontalGridLine, SheetCornerVerticalGridLine As GridLine
        ''' <summary>
        ''' The body is empty and every argument is ignored, so no custom name is defined. In Spread
        ''' this registers a name that formulas can refer to.
        ''' </summary>
        Public Sub AddCustomName(name As String, value As String, row As Integer, column As Integer, ParamArray rest As Object())
        End Sub

        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Data)
            End Get
        End Property

        ' ---- shape ----
        ''' <summary>Setting 0 clears the sheet; growing adds empty rows.</summary>
        Public Property RowCount As Integer
            Get
                Return RowList.Count
            End Get
            Set(v As Integer)
                Resize(RowList, v, Function() New Row(Me, RowList)) : Clamp()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return ColList.Count
            End Get
            Set(v As Integer)
                Dim gone = ColList.Skip(Math.Max(0, v)).ToList()
                Resize(ColList, v, Function() New Column(Me, ColList))
                Forget(gone) : Clamp()
            End Set
        End Property

        Public Sub AddRows(row As Integer, count As Integer)
            For i = 1 To count : RowList.Insert(Math.Min(Math.Max(0, row), RowList.Count), New Row(Me, RowList)) : Next
            Clamp()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            If row < 0 OrElse row >= RowList.Count Then Return
            RowList.RemoveRange(row, Math.Min(count, RowList.Count - row)) : Clamp()
        End Sub

        Public Sub AddColumns(column As Integer, count As Integer)
            For i = 1 To count : ColList.Insert(Math.Min(Math.Max(0, column), ColList.Count), New Column(Me, ColList)) : Next
            Clamp()
        End Sub

        Public Sub RemoveColumns(column As Integer, count As Integer)
            If column < 0 OrElse column >= ColList.Count Then Return
            Dim gone = ColList.GetRange(column, Math.Min(count, ColList.Count - column))
            ColList.RemoveRange(column, gone.Count)
            Forget(gone) : Clamp()
        End Sub

        Private Sub Forget(gone As List(Of Column))
            For Each r In RowList.Concat(ColumnHeader.HeaderRows)
                For Each c In gone : r.Data.Remove(c) : Next
            Next
        End Sub

        ''' <summary>Keeps the active cell, selection and scroll position inside the sheet after a change of shape.</summary>
        Private Sub Clamp()
            If _active.Y >= RowCount Then _active.Y = RowCount - 1
            If _active.X >= ColumnCount Then _active.X = ColumnCount - 1
            If RowCount = 0 OrElse ColumnCount = 0 Then Selections.Clear()
            Selections.RemoveAll(Function(s) s.Row >= RowCount OrElse s.Column >= ColumnCount)
            TopRow = Math.Max(0, Math.Min(TopRow, RowCount - 1))
            LeftColumn = Math.Max(0, Math.Min(LeftColumn, ColumnCount - 1))
            Changed()
        End Sub

        Public Function GetRowHeight(row As Integer) As Integer
            Return CInt(If(RowList(row).Height < 0, Rows.Default.Height, RowList(row).Height))
        End Function
        Public Sub SetRowHeight(row As Integer, height As Integer)
            If row >= 0 AndAlso row < RowCount Then RowList(row).Height = height : Changed()
        End Sub
        Public Function GetColumnWidth(column As Integer) As Integer
            Return CInt(If(ColList(column).Width < 0, Columns.Default.Width, ColList(column).Width))
        End Function
        Public Sub SetColumnWidth(column As Integer, width As Integer)
            If column >= 0 AndAlso column < ColumnCount Then ColList(column).Width = width : Changed()
        End Sub

        ' ---- data ----
        Public Function GetText(row As Integer, column As Integer) As String
            Return Cells(row, column).Text
        End Function

        ''' <summary>Clears a block: only values when dataOnly, else values and looks. A row or column of -1 means all.</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            If row < 0 Then row = 0 : rowCount = Me.RowCount
            If column < 0 Then column = 0 : columnCount = Me.ColumnCount
            For r = row To Math.Min(row + rowCount, Me.RowCount) - 1
                For c = column To Math.Min(column + columnCount, Me.ColumnCount) - 1
                    If dataOnly Then
                        Dim d = Data.Peek(r, c)
                        If d IsNot Nothing Then d.Value = Nothing : d.Formula = Nothing
                    Else
                        RowList(r).Data.Remove(ColList(c))
                    End If
                Next
            Next
            Changed()
        End Sub

        Private Shared Function HasData(d As CellData) As Boolean
            Return d IsNot Nothing AndAlso ((d.Value IsNot Nothing AndAlso Not TypeOf d.Value Is DBNull) OrElse d.Formula IsNot Nothing)
        End Function

        ''' <summary>Index of the last row holding a value (-1 when none).</summary>
        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            ' The flag argument is ignored in this stub: only a value that is not Nothing or
            ' DBNull, or a formula, makes a row count as non-empty. Spread uses NonEmptyItemFlag
            ' to choose what counts, such as data or style.
            For r = RowList.Count - 1 To 0 Step -1
                If RowList(r).Data.Any(Function(kv) ColList.Contains(kv.Key) AndAlso HasData(kv.Value)) Then Return r
            Next
            Return -1
        End Function

        Public Function GetLastNonEmptyColumn(flag As NonEmptyItemFlag) As Integer
            ' As in GetLastNonEmptyRow, the flag is ignored here, unlike Spread: only values and
            ' formulas make a column non-empty.
            For c = ColList.Count - 1 To 0 Step -1
                Dim col = ColList(c)
                If RowList.Any(Function(r) r.Data.ContainsKey(col) AndAlso HasData(r.Data(col))) Then Return c
            Next
            Return -1
        End Function

        ' ---- spans ----
        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Dim d = Data.Touch(row, column)
            If d Is Nothing Then Return
            d.RowSpan = Math.Max(1, rowCount) : d.ColumnSpan = Math.Max(1, columnCount) : Changed()
        End Sub

        Public Sub RemoveSpanCell(row As Integer, column As Integer)
            Dim s = Data.SpanAt(row, column)
            If s Is Nothing Then Return
            Dim d = Data.Peek(s.Row, s.Column)
            d.RowSpan = 1 : d.ColumnSpan = 1 : Changed()
        End Sub

        ''' <summary>The span covering the cell, or Nothing.</summary>
        Public Function GetSpanCell(row As Integer, column As Integer) As CellRange
            Return Data.SpanAt(row, column)
        End Function

        ' ---- active cell and selection ----
        Public Property ActiveRowIndex As Integer
            Get
                Return _active.Y
            End Get
            Set(v As Integer)
                _active.Y = Math.Min(v, RowCount - 1) : Changed()
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return _active.X
            End Get
            Set(v As Integer)
                _active.X = Math.Min(v, ColumnCount - 1) : Changed()
            End Set
        End Property

        Public ReadOnly Property ActiveCell As Cell
            Get
                If _active.Y < 0 OrElse _active.X < 0 Then Return Nothing
                Return Cells(_active.Y, _active.X)
            End Get
        End Property

        ''' <summary>Makes the cell active and, like a click, clears the selection.</summary>
        Public Sub SetActiveCell(row As Integer, column As Integer)
            _active = New Point(Math.Min(column, ColumnCount - 1), Math.Min(row, RowCount - 1))
            Selections.Clear()
            Changed()
        End Sub

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            If SelectionPolicy = SelectionPolicy.Single Then Selections.Clear()
            Selections.Add(New CellRange(row, column, rowCount, columnCount)) : Changed()
        End Sub

        Public Sub ClearSelection()
            Selections.Clear() : Changed()
        End Sub

        ''' <summary>The index-th selected block, or Nothing.</summary>
        Public Function GetSelection(index As Integer) As CellRange
            Return If(index >= 0 AndAlso index < Selections.Count, Selections(index), Nothing)
        End Function

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return Selections.Count
            End Get
        End Property

        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            Return Selections.Any(Function(s) s.Contains(row, column))
        End Function

        ''' <summary>True when a block of more than one cell is selected.</summary>
        Public ReadOnly Property IsBlockSelected As Boolean
            Get
                Return Selections.Any(Function(s) s.RowCount * s.ColumnCount > 1)
            End Get
        End Property

        ' ---- looks resolved for drawing ----
        ''' <summary>The named style and its parents (FpSpread.NamedStyles), nearest first.</summary>
        Friend Function StyleChain(name As String) As List(Of StyleInfo)
            Dim chain As New List(Of StyleInfo)
            While Not String.IsNullOrEmpty(name) AndAlso Owner IsNot Nothing AndAlso chain.Count < 10
                Dim st = Owner.NamedStyles.FirstOrDefault(Function(n) n.Name = name)
                If st Is Nothing Then Exit While
                chain.Add(st) : name = st.Parent
            End While
            Return chain
        End Function

        ''' <summary>How a cell looks: its own settings, then its named style, then (data cells) its column and column style,
        ''' alternating rows and the sheet default.</summary>
        Friend Function LookAt(area As Area, r As Integer, c As Integer) As CellLook
            Dim d = area.Peek(r, c), k As New CellLook()
            Dim levels As New List(Of StyleInfo)
            If d IsNot Nothing Then levels.Add(New StyleInfo With {.BackColor = d.BackColor, .ForeColor = d.ForeColor, .Font = d.Font,
                                               .HorizontalAlignment = d.HAlign, .VerticalAlignment = d.VAlign, .Border = d.Border})
            levels.AddRange(StyleChain(d?.StyleName))
            If area Is Data AndAlso c >= 0 AndAlso c < ColList.Count Then
                Dim col = ColList(c)
                levels.Add(New StyleInfo With {.BackColor = col.BackColor, .ForeColor = col.ForeColor, .Font = col.Font,
                                               .HorizontalAlignment = col.HorizontalAlignment, .VerticalAlignment = col.VerticalAlignment, .Border = col.Border})
                levels.AddRange(StyleChain(col.StyleName))
                Dim alt = AlternatingRows.Colors
                If alt.Count > 1 AndAlso r >= 0 Then levels.Add(New StyleInfo With {.BackColor = alt(r Mod alt.Count).BackColor})
                levels.Add(DefaultStyle)
            End If
            For Each l In levels
                If k.Back.IsEmpty Then k.Back = l.BackColor
                If k.Fore.IsEmpty Then k.Fore = l.ForeColor
                If k.Font Is Nothing Then k.Font = l.Font
                If k.HAlign = CellHorizontalAlignment.General Then k.HAlign = l.HorizontalAlignment
                If k.VAlign = CellVerticalAlignment.General Then k.VAlign = l.VerticalAlignment
                If k.Border Is Nothing Then k.Border = l.Border
            Next
            If k.Font Is Nothing Then k.Font = Owner?.Font
            Return k
        End Function

        Friend Function FontAt(area As Area, r As Integer, c As Integer) As Font
            Return LookAt(area, r, c).Font
        End Function

        Friend Function Editable(r As Integer, c As Integer) As Boolean
            If OperationMode <> OperationMode.Normal AndAlso OperationMode <> OperationMode.RowMode Then Return False
            Return Not (Protect AndAlso Data.LockedAt(r, c))
        End Function

        ''' <summary>A copy of the sheet (layout, data and settings).</summary>
        Public Function Clone() As SheetView
            Dim copy As New SheetView()
            SpreadFile.LoadSheet(copy, SpreadFile.SaveSheet(Me))
            Return copy
        End Function
    End Class

    ''' <summary>The sheets of an FpSpread: by index and by name.</summary>
    Public Class SheetViewCollection
        Private ReadOnly list As New List(Of SheetView)
        Private ReadOnly owner As FpSpread
        Friend Sub New(owner As FpSpread)
            Me.owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return list(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As SheetView
            Get
                Return list.FirstOrDefault(Function(s) s.SheetName = name)
            End Get
        End Property
        ''' <summary>Setting it drops sheets from the end or adds new ones.</summary>
        Public Property Count As Integer
            Get
                Return list.Count
            End Get
            Set(v As Integer)
                While list.Count > Math.Max(0, v) : RemoveAt(list.Count - 1) : End While
                While list.Count < v : Add(New SheetView("Sheet" & (list.Count + 1))) : End While
            End Set
        End Property
        Public Sub Add(sheet As SheetView)
            sheet.Owner = owner : list.Add(sheet) : owner.SheetsChanged()
        End Sub
        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets : Add(s) : Next
        End Sub
        Public Sub RemoveAt(index As Integer)
            list(index).Owner = Nothing : list.RemoveAt(index) : owner.SheetsChanged()
        End Sub
        Public Sub Clear()
            While list.Count > 0 : RemoveAt(0) : End While
        End Sub
        Public Function IndexOf(sheet As SheetView) As Integer
            Return list.IndexOf(sheet)
        End Function
    End Class
End Namespace
