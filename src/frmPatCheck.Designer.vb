<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPatCheck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPatCheck))
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.grpException = New System.Windows.Forms.GroupBox()
        Me.chkException4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkException3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkException2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkException1 = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.grpException.SuspendLayout()
        CType(Me.chkException4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkException3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkException2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkException1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.btnOk)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(376, 37)
        Me.pnlTop.TabIndex = 0
        '
        'btnOk
        '
        Me.btnOk.ImageOptions.Image = CType(resources.GetObject("btnOk.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOk.Location = New System.Drawing.Point(309, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(62, 21)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "확인"
        '
        'grpException
        '
        Me.grpException.Controls.Add(Me.chkException4)
        Me.grpException.Controls.Add(Me.chkException3)
        Me.grpException.Controls.Add(Me.chkException2)
        Me.grpException.Controls.Add(Me.chkException1)
        Me.grpException.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpException.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.grpException.ForeColor = System.Drawing.Color.Maroon
        Me.grpException.Location = New System.Drawing.Point(0, 37)
        Me.grpException.Name = "grpException"
        Me.grpException.Size = New System.Drawing.Size(376, 127)
        Me.grpException.TabIndex = 1
        Me.grpException.TabStop = False
        Me.grpException.Text = "본인확인 예외사항 - 해당하는 항목에 체크하세요."
        '
        'chkException4
        '
        Me.chkException4.Location = New System.Drawing.Point(12, 91)
        Me.chkException4.Name = "chkException4"
        Me.chkException4.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkException4.Properties.Appearance.Options.UseForeColor = True
        Me.chkException4.Properties.Caption = "거동이 현저히 불편한자 등 보건복지부장관이 정한 고시항목"
        Me.chkException4.Size = New System.Drawing.Size(362, 20)
        Me.chkException4.TabIndex = 3
        Me.chkException4.Tag = "4"
        '
        'chkException3
        '
        Me.chkException3.Location = New System.Drawing.Point(12, 65)
        Me.chkException3.Name = "chkException3"
        Me.chkException3.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkException3.Properties.Appearance.Options.UseForeColor = True
        Me.chkException3.Properties.Caption = "응급환자"
        Me.chkException3.Size = New System.Drawing.Size(254, 20)
        Me.chkException3.TabIndex = 2
        Me.chkException3.Tag = "3"
        '
        'chkException2
        '
        Me.chkException2.Location = New System.Drawing.Point(12, 39)
        Me.chkException2.Name = "chkException2"
        Me.chkException2.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkException2.Properties.Appearance.Options.UseForeColor = True
        Me.chkException2.Properties.Caption = "진료 의뢰 및 회송 되는 경우"
        Me.chkException2.Size = New System.Drawing.Size(254, 20)
        Me.chkException2.TabIndex = 1
        Me.chkException2.Tag = "2"
        '
        'chkException1
        '
        Me.chkException1.Enabled = False
        Me.chkException1.Location = New System.Drawing.Point(12, 6)
        Me.chkException1.Name = "chkException1"
        Me.chkException1.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkException1.Properties.Appearance.Options.UseForeColor = True
        Me.chkException1.Properties.Caption = "만 19세미만"
        Me.chkException1.Size = New System.Drawing.Size(254, 20)
        Me.chkException1.TabIndex = 0
        Me.chkException1.Tag = "1"
        Me.chkException1.Visible = False
        '
        'frmPatCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 164)
        Me.Controls.Add(Me.grpException)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPatCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "본인확인 예외사항"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.grpException.ResumeLayout(False)
        CType(Me.chkException4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkException3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkException2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkException1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpException As GroupBox
    Friend WithEvents chkException4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkException3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkException2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkException1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
End Class
