<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSprGunsu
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
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim BevelBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Raised, System.Drawing.SystemColors.ControlLightLight, System.Drawing.SystemColors.ControlDark, 1, False, False, True, False)
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 0), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 0), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.SingleSolid), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 0), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.SingleSolid), False, False)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprGunsu = New FarPoint.Win.Spread.FpSpread()
        Me.cmsGunsuPrt = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.출력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprGunsu_일자별보기 = New FarPoint.Win.Spread.SheetView()
        Me.sprGunsu_전체보기 = New FarPoint.Win.Spread.SheetView()
        CType(Me.sprGunsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGunsuPrt.SuspendLayout()
        CType(Me.sprGunsu_일자별보기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGunsu_전체보기, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprGunsu
        '
        Me.sprGunsu.AccessibleDescription = "sprGunsu, 일자별보기, Row 0, Column 0"
        Me.sprGunsu.ContextMenuStrip = Me.cmsGunsuPrt
        Me.sprGunsu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprGunsu.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGunsu.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprGunsu.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprGunsu.Location = New System.Drawing.Point(0, 0)
        Me.sprGunsu.Name = "sprGunsu"
        Me.sprGunsu.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGunsu_일자별보기, Me.sprGunsu_전체보기})
        Me.sprGunsu.Size = New System.Drawing.Size(540, 295)
        Me.sprGunsu.TabIndex = 236
        Me.sprGunsu.TabStripInsertTab = False
        Me.sprGunsu.TabStripRatio = 0.81612090680100759R
        Me.sprGunsu.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGunsu.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprGunsu.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'cmsGunsuPrt
        '
        Me.cmsGunsuPrt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.출력ToolStripMenuItem})
        Me.cmsGunsuPrt.Name = "cmsGunsuPrt"
        Me.cmsGunsuPrt.Size = New System.Drawing.Size(99, 26)
        '
        '출력ToolStripMenuItem
        '
        Me.출력ToolStripMenuItem.Name = "출력ToolStripMenuItem"
        Me.출력ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.출력ToolStripMenuItem.Text = "출력"
        '
        'sprGunsu_일자별보기
        '
        Me.sprGunsu_일자별보기.Reset()
        Me.sprGunsu_일자별보기.SheetName = "일자별보기"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGunsu_일자별보기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGunsu_일자별보기.ColumnCount = 9
        Me.sprGunsu_일자별보기.RowCount = 32
        Me.sprGunsu_일자별보기.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin5", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Gainsboro, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.LightGray, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer)), False, False, False, False, False, True, False, True, "ColumnHeaderDefaultEnhanced", "ColumnHeaderDefaultEnhanced", "RowHeaderDefaultEnhanced", "DataAreaDefault", "CornerDefaultEnhanced")
        Me.sprGunsu_일자별보기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_일자별보기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_일자별보기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprGunsu_일자별보기.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprGunsu_일자별보기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_일자별보기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_일자별보기.ColumnFooter.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_일자별보기.ColumnFooter.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_일자별보기.ColumnFooterSheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 0).Border = BevelBorder1
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 1).Value = "PT건수"
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 2).Value = "외래접수"
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 3).Value = "외래수납"
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 4).Value = "외래진료"
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 5).Value = "입원건수"
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 6).Value = "퇴원건수"
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 7).Value = "H"
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_일자별보기.ColumnHeader.Cells.Get(0, 8).Value = "I"
        Me.sprGunsu_일자별보기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprGunsu_일자별보기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.LightGray
        Me.sprGunsu_일자별보기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_일자별보기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprGunsu_일자별보기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprGunsu_일자별보기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_일자별보기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprGunsu_일자별보기.ColumnHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprGunsu_일자별보기.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprGunsu_일자별보기.ColumnHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.Columns.Get(0).BackColor = System.Drawing.Color.LightGray
        Me.sprGunsu_일자별보기.Columns.Get(0).Border = ComplexBorder1
        TextCellType1.ReadOnly = True
        Me.sprGunsu_일자별보기.Columns.Get(0).CellType = TextCellType1
        Me.sprGunsu_일자별보기.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprGunsu_일자별보기.Columns.Get(0).Label = " "
        Me.sprGunsu_일자별보기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(0).Width = 40.0!
        Me.sprGunsu_일자별보기.Columns.Get(1).CellType = TextCellType2
        Me.sprGunsu_일자별보기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(1).Label = "PT건수"
        Me.sprGunsu_일자별보기.Columns.Get(1).Locked = True
        Me.sprGunsu_일자별보기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(2).CellType = TextCellType3
        Me.sprGunsu_일자별보기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(2).Label = "외래접수"
        Me.sprGunsu_일자별보기.Columns.Get(2).Locked = True
        Me.sprGunsu_일자별보기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(3).CellType = TextCellType4
        Me.sprGunsu_일자별보기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(3).Label = "외래수납"
        Me.sprGunsu_일자별보기.Columns.Get(3).Locked = True
        Me.sprGunsu_일자별보기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(4).CellType = TextCellType5
        Me.sprGunsu_일자별보기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(4).Label = "외래진료"
        Me.sprGunsu_일자별보기.Columns.Get(4).Locked = True
        Me.sprGunsu_일자별보기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(5).CellType = TextCellType6
        Me.sprGunsu_일자별보기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(5).Label = "입원건수"
        Me.sprGunsu_일자별보기.Columns.Get(5).Locked = True
        Me.sprGunsu_일자별보기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(6).CellType = TextCellType7
        Me.sprGunsu_일자별보기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(6).Label = "퇴원건수"
        Me.sprGunsu_일자별보기.Columns.Get(6).Locked = True
        Me.sprGunsu_일자별보기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_일자별보기.Columns.Get(7).Visible = False
        Me.sprGunsu_일자별보기.Columns.Get(7).Width = 58.0!
        Me.sprGunsu_일자별보기.Columns.Get(8).Visible = False
        Me.sprGunsu_일자별보기.Columns.Get(8).Width = 58.0!
        Me.sprGunsu_일자별보기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.DefaultStyle.Locked = False
        Me.sprGunsu_일자별보기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGunsu_일자별보기.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_일자별보기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_일자별보기.FilterBar.DefaultStyle.Locked = False
        Me.sprGunsu_일자별보기.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprGunsu_일자별보기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_일자별보기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_일자별보기.FilterBar.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.FilterBar.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.FilterBarHeaderHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_일자별보기.FilterBarHeaderStyle.Locked = False
        Me.sprGunsu_일자별보기.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprGunsu_일자별보기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_일자별보기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_일자별보기.FilterBarHeaderVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprGunsu_일자별보기.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Dot, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprGunsu_일자별보기.Protect = True
        Me.sprGunsu_일자별보기.RowHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprGunsu_일자별보기.RowHeader.Columns.Default.Resizable = False
        Me.sprGunsu_일자별보기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprGunsu_일자별보기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.LightGray
        Me.sprGunsu_일자별보기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_일자별보기.RowHeader.DefaultStyle.Locked = False
        Me.sprGunsu_일자별보기.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprGunsu_일자별보기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_일자별보기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprGunsu_일자별보기.RowHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprGunsu_일자별보기.RowHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.RowHeader.Visible = False
        Me.sprGunsu_일자별보기.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprGunsu_일자별보기.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprGunsu_일자별보기.SheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.SheetCornerStyle.BackColor = System.Drawing.Color.LightGray
        Me.sprGunsu_일자별보기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_일자별보기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_일자별보기.SheetCornerStyle.Locked = False
        Me.sprGunsu_일자별보기.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprGunsu_일자별보기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_일자별보기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprGunsu_일자별보기.SheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Dot, System.Drawing.Color.Gainsboro)
        Me.sprGunsu_일자별보기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprGunsu_전체보기
        '
        Me.sprGunsu_전체보기.Reset()
        Me.sprGunsu_전체보기.SheetName = "전체보기"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGunsu_전체보기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGunsu_전체보기.ColumnCount = 8
        Me.sprGunsu_전체보기.RowCount = 14
        Me.sprGunsu_전체보기.ActiveColumnIndex = 6
        Me.sprGunsu_전체보기.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin4", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer)), False, False, False, False, False, True, False, True, "HeaderDefault", "HeaderDefault", "HeaderDefault", "DataAreaDefault", "HeaderDefault")
        Me.sprGunsu_전체보기.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(13, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(13, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(13, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(13, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(13, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(13, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(13, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.Cells.Get(13, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprGunsu_전체보기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_전체보기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprGunsu_전체보기.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprGunsu_전체보기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_전체보기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_전체보기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprGunsu_전체보기.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprGunsu_전체보기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_전체보기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 0).Value = "PT건수"
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 1).Value = "외래접수"
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 2).Value = "외래수납"
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 3).Value = "외래진료"
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 4).Value = "입원건수"
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 5).Value = "퇴원건수"
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_전체보기.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprGunsu_전체보기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_전체보기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprGunsu_전체보기.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprGunsu_전체보기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_전체보기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprGunsu_전체보기.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(0).Label = "PT건수"
        Me.sprGunsu_전체보기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(1).Label = "외래접수"
        Me.sprGunsu_전체보기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(2).Label = "외래수납"
        Me.sprGunsu_전체보기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(3).Label = "외래진료"
        Me.sprGunsu_전체보기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(4).Label = "입원건수"
        Me.sprGunsu_전체보기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(5).Label = "퇴원건수"
        Me.sprGunsu_전체보기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(6).Visible = False
        Me.sprGunsu_전체보기.Columns.Get(6).Width = 58.0!
        Me.sprGunsu_전체보기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.Columns.Get(7).Visible = False
        Me.sprGunsu_전체보기.Columns.Get(7).Width = 58.0!
        Me.sprGunsu_전체보기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.DefaultStyle.Locked = False
        Me.sprGunsu_전체보기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGunsu_전체보기.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGunsu_전체보기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_전체보기.FilterBar.DefaultStyle.Locked = False
        Me.sprGunsu_전체보기.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprGunsu_전체보기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_전체보기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_전체보기.FilterBarHeaderStyle.Locked = False
        Me.sprGunsu_전체보기.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprGunsu_전체보기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_전체보기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprGunsu_전체보기.Protect = True
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(0, 0).Value = "일계"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(1, 0).Value = "1월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(2, 0).Value = "2월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(3, 0).Value = "3월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(4, 0).Value = "4월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(5, 0).Value = "5월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(6, 0).Value = "6월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(7, 0).Value = "7월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(8, 0).Value = "8월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(9, 0).Value = "9월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(10, 0).Value = "10월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(11, 0).Value = "11월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(12, 0).Value = "12월"
        Me.sprGunsu_전체보기.RowHeader.Cells.Get(13, 0).Value = "월계"
        Me.sprGunsu_전체보기.RowHeader.Columns.Default.Resizable = False
        Me.sprGunsu_전체보기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.RowHeader.Columns.Get(0).Width = 40.0!
        Me.sprGunsu_전체보기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_전체보기.RowHeader.DefaultStyle.Locked = False
        Me.sprGunsu_전체보기.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprGunsu_전체보기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_전체보기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(0).Label = "일계"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(1).Label = "1월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(2).Label = "2월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(3).Label = "3월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(4).Label = "4월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(5).Label = "5월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(6).Label = "6월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(7).Label = "7월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(8).Label = "8월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(9).Label = "9월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(10).Label = "10월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(11).Label = "11월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(12).Label = "12월"
        Me.sprGunsu_전체보기.RowHeader.Rows.Get(13).Label = "월계"
        Me.sprGunsu_전체보기.Rows.Get(0).Height = 21.0!
        Me.sprGunsu_전체보기.Rows.Get(0).Label = "일계"
        Me.sprGunsu_전체보기.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.sprGunsu_전체보기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGunsu_전체보기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGunsu_전체보기.SheetCornerStyle.Locked = False
        Me.sprGunsu_전체보기.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprGunsu_전체보기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGunsu_전체보기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGunsu_전체보기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmSprGunsu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 295)
        Me.Controls.Add(Me.sprGunsu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSprGunsu"
        Me.Text = "frmSprGunsu"
        CType(Me.sprGunsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsGunsuPrt.ResumeLayout(False)
        CType(Me.sprGunsu_일자별보기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGunsu_전체보기, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sprGunsu As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprGunsu_일자별보기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprGunsu_전체보기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmsGunsuPrt As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 출력ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
