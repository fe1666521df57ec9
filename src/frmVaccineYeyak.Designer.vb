<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVaccineYeyak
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVaccineYeyak))
        Me.pnlBack01 = New DevComponents.DotNetBar.PanelEx()
        Me.txtNewon = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtJumin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdSugaFile = New DevComponents.DotNetBar.ButtonX()
        Me.txtExcelFile = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.sprExcel = New FarPoint.Win.Spread.FpSpread()
        Me.sprExcel_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlBack01.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprExcel_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBack01
        '
        Me.pnlBack01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBack01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlBack01.Controls.Add(Me.txtNewon)
        Me.pnlBack01.Controls.Add(Me.LabelX3)
        Me.pnlBack01.Controls.Add(Me.LabelX2)
        Me.pnlBack01.Controls.Add(Me.txtJumin)
        Me.pnlBack01.Controls.Add(Me.txtName)
        Me.pnlBack01.Controls.Add(Me.cmdSugaFile)
        Me.pnlBack01.Controls.Add(Me.txtExcelFile)
        Me.pnlBack01.Controls.Add(Me.LabelX1)
        Me.pnlBack01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBack01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBack01.Location = New System.Drawing.Point(0, 0)
        Me.pnlBack01.Name = "pnlBack01"
        Me.pnlBack01.Size = New System.Drawing.Size(996, 75)
        Me.pnlBack01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBack01.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlBack01.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlBack01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBack01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBack01.Style.GradientAngle = 90
        Me.pnlBack01.TabIndex = 0
        '
        'txtNewon
        '
        '
        '
        '
        Me.txtNewon.Border.Class = "TextBoxBorder"
        Me.txtNewon.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNewon.Location = New System.Drawing.Point(760, 45)
        Me.txtNewon.Name = "txtNewon"
        Me.txtNewon.PreventEnterBeep = True
        Me.txtNewon.Size = New System.Drawing.Size(203, 21)
        Me.txtNewon.TabIndex = 18
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX3.Location = New System.Drawing.Point(426, 46)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(328, 23)
        Me.LabelX3.TabIndex = 17
        Me.LabelX3.Text = "※ 피접종자의 성명 혹은 주민번호를 더블클릭해 주세요!!"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelX2.Location = New System.Drawing.Point(22, 46)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(407, 23)
        Me.LabelX2.TabIndex = 16
        Me.LabelX2.Text = "※ 이 기능은 백신접종예약자 엑셀파일이 있어야만 활용이 가능합니다. "
        '
        'txtJumin
        '
        '
        '
        '
        Me.txtJumin.Border.Class = "TextBoxBorder"
        Me.txtJumin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJumin.Location = New System.Drawing.Point(760, 18)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.PreventEnterBeep = True
        Me.txtJumin.Size = New System.Drawing.Size(203, 21)
        Me.txtJumin.TabIndex = 15
        '
        'txtName
        '
        '
        '
        '
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Location = New System.Drawing.Point(649, 18)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.Size = New System.Drawing.Size(105, 21)
        Me.txtName.TabIndex = 14
        '
        'cmdSugaFile
        '
        Me.cmdSugaFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSugaFile.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSugaFile.Location = New System.Drawing.Point(592, 18)
        Me.cmdSugaFile.Name = "cmdSugaFile"
        Me.cmdSugaFile.Size = New System.Drawing.Size(31, 19)
        Me.cmdSugaFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSugaFile.Symbol = ""
        Me.cmdSugaFile.SymbolSize = 10.0!
        Me.cmdSugaFile.TabIndex = 13
        '
        'txtExcelFile
        '
        '
        '
        '
        Me.txtExcelFile.Border.Class = "TextBoxBorder"
        Me.txtExcelFile.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtExcelFile.Location = New System.Drawing.Point(83, 17)
        Me.txtExcelFile.Name = "txtExcelFile"
        Me.txtExcelFile.PreventEnterBeep = True
        Me.txtExcelFile.Size = New System.Drawing.Size(505, 21)
        Me.txtExcelFile.TabIndex = 12
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(12, 17)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(65, 23)
        Me.LabelX1.TabIndex = 11
        Me.LabelX1.Text = "파일선택"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.sprExcel)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 75)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(996, 671)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 7
        '
        'sprExcel
        '
        Me.sprExcel.AccessibleDescription = ""
        Me.sprExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprExcel.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprExcel.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprExcel.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprExcel.Location = New System.Drawing.Point(0, 0)
        Me.sprExcel.Name = "sprExcel"
        Me.sprExcel.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprExcel_Sheet1})
        Me.sprExcel.Size = New System.Drawing.Size(996, 671)
        Me.sprExcel.TabIndex = 1
        Me.sprExcel.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprExcel.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprExcel.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprExcel_Sheet1
        '
        Me.sprExcel_Sheet1.Reset()
        Me.sprExcel_Sheet1.SheetName = "Sheet1"
        '  Formulas and custum names must be loaded with R1C1 reference style
        Me.sprExcel_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExcel_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprExcel_Sheet1.Protect = True
        Me.sprExcel_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.SheetCornerStyle.Locked = False
        Me.sprExcel_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExcel_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmVaccineYeyak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 746)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.pnlBack01)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVaccineYeyak"
        Me.Text = "백신접종예약"
        Me.pnlBack01.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprExcel_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBack01 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtJumin As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdSugaFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtExcelFile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprExcel As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprExcel_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNewon As DevComponents.DotNetBar.Controls.TextBoxX
End Class
