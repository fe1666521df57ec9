<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGongDanPw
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGongDanPw))
        Me.RibbonControl2 = New DevComponents.DotNetBar.RibbonControl()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.txtNewPw1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNewPw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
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
        '
        '
        '
        Me.RibbonControl2.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl2.Location = New System.Drawing.Point(5, 1)
        Me.RibbonControl2.Name = "RibbonControl2"
        Me.RibbonControl2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.RibbonControl2.Size = New System.Drawing.Size(277, 43)
        Me.RibbonControl2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        '
        '
        '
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
        Me.RibbonControl2.TitleText = "자격확인 비밀번호 변경"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.BackColor = System.Drawing.Color.Maroon
        Me.btnCancel.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.btnCancel.Location = New System.Drawing.Point(193, 207)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 28)
        Me.btnCancel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCancel.Symbol = ChrW(&HF021)
        Me.btnCancel.SymbolSize = 12.0!
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "취 소"
        Me.btnCancel.TextColor = System.Drawing.Color.White
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Location = New System.Drawing.Point(125, 207)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(62, 28)
        Me.btnSave.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 12.0!
        Me.btnSave.TabIndex = 12
        Me.btnSave.Tag = "0"
        Me.btnSave.Text = "변 경"
        '
        'txtNewPw1
        '
        '
        '
        '
        Me.txtNewPw1.Border.Class = "TextBoxBorder"
        Me.txtNewPw1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNewPw1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNewPw1.Location = New System.Drawing.Point(125, 166)
        Me.txtNewPw1.Name = "txtNewPw1"
        Me.txtNewPw1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPw1.PreventEnterBeep = True
        Me.txtNewPw1.Size = New System.Drawing.Size(134, 25)
        Me.txtNewPw1.TabIndex = 228
        '
        'txtNewPw
        '
        '
        '
        '
        Me.txtNewPw.Border.Class = "TextBoxBorder"
        Me.txtNewPw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNewPw.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNewPw.Location = New System.Drawing.Point(125, 135)
        Me.txtNewPw.Name = "txtNewPw"
        Me.txtNewPw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPw.PreventEnterBeep = True
        Me.txtNewPw.Size = New System.Drawing.Size(134, 25)
        Me.txtNewPw.TabIndex = 227
        '
        'txtPw
        '
        '
        '
        '
        Me.txtPw.Border.Class = "TextBoxBorder"
        Me.txtPw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPw.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPw.Location = New System.Drawing.Point(125, 93)
        Me.txtPw.Name = "txtPw"
        Me.txtPw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPw.PreventEnterBeep = True
        Me.txtPw.Size = New System.Drawing.Size(134, 25)
        Me.txtPw.TabIndex = 226
        '
        'txtID
        '
        '
        '
        '
        Me.txtID.Border.Class = "TextBoxBorder"
        Me.txtID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtID.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtID.Location = New System.Drawing.Point(125, 63)
        Me.txtID.Name = "txtID"
        Me.txtID.PreventEnterBeep = True
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(134, 25)
        Me.txtID.TabIndex = 225
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.White
        Me.LabelX5.Location = New System.Drawing.Point(17, 166)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(102, 25)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 224
        Me.LabelX5.Text = "비밀번호 확인"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.White
        Me.LabelX6.Location = New System.Drawing.Point(17, 135)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(102, 25)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 223
        Me.LabelX6.Text = "새 비밀번호"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.White
        Me.LabelX7.Location = New System.Drawing.Point(17, 92)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(102, 25)
        Me.LabelX7.Symbol = ChrW(&HF0DA)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 222
        Me.LabelX7.Text = "공단 비밀번호"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.White
        Me.LabelX8.Location = New System.Drawing.Point(17, 63)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(102, 25)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 221
        Me.LabelX8.Text = "공단 ID"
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(277, 249)
        Me.UserResizeControl1.TabIndex = 229
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(287, 252)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'frmGongDanPw
        '
        Me.ClientSize = New System.Drawing.Size(287, 252)
        Me.Controls.Add(Me.RibbonControl2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtNewPw1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtNewPw)
        Me.Controls.Add(Me.txtPw)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmGongDanPw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "자격확인 비밀번호 변경"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl2 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtNewPw1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNewPw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
End Class
