<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSprTe
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1024636137645077881716", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1088636137645077881716")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1192636137645077891717")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1264636137645077891717")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1941636137645078311741", "DataAreaDefault")
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.sprJsd = New FarPoint.Win.Spread.FpSpread()
        Me.cmsTe = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.출력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprJsd_당일퇴원대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprJsd_당일퇴원명단 = New FarPoint.Win.Spread.SheetView()
        Me.sprJsd_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbSearch = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        CType(Me.sprJsd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTe.SuspendLayout()
        CType(Me.sprJsd_당일퇴원대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJsd_당일퇴원명단, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJsd_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprJsd
        '
        Me.sprJsd.AccessibleDescription = "sprJsd, 당일퇴원대기, Row 0, Column 0"
        Me.sprJsd.AllowDragDrop = True
        Me.sprJsd.AllowUserFormulas = True
        Me.sprJsd.ContextMenuStrip = Me.cmsTe
        Me.sprJsd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJsd.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJsd.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer5.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer5.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJsd.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprJsd.Location = New System.Drawing.Point(0, 0)
        Me.sprJsd.Name = "sprJsd"
        NamedStyle1.BackColor = System.Drawing.Color.Empty
        NamedStyle1.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle1.ForeColor = System.Drawing.Color.Empty
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle2.BackColor = System.Drawing.Color.Empty
        TextCellType1.MaxLength = 32000
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle2.ForeColor = System.Drawing.Color.Empty
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.Empty
        TextCellType2.Static = True
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.ForeColor = System.Drawing.Color.Empty
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.Empty
        TextCellType3.Static = True
        NamedStyle4.CellType = TextCellType3
        NamedStyle4.ForeColor = System.Drawing.Color.Empty
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle4.Renderer = TextCellType3
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.Empty
        NamedStyle5.ForeColor = System.Drawing.Color.Empty
        NamedStyle5.Parent = "DataAreaDefault"
        Me.sprJsd.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5})
        Me.sprJsd.RetainSelectionBlock = False
        Me.sprJsd.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJsd_당일퇴원대기, Me.sprJsd_당일퇴원명단, Me.sprJsd_Sheet1})
        Me.sprJsd.Size = New System.Drawing.Size(687, 229)
        Me.sprJsd.TabIndex = 7
        Me.sprJsd.TabStrip.DefaultSheetTab.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprJsd.TabStripInsertTab = False
        Me.sprJsd.TabStripRatio = 0.8230174081237911R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprJsd.TextTipAppearance = TipAppearance1
        Me.sprJsd.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJsd.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJsd.VerticalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprJsd.SetActiveViewport(0, 0, -1)
        Me.sprJsd.SetActiveViewport(1, -1, -1)
        '
        'cmsTe
        '
        Me.cmsTe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.출력ToolStripMenuItem})
        Me.cmsTe.Name = "cmsTe"
        Me.cmsTe.Size = New System.Drawing.Size(99, 26)
        '
        '출력ToolStripMenuItem
        '
        Me.출력ToolStripMenuItem.Name = "출력ToolStripMenuItem"
        Me.출력ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.출력ToolStripMenuItem.Text = "출력"
        '
        'sprJsd_당일퇴원대기
        '
        Me.sprJsd_당일퇴원대기.Reset()
        Me.sprJsd_당일퇴원대기.SheetName = "당일퇴원대기"
        Me.sprJsd_당일퇴원대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJsd_당일퇴원대기.ColumnCount = 12
        Me.sprJsd_당일퇴원대기.RowCount = 0
        Me.sprJsd_당일퇴원대기.ActiveColumnIndex = -1
        Me.sprJsd_당일퇴원대기.ActiveRowIndex = -1
        Me.sprJsd_당일퇴원대기.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprJsd_당일퇴원대기.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJsd_당일퇴원대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJsd_당일퇴원대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJsd_당일퇴원대기.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprJsd_당일퇴원대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 3).Value = "시간"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 4).Value = "진료실"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 7).Value = "생년월일"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 8).Value = "사"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 9).Value = "종"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 10).Value = "날짜"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Cells.Get(0, 11).Value = "과목"
        Me.sprJsd_당일퇴원대기.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJsd_당일퇴원대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_당일퇴원대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJsd_당일퇴원대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprJsd_당일퇴원대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원대기.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJsd_당일퇴원대기.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJsd_당일퇴원대기.Columns.Get(0).Label = "차트번호"
        Me.sprJsd_당일퇴원대기.Columns.Get(0).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(0).Width = 68.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(1).Label = "유형"
        Me.sprJsd_당일퇴원대기.Columns.Get(1).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(1).Width = 32.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(2).Label = "수진자명"
        Me.sprJsd_당일퇴원대기.Columns.Get(2).StyleName = "Static1264636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(2).Width = 63.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(3).Label = "시간"
        Me.sprJsd_당일퇴원대기.Columns.Get(3).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(3).Width = 56.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(4).Label = "진료실"
        Me.sprJsd_당일퇴원대기.Columns.Get(4).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(4).Width = 45.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(5).Label = "성"
        Me.sprJsd_당일퇴원대기.Columns.Get(5).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(5).Width = 22.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(6).Label = "나이"
        Me.sprJsd_당일퇴원대기.Columns.Get(6).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(6).Width = 40.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(7).Label = "생년월일"
        Me.sprJsd_당일퇴원대기.Columns.Get(7).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(7).Width = 80.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(8).Label = "사"
        Me.sprJsd_당일퇴원대기.Columns.Get(8).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(8).Width = 34.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(9).Label = "종"
        Me.sprJsd_당일퇴원대기.Columns.Get(9).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(9).Width = 31.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(10).Label = "날짜"
        Me.sprJsd_당일퇴원대기.Columns.Get(10).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원대기.Columns.Get(10).Width = 90.0!
        Me.sprJsd_당일퇴원대기.Columns.Get(11).Label = "과목"
        Me.sprJsd_당일퇴원대기.Columns.Get(11).Width = 53.0!
        Me.sprJsd_당일퇴원대기.DefaultStyleName = "Text1088636137645077881716"
        Me.sprJsd_당일퇴원대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.FilterBar.DefaultStyle.Locked = False
        Me.sprJsd_당일퇴원대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원대기.FilterBarHeaderStyle.Locked = False
        Me.sprJsd_당일퇴원대기.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJsd_당일퇴원대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원대기.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprJsd_당일퇴원대기.PrintInfo.JobName = "Over V&ertical Lines Only"
        Me.sprJsd_당일퇴원대기.Protect = False
        Me.sprJsd_당일퇴원대기.RowHeader.Columns.Default.Resizable = False
        Me.sprJsd_당일퇴원대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_당일퇴원대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원대기.RowHeader.DefaultStyle.Locked = False
        Me.sprJsd_당일퇴원대기.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJsd_당일퇴원대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원대기.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_당일퇴원대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원대기.SheetCornerStyle.Locked = False
        Me.sprJsd_당일퇴원대기.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprJsd_당일퇴원대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprJsd_당일퇴원명단
        '
        Me.sprJsd_당일퇴원명단.Reset()
        Me.sprJsd_당일퇴원명단.SheetName = "당일퇴원명단"
        Me.sprJsd_당일퇴원명단.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJsd_당일퇴원명단.ColumnCount = 10
        Me.sprJsd_당일퇴원명단.RowCount = 0
        Me.sprJsd_당일퇴원명단.ActiveColumnIndex = -1
        Me.sprJsd_당일퇴원명단.ActiveRowIndex = -1
        Me.sprJsd_당일퇴원명단.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprJsd_당일퇴원명단.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJsd_당일퇴원명단.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJsd_당일퇴원명단.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원명단.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJsd_당일퇴원명단.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprJsd_당일퇴원명단.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 2).Value = "진료실"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 7).Value = "입원일"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 8).Value = "병실"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Cells.Get(0, 9).Value = "과목"
        Me.sprJsd_당일퇴원명단.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJsd_당일퇴원명단.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_당일퇴원명단.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원명단.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJsd_당일퇴원명단.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprJsd_당일퇴원명단.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원명단.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJsd_당일퇴원명단.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJsd_당일퇴원명단.Columns.Get(0).Label = "차트번호"
        Me.sprJsd_당일퇴원명단.Columns.Get(0).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(0).Width = 77.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(1).Label = "유형"
        Me.sprJsd_당일퇴원명단.Columns.Get(1).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(1).Width = 41.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(2).Label = "진료실"
        Me.sprJsd_당일퇴원명단.Columns.Get(2).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(2).Width = 46.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(3).Label = "수진자명"
        Me.sprJsd_당일퇴원명단.Columns.Get(3).StyleName = "Static1264636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(3).Width = 68.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(4).Label = "성"
        Me.sprJsd_당일퇴원명단.Columns.Get(4).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(4).Width = 22.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(5).Label = "나이"
        Me.sprJsd_당일퇴원명단.Columns.Get(5).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(5).Width = 40.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(6).Label = "생년월일"
        Me.sprJsd_당일퇴원명단.Columns.Get(6).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(6).Width = 80.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(7).Label = "입원일"
        Me.sprJsd_당일퇴원명단.Columns.Get(7).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(7).Width = 85.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(8).Label = "병실"
        Me.sprJsd_당일퇴원명단.Columns.Get(8).StyleName = "Static1192636137645077891717"
        Me.sprJsd_당일퇴원명단.Columns.Get(8).Width = 102.0!
        Me.sprJsd_당일퇴원명단.Columns.Get(9).Label = "과목"
        Me.sprJsd_당일퇴원명단.Columns.Get(9).Width = 111.0!
        Me.sprJsd_당일퇴원명단.DefaultStyleName = "Text1088636137645077881716"
        Me.sprJsd_당일퇴원명단.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.FilterBar.DefaultStyle.Locked = False
        Me.sprJsd_당일퇴원명단.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원명단.FilterBarHeaderStyle.Locked = False
        Me.sprJsd_당일퇴원명단.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJsd_당일퇴원명단.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원명단.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprJsd_당일퇴원명단.Protect = True
        Me.sprJsd_당일퇴원명단.RowHeader.Columns.Default.Resizable = False
        Me.sprJsd_당일퇴원명단.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_당일퇴원명단.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원명단.RowHeader.DefaultStyle.Locked = False
        Me.sprJsd_당일퇴원명단.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJsd_당일퇴원명단.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원명단.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_당일퇴원명단.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_당일퇴원명단.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJsd_당일퇴원명단.SheetCornerStyle.Locked = False
        Me.sprJsd_당일퇴원명단.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprJsd_당일퇴원명단.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJsd_당일퇴원명단.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprJsd_Sheet1
        '
        Me.sprJsd_Sheet1.Reset()
        Me.sprJsd_Sheet1.SheetName = "퇴원예정환자"
        Me.sprJsd_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJsd_Sheet1.ColumnCount = 11
        Me.sprJsd_Sheet1.ColumnHeader.RowCount = 2
        Me.sprJsd_Sheet1.RowCount = 1
        Me.sprJsd_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJsd_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "입원일자"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "입원시간"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "퇴원예정일"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "퇴원예정시간"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "진료실"
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 0).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 1).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 2).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 3).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 4).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 5).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 6).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 7).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 8).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 9).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 10).BackColor = System.Drawing.Color.White
        Me.sprJsd_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = " "
        Me.sprJsd_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJsd_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(0).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(0).Tag = "병실"
        Me.sprJsd_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(0).Width = 54.0!
        Me.sprJsd_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(1).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprJsd_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprJsd_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(2).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprJsd_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(2).Width = 76.0!
        Me.sprJsd_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(3).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(3).Tag = "유형"
        Me.sprJsd_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(3).Width = 38.0!
        Me.sprJsd_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(4).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(4).Tag = "성별"
        Me.sprJsd_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(4).Width = 38.0!
        Me.sprJsd_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(5).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprJsd_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(5).Width = 38.0!
        Me.sprJsd_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(6).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(6).Tag = "입원일자"
        Me.sprJsd_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(6).Width = 79.0!
        Me.sprJsd_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(7).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(7).Tag = "입원시간"
        Me.sprJsd_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(7).Width = 79.0!
        Me.sprJsd_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(8).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(8).Tag = "퇴원예정일"
        Me.sprJsd_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(8).Width = 79.0!
        Me.sprJsd_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(9).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(9).Tag = "퇴원예정시간"
        Me.sprJsd_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(9).Width = 85.0!
        Me.sprJsd_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJsd_Sheet1.Columns.Get(10).Label = " "
        Me.sprJsd_Sheet1.Columns.Get(10).Tag = "진료실"
        Me.sprJsd_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.DefaultStyle.Locked = False
        Me.sprJsd_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJsd_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJsd_Sheet1.Protect = True
        Me.sprJsd_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJsd_Sheet1.RowHeader.Columns.Get(0).Width = 28.0!
        Me.sprJsd_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJsd_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJsd_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJsd_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJsd_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmbSearch
        '
        Me.cmbSearch.DisplayMember = "Text"
        Me.cmbSearch.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSearch.FormattingEnabled = True
        Me.cmbSearch.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.cmbSearch.ItemHeight = 15
        Me.cmbSearch.Location = New System.Drawing.Point(30, 42)
        Me.cmbSearch.Name = "cmbSearch"
        Me.cmbSearch.Size = New System.Drawing.Size(121, 21)
        Me.cmbSearch.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbSearch.TabIndex = 28
        Me.cmbSearch.Visible = False
        '
        'frmSprTe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 229)
        Me.Controls.Add(Me.cmbSearch)
        Me.Controls.Add(Me.sprJsd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSprTe"
        Me.Text = "frmSprTe"
        CType(Me.sprJsd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTe.ResumeLayout(False)
        CType(Me.sprJsd_당일퇴원대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJsd_당일퇴원명단, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJsd_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sprJsd As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJsd_당일퇴원대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprJsd_당일퇴원명단 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmsTe As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 출력ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sprJsd_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmbSearch As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
