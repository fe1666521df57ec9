' Stand-in for FarPoint Spread for WinForms: enums, borders, styles, cell types, event arguments, keyboard maps, print settings.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace FarPoint.Win
    Public Enum AutoSearch
        None
        SingleCharacter
        MultipleCharacter
    End Enum
    Public Enum BevelBorderType
        Raised
        Lowered
    End Enum
    Public Enum ButtonAlign
        Left
        Right
    End Enum
    Public Enum ComplexBorderSideStyle
        None
        ThinLine
        MediumLine
        ThickLine
        HairLine
        Dotted
        Dashed
        DashDot
        DashDotDot
        DoubleLine
        MediumDashed
        MediumDashDot
        MediumDashDotDot
        SlantedDashDot
        SingleSolid
    End Enum
    Public Enum HorizontalAlignment
        Left
        Center
        Right
    End Enum
    Public Enum VerticalAlignment
        Top
        Center
        Bottom
    End Enum
    Public Enum RenderStyle
        Normal
        Stretch
        StretchAndScale
        Tile
    End Enum
    Public Enum VisualStyles
        Auto
        Off
        [On]
        Automatic
        Inherit
    End Enum

    ''' <summary>A cell border that the grid draws.</summary>
    Public Interface IBorder
        Sub Draw(g As Graphics, r As Rectangle)
    End Interface

    Public Class ComplexBorderSide
        Public Property Color As Color = Color.Black
        Public Property Width As Integer = 1
        Public Property Style As ComplexBorderSideStyle = ComplexBorderSideStyle.ThinLine
        Public Property DashStyle As DashStyle = DashStyle.Solid
        Public Sub New(style As ComplexBorderSideStyle)
            Me.Style = style
            Select Case style
                Case ComplexBorderSideStyle.MediumLine, ComplexBorderSideStyle.MediumDashed, ComplexBorderSideStyle.MediumDashDot,
                     ComplexBorderSideStyle.MediumDashDotDot, ComplexBorderSideStyle.SlantedDashDot : Width = 2
                Case ComplexBorderSideStyle.ThickLine, ComplexBorderSideStyle.DoubleLine : Width = 3
            End Select
            Select Case style
                Case ComplexBorderSideStyle.Dotted, ComplexBorderSideStyle.HairLine : DashStyle = DashStyle.Dot
                Case ComplexBorderSideStyle.Dashed, ComplexBorderSideStyle.MediumDashed : DashStyle = DashStyle.Dash
                Case ComplexBorderSideStyle.DashDot, ComplexBorderSideStyle.MediumDashDot, ComplexBorderSideStyle.SlantedDashDot : DashStyle = DashStyle.DashDot
                Case ComplexBorderSideStyle.DashDotDot, ComplexBorderSideStyle.MediumDashDotDot : DashStyle = DashStyle.DashDotDot
            End Select
        End Sub
        Public Sub New(color As Color)
            Me.Color = color
        End Sub
        Public Sub New(color As Color, width As Integer)
            Me.Color = color : Me.Width = width
        End Sub
        ''' <summary>
        ''' The compound and dashPattern arguments are dropped in this stub, so such a side draws as
        ''' one plain pen line in its DashStyle, and Style stays ThinLine. FarPoint's
        ''' ComplexBorderSide keeps the compound and dash pattern for the line it draws.
        ''' </summary>
        Public Sub New(color As Color, width As Integer, dashStyle As DashStyle, compound As Single(), dashPattern As Single())
            Me.Color = color : Me.Width = width : Me.DashStyle = dashStyle
        End Sub
        Friend Sub Draw(g As Graphics, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            If Style = ComplexBorderSideStyle.None OrElse Width <= 0 Then Return
            Using p As New Pen(Color, Width) With {.DashStyle = DashStyle}
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub
    End Class

    Public Class ComplexBorder
        Implements IBorder
        Public Property Left As ComplexBorderSide
        Public Property Top As ComplexBorderSide
        Public Property Right As ComplexBorderSide
        Public Property Bottom As ComplexBorderSide
        Public Sub New(all As ComplexBorderSide)
            Left = all : Top = all : Right = all : Bottom = all
        End Sub
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        ''' <summary>
        ''' diagonalUp, showDiagonalUp and showDiagonalDown are ignored in this stub, so only the
        ''' four edges are ever drawn. FarPoint's ComplexBorder can also draw diagonal lines across
        ''' the cell when they are shown.
        ''' </summary>
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide,
                       diagonalUp As ComplexBorderSide, showDiagonalUp As Boolean, showDiagonalDown As Boolean)
            Me.New(left, top, right, bottom)
        End Sub
        Public Sub Draw(g As Graphics, r As Rectangle) Implements IBorder.Draw
            Left?.Draw(g, r.Left, r.Top, r.Left, r.Bottom - 1)
            Top?.Draw(g, r.Left, r.Top, r.Right - 1, r.Top)
            Right?.Draw(g, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
            Bottom?.Draw(g, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
        End Sub
    End Class

    Public Class BevelBorder
        Implements IBorder
        Private ReadOnly light, dark As Color, raised As Boolean
        ''' <summary>
        ''' In this stub, width and the left, top, right and bottom flags are ignored. Draw always
        ''' paints a one-pixel bevel on all four sides, unlike FarPoint's BevelBorder, which uses
        ''' the given width and draws only the chosen sides.
        ''' </summary>
        Public Sub New(type As BevelBorderType, highlight As Color, shadow As Color, width As Integer,
                       left As Boolean, top As Boolean, right As Boolean, bottom As Boolean)
            light = highlight : dark = shadow : raised = type = BevelBorderType.Raised
        End Sub
        Public Sub Draw(g As Graphics, r As Rectangle) Implements IBorder.Draw
            Using a As New Pen(If(raised, light, dark)), b As New Pen(If(raised, dark, light))
                g.DrawLine(a, r.Left, r.Top, r.Right - 1, r.Top) : g.DrawLine(a, r.Left, r.Top, r.Left, r.Bottom - 1)
                g.DrawLine(b, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1) : g.DrawLine(b, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
            End Using
        End Sub
    End Class

    ''' <summary>A background picture of a cell type (designer look; the stand-in does not draw it).</summary>
    Public Class Picture
        Public Property Image As Image
        Public Sub New(image As Image, style As RenderStyle, back As Color, margin As Integer, h As HorizontalAlignment, v As VerticalAlignment)
            Me.Image = image
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum ButtonDrawModes
        Always
        CurrentCell
        CurrentRow
        CurrentColumn
    End Enum
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
        Justify
        Distributed
        Near
    End Enum
    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
        Justify
        Distributed
        [Default]
    End Enum
    Public Enum Centering
        None
        Horizontal
        Vertical
        Both
    End Enum
    Public Enum GridLineType
        None
        Flat
        Raised
        Lowered
        Dot
        Solid
    End Enum
    Public Enum GridLines
        None
        Horizontal
        Vertical
        Both
    End Enum
    Public Enum HeaderAutoText
        Blank
        Numbers
        Letters
    End Enum
    Public Enum InputMapMode
        WhenFocused
        WhenAncestorOfFocused
    End Enum
    <Flags> Public Enum LegacyBehaviors
        None = 0
    End Enum
    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
        Tag = 4
    End Enum
    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
        ExtendedSelect
    End Enum
    Public Enum PrintHeader
        Inherit
        Show
        Hide
    End Enum
    Public Enum PrintOrientation
        Auto
        Portrait
        Landscape
    End Enum
    Public Enum PrintType
        All
        CellRange
        CurrentPage
        PageRange
    End Enum
    Public Enum ResetOption
        None
        All
        AllPaperAndScale
    End Enum
    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum ScrollBarTrackPolicy
        Off
        Vertical
        Horizontal
        Both
    End Enum
    Public Enum TabStripButtonPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum TabStripPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum TextTipPolicy
        Off
        Fixed
        Floating
        FixedFocus
        FloatingFocusOnly
    End Enum

    ''' <summary>Style settings the designers write; stored, and the sheet default style's colours, font and alignment are used.</summary>
    Public Class StyleInfo
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property Locked As Boolean
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Parent As String
        Public Property VisualStyles As VisualStyles
        Public Property NoteIndicatorColor As Color
        Public Property CellType As CellType.ICellType
        Public Property Renderer As Object
        Public Property Border As IBorder
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Property Name As String
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Sub New(name As String, parent As String)
            Me.Name = name : Me.Parent = parent
        End Sub
    End Class

    Public Class NamedStyleCollection
        Inherits List(Of NamedStyle)
    End Class

    ''' <summary>Grid line of a sheet: type None hides it.</summary>
    Public Class GridLine
        Public ReadOnly Property Type As GridLineType
        Public ReadOnly Property Color As Color
        Public Sub New(type As GridLineType)
            Me.New(type, Color.FromArgb(208, 215, 229))
        End Sub
        Public Sub New(type As GridLineType, color As Color)
            _Type = type : _Color = color
        End Sub
    End Class

    Public Class CellPadding
        Public Left, Top, Right, Bottom As Integer
        Public Sub New(all As Integer)
            Left = all : Top = all : Right = all : Bottom = all
        End Sub
    End Class

    ' Looks-only designer objects: accepted and ignored.
    Public Class SheetSkin
        Public Sub New(ParamArray args As Object())
        End Sub
    End Class
    Public Class DefaultSkins
        Public Shared ReadOnly Property Classic As New SheetSkin()
        Public Shared ReadOnly Property [Default] As New SheetSkin()
    End Class
    Public Class SpreadSkin
    End Class
    Public Class DefaultSpreadSkins
        Public Shared ReadOnly Property Office2007 As New SpreadSkin()
        Public Shared ReadOnly Property Office2016White As New SpreadSkin()
    End Class
    Public Class FlatScrollBarRenderer
        Public BackColor, ArrowColor, BorderActiveColor, TrackBarBackColor As Color
    End Class
    Public Class EnhancedScrollBarRenderer
    End Class
    Public Class EnhancedFocusIndicatorRenderer
    End Class
    Public Class FlatFocusIndicatorRenderer
    End Class
    Public Class FpScrollBarButtonCollection
        Public Sub New(buttons As String)
        End Sub
    End Class
    Public Class FpScrollBar
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String
        Public Property Renderer As Object
        Public Property TabIndex As Integer
    End Class
    Public Class TipAppearance
        Public BackColor, ForeColor As Color
        Public Property Font As Font
    End Class
    Public Class SheetTab
        Public Property Font As Font
    End Class
    Public Class TabStrip
        Public ReadOnly Property DefaultSheetTab As New SheetTab()
        Public Property ButtonPolicy As TabStripButtonPolicy
    End Class
    Public Class AlternatingRow
        Public Property BackColor As Color
    End Class
    Public Class AlternatingRows
        Private ReadOnly items As New List(Of AlternatingRow) From {New AlternatingRow()}
        Public Function [Get](i As Integer) As AlternatingRow
            While items.Count <= i : items.Add(New AlternatingRow()) : End While
            Return items(i)
        End Function
        Friend ReadOnly Property Colors As List(Of AlternatingRow)
            Get
                Return items
            End Get
        End Property
    End Class
    ''' <summary>Header/footer part kept only for its designer style (column footer, filter bar).</summary>
    Public Class StyleHolder
        Public ReadOnly Property DefaultStyle As New StyleInfo()
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
        Public ReadOnly Property Columns As New LooksList(Of Column)(Function() New Column(Nothing, Nothing))
        Public ReadOnly Property Rows As New LooksList(Of Row)(Function() New Row(Nothing, Nothing))
    End Class
    Public Class LooksList(Of T)
        Private ReadOnly make As Func(Of T), items As New Dictionary(Of Integer, T)
        Friend Sub New(make As Func(Of T))
            Me.make = make
        End Sub
        Public ReadOnly Property [Default] As T
            Get
                Return [Get](-1)
            End Get
        End Property
        Public Function [Get](i As Integer) As T
            If Not items.ContainsKey(i) Then items(i) = make()
            Return items(i)
        End Function
    End Class

    ' ---- Keyboard maps ----
    Public Class SpreadAction
        Public ReadOnly Property Name As String
        Friend Sub New(name As String)
            _Name = name
        End Sub
    End Class

    Public NotInheritable Class SpreadActions
        Private Sub New()
        End Sub
        Public Shared ReadOnly None As New SpreadAction("None"), StartEditing As New SpreadAction("StartEditing"),
            StopEditing As New SpreadAction("StopEditing"), CancelEditing As New SpreadAction("CancelEditing"),
            ComboShowList As New SpreadAction("ComboShowList"), ShowSubEditor As New SpreadAction("ShowSubEditor"),
            ClipboardCopy As New SpreadAction("ClipboardCopy"), ClipboardCut As New SpreadAction("ClipboardCut"),
            ClipboardPasteAll As New SpreadAction("ClipboardPasteAll"), Undo As New SpreadAction("Undo"), Redo As New SpreadAction("Redo"),
            ClearCell As New SpreadAction("ClearCell"), DateTimeNow As New SpreadAction("DateTimeNow"),
            StartEditingFormula As New SpreadAction("StartEditingFormula"),
            MoveToPreviousRow As New SpreadAction("MoveToPreviousRow"), MoveToNextRow As New SpreadAction("MoveToNextRow"),
            MoveToPreviousColumnVisual As New SpreadAction("MoveToPreviousColumn"), MoveToNextColumnVisual As New SpreadAction("MoveToNextColumn"),
            MoveToPreviousColumnWrap As New SpreadAction("MoveToPreviousColumnWrap"), MoveToNextColumnWrap As New SpreadAction("MoveToNextColumnWrap"),
            MoveToPreviousPageOfRows As New SpreadAction("MoveToPreviousPageOfRows"), MoveToNextPageOfRows As New SpreadAction("MoveToNextPageOfRows"),
            MoveToPreviousPageOfColumns As New SpreadAction("MoveToPreviousPageOfColumns"), MoveToNextPageOfColumns As New SpreadAction("MoveToNextPageOfColumns"),
            MoveToFirstColumn As New SpreadAction("MoveToFirstColumn"), MoveToLastColumn As New SpreadAction("MoveToLastColumn"),
            MoveToFirstCell As New SpreadAction("MoveToFirstCell"), MoveToLastCell As New SpreadAction("MoveToLastCell"),
            ExtendToPreviousRow As New SpreadAction("ExtendToPreviousRow"), ExtendToNextRow As New SpreadAction("ExtendToNextRow"),
            ExtendToPreviousColumnVisual As New SpreadAction("ExtendToPreviousColumn"), ExtendToNextColumnVisual As New SpreadAction("ExtendToNextColumn"),
            ExtendToPreviousPageOfRows As New SpreadAction("ExtendToPreviousPageOfRows"), ExtendToNextPageOfRows As New SpreadAction("ExtendToNextPageOfRows"),
            ExtendToPreviousPageOfColumns As New SpreadAction("ExtendToPreviousPageOfColumns"), ExtendToNextPageOfColumns As New SpreadAction("ExtendToNextPageOfColumns"),
            ExtendToFirstColumn As New SpreadAction("ExtendToFirstColumn"), ExtendToLastColumn As New SpreadAction("ExtendToLastColumn"),
            ExtendToFirstCell As New SpreadAction("ExtendToFirstCell"), ExtendToLastCell As New SpreadAction("ExtendToLastCell"),
            SelectRow As New SpreadAction("SelectRow"), SelectColumn As New SpreadAction("SelectColumn"), SelectSheet As New SpreadAction("SelectSheet"),
            ScrollToPreviousRow As New SpreadAction("ScrollToPreviousRow"), ScrollToNextRow As New SpreadAction("ScrollToNextRow"),
            ScrollToPreviousColumnVisual As New SpreadAction("ScrollToPreviousColumn"), ScrollToNextColumnVisual As New SpreadAction("ScrollToNextColumn"),
            ScrollToPreviousPageOfRows As New SpreadAction("ScrollToPreviousPageOfRows"), ScrollToNextPageOfRows As New SpreadAction("ScrollToNextPageOfRows"),
            ScrollToPreviousPageOfColumns As New SpreadAction("ScrollToPreviousPageOfColumns"), ScrollToNextPageOfColumns As New SpreadAction("ScrollToNextPageOfColumns"),
            ScrollToFirstColumn As New SpreadAction("ScrollToFirstColumn"), ScrollToLastColumn As New SpreadAction("ScrollToLastColumn"),
            ScrollToFirstCell As New SpreadAction("ScrollToFirstCell"), ScrollToLastCell As New SpreadAction("ScrollToLastCell")
    End Class

    Public Class Keystroke
        Friend ReadOnly KeyData As Keys
        Public Sub New(key As Keys, modifiers As Keys)
            KeyData = key Or modifiers
        End Sub
        Public Sub New(ch As Char)
            KeyData = CType(AscW(Char.ToUpperInvariant(ch)), Keys)
        End Sub
    End Class

    ''' <summary>Keystroke → action map; a key not found here is looked up in Parent.</summary>
    Public Class InputMap
        Private ReadOnly map As New Dictionary(Of Keys, SpreadAction)
        Private _parent As InputMap
        Public Property Parent As InputMap
            Get
                If _parent Is Nothing Then _parent = New InputMap With {.isRoot = True}
                Return _parent
            End Get
            Set(value As InputMap)
                _parent = value
            End Set
        End Property
        Private isRoot As Boolean
        Public Sub Put(k As Keystroke, action As SpreadAction)
            map(k.KeyData) = action
        End Sub
        Friend Function Find(key As Keys) As SpreadAction
            Dim a As SpreadAction = Nothing
            If map.TryGetValue(key, a) Then Return a
            If isRoot OrElse _parent Is Nothing Then Return Nothing
            Return _parent.Find(key)
        End Function
    End Class

    ' ---- Printing settings ----
    Public Class PrintMargin
        Public Left, Top, Right, Bottom As Integer
        Public Property Header As Integer
        Public Property Footer As Integer
    End Class

    Public Class ScaleRule
        Public ReadOnly StartFactor, EndFactor, Interval As Single
        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.StartFactor = startFactor : Me.EndFactor = endFactor : Me.Interval = interval
        End Sub
    End Class

    Public Class SmartPrintRulesCollection
        Inherits List(Of ScaleRule)
    End Class

    ''' <summary>Print settings of one sheet; FpSpread.PrintSheet follows them.</summary>
    Public Class PrintInfo
        Public Property Header As String = ""
        Public Property Footer As String = ""
        Public Property HeaderHeight As Integer
        Public Property Margin As New PrintMargin With {.Left = 50, .Top = 50, .Right = 50, .Bottom = 50}
        Public Property Orientation As PrintOrientation
        Public Property PrintType As PrintType
        Public Property Centering As Centering
        Public Property ShowBorder As Boolean = True
        Public Property ShowColor As Boolean = True
        Public Property ShowGrid As Boolean = True
        Public Property ShowShadows As Boolean
        Public Property ShowRowHeader As PrintHeader
        Public Property ShowColumnHeader As PrintHeader
        Public Property UseMax As Boolean = True
        Public Property UseSmartPrint As Boolean
        Public Property SmartPrintRules As New SmartPrintRulesCollection()
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintPagesTall As Integer = 1
        Public Property Preview As Boolean
        Public Property JobName As String
        Public Property Printer As String
        Public ColStart, ColEnd, RowStart, RowEnd, PageStart, PageEnd As Integer
        Public Property ZoomFactor As Single = 1
    End Class

    ' ---- Event arguments ----
    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property RowHeader As Boolean
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property View As Object
        Public Property Cancel As Boolean
        Public ReadOnly Property ActualRowLayoutIndex As Integer
            Get
                Return Row
            End Get
        End Property
        Public Sub New(view As Object, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons,
                       columnHeader As Boolean, rowHeader As Boolean)
            _View = view : _Row = row : _Column = column : _X = x : _Y = y : _Button = button : _ColumnHeader = columnHeader : _RowHeader = rowHeader
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property EditingControl As Control
        Public Sub New(row As Integer, column As Integer, editingControl As Control)
            _Row = row : _Column = column : _EditingControl = editingControl
        End Sub
    End Class

    Public Class SheetTabClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property SheetTabIndex As Integer
        Public Property Cancel As Boolean
        Public Sub New(index As Integer)
            _SheetTabIndex = index
        End Sub
    End Class

    Public Class LeaveCellEventArgs
        Inherits EventArgs
        Public ReadOnly Row, Column, NewRow, NewColumn As Integer
        Public Property Cancel As Boolean
        Public Sub New(row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            Me.Row = row : Me.Column = column : Me.NewRow = newRow : Me.NewColumn = newColumn
        End Sub
    End Class

    Public Class TextTipFetchEventArgs
        Inherits EventArgs
        Public ReadOnly Row, Column As Integer
        Public ReadOnly RowHeader, ColumnHeader As Boolean
        Public Property TipText As String = ""
        Public Property ShowTip As Boolean
        Public Property TipWidth As Integer
        Public Sub New(row As Integer, column As Integer, columnHeader As Boolean, rowHeader As Boolean)
            Me.Row = row : Me.Column = column : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Class DialogKeyEventArgs
        Inherits EventArgs
        Public ReadOnly Property KeyData As Keys
        Public ReadOnly Property KeyCode As Keys
            Get
                Return KeyData And Keys.KeyCode
            End Get
        End Property
        Public Property Handled As Boolean
        Public Sub New(keyData As Keys)
            _KeyData = keyData
        End Sub
    End Class

    Public Class ChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Row, Column As Integer
        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        [Default]
        A1
        R1C1
    End Enum
    Public Enum SelectionPolicy
        [Single]
        Range
        MultiRange
    End Enum
    Public Enum SelectionUnit
        Cell
        Row
        Column
    End Enum
    Public Enum SortIndicator
        [Default]
        None
        Ascending
        Descending
    End Enum

    ''' <summary>A block of cells: first row and column and the counts.</summary>
    Public Class CellRange
        Public ReadOnly Row, Column, RowCount, ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return r >= Row AndAlso r < Row + RowCount AndAlso c >= Column AndAlso c < Column + ColumnCount
        End Function
        Public Overrides Function Equals(obj As Object) As Boolean
            Dim o = TryCast(obj, CellRange)
            Return o IsNot Nothing AndAlso o.Row = Row AndAlso o.Column = Column AndAlso o.RowCount = RowCount AndAlso o.ColumnCount = ColumnCount
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return Row * 7919 + Column * 31 + RowCount * 17 + ColumnCount
        End Function
    End Class
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Enum CharacterSet
        All
        Ascii
        Alpha
        AlphaNumeric
        Numeric
    End Enum
    Public Enum DateTimeFormat
        ShortDate
        LongDate
        TimeOnly
        ShortDateWithTime
        LongDateWithTime
        UserDefined
    End Enum

    ''' <summary>A cell type: decides how the value is shown, parsed and edited.</summary>
    Public Interface ICellType
    End Interface

    Public Class BaseCellType
        Implements ICellType
        ''' <summary>Text shown for a value.</summary>
        Friend Overridable Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Image Then Return ""
            Return CStr(value)
        End Function
        ''' <summary>Value stored for a text typed or set through Cell.Text.</summary>
        Friend Overridable Function Parse(text As String) As Object
            If text Is Nothing OrElse text = "" Then Return Nothing
            Return text
        End Function
        Public Overrides Function ToString() As String
            Return [GetType]().Name
        End Function
    End Class

    Public Class EditBaseCellType
        Inherits BaseCellType
    End Class

    Public Class GeneralCellType
        Inherits EditBaseCellType
    End Class

    Public Class TextCellType
        Inherits EditBaseCellType
        Public Property MaxLength As Integer = 255
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property ScrollBars As ScrollBars
        Public Property [Static] As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property StringTrim As StringTrimming
        Public Property CharacterSet As CharacterSet
        Public Property BackgroundImage As Picture
    End Class

    ''' <summary>The value is an RTF document; the cell shows its text, each run in its colour.</summary>
    Public Class RichTextCellType
        Inherits EditBaseCellType
        Public Property [ReadOnly] As Boolean
        Public Property Multiline As Boolean = True
        Friend Overrides Function Format(value As Object) As String
            Return String.Concat(Runs(value).Select(Function(x) x.Key))
        End Function

        ''' <summary>The text of the value in runs of one colour (Empty: the cell's own); a value that is not RTF is one run.
        ''' Text before any \cf has colour-table entry 0, as Mono's RichTextBox writes a one-colour text without \cf.
        ''' A \'hh escape is a byte in the \ansicpg code page, but Mono's RichTextBox writes there the character's code in
        ''' hex of any length (\'B2F9 for 당), so in its documents up to four hex digits make one character.</summary>
        Friend Function Runs(value As Object) As List(Of KeyValuePair(Of String, Color))
            Dim rtf = MyBase.Format(value), list As New List(Of KeyValuePair(Of String, Color))
            Dim cf = Color.Empty, lf = "", pending = 0, uc = 1, depth = 0, skipAt = -1, inTable = -1
            Dim add = Sub(t As String)
                          If pending > 0 AndAlso t.Length = 1 Then pending -= 1 : Return
                          t = lf & t : lf = ""
                          If list.Count > 0 AndAlso list(list.Count - 1).Value = cf Then t = list(list.Count - 1).Key & t : list.RemoveAt(list.Count - 1)
                          If t <> "" Then list.Add(New KeyValuePair(Of String, Color)(t, cf))
                      End Sub
            If Not rtf.StartsWith("{\rtf") Then add(rtf) : Return list
            Dim mono = rtf.Contains("\generator Mono"), enc = Text.Encoding.Default, bytes As New List(Of Byte)
            Dim colors As New List(Of Color), rgb(2) As Integer, given = False, saved As New Stack(Of Color)
            Dim letter = Function(k As Integer) k < rtf.Length AndAlso (rtf(k) >= "a"c AndAlso rtf(k) <= "z"c OrElse rtf(k) >= "A"c AndAlso rtf(k) <= "Z"c)
            Dim i = 0
            While i < rtf.Length
                Dim ch = rtf(i), esc = ch = "\"c AndAlso i + 1 < rtf.Length AndAlso rtf(i + 1) = "'"c, shown = skipAt < 0 AndAlso inTable < 0
                If bytes.Count > 0 AndAlso Not esc Then add(enc.GetString(bytes.ToArray())) : bytes.Clear()
                i += 1
                If ch = "{"c Then
                    depth += 1 : saved.Push(cf)
                ElseIf ch = "}"c Then
                    If skipAt = depth Then skipAt = -1
                    Dim tableEnds = inTable = depth
                    If tableEnds Then inTable = -1
                    depth -= 1
                    If saved.Count > 0 Then cf = saved.Pop()
                    If tableEnds AndAlso colors.Count > 0 Then cf = colors(0)
                ElseIf esc Then
                    Dim n = If(mono, 0, 2)
                    While mono AndAlso n < 4 AndAlso i + 1 + n < rtf.Length AndAlso Uri.IsHexDigit(rtf(i + 1 + n)) : n += 1 : End While
                    Dim code = Convert.ToInt32(rtf.Substring(i + 1, n), 16)
                    i += 1 + n
                    If Not shown Then Continue While
                    If mono OrElse pending > 0 Then add(ChrW(code)) Else bytes.Add(CByte(code))
                ElseIf ch = "\"c AndAlso letter(i) Then
                    Dim j = i, k = i
                    While letter(j) : j += 1 : End While
                    k = j + If(j < rtf.Length AndAlso rtf(j) = "-"c, 1, 0)
                    While k < rtf.Length AndAlso Char.IsDigit(rtf(k)) : k += 1 : End While
                    Dim word = rtf.Substring(i, j - i), num = If(k > j + 1 OrElse (k > j AndAlso rtf(j) <> "-"c), CInt(rtf.Substring(j, k - j)), -1)
                    i = If(k < rtf.Length AndAlso rtf(k) = " "c, k + 1, k)
                    Select Case word
                        Case "fonttbl", "stylesheet", "info", "pict" : If skipAt < 0 Then skipAt = depth
                        Case "colortbl" : inTable = depth : colors.Clear()
                        Case "red", "green", "blue" : rgb(Array.IndexOf({"red", "green", "blue"}, word)) = num : given = True
                        Case "cf" : cf = If(num >= 0 AndAlso num < colors.Count, colors(num), Color.Empty)
                        Case "uc" : uc = num
                        Case "u" : If shown Then add(ChrW(num)) : pending = uc
                        Case "par", "line" : If shown Then lf &= vbLf
                        Case "ansicpg"
                            Try
                                enc = Text.Encoding.GetEncoding(num)
                            Catch ex As Exception
                            End Try
                    End Select
                ElseIf ch = "\"c Then
                    If i < rtf.Length AndAlso rtf(i) = "*"c AndAlso skipAt < 0 Then skipAt = depth
                    If i < rtf.Length AndAlso "\{}".IndexOf(rtf(i)) >= 0 AndAlso shown Then add(rtf(i))
                    i += 1
                ElseIf ch = ";"c AndAlso inTable >= 0 Then
                    colors.Add(If(given, Color.FromArgb(rgb(0), rgb(1), rgb(2)), Color.Empty)) : given = False
                ElseIf shown AndAlso ch <> vbCr AndAlso ch <> vbLf Then
                    add(ch)
                End If
            End While
            If bytes.Count > 0 Then add(enc.GetString(bytes.ToArray()))
            Return list
        End Function
    End Class

    ''' <summary>The value holds the typed characters without the mask's literals ("0930__" for "09:30:__" under "##:##:##").</summary>
    Public Class MaskCellType
        Inherits EditBaseCellType
        Public Property Mask As String = ""
        Public Property MaskChar As Char = "_"c
        Private Shared Function IsSlot(ch As Char) As Boolean
            Return "#?AaULHh".IndexOf(ch) >= 0
        End Function
        Friend Overrides Function Format(value As Object) As String
            Dim s = MyBase.Format(value), k = 0
            If Mask.Count(AddressOf IsSlot) = 0 OrElse s.Length <> Mask.Count(AddressOf IsSlot) Then Return s
            Dim sb As New Text.StringBuilder
            For Each ch In Mask
                If IsSlot(ch) Then sb.Append(s(k)) : k += 1 Else sb.Append(ch)
            Next
            Return sb.ToString()
        End Function
        Friend Overrides Function Parse(text As String) As Object
            If text Is Nothing OrElse text = "" Then Return Nothing
            ' The editor shows places left unfilled as spaces; they hold MaskChar, not a typed space.
            Dim s = String.Concat(text.Where(Function(ch) IsSlot(ch) OrElse Mask.IndexOf(ch) < 0)).Replace(" "c, MaskChar)
            Return s.PadRight(Mask.Count(AddressOf IsSlot), MaskChar)
        End Function
    End Class

    Public Class NumberCellType
        Inherits EditBaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property FixedPoint As Boolean = True
        Public Property MaximumValue As Double = 99999999
        Public Property MinimumValue As Double = -99999999
        Friend Overrides Function Format(value As Object) As String
            If TypeOf value Is String OrElse value Is Nothing OrElse Not IsNumeric(value) Then Return MyBase.Format(value)
            Dim d = CDbl(value)
            Return If(FixedPoint, d.ToString("F" & DecimalPlaces), d.ToString())
        End Function
        Friend Overrides Function Parse(text As String) As Object
            If IsNumeric(text) Then Return CDbl(text)
            Return MyBase.Parse(text)
        End Function
    End Class

    Public Class DateTimeCellType
        Inherits EditBaseCellType
        Public Property DateTimeFormat As DateTimeFormat
        Public Property UserDefinedFormat As String = ""
        Public Property Calendar As Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property DateSeparator As String = "-"
        Public Property MaximumDate As Date = Date.MaxValue
        Public Property MinimumDate As Date = Date.MinValue
        Public Property MaximumTime As TimeSpan
        Public Property TimeDefault As Date
        Friend ReadOnly Property Pattern As String
            Get
                Select Case DateTimeFormat
                    Case DateTimeFormat.UserDefined : Return If(UserDefinedFormat = "", "yyyy-MM-dd", UserDefinedFormat)
                    Case DateTimeFormat.LongDate : Return "D"
                    Case DateTimeFormat.TimeOnly : Return "T"
                    Case DateTimeFormat.ShortDateWithTime, DateTimeFormat.LongDateWithTime : Return "g"
                    Case Else : Return "d"
                End Select
            End Get
        End Property
        Friend Overrides Function Format(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString(Pattern)
            Return MyBase.Format(value)
        End Function
        Friend Overrides Function Parse(text As String) As Object
            If IsDate(text) Then Return CDate(text)
            Return MyBase.Parse(text)
        End Function
    End Class

    Public Class ComboBoxCellType
        Inherits EditBaseCellType
        Public Property Items As String() = {}
        Public Property ItemData As String() = {}
        Public Property Editable As Boolean
        Public Property AutoSearch As AutoSearch
        Public Property MaxDrop As Integer = 8
        Public Property MaxLength As Integer
        Public Property ButtonAlign As ButtonAlign
        Public Property AllowEditorVerticalAlign As Boolean
    End Class

    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Property Caption As String = ""
        Friend Overrides Function Parse(text As String) As Object
            Return text IsNot Nothing AndAlso (text = "1" OrElse String.Equals(text, "True", StringComparison.OrdinalIgnoreCase))
        End Function
        Friend Shared Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim s = CStr(value)
            Return s = "1" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class MultiOptionCellType
        Inherits BaseCellType
        Public Property Items As String() = {}
    End Class

    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String = ""
        Public ButtonColor, ButtonColor2, DarkColor As Color
        Public Picture, PictureDown As Image
        Public Property ShadowSize As Integer
        Public Property UseVisualStyleBackColor As Boolean
    End Class

    Public Class ImageCellType
        Inherits BaseCellType
        Public Property Style As RenderStyle = RenderStyle.StretchAndScale
        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer
    End Class

    Public Class EmptyCellType
        Inherits BaseCellType
        Public Property BackgroundImage As Picture
    End Class
End Namespace
