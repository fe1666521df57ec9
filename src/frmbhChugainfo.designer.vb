<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbhChugainfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmbhChugainfo))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.RibbonControl2 = New DevComponents.DotNetBar.RibbonControl()
        Me.pnlSanjae = New DevComponents.DotNetBar.PanelEx()
        Me.mtxtADate = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtSDate = New System.Windows.Forms.MaskedTextBox()
        Me.txtUpcheMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSungKiho = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.pnlJabo = New DevComponents.DotNetBar.PanelEx()
        Me.mtxtJDate = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtJTime = New System.Windows.Forms.MaskedTextBox()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txtGahaeMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCarNumber = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVouchNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAcceptNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        Me.pnlSanjae.SuspendLayout()
        Me.pnlJabo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.Controls.Add(Me.lblTitle)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(5, 47)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(353, 37)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 21
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.BackColor = System.Drawing.Color.Maroon
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnCancel.Location = New System.Drawing.Point(277, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 28)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.Symbol = ChrW(&HF021)
        Me.btnCancel.SymbolSize = 12.0!
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "취 소"
        Me.btnCancel.TextColor = System.Drawing.Color.White
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Location = New System.Drawing.Point(203, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 28)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 12.0!
        Me.btnSave.TabIndex = 12
        Me.btnSave.Tag = "0"
        Me.btnSave.Text = "저 장"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Font = New System.Drawing.Font("맑은 고딕", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(4, 1)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(147, 34)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "자보 추가 입력"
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
        Me.RibbonControl2.Size = New System.Drawing.Size(353, 46)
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
        Me.RibbonControl2.TabIndex = 20
        Me.RibbonControl2.Tag = "-a"
        Me.RibbonControl2.Text = "RibbonControl2"
        Me.RibbonControl2.TitleText = "추가입력"
        '
        'pnlSanjae
        '
        Me.pnlSanjae.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSanjae.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlSanjae.Controls.Add(Me.mtxtADate)
        Me.pnlSanjae.Controls.Add(Me.mtxtSDate)
        Me.pnlSanjae.Controls.Add(Me.txtUpcheMyung)
        Me.pnlSanjae.Controls.Add(Me.txtSungKiho)
        Me.pnlSanjae.Controls.Add(Me.LabelX3)
        Me.pnlSanjae.Controls.Add(Me.LabelX2)
        Me.pnlSanjae.Controls.Add(Me.LabelX1)
        Me.pnlSanjae.Controls.Add(Me.LabelX4)
        Me.pnlSanjae.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSanjae.Location = New System.Drawing.Point(7, 83)
        Me.pnlSanjae.Name = "pnlSanjae"
        Me.pnlSanjae.Size = New System.Drawing.Size(346, 186)
        Me.pnlSanjae.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlSanjae.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlSanjae.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlSanjae.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlSanjae.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlSanjae.Style.BorderWidth = 0
        Me.pnlSanjae.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlSanjae.Style.GradientAngle = 90
        Me.pnlSanjae.TabIndex = 216
        '
        'mtxtADate
        '
        Me.mtxtADate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mtxtADate.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mtxtADate.Location = New System.Drawing.Point(91, 96)
        Me.mtxtADate.Mask = "0000-00-00"
        Me.mtxtADate.Name = "mtxtADate"
        Me.mtxtADate.Size = New System.Drawing.Size(94, 25)
        Me.mtxtADate.TabIndex = 236
        Me.mtxtADate.ValidatingType = GetType(Date)
        '
        'mtxtSDate
        '
        Me.mtxtSDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mtxtSDate.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mtxtSDate.Location = New System.Drawing.Point(91, 65)
        Me.mtxtSDate.Mask = "0000-00-00"
        Me.mtxtSDate.Name = "mtxtSDate"
        Me.mtxtSDate.Size = New System.Drawing.Size(94, 25)
        Me.mtxtSDate.TabIndex = 235
        Me.mtxtSDate.ValidatingType = GetType(Date)
        '
        'txtUpcheMyung
        '
        Me.txtUpcheMyung.Border.Class = "TextBoxBorder"
        Me.txtUpcheMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUpcheMyung.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUpcheMyung.Location = New System.Drawing.Point(91, 35)
        Me.txtUpcheMyung.Name = "txtUpcheMyung"
        Me.txtUpcheMyung.PreventEnterBeep = True
        Me.txtUpcheMyung.Size = New System.Drawing.Size(224, 25)
        Me.txtUpcheMyung.TabIndex = 218
        '
        'txtSungKiho
        '
        Me.txtSungKiho.Border.Class = "TextBoxBorder"
        Me.txtSungKiho.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSungKiho.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSungKiho.Location = New System.Drawing.Point(91, 5)
        Me.txtSungKiho.Name = "txtSungKiho"
        Me.txtSungKiho.PreventEnterBeep = True
        Me.txtSungKiho.Size = New System.Drawing.Size(224, 25)
        Me.txtSungKiho.TabIndex = 217
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.White
        Me.LabelX3.Location = New System.Drawing.Point(8, 96)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(77, 25)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 216
        Me.LabelX3.Text = "승인일자"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Location = New System.Drawing.Point(8, 65)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(77, 25)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 215
        Me.LabelX2.Text = "발생일자"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.Location = New System.Drawing.Point(8, 34)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(77, 25)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 214
        Me.LabelX1.Text = "업 체 명"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.White
        Me.LabelX4.Location = New System.Drawing.Point(8, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(77, 25)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 213
        Me.LabelX4.Text = "성립기호"
        '
        'pnlJabo
        '
        Me.pnlJabo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlJabo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlJabo.Controls.Add(Me.mtxtJDate)
        Me.pnlJabo.Controls.Add(Me.mtxtJTime)
        Me.pnlJabo.Controls.Add(Me.LabelX10)
        Me.pnlJabo.Controls.Add(Me.LabelX9)
        Me.pnlJabo.Controls.Add(Me.txtGahaeMyung)
        Me.Controls.Add(Me.pnlSanjae)
        Me.pnlJabo.Controls.Add(Me.txtCarNumber)
        Me.pnlJabo.Controls.Add(Me.txtVouchNO)
        Me.pnlJabo.Controls.Add(Me.txtAcceptNO)
        Me.pnlJabo.Controls.Add(Me.LabelX5)
        Me.pnlJabo.Controls.Add(Me.LabelX6)
        Me.pnlJabo.Controls.Add(Me.LabelX7)
        Me.pnlJabo.Controls.Add(Me.LabelX8)
        Me.pnlJabo.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlJabo.Location = New System.Drawing.Point(7, 83)
        Me.pnlJabo.Name = "pnlJabo"
        Me.pnlJabo.Size = New System.Drawing.Size(348, 192)
        Me.pnlJabo.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlJabo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlJabo.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlJabo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlJabo.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlJabo.Style.BorderWidth = 0
        Me.pnlJabo.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlJabo.Style.GradientAngle = 90
        Me.pnlJabo.TabIndex = 231
        '
        'mtxtJDate
        '
        Me.mtxtJDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mtxtJDate.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mtxtJDate.Location = New System.Drawing.Point(118, 126)
        Me.mtxtJDate.Mask = "0000-00-00"
        Me.mtxtJDate.Name = "mtxtJDate"
        Me.mtxtJDate.Size = New System.Drawing.Size(94, 25)
        Me.mtxtJDate.TabIndex = 234
        Me.mtxtJDate.ValidatingType = GetType(Date)
        '
        'mtxtJTime
        '
        Me.mtxtJTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mtxtJTime.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mtxtJTime.Location = New System.Drawing.Point(118, 160)
        Me.mtxtJTime.Mask = "90:00"
        Me.mtxtJTime.Name = "mtxtJTime"
        Me.mtxtJTime.Size = New System.Drawing.Size(42, 25)
        Me.mtxtJTime.TabIndex = 233
        Me.mtxtJTime.ValidatingType = GetType(Date)
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.White
        Me.LabelX10.Location = New System.Drawing.Point(10, 159)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(102, 25)
        Me.LabelX10.Symbol = ChrW(&HF0DA)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 232
        Me.LabelX10.Text = "사고시각"
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.White
        Me.LabelX9.Location = New System.Drawing.Point(10, 128)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(102, 25)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 221
        Me.LabelX9.Text = "사고일자"
        '
        'txtGahaeMyung
        '
        Me.txtGahaeMyung.Border.Class = "TextBoxBorder"
        Me.txtGahaeMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGahaeMyung.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtGahaeMyung.Location = New System.Drawing.Point(118, 97)
        Me.txtGahaeMyung.Name = "txtGahaeMyung"
        Me.txtGahaeMyung.PreventEnterBeep = True
        Me.txtGahaeMyung.Size = New System.Drawing.Size(134, 25)
        Me.txtGahaeMyung.TabIndex = 220
        '
        'txtCarNumber
        '
        Me.txtCarNumber.Border.Class = "TextBoxBorder"
        Me.txtCarNumber.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCarNumber.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCarNumber.Location = New System.Drawing.Point(118, 66)
        Me.txtCarNumber.Name = "txtCarNumber"
        Me.txtCarNumber.PreventEnterBeep = True
        Me.txtCarNumber.Size = New System.Drawing.Size(134, 25)
        Me.txtCarNumber.TabIndex = 219
        '
        'txtVouchNO
        '
        Me.txtVouchNO.Border.Class = "TextBoxBorder"
        Me.txtVouchNO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtVouchNO.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtVouchNO.Location = New System.Drawing.Point(118, 36)
        Me.txtVouchNO.Name = "txtVouchNO"
        Me.txtVouchNO.PreventEnterBeep = True
        Me.txtVouchNO.Size = New System.Drawing.Size(224, 25)
        Me.txtVouchNO.TabIndex = 218
        '
        'txtAcceptNO
        '
        Me.txtAcceptNO.Border.Class = "TextBoxBorder"
        Me.txtAcceptNO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAcceptNO.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAcceptNO.Location = New System.Drawing.Point(118, 6)
        Me.txtAcceptNO.Name = "txtAcceptNO"
        Me.txtAcceptNO.PreventEnterBeep = True
        Me.txtAcceptNO.Size = New System.Drawing.Size(224, 25)
        Me.txtAcceptNO.TabIndex = 217
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.White
        Me.LabelX5.Location = New System.Drawing.Point(10, 97)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(102, 25)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 216
        Me.LabelX5.Text = "가해자명"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.White
        Me.LabelX6.Location = New System.Drawing.Point(10, 66)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(102, 25)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 215
        Me.LabelX6.Text = "차량번호"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.White
        Me.LabelX7.Location = New System.Drawing.Point(10, 35)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(102, 25)
        Me.LabelX7.Symbol = ChrW(&HF0DA)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 214
        Me.LabelX7.Text = "지급보증번호"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.White
        Me.LabelX8.Location = New System.Drawing.Point(10, 6)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(102, 25)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 213
        Me.LabelX8.Text = "사고접수번호"
        '
        'frmbhChugainfo
        '
        Me.ClientSize = New System.Drawing.Size(363, 289)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.RibbonControl2)
        Me.Controls.Add(Me.pnlJabo)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmbhChugainfo"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.pnlSanjae.ResumeLayout(False)
        Me.pnlSanjae.PerformLayout()
        Me.pnlJabo.ResumeLayout(False)
        Me.pnlJabo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents RibbonControl2 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlSanjae As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtUpcheMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSungKiho As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlJabo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents mtxtJTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGahaeMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCarNumber As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtVouchNO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAcceptNO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents mtxtJDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtxtADate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtxtSDate As System.Windows.Forms.MaskedTextBox
End Class
