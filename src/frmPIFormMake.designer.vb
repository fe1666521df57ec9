Partial Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPIFormMake))
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.rtxtForm1 = New System.Windows.Forms.RichTextBox()
        Me.이미지초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.chkBorder = New System.Windows.Forms.CheckBox()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.rtxtForm = New System.Windows.Forms.RichTextBox()
        Me.mnuType = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuTextBox = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuTextArea = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuLabel = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuImage = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlSetting = New System.Windows.Forms.Panel()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnLoadForm = New DevComponents.DotNetBar.ButtonX()
        Me.btnNewSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnEnd = New DevComponents.DotNetBar.ButtonX()
        Me.btnPreview = New DevComponents.DotNetBar.ButtonX()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.cmdForm = New DevComponents.DotNetBar.ButtonItem()
        Me.btLeft = New DevComponents.DotNetBar.ButtonItem()
        Me.btCenter = New DevComponents.DotNetBar.ButtonItem()
        Me.btRight = New DevComponents.DotNetBar.ButtonItem()
        Me.btTop = New DevComponents.DotNetBar.ButtonItem()
        Me.btMiddle = New DevComponents.DotNetBar.ButtonItem()
        Me.btBottom = New DevComponents.DotNetBar.ButtonItem()
        Me.btMerge = New DevComponents.DotNetBar.ButtonItem()
        Me.btSplit = New DevComponents.DotNetBar.ButtonItem()
        Me.btFont = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.btBackColor = New DevComponents.DotNetBar.ButtonItem()
        Me.btForeColor = New DevComponents.DotNetBar.ButtonItem()
        Me.btRowAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btColAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btRowDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btColDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btRowHeight = New DevComponents.DotNetBar.ButtonItem()
        Me.btMaxRows = New DevComponents.DotNetBar.ButtonItem()
        Me.btColWidth = New DevComponents.DotNetBar.ButtonItem()
        Me.btMaxCols = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.btLeftLine = New DevComponents.DotNetBar.ButtonItem()
        Me.btRightLine = New DevComponents.DotNetBar.ButtonItem()
        Me.btTopLine = New DevComponents.DotNetBar.ButtonItem()
        Me.btBottomLine = New DevComponents.DotNetBar.ButtonItem()
        Me.btOutLine = New DevComponents.DotNetBar.ButtonItem()
        Me.cmbBorder = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem()
        Me.btLeftLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btRightLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btTopLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btBottomLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btOutLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.btnTextBox = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTextArea = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCheckBox = New DevComponents.DotNetBar.ButtonItem()
        Me.btnImage = New DevComponents.DotNetBar.ButtonItem()
        Me.btnComboBox = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAttibuteClear = New DevComponents.DotNetBar.ButtonItem()
        Me.sprForm = New FarPoint.Win.Spread.FpSpread()
        Me.sprForm_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprAttribute = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttribute_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprAttr = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprImo = New FarPoint.Win.Spread.FpSpread()
        Me.sprImo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnDel = New DevComponents.DotNetBar.ButtonX()
        Me.cmbYmd = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpEymd = New System.Windows.Forms.DateTimePicker()
        Me.dtpSymd = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprProperty = New FarPoint.Win.Spread.FpSpread()
        Me.sprProperty_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.lblRow = New System.Windows.Forms.Label()
        Me.btnSummit = New System.Windows.Forms.Button()
        Me.lblAttrName = New DevComponents.DotNetBar.LabelX()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.pnlMrFormList = New System.Windows.Forms.Panel()
        Me.sprFormList = New FarPoint.Win.Spread.FpSpread()
        Me.sprFormList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.pnlSetting.SuspendLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprAttr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprImo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprImo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sprProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProperty_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMrFormList.SuspendLayout()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(1150, 900)
        Me.UserResizeControl1.TabIndex = 0
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(1150, 900)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'rtxtForm1
        '
        Me.rtxtForm1.Location = New System.Drawing.Point(126, 8)
        Me.rtxtForm1.Name = "rtxtForm1"
        Me.rtxtForm1.Size = New System.Drawing.Size(31, 21)
        Me.rtxtForm1.TabIndex = 398
        Me.rtxtForm1.Text = ""
        Me.rtxtForm1.Visible = False
        '
        '이미지초기화
        '
        Me.이미지초기화.BeginGroup = True
        Me.이미지초기화.Name = "이미지초기화"
        Me.이미지초기화.Text = "이미지초기화"
        '
        'chkBorder
        '
        Me.chkBorder.AutoSize = True
        Me.chkBorder.Location = New System.Drawing.Point(14, 13)
        Me.chkBorder.Name = "chkBorder"
        Me.chkBorder.Size = New System.Drawing.Size(100, 16)
        Me.chkBorder.TabIndex = 0
        Me.chkBorder.Text = "박스 출력안함"
        Me.chkBorder.UseVisualStyleBackColor = True
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.GroupPanel6)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(14, 35)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(357, 379)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 301
        Me.GroupPanel1.Text = "단축키"
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.LabelX21)
        Me.GroupPanel6.Controls.Add(Me.LabelX33)
        Me.GroupPanel6.Controls.Add(Me.LabelX34)
        Me.GroupPanel6.Controls.Add(Me.LabelX35)
        Me.GroupPanel6.Controls.Add(Me.LabelX36)
        Me.GroupPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupPanel6.Location = New System.Drawing.Point(171, 193)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(162, 158)
        Me.GroupPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 305
        Me.GroupPanel6.Text = "테두리(취소)"
        '
        'LabelX21
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Location = New System.Drawing.Point(3, 107)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(150, 23)
        Me.LabelX21.TabIndex = 4
        Me.LabelX21.Text = "ALT+P : 테두리"
        '
        'LabelX33
        '
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Location = New System.Drawing.Point(3, 81)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(150, 23)
        Me.LabelX33.TabIndex = 3
        Me.LabelX33.Text = "ALT+O : 아래쪽"
        '
        'LabelX34
        '
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.Location = New System.Drawing.Point(3, 55)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(150, 23)
        Me.LabelX34.TabIndex = 2
        Me.LabelX34.Text = "ALT+I : 위쪽"
        '
        'LabelX35
        '
        Me.LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX35.Location = New System.Drawing.Point(3, 29)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(150, 23)
        Me.LabelX35.TabIndex = 1
        Me.LabelX35.Text = "ALT+U : 오른쪽"
        '
        'LabelX36
        '
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.Location = New System.Drawing.Point(3, 3)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(150, 23)
        Me.LabelX36.TabIndex = 0
        Me.LabelX36.Text = "ALT+Y : 왼쪽"
        '
        'GroupPanel5
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.LabelX24)
        Me.GroupPanel5.Controls.Add(Me.LabelX29)
        Me.GroupPanel5.Controls.Add(Me.LabelX30)
        Me.GroupPanel5.Controls.Add(Me.LabelX31)
        Me.GroupPanel5.Controls.Add(Me.LabelX32)
        Me.GroupPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupPanel5.Location = New System.Drawing.Point(3, 193)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(162, 158)
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 304
        Me.GroupPanel5.Text = "테두리(추가)"
        '
        'LabelX24
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Location = New System.Drawing.Point(3, 107)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(150, 23)
        Me.LabelX24.TabIndex = 4
        Me.LabelX24.Text = "ALT+T : 테두리"
        '
        'LabelX29
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(3, 81)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(150, 23)
        Me.LabelX29.TabIndex = 3
        Me.LabelX29.Text = "ALT+R : 아래쪽"
        '
        'LabelX30
        '
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.Location = New System.Drawing.Point(3, 55)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(150, 23)
        Me.LabelX30.TabIndex = 2
        Me.LabelX30.Text = "ALT+E : 위쪽"
        '
        'LabelX31
        '
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.Location = New System.Drawing.Point(3, 29)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(150, 23)
        Me.LabelX31.TabIndex = 1
        Me.LabelX31.Text = "ALT+W : 오른쪽"
        '
        'LabelX32
        '
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.Location = New System.Drawing.Point(3, 3)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(150, 23)
        Me.LabelX32.TabIndex = 0
        Me.LabelX32.Text = "ALT+Q : 왼쪽"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.LabelX18)
        Me.GroupPanel3.Controls.Add(Me.LabelX19)
        Me.GroupPanel3.Controls.Add(Me.LabelX20)
        Me.GroupPanel3.Controls.Add(Me.LabelX22)
        Me.GroupPanel3.Controls.Add(Me.LabelX23)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupPanel3.Location = New System.Drawing.Point(171, 3)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(162, 184)
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 302
        Me.GroupPanel3.Text = "셀병합/글꼴"
        '
        'LabelX18
        '
        Me.LabelX18.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Location = New System.Drawing.Point(3, 133)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(150, 23)
        Me.LabelX18.TabIndex = 5
        Me.LabelX18.Text = "ALT+B : 배경색"
        '
        'LabelX19
        '
        Me.LabelX19.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Location = New System.Drawing.Point(3, 107)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(150, 23)
        Me.LabelX19.TabIndex = 4
        Me.LabelX19.Text = "ALT+V : 글자색"
        '
        'LabelX20
        '
        Me.LabelX20.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Location = New System.Drawing.Point(3, 81)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(150, 23)
        Me.LabelX20.TabIndex = 3
        Me.LabelX20.Text = "ALT+C : 글꼴"
        '
        'LabelX22
        '
        Me.LabelX22.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Location = New System.Drawing.Point(3, 29)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(150, 23)
        Me.LabelX22.TabIndex = 1
        Me.LabelX22.Text = "ALT+X : 셀병합취소"
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(3, 3)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(150, 23)
        Me.LabelX23.TabIndex = 0
        Me.LabelX23.Text = "ALT+Z : 셀병합"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.LabelX17)
        Me.GroupPanel2.Controls.Add(Me.LabelX16)
        Me.GroupPanel2.Controls.Add(Me.LabelX15)
        Me.GroupPanel2.Controls.Add(Me.LabelX14)
        Me.GroupPanel2.Controls.Add(Me.LabelX13)
        Me.GroupPanel2.Controls.Add(Me.LabelX4)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupPanel2.Location = New System.Drawing.Point(3, 3)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(162, 184)
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 301
        Me.GroupPanel2.Text = "맞춤"
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Location = New System.Drawing.Point(3, 133)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(150, 23)
        Me.LabelX17.TabIndex = 5
        Me.LabelX17.Text = "ALT+H : 아래쪽맞춤"
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Location = New System.Drawing.Point(3, 107)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(150, 23)
        Me.LabelX16.TabIndex = 4
        Me.LabelX16.Text = "ALT+G : 중간맞춤"
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(3, 81)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(150, 23)
        Me.LabelX15.TabIndex = 3
        Me.LabelX15.Text = "ALT+F : 위쪽맞춤"
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(3, 55)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(150, 23)
        Me.LabelX14.TabIndex = 2
        Me.LabelX14.Text = "ALT+D : 오른쪽맞춤"
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(3, 29)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(150, 23)
        Me.LabelX13.TabIndex = 1
        Me.LabelX13.Text = "ALT+S : 가운데맞춤"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(3, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(150, 23)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "ALT+A : 왼쪽맞춤"
        '
        'rtxtForm
        '
        Me.rtxtForm.Location = New System.Drawing.Point(163, 8)
        Me.rtxtForm.Name = "rtxtForm"
        Me.rtxtForm.Size = New System.Drawing.Size(32, 21)
        Me.rtxtForm.TabIndex = 402
        Me.rtxtForm.Text = ""
        Me.rtxtForm.Visible = False
        '
        'mnuType
        '
        Me.mnuType.AutoExpandOnClick = True
        Me.mnuType.Name = "mnuType"
        Me.mnuType.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuTextBox, Me.mnuTextArea, Me.mnuLabel, Me.mnuImage, Me.이미지초기화})
        Me.mnuType.Text = "mnuType"
        '
        'mnuTextBox
        '
        Me.mnuTextBox.Name = "mnuTextBox"
        Me.mnuTextBox.Tag = "0"
        Me.mnuTextBox.Text = "TEXT"
        '
        'mnuTextArea
        '
        Me.mnuTextArea.Name = "mnuTextArea"
        Me.mnuTextArea.Tag = "1"
        Me.mnuTextArea.Text = "TEXTAREA"
        '
        'mnuLabel
        '
        Me.mnuLabel.Name = "mnuLabel"
        Me.mnuLabel.Tag = "2"
        Me.mnuLabel.Text = "LABEL"
        '
        'mnuImage
        '
        Me.mnuImage.Name = "mnuImage"
        Me.mnuImage.Tag = "18"
        Me.mnuImage.Text = "IMAGE"
        '
        'pnlSetting
        '
        Me.pnlSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlSetting.Controls.Add(Me.rtxtForm)
        Me.pnlSetting.Controls.Add(Me.rtxtForm1)
        Me.pnlSetting.Controls.Add(Me.GroupPanel1)
        Me.pnlSetting.Controls.Add(Me.chkBorder)
        Me.pnlSetting.Location = New System.Drawing.Point(45, 158)
        Me.pnlSetting.Name = "pnlSetting"
        Me.pnlSetting.Size = New System.Drawing.Size(387, 428)
        Me.pnlSetting.TabIndex = 395
        Me.pnlSetting.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuType})
        Me.MenuBar.Location = New System.Drawing.Point(559, 7)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(87, 25)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuBar.TabIndex = 434
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.btnLoadForm)
        Me.PanelEx1.Controls.Add(Me.btnNewSave)
        Me.PanelEx1.Controls.Add(Me.MenuBar)
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.Controls.Add(Me.btnEnd)
        Me.PanelEx1.Controls.Add(Me.btnPreview)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1150, 37)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 440
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Location = New System.Drawing.Point(829, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 28)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.Symbol = ChrW(&HF021)
        Me.btnCancel.SymbolSize = 12.0!
        Me.btnCancel.TabIndex = 436
        Me.btnCancel.Tag = "0"
        Me.btnCancel.Text = "취 소"
        '
        'btnLoadForm
        '
        Me.btnLoadForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLoadForm.Location = New System.Drawing.Point(670, 4)
        Me.btnLoadForm.Name = "btnLoadForm"
        Me.btnLoadForm.Size = New System.Drawing.Size(85, 28)
        Me.btnLoadForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnLoadForm.Symbol = ChrW(&HF07C)
        Me.btnLoadForm.SymbolSize = 12.0!
        Me.btnLoadForm.TabIndex = 435
        Me.btnLoadForm.Tag = "0"
        Me.btnLoadForm.Text = "불러오기"
        '
        'btnNewSave
        '
        Me.btnNewSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewSave.Location = New System.Drawing.Point(901, 4)
        Me.btnNewSave.Name = "btnNewSave"
        Me.btnNewSave.Size = New System.Drawing.Size(89, 28)
        Me.btnNewSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNewSave.Symbol = ChrW(&HF019)
        Me.btnNewSave.SymbolSize = 12.0!
        Me.btnNewSave.TabIndex = 17
        Me.btnNewSave.Tag = "0"
        Me.btnNewSave.Text = "새로저장"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Location = New System.Drawing.Point(757, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 28)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 12.0!
        Me.btnSave.TabIndex = 15
        Me.btnSave.Tag = "0"
        Me.btnSave.Text = "저 장"
        '
        'btnEnd
        '
        Me.btnEnd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEnd.BackColor = System.Drawing.Color.Maroon
        Me.btnEnd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnEnd.Location = New System.Drawing.Point(1075, 4)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(70, 28)
        Me.btnEnd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnEnd.Symbol = ChrW(&HF011)
        Me.btnEnd.SymbolSize = 12.0!
        Me.btnEnd.TabIndex = 13
        Me.btnEnd.Text = "종 료"
        Me.btnEnd.TextColor = System.Drawing.Color.White
        '
        'btnPreview
        '
        Me.btnPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPreview.Location = New System.Drawing.Point(992, 4)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(81, 28)
        Me.btnPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPreview.Symbol = ChrW(&HF108)
        Me.btnPreview.SymbolSize = 12.0!
        Me.btnPreview.TabIndex = 12
        Me.btnPreview.Tag = "0"
        Me.btnPreview.Text = "미리보기"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Bar1.IsMaximized = False
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cmdForm, Me.btLeft, Me.btCenter, Me.btRight, Me.btTop, Me.btMiddle, Me.btBottom, Me.btMerge, Me.btSplit, Me.btFont, Me.ButtonItem10, Me.btRowAdd, Me.btColAdd, Me.btRowDel, Me.btColDel, Me.btRowHeight, Me.btColWidth, Me.ButtonItem21, Me.cmbBorder, Me.ButtonItem27, Me.LabelItem1, Me.btnTextBox, Me.btnTextArea, Me.btnCheckBox, Me.btnImage, Me.btnComboBox, Me.btnAttibuteClear})
        Me.Bar1.Location = New System.Drawing.Point(0, 37)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(1150, 33)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Bar1.TabIndex = 441
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'cmdForm
        '
        Me.cmdForm.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.cmdForm.Name = "cmdForm"
        Me.cmdForm.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.cmdForm.Symbol = ChrW(&HF013)
        Me.cmdForm.SymbolSize = 15.0!
        Me.cmdForm.Text = "속성"
        '
        'btLeft
        '
        Me.btLeft.Icon = CType(resources.GetObject("btLeft.Icon"), System.Drawing.Icon)
        Me.btLeft.Name = "btLeft"
        Me.btLeft.Text = "ButtonItem1"
        Me.btLeft.Tooltip = "왼쪽맞춤"
        '
        'btCenter
        '
        Me.btCenter.Icon = CType(resources.GetObject("btCenter.Icon"), System.Drawing.Icon)
        Me.btCenter.Name = "btCenter"
        Me.btCenter.Text = "ButtonItem2"
        Me.btCenter.Tooltip = "가운데맞춤"
        '
        'btRight
        '
        Me.btRight.Icon = CType(resources.GetObject("btRight.Icon"), System.Drawing.Icon)
        Me.btRight.Name = "btRight"
        Me.btRight.Text = "ButtonItem3"
        Me.btRight.Tooltip = "오른쪽맞춤"
        '
        'btTop
        '
        Me.btTop.Icon = CType(resources.GetObject("btTop.Icon"), System.Drawing.Icon)
        Me.btTop.Name = "btTop"
        Me.btTop.Text = "ButtonItem4"
        Me.btTop.Tooltip = "위쪽맞춤"
        '
        'btMiddle
        '
        Me.btMiddle.Icon = CType(resources.GetObject("btMiddle.Icon"), System.Drawing.Icon)
        Me.btMiddle.Name = "btMiddle"
        Me.btMiddle.Text = "ButtonItem5"
        Me.btMiddle.Tooltip = "중간맞춤"
        '
        'btBottom
        '
        Me.btBottom.Icon = CType(resources.GetObject("btBottom.Icon"), System.Drawing.Icon)
        Me.btBottom.Name = "btBottom"
        Me.btBottom.Text = "ButtonItem6"
        Me.btBottom.Tooltip = "아래쪽맞춤"
        '
        'btMerge
        '
        Me.btMerge.Icon = CType(resources.GetObject("btMerge.Icon"), System.Drawing.Icon)
        Me.btMerge.Name = "btMerge"
        Me.btMerge.Text = "ButtonItem7"
        Me.btMerge.Tooltip = "셀병합"
        '
        'btSplit
        '
        Me.btSplit.Icon = CType(resources.GetObject("btSplit.Icon"), System.Drawing.Icon)
        Me.btSplit.Name = "btSplit"
        Me.btSplit.Text = "ButtonItem8"
        Me.btSplit.Tooltip = "셀병합취소"
        '
        'btFont
        '
        Me.btFont.Icon = CType(resources.GetObject("btFont.Icon"), System.Drawing.Icon)
        Me.btFont.Name = "btFont"
        Me.btFont.Text = "ButtonItem9"
        Me.btFont.Tooltip = "글꼴"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Icon = CType(resources.GetObject("ButtonItem10.Icon"), System.Drawing.Icon)
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btBackColor, Me.btForeColor})
        Me.ButtonItem10.Text = "ButtonItem10"
        '
        'btBackColor
        '
        Me.btBackColor.Name = "btBackColor"
        Me.btBackColor.Text = "Back Color"
        '
        'btForeColor
        '
        Me.btForeColor.Name = "btForeColor"
        Me.btForeColor.Text = "Fore Color"
        '
        'btRowAdd
        '
        Me.btRowAdd.Icon = CType(resources.GetObject("btRowAdd.Icon"), System.Drawing.Icon)
        Me.btRowAdd.Name = "btRowAdd"
        Me.btRowAdd.Text = "ButtonItem13"
        Me.btRowAdd.Tooltip = "행추가"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
