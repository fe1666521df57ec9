<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYuhyung
    Inherits DevComponents.DotNetBar.RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmYuhyung))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color910636280232309632983", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1000636280232309672986", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1134636280232309702987")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1217636280232309732989")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.RibbonControl2 = New DevComponents.DotNetBar.RibbonControl()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.sprYuhyung = New FarPoint.Win.Spread.FpSpread()
        Me.sprYuhyung_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Command1 = New DevComponents.DotNetBar.Command(Me.components)
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprYuhyung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYuhyung_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl2
        '
        Me.RibbonControl2.BackColor = System.Drawing.SystemColors.Window
        Me.RibbonControl2.BackgroundImage = CType(resources.GetObject("RibbonControl2.BackgroundImage"), System.Drawing.Image)
        Me.RibbonControl2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonControl2.BackgroundStyle.MarginTop = 10
        Me.RibbonControl2.CaptionFont = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RibbonControl2.CaptionHeight = 33
        Me.RibbonControl2.CaptionVisible = True
        Me.RibbonControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl2.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.RibbonControl2.ForeColor = System.Drawing.Color.DarkGreen
        Me.RibbonControl2.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl2.Location = New System.Drawing.Point(5, 1)
        Me.RibbonControl2.Name = "RibbonControl2"
        Me.RibbonControl2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.RibbonControl2.Size = New System.Drawing.Size(571, 47)
        Me.RibbonControl2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonControl2.SystemText.MaximizeRibbonText = "&Maximize the Ribbon"
        Me.RibbonControl2.SystemText.MinimizeRibbonText = "Mi&nimize the Ribbon"
        Me.RibbonControl2.SystemText.QatAddItemText = "&Add to Quick Access Toolbar"
        Me.RibbonControl2.SystemText.QatCustomizeMenuLabel = "<b>Customize Quick Access Toolbar</b>"
        Me.RibbonControl2.SystemText.QatCustomizeText = "&Customize Quick Access Toolbar..."
        Me.RibbonControl2.SystemText.QatDialogAddButton = "&Add >>"
        Me.RibbonControl2.SystemText.QatDialogCancelButton = "Cancel"
        Me.RibbonControl2.SystemText.QatDialogCaption = "Customize Quick Access Toolbar"
        Me.RibbonControl2.SystemText.QatDialogCategoriesLabel = "&Choose commands from:"
        Me.RibbonControl2.SystemText.QatDialogOkButton = "OK"
        Me.RibbonControl2.SystemText.QatDialogPlacementCheckbox = "&Place Quick Access Toolbar below the Ribbon"
        Me.RibbonControl2.SystemText.QatDialogRemoveButton = "&Remove"
        Me.RibbonControl2.SystemText.QatPlaceAboveRibbonText = "&Place Quick Access Toolbar above the Ribbon"
        Me.RibbonControl2.SystemText.QatPlaceBelowRibbonText = "&Place Quick Access Toolbar below the Ribbon"
        Me.RibbonControl2.SystemText.QatRemoveItemText = "&Remove from Quick Access Toolbar"
        Me.RibbonControl2.TabGroupHeight = 15
        Me.RibbonControl2.TabIndex = 15
        Me.RibbonControl2.Tag = "-a"
        Me.RibbonControl2.Text = "RibbonControl2"
        Me.RibbonControl2.TitleText = "인적유형 조회"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(5, 48)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(571, 37)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 29
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Location = New System.Drawing.Point(496, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(70, 28)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnExit.Symbol = ChrW(&HF00C)
        Me.btnExit.SymbolSize = 12.0!
        Me.btnExit.TabIndex = 12
        Me.btnExit.Tag = "0"
        Me.btnExit.Text = "확 인"
        '
        'sprYuhyung
        '
        Me.sprYuhyung.AccessibleDescription = ""
        Me.sprYuhyung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYuhyung.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYuhyung.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprYuhyung.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprYuhyung.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprYuhyung.Location = New System.Drawing.Point(5, 85)
        Me.sprYuhyung.Name = "sprYuhyung"
        NamedStyle1.BackColor = System.Drawing.Color.Empty
        NamedStyle1.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle1.ForeColor = System.Drawing.Color.Empty
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle2.BackColor = System.Drawing.Color.Empty
        TextCellType1.MaxLength = 32000
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle2.ForeColor = System.Drawing.Color.Empty
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle3.BackColor = System.Drawing.Color.Empty
        TextCellType2.Static = True
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.ForeColor = System.Drawing.Color.Empty
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.Empty
        TextCellType3.Static = True
        NamedStyle4.CellType = TextCellType3
        NamedStyle4.ForeColor = System.Drawing.Color.Empty
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle4.Renderer = TextCellType3
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYuhyung.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4})
        Me.sprYuhyung.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYuhyung_Sheet1})
        Me.sprYuhyung.Size = New System.Drawing.Size(571, 213)
        Me.sprYuhyung.TabIndex = 30
        Me.sprYuhyung.TabStripRatio = 0.6R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprYuhyung.TextTipAppearance = TipAppearance1
        Me.sprYuhyung.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYuhyung.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprYuhyung.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprYuhyung.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprYuhyung_Sheet1
        '
        Me.sprYuhyung_Sheet1.Reset()
        Me.sprYuhyung_Sheet1.SheetName = "Sheet1"
        Me.sprYuhyung_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYuhyung_Sheet1.ColumnCount = 6
        Me.sprYuhyung_Sheet1.RowCount = 0
        Me.sprYuhyung_Sheet1.ActiveColumnIndex = -1
        Me.sprYuhyung_Sheet1.ActiveRowIndex = -1
        Me.sprYuhyung_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        Me.sprYuhyung_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprYuhyung_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYuhyung_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYuhyung_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprYuhyung_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYuhyung_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYuhyung_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYuhyung_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprYuhyung_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYuhyung_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprYuhyung_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprYuhyung_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "사업장기호"
        Me.sprYuhyung_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "사업장명칭"
        Me.sprYuhyung_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "증번호"
        Me.sprYuhyung_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "종별"
        Me.sprYuhyung_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprYuhyung_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYuhyung_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYuhyung_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprYuhyung_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYuhyung_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprYuhyung_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprYuhyung_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprYuhyung_Sheet1.Columns.Get(0).StyleName = "Static1134636280232309702987"
        Me.sprYuhyung_Sheet1.Columns.Get(0).Width = 81.0!
        Me.sprYuhyung_Sheet1.Columns.Get(1).Label = "유형"
        Me.sprYuhyung_Sheet1.Columns.Get(1).StyleName = "Static1134636280232309702987"
        Me.sprYuhyung_Sheet1.Columns.Get(1).Width = 66.0!
        Me.sprYuhyung_Sheet1.Columns.Get(2).Label = "사업장기호"
        Me.sprYuhyung_Sheet1.Columns.Get(2).StyleName = "Static1217636280232309732989"
        Me.sprYuhyung_Sheet1.Columns.Get(2).Width = 74.0!
        Me.sprYuhyung_Sheet1.Columns.Get(3).Label = "사업장명칭"
        Me.sprYuhyung_Sheet1.Columns.Get(3).Width = 139.0!
        Me.sprYuhyung_Sheet1.Columns.Get(4).Label = "증번호"
        Me.sprYuhyung_Sheet1.Columns.Get(4).StyleName = "Static1217636280232309732989"
        Me.sprYuhyung_Sheet1.Columns.Get(4).Width = 96.0!
        Me.sprYuhyung_Sheet1.Columns.Get(5).Label = "종별"
        Me.sprYuhyung_Sheet1.Columns.Get(5).StyleName = "Static1134636280232309702987"
        Me.sprYuhyung_Sheet1.Columns.Get(5).Width = 86.0!
        Me.sprYuhyung_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.DefaultStyle.Locked = False
        Me.sprYuhyung_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprYuhyung_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYuhyung_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYuhyung_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYuhyung_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.sprYuhyung_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYuhyung_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYuhyung_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYuhyung_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.sprYuhyung_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYuhyung_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprYuhyung_Sheet1.Protect = True
        Me.sprYuhyung_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYuhyung_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.RowHeader.Columns.Get(0).Width = 24.0!
        Me.sprYuhyung_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYuhyung_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYuhyung_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprYuhyung_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYuhyung_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYuhyung_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYuhyung_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYuhyung_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprYuhyung_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYuhyung_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprYuhyung_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Command1
        '
        Me.Command1.Name = "Command1"
        '
        'frmYuhyung
        '
        Me.ClientSize = New System.Drawing.Size(581, 300)
        Me.Controls.Add(Me.sprYuhyung)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.RibbonControl2)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmYuhyung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form1"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprYuhyung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYuhyung_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl2 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprYuhyung As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprYuhyung_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Command1 As DevComponents.DotNetBar.Command
End Class
