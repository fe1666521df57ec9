<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmExamDaegi
    Inherits System.Windows.Forms.UserControl

    'UserControl은 기본 클래스의 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprExamDaegi = New FarPoint.Win.Spread.FpSpread()
        Me.sprExamDaegi_검진대기 = New FarPoint.Win.Spread.SheetView()
        Me.cmsExam = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmExamCancel = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.sprExamDaegi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprExamDaegi_검진대기, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsExam.SuspendLayout()
        Me.SuspendLayout()
        '
        'sprExamDaegi
        '
        Me.sprExamDaegi.AccessibleDescription = "sprExamDaegi, 검진대기, Row 0, Column 0"
        Me.sprExamDaegi.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprExamDaegi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprExamDaegi.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprExamDaegi.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprExamDaegi.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprExamDaegi.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprExamDaegi.Location = New System.Drawing.Point(0, 0)
        Me.sprExamDaegi.Name = "sprExamDaegi"
        Me.sprExamDaegi.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprExamDaegi_검진대기})
        Me.sprExamDaegi.Size = New System.Drawing.Size(626, 348)
        Me.sprExamDaegi.TabIndex = 241
        Me.sprExamDaegi.TabStripInsertTab = False
        Me.sprExamDaegi.TabStripRatio = 0.816120906801008R
        Me.sprExamDaegi.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        Me.sprExamDaegi.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprExamDaegi.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprExamDaegi.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprExamDaegi_검진대기
        '
        Me.sprExamDaegi_검진대기.Reset()
        Me.sprExamDaegi_검진대기.SheetName = "검진대기"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprExamDaegi_검진대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprExamDaegi_검진대기.ColumnCount = 20
        Me.sprExamDaegi_검진대기.RowCount = 1
        Me.sprExamDaegi_검진대기.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin3", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderDefaultEnhanced", "ColumnHeaderDefaultEnhanced", "RowHeaderDefaultEnhanced", "DataAreaDefault", "CornerDefaultEnhanced")
        Me.sprExamDaegi_검진대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExamDaegi_검진대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprExamDaegi_검진대기.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprExamDaegi_검진대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExamDaegi_검진대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExamDaegi_검진대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprExamDaegi_검진대기.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprExamDaegi_검진대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExamDaegi_검진대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 3).Value = "검사항목"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 4).Value = "일반검진"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 5).Value = "접수상태"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 6).Value = "성별"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 7).Value = "나이"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 8).Value = "생년월일"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 14).Value = "사업년도"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 15).Value = "지사명"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 16).Value = "증번호"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 17).Value = "직역구분명"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 18).Value = "진단대상"
        Me.sprExamDaegi_검진대기.ColumnHeader.Cells.Get(0, 19).Value = "Auto"
        Me.sprExamDaegi_검진대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExamDaegi_검진대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprExamDaegi_검진대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprExamDaegi_검진대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExamDaegi_검진대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprExamDaegi_검진대기.Columns.Get(0).CellType = TextCellType1
        Me.sprExamDaegi_검진대기.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(0).Label = "차트번호"
        Me.sprExamDaegi_검진대기.Columns.Get(0).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(0).Tag = "차트번호"
        Me.sprExamDaegi_검진대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(1).CellType = TextCellType2
        Me.sprExamDaegi_검진대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprExamDaegi_검진대기.Columns.Get(1).Label = "수진자명"
        Me.sprExamDaegi_검진대기.Columns.Get(1).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(1).Tag = "수진자명"
        Me.sprExamDaegi_검진대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(1).Width = 80.0!
        Me.sprExamDaegi_검진대기.Columns.Get(2).CellType = TextCellType3
        Me.sprExamDaegi_검진대기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(2).Label = "유형"
        Me.sprExamDaegi_검진대기.Columns.Get(2).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(2).Tag = "유형"
        Me.sprExamDaegi_검진대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(2).Width = 40.0!
        TextCellType4.Multiline = True
        Me.sprExamDaegi_검진대기.Columns.Get(3).CellType = TextCellType4
        Me.sprExamDaegi_검진대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(3).Label = "검사항목"
        Me.sprExamDaegi_검진대기.Columns.Get(3).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(3).Tag = "검사항목"
        Me.sprExamDaegi_검진대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType5.Multiline = True
        Me.sprExamDaegi_검진대기.Columns.Get(4).CellType = TextCellType5
        Me.sprExamDaegi_검진대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(4).Label = "일반검진"
        Me.sprExamDaegi_검진대기.Columns.Get(4).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(4).Tag = "일반검진"
        Me.sprExamDaegi_검진대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(4).Width = 100.0!
        Me.sprExamDaegi_검진대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(5).Label = "접수상태"
        Me.sprExamDaegi_검진대기.Columns.Get(5).Tag = "접수상태"
        Me.sprExamDaegi_검진대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(5).Visible = False
        Me.sprExamDaegi_검진대기.Columns.Get(6).CellType = TextCellType6
        Me.sprExamDaegi_검진대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(6).Label = "성별"
        Me.sprExamDaegi_검진대기.Columns.Get(6).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(6).Tag = "성별"
        Me.sprExamDaegi_검진대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(6).Width = 35.0!
        Me.sprExamDaegi_검진대기.Columns.Get(7).CellType = TextCellType7
        Me.sprExamDaegi_검진대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(7).Label = "나이"
        Me.sprExamDaegi_검진대기.Columns.Get(7).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(7).Tag = "나이"
        Me.sprExamDaegi_검진대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(7).Width = 35.0!
        Me.sprExamDaegi_검진대기.Columns.Get(8).CellType = TextCellType8
        Me.sprExamDaegi_검진대기.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(8).Label = "생년월일"
        Me.sprExamDaegi_검진대기.Columns.Get(8).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(8).Tag = "생년월일"
        Me.sprExamDaegi_검진대기.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(8).Width = 80.0!
        Me.sprExamDaegi_검진대기.Columns.Get(9).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(9).Visible = False
        Me.sprExamDaegi_검진대기.Columns.Get(9).Width = 50.0!
        Me.sprExamDaegi_검진대기.Columns.Get(10).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(10).Visible = False
        Me.sprExamDaegi_검진대기.Columns.Get(10).Width = 50.0!
        Me.sprExamDaegi_검진대기.Columns.Get(11).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(11).Visible = False
        Me.sprExamDaegi_검진대기.Columns.Get(11).Width = 50.0!
        Me.sprExamDaegi_검진대기.Columns.Get(12).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(12).Visible = False
        Me.sprExamDaegi_검진대기.Columns.Get(12).Width = 50.0!
        Me.sprExamDaegi_검진대기.Columns.Get(13).Locked = True
        Me.sprExamDaegi_검진대기.Columns.Get(13).Visible = False
        Me.sprExamDaegi_검진대기.Columns.Get(13).Width = 50.0!
        Me.sprExamDaegi_검진대기.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(14).Label = "사업년도"
        Me.sprExamDaegi_검진대기.Columns.Get(14).Tag = "사업년도"
        Me.sprExamDaegi_검진대기.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(14).Width = 55.0!
        Me.sprExamDaegi_검진대기.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprExamDaegi_검진대기.Columns.Get(15).Label = "지사명"
        Me.sprExamDaegi_검진대기.Columns.Get(15).Tag = "지사명"
        Me.sprExamDaegi_검진대기.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(15).Width = 100.0!
        Me.sprExamDaegi_검진대기.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprExamDaegi_검진대기.Columns.Get(16).Label = "증번호"
        Me.sprExamDaegi_검진대기.Columns.Get(16).Tag = "증번호"
        Me.sprExamDaegi_검진대기.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(16).Width = 100.0!
        Me.sprExamDaegi_검진대기.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprExamDaegi_검진대기.Columns.Get(17).Label = "직역구분명"
        Me.sprExamDaegi_검진대기.Columns.Get(17).Tag = "직역구분명"
        Me.sprExamDaegi_검진대기.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(17).Width = 80.0!
        Me.sprExamDaegi_검진대기.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprExamDaegi_검진대기.Columns.Get(18).Label = "진단대상"
        Me.sprExamDaegi_검진대기.Columns.Get(18).Tag = "진단대상"
        Me.sprExamDaegi_검진대기.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.Columns.Get(19).Label = "Auto"
        Me.sprExamDaegi_검진대기.Columns.Get(19).Tag = "Auto"
        Me.sprExamDaegi_검진대기.Columns.Get(19).Visible = False
        Me.sprExamDaegi_검진대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.DefaultStyle.Locked = False
        Me.sprExamDaegi_검진대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprExamDaegi_검진대기.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExamDaegi_검진대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExamDaegi_검진대기.FilterBar.DefaultStyle.Locked = False
        Me.sprExamDaegi_검진대기.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprExamDaegi_검진대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExamDaegi_검진대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExamDaegi_검진대기.FilterBarHeaderStyle.Locked = False
        Me.sprExamDaegi_검진대기.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprExamDaegi_검진대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExamDaegi_검진대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprExamDaegi_검진대기.Protect = True
        Me.sprExamDaegi_검진대기.RowHeader.Columns.Default.Resizable = False
        Me.sprExamDaegi_검진대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.RowHeader.Columns.Get(0).Width = 24.0!
        Me.sprExamDaegi_검진대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExamDaegi_검진대기.RowHeader.DefaultStyle.Locked = False
        Me.sprExamDaegi_검진대기.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprExamDaegi_검진대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExamDaegi_검진대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExamDaegi_검진대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExamDaegi_검진대기.SheetCornerStyle.Locked = False
        Me.sprExamDaegi_검진대기.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprExamDaegi_검진대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExamDaegi_검진대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExamDaegi_검진대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmsExam
        '
        Me.cmsExam.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmExamCancel})
        Me.cmsExam.Name = "cmsExam"
        Me.cmsExam.Size = New System.Drawing.Size(147, 26)
        '
        'tsmExamCancel
        '
        Me.tsmExamCancel.Name = "tsmExamCancel"
        Me.tsmExamCancel.Size = New System.Drawing.Size(146, 22)
        Me.tsmExamCancel.Text = "검진접수취소"
        '
        'frmExamDaegi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprExamDaegi)
        Me.Name = "frmExamDaegi"
        Me.Size = New System.Drawing.Size(626, 348)
        CType(Me.sprExamDaegi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprExamDaegi_검진대기, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsExam.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sprExamDaegi As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprExamDaegi_검진대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmsExam As ContextMenuStrip
    Friend WithEvents tsmExamCancel As ToolStripMenuItem
End Class
