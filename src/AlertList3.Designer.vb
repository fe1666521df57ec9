<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlertList3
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlertList3))
        Me.sprSmwj = New FarPoint.Win.Spread.FpSpread()
        Me.sprSmwj_01 = New FarPoint.Win.Spread.SheetView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.pnltop = New DevComponents.DotNetBar.PanelEx()
        CType(Me.sprSmwj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSmwj_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnltop.SuspendLayout()
        Me.SuspendLayout()
        '
        'sprSmwj
        '
        Me.sprSmwj.AccessibleDescription = ""
        Me.sprSmwj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSmwj.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprSmwj.Location = New System.Drawing.Point(0, 30)
        Me.sprSmwj.Name = "sprSmwj"
        Me.sprSmwj.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSmwj_01})
        Me.sprSmwj.Size = New System.Drawing.Size(353, 358)
        Me.sprSmwj.TabIndex = 10
        Me.sprSmwj.TabStripInsertTab = False
        '
        'sprSmwj_01
        '
        Me.sprSmwj_01.Reset()
        Me.sprSmwj_01.SheetName = "01"
        Me.sprSmwj_01.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSmwj_01.ColumnCount = 11
        Me.sprSmwj_01.RowCount = 0
        Me.sprSmwj_01.ActiveColumnIndex = -1
        Me.sprSmwj_01.ActiveRowIndex = -1
        Me.sprSmwj_01.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSmwj_01.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSmwj_01.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprSmwj_01.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 0).Value = "성민번호"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 1).Value = "환자명"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 2).Value = "생년월일"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 3).Value = "확인"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 4).Value = "주민번호"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 5).Value = "전화번호"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 6).Value = "휴대전화"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 7).Value = "주소1"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 8).Value = "주소2"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 9).Value = "우편번호"
        Me.sprSmwj_01.ColumnHeader.Cells.Get(0, 10).Value = "email"
        Me.sprSmwj_01.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSmwj_01.Columns.Get(0).Label = "성민번호"
        Me.sprSmwj_01.Columns.Get(0).Tag = "성민번호"
        Me.sprSmwj_01.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(0).Width = 73.0!
        Me.sprSmwj_01.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSmwj_01.Columns.Get(1).Label = "환자명"
        Me.sprSmwj_01.Columns.Get(1).Tag = "환자명"
        Me.sprSmwj_01.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(1).Width = 70.0!
        Me.sprSmwj_01.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSmwj_01.Columns.Get(2).Label = "생년월일"
        Me.sprSmwj_01.Columns.Get(2).Tag = "생년월일"
        Me.sprSmwj_01.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(2).Width = 80.0!
        ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ButtonCellType1.ButtonColor2 = System.Drawing.Color.Red
        ButtonCellType1.DarkColor = System.Drawing.Color.Red
        ButtonCellType1.Picture = CType(resources.GetObject("ButtonCellType1.Picture"), System.Drawing.Image)
        ButtonCellType1.PictureDown = CType(resources.GetObject("ButtonCellType1.PictureDown"), System.Drawing.Image)
        ButtonCellType1.ShadowSize = 0
        ButtonCellType1.UseVisualStyleBackColor = False
        Me.sprSmwj_01.Columns.Get(3).CellType = ButtonCellType1
        Me.sprSmwj_01.Columns.Get(3).Label = "확인"
        Me.sprSmwj_01.Columns.Get(3).Tag = "확인"
        Me.sprSmwj_01.Columns.Get(3).Width = 75.0!
        Me.sprSmwj_01.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSmwj_01.Columns.Get(4).Label = "주민번호"
        Me.sprSmwj_01.Columns.Get(4).Tag = "주민번호"
        Me.sprSmwj_01.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(4).Width = 140.0!
        Me.sprSmwj_01.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSmwj_01.Columns.Get(5).Label = "전화번호"
        Me.sprSmwj_01.Columns.Get(5).Tag = "전화번호"
        Me.sprSmwj_01.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(5).Width = 101.0!
        Me.sprSmwj_01.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSmwj_01.Columns.Get(6).Label = "휴대전화"
        Me.sprSmwj_01.Columns.Get(6).Tag = "휴대전화"
        Me.sprSmwj_01.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(6).Width = 114.0!
        Me.sprSmwj_01.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSmwj_01.Columns.Get(7).Label = "주소1"
        Me.sprSmwj_01.Columns.Get(7).Tag = "주소1"
        Me.sprSmwj_01.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(7).Width = 275.0!
        Me.sprSmwj_01.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSmwj_01.Columns.Get(8).Label = "주소2"
        Me.sprSmwj_01.Columns.Get(8).Tag = "주소2"
        Me.sprSmwj_01.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(8).Width = 275.0!
        Me.sprSmwj_01.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSmwj_01.Columns.Get(9).Label = "우편번호"
        Me.sprSmwj_01.Columns.Get(9).Tag = "우편번호"
        Me.sprSmwj_01.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSmwj_01.Columns.Get(9).Width = 64.0!
        Me.sprSmwj_01.Columns.Get(10).Label = "email"
        Me.sprSmwj_01.Columns.Get(10).Tag = "email"
        Me.sprSmwj_01.Columns.Get(10).Width = 101.0!
        Me.sprSmwj_01.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSmwj_01.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSmwj_01.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprSmwj_01.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSmwj_01.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprSmwj_01.RowHeader.Columns.Default.Resizable = False
        Me.sprSmwj_01.RowHeader.Columns.Get(0).Width = 27.0!
        Me.sprSmwj_01.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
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
        'lblTitle
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Location = New System.Drawing.Point(29, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(140, 23)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "신규(torsavel)접수환자"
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
        Me.pnltop.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnltop.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnltop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnltop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnltop.Style.GradientAngle = 90
        Me.pnltop.TabIndex = 9
        '
        'AlertList3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 388)
        Me.Controls.Add(Me.sprSmwj)
        Me.Controls.Add(Me.pnltop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AlertList3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "신규추가환자 "
        CType(Me.sprSmwj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSmwj_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnltop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sprSmwj As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSmwj_01 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents pnltop As DevComponents.DotNetBar.PanelEx
End Class
