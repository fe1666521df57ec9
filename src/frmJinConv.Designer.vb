<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJinConv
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJinConv))
        Me.RibbonControl2 = New DevComponents.DotNetBar.RibbonControl()
        Me.ApplicationButton1 = New DevComponents.DotNetBar.ApplicationButton()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtName = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.chkEr = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblBlack = New DevComponents.DotNetBar.LabelX()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.cmbConv = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'RibbonControl2
        '
        Me.RibbonControl2.BackColor = System.Drawing.SystemColors.Window
        Me.RibbonControl2.BackgroundImage = CType(resources.GetObject("RibbonControl2.BackgroundImage"), System.Drawing.Image)
        '
        '
        '
        Me.RibbonControl2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonControl2.BackgroundStyle.MarginTop = 10
        Me.RibbonControl2.CaptionFont = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RibbonControl2.CaptionHeight = 33
        Me.RibbonControl2.CaptionVisible = True
        Me.RibbonControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl2.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.RibbonControl2.ForeColor = System.Drawing.Color.DarkGreen
        Me.RibbonControl2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ApplicationButton1})
        Me.RibbonControl2.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl2.Location = New System.Drawing.Point(5, 1)
        Me.RibbonControl2.Name = "RibbonControl2"
        Me.RibbonControl2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.RibbonControl2.Size = New System.Drawing.Size(347, 45)
        Me.RibbonControl2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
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
        Me.RibbonControl2.TitleText = "접수 진료실 변환"
        '
        'ApplicationButton1
        '
        Me.ApplicationButton1.AutoExpandOnClick = True
        Me.ApplicationButton1.CanCustomize = False
        Me.ApplicationButton1.HotTrackingStyle = CType(3, DevComponents.DotNetBar.eHotTrackingStyle)
        Me.ApplicationButton1.Image = CType(resources.GetObject("ApplicationButton1.Image"), System.Drawing.Image)
        Me.ApplicationButton1.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ApplicationButton1.ImagePaddingHorizontal = 0
        Me.ApplicationButton1.ImagePaddingVertical = 0
        Me.ApplicationButton1.Name = "ApplicationButton1"
        Me.ApplicationButton1.ShowSubItems = False
        Me.ApplicationButton1.Text = "&File"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(5, 46)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(347, 37)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = CType(52, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 16
        Me.PanelEx1.Text = "변환할 진료실을 선택하세요!!"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.White
        Me.LabelX4.Location = New System.Drawing.Point(17, 89)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(95, 25)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 200
        Me.LabelX4.Text = "수진자명"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Location = New System.Drawing.Point(17, 120)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(95, 25)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 201
        Me.LabelX2.Text = "바꿀 진료실"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        '
        '
        Me.txtName.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtName.BackgroundStyle.BorderBottomWidth = 1
        Me.txtName.BackgroundStyle.BorderColor = System.Drawing.SystemColors.InfoText
        Me.txtName.BackgroundStyle.BorderColor2 = System.Drawing.SystemColors.InfoText
        Me.txtName.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtName.BackgroundStyle.BorderLeftColor = System.Drawing.SystemColors.InfoText
        Me.txtName.BackgroundStyle.BorderLeftWidth = 1
        Me.txtName.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtName.BackgroundStyle.BorderRightColor = System.Drawing.SystemColors.InfoText
        Me.txtName.BackgroundStyle.BorderRightWidth = 1
        Me.txtName.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtName.BackgroundStyle.BorderTopColor = System.Drawing.SystemColors.InfoText
        Me.txtName.BackgroundStyle.BorderTopWidth = 1
        Me.txtName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Location = New System.Drawing.Point(118, 90)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(89, 25)
        Me.txtName.TabIndex = 202
        Me.txtName.Text = "LabelX3"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 16
        Me.cmbJinchal.Location = New System.Drawing.Point(118, 121)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(145, 22)
        Me.cmbJinchal.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbJinchal.TabIndex = 203
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.cmdExit.Location = New System.Drawing.Point(291, 121)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(57, 34)
        Me.cmdExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 204
        Me.cmdExit.Tag = "0"
        Me.cmdExit.Text = "종 료"
        '
        'chkEr
        '
        Me.chkEr.AutoSize = True
        Me.chkEr.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.chkEr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEr.CheckSignSize = New System.Drawing.Size(12, 12)
        Me.chkEr.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkEr.Location = New System.Drawing.Point(210, 90)
        Me.chkEr.Name = "chkEr"
        Me.chkEr.Size = New System.Drawing.Size(50, 18)
        Me.chkEr.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkEr.TabIndex = 205
        Me.chkEr.Text = "응급"
        '
        'lblBlack
        '
        '
        '
        '
        Me.lblBlack.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBlack.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBlack.Location = New System.Drawing.Point(262, 108)
        Me.lblBlack.Name = "lblBlack"
        Me.lblBlack.Size = New System.Drawing.Size(25, 24)
        Me.lblBlack.TabIndex = 209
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(347, 161)
        Me.UserResizeControl1.TabIndex = 213
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(357, 164)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'cmbConv
        '
        Me.cmbConv.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmbConv.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.cmbConv.Location = New System.Drawing.Point(292, 86)
        Me.cmbConv.Name = "cmbConv"
        Me.cmbConv.Size = New System.Drawing.Size(57, 34)
        Me.cmbConv.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbConv.Symbol = ChrW(&HF079)
        Me.cmbConv.SymbolSize = 15.0!
        Me.cmbConv.TabIndex = 214
        Me.cmbConv.Tag = "0"
        Me.cmbConv.Text = "변 환"
        '
        'frmJinConv
        '
        Me.ClientSize = New System.Drawing.Size(357, 164)
        Me.Controls.Add(Me.cmbConv)
        Me.Controls.Add(Me.lblBlack)
        Me.Controls.Add(Me.chkEr)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmbJinchal)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.RibbonControl2)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmJinConv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl2 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents ApplicationButton1 As DevComponents.DotNetBar.ApplicationButton
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtName As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkEr As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblBlack As DevComponents.DotNetBar.LabelX
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents cmbConv As DevComponents.DotNetBar.ButtonX
End Class
