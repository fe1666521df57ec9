Imports FarPoint.Win.Spread
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' The grid helpers every list runs through: a column found by its tag, the header search and the header sort.
''' </summary>
Public Class GridHelperTests
    ''' <summary>
    ''' Builds a grid of four rows by two columns. Each column is tagged so CellX can find it. Each
    ''' row tag is that row's name, so a sort can be seen to move tags with their rows. Row 2 is
    ''' blank in both cells, to test the blanks-last rule.
    ''' </summary>
    Private Shared Function NewGrid() As FpSpread
        Dim spr As New FpSpread()
        Dim sh As New SheetView()
        spr.Sheets.Add(sh)
        sh.ColumnCount = 2 : sh.RowCount = 4
        sh.Columns(0).Tag = "차트번호" : sh.Columns(1).Tag = "수진자명"
        Dim names = {"박영희", "김철수", "", "김민수"}, charts = {"10", "9", "", "100"}
        For r = 0 To 3
            sh.Cells(r, 0).Text = charts(r) : sh.Cells(r, 1).Text = names(r) : sh.Rows(r).Tag = names(r)
        Next
        Return spr
    End Function

    <Fact>
    Public Sub CellX_FindsTheColumnByItsTag_AndRefusesAnUnknownOne()
        Dim sh = NewGrid().ActiveSheet
        Assert.Equal("김철수", CellX(sh, 1, "수진자명").Text)
        Assert.Throws(Of ArgumentException)(Function() CellX(sh, 1, "없는열"))
    End Sub

    <Fact>
    Public Sub SpreadSeek_SelectsTheFirstRowStartingWithTheText_AndGoesOnFromThere()
        Dim spr = NewGrid()
        ' The first row from the top whose column 1 starts with 김 is row 1, and it becomes the
        ' active row. With the last argument True, the search goes on after that row and finds row
        ' 3. No match gives -1, and so does a False third argument here.
        Assert.Equal(1, SpreadSeek(spr, 1, "김", True, False))
        Assert.Equal(1, spr.ActiveSheet.ActiveRowIndex)
        Assert.Equal(3, SpreadSeek(spr, 1, "김", True, True))
        Assert.Equal(-1, SpreadSeek(spr, 1, "최", True, False))
        Assert.Equal(-1, SpreadSeek(spr, 1, "김", False, False))
    End Sub

    <Fact>
    Public Sub SpreadSort_OrdersByTheClickedHeader_NumbersAsNumbers_BlanksLast()
        Dim spr = NewGrid(), sh = spr.ActiveSheet
        ' A header click on column 0. The first sort is ascending by number (9, 10, 100, not the
        ' text order 10, 100, 9), and the second sort is descending. The blank row stays last both
        ' times. The later click on column 1 is not a header click, and it leaves the order
        ' unchanged.
        Dim header As New CellClickEventArgs(Nothing, 0, 0, 0, 0, MouseButtons.Left, True, False)
        SpreadSort(spr, header)
        Assert.Equal({"9", "10", "100", ""}, Enumerable.Range(0, 4).Select(Function(r) sh.Cells(r, 0).Text).ToArray())
        Assert.Equal("김철수", sh.Rows(0).Tag)
        SpreadSort(spr, header)
        Assert.Equal({"100", "10", "9", ""}, Enumerable.Range(0, 4).Select(Function(r) sh.Cells(r, 0).Text).ToArray())
        SpreadSort(spr, New CellClickEventArgs(Nothing, 1, 0, 0, 0, MouseButtons.Left, False, False))
        Assert.Equal("100", sh.Cells(0, 0).Text)
    End Sub
End Class
