' pelnodexModComSpread: list printing of a grid sheet (clsSpreadPrint).
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread

Namespace pelnodexModComSpread
    ''' <summary>
    ''' Prints one sheet of a grid as a list: a bold title, two header lines, the column captions and
    ''' the rows (up to the last row with data), with a footer on every page. The footer takes the
    ''' grid print codes /p (page), /pc (page count) and // (a slash).
    ''' </summary>
    Public Class clsSpreadPrint

        ''' <summary>
        ''' Forwards every argument to the overload below with showDialog set to False, so this form
        ''' never shows the printer dialog and goes straight to preview or to the default printer.
        ''' </summary>
        Public Shared Sub SpreadEasyPrint(spread As FpSpread, sheetIndex As Integer, title As String, header1 As String, header2 As String, footer As String,
                                          landscape As Boolean, rowHeader As PrintHeader, columnHeader As PrintHeader, preview As Boolean)
            SpreadEasyPrint(spread, sheetIndex, title, False, header1, header2, footer, landscape, rowHeader, columnHeader, preview)
        End Sub

        ''' <summary>As above; showDialog first lets the user pick the printer and copies.</summary>
        Public Shared Sub SpreadEasyPrint(spread As FpSpread, sheetIndex As Integer, title As String, showDialog As Boolean, header1 As String, header2 As String, footer As String,
                                          landscape As Boolean, rowHeader As PrintHeader, columnHeader As PrintHeader, preview As Boolean)
            ' The job gets the sheet's font, or Control.DefaultFont when the grid has none. Row
            ' numbers print only for PrintHeader.Show, while captions print for any value other
            ' than Hide.
            Dim job As New clsSpreadPrint(spread.Sheets(sheetIndex), If(spread.Font, Control.DefaultFont), title, header1, header2, footer,
                                          rowHeader = PrintHeader.Show, columnHeader <> PrintHeader.Hide)
            ' Using disposes the document after the print or the preview has finished, including
            ' when a cancelled dialog leaves through Exit Sub.
            Using doc As New PrintDocument()
                doc.DocumentName = title
                doc.DefaultPageSettings.Landscape = landscape
                ' BeginPrint paginates and resets the page counter each time a print run starts.
                ' Preview is a run of its own, so printing from the preview window starts again at
                ' page 1.
                AddHandler doc.BeginPrint, AddressOf job.BeginPrint
                AddHandler doc.PrintPage, AddressOf job.PrintPage
                Try
                    If showDialog Then
                        Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                            ' A cancelled dialog ends the call with nothing printed. On OK the
                            ' dialog has already written the chosen printer and copies into
                            ' doc.PrinterSettings, which the print below uses.
                            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                        End Using
                    End If
                    If preview Then
                        Using dlg As New PrintPreviewDialog With {.Document = doc}
                            ' The preview dialog renders pages by raising the same BeginPrint and
                            ' PrintPage handlers on doc.
                            dlg.ShowDialog()
                        End Using
                    Else
                        doc.Print()
                    End If
                Catch ex As Exception
                    ' Any failure while printing or previewing ends up here. A warning box titled
                    ' with title shows it, and the exception goes no further.
                    MessageBox.Show("출력하지 못했습니다." & vbCrLf & ex.Message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End Using
        End Sub

        Private ReadOnly _sheet As SheetView
        Private ReadOnly _font As Font
        Private ReadOnly _title, _header1, _header2, _footer As String
        Private ReadOnly _rowHeader, _columnHeader As Boolean
        ''' <summary>
        ''' Sheet indexes of the visible rows up to the last row with data, and of the visible
        ''' columns. BeginPrint fills both, so PrintPage depends on it having run first.
        ''' </summary>
        Private _rows As List(Of Integer), _cols As List(Of Integer)
        ''' <summary>
        ''' Always starts with 0. Its count is the page count that the footer shows.
        ''' </summary>
        Private _pages As List(Of Integer)   ' first row index (into _rows) of each page
        ''' <summary>
        ''' Zero-based page that the next PrintPage call draws.
        ''' </summary>
        Private _page As Integer

        Private Sub New(sheet As SheetView, font As Font, title As String, header1 As String, header2 As String, footer As String, rowHeader As Boolean, columnHeader As Boolean)
            _sheet = sheet : _font = font : _title = title : _header1 = header1 : _header2 = header2 : _footer = footer
            _rowHeader = rowHeader : _columnHeader = columnHeader
        End Sub

        ' Layout is in points: the page unit is set to points, which keeps text and lines together under Mono's
        ' printing as well (it places text in points whatever the unit). Margins come in 1/100 inch, widths in pixels.
        Private Const Hundredth As Single = 0.72F, Pixel As Single = 0.75F

        ''' <summary>
        ''' Font height at 72 dpi, which is its height in points, plus 5 points of padding. A font
        ''' with 12-point line spacing gives 17-point rows, both in the pagination and in the
        ''' drawing.
        ''' </summary>
        Private ReadOnly Property LineHeight As Single
            Get
                Return _font.GetHeight(72.0F) + 5
            End Get
        End Property

        ''' <summary>Height above the rows on a page: the title block on page 1 and the column captions on each.</summary>
        Private Function TopHeight(page As Integer) As Single
            ' Page 0 reserves 4 lines: 2 for the title, then header1 and header2. This must match
            ' what PrintPage draws above the rows, or pages will overflow or run short.
            Dim h As Single = If(_columnHeader, LineHeight * _sheet.ColumnHeader.RowCount, 0)
            If page = 0 Then h += LineHeight * 4
            Return h
        End Function

        Friend Sub BeginPrint(sender As Object, e As PrintEventArgs)
            ' An empty sheet returns -1, so Range(0, 0) gives no rows. The loop below then ends at
            ' once, leaving a single page that has only headers and the footer.
            Dim last As Integer = _sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            _rows = Enumerable.Range(0, last + 1).Where(Function(r) _sheet.Rows(r).Visible).ToList()
            _cols = Enumerable.Range(0, _sheet.ColumnCount).Where(Function(c) _sheet.Columns(c).Visible).ToList()
            Dim ps As PageSettings = CType(sender, PrintDocument).DefaultPageSettings
            ' PaperSize is in hundredths of an inch and in portrait orientation, so landscape
            ' takes the width. Example: an 1169-hundredth height less two 100 margins gives (1169
            ' - 200) * 0.72 = 697.68 points. Subtracting one 17-point line for the footer leaves
            ' 680.68.
            Dim bodyHeight As Single = (If(ps.Landscape, ps.PaperSize.Width, ps.PaperSize.Height) - ps.Margins.Top - ps.Margins.Bottom) * Hundredth - LineHeight
            _pages = New List(Of Integer) From {0}
            Dim i As Integer = 0
            Do
                ' Continuing the example with one caption row: page 0 has a top of 85, and
                ' floor(595.68 / 17) = 35 rows. Later pages have a top of 17, and floor(663.68 /
                ' 17) = 39 rows. The Max(1) keeps the loop moving even when the header alone fills
                ' the page.
                i += Math.Max(1, CInt(Math.Floor((bodyHeight - TopHeight(_pages.Count - 1)) / LineHeight)))
                ' Only pages that start on an existing row get added, so the list never ends with
                ' an empty page.
                If i >= _rows.Count Then Exit Do
                _pages.Add(i)
            Loop
            _page = 0
        End Sub

        Friend Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            Dim g As Graphics = e.Graphics
            g.PageUnit = GraphicsUnit.Point
            Dim mb As Rectangle = e.MarginBounds
            ' MarginBounds stays in hundredths of an inch whatever PageUnit is. Each side is
            ' therefore scaled to points, so a 100 margin becomes 72.
            Dim m As New RectangleF(mb.X * Hundredth, mb.Y * Hundredth, mb.Width * Hundredth, mb.Height * Hundredth)
            Dim y As Single = m.Top
            Dim center As New StringFormat With {.Alignment = StringAlignment.Center}
            ' Only page 1 gets the title block: a centred title two lines tall, then the two
            ' header lines. That is the 4 lines TopHeight reserves.
            If _page = 0 Then
                Using bold As New Font(_font.FontFamily, _font.SizeInPoints * 1.6F, FontStyle.Bold, GraphicsUnit.Point)
                    g.DrawString(_title, bold, Brushes.Black, New RectangleF(m.Left, y, m.Width, LineHeight * 2), center)
                End Using
                y += LineHeight * 2
                g.DrawString(_header1, _font, Brushes.Black, m.Left, y) : y += LineHeight
                g.DrawString(_header2, _font, Brushes.Black, m.Left, y) : y += LineHeight
            End If
            ' Column widths from the grid, shrunk to the page width when wider.
            Dim rhWidth As Single = If(_rowHeader, 30, 0)
            ' Total width in points: 30 for the row-number column plus each visible column's pixel
            ' width times 0.75.
            Dim total As Single = rhWidth + _cols.Sum(Function(c) _sheet.GetColumnWidth(c) * Pixel)
            ' Tables only ever shrink, never stretch. A 600-point table on a 480-point page gets
            ' 0.8, and every column, including row numbers, narrows by that same factor.
            Dim scale As Single = If(total > m.Width, m.Width / total, 1.0F)
            Dim cellFormat As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap, .LineAlignment = StringAlignment.Center}
            ' The lambda captures y and moves it down one line per call. When row numbers print,
            ' text 0 is the number and text i belongs to _cols(i - 1), matching how total was
            ' summed.
            Dim drawRow = Sub(texts As IList(Of String), fill As Boolean)
                              Dim x As Single = m.Left
                              For i As Integer = 0 To texts.Count - 1
                                  Dim w As Single = If(_rowHeader AndAlso i = 0, rhWidth, _sheet.GetColumnWidth(_cols(If(_rowHeader, i - 1, i))) * Pixel) * scale
                                  Dim rc As New RectangleF(x, y, w, LineHeight)
                                  ' Only caption rows are shaded. Every cell gets a grey border,
                                  ' and its text is inset 2 points on each side, kept to one line
                                  ' and cut with an ellipsis.
                                  If fill Then g.FillRectangle(Brushes.Gainsboro, rc)
                                  g.DrawRectangle(Pens.Gray, rc.X, rc.Y, rc.Width, rc.Height)
                                  g.DrawString(texts(i), _font, Brushes.Black, New RectangleF(rc.X + 2, rc.Y, rc.Width - 4, rc.Height), cellFormat)
                                  x += w
                              Next
                              y += LineHeight
                          End Sub
            If _columnHeader Then
                For hr As Integer = 0 To _sheet.ColumnHeader.RowCount - 1
                    Dim texts As New List(Of String)
                    If _rowHeader Then texts.Add("")
                    Dim h As Integer = hr
                    ' h is a per-iteration copy of hr for the lambda. & "" turns a Nothing caption
                    ' into an empty string.
                    texts.AddRange(_cols.Select(Function(c) _sheet.ColumnHeader.Cells(h, c).Text & ""))
                    drawRow(texts, True)
                Next
            End If
            ' A page ends where the next one begins; the last page runs to the end of _rows.
            Dim endRow As Integer = If(_page + 1 < _pages.Count, _pages(_page + 1), _rows.Count)
            For i As Integer = _pages(_page) To endRow - 1
                Dim r As Integer = _rows(i)
                Dim texts As New List(Of String)
                ' Numbers are the sheet row index plus 1, so hidden rows leave gaps in the
                ' numbering.
                If _rowHeader Then texts.Add(CStr(r + 1))
                texts.AddRange(_cols.Select(Function(c) _sheet.Cells(r, c).Text & ""))
                drawRow(texts, False)
            Next
            ' The footer sits at the bottom margin line, in the line BeginPrint held back from the
            ' body. Page numbers are 1-based.
            g.DrawString(PageText(_footer, _page + 1, _pages.Count), _font, Brushes.Black, New RectangleF(m.Left, m.Bottom, m.Width, LineHeight), center)
            _page += 1
            ' While this is True, the framework raises PrintPage again for the next page.
            e.HasMorePages = _page < _pages.Count
        End Sub

        ''' <summary>Fills the print codes: /pc the page count, /p the page number, // a slash.</summary>
        Friend Shared Function PageText(text As String, page As Integer, pageCount As Integer) As String
            Dim sb As New Text.StringBuilder()
            Dim i As Integer = 0
            Do While i < text.Length
                ' "/pc" is tested before "/p" because "/p" is its prefix. Page 2 of 5 turns "/p of
                ' /pc" into "2 of 5". "//p" becomes "/p", since the slash pair is consumed first.
                ' Empty text gives "".
                If String.CompareOrdinal(text, i, "/pc", 0, 3) = 0 Then
                    sb.Append(pageCount) : i += 3
                ElseIf String.CompareOrdinal(text, i, "/p", 0, 2) = 0 Then
                    sb.Append(page) : i += 2
                ElseIf String.CompareOrdinal(text, i, "//", 0, 2) = 0 Then
                    sb.Append("/"c) : i += 2
                Else
                    sb.Append(text(i)) : i += 1
                End If
            Loop
            Return sb.ToString()
        End Function
    End Class
End Namespace
