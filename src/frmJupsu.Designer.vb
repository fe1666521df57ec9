<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJupsu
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
        Me.components = New System.ComponentModel.Container()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtJo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnNewChart = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.sTabInjuk = New DevComponents.DotNetBar.SuperTabControl()
        Me.pnlList = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlInjuk = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtChartNum = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkChartChng = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnFdoctor = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtCSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtJumin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.mtxtBirth = New MaskBox()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtHp = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.mtxtPost = New MaskBox()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.txtEmail = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtBunji = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtIbwonMisu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkDdocdoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rtxtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.rtxtChamgo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.capCapture = New VidGrab.VideoGrabber()
        Me.lblSM = New DevComponents.DotNetBar.LabelX()
        Me.lblykAuto = New DevComponents.DotNetBar.LabelX()
        Me.lblDdocdocid = New DevComponents.DotNetBar.LabelX()
        Me.lblDdocdocJupsuid = New DevComponents.DotNetBar.LabelX()
        Me.lblddNonftf = New DevComponents.DotNetBar.LabelX()
        Me.gpBohum = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.dtpchYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.cmbKwangae = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.cmbYuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.txtPiboname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.txtSaupkiho = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.txtSaupMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.txtJungNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJogbl = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.txtUpcheMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.txtSungKiho = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.mtxtSDate = New MaskBox()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.mtxtADate = New MaskBox()
        Me.chkSanjeHuyu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.txtAcceptNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.txtVouchNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.txtCarNumber = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.txtGahaeMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.mtxtJDate = New MaskBox()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.mtxtJTime = New MaskBox()
        Me.gpJupsu = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.cmbKwamok = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.cmbChojae = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.cmbGongsang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.cmbYewe = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.cmbExamIndex = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBohunIndex = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkUngb = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDuty = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYkJupsu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.txtNewon = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprGumjin = New FarPoint.Win.Spread.FpSpread()
        Me.sprGumjin_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnJupsu = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX40 = New DevComponents.DotNetBar.LabelX()
        Me.dtpNow1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblJupymd = New DevComponents.DotNetBar.LabelX()
        Me.LabelX41 = New DevComponents.DotNetBar.LabelX()
        Me.lblSnymd = New DevComponents.DotNetBar.LabelX()
        Me.LabelX42 = New DevComponents.DotNetBar.LabelX()
        Me.dtpNow = New MaskBox()
        Me.chkNight = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optJupsu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OptSunap = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX43 = New DevComponents.DotNetBar.LabelX()
        Me.lblJupWe = New DevComponents.DotNetBar.LabelX()
        Me.LabelX44 = New DevComponents.DotNetBar.LabelX()
        Me.lblJupBo = New DevComponents.DotNetBar.LabelX()
        Me.LabelX45 = New DevComponents.DotNetBar.LabelX()
        Me.lblJupIb = New DevComponents.DotNetBar.LabelX()
        Me.LabelX46 = New DevComponents.DotNetBar.LabelX()
        Me.lblYk = New DevComponents.DotNetBar.LabelX()
        Me.LabelX47 = New DevComponents.DotNetBar.LabelX()
        Me.lblSnWe = New DevComponents.DotNetBar.LabelX()
        Me.LabelX48 = New DevComponents.DotNetBar.LabelX()
        Me.lblsnIb = New DevComponents.DotNetBar.LabelX()
        Me.LabelX49 = New DevComponents.DotNetBar.LabelX()
        Me.lblGumsaD = New DevComponents.DotNetBar.LabelX()
        Me.LabelX50 = New DevComponents.DotNetBar.LabelX()
        Me.lblBangD = New DevComponents.DotNetBar.LabelX()
        Me.LabelX51 = New DevComponents.DotNetBar.LabelX()
        Me.lblMulriD = New DevComponents.DotNetBar.LabelX()
        Me.LabelX52 = New DevComponents.DotNetBar.LabelX()
        Me.lblTeDaegiinwon = New DevComponents.DotNetBar.LabelX()
        Me.LabelX53 = New DevComponents.DotNetBar.LabelX()
        Me.lblTeinwon = New DevComponents.DotNetBar.LabelX()
        Me.lblPteNumStr = New DevComponents.DotNetBar.LabelX()
        Me.lblPteNum = New DevComponents.DotNetBar.LabelX()
        Me.lblLoadchk = New DevComponents.DotNetBar.LabelX()
        Me.dBar = New System.Windows.Forms.ProgressBar()
        Me.dBar1 = New System.Windows.Forms.ProgressBar()
        Me.dBar2 = New System.Windows.Forms.ProgressBar()
        Me.pnlDaegi = New DevComponents.DotNetBar.PanelEx()
        Me.pnlKicho = New DevComponents.DotNetBar.PanelEx()
        Me.pnlJupsu = New DevComponents.DotNetBar.PanelEx()
        Me.sTabSub1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.sTabSub2 = New DevComponents.DotNetBar.SuperTabControl()
        Me.pnlSd = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlGunsu = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlIt = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlTe = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlJiwon = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlExamDaegi = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabList = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabInjuk = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabSd = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabGunsu = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabIt = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabTe = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabJiwon = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabExamDaegi = New DevComponents.DotNetBar.SuperTabItem()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.mnuFamily = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuJupHis = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYuhyung = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuAlertList3 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuVaccineYeyak = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuPIInformation = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuPIFormList = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuWjLogList = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuPatientCheckList = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuQRScan = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuDaegiSd = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuDaegiJsd = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuGongDanPw = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuJagyok = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuExamCheck = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuJupCapSet = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCertificate = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuBohumAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuBohumDel = New DevComponents.DotNetBar.ButtonItem()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.mnuBohum = New DevComponents.DotNetBar.ButtonItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(5, 31)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(40, 21)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "조회"
        '
        'txtJo
        '
        Me.txtJo.Location = New System.Drawing.Point(45, 31)
        Me.txtJo.Name = "txtJo"
        Me.txtJo.Size = New System.Drawing.Size(200, 21)
        Me.txtJo.TabIndex = 2
        Me.txtJo.Text = ""
        '
        'btnNewChart
        '
        Me.btnNewChart.Location = New System.Drawing.Point(250, 29)
        Me.btnNewChart.Name = "btnNewChart"
        Me.btnNewChart.Size = New System.Drawing.Size(60, 25)
        Me.btnNewChart.TabIndex = 3
        Me.btnNewChart.Text = "신 환"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(313, 29)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(60, 25)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "저 장"
        '
        'sTabInjuk
        '
        Me.sTabInjuk.Controls.Add(Me.pnlList)
        Me.sTabInjuk.Controls.Add(Me.pnlInjuk)
        Me.sTabInjuk.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabList, Me.tabInjuk})
        Me.sTabInjuk.SelectedTabIndex = 0
        Me.sTabInjuk.Location = New System.Drawing.Point(3, 57)
        Me.sTabInjuk.Name = "sTabInjuk"
        Me.sTabInjuk.Size = New System.Drawing.Size(372, 346)
        Me.sTabInjuk.TabIndex = 5
        '
        'pnlList
        '
        Me.pnlList.Controls.Add(Me.sprList)
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlList.TabItem = Me.tabList
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(372, 320)
        '
        'pnlInjuk
        '
        Me.pnlInjuk.Controls.Add(Me.LabelX2)
        Me.pnlInjuk.Controls.Add(Me.txtChartNum)
        Me.pnlInjuk.Controls.Add(Me.chkChartChng)
        Me.pnlInjuk.Controls.Add(Me.btnFdoctor)
        Me.pnlInjuk.Controls.Add(Me.LabelX3)
        Me.pnlInjuk.Controls.Add(Me.txtSuname)
        Me.pnlInjuk.Controls.Add(Me.LabelX4)
        Me.pnlInjuk.Controls.Add(Me.txtCSuname)
        Me.pnlInjuk.Controls.Add(Me.LabelX5)
        Me.pnlInjuk.Controls.Add(Me.txtJumin)
        Me.pnlInjuk.Controls.Add(Me.LabelX6)
        Me.pnlInjuk.Controls.Add(Me.mtxtBirth)
        Me.pnlInjuk.Controls.Add(Me.LabelX7)
        Me.pnlInjuk.Controls.Add(Me.txtTel)
        Me.pnlInjuk.Controls.Add(Me.LabelX8)
        Me.pnlInjuk.Controls.Add(Me.txtHp)
        Me.pnlInjuk.Controls.Add(Me.LabelX9)
        Me.pnlInjuk.Controls.Add(Me.mtxtPost)
        Me.pnlInjuk.Controls.Add(Me.LabelX10)
        Me.pnlInjuk.Controls.Add(Me.txtEmail)
        Me.pnlInjuk.Controls.Add(Me.LabelX11)
        Me.pnlInjuk.Controls.Add(Me.txtJuso)
        Me.pnlInjuk.Controls.Add(Me.LabelX12)
        Me.pnlInjuk.Controls.Add(Me.txtBunji)
        Me.pnlInjuk.Controls.Add(Me.LabelX13)
        Me.pnlInjuk.Controls.Add(Me.txtIbwonMisu)
        Me.pnlInjuk.Controls.Add(Me.chkDdocdoc)
        Me.pnlInjuk.Controls.Add(Me.rtxtMemo)
        Me.pnlInjuk.Controls.Add(Me.rtxtChamgo)
        Me.pnlInjuk.Controls.Add(Me.capCapture)
        Me.pnlInjuk.Controls.Add(Me.lblSM)
        Me.pnlInjuk.Controls.Add(Me.lblykAuto)
        Me.pnlInjuk.Controls.Add(Me.lblDdocdocid)
        Me.pnlInjuk.Controls.Add(Me.lblDdocdocJupsuid)
        Me.pnlInjuk.Controls.Add(Me.lblddNonftf)
        Me.pnlInjuk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInjuk.TabItem = Me.tabInjuk
        Me.pnlInjuk.Name = "pnlInjuk"
        Me.pnlInjuk.Size = New System.Drawing.Size(372, 320)
        '
        'sprList
        '
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ColumnCount = 16
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).Width = 62.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유"
        Me.sprList_Sheet1.Columns.Get(1).Label = "유"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "유"
        Me.sprList_Sheet1.Columns.Get(1).Width = 30.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(2).Width = 60.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "피보성명"
        Me.sprList_Sheet1.Columns.Get(3).Label = "피보성명"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "피보성명"
        Me.sprList_Sheet1.Columns.Get(3).Width = 60.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "생년월일"
        Me.sprList_Sheet1.Columns.Get(4).Label = "생년월일"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "생년월일"
        Me.sprList_Sheet1.Columns.Get(4).Width = 72.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprList_Sheet1.Columns.Get(5).Label = "성"
        Me.sprList_Sheet1.Columns.Get(5).Tag = "성"
        Me.sprList_Sheet1.Columns.Get(5).Width = 22.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprList_Sheet1.Columns.Get(6).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(6).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(6).Width = 32.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "전화번호"
        Me.sprList_Sheet1.Columns.Get(7).Label = "전화번호"
        Me.sprList_Sheet1.Columns.Get(7).Tag = "전화번호"
        Me.sprList_Sheet1.Columns.Get(7).Width = 85.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "휴대전화번호"
        Me.sprList_Sheet1.Columns.Get(8).Label = "휴대전화번호"
        Me.sprList_Sheet1.Columns.Get(8).Tag = "휴대전화번호"
        Me.sprList_Sheet1.Columns.Get(8).Width = 90.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "최종내원일"
        Me.sprList_Sheet1.Columns.Get(9).Label = "최종내원일"
        Me.sprList_Sheet1.Columns.Get(9).Tag = "최종내원일"
        Me.sprList_Sheet1.Columns.Get(9).Width = 72.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "최초내원일"
        Me.sprList_Sheet1.Columns.Get(10).Label = "최초내원일"
        Me.sprList_Sheet1.Columns.Get(10).Tag = "최초내원일"
        Me.sprList_Sheet1.Columns.Get(10).Width = 72.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "종별"
        Me.sprList_Sheet1.Columns.Get(11).Label = "종별"
        Me.sprList_Sheet1.Columns.Get(11).Tag = "종별"
        Me.sprList_Sheet1.Columns.Get(11).Width = 32.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "진"
        Me.sprList_Sheet1.Columns.Get(12).Label = "진"
        Me.sprList_Sheet1.Columns.Get(12).Tag = "진"
        Me.sprList_Sheet1.Columns.Get(12).Width = 25.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "기타"
        Me.sprList_Sheet1.Columns.Get(13).Label = "기타"
        Me.sprList_Sheet1.Columns.Get(13).Tag = "기타"
        Me.sprList_Sheet1.Columns.Get(13).Width = 40.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "주소"
        Me.sprList_Sheet1.Columns.Get(14).Label = "주소"
        Me.sprList_Sheet1.Columns.Get(14).Tag = "주소"
        Me.sprList_Sheet1.Columns.Get(14).Width = 150.0!
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "메모"
        Me.sprList_Sheet1.Columns.Get(15).Label = "메모"
        Me.sprList_Sheet1.Columns.Get(15).Tag = "메모"
        Me.sprList_Sheet1.Columns.Get(15).Width = 100.0!
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Size = New System.Drawing.Size(372, 320)
        Me.sprList.TabIndex = 8
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(5, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(60, 21)
        Me.LabelX2.TabIndex = 9
        Me.LabelX2.Text = "차트번호"
        '
        'txtChartNum
        '
        Me.txtChartNum.Location = New System.Drawing.Point(68, 8)
        Me.txtChartNum.Name = "txtChartNum"
        Me.txtChartNum.Size = New System.Drawing.Size(90, 21)
        Me.txtChartNum.TabIndex = 10
        Me.txtChartNum.Text = ""
        '
        'chkChartChng
        '
        Me.chkChartChng.Location = New System.Drawing.Point(165, 8)
        Me.chkChartChng.Name = "chkChartChng"
        Me.chkChartChng.Size = New System.Drawing.Size(60, 21)
        Me.chkChartChng.TabIndex = 11
        Me.chkChartChng.Text = "신규"
        '
        'btnFdoctor
        '
        Me.btnFdoctor.Visible = False
        Me.btnFdoctor.Location = New System.Drawing.Point(290, 6)
        Me.btnFdoctor.Name = "btnFdoctor"
        Me.btnFdoctor.Size = New System.Drawing.Size(70, 25)
        Me.btnFdoctor.TabIndex = 12
        Me.btnFdoctor.Text = "주치의"
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(5, 34)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(60, 21)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "수진자명"
        '
        'txtSuname
        '
        Me.txtSuname.Location = New System.Drawing.Point(68, 34)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.Size = New System.Drawing.Size(110, 21)
        Me.txtSuname.TabIndex = 14
        Me.txtSuname.Text = ""
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(185, 34)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(55, 21)
        Me.LabelX4.TabIndex = 15
        Me.LabelX4.Text = "청구명"
        '
        'txtCSuname
        '
        Me.txtCSuname.Location = New System.Drawing.Point(245, 34)
        Me.txtCSuname.Name = "txtCSuname"
        Me.txtCSuname.Size = New System.Drawing.Size(115, 21)
        Me.txtCSuname.TabIndex = 16
        Me.txtCSuname.Text = ""
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(5, 60)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(60, 21)
        Me.LabelX5.TabIndex = 17
        Me.LabelX5.Text = "주민번호"
        '
        'txtJumin
        '
        Me.txtJumin.Location = New System.Drawing.Point(68, 60)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(110, 21)
        Me.txtJumin.TabIndex = 18
        Me.txtJumin.Text = ""
        '
        'LabelX6
        '
        Me.LabelX6.Location = New System.Drawing.Point(185, 60)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(55, 21)
        Me.LabelX6.TabIndex = 19
        Me.LabelX6.Text = "생년월일"
        '
        'mtxtBirth
        '
        Me.mtxtBirth.Mask = "0000-00-00"
        Me.mtxtBirth.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mtxtBirth.Location = New System.Drawing.Point(245, 60)
        Me.mtxtBirth.Name = "mtxtBirth"
        Me.mtxtBirth.Size = New System.Drawing.Size(115, 21)
        Me.mtxtBirth.TabIndex = 20
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(5, 86)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(60, 21)
        Me.LabelX7.TabIndex = 21
        Me.LabelX7.Text = "전화"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(68, 86)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(110, 21)
        Me.txtTel.TabIndex = 22
        Me.txtTel.Text = ""
        '
        'LabelX8
        '
        Me.LabelX8.Location = New System.Drawing.Point(185, 86)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(55, 21)
        Me.LabelX8.TabIndex = 23
        Me.LabelX8.Text = "휴대폰"
        '
        'txtHp
        '
        Me.txtHp.Location = New System.Drawing.Point(245, 86)
        Me.txtHp.Name = "txtHp"
        Me.txtHp.Size = New System.Drawing.Size(115, 21)
        Me.txtHp.TabIndex = 24
        Me.txtHp.Text = ""
        '
        'LabelX9
        '
        Me.LabelX9.Location = New System.Drawing.Point(5, 112)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(60, 21)
        Me.LabelX9.TabIndex = 25
        Me.LabelX9.Text = "우편번호"
        '
        'mtxtPost
        '
        Me.mtxtPost.Location = New System.Drawing.Point(68, 112)
        Me.mtxtPost.Name = "mtxtPost"
        Me.mtxtPost.Size = New System.Drawing.Size(70, 21)
        Me.mtxtPost.TabIndex = 26
        '
        'LabelX10
        '
        Me.LabelX10.Location = New System.Drawing.Point(145, 112)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(50, 21)
        Me.LabelX10.TabIndex = 27
        Me.LabelX10.Text = "이메일"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(200, 112)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(160, 21)
        Me.txtEmail.TabIndex = 28
        Me.txtEmail.Text = ""
        '
        'LabelX11
        '
        Me.LabelX11.Location = New System.Drawing.Point(5, 138)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(60, 21)
        Me.LabelX11.TabIndex = 29
        Me.LabelX11.Text = "주소"
        '
        'txtJuso
        '
        Me.txtJuso.Location = New System.Drawing.Point(68, 138)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.Size = New System.Drawing.Size(292, 21)
        Me.txtJuso.TabIndex = 30
        Me.txtJuso.Text = ""
        '
        'LabelX12
        '
        Me.LabelX12.Location = New System.Drawing.Point(5, 164)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(60, 21)
        Me.LabelX12.TabIndex = 31
        Me.LabelX12.Text = "상세주소"
        '
        'txtBunji
        '
        Me.txtBunji.Location = New System.Drawing.Point(68, 164)
        Me.txtBunji.Name = "txtBunji"
        Me.txtBunji.Size = New System.Drawing.Size(292, 21)
        Me.txtBunji.TabIndex = 32
        Me.txtBunji.Text = ""
        '
        'LabelX13
        '
        Me.LabelX13.Location = New System.Drawing.Point(5, 190)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(60, 21)
        Me.LabelX13.TabIndex = 33
        Me.LabelX13.Text = "입원미수"
        '
        'txtIbwonMisu
        '
        Me.txtIbwonMisu.ReadOnly = True
        Me.txtIbwonMisu.Location = New System.Drawing.Point(68, 190)
        Me.txtIbwonMisu.Name = "txtIbwonMisu"
        Me.txtIbwonMisu.Size = New System.Drawing.Size(110, 21)
        Me.txtIbwonMisu.TabIndex = 34
        Me.txtIbwonMisu.Text = ""
        '
        'chkDdocdoc
        '
        Me.chkDdocdoc.Visible = False
        Me.chkDdocdoc.Location = New System.Drawing.Point(68, 216)
        Me.chkDdocdoc.Name = "chkDdocdoc"
        Me.chkDdocdoc.Size = New System.Drawing.Size(100, 21)
        Me.chkDdocdoc.TabIndex = 35
        Me.chkDdocdoc.Text = "똑닥접수"
        '
        'rtxtMemo
        '
        Me.rtxtMemo.Location = New System.Drawing.Point(5, 240)
        Me.rtxtMemo.Name = "rtxtMemo"
        Me.rtxtMemo.Size = New System.Drawing.Size(235, 36)
        Me.rtxtMemo.TabIndex = 42
        '
        'rtxtChamgo
        '
        Me.rtxtChamgo.Location = New System.Drawing.Point(5, 280)
        Me.rtxtChamgo.Name = "rtxtChamgo"
        Me.rtxtChamgo.Size = New System.Drawing.Size(235, 36)
        Me.rtxtChamgo.TabIndex = 43
        '
        'capCapture
        '
        Me.capCapture.Location = New System.Drawing.Point(245, 190)
        Me.capCapture.Name = "capCapture"
        Me.capCapture.Size = New System.Drawing.Size(115, 125)
        '
        'lblSM
        '
        Me.lblSM.Visible = False
        Me.lblSM.Location = New System.Drawing.Point(5, 300)
        Me.lblSM.Name = "lblSM"
        Me.lblSM.Size = New System.Drawing.Size(10, 10)
        Me.lblSM.TabIndex = 37
        Me.lblSM.Text = ""
        '
        'lblykAuto
        '
        Me.lblykAuto.Visible = False
        Me.lblykAuto.Location = New System.Drawing.Point(5, 300)
        Me.lblykAuto.Name = "lblykAuto"
        Me.lblykAuto.Size = New System.Drawing.Size(10, 10)
        Me.lblykAuto.TabIndex = 38
        Me.lblykAuto.Text = ""
        '
        'lblDdocdocid
        '
        Me.lblDdocdocid.Visible = False
        Me.lblDdocdocid.Location = New System.Drawing.Point(5, 300)
        Me.lblDdocdocid.Name = "lblDdocdocid"
        Me.lblDdocdocid.Size = New System.Drawing.Size(10, 10)
        Me.lblDdocdocid.TabIndex = 39
        Me.lblDdocdocid.Text = ""
        '
        'lblDdocdocJupsuid
        '
        Me.lblDdocdocJupsuid.Visible = False
        Me.lblDdocdocJupsuid.Location = New System.Drawing.Point(5, 300)
        Me.lblDdocdocJupsuid.Name = "lblDdocdocJupsuid"
        Me.lblDdocdocJupsuid.Size = New System.Drawing.Size(10, 10)
        Me.lblDdocdocJupsuid.TabIndex = 40
        Me.lblDdocdocJupsuid.Text = ""
        '
        'lblddNonftf
        '
        Me.lblddNonftf.Visible = False
        Me.lblddNonftf.Location = New System.Drawing.Point(5, 300)
        Me.lblddNonftf.Name = "lblddNonftf"
        Me.lblddNonftf.Size = New System.Drawing.Size(10, 10)
        Me.lblddNonftf.TabIndex = 41
        Me.lblddNonftf.Text = ""
        '
        'gpBohum
        '
        Me.gpBohum.Controls.Add(Me.LabelX14)
        Me.gpBohum.Controls.Add(Me.dtpchYmd)
        Me.gpBohum.Controls.Add(Me.LabelX15)
        Me.gpBohum.Controls.Add(Me.cmbKwangae)
        Me.gpBohum.Controls.Add(Me.LabelX16)
        Me.gpBohum.Controls.Add(Me.cmbYuhyung)
        Me.gpBohum.Controls.Add(Me.LabelX17)
        Me.gpBohum.Controls.Add(Me.txtPiboname)
        Me.gpBohum.Controls.Add(Me.LabelX18)
        Me.gpBohum.Controls.Add(Me.txtSaupkiho)
        Me.gpBohum.Controls.Add(Me.LabelX19)
        Me.gpBohum.Controls.Add(Me.txtSaupMyung)
        Me.gpBohum.Controls.Add(Me.LabelX20)
        Me.gpBohum.Controls.Add(Me.txtJungNo)
        Me.gpBohum.Controls.Add(Me.LabelX21)
        Me.gpBohum.Controls.Add(Me.cmbJogbl)
        Me.gpBohum.Controls.Add(Me.LabelX22)
        Me.gpBohum.Controls.Add(Me.txtUpcheMyung)
        Me.gpBohum.Controls.Add(Me.LabelX23)
        Me.gpBohum.Controls.Add(Me.txtSungKiho)
        Me.gpBohum.Controls.Add(Me.LabelX24)
        Me.gpBohum.Controls.Add(Me.mtxtSDate)
        Me.gpBohum.Controls.Add(Me.LabelX25)
        Me.gpBohum.Controls.Add(Me.mtxtADate)
        Me.gpBohum.Controls.Add(Me.chkSanjeHuyu)
        Me.gpBohum.Controls.Add(Me.LabelX26)
        Me.gpBohum.Controls.Add(Me.txtAcceptNO)
        Me.gpBohum.Controls.Add(Me.LabelX27)
        Me.gpBohum.Controls.Add(Me.txtVouchNO)
        Me.gpBohum.Controls.Add(Me.LabelX28)
        Me.gpBohum.Controls.Add(Me.txtCarNumber)
        Me.gpBohum.Controls.Add(Me.LabelX29)
        Me.gpBohum.Controls.Add(Me.txtGahaeMyung)
        Me.gpBohum.Controls.Add(Me.LabelX30)
        Me.gpBohum.Controls.Add(Me.mtxtJDate)
        Me.gpBohum.Controls.Add(Me.LabelX31)
        Me.gpBohum.Controls.Add(Me.mtxtJTime)
        Me.gpBohum.Location = New System.Drawing.Point(3, 406)
        Me.gpBohum.Name = "gpBohum"
        Me.gpBohum.Size = New System.Drawing.Size(372, 279)
        Me.gpBohum.TabIndex = 42
        Me.gpBohum.Text = "보험정보"
        '
        'LabelX14
        '
        Me.LabelX14.Location = New System.Drawing.Point(5, 20)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(55, 21)
        Me.LabelX14.TabIndex = 43
        Me.LabelX14.Text = "적용일"
        '
        'dtpchYmd
        '
        Me.dtpchYmd.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpchYmd.CustomFormat = "yyyy-MM-dd"
        Me.dtpchYmd.Location = New System.Drawing.Point(60, 20)
        Me.dtpchYmd.Name = "dtpchYmd"
        Me.dtpchYmd.Size = New System.Drawing.Size(110, 21)
        Me.dtpchYmd.TabIndex = 44
        '
        'LabelX15
        '
        Me.LabelX15.Location = New System.Drawing.Point(175, 20)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(48, 21)
        Me.LabelX15.TabIndex = 45
        Me.LabelX15.Text = "관계"
        '
        'cmbKwangae
        '
        Me.cmbKwangae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKwangae.Location = New System.Drawing.Point(225, 20)
        Me.cmbKwangae.Name = "cmbKwangae"
        Me.cmbKwangae.Size = New System.Drawing.Size(135, 21)
        Me.cmbKwangae.TabIndex = 46
        '
        'LabelX16
        '
        Me.LabelX16.Location = New System.Drawing.Point(5, 46)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(55, 21)
        Me.LabelX16.TabIndex = 47
        Me.LabelX16.Text = "유형"
        '
        'cmbYuhyung
        '
        Me.cmbYuhyung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYuhyung.Location = New System.Drawing.Point(60, 46)
        Me.cmbYuhyung.Name = "cmbYuhyung"
        Me.cmbYuhyung.Size = New System.Drawing.Size(110, 21)
        Me.cmbYuhyung.TabIndex = 48
        '
        'LabelX17
        '
        Me.LabelX17.Location = New System.Drawing.Point(175, 46)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(48, 21)
        Me.LabelX17.TabIndex = 49
        Me.LabelX17.Text = "가입자"
        '
        'txtPiboname
        '
        Me.txtPiboname.Location = New System.Drawing.Point(225, 46)
        Me.txtPiboname.Name = "txtPiboname"
        Me.txtPiboname.Size = New System.Drawing.Size(135, 21)
        Me.txtPiboname.TabIndex = 50
        Me.txtPiboname.Text = ""
        '
        'LabelX18
        '
        Me.LabelX18.Location = New System.Drawing.Point(5, 72)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(55, 21)
        Me.LabelX18.TabIndex = 51
        Me.LabelX18.Text = "사업기호"
        '
        'txtSaupkiho
        '
        Me.txtSaupkiho.Location = New System.Drawing.Point(60, 72)
        Me.txtSaupkiho.Name = "txtSaupkiho"
        Me.txtSaupkiho.Size = New System.Drawing.Size(110, 21)
        Me.txtSaupkiho.TabIndex = 52
        Me.txtSaupkiho.Text = ""
        '
        'LabelX19
        '
        Me.LabelX19.Location = New System.Drawing.Point(175, 72)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(48, 21)
        Me.LabelX19.TabIndex = 53
        Me.LabelX19.Text = "사업장"
        '
        'txtSaupMyung
        '
        Me.txtSaupMyung.Location = New System.Drawing.Point(225, 72)
        Me.txtSaupMyung.Name = "txtSaupMyung"
        Me.txtSaupMyung.Size = New System.Drawing.Size(135, 21)
        Me.txtSaupMyung.TabIndex = 54
        Me.txtSaupMyung.Text = ""
        '
        'LabelX20
        '
        Me.LabelX20.Location = New System.Drawing.Point(5, 98)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(55, 21)
        Me.LabelX20.TabIndex = 55
        Me.LabelX20.Text = "증번호"
        '
        'txtJungNo
        '
        Me.txtJungNo.Location = New System.Drawing.Point(60, 98)
        Me.txtJungNo.Name = "txtJungNo"
        Me.txtJungNo.Size = New System.Drawing.Size(110, 21)
        Me.txtJungNo.TabIndex = 56
        Me.txtJungNo.Text = ""
        '
        'LabelX21
        '
        Me.LabelX21.Location = New System.Drawing.Point(175, 98)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(48, 21)
        Me.LabelX21.TabIndex = 57
        Me.LabelX21.Text = "종별"
        '
        'cmbJogbl
        '
        Me.cmbJogbl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJogbl.Location = New System.Drawing.Point(225, 98)
        Me.cmbJogbl.Name = "cmbJogbl"
        Me.cmbJogbl.Size = New System.Drawing.Size(135, 21)
        Me.cmbJogbl.TabIndex = 58
        '
        'LabelX22
        '
        Me.LabelX22.Location = New System.Drawing.Point(5, 124)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(55, 21)
        Me.LabelX22.TabIndex = 59
        Me.LabelX22.Text = "업체명"
        '
        'txtUpcheMyung
        '
        Me.txtUpcheMyung.Location = New System.Drawing.Point(60, 124)
        Me.txtUpcheMyung.Name = "txtUpcheMyung"
        Me.txtUpcheMyung.Size = New System.Drawing.Size(110, 21)
        Me.txtUpcheMyung.TabIndex = 60
        Me.txtUpcheMyung.Text = ""
        '
        'LabelX23
        '
        Me.LabelX23.Location = New System.Drawing.Point(175, 124)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(48, 21)
        Me.LabelX23.TabIndex = 61
        Me.LabelX23.Text = "성립기호"
        '
        'txtSungKiho
        '
        Me.txtSungKiho.Location = New System.Drawing.Point(225, 124)
        Me.txtSungKiho.Name = "txtSungKiho"
        Me.txtSungKiho.Size = New System.Drawing.Size(135, 21)
        Me.txtSungKiho.TabIndex = 62
        Me.txtSungKiho.Text = ""
        '
        'LabelX24
        '
        Me.LabelX24.Location = New System.Drawing.Point(5, 150)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(55, 21)
        Me.LabelX24.TabIndex = 63
        Me.LabelX24.Text = "발생일"
        '
        'mtxtSDate
        '
        Me.mtxtSDate.Mask = "0000-00-00"
        Me.mtxtSDate.Location = New System.Drawing.Point(60, 150)
        Me.mtxtSDate.Name = "mtxtSDate"
        Me.mtxtSDate.Size = New System.Drawing.Size(110, 21)
        Me.mtxtSDate.TabIndex = 64
        '
        'LabelX25
        '
        Me.LabelX25.Location = New System.Drawing.Point(175, 150)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(48, 21)
        Me.LabelX25.TabIndex = 65
        Me.LabelX25.Text = "승인일"
        '
        'mtxtADate
        '
        Me.mtxtADate.Mask = "0000-00-00"
        Me.mtxtADate.Location = New System.Drawing.Point(225, 150)
        Me.mtxtADate.Name = "mtxtADate"
        Me.mtxtADate.Size = New System.Drawing.Size(80, 21)
        Me.mtxtADate.TabIndex = 66
        '
        'chkSanjeHuyu
        '
        Me.chkSanjeHuyu.Location = New System.Drawing.Point(310, 150)
        Me.chkSanjeHuyu.Name = "chkSanjeHuyu"
        Me.chkSanjeHuyu.Size = New System.Drawing.Size(50, 21)
        Me.chkSanjeHuyu.TabIndex = 67
        Me.chkSanjeHuyu.Text = "후유"
        '
        'LabelX26
        '
        Me.LabelX26.Location = New System.Drawing.Point(5, 176)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(55, 21)
        Me.LabelX26.TabIndex = 68
        Me.LabelX26.Text = "접수번호"
        '
        'txtAcceptNO
        '
        Me.txtAcceptNO.Location = New System.Drawing.Point(60, 176)
        Me.txtAcceptNO.Name = "txtAcceptNO"
        Me.txtAcceptNO.Size = New System.Drawing.Size(110, 21)
        Me.txtAcceptNO.TabIndex = 69
        Me.txtAcceptNO.Text = ""
        '
        'LabelX27
        '
        Me.LabelX27.Location = New System.Drawing.Point(175, 176)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(48, 21)
        Me.LabelX27.TabIndex = 70
        Me.LabelX27.Text = "보증번호"
        '
        'txtVouchNO
        '
        Me.txtVouchNO.Location = New System.Drawing.Point(225, 176)
        Me.txtVouchNO.Name = "txtVouchNO"
        Me.txtVouchNO.Size = New System.Drawing.Size(135, 21)
        Me.txtVouchNO.TabIndex = 71
        Me.txtVouchNO.Text = ""
        '
        'LabelX28
        '
        Me.LabelX28.Location = New System.Drawing.Point(5, 202)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(55, 21)
        Me.LabelX28.TabIndex = 72
        Me.LabelX28.Text = "차량번호"
        '
        'txtCarNumber
        '
        Me.txtCarNumber.Location = New System.Drawing.Point(60, 202)
        Me.txtCarNumber.Name = "txtCarNumber"
        Me.txtCarNumber.Size = New System.Drawing.Size(110, 21)
        Me.txtCarNumber.TabIndex = 73
        Me.txtCarNumber.Text = ""
        '
        'LabelX29
        '
        Me.LabelX29.Location = New System.Drawing.Point(175, 202)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(48, 21)
        Me.LabelX29.TabIndex = 74
        Me.LabelX29.Text = "가해자"
        '
        'txtGahaeMyung
        '
        Me.txtGahaeMyung.Location = New System.Drawing.Point(225, 202)
        Me.txtGahaeMyung.Name = "txtGahaeMyung"
        Me.txtGahaeMyung.Size = New System.Drawing.Size(135, 21)
        Me.txtGahaeMyung.TabIndex = 75
        Me.txtGahaeMyung.Text = ""
        '
        'LabelX30
        '
        Me.LabelX30.Location = New System.Drawing.Point(5, 228)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(55, 21)
        Me.LabelX30.TabIndex = 76
        Me.LabelX30.Text = "사고일자"
        '
        'mtxtJDate
        '
        Me.mtxtJDate.Mask = "0000-00-00"
        Me.mtxtJDate.Location = New System.Drawing.Point(60, 228)
        Me.mtxtJDate.Name = "mtxtJDate"
        Me.mtxtJDate.Size = New System.Drawing.Size(110, 21)
        Me.mtxtJDate.TabIndex = 77
        '
        'LabelX31
        '
        Me.LabelX31.Location = New System.Drawing.Point(175, 228)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(48, 21)
        Me.LabelX31.TabIndex = 78
        Me.LabelX31.Text = "사고시각"
        '
        'mtxtJTime
        '
        Me.mtxtJTime.Mask = "00:00"
        Me.mtxtJTime.Location = New System.Drawing.Point(225, 228)
        Me.mtxtJTime.Name = "mtxtJTime"
        Me.mtxtJTime.Size = New System.Drawing.Size(60, 21)
        Me.mtxtJTime.TabIndex = 79
        '
        'gpJupsu
        '
        Me.gpJupsu.Controls.Add(Me.LabelX32)
        Me.gpJupsu.Controls.Add(Me.cmbJinchal)
        Me.gpJupsu.Controls.Add(Me.LabelX33)
        Me.gpJupsu.Controls.Add(Me.cmbKwamok)
        Me.gpJupsu.Controls.Add(Me.LabelX34)
        Me.gpJupsu.Controls.Add(Me.cmbChojae)
        Me.gpJupsu.Controls.Add(Me.LabelX35)
        Me.gpJupsu.Controls.Add(Me.cmbGongsang)
        Me.gpJupsu.Controls.Add(Me.LabelX36)
        Me.gpJupsu.Controls.Add(Me.cmbYewe)
        Me.gpJupsu.Controls.Add(Me.LabelX37)
        Me.gpJupsu.Controls.Add(Me.cmbExamIndex)
        Me.gpJupsu.Controls.Add(Me.LabelX38)
        Me.gpJupsu.Controls.Add(Me.cmbBohunIndex)
        Me.gpJupsu.Controls.Add(Me.chkUngb)
        Me.gpJupsu.Controls.Add(Me.chkDuty)
        Me.gpJupsu.Controls.Add(Me.chkYkJupsu)
        Me.gpJupsu.Controls.Add(Me.LabelX39)
        Me.gpJupsu.Controls.Add(Me.txtNewon)
        Me.gpJupsu.Controls.Add(Me.sprGumjin)
        Me.gpJupsu.Controls.Add(Me.btnJupsu)
        Me.gpJupsu.Location = New System.Drawing.Point(3, 688)
        Me.gpJupsu.Name = "gpJupsu"
        Me.gpJupsu.Size = New System.Drawing.Size(372, 240)
        Me.gpJupsu.TabIndex = 80
        Me.gpJupsu.Text = "접수정보"
        '
        'LabelX32
        '
        Me.LabelX32.Location = New System.Drawing.Point(5, 20)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(55, 21)
        Me.LabelX32.TabIndex = 81
        Me.LabelX32.Text = "진찰실"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJinchal.Location = New System.Drawing.Point(60, 20)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(140, 21)
        Me.cmbJinchal.TabIndex = 82
        '
        'LabelX33
        '
        Me.LabelX33.Location = New System.Drawing.Point(205, 20)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(40, 21)
        Me.LabelX33.TabIndex = 83
        Me.LabelX33.Text = "과목"
        '
        'cmbKwamok
        '
        Me.cmbKwamok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbKwamok.Location = New System.Drawing.Point(245, 20)
        Me.cmbKwamok.Name = "cmbKwamok"
        Me.cmbKwamok.Size = New System.Drawing.Size(115, 21)
        Me.cmbKwamok.TabIndex = 84
        '
        'LabelX34
        '
        Me.LabelX34.Location = New System.Drawing.Point(5, 46)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(55, 21)
        Me.LabelX34.TabIndex = 85
        Me.LabelX34.Text = "초재진"
        '
        'cmbChojae
        '
        Me.cmbChojae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChojae.Location = New System.Drawing.Point(60, 46)
        Me.cmbChojae.Name = "cmbChojae"
        Me.cmbChojae.Size = New System.Drawing.Size(140, 21)
        Me.cmbChojae.TabIndex = 86
        '
        'LabelX35
        '
        Me.LabelX35.Location = New System.Drawing.Point(205, 46)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(40, 21)
        Me.LabelX35.TabIndex = 87
        Me.LabelX35.Text = "공상"
        '
        'cmbGongsang
        '
        Me.cmbGongsang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGongsang.Location = New System.Drawing.Point(245, 46)
        Me.cmbGongsang.Name = "cmbGongsang"
        Me.cmbGongsang.Size = New System.Drawing.Size(115, 21)
        Me.cmbGongsang.TabIndex = 88
        '
        'LabelX36
        '
        Me.LabelX36.Location = New System.Drawing.Point(5, 72)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(55, 21)
        Me.LabelX36.TabIndex = 89
        Me.LabelX36.Text = "예외"
        '
        'cmbYewe
        '
        Me.cmbYewe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbYewe.Location = New System.Drawing.Point(60, 72)
        Me.cmbYewe.Name = "cmbYewe"
        Me.cmbYewe.Size = New System.Drawing.Size(140, 21)
        Me.cmbYewe.TabIndex = 90
        '
        'LabelX37
        '
        Me.LabelX37.Location = New System.Drawing.Point(205, 72)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(40, 21)
        Me.LabelX37.TabIndex = 91
        Me.LabelX37.Text = "검진"
        '
        'cmbExamIndex
        '
        Me.cmbExamIndex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExamIndex.Location = New System.Drawing.Point(245, 72)
        Me.cmbExamIndex.Name = "cmbExamIndex"
        Me.cmbExamIndex.Size = New System.Drawing.Size(115, 21)
        Me.cmbExamIndex.TabIndex = 92
        '
        'LabelX38
        '
        Me.LabelX38.Location = New System.Drawing.Point(5, 98)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(55, 21)
        Me.LabelX38.TabIndex = 93
        Me.LabelX38.Text = "보훈"
        '
        'cmbBohunIndex
        '
        Me.cmbBohunIndex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBohunIndex.Location = New System.Drawing.Point(60, 98)
        Me.cmbBohunIndex.Name = "cmbBohunIndex"
        Me.cmbBohunIndex.Size = New System.Drawing.Size(140, 21)
        Me.cmbBohunIndex.TabIndex = 94
        '
        'chkUngb
        '
        Me.chkUngb.Location = New System.Drawing.Point(205, 98)
        Me.chkUngb.Name = "chkUngb"
        Me.chkUngb.Size = New System.Drawing.Size(50, 21)
        Me.chkUngb.TabIndex = 95
        Me.chkUngb.Text = "응급"
        '
        'chkDuty
        '
        Me.chkDuty.Location = New System.Drawing.Point(257, 98)
        Me.chkDuty.Name = "chkDuty"
        Me.chkDuty.Size = New System.Drawing.Size(50, 21)
        Me.chkDuty.TabIndex = 96
        Me.chkDuty.Text = "당직"
        '
        'chkYkJupsu
        '
        Me.chkYkJupsu.Location = New System.Drawing.Point(309, 98)
        Me.chkYkJupsu.Name = "chkYkJupsu"
        Me.chkYkJupsu.Size = New System.Drawing.Size(52, 21)
        Me.chkYkJupsu.TabIndex = 97
        Me.chkYkJupsu.Text = "예약"
        '
        'LabelX39
        '
        Me.LabelX39.Location = New System.Drawing.Point(5, 124)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(55, 21)
        Me.LabelX39.TabIndex = 98
        Me.LabelX39.Text = "내원사유"
        '
        'txtNewon
        '
        Me.txtNewon.Location = New System.Drawing.Point(60, 124)
        Me.txtNewon.Name = "txtNewon"
        Me.txtNewon.Size = New System.Drawing.Size(300, 21)
        Me.txtNewon.TabIndex = 99
        Me.txtNewon.Text = ""
        '
        'sprGumjin
        '
        Me.sprGumjin.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGumjin_Sheet1})
        Me.sprGumjin_Sheet1.Reset()
        Me.sprGumjin_Sheet1.SheetName = "Sheet1"
        Me.sprGumjin_Sheet1.ColumnCount = 4
        Me.sprGumjin_Sheet1.RowCount = 0
        Me.sprGumjin_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprGumjin_Sheet1.Columns.Get(0).Label = "C"
        Me.sprGumjin_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprGumjin_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprGumjin_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검진종류"
        Me.sprGumjin_Sheet1.Columns.Get(1).Label = "검진종류"
        Me.sprGumjin_Sheet1.Columns.Get(1).Tag = "검진종류"
        Me.sprGumjin_Sheet1.Columns.Get(1).Width = 110.0!
        Me.sprGumjin_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "대상기간"
        Me.sprGumjin_Sheet1.Columns.Get(2).Label = "대상기간"
        Me.sprGumjin_Sheet1.Columns.Get(2).Tag = "대상기간"
        Me.sprGumjin_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprGumjin_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "세부유형"
        Me.sprGumjin_Sheet1.Columns.Get(3).Label = "세부유형"
        Me.sprGumjin_Sheet1.Columns.Get(3).Tag = "세부유형"
        Me.sprGumjin_Sheet1.Columns.Get(3).Width = 45.0!
        Me.sprGumjin_Sheet1.Columns.Get(0).CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.sprGumjin_Sheet1.Protect = False
        Me.sprGumjin.Location = New System.Drawing.Point(5, 150)
        Me.sprGumjin.Name = "sprGumjin"
        Me.sprGumjin.Size = New System.Drawing.Size(260, 62)
        Me.sprGumjin.TabIndex = 100
        '
        'btnJupsu
        '
        Me.btnJupsu.Location = New System.Drawing.Point(270, 150)
        Me.btnJupsu.Name = "btnJupsu"
        Me.btnJupsu.Size = New System.Drawing.Size(90, 62)
        Me.btnJupsu.TabIndex = 101
        Me.btnJupsu.Text = "접  수"
        '
        'LabelX40
        '
        Me.LabelX40.Location = New System.Drawing.Point(5, 932)
        Me.LabelX40.Name = "LabelX40"
        Me.LabelX40.Size = New System.Drawing.Size(45, 21)
        Me.LabelX40.TabIndex = 102
        Me.LabelX40.Text = "접수일"
        '
        'dtpNow1
        '
        Me.dtpNow1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpNow1.CustomFormat = "yyyy-MM-dd"
        Me.dtpNow1.Location = New System.Drawing.Point(50, 932)
        Me.dtpNow1.Name = "dtpNow1"
        Me.dtpNow1.Size = New System.Drawing.Size(110, 21)
        Me.dtpNow1.TabIndex = 103
        '
        'lblJupymd
        '
        Me.lblJupymd.Location = New System.Drawing.Point(165, 932)
        Me.lblJupymd.Name = "lblJupymd"
        Me.lblJupymd.Size = New System.Drawing.Size(75, 21)
        Me.lblJupymd.TabIndex = 104
        Me.lblJupymd.Text = ""
        '
        'LabelX41
        '
        Me.LabelX41.Location = New System.Drawing.Point(245, 932)
        Me.LabelX41.Name = "LabelX41"
        Me.LabelX41.Size = New System.Drawing.Size(45, 21)
        Me.LabelX41.TabIndex = 105
        Me.LabelX41.Text = "수납일"
        '
        'lblSnymd
        '
        Me.lblSnymd.Location = New System.Drawing.Point(290, 932)
        Me.lblSnymd.Name = "lblSnymd"
        Me.lblSnymd.Size = New System.Drawing.Size(75, 21)
        Me.lblSnymd.TabIndex = 106
        Me.lblSnymd.Text = ""
        '
        'LabelX42
        '
        Me.LabelX42.Location = New System.Drawing.Point(5, 956)
        Me.LabelX42.Name = "LabelX42"
        Me.LabelX42.Size = New System.Drawing.Size(45, 21)
        Me.LabelX42.TabIndex = 107
        Me.LabelX42.Text = "오늘"
        '
        'dtpNow
        '
        Me.dtpNow.Mask = "0000-00-00"
        Me.dtpNow.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.dtpNow.Location = New System.Drawing.Point(50, 956)
        Me.dtpNow.Name = "dtpNow"
        Me.dtpNow.Size = New System.Drawing.Size(110, 21)
        Me.dtpNow.TabIndex = 108
        '
        'chkNight
        '
        Me.chkNight.Location = New System.Drawing.Point(165, 956)
        Me.chkNight.Name = "chkNight"
        Me.chkNight.Size = New System.Drawing.Size(50, 21)
        Me.chkNight.TabIndex = 109
        Me.chkNight.Text = "야간"
        '
        'optJupsu
        '
        Me.optJupsu.Location = New System.Drawing.Point(215, 956)
        Me.optJupsu.Name = "optJupsu"
        Me.optJupsu.Size = New System.Drawing.Size(80, 21)
        Me.optJupsu.TabIndex = 110
        Me.optJupsu.Text = "입원:접수일"
        '
        'OptSunap
        '
        Me.OptSunap.Location = New System.Drawing.Point(295, 956)
        Me.OptSunap.Name = "OptSunap"
        Me.OptSunap.Size = New System.Drawing.Size(80, 21)
        Me.OptSunap.TabIndex = 111
        Me.OptSunap.Text = "퇴원:수납일"
        '
        'LabelX43
        '
        Me.LabelX43.Location = New System.Drawing.Point(385, 932)
        Me.LabelX43.Name = "LabelX43"
        Me.LabelX43.Size = New System.Drawing.Size(52, 21)
        Me.LabelX43.TabIndex = 112
        Me.LabelX43.Text = "대기"
        '
        'lblJupWe
        '
        Me.lblJupWe.Location = New System.Drawing.Point(437, 932)
        Me.lblJupWe.Name = "lblJupWe"
        Me.lblJupWe.Size = New System.Drawing.Size(55, 21)
        Me.lblJupWe.TabIndex = 113
        Me.lblJupWe.Text = ""
        '
        'LabelX44
        '
        Me.LabelX44.Location = New System.Drawing.Point(495, 932)
        Me.LabelX44.Name = "LabelX44"
        Me.LabelX44.Size = New System.Drawing.Size(52, 21)
        Me.LabelX44.TabIndex = 114
        Me.LabelX44.Text = "보류"
        '
        'lblJupBo
        '
        Me.lblJupBo.Location = New System.Drawing.Point(547, 932)
        Me.lblJupBo.Name = "lblJupBo"
        Me.lblJupBo.Size = New System.Drawing.Size(55, 21)
        Me.lblJupBo.TabIndex = 115
        Me.lblJupBo.Text = ""
        '
        'LabelX45
        '
        Me.LabelX45.Location = New System.Drawing.Point(605, 932)
        Me.LabelX45.Name = "LabelX45"
        Me.LabelX45.Size = New System.Drawing.Size(52, 21)
        Me.LabelX45.TabIndex = 116
        Me.LabelX45.Text = "입원"
        '
        'lblJupIb
        '
        Me.lblJupIb.Location = New System.Drawing.Point(657, 932)
        Me.lblJupIb.Name = "lblJupIb"
        Me.lblJupIb.Size = New System.Drawing.Size(55, 21)
        Me.lblJupIb.TabIndex = 117
        Me.lblJupIb.Text = ""
        '
        'LabelX46
        '
        Me.LabelX46.Location = New System.Drawing.Point(715, 932)
        Me.LabelX46.Name = "LabelX46"
        Me.LabelX46.Size = New System.Drawing.Size(52, 21)
        Me.LabelX46.TabIndex = 118
        Me.LabelX46.Text = "예약"
        '
        'lblYk
        '
        Me.lblYk.Location = New System.Drawing.Point(767, 932)
        Me.lblYk.Name = "lblYk"
        Me.lblYk.Size = New System.Drawing.Size(55, 21)
        Me.lblYk.TabIndex = 119
        Me.lblYk.Text = ""
        '
        'LabelX47
        '
        Me.LabelX47.Location = New System.Drawing.Point(825, 932)
        Me.LabelX47.Name = "LabelX47"
        Me.LabelX47.Size = New System.Drawing.Size(52, 21)
        Me.LabelX47.TabIndex = 120
        Me.LabelX47.Text = "수납"
        '
        'lblSnWe
        '
        Me.lblSnWe.Location = New System.Drawing.Point(877, 932)
        Me.lblSnWe.Name = "lblSnWe"
        Me.lblSnWe.Size = New System.Drawing.Size(55, 21)
        Me.lblSnWe.TabIndex = 121
        Me.lblSnWe.Text = ""
        '
        'LabelX48
        '
        Me.LabelX48.Location = New System.Drawing.Point(935, 932)
        Me.LabelX48.Name = "LabelX48"
        Me.LabelX48.Size = New System.Drawing.Size(52, 21)
        Me.LabelX48.TabIndex = 122
        Me.LabelX48.Text = "입원수납"
        '
        'lblsnIb
        '
        Me.lblsnIb.Location = New System.Drawing.Point(987, 932)
        Me.lblsnIb.Name = "lblsnIb"
        Me.lblsnIb.Size = New System.Drawing.Size(55, 21)
        Me.lblsnIb.TabIndex = 123
        Me.lblsnIb.Text = ""
        '
        'LabelX49
        '
        Me.LabelX49.Location = New System.Drawing.Point(1045, 932)
        Me.LabelX49.Name = "LabelX49"
        Me.LabelX49.Size = New System.Drawing.Size(52, 21)
        Me.LabelX49.TabIndex = 124
        Me.LabelX49.Text = "검사실"
        '
        'lblGumsaD
        '
        Me.lblGumsaD.Location = New System.Drawing.Point(1097, 932)
        Me.lblGumsaD.Name = "lblGumsaD"
        Me.lblGumsaD.Size = New System.Drawing.Size(55, 21)
        Me.lblGumsaD.TabIndex = 125
        Me.lblGumsaD.Text = ""
        '
        'LabelX50
        '
        Me.LabelX50.Location = New System.Drawing.Point(385, 956)
        Me.LabelX50.Name = "LabelX50"
        Me.LabelX50.Size = New System.Drawing.Size(52, 21)
        Me.LabelX50.TabIndex = 126
        Me.LabelX50.Text = "방사선실"
        '
        'lblBangD
        '
        Me.lblBangD.Location = New System.Drawing.Point(437, 956)
        Me.lblBangD.Name = "lblBangD"
        Me.lblBangD.Size = New System.Drawing.Size(55, 21)
        Me.lblBangD.TabIndex = 127
        Me.lblBangD.Text = ""
        '
        'LabelX51
        '
        Me.LabelX51.Location = New System.Drawing.Point(495, 956)
        Me.LabelX51.Name = "LabelX51"
        Me.LabelX51.Size = New System.Drawing.Size(52, 21)
        Me.LabelX51.TabIndex = 128
        Me.LabelX51.Text = "물리치료"
        '
        'lblMulriD
        '
        Me.lblMulriD.Location = New System.Drawing.Point(547, 956)
        Me.lblMulriD.Name = "lblMulriD"
        Me.lblMulriD.Size = New System.Drawing.Size(55, 21)
        Me.lblMulriD.TabIndex = 129
        Me.lblMulriD.Text = ""
        '
        'LabelX52
        '
        Me.LabelX52.Location = New System.Drawing.Point(605, 956)
        Me.LabelX52.Name = "LabelX52"
        Me.LabelX52.Size = New System.Drawing.Size(52, 21)
        Me.LabelX52.TabIndex = 130
        Me.LabelX52.Text = "입퇴원대기"
        '
        'lblTeDaegiinwon
        '
        Me.lblTeDaegiinwon.Location = New System.Drawing.Point(657, 956)
        Me.lblTeDaegiinwon.Name = "lblTeDaegiinwon"
        Me.lblTeDaegiinwon.Size = New System.Drawing.Size(55, 21)
        Me.lblTeDaegiinwon.TabIndex = 131
        Me.lblTeDaegiinwon.Text = ""
        '
        'LabelX53
        '
        Me.LabelX53.Location = New System.Drawing.Point(715, 956)
        Me.LabelX53.Name = "LabelX53"
        Me.LabelX53.Size = New System.Drawing.Size(52, 21)
        Me.LabelX53.TabIndex = 132
        Me.LabelX53.Text = "퇴원"
        '
        'lblTeinwon
        '
        Me.lblTeinwon.Location = New System.Drawing.Point(767, 956)
        Me.lblTeinwon.Name = "lblTeinwon"
        Me.lblTeinwon.Size = New System.Drawing.Size(55, 21)
        Me.lblTeinwon.TabIndex = 133
        Me.lblTeinwon.Text = ""
        '
        'lblPteNumStr
        '
        Me.lblPteNumStr.Location = New System.Drawing.Point(825, 956)
        Me.lblPteNumStr.Name = "lblPteNumStr"
        Me.lblPteNumStr.Size = New System.Drawing.Size(52, 21)
        Me.lblPteNumStr.TabIndex = 134
        Me.lblPteNumStr.Text = "퇴원예정"
        '
        'lblPteNum
        '
        Me.lblPteNum.Location = New System.Drawing.Point(877, 956)
        Me.lblPteNum.Name = "lblPteNum"
        Me.lblPteNum.Size = New System.Drawing.Size(55, 21)
        Me.lblPteNum.TabIndex = 135
        Me.lblPteNum.Text = ""
        '
        'lblLoadchk
        '
        Me.lblLoadchk.Visible = False
        Me.lblLoadchk.Location = New System.Drawing.Point(935, 956)
        Me.lblLoadchk.Name = "lblLoadchk"
        Me.lblLoadchk.Size = New System.Drawing.Size(10, 10)
        Me.lblLoadchk.TabIndex = 136
        Me.lblLoadchk.Text = ""
        '
        'dBar
        '
        Me.dBar.Location = New System.Drawing.Point(1165, 934)
        Me.dBar.Name = "dBar"
        Me.dBar.Size = New System.Drawing.Size(230, 18)
        Me.dBar.TabIndex = 137
        '
        'dBar1
        '
        Me.dBar1.Location = New System.Drawing.Point(1400, 934)
        Me.dBar1.Name = "dBar1"
        ' frmSprGunsu.GunsuList adds 15 per job on top of the 0-100 that DayMonthCount leaves.
        Me.dBar1.Maximum = 115
        Me.dBar1.Size = New System.Drawing.Size(230, 18)
        Me.dBar1.TabIndex = 138
        '
        'dBar2
        '
        Me.dBar2.Location = New System.Drawing.Point(1635, 934)
        Me.dBar2.Name = "dBar2"
        Me.dBar2.Size = New System.Drawing.Size(230, 18)
        Me.dBar2.TabIndex = 139
        '
        'pnlDaegi
        '
        Me.pnlDaegi.Location = New System.Drawing.Point(380, 30)
        Me.pnlDaegi.Name = "pnlDaegi"
        Me.pnlDaegi.Size = New System.Drawing.Size(812, 440)
        Me.pnlDaegi.TabIndex = 140
        '
        'pnlKicho
        '
        Me.pnlKicho.Location = New System.Drawing.Point(380, 472)
        Me.pnlKicho.Name = "pnlKicho"
        Me.pnlKicho.Size = New System.Drawing.Size(812, 190)
        Me.pnlKicho.TabIndex = 141
        '
        'pnlJupsu
        '
        Me.pnlJupsu.Location = New System.Drawing.Point(380, 664)
        Me.pnlJupsu.Name = "pnlJupsu"
        Me.pnlJupsu.Size = New System.Drawing.Size(812, 264)
        Me.pnlJupsu.TabIndex = 142
        '
        'sTabSub1
        '
        Me.sTabSub1.Controls.Add(Me.pnlSd)
        Me.sTabSub1.Controls.Add(Me.pnlGunsu)
        Me.sTabSub1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabSd, Me.tabGunsu})
        Me.sTabSub1.SelectedTabIndex = 0
        Me.sTabSub1.Location = New System.Drawing.Point(1196, 30)
        Me.sTabSub1.Name = "sTabSub1"
        Me.sTabSub1.Size = New System.Drawing.Size(700, 440)
        Me.sTabSub1.TabIndex = 143
        '
        'sTabSub2
        '
        Me.sTabSub2.Controls.Add(Me.pnlIt)
        Me.sTabSub2.Controls.Add(Me.pnlTe)
        Me.sTabSub2.Controls.Add(Me.pnlJiwon)
        Me.sTabSub2.Controls.Add(Me.pnlExamDaegi)
        Me.sTabSub2.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabIt, Me.tabTe, Me.tabJiwon, Me.tabExamDaegi})
        Me.sTabSub2.SelectedTabIndex = 0
        Me.sTabSub2.Location = New System.Drawing.Point(1196, 472)
        Me.sTabSub2.Name = "sTabSub2"
        Me.sTabSub2.Size = New System.Drawing.Size(700, 456)
        Me.sTabSub2.TabIndex = 144
        '
        'pnlSd
        '
        Me.pnlSd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSd.TabItem = Me.tabSd
        Me.pnlSd.Name = "pnlSd"
        Me.pnlSd.Size = New System.Drawing.Size(700, 414)
        '
        'pnlGunsu
        '
        Me.pnlGunsu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGunsu.TabItem = Me.tabGunsu
        Me.pnlGunsu.Name = "pnlGunsu"
        Me.pnlGunsu.Size = New System.Drawing.Size(700, 414)
        '
        'pnlIt
        '
        Me.pnlIt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIt.TabItem = Me.tabIt
        Me.pnlIt.Name = "pnlIt"
        Me.pnlIt.Size = New System.Drawing.Size(700, 414)
        '
        'pnlTe
        '
        Me.pnlTe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTe.TabItem = Me.tabTe
        Me.pnlTe.Name = "pnlTe"
        Me.pnlTe.Size = New System.Drawing.Size(700, 414)
        '
        'pnlJiwon
        '
        Me.pnlJiwon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlJiwon.TabItem = Me.tabJiwon
        Me.pnlJiwon.Name = "pnlJiwon"
        Me.pnlJiwon.Size = New System.Drawing.Size(700, 414)
        '
        'pnlExamDaegi
        '
        Me.pnlExamDaegi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlExamDaegi.TabItem = Me.tabExamDaegi
        Me.pnlExamDaegi.Name = "pnlExamDaegi"
        Me.pnlExamDaegi.Size = New System.Drawing.Size(700, 414)
        '
        'tabList
        '
        Me.tabList.AttachedControl = Me.pnlList
        Me.tabList.GlobalItem = False
        Me.tabList.Name = "tabList"
        Me.tabList.Text = "수진자조회"
        '
        'tabInjuk
        '
        Me.tabInjuk.AttachedControl = Me.pnlInjuk
        Me.tabInjuk.GlobalItem = False
        Me.tabInjuk.Name = "tabInjuk"
        Me.tabInjuk.Text = "인적사항"
        '
        'tabSd
        '
        Me.tabSd.AttachedControl = Me.pnlSd
        Me.tabSd.GlobalItem = False
        Me.tabSd.Name = "tabSd"
        Me.tabSd.Text = "수납"
        '
        'tabGunsu
        '
        Me.tabGunsu.AttachedControl = Me.pnlGunsu
        Me.tabGunsu.GlobalItem = False
        Me.tabGunsu.Name = "tabGunsu"
        Me.tabGunsu.Text = "현황"
        '
        'tabIt
        '
        Me.tabIt.AttachedControl = Me.pnlIt
        Me.tabIt.GlobalItem = False
        Me.tabIt.Name = "tabIt"
        Me.tabIt.Text = "입원"
        '
        'tabTe
        '
        Me.tabTe.AttachedControl = Me.pnlTe
        Me.tabTe.GlobalItem = False
        Me.tabTe.Name = "tabTe"
        Me.tabTe.Text = "퇴원"
        '
        'tabJiwon
        '
        Me.tabJiwon.AttachedControl = Me.pnlJiwon
        Me.tabJiwon.GlobalItem = False
        Me.tabJiwon.Name = "tabJiwon"
        Me.tabJiwon.Text = "지원실"
        '
        'tabExamDaegi
        '
        Me.tabExamDaegi.AttachedControl = Me.pnlExamDaegi
        Me.tabExamDaegi.GlobalItem = False
        Me.tabExamDaegi.Name = "tabExamDaegi"
        Me.tabExamDaegi.Text = "검진대기"
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuFamily, Me.mnuJupHis, Me.mnuYuhyung, Me.mnuAlertList3, Me.mnuVaccineYeyak, Me.mnuPIInformation, Me.mnuPIFormList, Me.mnuWjLogList, Me.mnuPatientCheckList, Me.mnuQRScan, Me.mnuDaegiSd, Me.mnuDaegiJsd, Me.mnuGongDanPw, Me.mnuJagyok, Me.mnuExamCheck, Me.mnuJupCapSet})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(1900, 26)
        Me.Bar1.Stretch = True
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'mnuFamily
        '
        Me.mnuFamily.Name = "mnuFamily"
        Me.mnuFamily.Text = "가족접수"
        '
        'mnuJupHis
        '
        Me.mnuJupHis.Name = "mnuJupHis"
        Me.mnuJupHis.Text = "내원이력"
        '
        'mnuYuhyung
        '
        Me.mnuYuhyung.Name = "mnuYuhyung"
        Me.mnuYuhyung.Text = "유형선택"
        '
        'mnuAlertList3
        '
        Me.mnuAlertList3.Name = "mnuAlertList3"
        Me.mnuAlertList3.Text = "신규등록"
        '
        'mnuVaccineYeyak
        '
        Me.mnuVaccineYeyak.Name = "mnuVaccineYeyak"
        Me.mnuVaccineYeyak.Text = "백신접종예약"
        '
        'mnuPIInformation
        '
        Me.mnuPIInformation.Name = "mnuPIInformation"
        Me.mnuPIInformation.Text = "개인정보동의"
        '
        'mnuPIFormList
        '
        Me.mnuPIFormList.Name = "mnuPIFormList"
        Me.mnuPIFormList.Text = "동의환자목록"
        '
        'mnuWjLogList
        '
        Me.mnuWjLogList.Name = "mnuWjLogList"
        Me.mnuWjLogList.Text = "인적변경이력"
        '
        'mnuPatientCheckList
        '
        Me.mnuPatientCheckList.Name = "mnuPatientCheckList"
        Me.mnuPatientCheckList.Text = "본인확인리스트"
        '
        'mnuQRScan
        '
        Me.mnuQRScan.Name = "mnuQRScan"
        Me.mnuQRScan.Text = "QR조회"
        '
        'mnuDaegiSd
        '
        Me.mnuDaegiSd.Name = "mnuDaegiSd"
        Me.mnuDaegiSd.Text = "수납대기현황"
        '
        'mnuDaegiJsd
        '
        Me.mnuDaegiJsd.Name = "mnuDaegiJsd"
        Me.mnuDaegiJsd.Text = "입퇴원대기현황"
        '
        'mnuGongDanPw
        '
        Me.mnuGongDanPw.Name = "mnuGongDanPw"
        Me.mnuGongDanPw.Text = "공단비밀번호"
        '
        'mnuJagyok
        '
        Me.mnuJagyok.Name = "mnuJagyok"
        Me.mnuJagyok.Text = "자격조회"
        '
        'mnuExamCheck
        '
        Me.mnuExamCheck.Name = "mnuExamCheck"
        Me.mnuExamCheck.Text = "검진조회"
        '
        'mnuJupCapSet
        '
        Me.mnuJupCapSet.Name = "mnuJupCapSet"
        Me.mnuJupCapSet.Text = "캡쳐설정"
        '
        'mnuCertificate
        '
        Me.mnuCertificate.Name = "mnuCertificate"
        Me.mnuCertificate.Text = "제증명"
        Me.Bar1.Items.Add(Me.mnuCertificate)
        '
        'mnuBohumAdd
        '
        Me.mnuBohumAdd.Name = "mnuBohumAdd"
        Me.mnuBohumAdd.Text = "보험추가"
        '
        'mnuBohumDel
        '
        Me.mnuBohumDel.Name = "mnuBohumDel"
        Me.mnuBohumDel.Text = "보험삭제"
        '
        'MenuBar
        '
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuBohum})
        Me.MenuBar.Location = New System.Drawing.Point(600, 300)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(100, 25)
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'mnuBohum
        '
        Me.mnuBohum.AutoExpandOnClick = True
        Me.mnuBohum.Name = "mnuBohum"
        Me.mnuBohum.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuBohumAdd, Me.mnuBohumDel})
        Me.mnuBohum.Text = "보험팝업"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'frmJupsu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1900, 982)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.txtJo)
        Me.Controls.Add(Me.btnNewChart)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.sTabInjuk)
        Me.Controls.Add(Me.gpBohum)
        Me.Controls.Add(Me.gpJupsu)
        Me.Controls.Add(Me.LabelX40)
        Me.Controls.Add(Me.dtpNow1)
        Me.Controls.Add(Me.lblJupymd)
        Me.Controls.Add(Me.LabelX41)
        Me.Controls.Add(Me.lblSnymd)
        Me.Controls.Add(Me.LabelX42)
        Me.Controls.Add(Me.dtpNow)
        Me.Controls.Add(Me.chkNight)
        Me.Controls.Add(Me.optJupsu)
        Me.Controls.Add(Me.OptSunap)
        Me.Controls.Add(Me.LabelX43)
        Me.Controls.Add(Me.lblJupWe)
        Me.Controls.Add(Me.LabelX44)
        Me.Controls.Add(Me.lblJupBo)
        Me.Controls.Add(Me.LabelX45)
        Me.Controls.Add(Me.lblJupIb)
        Me.Controls.Add(Me.LabelX46)
        Me.Controls.Add(Me.lblYk)
        Me.Controls.Add(Me.LabelX47)
        Me.Controls.Add(Me.lblSnWe)
        Me.Controls.Add(Me.LabelX48)
        Me.Controls.Add(Me.lblsnIb)
        Me.Controls.Add(Me.LabelX49)
        Me.Controls.Add(Me.lblGumsaD)
        Me.Controls.Add(Me.LabelX50)
        Me.Controls.Add(Me.lblBangD)
        Me.Controls.Add(Me.LabelX51)
        Me.Controls.Add(Me.lblMulriD)
        Me.Controls.Add(Me.LabelX52)
        Me.Controls.Add(Me.lblTeDaegiinwon)
        Me.Controls.Add(Me.LabelX53)
        Me.Controls.Add(Me.lblTeinwon)
        Me.Controls.Add(Me.lblPteNumStr)
        Me.Controls.Add(Me.lblPteNum)
        Me.Controls.Add(Me.lblLoadchk)
        Me.Controls.Add(Me.dBar)
        Me.Controls.Add(Me.dBar1)
        Me.Controls.Add(Me.dBar2)
        Me.Controls.Add(Me.pnlDaegi)
        Me.Controls.Add(Me.pnlKicho)
        Me.Controls.Add(Me.pnlJupsu)
        Me.Controls.Add(Me.sTabSub1)
        Me.Controls.Add(Me.sTabSub2)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.KeyPreview = True
        Me.Name = "frmJupsu"
        Me.Text = "접수실"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtJo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents btnNewChart As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Public WithEvents sTabInjuk As DevComponents.DotNetBar.SuperTabControl
    Public WithEvents pnlList As DevComponents.DotNetBar.SuperTabControlPanel
    Public WithEvents pnlInjuk As DevComponents.DotNetBar.SuperTabControlPanel
    Public WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Public WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtChartNum As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents chkChartChng As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents btnFdoctor As DevComponents.DotNetBar.ButtonX
    Public WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtCSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtJumin As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Public WithEvents mtxtBirth As MaskBox
    Public WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtTel As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtHp As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Public WithEvents mtxtPost As MaskBox
    Public WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtEmail As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtJuso As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtBunji As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtIbwonMisu As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents chkDdocdoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents rtxtMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Public WithEvents rtxtChamgo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Public WithEvents capCapture As VidGrab.VideoGrabber
    Public WithEvents lblSM As DevComponents.DotNetBar.LabelX
    Public WithEvents lblykAuto As DevComponents.DotNetBar.LabelX
    Public WithEvents lblDdocdocid As DevComponents.DotNetBar.LabelX
    Public WithEvents lblDdocdocJupsuid As DevComponents.DotNetBar.LabelX
    Public WithEvents lblddNonftf As DevComponents.DotNetBar.LabelX
    Public WithEvents gpBohum As DevComponents.DotNetBar.Controls.GroupPanel
    Public WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Public WithEvents dtpchYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbKwangae As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbYuhyung As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtPiboname As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtSaupkiho As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtSaupMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtJungNo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbJogbl As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtUpcheMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtSungKiho As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Public WithEvents mtxtSDate As MaskBox
    Public WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Public WithEvents mtxtADate As MaskBox
    Public WithEvents chkSanjeHuyu As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtAcceptNO As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtVouchNO As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtCarNumber As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtGahaeMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Public WithEvents mtxtJDate As MaskBox
    Public WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Public WithEvents mtxtJTime As MaskBox
    Public WithEvents gpJupsu As DevComponents.DotNetBar.Controls.GroupPanel
    Public WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbKwamok As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbChojae As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX35 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbGongsang As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbYewe As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX37 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbExamIndex As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbBohunIndex As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents chkUngb As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents chkDuty As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents chkYkJupsu As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtNewon As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents sprGumjin As FarPoint.Win.Spread.FpSpread
    Public WithEvents sprGumjin_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents btnJupsu As DevComponents.DotNetBar.ButtonX
    Public WithEvents LabelX40 As DevComponents.DotNetBar.LabelX
    Public WithEvents dtpNow1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents lblJupymd As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX41 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblSnymd As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX42 As DevComponents.DotNetBar.LabelX
    Public WithEvents dtpNow As MaskBox
    Public WithEvents chkNight As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents optJupsu As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents OptSunap As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents LabelX43 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblJupWe As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX44 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblJupBo As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX45 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblJupIb As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX46 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblYk As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX47 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblSnWe As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX48 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblsnIb As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX49 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblGumsaD As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX50 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblBangD As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX51 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblMulriD As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX52 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblTeDaegiinwon As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX53 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblTeinwon As DevComponents.DotNetBar.LabelX
    Public WithEvents lblPteNumStr As DevComponents.DotNetBar.LabelX
    Public WithEvents lblPteNum As DevComponents.DotNetBar.LabelX
    Public WithEvents lblLoadchk As DevComponents.DotNetBar.LabelX
    Public WithEvents dBar As System.Windows.Forms.ProgressBar
    Public WithEvents dBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents dBar2 As System.Windows.Forms.ProgressBar
    Public WithEvents pnlDaegi As DevComponents.DotNetBar.PanelEx
    Public WithEvents pnlKicho As DevComponents.DotNetBar.PanelEx
    Public WithEvents pnlJupsu As DevComponents.DotNetBar.PanelEx
    Public WithEvents sTabSub1 As DevComponents.DotNetBar.SuperTabControl
    Public WithEvents sTabSub2 As DevComponents.DotNetBar.SuperTabControl
    Public WithEvents pnlSd As DevComponents.DotNetBar.SuperTabControlPanel
    Public WithEvents pnlGunsu As DevComponents.DotNetBar.SuperTabControlPanel
    Public WithEvents pnlIt As DevComponents.DotNetBar.SuperTabControlPanel
    Public WithEvents pnlTe As DevComponents.DotNetBar.SuperTabControlPanel
    Public WithEvents pnlJiwon As DevComponents.DotNetBar.SuperTabControlPanel
    Public WithEvents pnlExamDaegi As DevComponents.DotNetBar.SuperTabControlPanel
    Public WithEvents tabList As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents tabInjuk As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents tabSd As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents tabGunsu As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents tabIt As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents tabTe As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents tabJiwon As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents tabExamDaegi As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Public WithEvents mnuFamily As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuJupHis As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuYuhyung As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuAlertList3 As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuVaccineYeyak As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuPIInformation As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuPIFormList As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuWjLogList As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuPatientCheckList As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuQRScan As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuDaegiSd As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuDaegiJsd As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuGongDanPw As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuJagyok As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuExamCheck As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuJupCapSet As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuCertificate As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuBohumAdd As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuBohumDel As DevComponents.DotNetBar.ButtonItem
    Public WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Public WithEvents mnuBohum As DevComponents.DotNetBar.ButtonItem
    Public WithEvents Timer1 As System.Windows.Forms.Timer
End Class
