<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFamily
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFamily))
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.RibbonControl2 = New DevComponents.DotNetBar.RibbonControl()
        Me.ApplicationButton1 = New DevComponents.DotNetBar.ApplicationButton()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.mnuFamily = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuAll = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuUnall = New DevComponents.DotNetBar.ButtonItem()
        Me.TxtYuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TxtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnYk = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.sprF = New FarPoint.Win.Spread.FpSpread()
        Me.sprF_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtFamNum = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprF_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl2
        '
        Me.RibbonControl2.BackColor = System.Drawing.SystemColors.Window
        Me.RibbonControl2.BackgroundImage = CType(resources.GetObject("RibbonControl2.BackgroundImage"), System.Drawing.Image)
        Me.RibbonControl2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonControl2.BackgroundStyle.MarginTop = 10
        Me.RibbonControl2.CaptionFont = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RibbonControl2.CaptionHeight = 33
        Me.RibbonControl2.CaptionVisible = True
        Me.RibbonControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl2.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.RibbonControl2.ForeColor = System.Drawing.Color.DarkGreen
        Me.RibbonControl2.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl2.Location = New System.Drawing.Point(5, 1)
        Me.RibbonControl2.Name = "RibbonControl2"
        Me.RibbonControl2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.RibbonControl2.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ApplicationButton1})
        Me.RibbonControl2.Size = New System.Drawing.Size(495, 46)
        Me.RibbonControl2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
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
        Me.RibbonControl2.TitleText = "가족접수 및 예약"
        '
        'ApplicationButton1
        '
        Me.ApplicationButton1.AutoExpandOnClick = True
        Me.ApplicationButton1.CanCustomize = False
        Me.ApplicationButton1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ApplicationButton1.Image = CType(resources.GetObject("ApplicationButton1.Image"), System.Drawing.Image)
        Me.ApplicationButton1.ImagePaddingHorizontal = 2
        Me.ApplicationButton1.ImagePaddingVertical = 2
        Me.ApplicationButton1.Name = "ApplicationButton1"
        Me.ApplicationButton1.ShowSubItems = False
        Me.ApplicationButton1.Text = "&File"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.txtFamNum)
        Me.PanelEx1.Controls.Add(Me.TxtYuhyung)
        Me.PanelEx1.Controls.Add(Me.TxtTel)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.TxtSuname)
        Me.PanelEx1.Controls.Add(Me.TxtChart)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.btnYk)
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.Controls.Add(Me.btnOk)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(5, 47)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(495, 92)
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
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuFamily})
        Me.MenuBar.Location = New System.Drawing.Point(22, 174)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(135, 27)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.MenuBar.TabIndex = 112
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'mnuFamily
        '
        Me.mnuFamily.AutoExpandOnClick = True
        Me.mnuFamily.Name = "mnuFamily"
        Me.mnuFamily.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuAll, Me.mnuUnall})
        Me.mnuFamily.Text = "가족 팝업"
        '
        'mnuAll
        '
        Me.mnuAll.Name = "mnuAll"
        Me.mnuAll.Text = "전체선택"
        '
        'mnuUnall
        '
        Me.mnuUnall.Name = "mnuUnall"
        Me.mnuUnall.Text = "전체해제"
        '
        'TxtYuhyung
        '
        Me.TxtYuhyung.BackColor = System.Drawing.Color.White
        Me.TxtYuhyung.Border.Class = "TextBoxBorder"
        Me.TxtYuhyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtYuhyung.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TxtYuhyung.Location = New System.Drawing.Point(204, 10)
        Me.TxtYuhyung.Name = "TxtYuhyung"
        Me.TxtYuhyung.PreventEnterBeep = True
        Me.TxtYuhyung.ReadOnly = True
        Me.TxtYuhyung.Size = New System.Drawing.Size(35, 21)
        Me.TxtYuhyung.TabIndex = 22
        '
        'TxtTel
        '
        Me.TxtTel.BackColor = System.Drawing.Color.White
        Me.TxtTel.Border.Class = "TextBoxBorder"
        Me.TxtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTel.Enabled = False
        Me.TxtTel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TxtTel.Location = New System.Drawing.Point(107, 62)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.PreventEnterBeep = True
        Me.TxtTel.ReadOnly = True
        Me.TxtTel.Size = New System.Drawing.Size(95, 21)
        Me.TxtTel.TabIndex = 21
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.White
        Me.LabelX3.Location = New System.Drawing.Point(15, 59)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(86, 25)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 20
        Me.LabelX3.Text = "  전화번호"
        '
        'TxtSuname
        '
        Me.TxtSuname.BackColor = System.Drawing.Color.White
        Me.TxtSuname.Border.Class = "TextBoxBorder"
        Me.TxtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSuname.Enabled = False
        Me.TxtSuname.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TxtSuname.Location = New System.Drawing.Point(107, 36)
        Me.TxtSuname.Name = "TxtSuname"
        Me.TxtSuname.PreventEnterBeep = True
        Me.TxtSuname.ReadOnly = True
        Me.TxtSuname.Size = New System.Drawing.Size(95, 21)
        Me.TxtSuname.TabIndex = 19
        '
        'TxtChart
        '
        Me.TxtChart.BackColor = System.Drawing.Color.White
        Me.TxtChart.Border.Class = "TextBoxBorder"
        Me.TxtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtChart.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TxtChart.Location = New System.Drawing.Point(107, 10)
        Me.TxtChart.Name = "TxtChart"
        Me.TxtChart.PreventEnterBeep = True
        Me.TxtChart.Size = New System.Drawing.Size(95, 21)
        Me.TxtChart.TabIndex = 18
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Location = New System.Drawing.Point(15, 33)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(86, 25)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 17
        Me.LabelX2.Text = "  수진자명"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.Location = New System.Drawing.Point(15, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(86, 25)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 16
        Me.LabelX1.Text = "  차트번호"
        '
        'btnYk
        '
        Me.btnYk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnYk.Location = New System.Drawing.Point(329, 10)
        Me.btnYk.Name = "btnYk"
        Me.btnYk.Size = New System.Drawing.Size(70, 28)
        Me.btnYk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnYk.Symbol = ChrW(&HF0C7)
        Me.btnYk.SymbolSize = 12.0!
        Me.btnYk.TabIndex = 15
        Me.btnYk.Tag = "0"
        Me.btnYk.Text = "예약"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Location = New System.Drawing.Point(412, 43)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 28)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnCancel.Symbol = ChrW(&HF021)
        Me.btnCancel.SymbolSize = 12.0!
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Tag = "0"
        Me.btnCancel.Text = "취소"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.BackColor = System.Drawing.Color.Maroon
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(412, 11)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(68, 28)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolSize = 12.0!
        Me.btnExit.TabIndex = 13
        Me.btnExit.Text = "종 료"
        Me.btnExit.TextColor = System.Drawing.Color.White
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.Location = New System.Drawing.Point(256, 10)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(70, 28)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnOk.Symbol = ChrW(&HF007)
        Me.btnOk.SymbolSize = 12.0!
        Me.btnOk.TabIndex = 12
        Me.btnOk.Tag = "0"
        Me.btnOk.Text = "접수"
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(5, 1)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(495, 505)
        Me.UserResizeControl1.TabIndex = 34
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(505, 508)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'sprF
        '
        Me.sprF.AccessibleDescription = ""
        Me.sprF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprF.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprF.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprF.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer4.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer4.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprF.HorizontalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprF.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprF.Location = New System.Drawing.Point(5, 139)
        Me.sprF.Name = "sprF"
        Me.sprF.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprF_Sheet1})
        Me.sprF.Size = New System.Drawing.Size(495, 367)
        Me.sprF.TabIndex = 236
        Me.sprF.TabStripInsertTab = False
        Me.sprF.TabStripRatio = 0.816120906801008R
        Me.sprF.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprF.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer5.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer5.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer5.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprF.VerticalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprF.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprF_Sheet1
        '
        Me.sprF_Sheet1.Reset()
        Me.sprF_Sheet1.SheetName = "Sheet1"
        '데이터 모델에 대한 설정
        Me.sprF_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprF_Sheet1.ColumnCount = 9
        Me.sprF_Sheet1.RowCount = 0
        Me.sprF_Sheet1.RowHeader.ColumnCount = 0
        Me.sprF_Sheet1.ActiveColumnIndex = -1
        Me.sprF_Sheet1.ActiveRowIndex = -1
        Me.sprF_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin4", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(218, Byte), Integer)), False, False, False, False, False, True, False, True, "HeaderDefault", "HeaderDefault", "HeaderDefault", "DataAreaDefault", "HeaderDefault")
        Me.sprF_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprF_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprF_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprF_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprF_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprF_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprF_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprF_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprF_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "피보성명"
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "생년월일"
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "관계"
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진찰실"
        Me.sprF_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "csuname"
        Me.sprF_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprF_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprF_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprF_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprF_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprF_Sheet1.Columns.Get(0).CellType = CheckBoxCellType5
        Me.sprF_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(0).Label = "C"
        Me.sprF_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprF_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(0).Width = 16.0!
        Me.sprF_Sheet1.Columns.Get(1).CellType = TextCellType8
        Me.sprF_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprF_Sheet1.Columns.Get(1).Locked = True
        Me.sprF_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprF_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(2).CellType = TextCellType9
        Me.sprF_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(2).Label = "유형"
        Me.sprF_Sheet1.Columns.Get(2).Locked = True
        Me.sprF_Sheet1.Columns.Get(2).Tag = "유형"
        Me.sprF_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(2).Width = 32.0!
        Me.sprF_Sheet1.Columns.Get(3).CellType = TextCellType10
        Me.sprF_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.sprF_Sheet1.Columns.Get(3).Locked = True
        Me.sprF_Sheet1.Columns.Get(3).Tag = "수진자명"
        Me.sprF_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(4).CellType = TextCellType11
        Me.sprF_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(4).Label = "피보성명"
        Me.sprF_Sheet1.Columns.Get(4).Locked = True
        Me.sprF_Sheet1.Columns.Get(4).Tag = "피보성명"
        Me.sprF_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(5).CellType = TextCellType12
        Me.sprF_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(5).Label = "생년월일"
        Me.sprF_Sheet1.Columns.Get(5).Locked = True
        Me.sprF_Sheet1.Columns.Get(5).Tag = "생년월일"
        Me.sprF_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(5).Width = 83.0!
        Me.sprF_Sheet1.Columns.Get(6).CellType = TextCellType13
        Me.sprF_Sheet1.Columns.Get(6).Label = "관계"
        Me.sprF_Sheet1.Columns.Get(6).Locked = True
        Me.sprF_Sheet1.Columns.Get(6).Tag = "관계"
        Me.sprF_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(6).Width = 40.0!
        ComboBoxCellType2.AllowEditorVerticalAlign = True
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprF_Sheet1.Columns.Get(7).CellType = ComboBoxCellType2
        Me.sprF_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprF_Sheet1.Columns.Get(7).Label = "진찰실"
        Me.sprF_Sheet1.Columns.Get(7).Locked = False
        Me.sprF_Sheet1.Columns.Get(7).Tag = "진찰실"
        Me.sprF_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(7).Width = 86.0!
        Me.sprF_Sheet1.Columns.Get(8).CellType = TextCellType14
        Me.sprF_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprF_Sheet1.Columns.Get(8).Label = "csuname"
        Me.sprF_Sheet1.Columns.Get(8).Locked = False
        Me.sprF_Sheet1.Columns.Get(8).Tag = "csuname"
        Me.sprF_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.DefaultStyle.Locked = False
        Me.sprF_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprF_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprF_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprF_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprF_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.sprF_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprF_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprF_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprF_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.sprF_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprF_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprF_Sheet1.Protect = True
        Me.sprF_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprF_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprF_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprF_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprF_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprF_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprF_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprF_Sheet1.SheetCornerStyle.Locked = False
        Me.sprF_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprF_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprF_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprF_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtFamNum
        '
        Me.txtFamNum.BackColor = System.Drawing.Color.White
        Me.txtFamNum.Border.Class = "TextBoxBorder"
        Me.txtFamNum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFamNum.Enabled = False
        Me.txtFamNum.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFamNum.Location = New System.Drawing.Point(300, 63)
        Me.txtFamNum.Name = "txtFamNum"
        Me.txtFamNum.PreventEnterBeep = True
        Me.txtFamNum.ReadOnly = True
        Me.txtFamNum.Size = New System.Drawing.Size(56, 21)
        Me.txtFamNum.TabIndex = 23
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.White
        Me.LabelX4.Location = New System.Drawing.Point(208, 59)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(86, 25)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 24
        Me.LabelX4.Text = "  가족번호"
        '
        'frmFamily
        '
        Me.ClientSize = New System.Drawing.Size(505, 508)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.sprF)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.RibbonControl2)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmFamily"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form1"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprF_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl2 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents ApplicationButton1 As DevComponents.DotNetBar.ApplicationButton
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnYk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtYuhyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents mnuFamily As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuUnall As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents sprF As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprF_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFamNum As DevComponents.DotNetBar.Controls.TextBoxX
End Class
