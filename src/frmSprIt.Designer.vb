<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSprIt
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
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1038636137645808413500", "DataAreaDefault")
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1094636137645808423501", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1210636137645808423501")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1877636137645808843525", "DataAreaDefault")
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer12 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.txtIbSearch2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbSearch1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprIt = New FarPoint.Win.Spread.FpSpread()
        Me.cmsIb = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.출력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprIt_당일입원대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprIt_당일입원명단 = New FarPoint.Win.Spread.SheetView()
        Me.sprIt_재원현황 = New FarPoint.Win.Spread.SheetView()
        Me.tsmIbDaegiCancel = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.sprIt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsIb.SuspendLayout()
        CType(Me.sprIt_당일입원대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprIt_당일입원명단, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprIt_재원현황, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtIbSearch2
        '
        '
        '
        '
        Me.txtIbSearch2.Border.Class = "TextBoxBorder"
        Me.txtIbSearch2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbSearch2.Location = New System.Drawing.Point(153, 31)
        Me.txtIbSearch2.Name = "txtIbSearch2"
        Me.txtIbSearch2.PreventEnterBeep = True
        Me.txtIbSearch2.Size = New System.Drawing.Size(71, 21)
        Me.txtIbSearch2.TabIndex = 12
        Me.txtIbSearch2.Visible = False
        '
        'txtIbSearch1
        '
        '
        '
        '
        Me.txtIbSearch1.Border.Class = "TextBoxBorder"
        Me.txtIbSearch1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbSearch1.Location = New System.Drawing.Point(35, 31)
        Me.txtIbSearch1.Name = "txtIbSearch1"
        Me.txtIbSearch1.PreventEnterBeep = True
        Me.txtIbSearch1.Size = New System.Drawing.Size(71, 21)
        Me.txtIbSearch1.TabIndex = 11
        Me.txtIbSearch1.Visible = False
        '
        'sprIt
        '
        Me.sprIt.AccessibleDescription = "FpSpread1, 당일입원대기, Row 0, Column 0, "
        Me.sprIt.AllowDragDrop = True
        Me.sprIt.AllowUserFormulas = True
        Me.sprIt.ContextMenuStrip = Me.cmsIb
        Me.sprIt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprIt.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprIt.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprIt.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprIt.Location = New System.Drawing.Point(0, 0)
        Me.sprIt.Name = "sprIt"
        NamedStyle1.BackColor = System.Drawing.Color.Empty
        NamedStyle1.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle1.ForeColor = System.Drawing.Color.Empty
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        NamedStyle12.BackColor = System.Drawing.Color.Empty
        TextCellType1.Static = True
        NamedStyle12.CellType = TextCellType1
        NamedStyle12.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle12.ForeColor = System.Drawing.Color.Empty
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle12.Parent = "DataAreaDefault"
        NamedStyle12.Renderer = TextCellType1
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.BackColor = System.Drawing.Color.Empty
        TextCellType2.Static = True
        NamedStyle13.CellType = TextCellType2
        NamedStyle13.ForeColor = System.Drawing.Color.Empty
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle13.Renderer = TextCellType2
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.BackColor = System.Drawing.Color.Empty
        NamedStyle14.ForeColor = System.Drawing.Color.Empty
        NamedStyle14.Parent = "DataAreaDefault"
        Me.sprIt.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle12, NamedStyle13, NamedStyle14})
        Me.sprIt.RetainSelectionBlock = False
        Me.sprIt.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprIt_당일입원대기, Me.sprIt_당일입원명단, Me.sprIt_재원현황})
        Me.sprIt.Size = New System.Drawing.Size(677, 184)
        Me.sprIt.TabIndex = 10
        Me.sprIt.TabStrip.DefaultSheetTab.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprIt.TabStripInsertTab = False
        Me.sprIt.TabStripRatio = 0.674900398406375R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("돋움", 8.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprIt.TextTipAppearance = TipAppearance1
        Me.sprIt.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprIt.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer12.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer12.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer12.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprIt.VerticalScrollBar.Renderer = FlatScrollBarRenderer12
        Me.sprIt.SetActiveViewport(0, 1, 0)
        Me.sprIt.SetActiveViewport(1, -1, -1)
        Me.sprIt.SetActiveViewport(2, -1, -1)
        '
        'cmsIb
        '
        Me.cmsIb.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.출력ToolStripMenuItem, Me.tsmIbDaegiCancel})
        Me.cmsIb.Name = "cmsIb"
        Me.cmsIb.Size = New System.Drawing.Size(181, 70)
        '
        '출력ToolStripMenuItem
        '
        Me.출력ToolStripMenuItem.Name = "출력ToolStripMenuItem"
        Me.출력ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.출력ToolStripMenuItem.Text = "출력"
        '
        'sprIt_당일입원대기
        '
        Me.sprIt_당일입원대기.Reset()
        Me.sprIt_당일입원대기.SheetName = "당일입원대기"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprIt_당일입원대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprIt_당일입원대기.ColumnCount = 12
        Me.sprIt_당일입원대기.RowCount = 0
        Me.sprIt_당일입원대기.ActiveColumnIndex = -1
        Me.sprIt_당일입원대기.ActiveRowIndex = -1
        Me.sprIt_당일입원대기.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprIt_당일입원대기.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_당일입원대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprIt_당일입원대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprIt_당일입원대기.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprIt_당일입원대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 3).Value = "시간"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 4).Value = "진료실"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 7).Value = "생년월일"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 8).Value = "사유"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 9).Value = "종별"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 10).Value = "날짜"
        Me.sprIt_당일입원대기.ColumnHeader.Cells.Get(0, 11).Value = "과목"
        Me.sprIt_당일입원대기.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_당일입원대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_당일입원대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprIt_당일입원대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprIt_당일입원대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원대기.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprIt_당일입원대기.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_당일입원대기.Columns.Get(0).Label = "차트번호"
        Me.sprIt_당일입원대기.Columns.Get(0).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원대기.Columns.Get(0).Width = 74.0!
        Me.sprIt_당일입원대기.Columns.Get(1).Label = "유형"
        Me.sprIt_당일입원대기.Columns.Get(1).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원대기.Columns.Get(1).Width = 42.0!
        Me.sprIt_당일입원대기.Columns.Get(2).Label = "수진자명"
        Me.sprIt_당일입원대기.Columns.Get(3).Label = "시간"
        Me.sprIt_당일입원대기.Columns.Get(3).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원대기.Columns.Get(3).Width = 54.0!
        Me.sprIt_당일입원대기.Columns.Get(4).Label = "진료실"
        Me.sprIt_당일입원대기.Columns.Get(4).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원대기.Columns.Get(4).Width = 46.0!
        Me.sprIt_당일입원대기.Columns.Get(5).Label = "성"
        Me.sprIt_당일입원대기.Columns.Get(5).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원대기.Columns.Get(5).Width = 22.0!
        Me.sprIt_당일입원대기.Columns.Get(6).Label = "나이"
        Me.sprIt_당일입원대기.Columns.Get(6).Width = 37.0!
        Me.sprIt_당일입원대기.Columns.Get(7).Label = "생년월일"
        Me.sprIt_당일입원대기.Columns.Get(7).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원대기.Columns.Get(7).Width = 80.0!
        Me.sprIt_당일입원대기.Columns.Get(8).Label = "사유"
        Me.sprIt_당일입원대기.Columns.Get(8).Width = 205.0!
        Me.sprIt_당일입원대기.Columns.Get(9).Label = "종별"
        Me.sprIt_당일입원대기.Columns.Get(9).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원대기.Columns.Get(9).Width = 40.0!
        Me.sprIt_당일입원대기.Columns.Get(10).Label = "날짜"
        Me.sprIt_당일입원대기.Columns.Get(10).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원대기.Columns.Get(10).Width = 81.0!
        Me.sprIt_당일입원대기.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprIt_당일입원대기.Columns.Get(11).Label = "과목"
        Me.sprIt_당일입원대기.Columns.Get(11).Tag = "과목"
        Me.sprIt_당일입원대기.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprIt_당일입원대기.Columns.Get(11).Width = 115.0!
        Me.sprIt_당일입원대기.DefaultStyleName = "Static1094636137645808423501"
        Me.sprIt_당일입원대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.FilterBar.DefaultStyle.Locked = False
        Me.sprIt_당일입원대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원대기.FilterBarHeaderStyle.Locked = False
        Me.sprIt_당일입원대기.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprIt_당일입원대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원대기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprIt_당일입원대기.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprIt_당일입원대기.PrintInfo.JobName = "Over V&ertical Lines Only"
        Me.sprIt_당일입원대기.Protect = False
        Me.sprIt_당일입원대기.RowHeader.Columns.Default.Resizable = False
        Me.sprIt_당일입원대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_당일입원대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원대기.RowHeader.DefaultStyle.Locked = False
        Me.sprIt_당일입원대기.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprIt_당일입원대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원대기.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.sprIt_당일입원대기.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_당일입원대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원대기.SheetCornerStyle.Locked = False
        Me.sprIt_당일입원대기.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprIt_당일입원대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprIt_당일입원명단
        '
        Me.sprIt_당일입원명단.Reset()
        Me.sprIt_당일입원명단.SheetName = "당일입원명단"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprIt_당일입원명단.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprIt_당일입원명단.ColumnCount = 10
        Me.sprIt_당일입원명단.RowCount = 0
        Me.sprIt_당일입원명단.ActiveColumnIndex = -1
        Me.sprIt_당일입원명단.ActiveRowIndex = -1
        Me.sprIt_당일입원명단.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprIt_당일입원명단.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_당일입원명단.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.ColumnFooter.DefaultStyle.Locked = False
        Me.sprIt_당일입원명단.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원명단.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprIt_당일입원명단.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprIt_당일입원명단.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 3).Value = "입원일"
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 7).Value = "진료실"
        Me.sprIt_당일입원명단.ColumnHeader.Cells.Get(0, 8).Value = "병실"
        Me.sprIt_당일입원명단.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_당일입원명단.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_당일입원명단.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원명단.ColumnHeader.DefaultStyle.Locked = False
        Me.sprIt_당일입원명단.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprIt_당일입원명단.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원명단.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprIt_당일입원명단.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_당일입원명단.Columns.Get(0).Label = "차트번호"
        Me.sprIt_당일입원명단.Columns.Get(0).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원명단.Columns.Get(0).Width = 75.0!
        Me.sprIt_당일입원명단.Columns.Get(1).Label = "유형"
        Me.sprIt_당일입원명단.Columns.Get(1).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원명단.Columns.Get(1).Width = 43.0!
        Me.sprIt_당일입원명단.Columns.Get(2).Label = "수진자명"
        Me.sprIt_당일입원명단.Columns.Get(3).Label = "입원일"
        Me.sprIt_당일입원명단.Columns.Get(3).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원명단.Columns.Get(3).Width = 80.0!
        Me.sprIt_당일입원명단.Columns.Get(4).Label = "성"
        Me.sprIt_당일입원명단.Columns.Get(4).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원명단.Columns.Get(4).Width = 22.0!
        Me.sprIt_당일입원명단.Columns.Get(5).Label = "나이"
        Me.sprIt_당일입원명단.Columns.Get(5).Width = 37.0!
        Me.sprIt_당일입원명단.Columns.Get(6).Label = "생년월일"
        Me.sprIt_당일입원명단.Columns.Get(6).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원명단.Columns.Get(6).Width = 80.0!
        Me.sprIt_당일입원명단.Columns.Get(7).Label = "진료실"
        Me.sprIt_당일입원명단.Columns.Get(7).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원명단.Columns.Get(7).Width = 45.0!
        Me.sprIt_당일입원명단.Columns.Get(8).Label = "병실"
        Me.sprIt_당일입원명단.Columns.Get(8).StyleName = "Static1210636137645808423501"
        Me.sprIt_당일입원명단.Columns.Get(8).Width = 110.0!
        Me.sprIt_당일입원명단.Columns.Get(9).Width = 230.0!
        Me.sprIt_당일입원명단.DefaultStyleName = "Static1094636137645808423501"
        Me.sprIt_당일입원명단.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.FilterBar.DefaultStyle.Locked = False
        Me.sprIt_당일입원명단.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원명단.FilterBarHeaderStyle.Locked = False
        Me.sprIt_당일입원명단.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprIt_당일입원명단.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원명단.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprIt_당일입원명단.Protect = True
        Me.sprIt_당일입원명단.RowHeader.Columns.Default.Resizable = False
        Me.sprIt_당일입원명단.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_당일입원명단.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원명단.RowHeader.DefaultStyle.Locked = False
        Me.sprIt_당일입원명단.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprIt_당일입원명단.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원명단.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_당일입원명단.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_당일입원명단.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_당일입원명단.SheetCornerStyle.Locked = False
        Me.sprIt_당일입원명단.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprIt_당일입원명단.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_당일입원명단.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprIt_재원현황
        '
        Me.sprIt_재원현황.Reset()
        Me.sprIt_재원현황.SheetName = "재원현황"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprIt_재원현황.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprIt_재원현황.ColumnCount = 10
        Me.sprIt_재원현황.RowCount = 0
        Me.sprIt_재원현황.ActiveColumnIndex = -1
        Me.sprIt_재원현황.ActiveRowIndex = -1
        Me.sprIt_재원현황.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprIt_재원현황.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_재원현황.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.ColumnFooter.DefaultStyle.Locked = False
        Me.sprIt_재원현황.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_재원현황.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprIt_재원현황.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprIt_재원현황.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 3).Value = "입원일"
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 7).Value = "진료실"
        Me.sprIt_재원현황.ColumnHeader.Cells.Get(0, 8).Value = "병실"
        Me.sprIt_재원현황.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_재원현황.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_재원현황.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_재원현황.ColumnHeader.DefaultStyle.Locked = False
        Me.sprIt_재원현황.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprIt_재원현황.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_재원현황.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprIt_재원현황.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[Default]
        Me.sprIt_재원현황.Columns.Get(0).Label = "차트번호"
        Me.sprIt_재원현황.Columns.Get(0).StyleName = "Static1210636137645808423501"
        Me.sprIt_재원현황.Columns.Get(0).Width = 75.0!
        Me.sprIt_재원현황.Columns.Get(1).Label = "유형"
        Me.sprIt_재원현황.Columns.Get(1).StyleName = "Static1210636137645808423501"
        Me.sprIt_재원현황.Columns.Get(1).Width = 43.0!
        Me.sprIt_재원현황.Columns.Get(2).Label = "수진자명"
        Me.sprIt_재원현황.Columns.Get(3).Label = "입원일"
        Me.sprIt_재원현황.Columns.Get(3).StyleName = "Static1210636137645808423501"
        Me.sprIt_재원현황.Columns.Get(3).Width = 80.0!
        Me.sprIt_재원현황.Columns.Get(4).Label = "성"
        Me.sprIt_재원현황.Columns.Get(4).StyleName = "Static1210636137645808423501"
        Me.sprIt_재원현황.Columns.Get(4).Width = 22.0!
        Me.sprIt_재원현황.Columns.Get(5).Label = "나이"
        Me.sprIt_재원현황.Columns.Get(5).StyleName = "Static1210636137645808423501"
        Me.sprIt_재원현황.Columns.Get(5).Width = 37.0!
        Me.sprIt_재원현황.Columns.Get(6).Label = "생년월일"
        Me.sprIt_재원현황.Columns.Get(6).StyleName = "Static1210636137645808423501"
        Me.sprIt_재원현황.Columns.Get(6).Width = 80.0!
        Me.sprIt_재원현황.Columns.Get(7).Label = "진료실"
        Me.sprIt_재원현황.Columns.Get(7).StyleName = "Static1210636137645808423501"
        Me.sprIt_재원현황.Columns.Get(7).Width = 45.0!
        Me.sprIt_재원현황.Columns.Get(8).Label = "병실"
        Me.sprIt_재원현황.Columns.Get(8).Width = 110.0!
        Me.sprIt_재원현황.Columns.Get(9).Width = 151.0!
        Me.sprIt_재원현황.DefaultStyleName = "Static1094636137645808423501"
        Me.sprIt_재원현황.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.FilterBar.DefaultStyle.Locked = False
        Me.sprIt_재원현황.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_재원현황.FilterBarHeaderStyle.Locked = False
        Me.sprIt_재원현황.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprIt_재원현황.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_재원현황.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprIt_재원현황.Protect = True
        Me.sprIt_재원현황.RowHeader.Columns.Default.Resizable = False
        Me.sprIt_재원현황.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_재원현황.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_재원현황.RowHeader.DefaultStyle.Locked = False
        Me.sprIt_재원현황.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprIt_재원현황.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_재원현황.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprIt_재원현황.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprIt_재원현황.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprIt_재원현황.SheetCornerStyle.Locked = False
        Me.sprIt_재원현황.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprIt_재원현황.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprIt_재원현황.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tsmIbDaegiCancel
        '
        Me.tsmIbDaegiCancel.Name = "tsmIbDaegiCancel"
        Me.tsmIbDaegiCancel.Size = New System.Drawing.Size(180, 22)
        Me.tsmIbDaegiCancel.Text = "입원대기 취소"
        '
        'frmSprIt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 184)
        Me.Controls.Add(Me.txtIbSearch2)
        Me.Controls.Add(Me.txtIbSearch1)
        Me.Controls.Add(Me.sprIt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSprIt"
        Me.Text = "frmSprIbwon"
        CType(Me.sprIt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsIb.ResumeLayout(False)
        CType(Me.sprIt_당일입원대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprIt_당일입원명단, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprIt_재원현황, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtIbSearch2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIbSearch1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprIt As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprIt_당일입원대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprIt_당일입원명단 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprIt_재원현황 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmsIb As ContextMenuStrip
    Friend WithEvents 출력ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsmIbDaegiCancel As ToolStripMenuItem
End Class
