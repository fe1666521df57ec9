<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJupCapSet
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJupCapSet))
        Me.cmbSizes = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbDevices = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbColors = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSources = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmdSet = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.SuspendLayout()
        '
        'cmbSizes
        '
        Me.cmbSizes.DisplayMember = "Text"
        Me.cmbSizes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSizes.FormattingEnabled = True
        Me.cmbSizes.ItemHeight = 15
        Me.cmbSizes.Location = New System.Drawing.Point(117, 43)
        Me.cmbSizes.Name = "cmbSizes"
        Me.cmbSizes.Size = New System.Drawing.Size(145, 21)
        Me.cmbSizes.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbSizes.TabIndex = 206
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.Location = New System.Drawing.Point(16, 41)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(95, 25)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 205
        Me.LabelX1.Text = "화면크기"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.White
        Me.LabelX4.Location = New System.Drawing.Point(16, 10)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(95, 25)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 204
        Me.LabelX4.Text = "캡쳐장치"
        '
        'cmbDevices
        '
        Me.cmbDevices.DisplayMember = "Text"
        Me.cmbDevices.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDevices.FormattingEnabled = True
        Me.cmbDevices.ItemHeight = 15
        Me.cmbDevices.Location = New System.Drawing.Point(117, 12)
        Me.cmbDevices.Name = "cmbDevices"
        Me.cmbDevices.Size = New System.Drawing.Size(145, 21)
        Me.cmbDevices.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbDevices.TabIndex = 207
        '
        'cmbColors
        '
        Me.cmbColors.DisplayMember = "Text"
        Me.cmbColors.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbColors.FormattingEnabled = True
        Me.cmbColors.ItemHeight = 15
        Me.cmbColors.Location = New System.Drawing.Point(117, 74)
        Me.cmbColors.Name = "cmbColors"
        Me.cmbColors.Size = New System.Drawing.Size(145, 21)
        Me.cmbColors.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbColors.TabIndex = 209
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.White
        Me.LabelX3.Location = New System.Drawing.Point(16, 72)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(95, 25)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 208
        Me.LabelX3.Text = "색상구성"
        '
        'cmbSources
        '
        Me.cmbSources.DisplayMember = "Text"
        Me.cmbSources.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSources.FormattingEnabled = True
        Me.cmbSources.ItemHeight = 15
        Me.cmbSources.Location = New System.Drawing.Point(117, 105)
        Me.cmbSources.Name = "cmbSources"
        Me.cmbSources.Size = New System.Drawing.Size(145, 21)
        Me.cmbSources.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbSources.TabIndex = 211
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.White
        Me.LabelX5.Location = New System.Drawing.Point(16, 103)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(95, 25)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 210
        Me.LabelX5.Text = "캡쳐소스"
        '
        'cmdSet
        '
        Me.cmdSet.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSet.Font = New System.Drawing.Font("맑은 고딕", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSet.Location = New System.Drawing.Point(279, 12)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.Size = New System.Drawing.Size(74, 43)
        Me.cmdSet.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSet.Symbol = ChrW(&HF00C)
        Me.cmdSet.SymbolSize = 15.0!
        Me.cmdSet.TabIndex = 212
        Me.cmdSet.Text = "설정"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.BackColor = System.Drawing.Color.Red
        Me.cmdCancel.ColorTable = CType(5, DevComponents.DotNetBar.eButtonColor)
        Me.cmdCancel.Font = New System.Drawing.Font("맑은 고딕", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(279, 61)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(74, 43)
        Me.cmdCancel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdCancel.Symbol = ChrW(&HF021)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 213
        Me.cmdCancel.Text = "취소"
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(368, 138)
        Me.UserResizeControl1.TabIndex = 214
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(368, 138)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'frmJupCapSet
        '
        Me.ClientSize = New System.Drawing.Size(368, 138)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me.cmbSources)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.cmbColors)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.cmbDevices)
        Me.Controls.Add(Me.cmbSizes)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmJupCapSet"
        Me.Text = "장치설정"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbSizes As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbDevices As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbColors As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSources As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSet As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
End Class
