<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFDoctorReg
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
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFDoctorReg))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.sprFdoc = New FarPoint.Win.Spread.FpSpread()
        Me.sprFdoc_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFDdel = New System.Windows.Forms.Button()
        Me.btnFDsave = New System.Windows.Forms.Button()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.sprFdoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFdoc_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.sprFdoc)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 63)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(140, 449)
        Me.PanelControl1.TabIndex = 0
        '
        'sprFdoc
        '
        Me.sprFdoc.AccessibleDescription = ""
        Me.sprFdoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprFdoc.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'sprFdoc.HorizontalScrollBar
        '
        Me.sprFdoc.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFdoc.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprFdoc.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprFdoc.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprFdoc.Location = New System.Drawing.Point(0, 0)
        Me.sprFdoc.Name = "sprFdoc"
        Me.sprFdoc.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFdoc_Sheet1})
        Me.sprFdoc.Size = New System.Drawing.Size(140, 449)
        Me.sprFdoc.TabIndex = 1
        '
        'sprFdoc.VerticalScrollBar
        '
        Me.sprFdoc.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFdoc.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer4.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer4.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprFdoc.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        '
        'sprFdoc_Sheet1
        '
        Me.sprFdoc_Sheet1.Reset()
        Me.sprFdoc_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprFdoc_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFdoc_Sheet1.ColumnCount = 3
        Me.sprFdoc_Sheet1.RowCount = 0
        Me.sprFdoc_Sheet1.RowHeader.ColumnCount = 0
        Me.sprFdoc_Sheet1.ActiveColumnIndex = -1
        Me.sprFdoc_Sheet1.ActiveRowIndex = -1
        Me.sprFdoc_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFdoc_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFdoc_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFdoc_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprFdoc_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFdoc_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprFdoc_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "진료실"
        Me.sprFdoc_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprFdoc_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFdoc_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprFdoc_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFdoc_Sheet1.Columns.Get(0).Label = "C"
        Me.sprFdoc_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprFdoc_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFdoc_Sheet1.Columns.Get(0).Width = 17.0!
        Me.sprFdoc_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFdoc_Sheet1.Columns.Get(1).Label = "진료실"
        Me.sprFdoc_Sheet1.Columns.Get(1).Tag = "진료실"
        Me.sprFdoc_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFdoc_Sheet1.Columns.Get(1).Width = 99.0!
        Me.sprFdoc_Sheet1.Columns.Get(2).Label = "코드"
        Me.sprFdoc_Sheet1.Columns.Get(2).Tag = "코드"
        Me.sprFdoc_Sheet1.Columns.Get(2).Visible = False
        Me.sprFdoc_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.DefaultStyle.Locked = False
        Me.sprFdoc_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFdoc_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprFdoc_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFdoc_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprFdoc_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprFdoc_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFdoc_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprFdoc_Sheet1.Protect = True
        Me.sprFdoc_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprFdoc_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprFdoc_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFdoc_Sheet1.SheetCornerStyle.Locked = False
        Me.sprFdoc_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprFdoc_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnFDdel)
        Me.PanelControl2.Controls.Add(Me.btnFDsave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(140, 63)
        Me.PanelControl2.TabIndex = 1
        '
        'btnFDdel
        '
        Me.btnFDdel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFDdel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFDdel.Location = New System.Drawing.Point(17, 32)
        Me.btnFDdel.Name = "btnFDdel"
        Me.btnFDdel.Size = New System.Drawing.Size(105, 21)
        Me.btnFDdel.TabIndex = 4
        Me.btnFDdel.Text = "주치의 삭제"
        Me.btnFDdel.UseVisualStyleBackColor = True
        '
        'btnFDsave
        '
        Me.btnFDsave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFDsave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFDsave.Location = New System.Drawing.Point(17, 10)
        Me.btnFDsave.Name = "btnFDsave"
        Me.btnFDsave.Size = New System.Drawing.Size(105, 21)
        Me.btnFDsave.TabIndex = 3
        Me.btnFDsave.Text = "주치의 저장"
        Me.btnFDsave.UseVisualStyleBackColor = True
        '
        'frmFDoctorReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(140, 512)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFDoctorReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.sprFdoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFdoc_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprFdoc As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprFdoc_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnFDdel As Button
    Friend WithEvents btnFDsave As Button
End Class
