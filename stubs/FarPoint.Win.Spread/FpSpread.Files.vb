' Stand-in for FarPoint Spread for WinForms: Save/Open of a spread in the stand-in's own XML format, OpenExcel (through
' ExcelDataReader) and printing a sheet as it is shown (PrintSheet/SafePrint through System.Drawing.Printing).
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports ExcelDataReader
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>Writes and reads one sheet as XML: shape, headers, columns, rows, cells (values, looks, cell types, spans).</summary>
    Friend Module SpreadFile
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Private Function FontText(f As Font) As String
            Return If(f Is Nothing, Nothing, $"{f.Name}|{f.Size.ToString(Inv)}|{CInt(f.Style)}")
        End Function
        Private Function ParseFont(t As String) As Font
            If String.IsNullOrEmpty(t) Then Return Nothing
            Dim p = t.Split("|"c)
            Return New Font(p(0), Single.Parse(p(1), Inv), CType(CInt(p(2)), FontStyle))
        End Function
        Private Function ColorText(c As Color) As String
            Return If(c.IsEmpty, Nothing, c.ToArgb().ToString(Inv))
        End Function
        Private Function ParseColor(t As String) As Color
            Return If(String.IsNullOrEmpty(t), Color.Empty, Color.FromArgb(Integer.Parse(t, Inv)))
        End Function

        Private Sub PutValue(x As XElement, v As Object)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return
            Dim kind As String, text As String
            Select Case True
                Case TypeOf v Is Boolean : kind = "b" : text = CStr(v)
                Case TypeOf v Is Date : kind = "t" : text = CDate(v).ToString("o", Inv)
                Case TypeOf v Is Integer, TypeOf v Is Long, TypeOf v Is Short, TypeOf v Is Byte : kind = "i" : text = CLng(v).ToString(Inv)
                Case TypeOf v Is Double, TypeOf v Is Single, TypeOf v Is Decimal : kind = "d" : text = CDbl(v).ToString("R", Inv)
                Case TypeOf v Is Image
                    kind = "img"
                    Using ms As New MemoryStream()
                        DirectCast(v, Image).Save(ms, Imaging.ImageFormat.Png) : text = Convert.ToBase64String(ms.ToArray())
                    End Using
                Case Else : kind = "s" : text = CStr(v)
            End Select
            x.SetAttributeValue("vt", kind) : x.Add(New XElement("V", text))
        End Sub

        Private Function GetValue(x As XElement) As Object
            Dim t = x.Element("V")?.Value
            If t Is Nothing Then Return Nothing
            Select Case CStr(x.Attribute("vt"))
                Case "b" : Return Boolean.Parse(t)
                Case "t" : Return Date.Parse(t, Inv, DateTimeStyles.RoundtripKind)
                Case "i" : Dim n = Long.Parse(t, Inv) : Return If(n >= Integer.MinValue AndAlso n <= Integer.MaxValue, CObj(CInt(n)), n)
                Case "d" : Return Double.Parse(t, Inv)
                Case "img" : Return Image.FromStream(New MemoryStream(Convert.FromBase64String(t)))
                Case Else : Return t
            End Select
        End Function

        ''' <summary>A cell type with its simple settings (text, numbers, flags, enums, item lists).</summary>
        Private Function TypeElement(ct As ICellType) As XElement
            If ct Is Nothing Then Return Nothing
            Dim x As New XElement("Type", New XAttribute("k", ct.GetType().Name))
            For Each p In ct.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If Not p.CanRead OrElse Not p.CanWrite Then Continue For
                Dim v = p.GetValue(ct)
                If v Is Nothing Then Continue For
                If TypeOf v Is String() Then
                    x.Add(New XElement(p.Name, DirectCast(v, String()).Select(Function(i) New XElement("I", i))))
                ElseIf p.PropertyType.IsEnum OrElse p.PropertyType.IsPrimitive OrElse TypeOf v Is String Then
                    x.SetAttributeValue(p.Name, Convert.ToString(v, Inv))
                End If
            Next
            Return x
        End Function

        Private Function ParseType(x As XElement) As ICellType
            If x Is Nothing Then Return Nothing
            Dim t = GetType(BaseCellType).Assembly.GetType("FarPoint.Win.Spread.CellType." & CStr(x.Attribute("k")))
            If t Is Nothing Then Return Nothing
            Dim ct = DirectCast(Activator.CreateInstance(t), ICellType)
            For Each p In t.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If Not p.CanWrite Then Continue For
                If p.PropertyType Is GetType(String()) AndAlso x.Element(p.Name) IsNot Nothing Then
                    p.SetValue(ct, x.Element(p.Name).Elements("I").Select(Function(i) i.Value).ToArray())
                ElseIf x.Attribute(p.Name) IsNot Nothing Then
                    Dim a = x.Attribute(p.Name).Value
                    p.SetValue(ct, If(p.PropertyType.IsEnum, [Enum].Parse(p.PropertyType, a), Convert.ChangeType(a, p.PropertyType, Inv)))
                End If
            Next
            Return ct
        End Function

        Private Function SideText(s As ComplexBorderSide) As String
            Return If(s Is Nothing, Nothing, $"{CInt(s.Style)},{s.Color.ToArgb()},{s.Width},{CInt(s.DashStyle)}")
        End Function
        Private Function ParseSide(t As String) As ComplexBorderSide
            If t Is Nothing Then Return Nothing
            Dim p = t.Split(","c)
            Return New ComplexBorderSide(CType(CInt(p(0)), ComplexBorderSideStyle)) With {
                .Color = Color.FromArgb(CInt(p(1))), .Width = CInt(p(2)), .DashStyle = CType(CInt(p(3)), Drawing2D.DashStyle)}
        End Function

        Private Function CellElement(area As String, r As Integer, c As Integer, d As CellData) As XElement
            Dim x As New XElement("Cell", New XAttribute("a", area), New XAttribute("r", r), New XAttribute("c", c))
            PutValue(x, d.Value)
            If d.Tag IsNot Nothing Then x.SetAttributeValue("tag", CStr(d.Tag))
            If d.Locked.HasValue Then x.SetAttributeValue("locked", d.Locked.Value)
            x.SetAttributeValue("bc", ColorText(d.BackColor)) : x.SetAttributeValue("fc", ColorText(d.ForeColor))
            x.SetAttributeValue("font", FontText(d.Font)) : x.SetAttributeValue("formula", d.Formula) : x.SetAttributeValue("note", d.Note)
            If d.HAlign <> 0 Then x.SetAttributeValue("ha", CInt(d.HAlign))
            If d.VAlign <> 0 Then x.SetAttributeValue("va", CInt(d.VAlign))
            If d.RowSpan > 1 Then x.SetAttributeValue("rs", d.RowSpan)
            If d.ColumnSpan > 1 Then x.SetAttributeValue("cs", d.ColumnSpan)
            x.Add(TypeElement(d.CellType))
            Dim b = TryCast(d.Border, ComplexBorder)
            If b IsNot Nothing Then x.Add(New XElement("Border", New XAttribute("l", If(SideText(b.Left), "")), New XAttribute("t", If(SideText(b.Top), "")),
                                                       New XAttribute("r", If(SideText(b.Right), "")), New XAttribute("b", If(SideText(b.Bottom), ""))))
            Return x
        End Function

        Private Sub ReadCell(x As XElement, d As CellData)
            d.Value = GetValue(x)
            d.Tag = CStr(x.Attribute("tag"))
            If x.Attribute("locked") IsNot Nothing Then d.Locked = CBool(x.Attribute("locked"))
            d.BackColor = ParseColor(CStr(x.Attribute("bc"))) : d.ForeColor = ParseColor(CStr(x.Attribute("fc")))
            d.Font = ParseFont(CStr(x.Attribute("font"))) : d.Formula = CStr(x.Attribute("formula")) : d.Note = CStr(x.Attribute("note"))
            d.HAlign = CType(If(CType(x.Attribute("ha"), Integer?), 0), CellHorizontalAlignment)
            d.VAlign = CType(If(CType(x.Attribute("va"), Integer?), 0), CellVerticalAlignment)
            d.RowSpan = If(CType(x.Attribute("rs"), Integer?), 1) : d.ColumnSpan = If(CType(x.Attribute("cs"), Integer?), 1)
            d.CellType = ParseType(x.Element("Type"))
            Dim b = x.Element("Border")
            If b IsNot Nothing Then
                Dim side = Function(n As String) ParseSide(If(b.Attribute(n).Value = "", Nothing, b.Attribute(n).Value))
                d.Border = New ComplexBorder(side("l"), side("t"), side("r"), side("b"))
            End If
        End Sub

        Public Function SaveSheet(s As SheetView) As XElement
            Dim pi = s.PrintInfo
            Dim x As New XElement("Sheet",
                New XAttribute("name", s.SheetName), New XAttribute("rows", s.RowCount), New XAttribute("cols", s.ColumnCount),
                New XAttribute("hdrRows", s.ColumnHeader.RowCount), New XAttribute("rhCols", s.RowHeader.ColumnCount),
                New XAttribute("colHdr", s.ColumnHeader.Visible), New XAttribute("rowHdr", s.RowHeader.Visible),
                New XAttribute("protect", s.Protect), New XAttribute("mode", CInt(s.OperationMode)), New XAttribute("visible", s.Visible),
                New XAttribute("rowH", s.Rows.Default.Height.ToString(Inv)), New XAttribute("colW", s.Columns.Default.Width.ToString(Inv)),
                New XAttribute("hgrid", CInt(s.HorizontalGridLine.Type)), New XAttribute("vgrid", CInt(s.VerticalGridLine.Type)),
                New XAttribute("gridColor", s.HorizontalGridLine.Color.ToArgb()), New XAttribute("gray", s.GrayAreaBackColor.ToArgb()),
                New XElement("Print", New XAttribute("border", pi.ShowBorder), New XAttribute("color", pi.ShowColor), New XAttribute("grid", pi.ShowGrid),
                             New XAttribute("orientation", CInt(pi.Orientation))))
            For c = 0 To s.ColumnCount - 1
                Dim col = s.ColList(c)
                x.Add(New XElement("Col", New XAttribute("i", c), New XAttribute("w", col.Width.ToString(Inv)), New XAttribute("visible", col.Visible),
                                   New XAttribute("locked", col.Locked), New XAttribute("ha", CInt(col.HorizontalAlignment)), New XAttribute("va", CInt(col.VerticalAlignment)),
                                   New XAttribute("font", If(FontText(col.Font), "")), New XAttribute("fc", If(ColorText(col.ForeColor), "")),
                                   New XAttribute("bc", If(ColorText(col.BackColor), "")),
                                   If(col.Tag Is Nothing, Nothing, New XAttribute("tag", CStr(col.Tag))), TypeElement(col.CellType)))
            Next
            For r = 0 To s.RowCount - 1
                Dim row = s.RowList(r)
                If row.Height >= 0 OrElse Not row.Visible OrElse row.Tag IsNot Nothing OrElse row.PageBreak Then
                    x.Add(New XElement("Row", New XAttribute("i", r), New XAttribute("h", row.Height.ToString(Inv)), New XAttribute("visible", row.Visible),
                                       New XAttribute("pageBreak", row.PageBreak), If(row.Tag Is Nothing, Nothing, New XAttribute("tag", CStr(row.Tag)))))
                End If
            Next
            For r = 0 To s.ColumnHeader.RowCount - 1
                Dim h = s.ColumnHeader.HeaderRows(r).Height
                If h >= 0 Then x.Add(New XElement("HdrRow", New XAttribute("i", r), New XAttribute("h", h.ToString(Inv))))
            Next
            For c = 0 To s.RowHeader.ColumnCount - 1
                Dim w = s.RowHeader.HeaderCols(c).Width
                If w >= 0 Then x.Add(New XElement("HdrCol", New XAttribute("i", c), New XAttribute("w", w.ToString(Inv))))
            Next
            For Each a In {("d", s.Data), ("h", s.ColumnHeader.Area), ("r", s.RowHeader.Area)}
                For r = 0 To a.Item2.Rows.Count - 1
                    For c = 0 To a.Item2.Cols.Count - 1
                        Dim d = a.Item2.Peek(r, c)
                        If d Is Nothing Then Continue For
                        If d.StyleName IsNot Nothing Then
                            ' A named style lives in the spread, not in the file: its look is written into the cell.
                            Dim k = s.LookAt(a.Item2, r, c)
                            d = New CellData With {.Value = d.Value, .Tag = d.Tag, .Formula = d.Formula, .Note = d.Note, .RowSpan = d.RowSpan,
                                .ColumnSpan = d.ColumnSpan, .Locked = a.Item2.LockedAt(r, c), .CellType = a.Item2.TypeAt(r, c), .BackColor = k.Back,
                                .ForeColor = k.Fore, .Font = If(d.Font, k.Font), .HAlign = k.HAlign, .VAlign = k.VAlign, .Border = k.Border}
                        End If
                        x.Add(CellElement(a.Item1, r, c, d))
                    Next
                Next
            Next
            Return x
        End Function

        Public Sub LoadSheet(s As SheetView, x As XElement)
            s.RowCount = 0 : s.ColumnCount = 0 : s.ColumnHeader.RowCount = 0 : s.RowHeader.ColumnCount = 0
            s.SheetName = CStr(x.Attribute("name"))
            s.ColumnCount = CInt(x.Attribute("cols")) : s.RowCount = CInt(x.Attribute("rows"))
            s.ColumnHeader.RowCount = CInt(x.Attribute("hdrRows")) : s.RowHeader.ColumnCount = CInt(x.Attribute("rhCols"))
            s.ColumnHeader.Visible = CBool(x.Attribute("colHdr")) : s.RowHeader.Visible = CBool(x.Attribute("rowHdr"))
            s.Protect = CBool(x.Attribute("protect")) : s.OperationMode = CType(CInt(x.Attribute("mode")), OperationMode) : s.Visible = CBool(x.Attribute("visible"))
            s.Rows.Default.Height = Single.Parse(CStr(x.Attribute("rowH")), Inv) : s.Columns.Default.Width = Single.Parse(CStr(x.Attribute("colW")), Inv)
            Dim gridColor = Color.FromArgb(CInt(x.Attribute("gridColor")))
            s.HorizontalGridLine = New GridLine(CType(CInt(x.Attribute("hgrid")), GridLineType), gridColor)
            s.VerticalGridLine = New GridLine(CType(CInt(x.Attribute("vgrid")), GridLineType), gridColor)
            s.GrayAreaBackColor = Color.FromArgb(CInt(x.Attribute("gray")))
            Dim p = x.Element("Print")
            If p IsNot Nothing Then
                s.PrintInfo.ShowBorder = CBool(p.Attribute("border")) : s.PrintInfo.ShowColor = CBool(p.Attribute("color"))
                s.PrintInfo.ShowGrid = CBool(p.Attribute("grid")) : s.PrintInfo.Orientation = CType(CInt(p.Attribute("orientation")), PrintOrientation)
            End If
            For Each c In x.Elements("Col")
                Dim col = s.ColList(CInt(c.Attribute("i")))
                col.Width = Single.Parse(CStr(c.Attribute("w")), Inv) : col.Visible = CBool(c.Attribute("visible")) : col.Locked = CBool(c.Attribute("locked"))
                col.HorizontalAlignment = CType(CInt(c.Attribute("ha")), CellHorizontalAlignment) : col.VerticalAlignment = CType(CInt(c.Attribute("va")), CellVerticalAlignment)
                col.Tag = CStr(c.Attribute("tag")) : col.CellType = ParseType(c.Element("Type"))
                col.Font = ParseFont(CStr(c.Attribute("font"))) : col.ForeColor = ParseColor(CStr(c.Attribute("fc"))) : col.BackColor = ParseColor(CStr(c.Attribute("bc")))
            Next
            For Each r In x.Elements("Row")
                Dim row = s.RowList(CInt(r.Attribute("i")))
                row.Height = Single.Parse(CStr(r.Attribute("h")), Inv) : row.Visible = CBool(r.Attribute("visible"))
                row.PageBreak = CBool(r.Attribute("pageBreak")) : row.Tag = CStr(r.Attribute("tag"))
            Next
            For Each h In x.Elements("HdrRow") : s.ColumnHeader.HeaderRows(CInt(h.Attribute("i"))).Height = Single.Parse(CStr(h.Attribute("h")), Inv) : Next
            For Each h In x.Elements("HdrCol") : s.RowHeader.HeaderCols(CInt(h.Attribute("i"))).Width = Single.Parse(CStr(h.Attribute("w")), Inv) : Next
            For Each c In x.Elements("Cell")
                Dim area = Select_(CStr(c.Attribute("a")), s)
                Dim d = area.Touch(CInt(c.Attribute("r")), CInt(c.Attribute("c")))
                If d IsNot Nothing Then ReadCell(c, d)
            Next
            s.SetActiveCell(0, 0)
        End Sub

        Private Function Select_(a As String, s As SheetView) As Area
            Return If(a = "h", s.ColumnHeader.Area, If(a = "r", s.RowHeader.Area, s.Data))
        End Function
    End Module

    Partial Public Class FpSpread

        ''' <summary>Writes all sheets (layout and contents) to the file in the stand-in's XML format.</summary>
        Public Sub Save(fileName As String, dataOnly As Boolean)
            ' The dataOnly argument is ignored here, so each sheet's layout, looks and cell types
            ' are always written along with its values, whereas in Spread a True value saves only
            ' the data.
            StopEdit(True)
            Dim root As New XElement("Spread", New XAttribute("active", ActiveSheetIndex))
            For i = 0 To Sheets.Count - 1 : root.Add(SpreadFile.SaveSheet(Sheets(i))) : Next
            Dim doc As New XDocument(root)
            doc.Save(fileName)
        End Sub

        ''' <summary>Reads a file written by Save into the sheets (existing sheet objects are reused); an Excel workbook goes to OpenExcel.</summary>
        Public Function Open(fileName As String) As Boolean
            StopEdit(True)
            Dim head(3) As Byte
            Using f = File.OpenRead(fileName) : f.Read(head, 0, 4) : End Using
            If (head(0) = &H50 AndAlso head(1) = &H4B) OrElse (head(0) = &HD0 AndAlso head(1) = &HCF) Then Return OpenExcel(fileName)
            Dim root = XDocument.Load(fileName).Root
            Dim list = root.Elements("Sheet").ToList()
            For i = 0 To list.Count - 1
                If i >= Sheets.Count Then Sheets.Add(New SheetView())
                SpreadFile.LoadSheet(Sheets(i), list(i))
            Next
            Sheets.Count = list.Count
            ActiveSheetIndex = If(CType(root.Attribute("active"), Integer?), 0)
            Invalidate()
            Return True
        End Function

        ''' <summary>Loads every worksheet of an .xls/.xlsx workbook: values, merged cells, column widths and row heights.</summary>
        Public Function OpenExcel(fileName As String) As Boolean
            ' Only values, merged ranges, column widths and row heights are taken from the
            ' workbook; cell formatting such as fonts, colours and alignment is not read, unlike
            ' Spread's OpenExcel, which brings cell formatting in as well.
            StopEdit(True)
            Dim n = 0
            Using st = File.Open(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), rd = ExcelReaderFactory.CreateReader(st)
                Do
                    If n >= Sheets.Count Then Sheets.Add(New SheetView())
                    Dim s = Sheets(n)
                    s.RowCount = 0 : s.ColumnCount = 0
                    s.SheetName = rd.Name
                    Dim rows As New List(Of Object()), heights As New List(Of Double)
                    While rd.Read()
                        Dim vals(rd.FieldCount - 1) As Object
                        For c = 0 To rd.FieldCount - 1 : vals(c) = rd.GetValue(c) : Next
                        rows.Add(vals) : heights.Add(rd.RowHeight)
                    End While
                    s.ColumnCount = If(rows.Count = 0, 0, rows.Max(Function(v) v.Length)) : s.RowCount = rows.Count
                    For r = 0 To rows.Count - 1
                        For c = 0 To rows(r).Length - 1
                            If rows(r)(c) IsNot Nothing Then s.Cells(r, c).Value = rows(r)(c)
                        Next
                        If heights(r) > 0 Then s.SetRowHeight(r, CInt(heights(r) * 96 / 72))
                    Next
                    For c = 0 To s.ColumnCount - 1
                        Dim w = rd.GetColumnWidth(c)
                        If w > 0 Then s.SetColumnWidth(c, CInt(w * 7 + 5))
                    Next
                    If rd.MergeCells IsNot Nothing Then
                        For Each m In rd.MergeCells
                            s.AddSpanCell(m.FromRow, m.FromColumn, m.ToRow - m.FromRow + 1, m.ToColumn - m.FromColumn + 1)
                        Next
                    End If
                    s.SetActiveCell(0, 0)
                    n += 1
                Loop While rd.NextResult()
            End Using
            Sheets.Count = n
            ActiveSheetIndex = 0
            Return True
        End Function

        Public Sub SafePrint(spread As FpSpread, sheet As Integer)
            spread.PrintSheet(sheet)
        End Sub

        ''' <summary>Prints a sheet (-1: the active one) as it is shown, following its PrintInfo: header text, orientation, margins,
        ''' headers, grid, colours and shrinking to the page width.</summary>
        Public Sub PrintSheet(sheet As Integer)
            StopEdit(True)
            Dim s = If(sheet < 0, ActiveSheet, Sheets(sheet)), pi = s.PrintInfo
            Dim colHdr = s.ColumnHeader.Visible AndAlso pi.ShowColumnHeader <> PrintHeader.Hide OrElse pi.ShowColumnHeader = PrintHeader.Show
            Dim rowHdr = s.RowHeader.Visible AndAlso pi.ShowRowHeader <> PrintHeader.Hide OrElse pi.ShowRowHeader = PrintHeader.Show
            Dim full = MakeLayout(s, New Rectangle(0, 0, 100000, 100000), 0, 0, colHdr, rowHdr)
            Dim contentW = full.RowHdrW + Enumerable.Range(0, s.ColumnCount).Sum(Function(i) full.ColW(i))
            Dim starts As New List(Of Integer), pageH As New List(Of Integer), scale = 1.0F, page = 0
            Using doc As New PrintDocument()
                doc.DocumentName = If(pi.JobName, s.SheetName)
                If pi.Printer <> "" Then doc.PrinterSettings.PrinterName = pi.Printer
                doc.DefaultPageSettings.Landscape = pi.Orientation = PrintOrientation.Landscape
                doc.DefaultPageSettings.Margins = New Margins(pi.Margin.Left, pi.Margin.Right, pi.Margin.Top, pi.Margin.Bottom)
                AddHandler doc.BeginPrint, Sub()
                                                page = 0 : starts.Clear() : pageH.Clear()
                                            End Sub
                AddHandler doc.PrintPage,
                    Sub(o, e)
                        ' The page is drawn into a 200 dpi picture first (1 unit = 1/100 inch), so it prints as it shows.
                        Dim mb = e.MarginBounds
                        Using bmp As New Bitmap(mb.Width * 2, mb.Height * 2)
                            bmp.SetResolution(100, 100)
                            Using g = Graphics.FromImage(bmp)
                                g.Clear(Color.White) : g.ScaleTransform(2, 2)
                                Dim area As New Rectangle(0, 0, mb.Width, mb.Height)
                                Dim headH = PrintHeaderText(g, pi.Header, area, 0, 0, True)
                                If starts.Count = 0 Then
                                    If contentW > mb.Width AndAlso (pi.UseSmartPrint OrElse pi.SmartPrintPagesWide > 0) Then
                                        Dim minScale = If(pi.SmartPrintRules.Count > 0, pi.SmartPrintRules.Min(Function(x) x.EndFactor), 0.3F)
                                        scale = Math.Max(minScale, CSng(mb.Width / contentW))
                                    End If
                                    Dim avail = CInt((mb.Height - headH) / scale) - full.HeaderH, used = 0
                                    starts.Add(0)
                                    For r = 0 To s.RowCount - 1
                                        Dim h = full.RowH(r)
                                        If used > 0 AndAlso (used + h > avail OrElse s.RowList(r).PageBreak) Then pageH.Add(used) : starts.Add(r) : used = 0
                                        used += h
                                    Next
                                    pageH.Add(used)
                                End If
                                PrintHeaderText(g, pi.Header, area, page + 1, starts.Count, False)
                                g.TranslateTransform(0, headH) : g.ScaleTransform(scale, scale)
                                Dim L = MakeLayout(s, New Rectangle(0, 0, contentW, full.HeaderH + pageH(page)), starts(page), 0, colHdr, rowHdr)
                                Render(g, L, True)
                                If pi.ShowBorder Then g.DrawRectangle(Pens.Black, 0, 0, contentW - 1, full.HeaderH + pageH(page) - 1)
                            End Using
                            e.Graphics.DrawImage(bmp, mb)
                        End Using
                        page += 1
                        e.HasMorePages = page < starts.Count
                    End Sub
                Try
                    If pi.Preview Then
                        Using dlg As New PrintPreviewDialog With {.Document = doc}
                            dlg.ShowDialog(Me)
                        End Using
                    Else
                        doc.Print()
                    End If
                Catch ex As InvalidPrinterException
                    ' Like Spread's own print message box: no printer is told, not thrown.
                    MessageBox.Show(ex.Message, doc.DocumentName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End Using
        End Sub

        ''' <summary>Draws (or only measures) the Spread header text: /n new line, /l /c /r alignment, /fn"name" /fz"size" /fb1 /fu1
        ''' font, /p page, /pc page count, // a slash; the other font codes (/fs1, /f1, a bare /fn) print nothing. A part of
        ''' blanks keeps its line's height. Returns the height it takes.</summary>
        Private Function PrintHeaderText(g As Graphics, header As String, mb As Rectangle, page As Integer, pages As Integer, measureOnly As Boolean) As Integer
            If String.IsNullOrEmpty(header) Then Return 0
            Dim y = mb.Top
            For Each line In header.Split({"/n"}, StringSplitOptions.None)
                Dim lineH = 0
                For Each part In Regex.Split(line, "(?=/[lcr](?![a-z]))")
                    Dim align = If(part.StartsWith("/c"), StringAlignment.Center, If(part.StartsWith("/r"), StringAlignment.Far, StringAlignment.Near))
                    Dim size = Regex.Matches(part, "/fz""([\d.]+)""").Cast(Of Match)().Select(Function(m) Single.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)).LastOrDefault()
                    Dim name = Regex.Matches(part, "/fn""([^""]+)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).LastOrDefault()
                    Dim style = If(part.Contains("/fb1"), FontStyle.Bold, FontStyle.Regular) Or If(part.Contains("/fu1"), FontStyle.Underline, FontStyle.Regular)
                    Dim text = Regex.Replace(part, "^/[lcr]|/f(?:[biknsuz](?:""[^""]*""|\d)?|\d)", "")
                    text = Regex.Replace(text, "/pc|/p|//", Function(m) If(m.Value = "/pc", pages.ToString(), If(m.Value = "/p", page.ToString(), "/")))
                    If text = "" Then Continue For
                    Using f As New Font(If(name, Font.FontFamily.Name), If(size > 0, size, 10), style)
                        lineH = Math.Max(lineH, CInt(g.MeasureString(text, f).Height))
                        If Not measureOnly Then
                            Using sf As New StringFormat With {.Alignment = align}
                                g.DrawString(text, f, Brushes.Black, New RectangleF(mb.Left, y, mb.Width, 200), sf)
                            End Using
                        End If
                    End Using
                Next
                y += lineH
            Next
            Return y - mb.Top + 4
        End Function
    End Class
End Namespace
