<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExamCheck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExamCheck))
        Me.pnlkibon = New DevComponents.DotNetBar.PanelEx()
        Me.gbBohum = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbChart = New System.Windows.Forms.Label()
        Me.txtJindan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBigo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJisa = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJik = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtHealthCenterKiho = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSaup = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJungNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtHealthCenterName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.flPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlkibon.SuspendLayout()
        Me.gbBohum.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlkibon
        '
        Me.pnlkibon.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlkibon.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlkibon.Controls.Add(Me.gbBohum)
        Me.pnlkibon.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlkibon.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlkibon.Location = New System.Drawing.Point(0, 0)
        Me.pnlkibon.Name = "pnlkibon"
        Me.pnlkibon.Size = New System.Drawing.Size(1054, 90)
        Me.pnlkibon.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlkibon.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlkibon.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlkibon.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlkibon.Style.BorderColor.Color = System.Drawing.Color.White
        Me.pnlkibon.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlkibon.Style.GradientAngle = 90
        Me.pnlkibon.TabIndex = 85
        '
        'gbBohum
        '
        Me.gbBohum.BackColor = System.Drawing.Color.White
        Me.gbBohum.Controls.Add(Me.Panel2)
        Me.gbBohum.Controls.Add(Me.Label6)
        Me.gbBohum.Controls.Add(Me.Label7)
        Me.gbBohum.Controls.Add(Me.Label8)
        Me.gbBohum.Controls.Add(Me.Label3)
        Me.gbBohum.Controls.Add(Me.Label4)
        Me.gbBohum.Controls.Add(Me.Label5)
        Me.gbBohum.Controls.Add(Me.Label2)
        Me.gbBohum.Controls.Add(Me.Label1)
        Me.gbBohum.Controls.Add(Me.lbChart)
        Me.gbBohum.Controls.Add(Me.txtJindan)
        Me.gbBohum.Controls.Add(Me.txtBigo)
        Me.gbBohum.Controls.Add(Me.txtJisa)
        Me.gbBohum.Controls.Add(Me.txtJik)
        Me.gbBohum.Controls.Add(Me.txtHealthCenterKiho)
        Me.gbBohum.Controls.Add(Me.txtSaup)
        Me.gbBohum.Controls.Add(Me.TextBoxX9)
        Me.gbBohum.Controls.Add(Me.txtJungNo)
        Me.gbBohum.Controls.Add(Me.txtHealthCenterName)
        Me.gbBohum.Controls.Add(Me.txtName)
        Me.gbBohum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbBohum.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Bold)
        Me.gbBohum.Location = New System.Drawing.Point(0, 0)
        Me.gbBohum.Name = "gbBohum"
        Me.gbBohum.Size = New System.Drawing.Size(1054, 90)
        Me.gbBohum.TabIndex = 10001
        Me.gbBohum.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Controls.Add(Me.btnExit)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(950, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(101, 68)
        Me.Panel2.TabIndex = 10026
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(3, 35)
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
        Me.Label7.Location = New System.Drawing.Point(6, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 23)
        Me.Label7.TabIndex = 10024
        Me.Label7.Text = "증번호"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(6, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 23)
        Me.Label8.TabIndex = 10023
        Me.Label8.Text = "수검자성명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label4.Location = New System.Drawing.Point(211, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 23)
        Me.Label4.TabIndex = 10021
        Me.Label4.Text = "직역구분명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(211, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 23)
        Me.Label5.TabIndex = 10020
        Me.Label5.Text = "사업년도"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(621, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 49)
        Me.Label2.TabIndex = 10019
        Me.Label2.Text = "비고"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(416, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 23)
        Me.Label1.TabIndex = 10018
        Me.Label1.Text = "진단대상"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbChart
        '
        Me.lbChart.BackColor = System.Drawing.Color.White
        Me.lbChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbChart.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbChart.ForeColor = System.Drawing.Color.Black
        Me.lbChart.Location = New System.Drawing.Point(416, 31)
        Me.lbChart.Name = "lbChart"
        Me.lbChart.Size = New System.Drawing.Size(75, 23)
        Me.lbChart.TabIndex = 10017
        Me.lbChart.Text = "지사명"
        Me.lbChart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtJindan
        '
        Me.txtJindan.Border.Class = "TextBoxBorder"
        Me.txtJindan.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJindan.DisabledBackColor = System.Drawing.Color.White
        Me.txtJindan.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJindan.Location = New System.Drawing.Point(494, 57)
        Me.txtJindan.Name = "txtJindan"
        Me.txtJindan.PreventEnterBeep = True
        Me.txtJindan.ReadOnly = True
        Me.txtJindan.Size = New System.Drawing.Size(124, 23)
        Me.txtJindan.TabIndex = 10015
        '
        'txtBigo
        '
        Me.txtBigo.Border.Class = "TextBoxBorder"
        Me.txtBigo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBigo.DisabledBackColor = System.Drawing.Color.White
        Me.txtBigo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBigo.Location = New System.Drawing.Point(699, 31)
        Me.txtBigo.Multiline = True
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.PreventEnterBeep = True
        Me.txtBigo.ReadOnly = True
        Me.txtBigo.Size = New System.Drawing.Size(242, 49)
        Me.txtBigo.TabIndex = 10016
        '
        'txtJisa
        '
        Me.txtJisa.Border.Class = "TextBoxBorder"
        Me.txtJisa.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJisa.DisabledBackColor = System.Drawing.Color.White
        Me.txtJisa.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJisa.Location = New System.Drawing.Point(494, 31)
        Me.txtJisa.Name = "txtJisa"
        Me.txtJisa.PreventEnterBeep = True
        Me.txtJisa.ReadOnly = True
        Me.txtJisa.Size = New System.Drawing.Size(124, 23)
        Me.txtJisa.TabIndex = 10014
        '
        'txtJik
        '
        Me.txtJik.Border.Class = "TextBoxBorder"
        Me.txtJik.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJik.DisabledBackColor = System.Drawing.Color.White
        Me.txtJik.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJik.Location = New System.Drawing.Point(289, 57)
        Me.txtJik.Name = "txtJik"
        Me.txtJik.PreventEnterBeep = True
        Me.txtJik.ReadOnly = True
        Me.txtJik.Size = New System.Drawing.Size(124, 23)
        Me.txtJik.TabIndex = 10009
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
        'txtSaup
        '
        Me.txtSaup.Border.Class = "TextBoxBorder"
        Me.txtSaup.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSaup.DisabledBackColor = System.Drawing.Color.White
        Me.txtSaup.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSaup.Location = New System.Drawing.Point(289, 31)
        Me.txtSaup.Name = "txtSaup"
        Me.txtSaup.PreventEnterBeep = True
        Me.txtSaup.ReadOnly = True
        Me.txtSaup.Size = New System.Drawing.Size(124, 23)
        Me.txtSaup.TabIndex = 10008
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
        Me.TextBoxX9.Size = New System.Drawing.Size(99, 27)
        Me.TextBoxX9.TabIndex = 10000
        Me.TextBoxX9.Text = "인 적 정 보"
        '
        'txtJungNo
        '
        Me.txtJungNo.Border.Class = "TextBoxBorder"
        Me.txtJungNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJungNo.DisabledBackColor = System.Drawing.Color.White
        Me.txtJungNo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJungNo.Location = New System.Drawing.Point(84, 57)
        Me.txtJungNo.Name = "txtJungNo"
        Me.txtJungNo.PreventEnterBeep = True
        Me.txtJungNo.ReadOnly = True
        Me.txtJungNo.Size = New System.Drawing.Size(124, 23)
        Me.txtJungNo.TabIndex = 504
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
        Me.txtName.Location = New System.Drawing.Point(84, 31)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(124, 23)
        Me.txtName.TabIndex = 503
        '
        'flPanel
        '
        Me.flPanel.AutoScroll = True
        Me.flPanel.BackColor = System.Drawing.Color.White
        Me.flPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flPanel.Location = New System.Drawing.Point(3, 30)
        Me.flPanel.Name = "flPanel"
        Me.flPanel.Size = New System.Drawing.Size(1048, 858)
        Me.flPanel.TabIndex = 86
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.flPanel)
        Me.GroupBox1.Controls.Add(Me.TextBoxX7)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1054, 891)
        Me.GroupBox1.TabIndex = 10002
        Me.GroupBox1.TabStop = False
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
        Me.TextBoxX7.Size = New System.Drawing.Size(99, 27)
        Me.TextBoxX7.TabIndex = 10000
        Me.TextBoxX7.Text = "검 진 정 보"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1048, 11)
        Me.Panel1.TabIndex = 10001
        '
        'btnOk
        '
        Me.btnOk.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOk.Location = New System.Drawing.Point(3, 3)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 30)
        Me.btnOk.TabIndex = 10005
        Me.btnOk.Text = "확인&O"
        '
        'frmExamCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 981)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnlkibon)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmExamCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "검진대상자 정보"
        Me.pnlkibon.ResumeLayout(False)
        Me.gbBohum.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlkibon As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBoxX9 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents gbBohum As System.Windows.Forms.GroupBox
    Public WithEvents txtJungNo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtHealthCenterName As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtJindan As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBigo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtJisa As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtJik As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtHealthCenterKiho As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtSaup As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents flPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxX7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbChart As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
End Class
