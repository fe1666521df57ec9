<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AlertList2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlertList2))
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Me.pnltop = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.sprDD = New FarPoint.Win.Spread.FpSpread()
        Me.sprDD_01 = New FarPoint.Win.Spread.SheetView()
        Me.pnlB01 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.lblAccessToken = New System.Windows.Forms.Label()
        Me.TimerAlert2 = New System.Windows.Forms.Timer(Me.components)
        Me.pnltop.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDD_01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlB01.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnltop
        '
        Me.pnltop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnltop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnltop.Controls.Add(Me.PictureBox2)
        Me.pnltop.Controls.Add(Me.lblTitle)
        Me.pnltop.Controls.Add(Me.PictureBox1)
        Me.pnltop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltop.Location = New System.Drawing.Point(0, 0)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(353, 30)
        Me.pnltop.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnltop.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.pnltop.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.pnltop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnltop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnltop.Style.GradientAngle = 90
        Me.pnltop.TabIndex = 5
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
        Me.lblTitle.Size = New System.Drawing.Size(140, 23)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "똑닥접수환자"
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
        'sprDD
        '
        Me.sprDD.AccessibleDescription = ""
        Me.sprDD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprDD.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprDD.Location = New System.Drawing.Point(0, 0)
        Me.sprDD.Name = "sprDD"
        Me.sprDD.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDD_01})
        Me.sprDD.Size = New System.Drawing.Size(353, 336)
        Me.sprDD.TabIndex = 6
        Me.sprDD.TabStripInsertTab = False
        '
        'sprDD_01
        '
        Me.sprDD_01.Reset()
        Me.sprDD_01.SheetName = "01"
        ' 데이터 모델을 설정합니다.
        Me.sprDD_01.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDD_01.ColumnCount = 14
        Me.sprDD_01.RowCount = 0
        Me.sprDD_01.RowHeader.ColumnCount = 0
        Me.sprDD_01.ActiveColumnIndex = -1
        Me.sprDD_01.ActiveRowIndex = -1
        Me.sprDD_01.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_01.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprDD_01.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprDD_01.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 1).Value = "신규"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 4).Value = "환자명"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 5).Value = "내원확인"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 6).Value = "진료실"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 7).Value = "HP"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 8).Value = "사유"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 9).Value = "접수아이디"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 10).Value = "똑닥아이디"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 11).Value = "비대면"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 12).Value = "성별"
        Me.sprDD_01.ColumnHeader.Cells.Get(0, 13).Value = "생일"
        Me.sprDD_01.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprDD_01.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDD_01.Columns.Get(0).Label = "C"
        Me.sprDD_01.Columns.Get(0).Locked = True
        Me.sprDD_01.Columns.Get(0).Tag = "C"
        Me.sprDD_01.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(0).Width = 28.0!
        Me.sprDD_01.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDD_01.Columns.Get(1).Label = "신규"
        Me.sprDD_01.Columns.Get(1).Tag = "신규"
        Me.sprDD_01.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(1).Width = 31.0!
        Me.sprDD_01.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDD_01.Columns.Get(2).Label = "차트번호"
        Me.sprDD_01.Columns.Get(2).Tag = "차트번호"
        Me.sprDD_01.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(2).Width = 87.0!
        Me.sprDD_01.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDD_01.Columns.Get(3).Label = "유형"
        Me.sprDD_01.Columns.Get(3).Tag = "유형"
        Me.sprDD_01.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(3).Width = 33.0!
        Me.sprDD_01.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDD_01.Columns.Get(4).Label = "환자명"
        Me.sprDD_01.Columns.Get(4).Tag = "환자명"
        Me.sprDD_01.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(4).Width = 70.0!
        ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ButtonCellType1.ButtonColor2 = System.Drawing.Color.Red
        ButtonCellType1.DarkColor = System.Drawing.Color.Red
        ButtonCellType1.Picture = CType(resources.GetObject("ButtonCellType1.Picture"), System.Drawing.Image)
        ButtonCellType1.PictureDown = CType(resources.GetObject("ButtonCellType1.PictureDown"), System.Drawing.Image)
        ButtonCellType1.ShadowSize = 0
        ButtonCellType1.UseVisualStyleBackColor = False
        Me.sprDD_01.Columns.Get(5).CellType = ButtonCellType1
        Me.sprDD_01.Columns.Get(5).Label = "내원확인"
        Me.sprDD_01.Columns.Get(5).Tag = "내원확인"
        Me.sprDD_01.Columns.Get(5).Width = 79.0!
        Me.sprDD_01.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDD_01.Columns.Get(6).Label = "진료실"
        Me.sprDD_01.Columns.Get(6).Tag = "진료실"
        Me.sprDD_01.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(7).Label = "HP"
        Me.sprDD_01.Columns.Get(7).Tag = "HP"
        Me.sprDD_01.Columns.Get(7).Width = 108.0!
        Me.sprDD_01.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDD_01.Columns.Get(8).Label = "사유"
        Me.sprDD_01.Columns.Get(8).Tag = "사유"
        Me.sprDD_01.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(8).Width = 382.0!
        Me.sprDD_01.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDD_01.Columns.Get(9).Label = "접수아이디"
        Me.sprDD_01.Columns.Get(9).Tag = "접수아이디"
        Me.sprDD_01.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(9).Width = 160.0!
        Me.sprDD_01.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDD_01.Columns.Get(10).Label = "똑닥아이디"
        Me.sprDD_01.Columns.Get(10).Tag = "똑닥아이디"
        Me.sprDD_01.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDD_01.Columns.Get(10).Width = 138.0!
        Me.sprDD_01.Columns.Get(11).Label = "비대면"
        Me.sprDD_01.Columns.Get(11).Tag = "비대면"
        Me.sprDD_01.Columns.Get(12).Label = "성별"
        Me.sprDD_01.Columns.Get(12).Tag = "성별"
        Me.sprDD_01.Columns.Get(12).Width = 34.0!
        Me.sprDD_01.Columns.Get(13).Label = "생일"
        Me.sprDD_01.Columns.Get(13).Tag = "생일"
        Me.sprDD_01.Columns.Get(13).Width = 108.0!
        Me.sprDD_01.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_01.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprDD_01.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprDD_01.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_01.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprDD_01.RowHeader.Columns.Default.Resizable = False
        Me.sprDD_01.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlB01
        '
        Me.pnlB01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlB01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlB01.Controls.Add(Me.sprDD)
        Me.pnlB01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlB01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlB01.Location = New System.Drawing.Point(0, 30)
        Me.pnlB01.Name = "pnlB01"
        Me.pnlB01.Size = New System.Drawing.Size(353, 336)
        Me.pnlB01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlB01.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlB01.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlB01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlB01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlB01.Style.GradientAngle = 90
        Me.pnlB01.TabIndex = 10
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.lblAccessToken)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx1.Location = New System.Drawing.Point(0, 366)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(353, 22)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 17
        '
        'lblAccessToken
        '
        Me.lblAccessToken.AutoSize = True
        Me.lblAccessToken.Location = New System.Drawing.Point(12, 3)
        Me.lblAccessToken.Name = "lblAccessToken"
        Me.lblAccessToken.Size = New System.Drawing.Size(0, 12)
        Me.lblAccessToken.TabIndex = 0
        Me.lblAccessToken.Visible = False
        '
        'TimerAlert2
        '
        Me.TimerAlert2.Interval = 10000
        '
        'AlertList2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 388)
        Me.Controls.Add(Me.pnlB01)
        Me.Controls.Add(Me.pnltop)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AlertList2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "똑닥접수환자"
        Me.pnltop.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDD_01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlB01.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnltop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents sprDD_01 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Public WithEvents lblAccessToken As Label
    Public WithEvents sprDD As FarPoint.Win.Spread.FpSpread
    Public WithEvents pnlB01 As DevComponents.DotNetBar.PanelEx
    Public WithEvents TimerAlert2 As Timer
    Friend WithEvents PictureBox2 As PictureBox
End Class
