' Stand-in for FarPoint Spread for WinForms: the FpSpread control. It draws the active SheetView (sheet tabs, column headers
' with several rows and spans, row headers, cells with spans and per-cell looks, scroll bars), edits one cell at a time with
' an editor per cell type, and turns mouse and keys into the events the forms handle.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Partial Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event SheetTabClick As EventHandler(Of SheetTabClickEventArgs)
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboCloseUp As EventHandler(Of EditorNotifyEventArgs)
        Public Event EditChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event LeaveCell As EventHandler(Of LeaveCellEventArgs)
        Public Event TextTipFetch As EventHandler(Of TextTipFetchEventArgs)
        Public Event DialogKey As EventHandler(Of DialogKeyEventArgs)
        Public Event Change As EventHandler(Of ChangeEventArgs)

        Public ReadOnly Property Sheets As SheetViewCollection
        Private _activeIndex As Integer
        Private ReadOnly vbar As New VScrollBar() With {.Visible = False}, hbar As New HScrollBar() With {.Visible = False}
        Private updatingBars As Boolean
        Private ReadOnly maps As New Dictionary(Of Integer, InputMap)
        Private ReadOnly editors As New Dictionary(Of Type, Control)
        Private editor As Control, editSheet As SheetView, editRow, editCol As Integer
        Private ReadOnly tip As New ToolTip()
        Private tipAt As String = ""
        Private ReadOnly tabRects As New List(Of KeyValuePair(Of Integer, Rectangle))
        Private anchor, anchorEnd As Point, dragging As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            Sheets = New SheetViewCollection(Me)
            Controls.Add(vbar) : Controls.Add(hbar)
            AddHandler vbar.ValueChanged, Sub() If Not updatingBars AndAlso ActiveSheet IsNot Nothing Then StopEdit(True) : ActiveSheet.TopRow = vbar.Value : Invalidate()
            AddHandler hbar.ValueChanged, Sub() If Not updatingBars AndAlso ActiveSheet IsNot Nothing Then StopEdit(True) : ActiveSheet.LeftColumn = hbar.Value : Invalidate()
        End Sub
        Public Sub New(legacy As LegacyBehaviors)
            ' The legacy argument is ignored, so the control behaves the same whatever is passed,
            ' while in Spread it chooses which older behaviours the control keeps.
            Me.New()
        End Sub
        ''' <summary>Newer-designer form: the vendor keeps the sheets in the form's resources; the stand-in starts with one empty sheet.</summary>
        Public Sub New(legacy As LegacyBehaviors, model As Object)
            Me.New()
            Sheets.Add(New SheetView())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' ---- looks-only designer settings ----
        Public ReadOnly Property HorizontalScrollBar As New FpScrollBar()
        Public ReadOnly Property VerticalScrollBar As New FpScrollBar()
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
        Public Property ScrollBarTrackPolicy As ScrollBarTrackPolicy
        Public Property TabStripPolicy As TabStripPolicy
        Public Property TabStripInsertTab As Boolean = True
        Public Property TabStripRatio As Double = 0.5
        Public ReadOnly Property TabStrip As New TabStrip()
        Public Property TextTipPolicy As TextTipPolicy
        Public Property TextTipAppearance As TipAppearance
        Public ReadOnly Property NamedStyles As New NamedStyleCollection()
        Public Property RetainSelectionBlock As Boolean = True
        Public Property Skin As SpreadSkin
        Public Property ButtonDrawMode As ButtonDrawModes
        ''' <summary>
        ''' AllowDragDrop and AllowUserFormulas are only stored and change nothing in this stub: no
        ''' cell drag-and-drop and no typed formulas happen here, unlike Spread, where setting them
        ''' turns those features on.
        ''' </summary>
        Public Property AllowDragDrop As Boolean
        Public Property AllowUserFormulas As Boolean
        Public Property FocusRenderer As Object
        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle
        ''' <summary>When editing starts, the cell's text is selected so typing replaces it.</summary>
        Public Property EditModeReplace As Boolean
        ''' <summary>
        ''' The body is empty, so calling this changes nothing here, while Spread switches which
        ''' viewport is active.
        ''' </summary>
        Public Sub SetActiveViewport(viewport As Integer, row As Integer, column As Integer)
        End Sub

        ' ---- sheets ----
        Public Property ActiveSheetIndex As Integer
            Get
                Return _activeIndex
            End Get
            Set(v As Integer)
                StopEdit(True)
                _activeIndex = Math.Max(0, Math.Min(v, Sheets.Count - 1)) : Invalidate()
            End Set
        End Property

        Public Property ActiveSheet As SheetView
            Get
                Return If(Sheets.Count = 0, Nothing, Sheets(Math.Min(_activeIndex, Sheets.Count - 1)))
            End Get
            Set(v As SheetView)
                ActiveSheetIndex = Sheets.IndexOf(v)
            End Set
        End Property

        Public Function GetSheet(index As Integer) As SheetView
            Return Sheets(index)
        End Function

        Friend Sub SheetsChanged()
            If _activeIndex >= Sheets.Count Then _activeIndex = Math.Max(0, Sheets.Count - 1)
            Invalidate()
        End Sub

        Friend Sub SheetChanged(sheet As SheetView)
            If Not IsHandleCreated Then Return
            If InvokeRequired Then BeginInvoke(New MethodInvoker(AddressOf Invalidate)) Else Invalidate()
        End Sub

        ' ---- viewport ----
        Public Sub SetViewportTopRow(viewport As Integer, row As Integer)
            ' The viewport argument is ignored because this stub shows one undivided view; Spread
            ' scrolls the viewport chosen by that index when the sheet is split.
            If ActiveSheet Is Nothing Then Return
            ActiveSheet.TopRow = Math.Max(0, Math.Min(row, ActiveSheet.RowCount - 1)) : Invalidate()
        End Sub
        Public Function GetViewportTopRow(viewport As Integer) As Integer
            Return If(ActiveSheet?.TopRow, 0)
        End Function
        Public Sub SetViewportLeftColumn(viewport As Integer, column As Integer)
            If ActiveSheet Is Nothing Then Return
            ActiveSheet.LeftColumn = Math.Max(0, Math.Min(column, ActiveSheet.ColumnCount - 1)) : Invalidate()
        End Sub

        ' ---- keyboard maps ----
        Public Sub SetInputMap(mode As InputMapMode, operation As OperationMode, map As InputMap)
            maps(mode * 16 + operation) = map
        End Sub
        Public Function GetInputMap(mode As InputMapMode) As InputMap
            Dim key = mode * 16 + If(ActiveSheet?.OperationMode, OperationMode.Normal)
            ' A map that was never set is created empty here, whereas Spread's GetInputMap returns
            ' a map already holding the default key bindings; in this stub those defaults live in
            ' DefaultAction and apply whenever no mapped action matches.
            If Not maps.ContainsKey(key) Then maps(key) = New InputMap()
            Return maps(key)
        End Function

        ' =========================== layout ===========================
        Private Structure Band
            Public Index, Pos, Size As Integer
        End Structure

        ''' <summary>Where things are for one sheet drawn into one rectangle.</summary>
        Private Class Layout
            Public Sheet As SheetView, View As Rectangle, HeaderH, RowHdrW, Top, Left As Integer
            Public Rows, Cols, HdrRows, HdrCols As New List(Of Band)
            Public Function RowH(r As Integer) As Integer
                Return If(Sheet.RowList(r).Visible, Sheet.GetRowHeight(r), 0)
            End Function
            Public Function ColW(c As Integer) As Integer
                Return If(Sheet.ColList(c).Visible, Sheet.GetColumnWidth(c), 0)
            End Function
            Public Function HdrRowH(r As Integer) As Integer
                Dim row = Sheet.ColumnHeader.HeaderRows(r)
                Return If(Not row.Visible, 0, CInt(If(row.Height < 0, 20, row.Height)))
            End Function
            Public Function HdrColW(c As Integer) As Integer
                Dim col = Sheet.RowHeader.HeaderCols(c)
                Return If(Not col.Visible, 0, CInt(If(col.Width < 0, Sheet.RowHeader.Columns.Default.Width, col.Width)))
            End Function
            ''' <summary>Position of item idx when item first starts at origin (idx may lie before first).</summary>
            Public Shared Function Pos(origin As Integer, first As Integer, idx As Integer, size As Func(Of Integer, Integer)) As Integer
                For i = Math.Min(first, idx) To Math.Max(first, idx) - 1
                    origin += If(idx >= first, size(i), -size(i))
                Next
                Return origin
            End Function
            Public Function ColX(c As Integer) As Integer
                Return Pos(View.Left, Left, c, AddressOf ColW)
            End Function
            Public Function RowY(r As Integer) As Integer
                Return Pos(View.Top, Top, r, AddressOf RowH)
            End Function
            Public Function HdrY(r As Integer) As Integer
                Return Pos(View.Top - HeaderH, 0, r, AddressOf HdrRowH)
            End Function
            Public Function HdrX(c As Integer) As Integer
                Return Pos(View.Left - RowHdrW, 0, c, AddressOf HdrColW)
            End Function
            Public Shared Function Fill(list As List(Of Band), first As Integer, count As Integer, start As Integer, limit As Integer, size As Func(Of Integer, Integer)) As Integer
                list.Clear()
                Dim p = start
                For i = Math.Max(0, first) To count - 1
                    If p >= limit Then Exit For
                    Dim s = size(i)
                    If s > 0 Then list.Add(New Band With {.Index = i, .Pos = p, .Size = s}) : p += s
                Next
                Return p
            End Function
        End Class

        Private Function MakeLayout(s As SheetView, bounds As Rectangle, top As Integer, left As Integer, colHeader As Boolean, rowHeader As Boolean) As Layout
            Dim L As New Layout With {.Sheet = s, .Top = top, .Left = left}
            If colHeader Then L.HeaderH = Enumerable.Range(0, s.ColumnHeader.RowCount).Sum(Function(i) L.HdrRowH(i))
            If rowHeader Then L.RowHdrW = Enumerable.Range(0, s.RowHeader.ColumnCount).Sum(Function(i) L.HdrColW(i))
            L.View = New Rectangle(bounds.Left + L.RowHdrW, bounds.Top + L.HeaderH, Math.Max(0, bounds.Width - L.RowHdrW), Math.Max(0, bounds.Height - L.HeaderH))
            Layout.Fill(L.Cols, left, s.ColumnCount, L.View.Left, L.View.Right, AddressOf L.ColW)
            Layout.Fill(L.Rows, top, s.RowCount, L.View.Top, L.View.Bottom, AddressOf L.RowH)
            If colHeader Then Layout.Fill(L.HdrRows, 0, s.ColumnHeader.RowCount, L.View.Top - L.HeaderH, L.View.Top, AddressOf L.HdrRowH)
            If rowHeader Then Layout.Fill(L.HdrCols, 0, s.RowHeader.ColumnCount, L.View.Left - L.RowHdrW, L.View.Left, AddressOf L.HdrColW)
            Return L
        End Function

        Private ReadOnly Property TabsShown As Boolean
            Get
                Return TabStripPolicy = TabStripPolicy.Always OrElse (TabStripPolicy = TabStripPolicy.AsNeeded AndAlso Sheets.Count > 1)
            End Get
        End Property

        ''' <summary>Places the scroll bars for the active sheet and returns the screen layout.</summary>
        Private Function ScreenLayout() As Layout
            Dim s = ActiveSheet
            If s Is Nothing Then Return Nothing
            Dim bw = SystemInformation.VerticalScrollBarWidth, bh = SystemInformation.HorizontalScrollBarHeight
            Dim full = MakeLayout(s, ClientRectangle, 0, 0, s.ColumnHeader.Visible, s.RowHeader.Visible)
            Dim totalH = Enumerable.Range(0, s.RowCount).Sum(Function(i) full.RowH(i))
            Dim totalW = Enumerable.Range(0, s.ColumnCount).Sum(Function(i) full.ColW(i))
            Dim needH = HorizontalScrollBarPolicy = ScrollBarPolicy.Always OrElse (HorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso (totalW > full.View.Width OrElse s.LeftColumn > 0))
            Dim bottom = If(needH OrElse TabsShown, bh, 0)
            Dim needV = VerticalScrollBarPolicy = ScrollBarPolicy.Always OrElse (VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso (totalH > full.View.Height - bottom OrElse s.TopRow > 0))
            If Not needH AndAlso needV AndAlso HorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso totalW > full.View.Width - bw Then needH = True : bottom = bh
            Dim right = If(needV, bw, 0)
            Dim L = MakeLayout(s, New Rectangle(0, 0, Math.Max(0, Width - right), Math.Max(0, Height - bottom)), s.TopRow, s.LeftColumn, s.ColumnHeader.Visible, s.RowHeader.Visible)
            Dim tabW = If(TabsShown, If(needH, CInt((Width - right) * TabStripRatio), Width - right), 0)
            updatingBars = True
            vbar.Visible = needV : hbar.Visible = needH
            If needV Then
                vbar.SetBounds(Width - bw, 0, bw, Height - bottom)
                vbar.Maximum = Math.Max(0, s.RowCount - 1) : vbar.LargeChange = Math.Max(1, L.Rows.Count - 1)
                vbar.Value = Math.Min(s.TopRow, vbar.Maximum)
            End If
            If needH Then
                hbar.SetBounds(tabW, Height - bh, Math.Max(0, Width - right - tabW), bh)
                hbar.Maximum = Math.Max(0, s.ColumnCount - 1) : hbar.LargeChange = Math.Max(1, L.Cols.Count - 1)
                hbar.Value = Math.Min(s.LeftColumn, hbar.Maximum)
            End If
            updatingBars = False
            tabRects.Clear()
            If TabsShown Then
                Dim x = 2
                For i = 0 To Sheets.Count - 1
                    If Not Sheets(i).Visible Then Continue For
                    Dim w = TextRenderer.MeasureText(Sheets(i).SheetName, Font).Width + 14
                    If x < tabW Then tabRects.Add(New KeyValuePair(Of Integer, Rectangle)(i, New Rectangle(x, Height - bh, w, bh - 1)))
                    x += w
                Next
            End If
            Return L
        End Function

        ' =========================== drawing ===========================
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim L = ScreenLayout()
            g.Clear(If(ActiveSheet?.GrayAreaBackColor, SystemColors.AppWorkspace))
            If L Is Nothing Then Return
            Render(g, L, False)
            ' active cell
            Dim s = L.Sheet
            If s.ActiveRowIndex >= 0 AndAlso s.ActiveColumnIndex >= 0 AndAlso s.OperationMode <> OperationMode.ReadOnly Then
                Dim rc = CellRect(L, s.Data, s.ActiveRowIndex, s.ActiveColumnIndex)
                If rc.Width > 2 AndAlso rc.Height > 2 Then g.SetClip(L.View) Else g.SetClip(Rectangle.Empty)
                Using p As New Pen(Color.FromArgb(40, 40, 40), 2)
                    g.DrawRectangle(p, rc.X + 1, rc.Y + 1, rc.Width - 2, rc.Height - 2)
                End Using
                g.ResetClip()
            End If
            ' sheet tabs
            For Each t In tabRects
                Dim active = t.Key = ActiveSheetIndex
                g.FillRectangle(If(active, Brushes.White, SystemBrushes.Control), t.Value)
                g.DrawRectangle(SystemPens.ControlDark, t.Value)
                Using f As New Font(Font, If(active, FontStyle.Bold, FontStyle.Regular))
                    TextRenderer.DrawText(g, Sheets(t.Key).SheetName, f, t.Value, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End Using
            Next
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>Rectangle of a cell (of its span when it anchors one) in the layout.</summary>
        Private Function CellRect(L As Layout, area As Area, r As Integer, c As Integer) As Rectangle
            Dim sp = area.SpanAt(r, c)
            Dim rs = If(sp Is Nothing, 1, sp.RowCount), cs = If(sp Is Nothing, 1, sp.ColumnCount)
            If sp IsNot Nothing Then r = sp.Row : c = sp.Column
            Dim header = area Is L.Sheet.ColumnHeader.Area, rowHdr = area Is L.Sheet.RowHeader.Area
            Dim x = If(rowHdr, L.HdrX(c), L.ColX(c)), y = If(header, L.HdrY(r), L.RowY(r))
            Dim x2 = If(rowHdr, L.HdrX(c + cs), L.ColX(Math.Min(c + cs, L.Sheet.ColumnCount)))
            Dim y2 = If(header, L.HdrY(Math.Min(r + rs, L.Sheet.ColumnHeader.RowCount)), L.RowY(Math.Min(r + rs, L.Sheet.RowCount)))
            Return New Rectangle(x, y, x2 - x, y2 - y)
        End Function

        ''' <summary>Draws headers and cells of a layout (screen or printed page).</summary>
        Private Sub Render(g As Graphics, L As Layout, forPrint As Boolean)
            Dim s = L.Sheet
            DrawArea(g, L, s.Data, L.Rows, L.Cols, L.View, False, forPrint)
            If L.HeaderH > 0 Then DrawArea(g, L, s.ColumnHeader.Area, L.HdrRows, L.Cols, New Rectangle(L.View.Left, L.View.Top - L.HeaderH, L.View.Width, L.HeaderH), True, forPrint)
            If L.RowHdrW > 0 Then DrawArea(g, L, s.RowHeader.Area, L.Rows, L.HdrCols, New Rectangle(L.View.Left - L.RowHdrW, L.View.Top, L.RowHdrW, L.View.Height), True, forPrint)
            If L.HeaderH > 0 AndAlso L.RowHdrW > 0 Then
                Dim corner As New Rectangle(L.View.Left - L.RowHdrW, L.View.Top - L.HeaderH, L.RowHdrW, L.HeaderH)
                g.FillRectangle(If(forPrint, Brushes.White, SystemBrushes.Control), corner)
                g.DrawRectangle(SystemPens.ControlDark, corner.X, corner.Y, corner.Width - 1, corner.Height - 1)
            End If
        End Sub

        Private Sub DrawArea(g As Graphics, L As Layout, area As Area, rows As List(Of Band), cols As List(Of Band), clip As Rectangle, header As Boolean, forPrint As Boolean)
            Dim spans = area.Spans(), drawn As New HashSet(Of CellRange)
            g.SetClip(clip)
            For Each rb In rows
                For Each cb In cols
                    Dim sp = spans.FirstOrDefault(Function(x) x.Contains(rb.Index, cb.Index))
                    If sp Is Nothing Then
                        DrawCell(g, L, area, rb.Index, cb.Index, New Rectangle(cb.Pos, rb.Pos, cb.Size, rb.Size), header, forPrint)
                    ElseIf drawn.Add(sp) Then
                        DrawCell(g, L, area, sp.Row, sp.Column, CellRect(L, area, sp.Row, sp.Column), header, forPrint)
                    End If
                Next
            Next
            g.ResetClip()
        End Sub

        Private Shared Function ColumnLetters(c As Integer) As String
            Dim t = ""
            c += 1
            While c > 0
                t = ChrW(AscW("A"c) + (c - 1) Mod 26) & t : c = (c - 1) \ 26
            End While
            Return t
        End Function

        Private Sub DrawCell(g As Graphics, L As Layout, area As Area, r As Integer, c As Integer, rect As Rectangle, header As Boolean, forPrint As Boolean)
            Dim s = L.Sheet, d = area.Peek(r, c), pi = s.PrintInfo
            Dim showColor = Not forPrint OrElse pi.ShowColor
            Dim isRowHdr = area Is s.RowHeader.Area
            Dim look = s.LookAt(area, r, c)
            Dim back = look.Back
            If back.IsEmpty OrElse Not showColor Then back = If(header AndAlso Not forPrint, SystemColors.Control, Color.White)
            Using b As New SolidBrush(back) : g.FillRectangle(b, rect) : End Using
            If Not forPrint AndAlso Not header AndAlso (s.IsSelected(r, c) OrElse (r = s.ActiveRowIndex AndAlso
                    s.OperationMode <> OperationMode.Normal AndAlso s.OperationMode <> OperationMode.ReadOnly)) Then
                Dim sel = If(s.SelectionBackColor.IsEmpty, Color.FromArgb(70, 51, 153, 255), Color.FromArgb(110, s.SelectionBackColor))
                Using b As New SolidBrush(sel) : g.FillRectangle(b, rect) : End Using
            End If
            Dim fore = If(look.Fore.IsEmpty OrElse Not showColor, Color.Black, look.Fore)
            Dim font = If(look.Font, Me.Font)
            Dim ct = If(header, Nothing, area.TypeAt(r, c))
            Dim value = d?.Value
            Dim inner = Rectangle.Inflate(rect, -2, -1)
            If TypeOf ct Is CheckBoxCellType Then
                Dim cap = DirectCast(ct, CheckBoxCellType).Caption
                Dim box As New Rectangle(If(cap = "", rect.X + (rect.Width - 13) \ 2, rect.X + 3), rect.Y + (rect.Height - 13) \ 2, 13, 13)
                ControlPaint.DrawCheckBox(g, box, If(CheckBoxCellType.IsChecked(value), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                If cap <> "" Then DrawText(g, cap, font, fore, New Rectangle(box.Right + 3, rect.Y, rect.Right - box.Right - 3, rect.Height), CellHorizontalAlignment.Left, CellVerticalAlignment.Center, False)
            ElseIf TypeOf ct Is ButtonCellType Then
                Dim bt = DirectCast(ct, ButtonCellType)
                ControlPaint.DrawButton(g, Rectangle.Inflate(rect, -1, -1), ButtonState.Normal)
                Dim cap = If(bt.Text <> "", bt.Text, area.Formatter(r, c).Format(value))
                If cap = "" AndAlso bt.Picture IsNot Nothing Then
                    g.DrawImage(bt.Picture, rect.X + (rect.Width - bt.Picture.Width) \ 2, rect.Y + (rect.Height - bt.Picture.Height) \ 2)
                Else
                    DrawText(g, cap, font, fore, inner, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False)
                End If
            ElseIf TypeOf ct Is RichTextCellType Then
                Dim x = inner.X
                For Each run In DirectCast(ct, RichTextCellType).Runs(value)
                    DrawText(g, run.Key, font, If(run.Value.IsEmpty OrElse Not showColor, fore, run.Value), New Rectangle(x, inner.Y, inner.Right - x, inner.Height), CellHorizontalAlignment.Left, look.VAlign, False)
                    x += CInt(g.MeasureString(run.Key, font, PointF.Empty, StringFormat.GenericTypographic).Width)
                Next
            ElseIf TypeOf value Is Image Then
                DrawPicture(g, DirectCast(value, Image), inner, If(TryCast(ct, ImageCellType)?.Style, RenderStyle.StretchAndScale))
            Else
                Dim text = If(header, If(value Is Nothing, "", CStr(value)), area.Formatter(r, c).Format(value))
                If header AndAlso text = "" Then
                    If Not isRowHdr AndAlso r = s.ColumnHeader.RowCount - 1 AndAlso s.ColumnHeader.AutoText <> HeaderAutoText.Blank Then
                        text = If(s.ColumnHeader.AutoText = HeaderAutoText.Letters, ColumnLetters(c), CStr(c + s.StartingColumnNumber))
                    ElseIf isRowHdr AndAlso c = s.RowHeader.ColumnCount - 1 AndAlso s.RowHeader.AutoText <> HeaderAutoText.Blank Then
                        text = If(s.RowHeader.AutoText = HeaderAutoText.Letters, ColumnLetters(r), CStr(r + s.StartingRowNumber))
                    End If
                End If
                If TypeOf ct Is ComboBoxCellType AndAlso Not forPrint AndAlso r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex AndAlso s.Editable(r, c) Then
                    ControlPaint.DrawComboButton(g, New Rectangle(rect.Right - 17, rect.Y + 1, 16, rect.Height - 2), ButtonState.Normal)
                    inner.Width -= 16
                End If
                Dim ha = look.HAlign, va = look.VAlign
                If ha = CellHorizontalAlignment.General Then ha = If(header, CellHorizontalAlignment.Center,
                    If(Not TypeOf value Is String AndAlso value IsNot Nothing AndAlso IsNumeric(value), CellHorizontalAlignment.Right, CellHorizontalAlignment.Left))
                Dim tt = TryCast(ct, TextCellType)
                DrawText(g, text, font, fore, inner, ha, va, (tt IsNot Nothing AndAlso (tt.WordWrap OrElse tt.Multiline)) OrElse text.Contains(vbLf))
            End If
            ' grid and border
            If header Then
                g.DrawRectangle(If(forPrint, Pens.Gray, SystemPens.ControlDark), rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
            ElseIf Not forPrint OrElse pi.ShowGrid Then
                If s.VerticalGridLine IsNot Nothing AndAlso s.VerticalGridLine.Type <> GridLineType.None Then
                    Using p As New Pen(s.VerticalGridLine.Color) : g.DrawLine(p, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1) : End Using
                End If
                If s.HorizontalGridLine IsNot Nothing AndAlso s.HorizontalGridLine.Type <> GridLineType.None Then
                    Using p As New Pen(s.HorizontalGridLine.Color) : g.DrawLine(p, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1) : End Using
                End If
            End If
            look.Border?.Draw(g, rect)
        End Sub

        Private Shared Sub DrawText(g As Graphics, text As String, font As Font, color As Color, rect As Rectangle, ha As CellHorizontalAlignment, va As CellVerticalAlignment, wrap As Boolean)
            If text = "" OrElse rect.Width <= 0 Then Return
            Using sf As New StringFormat(If(wrap, 0, StringFormatFlags.NoWrap)), b As New SolidBrush(color)
                sf.Alignment = If(ha = CellHorizontalAlignment.Center, StringAlignment.Center, If(ha = CellHorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near))
                sf.LineAlignment = If(va = CellVerticalAlignment.Top, StringAlignment.Near, If(va = CellVerticalAlignment.Bottom, StringAlignment.Far, StringAlignment.Center))
                sf.Trimming = StringTrimming.None
                g.DrawString(text, font, b, rect, sf)
            End Using
        End Sub

        Private Shared Sub DrawPicture(g As Graphics, img As Image, rect As Rectangle, style As RenderStyle)
            Select Case style
                Case RenderStyle.Stretch : g.DrawImage(img, rect)
                Case RenderStyle.Normal : g.DrawImage(img, rect.X + (rect.Width - img.Width) \ 2, rect.Y + (rect.Height - img.Height) \ 2, img.Width, img.Height)
                Case Else
                    Dim k = Math.Min(rect.Width / img.Width, rect.Height / img.Height)
                    Dim w = CInt(img.Width * k), h = CInt(img.Height * k)
                    g.DrawImage(img, rect.X + (rect.Width - w) \ 2, rect.Y + (rect.Height - h) \ 2, w, h)
            End Select
        End Sub

        ' =========================== hit testing ===========================
        Private Enum HitKind : None : Cell : ColumnHeader : RowHeader : Corner : Tab : End Enum
        Private Structure Hit
            Public Kind As HitKind, Row, Col As Integer
        End Structure

        Private Function HitTest(pt As Point) As Hit
            Dim h As New Hit With {.Kind = HitKind.None, .Row = -1, .Col = -1}
            Dim L = ScreenLayout()
            If L Is Nothing Then Return h
            For Each t In tabRects
                If t.Value.Contains(pt) Then h.Kind = HitKind.Tab : h.Row = t.Key : Return h
            Next
            Dim find = Function(list As List(Of Band), p As Integer) list.FirstOrDefault(Function(b) p >= b.Pos AndAlso p < b.Pos + b.Size)
            Dim inCols = pt.X >= L.View.Left AndAlso pt.X < L.View.Right, inRows = pt.Y >= L.View.Top AndAlso pt.Y < L.View.Bottom
            Dim area As Area = Nothing
            If inCols AndAlso inRows Then
                Dim rb = find(L.Rows, pt.Y), cb = find(L.Cols, pt.X)
                If rb.Size > 0 AndAlso cb.Size > 0 Then h = New Hit With {.Kind = HitKind.Cell, .Row = rb.Index, .Col = cb.Index} : area = L.Sheet.Data
            ElseIf inCols AndAlso pt.Y >= L.View.Top - L.HeaderH AndAlso pt.Y < L.View.Top Then
                Dim rb = find(L.HdrRows, pt.Y), cb = find(L.Cols, pt.X)
                If rb.Size > 0 AndAlso cb.Size > 0 Then h = New Hit With {.Kind = HitKind.ColumnHeader, .Row = rb.Index, .Col = cb.Index} : area = L.Sheet.ColumnHeader.Area
            ElseIf inRows AndAlso pt.X >= L.View.Left - L.RowHdrW AndAlso pt.X < L.View.Left Then
                Dim rb = find(L.Rows, pt.Y), cb = find(L.HdrCols, pt.X)
                If rb.Size > 0 AndAlso cb.Size > 0 Then h = New Hit With {.Kind = HitKind.RowHeader, .Row = rb.Index, .Col = cb.Index} : area = L.Sheet.RowHeader.Area
            ElseIf pt.X < L.View.Left AndAlso pt.Y < L.View.Top Then
                h.Kind = HitKind.Corner
            End If
            Dim sp = area?.SpanAt(h.Row, h.Col)
            If sp IsNot Nothing Then h.Row = sp.Row : h.Col = sp.Column
            Return h
        End Function

        ' =========================== mouse ===========================
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Not Focused AndAlso editor Is Nothing Then Focus()
            Dim h = HitTest(e.Location), s = ActiveSheet
            If h.Kind = HitKind.Tab Then
                StopEdit(True)
                Dim a As New SheetTabClickEventArgs(h.Row)
                RaiseEvent SheetTabClick(Me, a)
                If Not a.Cancel Then ActiveSheetIndex = h.Row
                Return
            End If
            If s Is Nothing OrElse h.Kind = HitKind.None OrElse h.Kind = HitKind.Corner Then Return
            If editor IsNot Nothing AndAlso h.Kind = HitKind.Cell AndAlso h.Row = editRow AndAlso h.Col = editCol Then Return
            StopEdit(True)
            Focus()
            Dim multi = s.OperationMode = OperationMode.Normal OrElse s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect
            Select Case h.Kind
                Case HitKind.Cell
                    If (ModifierKeys And Keys.Shift) <> 0 AndAlso multi AndAlso s.ActiveRowIndex >= 0 Then
                        ExtendTo(h.Row, h.Col)
                    ElseIf Not MoveTo(h.Row, h.Col, (ModifierKeys And Keys.Control) <> 0 AndAlso multi, False) Then
                        Return
                    End If
                    dragging = e.Button = MouseButtons.Left AndAlso (s.OperationMode = OperationMode.Normal OrElse s.OperationMode = OperationMode.ExtendedSelect)
                Case HitKind.ColumnHeader
                    If multi AndAlso e.Button = MouseButtons.Left AndAlso s.RowCount > 0 Then s.ClearSelection() : s.AddSelection(0, h.Col, s.RowCount, 1)
                Case HitKind.RowHeader
                    If s.OperationMode <> OperationMode.ReadOnly Then
                        MoveTo(h.Row, Math.Max(0, s.ActiveColumnIndex), False, False)
                        If multi Then s.ClearSelection() : s.AddSelection(h.Row, 0, 1, s.ColumnCount)
                    End If
            End Select
            Dim args As New CellClickEventArgs(s, h.Row, h.Col, e.X, e.Y, e.Button, h.Kind = HitKind.ColumnHeader, h.Kind = HitKind.RowHeader)
            RaiseEvent CellClick(Me, args)
            If Not args.Cancel AndAlso h.Kind = HitKind.Cell AndAlso e.Button = MouseButtons.Left AndAlso e.Clicks = 1 Then ClickCellType(s, h.Row, h.Col, e.Location)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim h = HitTest(e.Location), s = ActiveSheet
            If s Is Nothing OrElse h.Kind = HitKind.None OrElse h.Kind = HitKind.Corner OrElse h.Kind = HitKind.Tab Then Return
            Dim args As New CellClickEventArgs(s, h.Row, h.Col, e.X, e.Y, e.Button, h.Kind = HitKind.ColumnHeader, h.Kind = HitKind.RowHeader)
            RaiseEvent CellDoubleClick(Me, args)
            If Not args.Cancel AndAlso h.Kind = HitKind.Cell AndAlso e.Button = MouseButtons.Left AndAlso editor Is Nothing Then StartEdit(Nothing)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If dragging AndAlso e.Button = MouseButtons.Left Then
                Dim h = HitTest(e.Location)
                If h.Kind = HitKind.Cell Then ExtendTo(h.Row, h.Col)
            ElseIf TextTipPolicy <> TextTipPolicy.Off Then
                Dim h = HitTest(e.Location), key = $"{h.Kind}:{h.Row}:{h.Col}"
                If key = tipAt Then Return
                tipAt = key
                tip.Hide(Me)
                If h.Kind <> HitKind.Cell AndAlso h.Kind <> HitKind.ColumnHeader AndAlso h.Kind <> HitKind.RowHeader Then Return
                Dim a As New TextTipFetchEventArgs(h.Row, h.Col, h.Kind = HitKind.ColumnHeader, h.Kind = HitKind.RowHeader)
                RaiseEvent TextTipFetch(Me, a)
                If a.ShowTip AndAlso a.TipText <> "" Then tip.Show(a.TipText, Me, e.X + 12, e.Y + 18)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            dragging = False
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim s = ActiveSheet
            If s Is Nothing OrElse s.RowCount = 0 Then Return
            StopEdit(True)
            s.TopRow = Math.Max(0, Math.Min(s.RowCount - 1, s.TopRow - Math.Sign(e.Delta) * 3)) : Invalidate()
        End Sub

        ''' <summary>Clicks that act without an editor: check boxes toggle, buttons report ButtonClicked, a combo's arrow opens the list.</summary>
        Private Sub ClickCellType(s As SheetView, r As Integer, c As Integer, pt As Point)
            Dim ct = s.Data.TypeAt(r, c)
            If TypeOf ct Is CheckBoxCellType AndAlso s.Editable(r, c) Then
                s.Cells(r, c).Value = Not CheckBoxCellType.IsChecked(s.Cells(r, c).Value)
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c, Nothing))
                RaiseEvent Change(Me, New ChangeEventArgs(r, c))
            ElseIf TypeOf ct Is ButtonCellType AndAlso Not (s.Protect AndAlso s.Data.LockedAt(r, c)) Then
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c, Nothing))
            ElseIf TypeOf ct Is ComboBoxCellType AndAlso s.Editable(r, c) Then
                Dim rc = CellRect(ScreenLayout(), s.Data, r, c)
                If pt.X >= rc.Right - 17 Then Execute("ComboShowList")
            End If
        End Sub

        ' =========================== keyboard ===========================
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Tab, Keys.Enter, Keys.Escape, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso HandleKey(e.KeyData, False) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse editor IsNot Nothing Then Return
            If StartEdit(e.KeyChar.ToString()) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            StopEdit(True)
            MyBase.OnLeave(e)
        End Sub

        ' Keys that leave the cell being edited: its text goes into the cell first.
        Private Shared ReadOnly LeavingKeys As Keys() = {Keys.Enter, Keys.Tab, Keys.Up, Keys.Down}

        ''' <summary>Runs the action mapped to a key: maps set for the operation mode, then the built-in defaults.</summary>
        Private Function HandleKey(keyData As Keys, editing As Boolean) As Boolean
            Dim s = ActiveSheet
            If s Is Nothing Then Return False
            Select Case keyData And Keys.KeyCode
                Case Keys.Enter, Keys.Tab, Keys.Escape, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Delete
                    ' Delete in an editor deletes text; on the grid it is raised first and clears the cell only when unhandled.
                    If editing AndAlso (keyData And Keys.KeyCode) = Keys.Delete Then Exit Select
                    ' Keys that leave the cell hand the edited text to the cell before DialogKey reads it.
                    If editing AndAlso Array.IndexOf(LeavingKeys, keyData And Keys.KeyCode) >= 0 Then StopEdit(True)
                    Dim dk As New DialogKeyEventArgs(keyData)
                    RaiseEvent DialogKey(Me, dk)
                    If dk.Handled Then Return True
            End Select
            Dim action As SpreadAction = Nothing, map As InputMap = Nothing
            If Not editing AndAlso maps.TryGetValue(InputMapMode.WhenFocused * 16 + s.OperationMode, map) Then action = map.Find(keyData)
            If action Is Nothing AndAlso maps.TryGetValue(InputMapMode.WhenAncestorOfFocused * 16 + s.OperationMode, map) Then action = map.Find(keyData)
            Dim name = If(action?.Name, DefaultAction(keyData, editing))
            If name Is Nothing Then Return False
            Execute(name)
            Return True
        End Function

        Private Shared Function DefaultAction(k As Keys, editing As Boolean) As String
            Select Case k
                Case Keys.Enter, Keys.Down : Return "MoveToNextRow"
                Case Keys.Enter Or Keys.Shift, Keys.Up : Return "MoveToPreviousRow"
                Case Keys.Tab : Return "MoveToNextColumnWrap"
                Case Keys.Tab Or Keys.Shift : Return "MoveToPreviousColumnWrap"
                Case Keys.PageDown : Return "MoveToNextPageOfRows"
                Case Keys.PageUp : Return "MoveToPreviousPageOfRows"
                Case Keys.Escape : Return If(editing, "CancelEditing", Nothing)
                Case Keys.F4, Keys.Down Or Keys.Alt : Return "ComboShowList"
            End Select
            If editing Then Return Nothing
            Select Case k
                Case Keys.Left : Return "MoveToPreviousColumn"
                Case Keys.Right : Return "MoveToNextColumn"
                Case Keys.Home : Return "MoveToFirstColumn"
                Case Keys.End : Return "MoveToLastColumn"
                Case Keys.Home Or Keys.Control : Return "MoveToFirstCell"
                Case Keys.End Or Keys.Control : Return "MoveToLastCell"
                Case Keys.Up Or Keys.Shift : Return "ExtendToPreviousRow"
                Case Keys.Down Or Keys.Shift : Return "ExtendToNextRow"
                Case Keys.Left Or Keys.Shift : Return "ExtendToPreviousColumn"
                Case Keys.Right Or Keys.Shift : Return "ExtendToNextColumn"
                Case Keys.F2 : Return "StartEditing"
                Case Keys.Delete : Return "ClearCell"
                Case Keys.C Or Keys.Control, Keys.Insert Or Keys.Control : Return "ClipboardCopy"
                Case Keys.X Or Keys.Control : Return "ClipboardCut"
                Case Keys.V Or Keys.Control : Return "ClipboardPasteAll"
            End Select
            Return Nothing
        End Function

        Private Function NextVisible(count As Integer, from As Integer, dirn As Integer, visible As Func(Of Integer, Boolean)) As Integer
            Dim i = from + dirn
            While i >= 0 AndAlso i < count
                If visible(i) Then Return i
                i += dirn
            End While
            Return from
        End Function

        ''' <summary>Where a move action leads from (r, c).</summary>
        Private Function Target(what As String, r As Integer, c As Integer) As Point
            Dim s = ActiveSheet
            Dim rowVis = Function(i As Integer) s.RowList(i).Visible, colVis = Function(i As Integer) s.ColList(i).Visible
            Dim firstC = NextVisible(s.ColumnCount, -1, 1, colVis), lastC = NextVisible(s.ColumnCount, s.ColumnCount, -1, colVis)
            Dim firstR = NextVisible(s.RowCount, -1, 1, rowVis), lastR = NextVisible(s.RowCount, s.RowCount, -1, rowVis)
            Dim page = Math.Max(1, If(ScreenLayout()?.Rows.Count, 10) - 1)
            Select Case what
                Case "NextRow" : r = NextVisible(s.RowCount, r, 1, rowVis)
                Case "PreviousRow" : r = NextVisible(s.RowCount, r, -1, rowVis)
                Case "NextColumn" : c = NextVisible(s.ColumnCount, c, 1, colVis)
                Case "PreviousColumn" : c = NextVisible(s.ColumnCount, c, -1, colVis)
                Case "NextColumnWrap"
                    If c = lastC AndAlso r < lastR Then r = NextVisible(s.RowCount, r, 1, rowVis) : c = firstC Else c = NextVisible(s.ColumnCount, c, 1, colVis)
                Case "PreviousColumnWrap"
                    If c = firstC AndAlso r > firstR Then r = NextVisible(s.RowCount, r, -1, rowVis) : c = lastC Else c = NextVisible(s.ColumnCount, c, -1, colVis)
                Case "NextPageOfRows" : r = Math.Min(lastR, r + page)
                Case "PreviousPageOfRows" : r = Math.Max(firstR, r - page)
                Case "NextPageOfColumns" : c = Math.Min(lastC, c + 5)
                Case "PreviousPageOfColumns" : c = Math.Max(firstC, c - 5)
                Case "FirstColumn" : c = firstC
                Case "LastColumn" : c = lastC
                Case "FirstCell" : r = firstR : c = firstC
                Case "LastCell" : r = lastR : c = lastC
            End Select
            Return New Point(c, r)
        End Function

        Private Sub Execute(name As String)
            Dim s = ActiveSheet
            If s Is Nothing OrElse s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return
            Dim r = Math.Max(0, s.ActiveRowIndex), c = Math.Max(0, s.ActiveColumnIndex)
            If name.StartsWith("MoveTo") Then
                Dim t = Target(name.Substring(6), r, c)
                MoveTo(t.Y, t.X, False, True)
            ElseIf name.StartsWith("ExtendTo") Then
                Dim t = Target(name.Substring(8), anchorEnd.Y, anchorEnd.X)
                ExtendTo(t.Y, t.X)
            ElseIf name.StartsWith("ScrollTo") Then
                Dim t = Target(name.Substring(8), s.TopRow, s.LeftColumn)
                s.TopRow = t.Y : s.LeftColumn = t.X : Invalidate()
            Else
                ' Any action name not listed below does nothing in this stub, while Spread carries
                ' out many more of its built-in actions by name.
                Select Case name
                    Case "StartEditing" : StartEdit(Nothing)
                    Case "StopEditing" : StopEdit(True)
                    Case "CancelEditing" : StopEdit(False)
                    Case "ComboShowList"
                        If editor Is Nothing Then StartEdit(Nothing)
                        If TypeOf editor Is ComboBox Then DirectCast(editor, ComboBox).DroppedDown = True
                    Case "ClearCell", "DateTimeNow"
                        If editor Is Nothing AndAlso s.Editable(r, c) Then
                            s.Cells(r, c).Value = If(name = "ClearCell", Nothing, CObj(Date.Now))
                            RaiseEvent Change(Me, New ChangeEventArgs(r, c))
                        End If
                    Case "SelectRow" : s.ClearSelection() : s.AddSelection(r, 0, 1, s.ColumnCount)
                    Case "SelectColumn" : s.ClearSelection() : s.AddSelection(0, c, s.RowCount, 1)
                    Case "SelectSheet" : s.ClearSelection() : s.AddSelection(0, 0, s.RowCount, s.ColumnCount)
                    Case "ClipboardCopy", "ClipboardCut" : CopySelection(s, name = "ClipboardCut")
                    Case "ClipboardPasteAll" : Paste(s, r, c)
                End Select
            End If
        End Sub

        ''' <summary>Makes (r, c) active after LeaveCell; False when a handler cancelled it.</summary>
        Private Function MoveTo(r As Integer, c As Integer, keepSelection As Boolean, scroll As Boolean) As Boolean
            Dim s = ActiveSheet
            StopEdit(True)
            If r <> s.ActiveRowIndex OrElse c <> s.ActiveColumnIndex Then
                Dim le As New LeaveCellEventArgs(s.ActiveRowIndex, s.ActiveColumnIndex, r, c)
                RaiseEvent LeaveCell(Me, le)
                If le.Cancel Then Return False
            End If
            Dim kept = s.Selections.ToList()
            s.SetActiveCell(r, c)
            If keepSelection Then s.Selections.AddRange(kept)
            Select Case s.OperationMode
                Case OperationMode.Normal : s.Selections.Add(New CellRange(r, c, 1, 1))
                Case OperationMode.ReadOnly
                Case Else : s.Selections.Add(New CellRange(r, 0, 1, s.ColumnCount))
            End Select
            anchor = New Point(c, r) : anchorEnd = anchor
            If scroll Then EnsureVisible(s, r, c)
            Invalidate()
            Return True
        End Function

        Private Sub ExtendTo(r As Integer, c As Integer)
            Dim s = ActiveSheet
            If s.OperationMode = OperationMode.ReadOnly OrElse s.OperationMode = OperationMode.SingleSelect Then Return
            anchorEnd = New Point(c, r)
            s.Selections.Clear()
            If s.OperationMode = OperationMode.Normal Then
                s.Selections.Add(New CellRange(Math.Min(r, anchor.Y), Math.Min(c, anchor.X), Math.Abs(r - anchor.Y) + 1, Math.Abs(c - anchor.X) + 1))
            Else
                s.Selections.Add(New CellRange(Math.Min(r, anchor.Y), 0, Math.Abs(r - anchor.Y) + 1, s.ColumnCount))
            End If
            EnsureVisible(s, r, c)
            Invalidate()
        End Sub

        Private Sub EnsureVisible(s As SheetView, r As Integer, c As Integer)
            If r < s.TopRow Then s.TopRow = Math.Max(0, r)
            If c < s.LeftColumn Then s.LeftColumn = Math.Max(0, c)
            Dim L = ScreenLayout()
            If L Is Nothing OrElse r < 0 OrElse c < 0 Then Return
            If L.RowY(r) + L.RowH(r) > L.View.Bottom Then
                Dim t = r, h = L.RowH(r)
                While t > 0 AndAlso h + L.RowH(t - 1) <= L.View.Height : t -= 1 : h += L.RowH(t) : End While
                s.TopRow = t
            End If
            If L.ColX(c) + L.ColW(c) > L.View.Right Then
                Dim t = c, w = L.ColW(c)
                While t > 0 AndAlso w + L.ColW(t - 1) <= L.View.Width : t -= 1 : w += L.ColW(t) : End While
                s.LeftColumn = t
            End If
        End Sub

        Private Sub CopySelection(s As SheetView, cut As Boolean)
            Dim sel = If(s.GetSelection(0), New CellRange(s.ActiveRowIndex, s.ActiveColumnIndex, 1, 1))
            Dim lines As New List(Of String)
            For r = sel.Row To sel.Row + sel.RowCount - 1
                lines.Add(String.Join(vbTab, Enumerable.Range(sel.Column, sel.ColumnCount).Select(Function(c) s.GetText(r, c))))
            Next
            Try
                Clipboard.SetText(String.Join(vbCrLf, lines))
            Catch ex As Exception
            End Try
            If cut Then
                For r = sel.Row To sel.Row + sel.RowCount - 1
                    For c = sel.Column To sel.Column + sel.ColumnCount - 1
                        If s.Editable(r, c) Then s.Cells(r, c).Value = Nothing
                    Next
                Next
            End If
        End Sub

        Private Sub Paste(s As SheetView, r As Integer, c As Integer)
            Dim text = ""
            Try
                text = Clipboard.GetText()
            Catch ex As Exception
            End Try
            Dim lines = text.Replace(vbCrLf, vbLf).TrimEnd(ChrW(10)).Split(ChrW(10))
            For i = 0 To lines.Length - 1
                Dim parts = lines(i).Split(ChrW(9))
                For j = 0 To parts.Length - 1
                    If s.Editable(r + i, c + j) Then s.Cells(r + i, c + j).Text = parts(j) : RaiseEvent Change(Me, New ChangeEventArgs(r + i, c + j))
                Next
            Next
        End Sub

        ' =========================== editing ===========================
        ''' <summary>True while a cell editor is shown; setting it starts or ends editing of the active cell.</summary>
        Public Property EditMode As Boolean
            Get
                Return editor IsNot Nothing
            End Get
            Set(v As Boolean)
                If v Then StartEdit(Nothing) Else StopEdit(True)
            End Set
        End Property

        Private Function EditorFor(ct As ICellType) As Control
            Dim key = If(ct Is Nothing, GetType(GeneralCellType), ct.GetType())
            Dim ed As Control = Nothing
            If editors.TryGetValue(key, ed) Then Return ed
            If TypeOf ct Is ComboBoxCellType Then
                Dim cb As New ComboBox With {.IntegralHeight = False}
                AddHandler cb.DropDownClosed, AddressOf ComboClosed
                ed = cb
            ElseIf TypeOf ct Is DateTimeCellType Then
                ed = New DateTimePicker With {.Format = DateTimePickerFormat.Custom}
            ElseIf TypeOf ct Is MaskCellType Then
                ed = New MaskedTextBox With {.BorderStyle = BorderStyle.None}
            Else
                ed = New TextBox With {.BorderStyle = BorderStyle.None}
            End If
            ed.Visible = False
            AddHandler ed.PreviewKeyDown, Sub(o, e)
                                              Select Case e.KeyCode
                                                  Case Keys.Enter, Keys.Tab, Keys.Escape, Keys.Up, Keys.Down : e.IsInputKey = True
                                              End Select
                                          End Sub
            AddHandler ed.KeyDown, AddressOf EditorKeyDown
            AddHandler ed.TextChanged, Sub() If editor Is ed Then RaiseEvent EditChange(Me, New EditorNotifyEventArgs(editRow, editCol, ed))
            Controls.Add(ed)
            editors(key) = ed
            Return ed
        End Function

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            Dim cb = TryCast(sender, ComboBox)
            If cb IsNot Nothing AndAlso (cb.DroppedDown OrElse comboJustClosed) AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Enter) Then
                comboJustClosed = False : e.Handled = e.KeyCode = Keys.Enter
                Return
            End If
            If TypeOf sender Is TextBox AndAlso DirectCast(sender, TextBox).Multiline AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then Return
            ' A key that leaves the cell puts the edit into the cell, then reaches the grid's own KeyDown handlers.
            If Array.IndexOf(LeavingKeys, e.KeyCode) >= 0 Then
                StopEdit(True)
                MyBase.OnKeyDown(e)
                If e.Handled Then e.SuppressKeyPress = True : Return
            End If
            If HandleKey(e.KeyData, True) Then e.Handled = True : e.SuppressKeyPress = True
        End Sub

        ''' <summary>Shows the editor of the active cell's type over it; typed text replaces the cell's text.</summary>
        Private Function StartEdit(typed As String) As Boolean
            Dim s = ActiveSheet
            If editor IsNot Nothing OrElse s Is Nothing Then Return False
            Dim r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            If r < 0 OrElse c < 0 OrElse Not s.Editable(r, c) Then Return False
            Dim ct = s.Data.TypeAt(r, c)
            If TypeOf ct Is CheckBoxCellType OrElse TypeOf ct Is ButtonCellType OrElse TypeOf ct Is ImageCellType OrElse
               TypeOf ct Is EmptyCellType OrElse TypeOf ct Is MultiOptionCellType Then Return False
            Dim tt = TryCast(ct, TextCellType)
            If tt IsNot Nothing AndAlso (tt.Static OrElse tt.ReadOnly) Then Return False
            If TypeOf ct Is RichTextCellType AndAlso DirectCast(ct, RichTextCellType).ReadOnly Then Return False
            EnsureVisible(s, r, c)
            Dim ed = EditorFor(ct), text = s.Cells(r, c).Text
            Select Case True
                Case TypeOf ed Is ComboBox
                    Dim cb = DirectCast(ed, ComboBox), cct = DirectCast(ct, ComboBoxCellType)
                    cb.DropDownStyle = If(cct.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                    cb.Items.Clear() : cb.Items.AddRange(If(cct.Items, {}))
                    cb.MaxDropDownItems = Math.Max(1, cct.MaxDrop)
                    cb.SelectedIndex = Array.IndexOf(If(cct.Items, {}), text)
                    If cct.Editable Then cb.Text = If(typed, text)
                Case TypeOf ed Is DateTimePicker
                    Dim dp = DirectCast(ed, DateTimePicker)
                    dp.CustomFormat = DirectCast(ct, DateTimeCellType).Pattern
                    Dim v = s.Cells(r, c).Value
                    dp.Value = If(TypeOf v Is Date, CDate(v), If(IsDate(v), CDate(v), Date.Now))
                Case TypeOf ed Is MaskedTextBox
                    DirectCast(ed, MaskedTextBox).Mask = DirectCast(ct, MaskCellType).Mask
                    ed.Text = If(typed, text)
                Case Else
                    Dim tb = DirectCast(ed, TextBox)
                    tb.Multiline = (tt IsNot Nothing AndAlso tt.Multiline) OrElse TypeOf ct Is RichTextCellType
                    tb.WordWrap = tt Is Nothing OrElse tt.WordWrap
                    tb.ScrollBars = If(tt Is Nothing, ScrollBars.None, tt.ScrollBars)
                    tb.MaxLength = If(tt IsNot Nothing AndAlso tt.MaxLength > 0, tt.MaxLength, 32767)
                    tb.Text = If(typed, text)
            End Select
            editSheet = s : editRow = r : editCol = c
            Dim rc = CellRect(ScreenLayout(), s.Data, r, c)
            ed.Bounds = Rectangle.Inflate(rc, -1, -1)
            ed.Font = If(s.FontAt(s.Data, r, c), Font)
            editor = ed
            ed.Visible = True
            ed.Focus()
            Dim tbb = TryCast(ed, TextBoxBase)
            If tbb IsNot Nothing Then
                If typed Is Nothing AndAlso EditModeReplace Then tbb.SelectAll() Else tbb.SelectionStart = If(typed, tbb.Text).Length
            End If
            Return True
        End Function

        ''' <summary>Hides the editor; with commit the edited text goes into the cell and Change is raised when it differs.</summary>
        Private Sub StopEdit(save As Boolean)
            Dim ed = editor
            If ed Is Nothing Then Return
            editor = Nothing
            If save Then Commit(ed)
            Dim hadFocus = ed.ContainsFocus
            ed.Visible = False
            If hadFocus Then Focus()
            Invalidate()
        End Sub

        Private Sub Commit(ed As Control)
            Dim cell = editSheet.Cells(editRow, editCol), before = cell.Text
            If TypeOf ed Is DateTimePicker Then
                cell.Value = DirectCast(ed, DateTimePicker).Value
            Else
                cell.Text = ed.Text
            End If
            If cell.Text <> before Then RaiseEvent Change(Me, New ChangeEventArgs(editRow, editCol))
        End Sub

        Private comboJustClosed As Boolean

        Private Sub ComboClosed(sender As Object, e As EventArgs)
            If editor IsNot sender Then Return
            comboJustClosed = True
            BeginInvoke(New MethodInvoker(Sub() comboJustClosed = False))
            Commit(editor)
            RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(editRow, editCol, editor))
        End Sub
    End Class
End Namespace
