<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDaegiP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDaegiP))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.RibbonControl2 = New DevComponents.DotNetBar.RibbonControl()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnEnd = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnStart = New DevComponents.DotNetBar.ButtonX()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OptAll1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptJinchal = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptSaup = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlJd = New System.Windows.Forms.Panel()
        Me.OptAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptNo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptYes = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpSymd = New System.Windows.Forms.DateTimePicker()
        Me.dtpEymd = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkJupsuCancel = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlJsd = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.OptSnNot = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptSnOk = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptSn = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.OptF = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptM = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptSex = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblGubun = New System.Windows.Forms.Label()
        Me.cmbGubun = New System.Windows.Forms.ComboBox()
        Me.sprJd = New FarPoint.Win.Spread.FpSpread()
        Me.sprJd_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprJd_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprJd_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlJd.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlJsd.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sprJd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJd_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJd_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJd_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl2.Size = New System.Drawing.Size(731, 46)
        Me.RibbonControl2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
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
        Me.RibbonControl2.TabIndex = 21
        Me.RibbonControl2.Tag = "-a"
        Me.RibbonControl2.Text = "RibbonControl2"
        Me.RibbonControl2.TitleText = "대기자출력"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnEnd)
        Me.PanelEx1.Controls.Add(Me.btnSetting)
        Me.PanelEx1.Controls.Add(Me.btnPrint)
        Me.PanelEx1.Controls.Add(Me.btnStart)
        Me.PanelEx1.Controls.Add(Me.lblTitle)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(5, 47)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(731, 37)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 25
        '
        'btnEnd
        '
        Me.btnEnd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEnd.BackColor = System.Drawing.Color.Maroon
        Me.btnEnd.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnEnd.Location = New System.Drawing.Point(659, 5)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(65, 28)
        Me.btnEnd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnEnd.Symbol = ChrW(&HF011)
        Me.btnEnd.SymbolSize = 12.0!
        Me.btnEnd.TabIndex = 9
        Me.btnEnd.Text = "종 료"
        Me.btnEnd.TextColor = System.Drawing.Color.White
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.Location = New System.Drawing.Point(592, 5)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(65, 28)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.Symbol = ChrW(&HF013)
        Me.btnSetting.SymbolSize = 12.0!
        Me.btnSetting.TabIndex = 8
        Me.btnSetting.Tag = "3"
        Me.btnSetting.Text = "설 정"
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.Location = New System.Drawing.Point(525, 5)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(65, 28)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.Symbol = ChrW(&HF02F)
        Me.btnPrint.SymbolSize = 12.0!
        Me.btnPrint.TabIndex = 7
        Me.btnPrint.Tag = "1"
        Me.btnPrint.Text = "출 력"
        '
        'btnStart
        '
        Me.btnStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnStart.Location = New System.Drawing.Point(458, 5)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(65, 28)
        Me.btnStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnStart.Symbol = ChrW(&HF144)
        Me.btnStart.SymbolSize = 12.0!
        Me.btnStart.TabIndex = 6
        Me.btnStart.Tag = "0"
        Me.btnStart.Text = "조 회"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Font = New System.Drawing.Font("맑은 고딕", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(4, 1)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(168, 34)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "접수 대기자 출력"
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(731, 474)
        Me.UserResizeControl1.TabIndex = 26
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(741, 477)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.OptAll1)
        Me.Panel2.Controls.Add(Me.OptJinchal)
        Me.Panel2.Controls.Add(Me.OptSaup)
        Me.Panel2.Location = New System.Drawing.Point(12, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 25)
        Me.Panel2.TabIndex = 0
        '
        'OptAll1
        '
        Me.OptAll1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptAll1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptAll1.Checked = True
        Me.OptAll1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OptAll1.CheckValue = "Y"
        Me.OptAll1.Location = New System.Drawing.Point(190, 3)
        Me.OptAll1.Name = "OptAll1"
        Me.OptAll1.Size = New System.Drawing.Size(56, 17)
        Me.OptAll1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptAll1.TabIndex = 2
        Me.OptAll1.Text = "모두"
        '
        'OptJinchal
        '
        Me.OptJinchal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptJinchal.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptJinchal.Location = New System.Drawing.Point(110, 4)
        Me.OptJinchal.Name = "OptJinchal"
        Me.OptJinchal.Size = New System.Drawing.Size(81, 16)
        Me.OptJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptJinchal.TabIndex = 1
        Me.OptJinchal.Text = "진료실별"
        '
        'OptSaup
        '
        Me.OptSaup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptSaup.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptSaup.Location = New System.Drawing.Point(7, 4)
        Me.OptSaup.Name = "OptSaup"
        Me.OptSaup.Size = New System.Drawing.Size(93, 16)
        Me.OptSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptSaup.TabIndex = 0
        Me.OptSaup.Text = "과(사업자)별"
        '
        'pnlJd
        '
        Me.pnlJd.BackColor = System.Drawing.Color.White
        Me.pnlJd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlJd.Controls.Add(Me.OptAll)
        Me.pnlJd.Controls.Add(Me.OptNo)
        Me.pnlJd.Controls.Add(Me.OptYes)
        Me.pnlJd.Location = New System.Drawing.Point(12, 33)
        Me.pnlJd.Name = "pnlJd"
        Me.pnlJd.Size = New System.Drawing.Size(250, 25)
        Me.pnlJd.TabIndex = 1
        '
        'OptAll
        '
        Me.OptAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptAll.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptAll.Checked = True
        Me.OptAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OptAll.CheckValue = "Y"
        Me.OptAll.Location = New System.Drawing.Point(190, 3)
        Me.OptAll.Name = "OptAll"
        Me.OptAll.Size = New System.Drawing.Size(56, 17)
        Me.OptAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptAll.TabIndex = 2
        Me.OptAll.Text = "모두"
        '
        'OptNo
        '
        Me.OptNo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptNo.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptNo.Location = New System.Drawing.Point(110, 4)
        Me.OptNo.Name = "OptNo"
        Me.OptNo.Size = New System.Drawing.Size(81, 16)
        Me.OptNo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptNo.TabIndex = 1
        Me.OptNo.Text = "미진료"
        '
        'OptYes
        '
        Me.OptYes.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptYes.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptYes.Location = New System.Drawing.Point(7, 4)
        Me.OptYes.Name = "OptYes"
        Me.OptYes.Size = New System.Drawing.Size(93, 16)
        Me.OptYes.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptYes.TabIndex = 0
        Me.OptYes.Text = "진료"
        '
        'dtpSymd
        '
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSymd.Location = New System.Drawing.Point(329, 35)
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(106, 22)
        Me.dtpSymd.TabIndex = 3
        '
        'dtpEymd
        '
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEymd.Location = New System.Drawing.Point(441, 35)
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(106, 22)
        Me.dtpEymd.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(266, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "조회기간"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkJupsuCancel)
        Me.Panel1.Controls.Add(Me.pnlJsd)
        Me.Panel1.Controls.Add(Me.lblGubun)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtpEymd)
        Me.Panel1.Controls.Add(Me.dtpSymd)
        Me.Panel1.Controls.Add(Me.cmbGubun)
        Me.Panel1.Controls.Add(Me.pnlJd)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 84)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(731, 68)
        Me.Panel1.TabIndex = 27
        '
        'chkJupsuCancel
        '
        Me.chkJupsuCancel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkJupsuCancel.Location = New System.Drawing.Point(441, 9)
        Me.chkJupsuCancel.Name = "chkJupsuCancel"
        Me.chkJupsuCancel.Size = New System.Drawing.Size(100, 23)
        Me.chkJupsuCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkJupsuCancel.TabIndex = 8
        Me.chkJupsuCancel.Text = "접수취소환자"
        '
        'pnlJsd
        '
        Me.pnlJsd.Controls.Add(Me.Panel5)
        Me.pnlJsd.Controls.Add(Me.Panel4)
        Me.pnlJsd.Location = New System.Drawing.Point(557, 0)
        Me.pnlJsd.Name = "pnlJsd"
        Me.pnlJsd.Size = New System.Drawing.Size(174, 68)
        Me.pnlJsd.TabIndex = 7
        Me.pnlJsd.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.OptSnNot)
        Me.Panel5.Controls.Add(Me.OptSnOk)
        Me.Panel5.Controls.Add(Me.OptSn)
        Me.Panel5.Location = New System.Drawing.Point(3, 34)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(168, 25)
        Me.Panel5.TabIndex = 2
        '
        'OptSnNot
        '
        Me.OptSnNot.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptSnNot.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptSnNot.Location = New System.Drawing.Point(107, 3)
        Me.OptSnNot.Name = "OptSnNot"
        Me.OptSnNot.Size = New System.Drawing.Size(59, 17)
        Me.OptSnNot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptSnNot.TabIndex = 2
        Me.OptSnNot.Text = "미수납"
        '
        'OptSnOk
        '
        Me.OptSnOk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptSnOk.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptSnOk.Location = New System.Drawing.Point(56, 4)
        Me.OptSnOk.Name = "OptSnOk"
        Me.OptSnOk.Size = New System.Drawing.Size(48, 16)
        Me.OptSnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptSnOk.TabIndex = 1
        Me.OptSnOk.Text = "수납"
        '
        'OptSn
        '
        Me.OptSn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptSn.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptSn.Checked = True
        Me.OptSn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OptSn.CheckValue = "Y"
        Me.OptSn.Location = New System.Drawing.Point(7, 4)
        Me.OptSn.Name = "OptSn"
        Me.OptSn.Size = New System.Drawing.Size(46, 16)
        Me.OptSn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptSn.TabIndex = 0
        Me.OptSn.Text = "모두"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.OptF)
        Me.Panel4.Controls.Add(Me.OptM)
        Me.Panel4.Controls.Add(Me.OptSex)
        Me.Panel4.Location = New System.Drawing.Point(3, 7)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(168, 25)
        Me.Panel4.TabIndex = 1
        '
        'OptF
        '
        Me.OptF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptF.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptF.Location = New System.Drawing.Point(107, 3)
        Me.OptF.Name = "OptF"
        Me.OptF.Size = New System.Drawing.Size(37, 17)
        Me.OptF.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptF.TabIndex = 2
        Me.OptF.Text = "여"
        '
        'OptM
        '
        Me.OptM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptM.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptM.Location = New System.Drawing.Point(56, 4)
        Me.OptM.Name = "OptM"
        Me.OptM.Size = New System.Drawing.Size(35, 16)
        Me.OptM.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptM.TabIndex = 1
        Me.OptM.Text = "남"
        '
        'OptSex
        '
        Me.OptSex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptSex.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptSex.Checked = True
        Me.OptSex.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OptSex.CheckValue = "Y"
        Me.OptSex.Location = New System.Drawing.Point(7, 4)
        Me.OptSex.Name = "OptSex"
        Me.OptSex.Size = New System.Drawing.Size(46, 16)
        Me.OptSex.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptSex.TabIndex = 0
        Me.OptSex.Text = "모두"
        '
        'lblGubun
        '
        Me.lblGubun.AutoSize = True
        Me.lblGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGubun.Location = New System.Drawing.Point(280, 15)
        Me.lblGubun.Name = "lblGubun"
        Me.lblGubun.Size = New System.Drawing.Size(49, 13)
        Me.lblGubun.TabIndex = 6
        Me.lblGubun.Text = "사업자"
        '
        'cmbGubun
        '
        Me.cmbGubun.Enabled = False
        Me.cmbGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.Location = New System.Drawing.Point(329, 10)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(106, 21)
        Me.cmbGubun.TabIndex = 2
        '
        'sprJd
        '
        Me.sprJd.AccessibleDescription = "sprJd, 접수대기출력, Row 0, Column 0, "
        Me.sprJd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJd.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJd.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJd.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprJd.Location = New System.Drawing.Point(5, 152)
        Me.sprJd.Name = "sprJd"
        Me.sprJd.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJd_Sheet1, Me.sprJd_Sheet2, Me.sprJd_Sheet3})
        Me.sprJd.Size = New System.Drawing.Size(731, 323)
        Me.sprJd.TabIndex = 31
        Me.sprJd.TabStripInsertTab = False
        Me.sprJd.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprJd.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJd.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJd.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprJd_Sheet1
        '
        Me.sprJd_Sheet1.Reset()
        Me.sprJd_Sheet1.SheetName = "접수 대기자"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprJd_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJd_Sheet1.ColumnCount = 13
        Me.sprJd_Sheet1.RowCount = 0
        Me.sprJd_Sheet1.ActiveColumnIndex = -1
        Me.sprJd_Sheet1.ActiveRowIndex = -1
        Me.sprJd_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        Me.sprJd_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJd_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJd_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "날 짜"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "진료"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "유형"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "수진자명"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "시간"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "나이"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "내원사유"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "주민번호"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "접수user"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "접수취소자"
        Me.sprJd_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "취소날짜"
        Me.sprJd_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJd_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJd_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprJd_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(0).Label = "날 짜"
        Me.sprJd_Sheet1.Columns.Get(0).Locked = True
        Me.sprJd_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(0).Width = 77.0!
        Me.sprJd_Sheet1.Columns.Get(1).CellType = CheckBoxCellType1
        Me.sprJd_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(1).Label = "진료"
        Me.sprJd_Sheet1.Columns.Get(1).Locked = True
        Me.sprJd_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(1).Width = 33.0!
        Me.sprJd_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.sprJd_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(2).Label = "진"
        Me.sprJd_Sheet1.Columns.Get(2).Locked = True
        Me.sprJd_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(2).Width = 36.0!
        Me.sprJd_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.sprJd_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.sprJd_Sheet1.Columns.Get(3).Locked = True
        Me.sprJd_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(4).CellType = TextCellType4
        Me.sprJd_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(4).Label = "유형"
        Me.sprJd_Sheet1.Columns.Get(4).Locked = True
        Me.sprJd_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(4).Width = 43.0!
        Me.sprJd_Sheet1.Columns.Get(5).CellType = TextCellType5
        Me.sprJd_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet1.Columns.Get(5).Label = "수진자명"
        Me.sprJd_Sheet1.Columns.Get(5).Locked = True
        Me.sprJd_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(5).Width = 75.0!
        Me.sprJd_Sheet1.Columns.Get(6).CellType = TextCellType6
        Me.sprJd_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJd_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet1.Columns.Get(6).Label = "시간"
        Me.sprJd_Sheet1.Columns.Get(6).Locked = True
        Me.sprJd_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(6).Width = 39.0!
        Me.sprJd_Sheet1.Columns.Get(7).CellType = TextCellType7
        Me.sprJd_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet1.Columns.Get(7).Label = "나이"
        Me.sprJd_Sheet1.Columns.Get(7).Locked = True
        Me.sprJd_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(7).Width = 39.0!
        Me.sprJd_Sheet1.Columns.Get(8).CellType = TextCellType8
        Me.sprJd_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJd_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet1.Columns.Get(8).Label = "내원사유"
        Me.sprJd_Sheet1.Columns.Get(8).Locked = True
        Me.sprJd_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(8).Width = 310.0!
        Me.sprJd_Sheet1.Columns.Get(9).Label = "주민번호"
        Me.sprJd_Sheet1.Columns.Get(9).Visible = False
        Me.sprJd_Sheet1.Columns.Get(9).Width = 203.0!
        Me.sprJd_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(10).Label = "접수user"
        Me.sprJd_Sheet1.Columns.Get(10).Tag = "user"
        Me.sprJd_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(11).Label = "접수취소자"
        Me.sprJd_Sheet1.Columns.Get(11).Tag = "접수취소자"
        Me.sprJd_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(11).Width = 75.0!
        Me.sprJd_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(12).Label = "취소날짜"
        Me.sprJd_Sheet1.Columns.Get(12).Tag = "취소날짜"
        Me.sprJd_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.Columns.Get(12).Width = 160.0!
        Me.sprJd_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.DefaultStyle.Locked = False
        Me.sprJd_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJd_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJd_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.sprJd_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJd_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.sprJd_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprJd_Sheet1.Protect = True
        Me.sprJd_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJd_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJd_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJd_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprJd_Sheet2
        '
        Me.sprJd_Sheet2.Reset()
        Me.sprJd_Sheet2.SheetName = "수납 대기자"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprJd_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJd_Sheet2.ColumnCount = 11
        Me.sprJd_Sheet2.RowCount = 10
        Me.sprJd_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Classic
        Me.sprJd_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJd_Sheet2.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJd_Sheet2.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "사업"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "진"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "유형"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "수진자명"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "수납금액"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "총금액"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "본인부담금"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "청구금액"
        Me.sprJd_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "비급여"
        Me.sprJd_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJd_Sheet2.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJd_Sheet2.Columns.Get(0).CellType = TextCellType9
        Me.sprJd_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(0).Label = "일자"
        Me.sprJd_Sheet2.Columns.Get(0).Locked = True
        Me.sprJd_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(0).Width = 77.0!
        Me.sprJd_Sheet2.Columns.Get(1).CellType = TextCellType10
        Me.sprJd_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(1).Label = "사업"
        Me.sprJd_Sheet2.Columns.Get(1).Locked = True
        Me.sprJd_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(1).Width = 41.0!
        Me.sprJd_Sheet2.Columns.Get(2).CellType = TextCellType11
        Me.sprJd_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(2).Label = "진"
        Me.sprJd_Sheet2.Columns.Get(2).Locked = True
        Me.sprJd_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(2).Width = 33.0!
        Me.sprJd_Sheet2.Columns.Get(3).CellType = TextCellType12
        Me.sprJd_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(3).Label = "차트번호"
        Me.sprJd_Sheet2.Columns.Get(3).Locked = True
        Me.sprJd_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(4).CellType = TextCellType13
        Me.sprJd_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(4).Label = "유형"
        Me.sprJd_Sheet2.Columns.Get(4).Locked = True
        Me.sprJd_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(4).Width = 43.0!
        Me.sprJd_Sheet2.Columns.Get(5).CellType = TextCellType14
        Me.sprJd_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet2.Columns.Get(5).Label = "수진자명"
        Me.sprJd_Sheet2.Columns.Get(5).Locked = True
        Me.sprJd_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(5).Width = 75.0!
        Me.sprJd_Sheet2.Columns.Get(6).CellType = TextCellType15
        Me.sprJd_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJd_Sheet2.Columns.Get(6).Label = "수납금액"
        Me.sprJd_Sheet2.Columns.Get(6).Locked = True
        Me.sprJd_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(6).Width = 75.0!
        Me.sprJd_Sheet2.Columns.Get(7).CellType = TextCellType16
        Me.sprJd_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJd_Sheet2.Columns.Get(7).Label = "총금액"
        Me.sprJd_Sheet2.Columns.Get(7).Locked = True
        Me.sprJd_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(7).Width = 75.0!
        Me.sprJd_Sheet2.Columns.Get(8).CellType = TextCellType17
        Me.sprJd_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJd_Sheet2.Columns.Get(8).Label = "본인부담금"
        Me.sprJd_Sheet2.Columns.Get(8).Locked = True
        Me.sprJd_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(8).Width = 75.0!
        Me.sprJd_Sheet2.Columns.Get(9).CellType = TextCellType18
        Me.sprJd_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJd_Sheet2.Columns.Get(9).Label = "청구금액"
        Me.sprJd_Sheet2.Columns.Get(9).Locked = True
        Me.sprJd_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(9).Width = 75.0!
        Me.sprJd_Sheet2.Columns.Get(10).CellType = TextCellType19
        Me.sprJd_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJd_Sheet2.Columns.Get(10).Label = "비급여"
        Me.sprJd_Sheet2.Columns.Get(10).Locked = True
        Me.sprJd_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.Columns.Get(10).Width = 75.0!
        Me.sprJd_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.DefaultStyle.Locked = False
        Me.sprJd_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJd_Sheet2.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprJd_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.sprJd_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprJd_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.sprJd_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprJd_Sheet2.Protect = True
        Me.sprJd_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprJd_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprJd_Sheet2.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet2.SheetCornerStyle.Locked = False
        Me.sprJd_Sheet2.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprJd_Sheet3
        '
        Me.sprJd_Sheet3.Reset()
        Me.sprJd_Sheet3.SheetName = "접수대기출력"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprJd_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJd_Sheet3.ColumnCount = 15
        Me.sprJd_Sheet3.RowCount = 10
        Me.sprJd_Sheet3.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet3.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJd_Sheet3.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet3.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet3.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJd_Sheet3.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet3.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet3.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "날 짜"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "진료"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "수납"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 3).Value = "진"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 4).Value = "차트번호"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 5).Value = "유형"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 6).Value = "수진자명"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 7).Value = "시간"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 8).Value = "나이"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 9).Value = "성별"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 10).Value = "내원사유"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 11).Value = "주민번호"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 12).Value = "접수user"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 13).Value = "접수취소자"
        Me.sprJd_Sheet3.ColumnHeader.Cells.Get(0, 14).Value = "취소날짜"
        Me.sprJd_Sheet3.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet3.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJd_Sheet3.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet3.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJd_Sheet3.Columns.Get(0).CellType = TextCellType20
        Me.sprJd_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(0).Label = "날 짜"
        Me.sprJd_Sheet3.Columns.Get(0).Locked = True
        Me.sprJd_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(0).Width = 77.0!
        Me.sprJd_Sheet3.Columns.Get(1).CellType = CheckBoxCellType2
        Me.sprJd_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(1).Label = "진료"
        Me.sprJd_Sheet3.Columns.Get(1).Locked = True
        Me.sprJd_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(1).Width = 33.0!
        Me.sprJd_Sheet3.Columns.Get(2).CellType = CheckBoxCellType3
        Me.sprJd_Sheet3.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(2).Label = "수납"
        Me.sprJd_Sheet3.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(2).Width = 33.0!
        Me.sprJd_Sheet3.Columns.Get(3).CellType = TextCellType21
        Me.sprJd_Sheet3.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(3).Label = "진"
        Me.sprJd_Sheet3.Columns.Get(3).Locked = True
        Me.sprJd_Sheet3.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(3).Width = 36.0!
        Me.sprJd_Sheet3.Columns.Get(4).CellType = TextCellType22
        Me.sprJd_Sheet3.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(4).Label = "차트번호"
        Me.sprJd_Sheet3.Columns.Get(4).Locked = True
        Me.sprJd_Sheet3.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(5).CellType = TextCellType23
        Me.sprJd_Sheet3.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(5).Label = "유형"
        Me.sprJd_Sheet3.Columns.Get(5).Locked = True
        Me.sprJd_Sheet3.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(5).Width = 43.0!
        Me.sprJd_Sheet3.Columns.Get(6).CellType = TextCellType24
        Me.sprJd_Sheet3.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet3.Columns.Get(6).Label = "수진자명"
        Me.sprJd_Sheet3.Columns.Get(6).Locked = True
        Me.sprJd_Sheet3.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(6).Width = 75.0!
        Me.sprJd_Sheet3.Columns.Get(7).CellType = TextCellType25
        Me.sprJd_Sheet3.Columns.Get(7).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprJd_Sheet3.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet3.Columns.Get(7).Label = "시간"
        Me.sprJd_Sheet3.Columns.Get(7).Locked = True
        Me.sprJd_Sheet3.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(7).Width = 39.0!
        Me.sprJd_Sheet3.Columns.Get(8).CellType = TextCellType26
        Me.sprJd_Sheet3.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet3.Columns.Get(8).Label = "나이"
        Me.sprJd_Sheet3.Columns.Get(8).Locked = True
        Me.sprJd_Sheet3.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(8).Width = 39.0!
        Me.sprJd_Sheet3.Columns.Get(9).Label = "성별"
        Me.sprJd_Sheet3.Columns.Get(9).Width = 31.0!
        Me.sprJd_Sheet3.Columns.Get(10).CellType = TextCellType27
        Me.sprJd_Sheet3.Columns.Get(10).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprJd_Sheet3.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJd_Sheet3.Columns.Get(10).Label = "내원사유"
        Me.sprJd_Sheet3.Columns.Get(10).Locked = True
        Me.sprJd_Sheet3.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.Columns.Get(10).Width = 310.0!
        Me.sprJd_Sheet3.Columns.Get(11).Label = "주민번호"
        Me.sprJd_Sheet3.Columns.Get(11).Visible = False
        Me.sprJd_Sheet3.Columns.Get(11).Width = 203.0!
        Me.sprJd_Sheet3.Columns.Get(12).Label = "접수user"
        Me.sprJd_Sheet3.Columns.Get(12).Tag = "user"
        Me.sprJd_Sheet3.Columns.Get(13).Label = "접수취소자"
        Me.sprJd_Sheet3.Columns.Get(13).Tag = "접수취소자"
        Me.sprJd_Sheet3.Columns.Get(13).Width = 75.0!
        Me.sprJd_Sheet3.Columns.Get(14).Label = "취소날짜"
        Me.sprJd_Sheet3.Columns.Get(14).Tag = "취소날짜"
        Me.sprJd_Sheet3.Columns.Get(14).Width = 160.0!
        Me.sprJd_Sheet3.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.DefaultStyle.Locked = False
        Me.sprJd_Sheet3.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJd_Sheet3.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet3.FilterBar.DefaultStyle.Locked = False
        Me.sprJd_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.sprJd_Sheet3.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet3.FilterBarHeaderStyle.Locked = False
        Me.sprJd_Sheet3.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.sprJd_Sheet3.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprJd_Sheet3.Protect = True
        Me.sprJd_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.sprJd_Sheet3.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet3.RowHeader.DefaultStyle.Locked = False
        Me.sprJd_Sheet3.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJd_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJd_Sheet3.SheetCornerStyle.Locked = False
        Me.sprJd_Sheet3.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprJd_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJd_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprJd_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmDaegiP
        '
        Me.ClientSize = New System.Drawing.Size(741, 477)
        Me.Controls.Add(Me.sprJd)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.RibbonControl2)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmDaegiP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "대기자 출력"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlJd.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlJsd.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.sprJd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJd_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJd_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJd_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl2 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnEnd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEymd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSymd As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlJd As System.Windows.Forms.Panel
    Friend WithEvents OptAll As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OptNo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OptYes As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OptAll1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OptJinchal As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OptSaup As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprJd As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJd_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents lblGubun As System.Windows.Forms.Label
    Friend WithEvents sprJd_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprJd_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlJsd As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents OptSnNot As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OptSnOk As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OptSn As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents OptF As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OptM As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OptSex As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbGubun As System.Windows.Forms.ComboBox
    Friend WithEvents chkJupsuCancel As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
