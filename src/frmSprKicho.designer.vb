Partial Class frmSprKicho
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprKicho = New FarPoint.Win.Spread.FpSpread()
        Me.sprKicho_기초검사 = New FarPoint.Win.Spread.SheetView()
        Me.sprKicho_예약환자 = New FarPoint.Win.Spread.SheetView()
        Me.sprKicho_자격확인내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprKicho_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprKicho_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.mnuKicho = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuKDel = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuKDelAll = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYeyak = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYJup = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYJupAll = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYCan = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYCanAll = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYGDconF = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYeyakChg = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuJaguk = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuJagukDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.txtJdChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        CType(Me.sprKicho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKicho_기초검사, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKicho_예약환자, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKicho_자격확인내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKicho_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKicho_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprKicho
        '
        Me.sprKicho.AccessibleDescription = "sprKicho, 예약(수술, 내시경, 초음파), Row 0, Column 0"
        Me.sprKicho.AllowDragDrop = True
        Me.sprKicho.AllowUserFormulas = True
        Me.sprKicho.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprKicho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprKicho.EditModeReplace = True
        Me.sprKicho.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprKicho.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprKicho.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprKicho.Location = New System.Drawing.Point(0, 0)
        Me.sprKicho.Name = "sprKicho"
        Me.sprKicho.RetainSelectionBlock = False
        Me.sprKicho.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprKicho_기초검사, Me.sprKicho_예약환자, Me.sprKicho_자격확인내역, Me.sprKicho_Sheet1, Me.sprKicho_Sheet2})
        Me.sprKicho.Size = New System.Drawing.Size(810, 184)
        Me.sprKicho.TabIndex = 25
        Me.sprKicho.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprKicho.TabStrip.DefaultSheetTab.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprKicho.TabStripInsertTab = False
        Me.sprKicho.TabStripRatio = 0.84748309541698R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("돋움", 8.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprKicho.TextTipAppearance = TipAppearance1
        Me.sprKicho.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprKicho.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprKicho.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprKicho.ActiveSheetIndex = 2
        '
        'sprKicho_기초검사
        '
        Me.sprKicho_기초검사.Reset()
        Me.sprKicho_기초검사.SheetName = "기초검사"
        Me.sprKicho_기초검사.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprKicho_기초검사.ColumnCount = 13
        Me.sprKicho_기초검사.RowCount = 1
        Me.sprKicho_기초검사.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprKicho_기초검사.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_기초검사.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_기초검사.ColumnFooter.DefaultStyle.Locked = False
        Me.sprKicho_기초검사.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_기초검사.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_기초검사.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_기초검사.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprKicho_기초검사.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprKicho_기초검사.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 0).Value = "검사일자"
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 1).Value = "시간"
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 2).Value = "체중"
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 3).Value = "체온"
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 4).Value = "혈압"
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 5).Value = "맥박"
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 6).Value = "신장"
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 7).Value = "혈당"
        Me.sprKicho_기초검사.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprKicho_기초검사.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_기초검사.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_기초검사.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_기초검사.ColumnHeader.DefaultStyle.Locked = False
        Me.sprKicho_기초검사.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_기초검사.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_기초검사.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprKicho_기초검사.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_기초검사.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(0).Label = "검사일자"
        Me.sprKicho_기초검사.Columns.Get(0).Tag = "검사일자"
        Me.sprKicho_기초검사.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(0).Width = 85.0!
        Me.sprKicho_기초검사.Columns.Get(1).CellType = TextCellType1
        Me.sprKicho_기초검사.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(1).Label = "시간"
        Me.sprKicho_기초검사.Columns.Get(1).Tag = "시간"
        Me.sprKicho_기초검사.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(1).Width = 60.0!
        Me.sprKicho_기초검사.Columns.Get(2).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(2).Label = "체중"
        Me.sprKicho_기초검사.Columns.Get(2).Tag = "kc1"
        Me.sprKicho_기초검사.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(2).Width = 59.0!
        Me.sprKicho_기초검사.Columns.Get(3).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(3).Label = "체온"
        Me.sprKicho_기초검사.Columns.Get(3).Tag = "kc2"
        Me.sprKicho_기초검사.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(3).Width = 58.0!
        Me.sprKicho_기초검사.Columns.Get(4).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(4).Label = "혈압"
        Me.sprKicho_기초검사.Columns.Get(4).Tag = "kc3"
        Me.sprKicho_기초검사.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(4).Width = 62.0!
        Me.sprKicho_기초검사.Columns.Get(5).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(5).Label = "맥박"
        Me.sprKicho_기초검사.Columns.Get(5).Tag = "kc4"
        Me.sprKicho_기초검사.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(5).Width = 69.0!
        Me.sprKicho_기초검사.Columns.Get(6).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(6).Label = "신장"
        Me.sprKicho_기초검사.Columns.Get(6).Tag = "kc5"
        Me.sprKicho_기초검사.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(6).Width = 77.0!
        Me.sprKicho_기초검사.Columns.Get(7).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(7).Label = "혈당"
        Me.sprKicho_기초검사.Columns.Get(7).Tag = "kc6"
        Me.sprKicho_기초검사.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(7).Width = 76.0!
        Me.sprKicho_기초검사.Columns.Get(8).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(8).Tag = "kc7"
        Me.sprKicho_기초검사.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(9).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(9).Tag = "kc8"
        Me.sprKicho_기초검사.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(10).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(10).Tag = "kc9"
        Me.sprKicho_기초검사.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(11).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(11).Tag = "kc10"
        Me.sprKicho_기초검사.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(12).CellType = TextCellType2
        Me.sprKicho_기초검사.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_기초검사.Columns.Get(12).Label = "UserName"
        Me.sprKicho_기초검사.Columns.Get(12).Tag = "UserName"
        Me.sprKicho_기초검사.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.Columns.Get(12).Width = 80.0!
        Me.sprKicho_기초검사.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.DefaultStyle.Locked = False
        Me.sprKicho_기초검사.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_기초검사.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_기초검사.FilterBar.DefaultStyle.Locked = False
        Me.sprKicho_기초검사.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprKicho_기초검사.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_기초검사.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_기초검사.FilterBarHeaderStyle.Locked = False
        Me.sprKicho_기초검사.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_기초검사.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_기초검사.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprKicho_기초검사.Protect = False
        Me.sprKicho_기초검사.RowHeader.Columns.Default.Resizable = False
        Me.sprKicho_기초검사.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_기초검사.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_기초검사.RowHeader.DefaultStyle.Locked = False
        Me.sprKicho_기초검사.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_기초검사.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_기초검사.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.sprKicho_기초검사.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_기초검사.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_기초검사.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_기초검사.SheetCornerStyle.Locked = False
        Me.sprKicho_기초검사.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprKicho_기초검사.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_기초검사.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprKicho_예약환자
        '
        Me.sprKicho_예약환자.Reset()
        Me.sprKicho_예약환자.SheetName = "자격확인내역"
        Me.sprKicho_예약환자.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprKicho_예약환자.ColumnCount = 9
        Me.sprKicho_예약환자.RowCount = 10
        Me.sprKicho_예약환자.ActiveColumnIndex = 8
        Me.sprKicho_예약환자.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_예약환자.ColumnFooter.Columns.Default.Width = 78.0!
        Me.sprKicho_예약환자.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_예약환자.ColumnFooter.DefaultStyle.Locked = False
        Me.sprKicho_예약환자.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_예약환자.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_예약환자.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_예약환자.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprKicho_예약환자.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprKicho_예약환자.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 1).Value = "등록일자"
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 2).Value = "종료일자"
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 3).Value = "특정"
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 4).Value = "공상"
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 5).Value = "종별"
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 6).Value = "등록번호"
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 7).Value = "상병기호1"
        Me.sprKicho_예약환자.ColumnHeader.Cells.Get(0, 8).Value = "상병기호2"
        Me.sprKicho_예약환자.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_예약환자.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.sprKicho_예약환자.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_예약환자.ColumnHeader.DefaultStyle.Locked = False
        Me.sprKicho_예약환자.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_예약환자.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_예약환자.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprKicho_예약환자.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_예약환자.Columns.Default.Width = 78.0!
        Me.sprKicho_예약환자.Columns.Get(0).CellType = TextCellType3
        Me.sprKicho_예약환자.Columns.Get(0).Label = "구분"
        Me.sprKicho_예약환자.Columns.Get(0).Tag = "구분"
        Me.sprKicho_예약환자.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(0).Width = 221.0!
        Me.sprKicho_예약환자.Columns.Get(1).CellType = TextCellType4
        Me.sprKicho_예약환자.Columns.Get(1).Label = "등록일자"
        Me.sprKicho_예약환자.Columns.Get(1).Tag = "등록일자"
        Me.sprKicho_예약환자.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(1).Width = 73.0!
        Me.sprKicho_예약환자.Columns.Get(2).CellType = TextCellType5
        Me.sprKicho_예약환자.Columns.Get(2).Label = "종료일자"
        Me.sprKicho_예약환자.Columns.Get(2).Tag = "종료일자"
        Me.sprKicho_예약환자.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(2).Width = 73.0!
        Me.sprKicho_예약환자.Columns.Get(3).CellType = TextCellType6
        Me.sprKicho_예약환자.Columns.Get(3).Label = "특정"
        Me.sprKicho_예약환자.Columns.Get(3).Tag = "특정"
        Me.sprKicho_예약환자.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(3).Width = 46.0!
        Me.sprKicho_예약환자.Columns.Get(4).CellType = TextCellType7
        Me.sprKicho_예약환자.Columns.Get(4).Label = "공상"
        Me.sprKicho_예약환자.Columns.Get(4).Tag = "공상"
        Me.sprKicho_예약환자.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(4).Width = 41.0!
        Me.sprKicho_예약환자.Columns.Get(5).CellType = TextCellType8
        Me.sprKicho_예약환자.Columns.Get(5).Label = "종별"
        Me.sprKicho_예약환자.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(5).Visible = False
        Me.sprKicho_예약환자.Columns.Get(5).Width = 66.0!
        Me.sprKicho_예약환자.Columns.Get(6).CellType = TextCellType9
        Me.sprKicho_예약환자.Columns.Get(6).Label = "등록번호"
        Me.sprKicho_예약환자.Columns.Get(6).Tag = "등록번호"
        Me.sprKicho_예약환자.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(6).Width = 189.0!
        Me.sprKicho_예약환자.Columns.Get(7).CellType = TextCellType10
        Me.sprKicho_예약환자.Columns.Get(7).Label = "상병기호1"
        Me.sprKicho_예약환자.Columns.Get(7).Tag = "상병기호1"
        Me.sprKicho_예약환자.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(7).Width = 70.0!
        Me.sprKicho_예약환자.Columns.Get(8).CellType = TextCellType11
        Me.sprKicho_예약환자.Columns.Get(8).Label = "상병기호2"
        Me.sprKicho_예약환자.Columns.Get(8).Tag = "상병기호2"
        Me.sprKicho_예약환자.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.Columns.Get(8).Width = 71.0!
        Me.sprKicho_예약환자.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.DefaultStyle.Locked = False
        Me.sprKicho_예약환자.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_예약환자.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_예약환자.FilterBar.DefaultStyle.Locked = False
        Me.sprKicho_예약환자.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprKicho_예약환자.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_예약환자.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_예약환자.FilterBarHeaderStyle.Locked = False
        Me.sprKicho_예약환자.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_예약환자.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_예약환자.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprKicho_예약환자.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.sprKicho_예약환자.Protect = True
        Me.sprKicho_예약환자.RowHeader.Columns.Default.Resizable = False
        Me.sprKicho_예약환자.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.sprKicho_예약환자.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_예약환자.RowHeader.DefaultStyle.Locked = False
        Me.sprKicho_예약환자.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_예약환자.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_예약환자.RowHeader.Visible = False
        Me.sprKicho_예약환자.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.sprKicho_예약환자.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_예약환자.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_예약환자.SheetCornerStyle.Locked = False
        Me.sprKicho_예약환자.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprKicho_예약환자.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_예약환자.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprKicho_자격확인내역
        '
        Me.sprKicho_자격확인내역.Reset()
        Me.sprKicho_자격확인내역.SheetName = "예약(진료, 예방접종, 검사)"
        Me.sprKicho_자격확인내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprKicho_자격확인내역.ColumnCount = 16
        Me.sprKicho_자격확인내역.RowCount = 10
        Me.sprKicho_자격확인내역.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprKicho_자격확인내역.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_자격확인내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_자격확인내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprKicho_자격확인내역.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_자격확인내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_자격확인내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_자격확인내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprKicho_자격확인내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprKicho_자격확인내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 0).Value = "초진"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 3).Value = "생년월일"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 4).Value = "예약일자"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 5).Value = "예약시간"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 6).Value = "예약사유"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 7).Value = "진료실"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 8).Value = "예약코드"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 9).Value = "등록일자"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 10).Value = "등록시간"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 11).Value = "유형"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 12).Value = "예약자"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 13).Value = "UserName"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 14).Value = "사유구분"
        Me.sprKicho_자격확인내역.ColumnHeader.Cells.Get(0, 15).Value = "auto"
        Me.sprKicho_자격확인내역.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_자격확인내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_자격확인내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_자격확인내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprKicho_자격확인내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_자격확인내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_자격확인내역.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprKicho_자격확인내역.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_자격확인내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(0).Label = "초진"
        Me.sprKicho_자격확인내역.Columns.Get(0).Tag = "초진"
        Me.sprKicho_자격확인내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(0).Width = 32.0!
        Me.sprKicho_자격확인내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_자격확인내역.Columns.Get(1).Label = "수진자명"
        Me.sprKicho_자격확인내역.Columns.Get(1).Tag = "수진자명"
        Me.sprKicho_자격확인내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(1).Width = 72.0!
        Me.sprKicho_자격확인내역.Columns.Get(2).CellType = TextCellType12
        Me.sprKicho_자격확인내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(2).Label = "차트번호"
        Me.sprKicho_자격확인내역.Columns.Get(2).Tag = "차트번호"
        Me.sprKicho_자격확인내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(2).Width = 72.0!
        Me.sprKicho_자격확인내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(3).Label = "생년월일"
        Me.sprKicho_자격확인내역.Columns.Get(3).Tag = "생년월일"
        Me.sprKicho_자격확인내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(3).Width = 87.0!
        Me.sprKicho_자격확인내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(4).Label = "예약일자"
        Me.sprKicho_자격확인내역.Columns.Get(4).Tag = "예약일자"
        Me.sprKicho_자격확인내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(4).Width = 75.0!
        Me.sprKicho_자격확인내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(5).Label = "예약시간"
        Me.sprKicho_자격확인내역.Columns.Get(5).Tag = "예약시간"
        Me.sprKicho_자격확인내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_자격확인내역.Columns.Get(6).Label = "예약사유"
        Me.sprKicho_자격확인내역.Columns.Get(6).Tag = "예약사유"
        Me.sprKicho_자격확인내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(6).Width = 322.0!
        Me.sprKicho_자격확인내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(7).Label = "진료실"
        Me.sprKicho_자격확인내역.Columns.Get(7).Tag = "진료실"
        Me.sprKicho_자격확인내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(7).Width = 47.0!
        Me.sprKicho_자격확인내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_자격확인내역.Columns.Get(8).Label = "예약코드"
        Me.sprKicho_자격확인내역.Columns.Get(8).Tag = "예약코드"
        Me.sprKicho_자격확인내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(8).Width = 61.0!
        Me.sprKicho_자격확인내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(9).Label = "등록일자"
        Me.sprKicho_자격확인내역.Columns.Get(9).Tag = "등록일자"
        Me.sprKicho_자격확인내역.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(9).Width = 75.0!
        Me.sprKicho_자격확인내역.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(10).Label = "등록시간"
        Me.sprKicho_자격확인내역.Columns.Get(10).Tag = "등록시간"
        Me.sprKicho_자격확인내역.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(11).Label = "유형"
        Me.sprKicho_자격확인내역.Columns.Get(11).Tag = "유형"
        Me.sprKicho_자격확인내역.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(11).Width = 33.0!
        Me.sprKicho_자격확인내역.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_자격확인내역.Columns.Get(12).Label = "예약자"
        Me.sprKicho_자격확인내역.Columns.Get(12).Tag = "예약자"
        Me.sprKicho_자격확인내역.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_자격확인내역.Columns.Get(13).Label = "UserName"
        Me.sprKicho_자격확인내역.Columns.Get(13).Tag = "UserName"
        Me.sprKicho_자격확인내역.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(13).Width = 77.0!
        Me.sprKicho_자격확인내역.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_자격확인내역.Columns.Get(14).Label = "사유구분"
        Me.sprKicho_자격확인내역.Columns.Get(14).Tag = "사유구분"
        Me.sprKicho_자격확인내역.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.Columns.Get(14).Width = 65.0!
        Me.sprKicho_자격확인내역.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_자격확인내역.Columns.Get(15).Label = "auto"
        Me.sprKicho_자격확인내역.Columns.Get(15).Tag = "auto"
        Me.sprKicho_자격확인내역.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.DefaultStyle.Locked = False
        Me.sprKicho_자격확인내역.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_자격확인내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_자격확인내역.FilterBar.DefaultStyle.Locked = False
        Me.sprKicho_자격확인내역.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprKicho_자격확인내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_자격확인내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_자격확인내역.FilterBarHeaderStyle.Locked = False
        Me.sprKicho_자격확인내역.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_자격확인내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_자격확인내역.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprKicho_자격확인내역.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.sprKicho_자격확인내역.Protect = True
        Me.sprKicho_자격확인내역.RowHeader.Columns.Default.Resizable = False
        Me.sprKicho_자격확인내역.RowHeader.Columns.Get(0).Width = 32.0!
        Me.sprKicho_자격확인내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_자격확인내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_자격확인내역.RowHeader.DefaultStyle.Locked = False
        Me.sprKicho_자격확인내역.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_자격확인내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_자격확인내역.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_자격확인내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_자격확인내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_자격확인내역.SheetCornerStyle.Locked = False
        Me.sprKicho_자격확인내역.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprKicho_자격확인내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_자격확인내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprKicho_Sheet1
        '
        Me.sprKicho_Sheet1.Reset()
        Me.sprKicho_Sheet1.SheetName = "예약(수술, 내시경, 초음파)"
        Me.sprKicho_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprKicho_Sheet1.ColumnCount = 15
        Me.sprKicho_Sheet1.RowCount = 10
        Me.sprKicho_Sheet1.ActiveColumnIndex = 5
        Me.sprKicho_Sheet1.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprKicho_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprKicho_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprKicho_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprKicho_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "수진자명"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "생년월일"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "예약일자"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "예약시간"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "예약사유"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "진료실"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "예약코드"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "등록일자"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "등록시간"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "유형"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "예약자"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "사유구분"
        Me.sprKicho_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "auto"
        Me.sprKicho_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprKicho_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet1.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprKicho_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet1.Columns.Get(0).Label = "수진자명"
        Me.sprKicho_Sheet1.Columns.Get(0).Tag = "수진자명"
        Me.sprKicho_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(0).Width = 72.0!
        Me.sprKicho_Sheet1.Columns.Get(1).CellType = TextCellType13
        Me.sprKicho_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprKicho_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprKicho_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(1).Width = 76.0!
        Me.sprKicho_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(2).Label = "생년월일"
        Me.sprKicho_Sheet1.Columns.Get(2).Tag = "생년월일"
        Me.sprKicho_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(2).Width = 104.0!
        Me.sprKicho_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(3).Label = "예약일자"
        Me.sprKicho_Sheet1.Columns.Get(3).Tag = "예약일자"
        Me.sprKicho_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(3).Width = 75.0!
        Me.sprKicho_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(4).Label = "예약시간"
        Me.sprKicho_Sheet1.Columns.Get(4).Tag = "예약시간"
        Me.sprKicho_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet1.Columns.Get(5).Label = "예약사유"
        Me.sprKicho_Sheet1.Columns.Get(5).Tag = "예약사유"
        Me.sprKicho_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(5).Width = 322.0!
        Me.sprKicho_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(6).Label = "진료실"
        Me.sprKicho_Sheet1.Columns.Get(6).Tag = "진료실"
        Me.sprKicho_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(6).Width = 47.0!
        Me.sprKicho_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet1.Columns.Get(7).Label = "예약코드"
        Me.sprKicho_Sheet1.Columns.Get(7).Tag = "예약코드"
        Me.sprKicho_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(7).Width = 61.0!
        Me.sprKicho_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(8).Label = "등록일자"
        Me.sprKicho_Sheet1.Columns.Get(8).Tag = "등록일자"
        Me.sprKicho_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(8).Width = 75.0!
        Me.sprKicho_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(9).Label = "등록시간"
        Me.sprKicho_Sheet1.Columns.Get(9).Tag = "등록시간"
        Me.sprKicho_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(10).Label = "유형"
        Me.sprKicho_Sheet1.Columns.Get(10).Tag = "유형"
        Me.sprKicho_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(10).Width = 33.0!
        Me.sprKicho_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet1.Columns.Get(11).Label = "예약자"
        Me.sprKicho_Sheet1.Columns.Get(11).Tag = "예약자"
        Me.sprKicho_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet1.Columns.Get(12).Label = "UserName"
        Me.sprKicho_Sheet1.Columns.Get(12).Tag = "UserName"
        Me.sprKicho_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(12).Width = 77.0!
        Me.sprKicho_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet1.Columns.Get(13).Label = "사유구분"
        Me.sprKicho_Sheet1.Columns.Get(13).Tag = "사유구분"
        Me.sprKicho_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.Columns.Get(13).Width = 65.0!
        Me.sprKicho_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet1.Columns.Get(14).Label = "auto"
        Me.sprKicho_Sheet1.Columns.Get(14).Tag = "auto"
        Me.sprKicho_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.DefaultStyle.Locked = False
        Me.sprKicho_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprKicho_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprKicho_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprKicho_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprKicho_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.sprKicho_Sheet1.Protect = True
        Me.sprKicho_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprKicho_Sheet1.RowHeader.Columns.Get(0).Width = 32.0!
        Me.sprKicho_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprKicho_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet1.SheetCornerStyle.Locked = False
        Me.sprKicho_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprKicho_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprKicho_Sheet2
        '
        Me.sprKicho_Sheet2.Reset()
        Me.sprKicho_Sheet2.SheetName = "예약(건강검진)"
        Me.sprKicho_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprKicho_Sheet2.ColumnCount = 15
        Me.sprKicho_Sheet2.RowCount = 10
        Me.sprKicho_Sheet2.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprKicho_Sheet2.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprKicho_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprKicho_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprKicho_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "수진자명"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "생년월일"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "예약일자"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "예약시간"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "예약사유"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "진료실"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "예약코드"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "등록일자"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "등록시간"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "유형"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 11).Value = "예약자"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 13).Value = "사유구분"
        Me.sprKicho_Sheet2.ColumnHeader.Cells.Get(0, 14).Value = "auto"
        Me.sprKicho_Sheet2.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprKicho_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprKicho_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet2.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprKicho_Sheet2.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprKicho_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet2.Columns.Get(0).Label = "수진자명"
        Me.sprKicho_Sheet2.Columns.Get(0).Tag = "수진자명"
        Me.sprKicho_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(0).Width = 72.0!
        Me.sprKicho_Sheet2.Columns.Get(1).CellType = TextCellType14
        Me.sprKicho_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(1).Label = "차트번호"
        Me.sprKicho_Sheet2.Columns.Get(1).Tag = "차트번호"
        Me.sprKicho_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(1).Width = 76.0!
        Me.sprKicho_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(2).Label = "생년월일"
        Me.sprKicho_Sheet2.Columns.Get(2).Tag = "생년월일"
        Me.sprKicho_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(2).Width = 104.0!
        Me.sprKicho_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(3).Label = "예약일자"
        Me.sprKicho_Sheet2.Columns.Get(3).Tag = "예약일자"
        Me.sprKicho_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(3).Width = 75.0!
        Me.sprKicho_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(4).Label = "예약시간"
        Me.sprKicho_Sheet2.Columns.Get(4).Tag = "예약시간"
        Me.sprKicho_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet2.Columns.Get(5).Label = "예약사유"
        Me.sprKicho_Sheet2.Columns.Get(5).Tag = "예약사유"
        Me.sprKicho_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(5).Width = 322.0!
        Me.sprKicho_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(6).Label = "진료실"
        Me.sprKicho_Sheet2.Columns.Get(6).Tag = "진료실"
        Me.sprKicho_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(6).Width = 47.0!
        Me.sprKicho_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet2.Columns.Get(7).Label = "예약코드"
        Me.sprKicho_Sheet2.Columns.Get(7).Tag = "예약코드"
        Me.sprKicho_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(7).Width = 61.0!
        Me.sprKicho_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(8).Label = "등록일자"
        Me.sprKicho_Sheet2.Columns.Get(8).Tag = "등록일자"
        Me.sprKicho_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(8).Width = 75.0!
        Me.sprKicho_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(9).Label = "등록시간"
        Me.sprKicho_Sheet2.Columns.Get(9).Tag = "등록시간"
        Me.sprKicho_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(10).Label = "유형"
        Me.sprKicho_Sheet2.Columns.Get(10).Tag = "유형"
        Me.sprKicho_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(10).Width = 33.0!
        Me.sprKicho_Sheet2.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet2.Columns.Get(11).Label = "예약자"
        Me.sprKicho_Sheet2.Columns.Get(11).Tag = "예약자"
        Me.sprKicho_Sheet2.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet2.Columns.Get(12).Label = "UserName"
        Me.sprKicho_Sheet2.Columns.Get(12).Tag = "UserName"
        Me.sprKicho_Sheet2.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(12).Width = 77.0!
        Me.sprKicho_Sheet2.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet2.Columns.Get(13).Label = "사유구분"
        Me.sprKicho_Sheet2.Columns.Get(13).Tag = "사유구분"
        Me.sprKicho_Sheet2.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.Columns.Get(13).Width = 65.0!
        Me.sprKicho_Sheet2.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKicho_Sheet2.Columns.Get(14).Label = "auto"
        Me.sprKicho_Sheet2.Columns.Get(14).Tag = "auto"
        Me.sprKicho_Sheet2.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.DefaultStyle.Locked = False
        Me.sprKicho_Sheet2.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKicho_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprKicho_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprKicho_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprKicho_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprKicho_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.sprKicho_Sheet2.Protect = True
        Me.sprKicho_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprKicho_Sheet2.RowHeader.Columns.Get(0).Width = 32.0!
        Me.sprKicho_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprKicho_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprKicho_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprKicho_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKicho_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKicho_Sheet2.SheetCornerStyle.Locked = False
        Me.sprKicho_Sheet2.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprKicho_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKicho_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuKicho, Me.mnuYeyak, Me.mnuJaguk})
        Me.MenuBar.Location = New System.Drawing.Point(264, 69)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(342, 25)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.MenuBar.TabIndex = 112
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'mnuKicho
        '
        Me.mnuKicho.AutoExpandOnClick = True
        Me.mnuKicho.Name = "mnuKicho"
        Me.mnuKicho.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuKDel, Me.mnuKDelAll})
        Me.mnuKicho.Text = "기초검사팝업"
        '
        'mnuKDel
        '
        Me.mnuKDel.Name = "mnuKDel"
        Me.mnuKDel.Text = "줄삭제"
        '
        'mnuKDelAll
        '
        Me.mnuKDelAll.Name = "mnuKDelAll"
        Me.mnuKDelAll.Text = "모두삭제"
        '
        'mnuYeyak
        '
        Me.mnuYeyak.AutoExpandOnClick = True
        Me.mnuYeyak.Name = "mnuYeyak"
        Me.mnuYeyak.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuYJup, Me.mnuYJupAll, Me.mnuYCan, Me.mnuYCanAll, Me.mnuYGDconF, Me.mnuYeyakChg})
        Me.mnuYeyak.Text = "예약팝업"
        '
        'mnuYJup
        '
        Me.mnuYJup.Name = "mnuYJup"
        Me.mnuYJup.Text = "접수(선택한자료만)"
        '
        'mnuYJupAll
        '
        Me.mnuYJupAll.Name = "mnuYJupAll"
        Me.mnuYJupAll.Text = "모두접수"
        '
        'mnuYCan
        '
        Me.mnuYCan.Name = "mnuYCan"
        Me.mnuYCan.Text = "예약취소(선택한자료만)"
        '
        'mnuYCanAll
        '
        Me.mnuYCanAll.Name = "mnuYCanAll"
        Me.mnuYCanAll.Text = "모두예약취소"
        '
        'mnuYGDconF
        '
        Me.mnuYGDconF.Name = "mnuYGDconF"
        Me.mnuYGDconF.Text = "굿닥환자 내원확인"
        '
        'mnuYeyakChg
        '
        Me.mnuYeyakChg.Name = "mnuYeyakChg"
        Me.mnuYeyakChg.Text = "예약변경"
        Me.mnuYeyakChg.Visible = False
        '
        'mnuJaguk
        '
        Me.mnuJaguk.AutoExpandOnClick = True
        Me.mnuJaguk.Name = "mnuJaguk"
        Me.mnuJaguk.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuJagukDelete})
        Me.mnuJaguk.Text = "자격팝업"
        '
        'mnuJagukDelete
        '
        Me.mnuJagukDelete.Name = "mnuJagukDelete"
        Me.mnuJagukDelete.Text = "해당자격확인삭제"
        '
        'txtJdChart
        '
        Me.txtJdChart.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtJdChart.Border.Class = "TextBoxBorder"
        Me.txtJdChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJdChart.Location = New System.Drawing.Point(45, 3)
        Me.txtJdChart.Name = "txtJdChart"
        Me.txtJdChart.PreventEnterBeep = True
        Me.txtJdChart.Size = New System.Drawing.Size(71, 21)
        Me.txtJdChart.TabIndex = 113
        Me.txtJdChart.Visible = False
        '
        'frmSprKicho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(810, 184)
        Me.Controls.Add(Me.txtJdChart)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.sprKicho)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSprKicho"
        Me.Text = "frmSprKicho"
        CType(Me.sprKicho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKicho_기초검사, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKicho_예약환자, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKicho_자격확인내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKicho_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKicho_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
