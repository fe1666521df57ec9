<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExamCheck2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExamCheck2))
        Me.gbBohum = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtHealthCenterKiho = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtYYYY = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJumin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtHealthCenterName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.flPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ItemPanel2 = New DevComponents.DotNetBar.ItemPanel()
        Me.optInfant = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optIlban = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optYouth = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkA001 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkD104 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkD115 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkD205 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkD217 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkD306 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkD507 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkD709 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkD408 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.chkZZ = New DevExpress.XtraEditors.CheckEdit()
        Me.gbBohum.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.flPanel.SuspendLayout()
        Me.ItemPanel2.SuspendLayout()
        CType(Me.chkA001.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkD104.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkD115.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkD205.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkD217.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkD306.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkD507.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkD709.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkD408.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbBohum
        '
        Me.gbBohum.BackColor = System.Drawing.Color.White
        Me.gbBohum.Controls.Add(Me.RichTextBox1)
        Me.gbBohum.Controls.Add(Me.ItemPanel2)
        Me.gbBohum.Controls.Add(Me.Label6)
        Me.gbBohum.Controls.Add(Me.Label7)
        Me.gbBohum.Controls.Add(Me.Label8)
        Me.gbBohum.Controls.Add(Me.Label3)
        Me.gbBohum.Controls.Add(Me.Label4)
        Me.gbBohum.Controls.Add(Me.Label5)
        Me.gbBohum.Controls.Add(Me.txtHealthCenterKiho)
        Me.gbBohum.Controls.Add(Me.txtYYYY)
        Me.gbBohum.Controls.Add(Me.TextBoxX9)
        Me.gbBohum.Controls.Add(Me.txtJumin)
        Me.gbBohum.Controls.Add(Me.txtHealthCenterName)
        Me.gbBohum.Controls.Add(Me.txtName)
        Me.gbBohum.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbBohum.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Bold)
        Me.gbBohum.Location = New System.Drawing.Point(0, 0)
        Me.gbBohum.Name = "gbBohum"
        Me.gbBohum.Size = New System.Drawing.Size(461, 175)
        Me.gbBohum.TabIndex = 10002
        Me.gbBohum.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Controls.Add(Me.btnExit)
        Me.Panel2.Controls.Add(Me.btnDetail)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 414)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(461, 36)
        Me.Panel2.TabIndex = 10026
        '
        'btnOk
        '
        Me.btnOk.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.ImageOptions.Image = CType(resources.GetObject("btnOk.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOk.Location = New System.Drawing.Point(178, 3)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 30)
        Me.btnOk.TabIndex = 10005
        Me.btnOk.Text = "확인&O"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(279, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(95, 30)
        Me.btnExit.TabIndex = 10004
        Me.btnExit.Text = "닫기&X"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(829, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 23)
        Me.Label6.TabIndex = 10025
        Me.Label6.Text = "보건소명"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 23)
        Me.Label7.TabIndex = 10024
        Me.Label7.Text = "주민번호"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(6, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 23)
        Me.Label8.TabIndex = 10023
        Me.Label8.Text = "이름"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(832, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 23)
        Me.Label3.TabIndex = 10022
        Me.Label3.Text = "보건소기호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 23)
        Me.Label4.TabIndex = 10021
        Me.Label4.Text = "검진유형"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 23)
        Me.Label5.TabIndex = 10020
        Me.Label5.Text = "검진년도"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHealthCenterKiho
        '
        Me.txtHealthCenterKiho.Border.Class = "TextBoxBorder"
        Me.txtHealthCenterKiho.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHealthCenterKiho.DisabledBackColor = System.Drawing.Color.White
        Me.txtHealthCenterKiho.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHealthCenterKiho.Location = New System.Drawing.Point(910, 13)
        Me.txtHealthCenterKiho.Name = "txtHealthCenterKiho"
        Me.txtHealthCenterKiho.PreventEnterBeep = True
        Me.txtHealthCenterKiho.ReadOnly = True
        Me.txtHealthCenterKiho.Size = New System.Drawing.Size(124, 23)
        Me.txtHealthCenterKiho.TabIndex = 10010
        Me.txtHealthCenterKiho.Visible = False
        '
        'txtYYYY
        '
        Me.txtYYYY.Border.Class = "TextBoxBorder"
        Me.txtYYYY.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYYYY.DisabledBackColor = System.Drawing.Color.White
        Me.txtYYYY.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtYYYY.Location = New System.Drawing.Point(84, 71)
        Me.txtYYYY.Name = "txtYYYY"
        Me.txtYYYY.PreventEnterBeep = True
        Me.txtYYYY.ReadOnly = True
        Me.txtYYYY.Size = New System.Drawing.Size(159, 23)
        Me.txtYYYY.TabIndex = 10008
        '
        'TextBoxX9
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX9.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxX9.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBoxX9.Location = New System.Drawing.Point(6, 0)
        Me.TextBoxX9.Multiline = True
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.PreventEnterBeep = True
        Me.TextBoxX9.Size = New System.Drawing.Size(95, 27)
        Me.TextBoxX9.TabIndex = 10000
        Me.TextBoxX9.Text = "환 자 정 보"
        '
        'txtJumin
        '
        Me.txtJumin.Border.Class = "TextBoxBorder"
        Me.txtJumin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJumin.DisabledBackColor = System.Drawing.Color.White
        Me.txtJumin.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJumin.Location = New System.Drawing.Point(84, 129)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.PreventEnterBeep = True
        Me.txtJumin.ReadOnly = True
        Me.txtJumin.Size = New System.Drawing.Size(159, 23)
        Me.txtJumin.TabIndex = 504
        '
        'txtHealthCenterName
        '
        Me.txtHealthCenterName.Border.Class = "TextBoxBorder"
        Me.txtHealthCenterName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHealthCenterName.DisabledBackColor = System.Drawing.Color.White
        Me.txtHealthCenterName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHealthCenterName.Location = New System.Drawing.Point(907, 9)
        Me.txtHealthCenterName.Name = "txtHealthCenterName"
        Me.txtHealthCenterName.PreventEnterBeep = True
        Me.txtHealthCenterName.ReadOnly = True
        Me.txtHealthCenterName.Size = New System.Drawing.Size(124, 23)
        Me.txtHealthCenterName.TabIndex = 505
        Me.txtHealthCenterName.Visible = False
        '
        'txtName
        '
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.DisabledBackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.Location = New System.Drawing.Point(84, 100)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(159, 23)
        Me.txtName.TabIndex = 503
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.flPanel)
        Me.GroupBox1.Controls.Add(Me.TextBoxX7)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 175)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(461, 239)
        Me.GroupBox1.TabIndex = 10003
        Me.GroupBox1.TabStop = False
        '
        'flPanel
        '
        Me.flPanel.AutoScroll = True
        Me.flPanel.BackColor = System.Drawing.Color.White
        Me.flPanel.Controls.Add(Me.chkA001)
        Me.flPanel.Controls.Add(Me.chkD104)
        Me.flPanel.Controls.Add(Me.chkD115)
        Me.flPanel.Controls.Add(Me.chkD205)
        Me.flPanel.Controls.Add(Me.chkD217)
        Me.flPanel.Controls.Add(Me.chkD306)
        Me.flPanel.Controls.Add(Me.chkD507)
        Me.flPanel.Controls.Add(Me.chkD709)
        Me.flPanel.Controls.Add(Me.chkD408)
        Me.flPanel.Controls.Add(Me.chkZZ)
        Me.flPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flPanel.Location = New System.Drawing.Point(3, 30)
        Me.flPanel.Name = "flPanel"
        Me.flPanel.Size = New System.Drawing.Size(455, 206)
        Me.flPanel.TabIndex = 86
        '
        'TextBoxX7
        '
        Me.TextBoxX7.Border.Class = "TextBoxBorder"
        Me.TextBoxX7.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX7.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxX7.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBoxX7.Location = New System.Drawing.Point(6, 1)
        Me.TextBoxX7.Multiline = True
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.PreventEnterBeep = True
        Me.TextBoxX7.Size = New System.Drawing.Size(95, 27)
        Me.TextBoxX7.TabIndex = 10000
        Me.TextBoxX7.Text = "대 상 검 진"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(455, 11)
        Me.Panel1.TabIndex = 10001
        '
        'ItemPanel2
        '
        '
        '
        '
        Me.ItemPanel2.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel2.ContainerControlProcessDialogKey = True
        Me.ItemPanel2.Controls.Add(Me.optYouth)
        Me.ItemPanel2.Controls.Add(Me.optInfant)
        Me.ItemPanel2.Controls.Add(Me.optIlban)
        Me.ItemPanel2.DragDropSupport = True
        Me.ItemPanel2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanel2.Location = New System.Drawing.Point(84, 44)
        Me.ItemPanel2.Name = "ItemPanel2"
        Me.ItemPanel2.Size = New System.Drawing.Size(159, 23)
        Me.ItemPanel2.TabIndex = 10027
        '
        'optInfant
        '
        Me.optInfant.BackColor = System.Drawing.Color.Transparent
        Me.optInfant.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optInfant.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optInfant.Enabled = False
        Me.optInfant.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.optInfant.Location = New System.Drawing.Point(90, 1)
        Me.optInfant.Name = "optInfant"
        Me.optInfant.Size = New System.Drawing.Size(60, 20)
        Me.optInfant.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optInfant.TabIndex = 112
        Me.optInfant.Text = "영유아"
        '
        'optIlban
        '
        Me.optIlban.BackColor = System.Drawing.Color.Transparent
        Me.optIlban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optIlban.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optIlban.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.optIlban.Location = New System.Drawing.Point(7, 1)
        Me.optIlban.Name = "optIlban"
        Me.optIlban.Size = New System.Drawing.Size(77, 21)
        Me.optIlban.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optIlban.TabIndex = 111
        Me.optIlban.Text = "일반검진"
        '
        'optYouth
        '
        Me.optYouth.BackColor = System.Drawing.Color.Transparent
        Me.optYouth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optYouth.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optYouth.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.optYouth.Location = New System.Drawing.Point(165, 1)
        Me.optYouth.Name = "optYouth"
        Me.optYouth.Size = New System.Drawing.Size(105, 20)
        Me.optYouth.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optYouth.TabIndex = 113
        Me.optYouth.Text = "학교밖청소년"
        Me.optYouth.Visible = False
        '
        'chkA001
        '
        Me.chkA001.Enabled = False
        Me.chkA001.Location = New System.Drawing.Point(3, 3)
        Me.chkA001.Name = "chkA001"
        Me.chkA001.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkA001.Properties.Appearance.Options.UseFont = True
        Me.chkA001.Properties.Caption = "일반검진"
        Me.chkA001.Size = New System.Drawing.Size(145, 21)
        Me.chkA001.TabIndex = 0
        Me.chkA001.Tag = "01"
        '
        'chkD104
        '
        Me.chkD104.Enabled = False
        Me.chkD104.Location = New System.Drawing.Point(154, 3)
        Me.chkD104.Name = "chkD104"
        Me.chkD104.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkD104.Properties.Appearance.Options.UseFont = True
        Me.chkD104.Properties.Caption = "위암(조영)"
        Me.chkD104.Size = New System.Drawing.Size(145, 21)
        Me.chkD104.TabIndex = 1
        Me.chkD104.Tag = "04"
        '
        'chkD115
        '
        Me.chkD115.Enabled = False
        Me.chkD115.Location = New System.Drawing.Point(305, 3)
        Me.chkD115.Name = "chkD115"
        Me.chkD115.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkD115.Properties.Appearance.Options.UseFont = True
        Me.chkD115.Properties.Caption = "위암(내시경)"
        Me.chkD115.Size = New System.Drawing.Size(145, 21)
        Me.chkD115.TabIndex = 2
        Me.chkD115.Tag = "15"
        '
        'chkD205
        '
        Me.chkD205.Enabled = False
        Me.chkD205.Location = New System.Drawing.Point(3, 30)
        Me.chkD205.Name = "chkD205"
        Me.chkD205.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkD205.Properties.Appearance.Options.UseFont = True
        Me.chkD205.Properties.Caption = "대장암(잠혈)"
        Me.chkD205.Size = New System.Drawing.Size(145, 21)
        Me.chkD205.TabIndex = 3
        Me.chkD205.Tag = "05"
        '
        'chkD217
        '
        Me.chkD217.Enabled = False
        Me.chkD217.Location = New System.Drawing.Point(154, 30)
        Me.chkD217.Name = "chkD217"
        Me.chkD217.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkD217.Properties.Appearance.Options.UseFont = True
        Me.chkD217.Properties.Caption = "대장암(내시경)"
        Me.chkD217.Size = New System.Drawing.Size(145, 21)
        Me.chkD217.TabIndex = 4
        Me.chkD217.Tag = "17"
        '
        'chkD306
        '
        Me.chkD306.Enabled = False
        Me.chkD306.Location = New System.Drawing.Point(305, 30)
        Me.chkD306.Name = "chkD306"
        Me.chkD306.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkD306.Properties.Appearance.Options.UseFont = True
        Me.chkD306.Properties.Caption = "유방암"
        Me.chkD306.Size = New System.Drawing.Size(145, 21)
        Me.chkD306.TabIndex = 5
        Me.chkD306.Tag = "06"
        '
        'chkD507
        '
        Me.chkD507.Enabled = False
        Me.chkD507.Location = New System.Drawing.Point(3, 57)
        Me.chkD507.Name = "chkD507"
        Me.chkD507.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkD507.Properties.Appearance.Options.UseFont = True
        Me.chkD507.Properties.Caption = "자궁경부암"
        Me.chkD507.Size = New System.Drawing.Size(145, 21)
        Me.chkD507.TabIndex = 6
        Me.chkD507.Tag = "07"
        '
        'chkD709
        '
        Me.chkD709.Enabled = False
        Me.chkD709.Location = New System.Drawing.Point(154, 57)
        Me.chkD709.Name = "chkD709"
        Me.chkD709.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkD709.Properties.Appearance.Options.UseFont = True
        Me.chkD709.Properties.Caption = "폐암"
        Me.chkD709.Size = New System.Drawing.Size(145, 21)
        Me.chkD709.TabIndex = 7
        Me.chkD709.Tag = "09"
        '
        'chkD408
        '
        Me.chkD408.Enabled = False
        Me.chkD408.Location = New System.Drawing.Point(305, 57)
        Me.chkD408.Name = "chkD408"
        Me.chkD408.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkD408.Properties.Appearance.Options.UseFont = True
        Me.chkD408.Properties.Caption = "간암상반기"
        Me.chkD408.Size = New System.Drawing.Size(145, 21)
        Me.chkD408.TabIndex = 8
        Me.chkD408.Tag = "08"
        '
        'btnDetail
        '
        Me.btnDetail.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDetail.Appearance.Options.UseFont = True
        Me.btnDetail.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetail.Location = New System.Drawing.Point(77, 3)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(95, 30)
        Me.btnDetail.TabIndex = 10006
        Me.btnDetail.Text = "자세히&D"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(413, 12)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(100, 163)
        Me.RichTextBox1.TabIndex = 10028
        Me.RichTextBox1.Text = "chkA001" & Global.Microsoft.VisualBasic.ChrW(10) & "chkD104" & Global.Microsoft.VisualBasic.ChrW(10) & "chkD115" & Global.Microsoft.VisualBasic.ChrW(10) & "chkD205" & Global.Microsoft.VisualBasic.ChrW(10) & "chkD217" & Global.Microsoft.VisualBasic.ChrW(10) & "chkD306" & Global.Microsoft.VisualBasic.ChrW(10) & "chkD507" & Global.Microsoft.VisualBasic.ChrW(10) & "chkD709" & Global.Microsoft.VisualBasic.ChrW(10) & "chkD408"
        Me.RichTextBox1.Visible = False
        '
        'chkZZ
        '
        Me.chkZZ.Enabled = False
        Me.chkZZ.Location = New System.Drawing.Point(3, 84)
        Me.chkZZ.Name = "chkZZ"
        Me.chkZZ.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkZZ.Properties.Appearance.Options.UseFont = True
        Me.chkZZ.Properties.Caption = "연령별세부검사항목"
        Me.chkZZ.Size = New System.Drawing.Size(145, 21)
        Me.chkZZ.TabIndex = 9
        Me.chkZZ.Tag = "08"
        Me.chkZZ.Visible = False
        '
        'frmExamCheck2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 450)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.gbBohum)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmExamCheck2"
        Me.Text = "검진대상 조회"
        Me.gbBohum.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.flPanel.ResumeLayout(False)
        Me.ItemPanel2.ResumeLayout(False)
        CType(Me.chkA001.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkD104.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkD115.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkD205.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkD217.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkD306.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkD507.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkD709.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkD408.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbBohum As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents txtHealthCenterKiho As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtYYYY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX9 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtJumin As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtHealthCenterName As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents flPanel As FlowLayoutPanel
    Friend WithEvents TextBoxX7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ItemPanel2 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents optYouth As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optInfant As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optIlban As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkA001 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkD104 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkD115 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkD205 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkD217 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkD306 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkD507 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkD709 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkD408 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents chkZZ As DevExpress.XtraEditors.CheckEdit
End Class
