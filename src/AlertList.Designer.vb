<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlertList
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlertList))
        Me.pnl_Back = New DevComponents.DotNetBar.PanelEx()
        Me.sprAL = New FarPoint.Win.Spread.FpSpread(CType(29, FarPoint.Win.Spread.LegacyBehaviors))
        Me.sprAL_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnltop = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnl_Back.SuspendLayout()
        CType(Me.sprAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAL_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnltop.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_Back
        '
        Me.pnl_Back.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Back.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnl_Back.Controls.Add(Me.sprAL)
        Me.pnl_Back.Controls.Add(Me.pnltop)
        Me.pnl_Back.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Back.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Back.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Back.Name = "pnl_Back"
        Me.pnl_Back.Size = New System.Drawing.Size(353, 388)
        Me.pnl_Back.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Back.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnl_Back.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnl_Back.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Back.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Back.Style.GradientAngle = 90
        Me.pnl_Back.TabIndex = 0
        '
        'sprAL
        '
        Me.sprAL.AccessibleDescription = ""
        Me.sprAL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAL.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAL.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprAL.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprAL.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprAL.Location = New System.Drawing.Point(0, 30)
        Me.sprAL.Name = "sprAL"
        Me.sprAL.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAL_Sheet1})
        Me.sprAL.Size = New System.Drawing.Size(353, 358)
        Me.sprAL.TabIndex = 0
        Me.sprAL.TabStripInsertTab = False
        Me.sprAL.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAL.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprAL.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprAL_Sheet1
        '
        Me.sprAL_Sheet1.Reset()
        Me.sprAL_Sheet1.SheetName = "01"
        Me.sprAL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprAL_Sheet1.ColumnCount = 7
        Me.sprAL_Sheet1.RowCount = 0
        Me.sprAL_Sheet1.ActiveColumnIndex = -1
        Me.sprAL_Sheet1.ActiveRowIndex = -1
        Me.sprAL_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAL_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAL_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprAL_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprAL_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "환자명"
        Me.sprAL_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "확인"
        Me.sprAL_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "접수아이디"
        Me.sprAL_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "사유"
        Me.sprAL_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "굿닥접수"
        Me.sprAL_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAL_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAL_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprAL_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprAL_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAL_Sheet1.Columns.Get(0).Width = 87.0!
        Me.sprAL_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAL_Sheet1.Columns.Get(1).Label = "유형"
        Me.sprAL_Sheet1.Columns.Get(1).Tag = "유형"
        Me.sprAL_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAL_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAL_Sheet1.Columns.Get(2).Label = "환자명"
        Me.sprAL_Sheet1.Columns.Get(2).Tag = "환자명"
        Me.sprAL_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAL_Sheet1.Columns.Get(2).Width = 70.0!
        ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ButtonCellType1.ButtonColor2 = System.Drawing.Color.Red
        ButtonCellType1.DarkColor = System.Drawing.Color.Red
        ButtonCellType1.Picture = CType(resources.GetObject("ButtonCellType1.Picture"), System.Drawing.Image)
        ButtonCellType1.PictureDown = CType(resources.GetObject("ButtonCellType1.PictureDown"), System.Drawing.Image)
        ButtonCellType1.ShadowSize = 0
        ButtonCellType1.UseVisualStyleBackColor = False
        Me.sprAL_Sheet1.Columns.Get(3).CellType = ButtonCellType1
        Me.sprAL_Sheet1.Columns.Get(3).Label = "확인"
        Me.sprAL_Sheet1.Columns.Get(3).Tag = "확인"
        Me.sprAL_Sheet1.Columns.Get(3).Width = 79.0!
        Me.sprAL_Sheet1.Columns.Get(4).Label = "접수아이디"
        Me.sprAL_Sheet1.Columns.Get(4).Tag = "접수아이디"
        Me.sprAL_Sheet1.Columns.Get(4).Width = 285.0!
        Me.sprAL_Sheet1.Columns.Get(5).Label = "사유"
        Me.sprAL_Sheet1.Columns.Get(5).Tag = "사유"
        Me.sprAL_Sheet1.Columns.Get(5).Width = 354.0!
        Me.sprAL_Sheet1.Columns.Get(6).Label = "굿닥접수"
        Me.sprAL_Sheet1.Columns.Get(6).Tag = "굿닥접수"
        Me.sprAL_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.DefaultStyle.Locked = False
        Me.sprAL_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAL_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAL_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprAL_Sheet1.Protect = True
        Me.sprAL_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAL_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAL_Sheet1.Rows.Default.Height = 21.0!
        Me.sprAL_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAL_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAL_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        'pnltop
        '
        Me.pnltop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnltop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnltop.Controls.Add(Me.PictureBox2)
        Me.pnltop.Controls.Add(Me.lblTitle)
        Me.pnltop.Controls.Add(Me.PictureBox1)
        Me.pnltop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltop.Location = New System.Drawing.Point(0, 0)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(353, 30)
        Me.pnltop.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnltop.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnltop.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnltop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnltop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnltop.Style.GradientAngle = 90
        Me.pnltop.TabIndex = 1
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(326, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Location = New System.Drawing.Point(29, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(291, 23)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "자격확인 필요환자 리스트"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'AlertList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(353, 388)
        Me.Controls.Add(Me.pnl_Back)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AlertList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "자격확인 필요환자 리스트"
        Me.pnl_Back.ResumeLayout(False)
        CType(Me.sprAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAL_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnltop.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_Back As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprAL As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAL_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnltop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Timer1 As Timer
End Class
