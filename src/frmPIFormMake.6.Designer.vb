Partial Public Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()

        Dim celltype18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim scrollbarrenderer11 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim celltype21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim celltype28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim imagecelltype1 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPIFormMake))
        Dim imagecelltype2 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype3 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype4 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype5 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype6 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype7 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype8 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype9 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype10 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype11 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype12 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype13 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype14 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype15 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype16 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype17 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype18 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype19 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim imagecelltype20 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim scrollbarrenderer12 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim namedstyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color908636317567214470042", "DataAreaDefault")
        Dim namedstyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text972636317567214480042", "DataAreaDefault")
        Dim celltype29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedstyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1091636317567214500043")
        Dim namedstyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1139636317567214510044")
        Dim celltype30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedstyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1194636317567214520044")
        Dim celltype31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedstyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1230636317567214540046")
        Dim celltype32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim tipappearance5 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim scrollbarrenderer13 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim selectionrenderer3 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim inputmap25 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputmap26 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputmap27 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputmap28 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputmap29 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputmap30 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항목"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Type"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Input Type"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Row"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Col"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "크기"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "xmlIndex"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Items"
        Me.sprAttribute_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        celltype18.Static = True
        Me.sprAttribute_Sheet1.Columns.Get(0).CellType = celltype18
        Me.sprAttribute_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(0).Label = "항목"
        Me.sprAttribute_Sheet1.Columns.Get(0).TabStop = True
        Me.sprAttribute_Sheet1.Columns.Get(0).Tag = "Name"
        Me.sprAttribute_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(0).Width = 89.0!
        celltype19.Static = True
        Me.sprAttribute_Sheet1.Columns.Get(1).CellType = celltype19
        Me.sprAttribute_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprAttribute_Sheet1.Columns.Get(1).TabStop = True
        Me.sprAttribute_Sheet1.Columns.Get(1).Tag = "Myung"
        Me.sprAttribute_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(1).Width = 89.0!
        Me.sprAttribute_Sheet1.Columns.Get(2).Label = "Type"
        Me.sprAttribute_Sheet1.Columns.Get(2).StyleName = "Static1079636317565066677195"
        Me.sprAttribute_Sheet1.Columns.Get(2).Tag = "Type"
        Me.sprAttribute_Sheet1.Columns.Get(2).Width = 58.0!
        Me.sprAttribute_Sheet1.Columns.Get(3).Label = "Input Type"
        Me.sprAttribute_Sheet1.Columns.Get(3).StyleName = "Static1079636317565066677195"
        Me.sprAttribute_Sheet1.Columns.Get(3).Tag = "InputType"
        Me.sprAttribute_Sheet1.Columns.Get(3).Width = 68.0!
        Me.sprAttribute_Sheet1.Columns.Get(4).Label = "Row"
        Me.sprAttribute_Sheet1.Columns.Get(4).StyleName = "Static1180636317565066707197"
        Me.sprAttribute_Sheet1.Columns.Get(4).Tag = "Row"
        Me.sprAttribute_Sheet1.Columns.Get(4).Width = 34.0!
        Me.sprAttribute_Sheet1.Columns.Get(5).Label = "Col"
        Me.sprAttribute_Sheet1.Columns.Get(5).StyleName = "Static1180636317565066707197"
        Me.sprAttribute_Sheet1.Columns.Get(5).Tag = "Col"
        Me.sprAttribute_Sheet1.Columns.Get(5).Width = 30.0!
        celltype20.Static = True
        Me.sprAttribute_Sheet1.Columns.Get(6).CellType = celltype20
        Me.sprAttribute_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprAttribute_Sheet1.Columns.Get(6).Label = "크기"
        Me.sprAttribute_Sheet1.Columns.Get(6).Tag = "Size"
        Me.sprAttribute_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(6).Width = 47.0!
        Me.sprAttribute_Sheet1.Columns.Get(7).Label = "xmlIndex"
        Me.sprAttribute_Sheet1.Columns.Get(7).StyleName = "Static1180636317565066707197"
        Me.sprAttribute_Sheet1.Columns.Get(7).Tag = "xmlIndex"
        Me.sprAttribute_Sheet1.Columns.Get(7).Width = 58.0!
        Me.sprAttribute_Sheet1.Columns.Get(8).Label = "Items"
        Me.sprAttribute_Sheet1.Columns.Get(8).StyleName = "Static1329636317565066757199"
        Me.sprAttribute_Sheet1.Columns.Get(8).Tag = "Items"
        Me.sprAttribute_Sheet1.DefaultStyleName = "Text952636317565066657194"
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttribute_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.Visible = False
        Me.sprAttribute_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.sprAttribute_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.sprAttribute_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAttribute_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprAttribute_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel2)
        Me.TabControl2.Controls.Add(Me.TabControlPanel1)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl2.Location = New System.Drawing.Point(0, 36)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(327, 234)
        Me.TabControl2.TabIndex = 448
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLine
        Me.TabControl2.Tabs.Add(Me.TabItem2)
        Me.TabControl2.Tabs.Add(Me.TabItem1)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.sprAttr)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(327, 208)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'sprAttr
        '
        Me.sprAttr.AccessibleDescription = "sprAttr, Sheet1, Row 0, Column 0, "
        Me.sprAttr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAttr.FocusRenderer = selectionrenderer3
        Me.sprAttr.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAttr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttr.HorizontalScrollBar.Name = ""
        Me.sprAttr.HorizontalScrollBar.Renderer = scrollbarrenderer11
        Me.sprAttr.Location = New System.Drawing.Point(1, 1)
        Me.sprAttr.Name = "sprAttr"
        Me.sprAttr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttr_Sheet1})
        Me.sprAttr.Size = New System.Drawing.Size(325, 206)
        Me.sprAttr.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprAttr.TabIndex = 385
        '
        'sprAttr_Sheet1
        '
        Me.sprAttr_Sheet1.Reset()
        Me.sprAttr_Sheet1.SheetName = "Sheet1"
        Me.sprAttr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttr_Sheet1.ColumnCount = 8
        Me.sprAttr_Sheet1.RowCount = 10
        Me.sprAttr_Sheet1.RowHeader.ColumnCount = 0
        Me.sprAttr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprAttr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항목"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Type"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "InputType"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "크기"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "MultiLine"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Enc"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "BaseText"
        Me.sprAttr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.Columns.Get(0).CellType = celltype21
        Me.sprAttr_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr_Sheet1.Columns.Get(0).Label = "항목"
        Me.sprAttr_Sheet1.Columns.Get(0).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(0).TabStop = False
        Me.sprAttr_Sheet1.Columns.Get(0).Tag = "Name"
        Me.sprAttr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprAttr_Sheet1.Columns.Get(1).CellType = celltype22
        Me.sprAttr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprAttr_Sheet1.Columns.Get(1).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(1).Tag = "Myung"
        Me.sprAttr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprAttr_Sheet1.Columns.Get(2).CellType = celltype23
        Me.sprAttr_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr_Sheet1.Columns.Get(2).Label = "Type"
        Me.sprAttr_Sheet1.Columns.Get(2).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(2).Tag = "Type"
        Me.sprAttr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(2).Width = 65.0!
        Me.sprAttr_Sheet1.Columns.Get(3).CellType = celltype24
        Me.sprAttr_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr_Sheet1.Columns.Get(3).Label = "InputType"
        Me.sprAttr_Sheet1.Columns.Get(3).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(3).Tag = "InputType"
        Me.sprAttr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(3).Width = 66.0!
        Me.sprAttr_Sheet1.Columns.Get(4).CellType = celltype25
        Me.sprAttr_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprAttr_Sheet1.Columns.Get(4).Label = "크기"
        Me.sprAttr_Sheet1.Columns.Get(4).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(4).Tag = "Size"
        Me.sprAttr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(4).Width = 39.0!
        Me.sprAttr_Sheet1.Columns.Get(5).CellType = celltype26
        Me.sprAttr_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(5).Label = "MultiLine"
        Me.sprAttr_Sheet1.Columns.Get(5).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(5).Tag = "MultiLine"
        Me.sprAttr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(5).Visible = False
        Me.sprAttr_Sheet1.Columns.Get(6).CellType = celltype27
        Me.sprAttr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(6).Label = "Enc"
        Me.sprAttr_Sheet1.Columns.Get(6).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(6).Tag = "Enc"
        Me.sprAttr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(6).Visible = False
        Me.sprAttr_Sheet1.Columns.Get(6).Width = 31.0!
        Me.sprAttr_Sheet1.Columns.Get(7).CellType = celltype28
        Me.sprAttr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(7).Label = "BaseText"
        Me.sprAttr_Sheet1.Columns.Get(7).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(7).Tag = "BaseText"
        Me.sprAttr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(7).Visible = False
        Me.sprAttr_Sheet1.Columns.Get(7).Width = 120.0!
        Me.sprAttr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprAttr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAttr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAttr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAttr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAttr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Attribute"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.sprImo)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(327, 208)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'sprImo
        '
        Me.sprImo.AccessibleDescription = ""
        Me.sprImo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprImo.Location = New System.Drawing.Point(1, 1)
        Me.sprImo.Name = "sprImo"
        Me.sprImo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprImo_Sheet1})
        Me.sprImo.Size = New System.Drawing.Size(325, 206)
        Me.sprImo.TabIndex = 444
        '
        'sprImo_Sheet1
        '
        Me.sprImo_Sheet1.Reset()
        Me.sprImo_Sheet1.SheetName = "Sheet1"
        Me.sprImo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprImo_Sheet1.ColumnCount = 5
        Me.sprImo_Sheet1.RowCount = 4
        imagecelltype1.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype1.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype1.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(0, 0).CellType = imagecelltype1
        Me.sprImo_Sheet1.Cells.Get(0, 0).Value = resources.GetObject("resource.Value")
        imagecelltype2.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype2.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype2.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(0, 1).CellType = imagecelltype2
        Me.sprImo_Sheet1.Cells.Get(0, 1).Value = resources.GetObject("resource.Value1")
        imagecelltype3.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype3.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype3.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(0, 2).CellType = imagecelltype3
        Me.sprImo_Sheet1.Cells.Get(0, 2).Value = resources.GetObject("resource.Value2")
        imagecelltype4.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype4.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype4.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(0, 3).CellType = imagecelltype4
        Me.sprImo_Sheet1.Cells.Get(0, 3).Value = resources.GetObject("resource.Value3")
        imagecelltype5.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype5.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype5.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(0, 4).CellType = imagecelltype5
        Me.sprImo_Sheet1.Cells.Get(0, 4).Value = resources.GetObject("resource.Value4")
        imagecelltype6.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype6.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype6.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(1, 0).CellType = imagecelltype6
        Me.sprImo_Sheet1.Cells.Get(1, 0).Value = resources.GetObject("resource.Value5")
        imagecelltype7.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype7.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype7.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(1, 1).CellType = imagecelltype7
        Me.sprImo_Sheet1.Cells.Get(1, 1).Value = resources.GetObject("resource.Value6")
        imagecelltype8.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype8.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype8.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(1, 2).CellType = imagecelltype8
        Me.sprImo_Sheet1.Cells.Get(1, 2).Value = resources.GetObject("resource.Value7")
        imagecelltype9.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype9.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype9.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(1, 3).CellType = imagecelltype9
        Me.sprImo_Sheet1.Cells.Get(1, 3).Value = resources.GetObject("resource.Value8")
        imagecelltype10.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype10.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype10.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(1, 4).CellType = imagecelltype10
        Me.sprImo_Sheet1.Cells.Get(1, 4).Value = resources.GetObject("resource.Value9")
        imagecelltype11.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype11.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype11.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(2, 0).CellType = imagecelltype11
        Me.sprImo_Sheet1.Cells.Get(2, 0).Value = resources.GetObject("resource.Value10")
        imagecelltype12.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype12.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype12.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(2, 1).CellType = imagecelltype12
        Me.sprImo_Sheet1.Cells.Get(2, 1).Value = resources.GetObject("resource.Value11")
        imagecelltype13.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype13.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype13.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(2, 2).CellType = imagecelltype13
        Me.sprImo_Sheet1.Cells.Get(2, 2).Value = resources.GetObject("resource.Value12")
        imagecelltype14.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype14.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype14.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(2, 3).CellType = imagecelltype14
        Me.sprImo_Sheet1.Cells.Get(2, 3).Value = resources.GetObject("resource.Value13")
        imagecelltype15.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype15.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype15.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(2, 4).CellType = imagecelltype15
        Me.sprImo_Sheet1.Cells.Get(2, 4).Value = resources.GetObject("resource.Value14")
        imagecelltype16.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype16.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype16.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(3, 0).CellType = imagecelltype16
        Me.sprImo_Sheet1.Cells.Get(3, 0).Value = resources.GetObject("resource.Value15")
        imagecelltype17.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype17.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype17.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(3, 1).CellType = imagecelltype17
        Me.sprImo_Sheet1.Cells.Get(3, 1).Value = resources.GetObject("resource.Value16")
        imagecelltype18.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype18.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype18.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(3, 2).CellType = imagecelltype18
        Me.sprImo_Sheet1.Cells.Get(3, 2).Value = resources.GetObject("resource.Value17")
        imagecelltype19.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype19.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype19.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(3, 3).CellType = imagecelltype19
        Me.sprImo_Sheet1.Cells.Get(3, 3).Value = resources.GetObject("resource.Value18")
        imagecelltype20.Style = FarPoint.Win.RenderStyle.Normal
        imagecelltype20.TransparencyColor = System.Drawing.Color.Empty
        imagecelltype20.TransparencyTolerance = 0
        Me.sprImo_Sheet1.Cells.Get(3, 4).CellType = imagecelltype20
        Me.sprImo_Sheet1.Cells.Get(3, 4).Value = resources.GetObject("resource.Value19")
        Me.sprImo_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprImo_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImo_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprImo_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprImo_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImo_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprImo_Sheet1.Columns.Get(0).Width = 32.0!
        Me.sprImo_Sheet1.Columns.Get(1).Width = 32.0!
        Me.sprImo_Sheet1.Columns.Get(2).Width = 32.0!
        Me.sprImo_Sheet1.Columns.Get(3).Width = 32.0!
        Me.sprImo_Sheet1.Columns.Get(4).Width = 32.0!
        Me.sprImo_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.DefaultStyle.Locked = False
        Me.sprImo_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprImo_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImo_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprImo_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprImo_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImo_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprImo_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprImo_Sheet1.Rows.Get(0).Height = 36.0!
        Me.sprImo_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprImo_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImo_Sheet1.Rows.Get(1).Height = 36.0!
        Me.sprImo_Sheet1.Rows.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprImo_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImo_Sheet1.Rows.Get(2).Height = 36.0!
        Me.sprImo_Sheet1.Rows.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprImo_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImo_Sheet1.Rows.Get(3).Height = 36.0!
        Me.sprImo_Sheet1.Rows.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprImo_Sheet1.Rows.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImo_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImo_Sheet1.SheetCornerStyle.Locked = False
        Me.sprImo_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Image"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelX1)
        Me.Panel3.Controls.Add(Me.btnDel)
        Me.Panel3.Controls.Add(Me.cmbYmd)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.dtpEymd)
        Me.Panel3.Controls.Add(Me.dtpSymd)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(327, 36)
        Me.Panel3.TabIndex = 446
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(9, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(40, 23)
        Me.LabelX1.TabIndex = 17
        Me.LabelX1.Text = "버전"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnDel
        '
        Me.btnDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDel.Location = New System.Drawing.Point(195, 6)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(52, 24)
        Me.btnDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDel.Symbol = ChrW(&HF00D)
        Me.btnDel.SymbolSize = 12.0!
        Me.btnDel.TabIndex = 16
        Me.btnDel.Tag = "0"
        Me.btnDel.Text = "삭제"
        '
        'cmbYmd
        '
        Me.cmbYmd.DisplayMember = "Text"
        Me.cmbYmd.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYmd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYmd.FormattingEnabled = True
        Me.cmbYmd.ItemHeight = 16
        Me.cmbYmd.Location = New System.Drawing.Point(55, 7)
        Me.cmbYmd.Name = "cmbYmd"
        Me.cmbYmd.Size = New System.Drawing.Size(133, 22)
        Me.cmbYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYmd.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "시작일자"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "종료일자"
        Me.Label2.Visible = False
        '
        'dtpEymd
        '
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEymd.Location = New System.Drawing.Point(181, 73)
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(104, 22)
        Me.dtpEymd.TabIndex = 3
        Me.dtpEymd.Visible = False
        '
        'dtpSymd
        '
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSymd.Location = New System.Drawing.Point(71, 73)
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(104, 22)
        Me.dtpSymd.TabIndex = 2
        Me.dtpSymd.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.sprProperty)
        Me.Panel2.Controls.Add(Me.lblRow)
        Me.Panel2.Controls.Add(Me.btnSummit)
        Me.Panel2.Controls.Add(Me.lblAttrName)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(823, 668)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(327, 232)
        Me.Panel2.TabIndex = 446
        '
        'sprProperty
        '
        Me.sprProperty.AccessibleDescription = ""
        Me.sprProperty.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.sprProperty.EditModeReplace = True
        Me.sprProperty.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProperty.HorizontalScrollBar.Name = ""
        scrollbarrenderer12.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        scrollbarrenderer12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        scrollbarrenderer12.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        scrollbarrenderer12.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprProperty.HorizontalScrollBar.Renderer = scrollbarrenderer12
        Me.sprProperty.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprProperty.Location = New System.Drawing.Point(0, 28)
        Me.sprProperty.Name = "sprProperty"
        namedstyle15.BackColor = System.Drawing.Color.Empty
        namedstyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        namedstyle15.ForeColor = System.Drawing.Color.Empty
        namedstyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedstyle15.Parent = "DataAreaDefault"
        namedstyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedstyle16.BackColor = System.Drawing.Color.Empty
        celltype29.MaxLength = 32000
        namedstyle16.CellType = celltype29
        namedstyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        namedstyle16.ForeColor = System.Drawing.Color.Empty
        namedstyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedstyle16.Parent = "DataAreaDefault"
        namedstyle16.Renderer = celltype29
        namedstyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedstyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(216, Byte), Integer))
        namedstyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        namedstyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedstyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedstyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(216, Byte), Integer))
        celltype30.Static = True
        namedstyle18.CellType = celltype30
        namedstyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        namedstyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        namedstyle18.Renderer = celltype30
        namedstyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedstyle19.BackColor = System.Drawing.Color.Empty
        celltype31.MaxLength = 200
        namedstyle19.CellType = celltype31
        namedstyle19.ForeColor = System.Drawing.Color.Empty
        namedstyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        namedstyle19.Renderer = celltype31
        namedstyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedstyle20.BackColor = System.Drawing.Color.Empty
        celltype32.Static = True
        namedstyle20.CellType = celltype32
        namedstyle20.ForeColor = System.Drawing.Color.Empty
        namedstyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        namedstyle20.Renderer = celltype32
        namedstyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProperty.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedstyle15, namedstyle16, namedstyle17, namedstyle18, namedstyle19, namedstyle20})
        Me.sprProperty.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprProperty_Sheet1})
        Me.sprProperty.Size = New System.Drawing.Size(327, 204)
        Me.sprProperty.TabIndex = 2
        Me.sprProperty.TabStripRatio = 0.6R
        tipappearance5.BackColor = System.Drawing.SystemColors.Info
        tipappearance5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        tipappearance5.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprProperty.TextTipAppearance = tipappearance5
        Me.sprProperty.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProperty.VerticalScrollBar.Name = ""
        scrollbarrenderer13.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        scrollbarrenderer13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        scrollbarrenderer13.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        scrollbarrenderer13.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprProperty.VerticalScrollBar.Renderer = scrollbarrenderer13
        Me.sprProperty.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.None)
        inputmap25.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.None)
        Me.sprProperty.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.Normal, inputmap25)
        inputmap26.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputmap26.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        Me.sprProperty.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.ReadOnly, inputmap26)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.None)
        inputmap27.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.None)
        Me.sprProperty.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.RowMode, inputmap27)
        inputmap28.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        Me.sprProperty.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.Normal, inputmap28)
        inputmap29.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputmap29.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        Me.sprProperty.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.ReadOnly, inputmap29)
        inputmap30.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        Me.sprProperty.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.RowMode, inputmap30)
        '
        'sprProperty_Sheet1
        '
        Me.sprProperty_Sheet1.Reset()
        Me.sprProperty_Sheet1.SheetName = "Sheet1"
        Me.sprProperty_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProperty_Sheet1.ColumnCount = 3
        Me.sprProperty_Sheet1.RowCount = 0
        Me.sprProperty_Sheet1.ActiveColumnIndex = -1
        Me.sprProperty_Sheet1.ActiveRowIndex = -1
        Me.sprProperty_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Property"
        Me.sprProperty_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Value"
        Me.sprProperty_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "순번"
        Me.sprProperty_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprProperty_Sheet1.Columns.Get(0).Label = "Property"
        Me.sprProperty_Sheet1.Columns.Get(0).StyleName = "Static1139636317567214510044"
        Me.sprProperty_Sheet1.Columns.Get(0).Tag = "Property"
        Me.sprProperty_Sheet1.Columns.Get(0).Width = 111.0!
        Me.sprProperty_Sheet1.Columns.Get(1).Label = "Value"
        Me.sprProperty_Sheet1.Columns.Get(1).StyleName = "Text1194636317567214520044"
        Me.sprProperty_Sheet1.Columns.Get(1).Tag = "Value"
        Me.sprProperty_Sheet1.Columns.Get(1).Width = 78.0!
        Me.sprProperty_Sheet1.Columns.Get(2).Label = "순번"
        Me.sprProperty_Sheet1.Columns.Get(2).StyleName = "Static1230636317567214540046"
        Me.sprProperty_Sheet1.Columns.Get(2).Tag = "순번"
        Me.sprProperty_Sheet1.Columns.Get(2).Width = 68.0!
        Me.sprProperty_Sheet1.DefaultStyleName = "Text972636317567214480042"
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprProperty_Sheet1.Protect = True
        Me.sprProperty_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprProperty_Sheet1.RowHeader.Columns.Get(0).Width = 32.0!
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.RowHeader.Visible = False
        Me.sprProperty_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.sprProperty_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.sprProperty_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.SheetCornerStyle.Locked = False
        Me.sprProperty_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprProperty_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'lblRow
        '
        Me.lblRow.AutoSize = True
        Me.lblRow.Location = New System.Drawing.Point(6, 19)
        Me.lblRow.Name = "lblRow"
        Me.lblRow.Size = New System.Drawing.Size(43, 12)
        Me.lblRow.TabIndex = 3
        Me.lblRow.Text = "lblRow"
        Me.lblRow.Visible = False
        '
        'btnSummit
        '
        Me.btnSummit.Location = New System.Drawing.Point(260, 3)
        Me.btnSummit.Name = "btnSummit"
        Me.btnSummit.Size = New System.Drawing.Size(51, 23)
        Me.btnSummit.TabIndex = 1
        Me.btnSummit.Text = "적용"
        Me.btnSummit.UseVisualStyleBackColor = True
        '
        'lblAttrName
        '
        Me.lblAttrName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAttrName.Location = New System.Drawing.Point(6, 6)
        Me.lblAttrName.Name = "lblAttrName"
        Me.lblAttrName.Size = New System.Drawing.Size(249, 16)
        Me.lblAttrName.TabIndex = 0
        Me.lblAttrName.Text = "lblAttrName"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'pnlMrFormList
        '
        Me.pnlMrFormList.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlMrFormList.Controls.Add(Me.sprFormList)
        Me.pnlMrFormList.Location = New System.Drawing.Point(603, 71)
        Me.pnlMrFormList.Name = "pnlMrFormList"
        Me.pnlMrFormList.Size = New System.Drawing.Size(224, 428)
        Me.pnlMrFormList.TabIndex = 450
        Me.pnlMrFormList.Visible = False
        '
        'sprFormList
        '
        Me.sprFormList.AccessibleDescription = "sprFormList, Sheet1, Row 0, Column 0, "
        Me.sprFormList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprFormList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprFormList.FocusRenderer = selectionrenderer3

    End Sub

End Class
