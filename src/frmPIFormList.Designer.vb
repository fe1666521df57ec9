<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPIFormList
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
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
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPIFormList))
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.FpSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.FpSpread1 = New FarPoint.Win.Spread.FpSpread()
        Me.chkInfo1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkInfo2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlBack = New DevComponents.DotNetBar.PanelEx()
        Me.BtnOption = New DevComponents.DotNetBar.ButtonX()
        Me.BtnJohoi = New DevComponents.DotNetBar.ButtonX()
        Me.BtnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.BtnExcel = New DevComponents.DotNetBar.ButtonX()
        Me.pnlDate = New DevComponents.DotNetBar.PanelEx()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBack.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGubun.Font = New System.Drawing.Font("돋움", 11.0!)
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 19
        Me.cmbGubun.Location = New System.Drawing.Point(281, 1)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(121, 25)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbGubun.TabIndex = 2
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(88, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "사업자번호"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExit.Location = New System.Drawing.Point(951, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(50, 47)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "종료"
        '
        'FpSpread1_Sheet1
        '
        Me.FpSpread1_Sheet1.Reset()
        Me.FpSpread1_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpSpread1_Sheet1.ColumnCount = 14
        Me.FpSpread1_Sheet1.ColumnHeader.RowCount = 2
        Me.FpSpread1_Sheet1.RowCount = 1
        Me.FpSpread1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpSpread1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.FpSpread1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.FpSpread1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpSpread1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpSpread1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.FpSpread1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.FpSpread1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 3
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "동의"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "동의여부"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "생년월일"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "성"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "나이"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "전화번호"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "휴대전화번호"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 10).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "최종내원일"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 11).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "최초내원일"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "진"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "주소"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(1, 0).Tag = "동의날짜"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "동의날짜"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "개인정보"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "마케팅"
        Me.FpSpread1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpSpread1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.FpSpread1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.FpSpread1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpSpread1_Sheet1.Columns.Get(0).Label = "동의날짜"
        Me.FpSpread1_Sheet1.Columns.Get(0).Tag = "동의날짜"
        Me.FpSpread1_Sheet1.Columns.Get(0).Width = 73.0!
        Me.FpSpread1_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FpSpread1_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.Blue
        Me.FpSpread1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(1).Label = "개인정보"
        Me.FpSpread1_Sheet1.Columns.Get(1).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(1).Tag = "동의개인정보"
        Me.FpSpread1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FpSpread1_Sheet1.Columns.Get(2).ForeColor = System.Drawing.Color.Blue
        Me.FpSpread1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(2).Label = "마케팅"
        Me.FpSpread1_Sheet1.Columns.Get(2).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(2).Tag = "동의마케팅"
        Me.FpSpread1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.FpSpread1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(3).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.FpSpread1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(3).Width = 73.0!
        Me.FpSpread1_Sheet1.Columns.Get(4).CellType = TextCellType2
        Me.FpSpread1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.FpSpread1_Sheet1.Columns.Get(4).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(4).Tag = "수진자명"
        Me.FpSpread1_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(4).Width = 73.0!
        Me.FpSpread1_Sheet1.Columns.Get(5).CellType = TextCellType3
        Me.FpSpread1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(5).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(5).Tag = "생년월일"
        Me.FpSpread1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(5).Width = 73.0!
        Me.FpSpread1_Sheet1.Columns.Get(6).CellType = TextCellType4
        Me.FpSpread1_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(6).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(6).Tag = "성"
        Me.FpSpread1_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(6).Width = 23.0!
        Me.FpSpread1_Sheet1.Columns.Get(7).CellType = TextCellType5
        Me.FpSpread1_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(7).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(7).Tag = "나이"
        Me.FpSpread1_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(7).Width = 32.0!
        Me.FpSpread1_Sheet1.Columns.Get(8).CellType = TextCellType6
        Me.FpSpread1_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.FpSpread1_Sheet1.Columns.Get(8).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(8).Tag = "전화번호"
        Me.FpSpread1_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(8).Width = 90.0!
        Me.FpSpread1_Sheet1.Columns.Get(9).CellType = TextCellType7
        Me.FpSpread1_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.FpSpread1_Sheet1.Columns.Get(9).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(9).Tag = "휴대전화번호"
        Me.FpSpread1_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(9).Width = 101.0!
        Me.FpSpread1_Sheet1.Columns.Get(10).CellType = TextCellType8
        Me.FpSpread1_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(10).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(10).Tag = "최종내원일"
        Me.FpSpread1_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(10).Width = 73.0!
        Me.FpSpread1_Sheet1.Columns.Get(11).CellType = TextCellType9
        Me.FpSpread1_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(11).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(11).Tag = "최초내원일"
        Me.FpSpread1_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(11).Width = 73.0!
        Me.FpSpread1_Sheet1.Columns.Get(12).CellType = TextCellType10
        Me.FpSpread1_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(12).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(12).Tag = "진"
        Me.FpSpread1_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(12).Width = 20.0!
        Me.FpSpread1_Sheet1.Columns.Get(13).CellType = TextCellType11
        Me.FpSpread1_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.FpSpread1_Sheet1.Columns.Get(13).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(13).Tag = "주소"
        Me.FpSpread1_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.FpSpread1_Sheet1.Columns.Get(13).Width = 279.0!
        Me.FpSpread1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpSpread1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.FpSpread1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.FpSpread1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpSpread1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpSpread1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.FpSpread1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.FpSpread1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpSpread1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpSpread1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.FpSpread1_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.FpSpread1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.FpSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.FpSpread1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpSpread1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.FpSpread1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.FpSpread1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpSpread1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpSpread1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.FpSpread1_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.FpSpread1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FpSpread1
        '
        Me.FpSpread1.AccessibleDescription = ""
        Me.FpSpread1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FpSpread1.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.FpSpread1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.FpSpread1.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FpSpread1.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.FpSpread1.HorizontalScrollBar.TabIndex = 36
        Me.FpSpread1.Location = New System.Drawing.Point(0, 55)
        Me.FpSpread1.Name = "FpSpread1"
        Me.FpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread1_Sheet1})
        Me.FpSpread1.Size = New System.Drawing.Size(1003, 806)
        Me.FpSpread1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.FpSpread1.TabIndex = 3
        Me.FpSpread1.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.FpSpread1.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FpSpread1.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.FpSpread1.VerticalScrollBar.TabIndex = 37
        '
        'chkInfo1
        '
        '
        '
        '
        Me.chkInfo1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInfo1.Checked = True
        Me.chkInfo1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInfo1.CheckValue = "Y"
        Me.chkInfo1.Location = New System.Drawing.Point(408, 7)
        Me.chkInfo1.Name = "chkInfo1"
        Me.chkInfo1.Size = New System.Drawing.Size(172, 23)
        Me.chkInfo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkInfo1.TabIndex = 3
        Me.chkInfo1.Text = "진료를 위한 개인정보 동의"
        Me.chkInfo1.TextColor = System.Drawing.Color.Blue
        Me.chkInfo1.Visible = False
        '
        'chkInfo2
        '
        '
        '
        '
        Me.chkInfo2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInfo2.Checked = True
        Me.chkInfo2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInfo2.CheckValue = "Y"
        Me.chkInfo2.Location = New System.Drawing.Point(408, 27)
        Me.chkInfo2.Name = "chkInfo2"
        Me.chkInfo2.Size = New System.Drawing.Size(260, 23)
        Me.chkInfo2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkInfo2.TabIndex = 4
        Me.chkInfo2.Text = "광고 및 마케팅을 위한 개인정보 활용 동의"
        Me.chkInfo2.TextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkInfo2.Visible = False
        '
        'pnlBack
        '
        Me.pnlBack.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBack.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.pnlBack.Controls.Add(Me.BtnOption)
        Me.pnlBack.Controls.Add(Me.BtnJohoi)
        Me.pnlBack.Controls.Add(Me.BtnPrint)
        Me.pnlBack.Controls.Add(Me.BtnExcel)
        Me.pnlBack.Controls.Add(Me.pnlDate)
        Me.pnlBack.Controls.Add(Me.LabelX2)
        Me.pnlBack.Controls.Add(Me.cmbSaup)
        Me.pnlBack.Controls.Add(Me.FpSpread1)
        Me.pnlBack.Controls.Add(Me.chkInfo2)
        Me.pnlBack.Controls.Add(Me.chkInfo1)
        Me.pnlBack.Controls.Add(Me.btnExit)
        Me.pnlBack.Controls.Add(Me.LabelX1)
        Me.pnlBack.Controls.Add(Me.cmbGubun)
        Me.pnlBack.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBack.Location = New System.Drawing.Point(0, 0)
        Me.pnlBack.Name = "pnlBack"
        Me.pnlBack.Size = New System.Drawing.Size(1003, 861)
        Me.pnlBack.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBack.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlBack.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.pnlBack.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBack.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBack.Style.GradientAngle = 90
        Me.pnlBack.TabIndex = 0
        '
        'BtnOption
        '
        Me.BtnOption.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnOption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOption.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnOption.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnOption.Location = New System.Drawing.Point(900, 2)
        Me.BtnOption.Name = "BtnOption"
        Me.BtnOption.Size = New System.Drawing.Size(50, 47)
        Me.BtnOption.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.BtnOption.Symbol = ChrW(&HF013)
        Me.BtnOption.TabIndex = 10
        Me.BtnOption.Text = "설정"
        '
        'BtnJohoi
        '
        Me.BtnJohoi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnJohoi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnJohoi.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnJohoi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnJohoi.Location = New System.Drawing.Point(747, 2)
        Me.BtnJohoi.Name = "BtnJohoi"
        Me.BtnJohoi.Size = New System.Drawing.Size(50, 47)
        Me.BtnJohoi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.BtnJohoi.Symbol = ChrW(&HF01D)
        Me.BtnJohoi.TabIndex = 7
        Me.BtnJohoi.Text = "조회"
        '
        'BtnPrint
        '
        Me.BtnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnPrint.Location = New System.Drawing.Point(798, 2)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(50, 47)
        Me.BtnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.BtnPrint.Symbol = ChrW(&HF02F)
        Me.BtnPrint.TabIndex = 8
        Me.BtnPrint.Text = "출력"
        '
        'BtnExcel
        '
        Me.BtnExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnExcel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnExcel.Location = New System.Drawing.Point(849, 2)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(50, 47)
        Me.BtnExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.BtnExcel.Symbol = ChrW(&HF0CA)
        Me.BtnExcel.TabIndex = 9
        Me.BtnExcel.Text = "엑셀"
        '
        'pnlDate
        '
        Me.pnlDate.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlDate.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.pnlDate.Controls.Add(Me.dtiEymd)
        Me.pnlDate.Controls.Add(Me.LabelX4)
        Me.pnlDate.Controls.Add(Me.LabelX3)
        Me.pnlDate.Controls.Add(Me.dtiSymd)
        Me.pnlDate.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlDate.Location = New System.Drawing.Point(3, 26)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(344, 29)
        Me.pnlDate.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDate.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlDate.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.pnlDate.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlDate.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlDate.Style.GradientAngle = 90
        Me.pnlDate.TabIndex = 105
        '
        'dtiEymd
        '
        Me.dtiEymd.AutoAdvance = True
        Me.dtiEymd.AutoSelectDate = True
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(227, 4)
        '
        '
        '
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2019, 10, 2, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(117, 21)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.dtiEymd.TabIndex = 6
        Me.dtiEymd.Value = New Date(2021, 9, 13, 0, 0, 0, 0)
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX4.Location = New System.Drawing.Point(0, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(87, 23)
        Me.LabelX4.TabIndex = 104
        Me.LabelX4.Text = "날짜별 조회"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX3.Location = New System.Drawing.Point(210, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(19, 23)
        Me.LabelX3.TabIndex = 103
        Me.LabelX3.Text = "~"
        '
        'dtiSymd
        '
        Me.dtiSymd.AutoAdvance = True
        Me.dtiSymd.AutoSelectDate = True
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(93, 4)
        '
        '
        '
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2019, 10, 2, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(117, 21)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.dtiSymd.TabIndex = 5
        Me.dtiSymd.Value = New Date(2021, 9, 13, 0, 0, 0, 0)
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX2.Location = New System.Drawing.Point(212, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(69, 23)
        Me.LabelX2.TabIndex = 7
        Me.LabelX2.Text = "동의구분"
        '
        'cmbSaup
        '
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSaup.Font = New System.Drawing.Font("돋움", 11.0!)
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 19
        Me.cmbSaup.Location = New System.Drawing.Point(96, 1)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(113, 25)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbSaup.TabIndex = 1
        '
        'frmPIFormList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1003, 861)
        Me.Controls.Add(Me.pnlBack)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmPIFormList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "개인정보 동의 여부 환자 리스트"
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBack.ResumeLayout(False)
        Me.pnlDate.ResumeLayout(False)
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents FpSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents FpSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents chkInfo1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkInfo2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnlBack As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlDate As DevComponents.DotNetBar.PanelEx
    Friend WithEvents BtnJohoi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnOption As DevComponents.DotNetBar.ButtonX
End Class
