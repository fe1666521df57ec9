<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSprJiwon
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim namedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color896636141935969738348", "DataAreaDefault")
        Dim namedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text960636141935969738348", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1075636141935969894349")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1147636141935969894349")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim namedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color978636137646070518492", "DataAreaDefault")
        Dim namedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1042636137646070518492", "DataAreaDefault")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1158636137646070528492")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1230636137646070528492")
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1772636137646071028521", "DataAreaDefault")
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.pnlJiwon = New System.Windows.Forms.Panel()
        Me.sprJiw = New FarPoint.Win.Spread.FpSpread()
        Me.sprJiw_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.lblJiName = New System.Windows.Forms.Label()
        Me.sprJiwon = New FarPoint.Win.Spread.FpSpread()
        Me.sprJiwon_검사실 = New FarPoint.Win.Spread.SheetView()
        Me.sprJiwon_방사선실 = New FarPoint.Win.Spread.SheetView()
        Me.sprJiwon_물리치료실 = New FarPoint.Win.Spread.SheetView()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.mnuJiwon = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuJOrder = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlJiwon.SuspendLayout()
        CType(Me.sprJiw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJiw_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJiwon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJiwon_검사실, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJiwon_방사선실, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJiwon_물리치료실, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlJiwon
        '
        Me.pnlJiwon.Controls.Add(Me.sprJiw)
        Me.pnlJiwon.Controls.Add(Me.btnEnd)
        Me.pnlJiwon.Controls.Add(Me.lblJiName)
        Me.pnlJiwon.Location = New System.Drawing.Point(260, 30)
        Me.pnlJiwon.Name = "pnlJiwon"
        Me.pnlJiwon.Size = New System.Drawing.Size(341, 193)
        Me.pnlJiwon.TabIndex = 8
        '
        'sprJiw
        '
        Me.sprJiw.AccessibleDescription = ""
        Me.sprJiw.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJiw.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJiw.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprJiw.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprJiw.Location = New System.Drawing.Point(3, 54)
        Me.sprJiw.Name = "sprJiw"
        namedStyle1.BackColor = System.Drawing.Color.Empty
        namedStyle1.Font = New System.Drawing.Font("돋움", 9.0!)
        namedStyle1.ForeColor = System.Drawing.Color.Empty
        namedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle1.Parent = "DataAreaDefault"
        namedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle2.BackColor = System.Drawing.Color.Empty
        TextCellType1.MaxLength = 32000
        namedStyle2.CellType = TextCellType1
        namedStyle2.Font = New System.Drawing.Font("돋움", 9.0!)
        namedStyle2.ForeColor = System.Drawing.Color.Empty
        namedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle2.Parent = "DataAreaDefault"
        namedStyle2.Renderer = TextCellType1
        namedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle3.BackColor = System.Drawing.Color.Empty
        TextCellType2.Static = True
        namedStyle3.CellType = TextCellType2
        namedStyle3.ForeColor = System.Drawing.Color.Empty
        namedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        namedStyle3.Renderer = TextCellType2
        namedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle4.BackColor = System.Drawing.Color.Empty
        TextCellType3.Static = True
        namedStyle4.CellType = TextCellType3
        namedStyle4.ForeColor = System.Drawing.Color.Empty
        namedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle4.Renderer = TextCellType3
        namedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJiw.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle1, namedStyle2, namedStyle3, namedStyle4})
        Me.sprJiw.RetainSelectionBlock = False
        Me.sprJiw.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJiw_Sheet1})
        Me.sprJiw.Size = New System.Drawing.Size(337, 136)
        Me.sprJiw.TabIndex = 2
        Me.sprJiw.TabStripInsertTab = False
        Me.sprJiw.TabStripRatio = 0.6R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("돋움", 8.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprJiw.TextTipAppearance = TipAppearance1
        Me.sprJiw.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJiw.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJiw.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprJiw.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprJiw_Sheet1
        '
        Me.sprJiw_Sheet1.Reset()
        Me.sprJiw_Sheet1.SheetName = "Sheet1"
        Me.sprJiw_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJiw_Sheet1.ColumnCount = 3
        Me.sprJiw_Sheet1.RowCount = 0
        Me.sprJiw_Sheet1.ActiveColumnIndex = -1
        Me.sprJiw_Sheet1.ActiveRowIndex = -1
        Me.sprJiw_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiw_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJiw_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiw_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJiw_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprJiw_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiw_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprJiw_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprJiw_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "일투"
        Me.sprJiw_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiw_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiw_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiw_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJiw_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprJiw_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiw_Sheet1.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJiw_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiw_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprJiw_Sheet1.Columns.Get(0).StyleName = "Static1075636141935969894349"
        Me.sprJiw_Sheet1.Columns.Get(0).Width = 69.0!
        Me.sprJiw_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprJiw_Sheet1.Columns.Get(1).StyleName = "Static1075636141935969894349"
        Me.sprJiw_Sheet1.Columns.Get(1).Width = 209.0!
        Me.sprJiw_Sheet1.Columns.Get(2).Label = "일투"
        Me.sprJiw_Sheet1.Columns.Get(2).StyleName = "Static1147636141935969894349"
        Me.sprJiw_Sheet1.Columns.Get(2).Width = 38.0!
        Me.sprJiw_Sheet1.DefaultStyleName = "Text960636141935969738348"
        Me.sprJiw_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJiw_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiw_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJiw_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJiw_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiw_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprJiw_Sheet1.Protect = True
        Me.sprJiw_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJiw_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiw_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiw_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJiw_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJiw_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiw_Sheet1.RowHeader.Visible = False
        Me.sprJiw_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiw_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiw_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiw_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJiw_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprJiw_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiw_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnEnd
        '
        Me.btnEnd.ForeColor = System.Drawing.Color.Black
        Me.btnEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnEnd.Location = New System.Drawing.Point(296, 4)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(39, 21)
        Me.btnEnd.TabIndex = 1
        Me.btnEnd.Text = "종료"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'lblJiName
        '
        Me.lblJiName.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lblJiName.ForeColor = System.Drawing.Color.Black
        Me.lblJiName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblJiName.Location = New System.Drawing.Point(3, 28)
        Me.lblJiName.Name = "lblJiName"
        Me.lblJiName.Size = New System.Drawing.Size(335, 26)
        Me.lblJiName.TabIndex = 0
        Me.lblJiName.Text = "Label1"
        Me.lblJiName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sprJiwon
        '
        Me.sprJiwon.AccessibleDescription = ""
        Me.sprJiwon.AllowDragDrop = True
        Me.sprJiwon.AllowUserFormulas = True
        Me.sprJiwon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJiwon.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJiwon.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer4.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer4.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJiwon.HorizontalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprJiwon.Location = New System.Drawing.Point(0, 0)
        Me.sprJiwon.Name = "sprJiwon"
        namedStyle5.BackColor = System.Drawing.Color.Empty
        namedStyle5.Font = New System.Drawing.Font("돋움", 9.0!)
        namedStyle5.ForeColor = System.Drawing.Color.Empty
        namedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle5.Parent = "DataAreaDefault"
        namedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle6.BackColor = System.Drawing.Color.Empty
        TextCellType4.MaxLength = 32000
        namedStyle6.CellType = TextCellType4
        namedStyle6.Font = New System.Drawing.Font("돋움", 9.0!)
        namedStyle6.ForeColor = System.Drawing.Color.Empty
        namedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle6.Parent = "DataAreaDefault"
        namedStyle6.Renderer = TextCellType4
        namedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle7.BackColor = System.Drawing.Color.Empty
        TextCellType5.Static = True
        namedStyle7.CellType = TextCellType5
        namedStyle7.ForeColor = System.Drawing.Color.Empty
        namedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle7.Renderer = TextCellType5
        namedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle8.BackColor = System.Drawing.Color.Empty
        TextCellType6.Static = True
        namedStyle8.CellType = TextCellType6
        namedStyle8.ForeColor = System.Drawing.Color.Empty
        namedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        namedStyle8.Renderer = TextCellType6
        namedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle9.BackColor = System.Drawing.Color.Empty
        namedStyle9.ForeColor = System.Drawing.Color.Empty
        namedStyle9.Parent = "DataAreaDefault"
        Me.sprJiwon.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle5, namedStyle6, namedStyle7, namedStyle8, namedStyle9})
        Me.sprJiwon.RetainSelectionBlock = False
        Me.sprJiwon.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJiwon_검사실, Me.sprJiwon_방사선실, Me.sprJiwon_물리치료실})
        Me.sprJiwon.Size = New System.Drawing.Size(697, 231)
        Me.sprJiwon.TabIndex = 9
        Me.sprJiwon.TabStrip.DefaultSheetTab.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprJiwon.TabStripInsertTab = False
        Me.sprJiwon.TabStripRatio = 0.6R
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("돋움", 8.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprJiwon.TextTipAppearance = TipAppearance2
        Me.sprJiwon.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJiwon.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJiwon.VerticalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprJiwon.SetActiveViewport(1, -1, -1)
        Me.sprJiwon.SetActiveViewport(2, -1, -1)
        '
        'sprJiwon_검사실
        '
        Me.sprJiwon_검사실.Reset()
        Me.sprJiwon_검사실.SheetName = "검사실"
        Me.sprJiwon_검사실.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJiwon_검사실.ColumnCount = 10
        Me.sprJiwon_검사실.RowCount = 15
        Me.sprJiwon_검사실.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprJiwon_검사실.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_검사실.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJiwon_검사실.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_검사실.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJiwon_검사실.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprJiwon_검사실.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 0).Value = "시간"
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 1).Value = "진료실"
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 6).Value = "외/입"
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 7).Value = "참고사항"
        Me.sprJiwon_검사실.ColumnHeader.Cells.Get(0, 8).Value = "Username"
        Me.sprJiwon_검사실.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_검사실.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_검사실.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_검사실.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJiwon_검사실.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprJiwon_검사실.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_검사실.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJiwon_검사실.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_검사실.Columns.Get(0).Label = "시간"
        Me.sprJiwon_검사실.Columns.Get(0).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(0).Width = 78.0!
        Me.sprJiwon_검사실.Columns.Get(1).Label = "진료실"
        Me.sprJiwon_검사실.Columns.Get(1).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(1).Width = 45.0!
        Me.sprJiwon_검사실.Columns.Get(2).Label = "수진자명"
        Me.sprJiwon_검사실.Columns.Get(2).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(2).Width = 72.0!
        Me.sprJiwon_검사실.Columns.Get(3).Label = "차트번호"
        Me.sprJiwon_검사실.Columns.Get(3).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(3).Width = 78.0!
        Me.sprJiwon_검사실.Columns.Get(4).Label = "성별"
        Me.sprJiwon_검사실.Columns.Get(4).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(4).Width = 40.0!
        Me.sprJiwon_검사실.Columns.Get(5).Label = "나이"
        Me.sprJiwon_검사실.Columns.Get(5).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(5).Width = 38.0!
        Me.sprJiwon_검사실.Columns.Get(6).Label = "외/입"
        Me.sprJiwon_검사실.Columns.Get(6).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(6).Width = 39.0!
        Me.sprJiwon_검사실.Columns.Get(7).Label = "참고사항"
        Me.sprJiwon_검사실.Columns.Get(7).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(7).Width = 227.0!
        Me.sprJiwon_검사실.Columns.Get(8).Label = "Username"
        Me.sprJiwon_검사실.Columns.Get(8).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_검사실.Columns.Get(8).Width = 73.0!
        Me.sprJiwon_검사실.Columns.Get(9).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_검사실.DefaultStyleName = "Text1042636137646070518492"
        Me.sprJiwon_검사실.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.FilterBar.DefaultStyle.Locked = False
        Me.sprJiwon_검사실.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_검사실.FilterBarHeaderStyle.Locked = False
        Me.sprJiwon_검사실.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJiwon_검사실.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_검사실.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprJiwon_검사실.Protect = False
        Me.sprJiwon_검사실.RowHeader.Columns.Default.Resizable = False
        Me.sprJiwon_검사실.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_검사실.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_검사실.RowHeader.DefaultStyle.Locked = False
        Me.sprJiwon_검사실.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJiwon_검사실.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_검사실.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_검사실.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_검사실.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_검사실.SheetCornerStyle.Locked = False
        Me.sprJiwon_검사실.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprJiwon_검사실.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_검사실.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprJiwon_방사선실
        '
        Me.sprJiwon_방사선실.Reset()
        Me.sprJiwon_방사선실.SheetName = "방사선실"
        Me.sprJiwon_방사선실.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJiwon_방사선실.ColumnCount = 10
        Me.sprJiwon_방사선실.RowCount = 0
        Me.sprJiwon_방사선실.ActiveColumnIndex = -1
        Me.sprJiwon_방사선실.ActiveRowIndex = -1
        Me.sprJiwon_방사선실.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprJiwon_방사선실.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_방사선실.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJiwon_방사선실.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_방사선실.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJiwon_방사선실.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprJiwon_방사선실.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 0).Value = "시간"
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 1).Value = "진료실"
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 6).Value = "외.입"
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 7).Value = "참고사항"
        Me.sprJiwon_방사선실.ColumnHeader.Cells.Get(0, 8).Value = "Username"
        Me.sprJiwon_방사선실.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_방사선실.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_방사선실.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_방사선실.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJiwon_방사선실.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprJiwon_방사선실.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_방사선실.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJiwon_방사선실.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_방사선실.Columns.Get(0).Label = "시간"
        Me.sprJiwon_방사선실.Columns.Get(0).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(0).Width = 78.0!
        Me.sprJiwon_방사선실.Columns.Get(1).Label = "진료실"
        Me.sprJiwon_방사선실.Columns.Get(1).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(1).Width = 45.0!
        Me.sprJiwon_방사선실.Columns.Get(2).Label = "수진자명"
        Me.sprJiwon_방사선실.Columns.Get(2).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(2).Width = 72.0!
        Me.sprJiwon_방사선실.Columns.Get(3).Label = "차트번호"
        Me.sprJiwon_방사선실.Columns.Get(3).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(3).Width = 78.0!
        Me.sprJiwon_방사선실.Columns.Get(4).Label = "성별"
        Me.sprJiwon_방사선실.Columns.Get(4).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(4).Width = 40.0!
        Me.sprJiwon_방사선실.Columns.Get(5).Label = "나이"
        Me.sprJiwon_방사선실.Columns.Get(5).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(5).Width = 38.0!
        Me.sprJiwon_방사선실.Columns.Get(6).Label = "외.입"
        Me.sprJiwon_방사선실.Columns.Get(6).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(6).Width = 39.0!
        Me.sprJiwon_방사선실.Columns.Get(7).Label = "참고사항"
        Me.sprJiwon_방사선실.Columns.Get(7).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(7).Width = 227.0!
        Me.sprJiwon_방사선실.Columns.Get(8).Label = "Username"
        Me.sprJiwon_방사선실.Columns.Get(8).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_방사선실.Columns.Get(8).Width = 73.0!
        Me.sprJiwon_방사선실.Columns.Get(9).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_방사선실.DefaultStyleName = "Text1042636137646070518492"
        Me.sprJiwon_방사선실.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.FilterBar.DefaultStyle.Locked = False
        Me.sprJiwon_방사선실.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_방사선실.FilterBarHeaderStyle.Locked = False
        Me.sprJiwon_방사선실.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJiwon_방사선실.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_방사선실.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprJiwon_방사선실.Protect = True
        Me.sprJiwon_방사선실.RowHeader.Columns.Default.Resizable = False
        Me.sprJiwon_방사선실.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_방사선실.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_방사선실.RowHeader.DefaultStyle.Locked = False
        Me.sprJiwon_방사선실.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJiwon_방사선실.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_방사선실.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_방사선실.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_방사선실.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_방사선실.SheetCornerStyle.Locked = False
        Me.sprJiwon_방사선실.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprJiwon_방사선실.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_방사선실.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprJiwon_물리치료실
        '
        Me.sprJiwon_물리치료실.Reset()
        Me.sprJiwon_물리치료실.SheetName = "물리치료실"
        Me.sprJiwon_물리치료실.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJiwon_물리치료실.ColumnCount = 10
        Me.sprJiwon_물리치료실.RowCount = 0
        Me.sprJiwon_물리치료실.ActiveColumnIndex = -1
        Me.sprJiwon_물리치료실.ActiveRowIndex = -1
        Me.sprJiwon_물리치료실.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprJiwon_물리치료실.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_물리치료실.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJiwon_물리치료실.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_물리치료실.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJiwon_물리치료실.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprJiwon_물리치료실.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 0).Value = "시간"
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 1).Value = "진료실"
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 6).Value = "외.입"
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 7).Value = "참고사항"
        Me.sprJiwon_물리치료실.ColumnHeader.Cells.Get(0, 8).Value = "Username"
        Me.sprJiwon_물리치료실.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_물리치료실.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_물리치료실.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_물리치료실.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJiwon_물리치료실.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprJiwon_물리치료실.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_물리치료실.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJiwon_물리치료실.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJiwon_물리치료실.Columns.Get(0).Label = "시간"
        Me.sprJiwon_물리치료실.Columns.Get(0).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(0).Width = 78.0!
        Me.sprJiwon_물리치료실.Columns.Get(1).Label = "진료실"
        Me.sprJiwon_물리치료실.Columns.Get(1).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(1).Width = 45.0!
        Me.sprJiwon_물리치료실.Columns.Get(2).Label = "수진자명"
        Me.sprJiwon_물리치료실.Columns.Get(2).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(2).Width = 72.0!
        Me.sprJiwon_물리치료실.Columns.Get(3).Label = "차트번호"
        Me.sprJiwon_물리치료실.Columns.Get(3).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(3).Width = 78.0!
        Me.sprJiwon_물리치료실.Columns.Get(4).Label = "성별"
        Me.sprJiwon_물리치료실.Columns.Get(4).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(4).Width = 40.0!
        Me.sprJiwon_물리치료실.Columns.Get(5).Label = "나이"
        Me.sprJiwon_물리치료실.Columns.Get(5).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(5).Width = 38.0!
        Me.sprJiwon_물리치료실.Columns.Get(6).Label = "외.입"
        Me.sprJiwon_물리치료실.Columns.Get(6).StyleName = "Static1158636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(6).Width = 39.0!
        Me.sprJiwon_물리치료실.Columns.Get(7).Label = "참고사항"
        Me.sprJiwon_물리치료실.Columns.Get(7).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(7).Width = 227.0!
        Me.sprJiwon_물리치료실.Columns.Get(8).Label = "Username"
        Me.sprJiwon_물리치료실.Columns.Get(8).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_물리치료실.Columns.Get(8).Width = 73.0!
        Me.sprJiwon_물리치료실.Columns.Get(9).StyleName = "Static1230636137646070528492"
        Me.sprJiwon_물리치료실.DefaultStyleName = "Text1042636137646070518492"
        Me.sprJiwon_물리치료실.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.FilterBar.DefaultStyle.Locked = False
        Me.sprJiwon_물리치료실.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_물리치료실.FilterBarHeaderStyle.Locked = False
        Me.sprJiwon_물리치료실.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJiwon_물리치료실.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_물리치료실.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprJiwon_물리치료실.Protect = True
        Me.sprJiwon_물리치료실.RowHeader.Columns.Default.Resizable = False
        Me.sprJiwon_물리치료실.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_물리치료실.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_물리치료실.RowHeader.DefaultStyle.Locked = False
        Me.sprJiwon_물리치료실.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJiwon_물리치료실.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_물리치료실.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJiwon_물리치료실.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJiwon_물리치료실.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJiwon_물리치료실.SheetCornerStyle.Locked = False
        Me.sprJiwon_물리치료실.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprJiwon_물리치료실.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJiwon_물리치료실.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuJiwon})
        Me.MenuBar.Location = New System.Drawing.Point(207, 90)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(282, 25)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.MenuBar.TabIndex = 112
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'mnuJiwon
        '
        Me.mnuJiwon.AutoExpandOnClick = True
        Me.mnuJiwon.Name = "mnuJiwon"
        Me.mnuJiwon.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuJOrder})
        Me.mnuJiwon.Text = "지원팝업"
        '
        'mnuJOrder
        '
        Me.mnuJOrder.Name = "mnuJOrder"
        Me.mnuJOrder.Text = "지원실처방내역보기"
        '
        'frmSprJiwon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 231)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.pnlJiwon)
        Me.Controls.Add(Me.sprJiwon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSprJiwon"
        Me.Text = "frmSprJiwon"
        Me.pnlJiwon.ResumeLayout(False)
        CType(Me.sprJiw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJiw_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJiwon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJiwon_검사실, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJiwon_방사선실, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJiwon_물리치료실, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlJiwon As Panel
    Friend WithEvents sprJiw As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJiw_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnEnd As Button
    Friend WithEvents lblJiName As Label
    Friend WithEvents sprJiwon As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJiwon_검사실 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprJiwon_방사선실 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprJiwon_물리치료실 As FarPoint.Win.Spread.SheetView
    Friend WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents mnuJiwon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuJOrder As DevComponents.DotNetBar.ButtonItem
End Class
