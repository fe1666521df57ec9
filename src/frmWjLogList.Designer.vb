<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmWjLogList
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim RichTextCellType1 As FarPoint.Win.Spread.CellType.RichTextCellType = New FarPoint.Win.Spread.CellType.RichTextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWjLogList))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.lblName = New DevComponents.DotNetBar.LabelX()
        Me.lblChart = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.sprWjlog = New FarPoint.Win.Spread.FpSpread()
        Me.sprWjlog_전체대기 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.sprWjlog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprWjlog_전체대기, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.lblName)
        Me.PanelEx1.Controls.Add(Me.lblChart)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1200, 43)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblName.Location = New System.Drawing.Point(200, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(63, 23)
        Me.lblName.TabIndex = 2
        '
        'lblChart
        '
        Me.lblChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChart.Location = New System.Drawing.Point(88, 12)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(96, 23)
        Me.lblChart.TabIndex = 1
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(19, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(63, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "차트번호 : "
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.sprWjlog)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 43)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1200, 455)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 7
        '
        'sprWjlog
        '
        Me.sprWjlog.AccessibleDescription = "sprDaegi, 전체대기, Row 0, Column 0, "
        Me.sprWjlog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprWjlog.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprWjlog.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprWjlog.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprWjlog.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprWjlog.Location = New System.Drawing.Point(0, 0)
        Me.sprWjlog.Name = "sprWjlog"
        Me.sprWjlog.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprWjlog_전체대기})
        Me.sprWjlog.Size = New System.Drawing.Size(1200, 455)
        Me.sprWjlog.TabIndex = 241
        Me.sprWjlog.TabStripInsertTab = False
        Me.sprWjlog.TabStripRatio = 0.816120906801008R
        Me.sprWjlog.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprWjlog.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprWjlog.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprWjlog_전체대기
        '
        Me.sprWjlog_전체대기.Reset()
        Me.sprWjlog_전체대기.SheetName = "sheet1"
        Me.sprWjlog_전체대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '데이터 모델을 정의합니다.
        Me.sprWjlog_전체대기.ColumnCount = 14
        Me.sprWjlog_전체대기.RowCount = 0
        Me.sprWjlog_전체대기.ActiveColumnIndex = -1
        Me.sprWjlog_전체대기.ActiveRowIndex = -1
        Me.sprWjlog_전체대기.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin3", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderDefaultEnhanced", "ColumnHeaderDefaultEnhanced", "RowHeaderDefaultEnhanced", "DataAreaDefault", "CornerDefaultEnhanced")
        Me.sprWjlog_전체대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWjlog_전체대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprWjlog_전체대기.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprWjlog_전체대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWjlog_전체대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWjlog_전체대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprWjlog_전체대기.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprWjlog_전체대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWjlog_전체대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 0).Value = "변경일시"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 1).Value = "진료실"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 3).Value = "청구수진자명"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 4).Value = "주민번호"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 5).Value = "성별"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 7).Value = "전화번호"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 8).Value = "핸드폰번호"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 9).Value = "주소"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 10).Value = "참고"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 11).Value = "메모"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 12).Value = "user"
        Me.sprWjlog_전체대기.ColumnHeader.Cells.Get(0, 13).Value = "comname"
        Me.sprWjlog_전체대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWjlog_전체대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprWjlog_전체대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprWjlog_전체대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWjlog_전체대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.Columns.Get(0).CellType = TextCellType1
        Me.sprWjlog_전체대기.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(0).Label = "변경일시"
        Me.sprWjlog_전체대기.Columns.Get(0).Tag = "변경일시"
        Me.sprWjlog_전체대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(0).Width = 125.0!
        Me.sprWjlog_전체대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(1).Label = "진료실"
        Me.sprWjlog_전체대기.Columns.Get(1).Tag = "진료실"
        Me.sprWjlog_전체대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(1).Width = 43.0!
        Me.sprWjlog_전체대기.Columns.Get(2).CellType = TextCellType2
        Me.sprWjlog_전체대기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Near
        Me.sprWjlog_전체대기.Columns.Get(2).Label = "수진자명"
        Me.sprWjlog_전체대기.Columns.Get(2).Locked = True
        Me.sprWjlog_전체대기.Columns.Get(2).Tag = "수진자명"
        Me.sprWjlog_전체대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(2).Width = 73.0!
        Me.sprWjlog_전체대기.Columns.Get(3).CellType = TextCellType3
        Me.sprWjlog_전체대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Near
        Me.sprWjlog_전체대기.Columns.Get(3).Label = "청구수진자명"
        Me.sprWjlog_전체대기.Columns.Get(3).Tag = "청구수진자명"
        Me.sprWjlog_전체대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(3).Width = 80.0!
        Me.sprWjlog_전체대기.Columns.Get(4).CellType = TextCellType4
        Me.sprWjlog_전체대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Near
        Me.sprWjlog_전체대기.Columns.Get(4).Label = "주민번호"
        Me.sprWjlog_전체대기.Columns.Get(4).Locked = True
        Me.sprWjlog_전체대기.Columns.Get(4).Tag = "주민번호"
        Me.sprWjlog_전체대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(4).Width = 106.0!
        Me.sprWjlog_전체대기.Columns.Get(5).CellType = TextCellType5
        Me.sprWjlog_전체대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(5).Label = "성별"
        Me.sprWjlog_전체대기.Columns.Get(5).Locked = True
        Me.sprWjlog_전체대기.Columns.Get(5).Tag = "성별"
        Me.sprWjlog_전체대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(5).Width = 44.0!
        Me.sprWjlog_전체대기.Columns.Get(6).CellType = TextCellType6
        Me.sprWjlog_전체대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(6).Label = "생년월일"
        Me.sprWjlog_전체대기.Columns.Get(6).Locked = True
        Me.sprWjlog_전체대기.Columns.Get(6).Tag = "생년월일"
        Me.sprWjlog_전체대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(6).Width = 72.0!
        Me.sprWjlog_전체대기.Columns.Get(7).CellType = TextCellType7
        Me.sprWjlog_전체대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Near
        Me.sprWjlog_전체대기.Columns.Get(7).Label = "전화번호"
        Me.sprWjlog_전체대기.Columns.Get(7).Tag = "전화번호"
        Me.sprWjlog_전체대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(7).Width = 81.0!
        RichTextCellType1.ReadOnly = True
        Me.sprWjlog_전체대기.Columns.Get(8).CellType = RichTextCellType1
        Me.sprWjlog_전체대기.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Near
        Me.sprWjlog_전체대기.Columns.Get(8).Label = "핸드폰번호"
        Me.sprWjlog_전체대기.Columns.Get(8).Tag = "핸드폰번호"
        Me.sprWjlog_전체대기.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(8).Width = 81.0!
        Me.sprWjlog_전체대기.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Near
        Me.sprWjlog_전체대기.Columns.Get(9).Label = "주소"
        Me.sprWjlog_전체대기.Columns.Get(9).Tag = "주소"
        Me.sprWjlog_전체대기.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(9).Width = 337.0!
        Me.sprWjlog_전체대기.Columns.Get(10).Label = "참고"
        Me.sprWjlog_전체대기.Columns.Get(10).Tag = "참고"
        Me.sprWjlog_전체대기.Columns.Get(10).Width = 232.0!
        Me.sprWjlog_전체대기.Columns.Get(11).Label = "메모"
        Me.sprWjlog_전체대기.Columns.Get(11).Tag = "메모"
        Me.sprWjlog_전체대기.Columns.Get(11).Width = 229.0!
        Me.sprWjlog_전체대기.Columns.Get(12).Label = "user"
        Me.sprWjlog_전체대기.Columns.Get(12).Tag = "user"
        Me.sprWjlog_전체대기.Columns.Get(12).Width = 66.0!
        Me.sprWjlog_전체대기.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(13).Label = "comname"
        Me.sprWjlog_전체대기.Columns.Get(13).Tag = "comname"
        Me.sprWjlog_전체대기.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.Columns.Get(13).Width = 84.0!
        Me.sprWjlog_전체대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.DefaultStyle.Locked = False
        Me.sprWjlog_전체대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprWjlog_전체대기.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWjlog_전체대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWjlog_전체대기.FilterBar.DefaultStyle.Locked = False
        Me.sprWjlog_전체대기.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprWjlog_전체대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWjlog_전체대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWjlog_전체대기.FilterBarHeaderStyle.Locked = False
        Me.sprWjlog_전체대기.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprWjlog_전체대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWjlog_전체대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprWjlog_전체대기.Protect = True
        Me.sprWjlog_전체대기.RowHeader.Columns.Default.Resizable = False
        Me.sprWjlog_전체대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.RowHeader.Columns.Get(0).Width = 23.0!
        Me.sprWjlog_전체대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWjlog_전체대기.RowHeader.DefaultStyle.Locked = False
        Me.sprWjlog_전체대기.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprWjlog_전체대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWjlog_전체대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWjlog_전체대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWjlog_전체대기.SheetCornerStyle.Locked = False
        Me.sprWjlog_전체대기.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprWjlog_전체대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWjlog_전체대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprWjlog_전체대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmWjLogList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 498)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWjLogList"
        Me.Text = "인적사항 변경이력"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.sprWjlog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprWjlog_전체대기, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblName As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprWjlog As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprWjlog_전체대기 As FarPoint.Win.Spread.SheetView
End Class
