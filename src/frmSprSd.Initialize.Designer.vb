Partial Class frmSprSd
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color916636264864036856800", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1024636264864036876801", "DataAreaDefault")
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CheckBox1255636264864037066812")
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1285636264864037076812")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance3 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle37 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1110636130715489192252", "DataAreaDefault")
        Dim NamedStyle38 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1174636130715489192252", "DataAreaDefault")
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle39 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1302636130715489192252")
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle40 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1349636130715489192252")
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle41 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1385636130715489192252")
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle43 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2789636130715490128254", "DataAreaDefault")
        Dim NamedStyle44 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static3887636130715490128254")
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance4 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType69 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType70 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType71 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType72 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType73 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle151 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color910636141937599785211", "DataAreaDefault")
        Dim NamedStyle152 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text974636141937599785211", "DataAreaDefault")
        Dim NamedStyle153 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1089636141937599785211")
        Dim TextCellType76 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle154 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1161636141937599785211")
        Dim TextCellType77 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle155 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1197636141937599785211")
        Dim TextCellType78 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance5 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.pnlSn = New System.Windows.Forms.Panel()
        Me.lblsnName = New DevComponents.DotNetBar.LabelX()
        Me.cmdChange = New System.Windows.Forms.Button()
        Me.sprSunap = New FarPoint.Win.Spread.FpSpread()
        Me.sprSunap_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnSnExist = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.sprSd = New FarPoint.Win.Spread.FpSpread()
        Me.sprSd_수납대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprSd_수납완료 = New FarPoint.Win.Spread.SheetView()
        Me.txtsdChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.mnuSee = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSOrder = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSSunap = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSYongPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSCherPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuYk = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuPinfo = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlNNN = New DevComponents.DotNetBar.PanelEx()
        Me.sprJy = New FarPoint.Win.Spread.FpSpread()
        Me.sprJy_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlT = New DevComponents.DotNetBar.PanelEx()
        Me.btnEnd2 = New System.Windows.Forms.Button()
        Me.LblName = New System.Windows.Forms.Label()
        Me.PnlSd = New System.Windows.Forms.Panel()
        Me.pnlSn.SuspendLayout()
        CType(Me.sprSunap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSunap_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSd_수납대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSd_수납완료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNNN.SuspendLayout()
        CType(Me.sprJy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJy_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlT.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSn
        '
        Me.pnlSn.Controls.Add(Me.lblsnName)
        Me.pnlSn.Controls.Add(Me.cmdChange)
        Me.pnlSn.Controls.Add(Me.sprSunap)
        Me.pnlSn.Controls.Add(Me.btnSnExist)
        Me.pnlSn.Controls.Add(Me.Label1)
        Me.pnlSn.Location = New System.Drawing.Point(71, 72)
        Me.pnlSn.MaximumSize = New System.Drawing.Size(532, 195)
        Me.pnlSn.Name = "pnlSn"
        Me.pnlSn.Size = New System.Drawing.Size(532, 195)
        Me.pnlSn.TabIndex = 11
        Me.pnlSn.Visible = False
        '
        'lblsnName
        '
        Me.lblsnName.AutoSize = True
        '
        '
        '
        Me.lblsnName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblsnName.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblsnName.ForeColor = System.Drawing.Color.Black
        Me.lblsnName.Location = New System.Drawing.Point(5, 2)
        Me.lblsnName.Name = "lblsnName"
        Me.lblsnName.Size = New System.Drawing.Size(74, 19)
        Me.lblsnName.TabIndex = 4
        Me.lblsnName.Text = "LabelX11"
        '
        'cmdChange
        '
        Me.cmdChange.ForeColor = System.Drawing.Color.Black
        Me.cmdChange.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdChange.Location = New System.Drawing.Point(437, 5)
        Me.cmdChange.Name = "cmdChange"
        Me.cmdChange.Size = New System.Drawing.Size(47, 21)
        Me.cmdChange.TabIndex = 3
        Me.cmdChange.Text = "변경"
        Me.cmdChange.UseVisualStyleBackColor = True
        '
        'sprSunap
        '
        Me.sprSunap.AccessibleDescription = ""
        Me.sprSunap.AllowDragDrop = True
        Me.sprSunap.Location = New System.Drawing.Point(6, 53)
        Me.sprSunap.Name = "sprSunap"
        NamedStyle1.BackColor = System.Drawing.Color.Empty
        NamedStyle1.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle1.ForeColor = System.Drawing.Color.Empty
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle2.BackColor = System.Drawing.Color.Empty
        TextCellType7.MaxLength = 60
        NamedStyle2.CellType = TextCellType7
        NamedStyle2.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle2.ForeColor = System.Drawing.Color.Empty
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType7
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle3.BackColor = System.Drawing.Color.Empty
        NamedStyle3.CellType = CheckBoxCellType1
        NamedStyle3.ForeColor = System.Drawing.Color.Empty
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.Renderer = CheckBoxCellType1
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.Empty
        TextCellType1.Static = True
        NamedStyle4.CellType = TextCellType1
        NamedStyle4.ForeColor = System.Drawing.Color.Empty
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle4.Renderer = TextCellType1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4})
        Me.sprSunap.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Both
        Me.sprSunap.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSunap_Sheet1})
        Me.sprSunap.Size = New System.Drawing.Size(526, 139)
        Me.sprSunap.TabIndex = 2
        Me.sprSunap.TabStripInsertTab = False
        Me.sprSunap.TabStripRatio = 0.6R
        TipAppearance3.BackColor = System.Drawing.SystemColors.Info
        TipAppearance3.Font = New System.Drawing.Font("돋움", 8.0!)
        TipAppearance3.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprSunap.TextTipAppearance = TipAppearance3
        '
        'sprSunap_Sheet1
        '
        Me.sprSunap_Sheet1.Reset()
        Me.sprSunap_Sheet1.SheetName = "Sheet1"
        '분할 윈도우 속성을 명령줄에 수동으로 추가하지 마십시오.
        Me.sprSunap_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1

        '수식을 수정하거나 추가하려면 수식을 선택하고 수식 모음을 사용하십시오.
        Me.sprSunap_Sheet1.ColumnCount = 16
        Me.sprSunap_Sheet1.RowCount = 0
        Me.sprSunap_Sheet1.ActiveColumnIndex = -1
        Me.sprSunap_Sheet1.ActiveRowIndex = -1
        Me.sprSunap_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.AppWorkspace, System.Drawing.Color.White, System.Drawing.Color.Black, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)), FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer)), System.Drawing.Color.Black, System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer)), False, False, False, True, True, True, False, True, "HeaderDefault", "HeaderDefault", "HeaderDefault", "DataAreaDefault", "HeaderDefault")
        Me.sprSunap_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSunap_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.White
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.ColumnFooter.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.ColumnFooter.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.White
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "현금수납"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "현금영수증"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "카드수납"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "할인금액"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "미수금액"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "NUM1"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "NUM2"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "사업자"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "사업자"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "외/입"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "차트번호"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "유형"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "진료실"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "수납일"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "snAuto"
        Me.sprSunap_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSunap_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Black
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.ColumnHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprSunap_Sheet1.ColumnHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSunap_Sheet1.Columns.Get(0).Label = "C"
        Me.sprSunap_Sheet1.Columns.Get(0).StyleName = "CheckBox1255636264864037066812"
        Me.sprSunap_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprSunap_Sheet1.Columns.Get(0).Width = 19.0!
        Me.sprSunap_Sheet1.Columns.Get(1).Label = "현금수납"
        Me.sprSunap_Sheet1.Columns.Get(1).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(1).Tag = "현금수납"
        Me.sprSunap_Sheet1.Columns.Get(2).Label = "현금영수증"
        Me.sprSunap_Sheet1.Columns.Get(2).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(2).Tag = "현금영수증"
        Me.sprSunap_Sheet1.Columns.Get(2).Width = 72.0!
        Me.sprSunap_Sheet1.Columns.Get(3).Label = "카드수납"
        Me.sprSunap_Sheet1.Columns.Get(3).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(3).Tag = "카드수납"
        Me.sprSunap_Sheet1.Columns.Get(4).Label = "할인금액"
        Me.sprSunap_Sheet1.Columns.Get(4).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(4).Tag = "할인금액"
        Me.sprSunap_Sheet1.Columns.Get(5).Label = "미수금액"
        Me.sprSunap_Sheet1.Columns.Get(5).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(5).Tag = "미수금액"
        Me.sprSunap_Sheet1.Columns.Get(6).Label = "NUM1"
        Me.sprSunap_Sheet1.Columns.Get(6).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(6).Tag = "NUM1"
        Me.sprSunap_Sheet1.Columns.Get(6).Width = 54.0!
        Me.sprSunap_Sheet1.Columns.Get(7).Label = "NUM2"
        Me.sprSunap_Sheet1.Columns.Get(7).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(7).Tag = "NUM2"
        Me.sprSunap_Sheet1.Columns.Get(7).Width = 47.0!
        Me.sprSunap_Sheet1.Columns.Get(8).Label = "사업자"
        Me.sprSunap_Sheet1.Columns.Get(8).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(8).Visible = False
        Me.sprSunap_Sheet1.Columns.Get(8).Width = 0.0!
        Me.sprSunap_Sheet1.Columns.Get(9).Label = "사업자"
        Me.sprSunap_Sheet1.Columns.Get(9).Tag = "사업자"
        Me.sprSunap_Sheet1.Columns.Get(10).Label = "외/입"
        Me.sprSunap_Sheet1.Columns.Get(10).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(10).Tag = "외/입"
        Me.sprSunap_Sheet1.Columns.Get(11).Label = "차트번호"
        Me.sprSunap_Sheet1.Columns.Get(11).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(11).Tag = "차트번호"
        Me.sprSunap_Sheet1.Columns.Get(12).Label = "유형"
        Me.sprSunap_Sheet1.Columns.Get(12).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(12).Tag = "유형"
        Me.sprSunap_Sheet1.Columns.Get(13).Label = "진료실"
        Me.sprSunap_Sheet1.Columns.Get(13).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(13).Tag = "진료실"
        Me.sprSunap_Sheet1.Columns.Get(14).Label = "수납일"
        Me.sprSunap_Sheet1.Columns.Get(14).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(14).Tag = "수납일"
        Me.sprSunap_Sheet1.Columns.Get(15).Label = "snAuto"
        Me.sprSunap_Sheet1.Columns.Get(15).StyleName = "Static1285636264864037076812"
        Me.sprSunap_Sheet1.Columns.Get(15).Tag = "snAuto"
        Me.sprSunap_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.sprSunap_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Black
        Me.sprSunap_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.DefaultStyle.Locked = False
        Me.sprSunap_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSunap_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.FilterBar.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.FilterBar.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.FilterBarHeaderHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.FilterBarHeaderVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.GrayAreaBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.sprSunap_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Solid, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSunap_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Black
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.RowHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.RowHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.RowHeader.Visible = False
        Me.sprSunap_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sprSunap_Sheet1.SelectionForeColor = System.Drawing.Color.White
        Me.sprSunap_Sheet1.SheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSunap_Sheet1.SheetCornerStyle.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprSunap_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Black
        Me.sprSunap_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSunap_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprSunap_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSunap_Sheet1.SheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Solid, System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer)))
        Me.sprSunap_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnSnExist
        '
        Me.btnSnExist.ForeColor = System.Drawing.Color.Black
        Me.btnSnExist.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSnExist.Location = New System.Drawing.Point(487, 5)
        Me.btnSnExist.Name = "btnSnExist"
        Me.btnSnExist.Size = New System.Drawing.Size(39, 21)
        Me.btnSnExist.TabIndex = 1
        Me.btnSnExist.Text = "종료"
        Me.btnSnExist.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label1.Font = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(3, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(526, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "   아래 수납 건중 변경할 수납건을 선택하세요!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sprSd
        '
        Me.sprSd.AccessibleDescription = "sprSd, 수납대기, Row 0, Column 0, "
        Me.sprSd.AllowDragDrop = True
        Me.sprSd.AllowUserFormulas = True
        Me.sprSd.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprSd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSd.EditModeReplace = True
        Me.sprSd.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSd.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprSd.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprSd.Location = New System.Drawing.Point(0, 0)
        Me.sprSd.Name = "sprSd"
        NamedStyle37.BackColor = System.Drawing.Color.Empty
        NamedStyle37.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle37.ForeColor = System.Drawing.Color.Empty
        NamedStyle37.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle37.Parent = "DataAreaDefault"
        NamedStyle37.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle38.BackColor = System.Drawing.Color.Empty
        TextCellType19.MaxLength = 32000
        NamedStyle38.CellType = TextCellType19
        NamedStyle38.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle38.ForeColor = System.Drawing.Color.Empty
        NamedStyle38.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle38.Parent = "DataAreaDefault"
        NamedStyle38.Renderer = TextCellType19
        NamedStyle38.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle39.BackColor = System.Drawing.Color.Empty
        TextCellType20.Static = True
        NamedStyle39.CellType = TextCellType20
        NamedStyle39.ForeColor = System.Drawing.Color.Empty
        NamedStyle39.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle39.Renderer = TextCellType20
        NamedStyle39.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle40.BackColor = System.Drawing.Color.Empty
        TextCellType21.Static = True
        NamedStyle40.CellType = TextCellType21
        NamedStyle40.ForeColor = System.Drawing.Color.Empty
        NamedStyle40.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle40.Renderer = TextCellType21
        NamedStyle40.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle41.BackColor = System.Drawing.Color.Empty
        TextCellType22.Static = True
        NamedStyle41.CellType = TextCellType22
        NamedStyle41.ForeColor = System.Drawing.Color.Empty
        NamedStyle41.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle41.Renderer = TextCellType22
        NamedStyle41.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle43.BackColor = System.Drawing.Color.Empty
        NamedStyle43.ForeColor = System.Drawing.Color.Empty
        NamedStyle43.Parent = "DataAreaDefault"
        NamedStyle44.BackColor = System.Drawing.Color.Empty
        TextCellType23.Static = True
        NamedStyle44.CellType = TextCellType23
        NamedStyle44.ForeColor = System.Drawing.Color.Empty
        NamedStyle44.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle44.Renderer = TextCellType23
        NamedStyle44.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprSd.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle37, NamedStyle38, NamedStyle39, NamedStyle40, NamedStyle41, NamedStyle43, NamedStyle44})
        Me.sprSd.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSd_수납대기, Me.sprSd_수납완료})
        Me.sprSd.Size = New System.Drawing.Size(713, 385)
        Me.sprSd.TabIndex = 9
        Me.sprSd.TabStrip.DefaultSheetTab.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprSd.TabStripInsertTab = False
        Me.sprSd.TabStripRatio = 0.728194726166329R
        TipAppearance4.BackColor = System.Drawing.SystemColors.Info
        TipAppearance4.Font = New System.Drawing.Font("돋움", 8.0!)
        TipAppearance4.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprSd.TextTipAppearance = TipAppearance4
        Me.sprSd.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSd.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer4.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer4.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprSd.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprSd.SetActiveViewport(0, 0, -1)
        Me.sprSd.SetActiveViewport(1, -1, -1)
        '
        'sprSd_수납대기
        '
        Me.sprSd_수납대기.Reset()
        Me.sprSd_수납대기.SheetName = "수납대기"
        '분할 윈도우 속성을 명령줄에 수동으로 추가하지 마십시오.
        Me.sprSd_수납대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1

        '수식을 수정하거나 추가하려면 수식을 선택하고 수식 모음을 사용하십시오.
        Me.sprSd_수납대기.ColumnCount = 28
        Me.sprSd_수납대기.RowCount = 0
        Me.sprSd_수납대기.AddCustomName("Print_Area", "'수납대기'!R1C1", 0, 0, True, Nothing)
        Me.sprSd_수납대기.ActiveColumnIndex = -1
        Me.sprSd_수납대기.ActiveRowIndex = -1
        Me.sprSd_수납대기.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSd_수납대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSd_수납대기.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprSd_수납대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSd_수납대기.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprSd_수납대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 0).Value = "수납금액"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 3).Value = "유형/세부"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 4).Value = "성별/나이"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 5).Value = "주민번호"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 7).Value = "할인금액"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 8).Value = "할인사유"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 9).Value = "미수금"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 10).Value = "미수사유"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 11).Value = "내원사유"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 12).Value = "기수납액"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 13).Value = "본인부담"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 14).Value = "수납인"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 15).Value = "마감"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 16).Value = "진료실"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 17).Value = "사업구분"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 18).Value = "구분"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 19).Value = "총금액"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 20).Value = "청구금액"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 21).Value = "비급여액"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 22).Value = "수납일자"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 23).Value = "UserName"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 24).Value = "과목"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 26).Value = "장애인의료"
        Me.sprSd_수납대기.ColumnHeader.Cells.Get(0, 27).Value = "유형코드"
        Me.sprSd_수납대기.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSd_수납대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSd_수납대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprSd_수납대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSd_수납대기.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprSd_수납대기.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSd_수납대기.Columns.Get(0).Label = "수납금액"
        Me.sprSd_수납대기.Columns.Get(0).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납대기.Columns.Get(0).Tag = "수납금액"
        Me.sprSd_수납대기.Columns.Get(0).Width = 85.0!
        Me.sprSd_수납대기.Columns.Get(1).Label = "수진자명"
        Me.sprSd_수납대기.Columns.Get(1).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납대기.Columns.Get(1).Tag = "수진자명"
        Me.sprSd_수납대기.Columns.Get(1).Width = 65.0!
        Me.sprSd_수납대기.Columns.Get(2).Label = "차트번호"
        Me.sprSd_수납대기.Columns.Get(2).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(2).Tag = "차트번호"
        Me.sprSd_수납대기.Columns.Get(2).Width = 68.0!
        Me.sprSd_수납대기.Columns.Get(3).Label = "유형/세부"
        Me.sprSd_수납대기.Columns.Get(3).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(3).Tag = "유형"
        Me.sprSd_수납대기.Columns.Get(3).Width = 67.0!
        Me.sprSd_수납대기.Columns.Get(4).CellType = TextCellType69
        Me.sprSd_수납대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSd_수납대기.Columns.Get(4).Label = "성별/나이"
        Me.sprSd_수납대기.Columns.Get(4).Tag = "성별나이"
        Me.sprSd_수납대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSd_수납대기.Columns.Get(5).Label = "주민번호"
        Me.sprSd_수납대기.Columns.Get(5).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(5).Tag = "주민번호"
        Me.sprSd_수납대기.Columns.Get(5).Visible = False
        Me.sprSd_수납대기.Columns.Get(5).Width = 109.0!
        TextCellType70.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Me.sprSd_수납대기.Columns.Get(6).CellType = TextCellType70
        Me.sprSd_수납대기.Columns.Get(6).Label = "생년월일"
        Me.sprSd_수납대기.Columns.Get(6).Locked = True
        Me.sprSd_수납대기.Columns.Get(6).Tag = "생년월일"
        Me.sprSd_수납대기.Columns.Get(6).Width = 75.0!
        TextCellType71.Static = True
        Me.sprSd_수납대기.Columns.Get(7).CellType = TextCellType71
        Me.sprSd_수납대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSd_수납대기.Columns.Get(7).Label = "할인금액"
        Me.sprSd_수납대기.Columns.Get(7).Locked = False
        Me.sprSd_수납대기.Columns.Get(7).Tag = "할인금액"
        Me.sprSd_수납대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSd_수납대기.Columns.Get(7).Width = 70.0!
        Me.sprSd_수납대기.Columns.Get(8).Label = "할인사유"
        Me.sprSd_수납대기.Columns.Get(8).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납대기.Columns.Get(8).Tag = "할인사유"
        Me.sprSd_수납대기.Columns.Get(8).Width = 90.0!
        Me.sprSd_수납대기.Columns.Get(9).Label = "미수금"
        Me.sprSd_수납대기.Columns.Get(9).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납대기.Columns.Get(9).Tag = "미수금"
        Me.sprSd_수납대기.Columns.Get(9).Width = 70.0!
        Me.sprSd_수납대기.Columns.Get(10).Label = "미수사유"
        Me.sprSd_수납대기.Columns.Get(10).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납대기.Columns.Get(10).Tag = "미수사유"
        Me.sprSd_수납대기.Columns.Get(10).Width = 90.0!
        Me.sprSd_수납대기.Columns.Get(11).Label = "내원사유"
        Me.sprSd_수납대기.Columns.Get(11).Tag = "내원사유"
        Me.sprSd_수납대기.Columns.Get(12).Label = "기수납액"
        Me.sprSd_수납대기.Columns.Get(12).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납대기.Columns.Get(12).Tag = "기수납액"
        Me.sprSd_수납대기.Columns.Get(12).Width = 78.0!
        Me.sprSd_수납대기.Columns.Get(13).Label = "본인부담"
        Me.sprSd_수납대기.Columns.Get(13).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납대기.Columns.Get(13).Tag = "본인부담"
        Me.sprSd_수납대기.Columns.Get(13).Width = 79.0!
        Me.sprSd_수납대기.Columns.Get(14).Label = "수납인"
        Me.sprSd_수납대기.Columns.Get(14).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(14).Tag = "수납인"
        Me.sprSd_수납대기.Columns.Get(15).Label = "마감"
        Me.sprSd_수납대기.Columns.Get(15).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(15).Tag = "마감"
        Me.sprSd_수납대기.Columns.Get(15).Width = 36.0!
        Me.sprSd_수납대기.Columns.Get(16).Label = "진료실"
        Me.sprSd_수납대기.Columns.Get(16).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(16).Tag = "진료실"
        Me.sprSd_수납대기.Columns.Get(16).Width = 48.0!
        Me.sprSd_수납대기.Columns.Get(17).Label = "사업구분"
        Me.sprSd_수납대기.Columns.Get(17).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(17).Tag = "사업구분"
        Me.sprSd_수납대기.Columns.Get(18).Label = "구분"
        Me.sprSd_수납대기.Columns.Get(18).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(18).Tag = "구분"
        Me.sprSd_수납대기.Columns.Get(19).Label = "총금액"
        Me.sprSd_수납대기.Columns.Get(19).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납대기.Columns.Get(19).Tag = "총금액"
        Me.sprSd_수납대기.Columns.Get(19).Width = 81.0!
        Me.sprSd_수납대기.Columns.Get(20).Label = "청구금액"
        Me.sprSd_수납대기.Columns.Get(20).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납대기.Columns.Get(20).Tag = "청구금액"
        Me.sprSd_수납대기.Columns.Get(20).Width = 79.0!
        Me.sprSd_수납대기.Columns.Get(21).Label = "비급여액"
        Me.sprSd_수납대기.Columns.Get(21).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납대기.Columns.Get(21).Tag = "비급여액"
        Me.sprSd_수납대기.Columns.Get(21).Width = 78.0!
        Me.sprSd_수납대기.Columns.Get(22).Label = "수납일자"
        Me.sprSd_수납대기.Columns.Get(22).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(22).Tag = "수납일자"
        Me.sprSd_수납대기.Columns.Get(22).Width = 91.0!
        Me.sprSd_수납대기.Columns.Get(23).Label = "UserName"
        Me.sprSd_수납대기.Columns.Get(23).Tag = "username"
        Me.sprSd_수납대기.Columns.Get(23).Width = 76.0!
        Me.sprSd_수납대기.Columns.Get(24).Label = "과목"
        Me.sprSd_수납대기.Columns.Get(24).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납대기.Columns.Get(24).Tag = "과목"
        Me.sprSd_수납대기.Columns.Get(24).Width = 37.0!
        Me.sprSd_수납대기.Columns.Get(25).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납대기.Columns.Get(25).Tag = "Y"
        Me.sprSd_수납대기.Columns.Get(25).Width = 51.0!
        Me.sprSd_수납대기.Columns.Get(26).Label = "장애인의료"
        Me.sprSd_수납대기.Columns.Get(26).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납대기.Columns.Get(26).Tag = "장애인의료"
        Me.sprSd_수납대기.Columns.Get(26).Width = 82.0!
        Me.sprSd_수납대기.Columns.Get(27).Label = "유형코드"
        Me.sprSd_수납대기.Columns.Get(27).Tag = "유형코드"
        Me.sprSd_수납대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납대기.DefaultStyle.Locked = False
        Me.sprSd_수납대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSd_수납대기.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSd_수납대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납대기.FilterBar.DefaultStyle.Locked = False
        Me.sprSd_수납대기.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprSd_수납대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납대기.FilterBarHeaderStyle.Locked = False
        Me.sprSd_수납대기.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprSd_수납대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납대기.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSd_수납대기.PrintInfo.ColEnd = 0
        Me.sprSd_수납대기.PrintInfo.ColStart = 0
        Me.sprSd_수납대기.PrintInfo.JobName = "Over V&ertical Lines Only"
        Me.sprSd_수납대기.PrintInfo.PageEnd = 3
        Me.sprSd_수납대기.PrintInfo.PageStart = 1
        Me.sprSd_수납대기.PrintInfo.RowEnd = 0
        Me.sprSd_수납대기.PrintInfo.RowStart = 0
        Me.sprSd_수납대기.PrintInfo.ShowColumnHeader = FarPoint.Win.Spread.PrintHeader.Show
        Me.sprSd_수납대기.PrintInfo.ShowRowHeader = FarPoint.Win.Spread.PrintHeader.Show
        Me.sprSd_수납대기.PrintInfo.ZoomFactor = 1.0!
        Me.sprSd_수납대기.Protect = True
        Me.sprSd_수납대기.RowHeader.Columns.Default.Resizable = False
        Me.sprSd_수납대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납대기.RowHeader.DefaultStyle.Locked = False
        Me.sprSd_수납대기.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprSd_수납대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납대기.SheetCornerStyle.Locked = False
        Me.sprSd_수납대기.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprSd_수납대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprSd_수납완료
        '
        Me.sprSd_수납완료.Reset()
        Me.sprSd_수납완료.SheetName = "수납완료"
        '분할 윈도우 속성을 명령줄에 수동으로 추가하지 마십시오.
        Me.sprSd_수납완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1

        '수식을 수정하거나 추가하려면 수식을 선택하고 수식 모음을 사용하십시오.
        Me.sprSd_수납완료.ColumnCount = 29
        Me.sprSd_수납완료.RowCount = 0
        Me.sprSd_수납완료.ActiveColumnIndex = -1
        Me.sprSd_수납완료.ActiveRowIndex = -1
        Me.sprSd_수납완료.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSd_수납완료.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납완료.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSd_수납완료.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprSd_수납완료.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납완료.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납완료.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSd_수납완료.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprSd_수납완료.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 0).Value = "수납금액"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 4).Value = "성별/나이"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 5).Value = "수납구분"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 7).Value = "할인금액"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 8).Value = "할인사유"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 9).Value = "미수금"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 10).Value = "미수사유"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 11).Value = "기수납액"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 12).Value = "본인부담"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 13).Value = "수납인"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 14).Value = "마감구분"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 15).Value = "진료실"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 16).Value = "사업구분"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 17).Value = "외입"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 18).Value = "총금액"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 19).Value = "청구금액"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 20).Value = "비급여액"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 21).Value = "수납일자"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 22).Value = "UserName"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 23).Value = "과목"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 24).Value = "수납시간"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 25).Value = "장애인의료"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 26).Value = "snNum1"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 27).Value = "snNum2"
        Me.sprSd_수납완료.ColumnHeader.Cells.Get(0, 28).Value = "snAuto"
        Me.sprSd_수납완료.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSd_수납완료.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납완료.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSd_수납완료.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprSd_수납완료.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납완료.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprSd_수납완료.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprSd_수납완료.Columns.Get(0).Label = "수납금액"
        Me.sprSd_수납완료.Columns.Get(0).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(0).Tag = "수납금액"
        Me.sprSd_수납완료.Columns.Get(0).Width = 86.0!
        Me.sprSd_수납완료.Columns.Get(1).Label = "수진자명"
        Me.sprSd_수납완료.Columns.Get(1).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납완료.Columns.Get(1).Tag = "수진자명"
        Me.sprSd_수납완료.Columns.Get(1).Width = 65.0!
        Me.sprSd_수납완료.Columns.Get(2).Label = "차트번호"
        Me.sprSd_수납완료.Columns.Get(2).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(2).Tag = "차트번호"
        Me.sprSd_수납완료.Columns.Get(2).Width = 68.0!
        Me.sprSd_수납완료.Columns.Get(3).Label = "유형"
        Me.sprSd_수납완료.Columns.Get(3).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(3).Tag = "유형"
        Me.sprSd_수납완료.Columns.Get(3).Width = 33.0!
        Me.sprSd_수납완료.Columns.Get(4).CellType = TextCellType72
        Me.sprSd_수납완료.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSd_수납완료.Columns.Get(4).Label = "성별/나이"
        Me.sprSd_수납완료.Columns.Get(4).Tag = "성별나이"
        Me.sprSd_수납완료.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSd_수납완료.Columns.Get(5).Label = "수납구분"
        Me.sprSd_수납완료.Columns.Get(5).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(5).Tag = "수납구분"
        Me.sprSd_수납완료.Columns.Get(5).Width = 75.0!
        TextCellType73.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Me.sprSd_수납완료.Columns.Get(6).CellType = TextCellType73
        Me.sprSd_수납완료.Columns.Get(6).Label = "생년월일"
        Me.sprSd_수납완료.Columns.Get(6).Locked = True
        Me.sprSd_수납완료.Columns.Get(6).Tag = "생년월일"
        Me.sprSd_수납완료.Columns.Get(6).Width = 75.0!
        Me.sprSd_수납완료.Columns.Get(7).Label = "할인금액"
        Me.sprSd_수납완료.Columns.Get(7).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(7).Tag = "할인금액"
        Me.sprSd_수납완료.Columns.Get(7).Width = 75.0!
        Me.sprSd_수납완료.Columns.Get(8).Label = "할인사유"
        Me.sprSd_수납완료.Columns.Get(8).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납완료.Columns.Get(8).Tag = "할인사유"
        Me.sprSd_수납완료.Columns.Get(8).Width = 111.0!
        Me.sprSd_수납완료.Columns.Get(9).Label = "미수금"
        Me.sprSd_수납완료.Columns.Get(9).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(9).Tag = "미수금"
        Me.sprSd_수납완료.Columns.Get(9).Width = 78.0!
        Me.sprSd_수납완료.Columns.Get(10).Label = "미수사유"
        Me.sprSd_수납완료.Columns.Get(10).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납완료.Columns.Get(10).Tag = "미수사유"
        Me.sprSd_수납완료.Columns.Get(10).Width = 110.0!
        Me.sprSd_수납완료.Columns.Get(11).Label = "기수납액"
        Me.sprSd_수납완료.Columns.Get(11).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(11).Tag = "기수납액"
        Me.sprSd_수납완료.Columns.Get(11).Width = 76.0!
        Me.sprSd_수납완료.Columns.Get(12).Label = "본인부담"
        Me.sprSd_수납완료.Columns.Get(12).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(12).Tag = "본인부담"
        Me.sprSd_수납완료.Columns.Get(12).Width = 77.0!
        Me.sprSd_수납완료.Columns.Get(13).Label = "수납인"
        Me.sprSd_수납완료.Columns.Get(13).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납완료.Columns.Get(13).Tag = "수납인"
        Me.sprSd_수납완료.Columns.Get(14).Label = "마감구분"
        Me.sprSd_수납완료.Columns.Get(14).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(14).Tag = "마감구분"
        Me.sprSd_수납완료.Columns.Get(15).Label = "진료실"
        Me.sprSd_수납완료.Columns.Get(15).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(15).Tag = "진료실"
        Me.sprSd_수납완료.Columns.Get(15).Width = 68.0!
        Me.sprSd_수납완료.Columns.Get(16).Label = "사업구분"
        Me.sprSd_수납완료.Columns.Get(16).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(16).Tag = "사업구분"
        Me.sprSd_수납완료.Columns.Get(17).Label = "외입"
        Me.sprSd_수납완료.Columns.Get(17).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(17).Tag = "외입"
        Me.sprSd_수납완료.Columns.Get(17).Width = 62.0!
        Me.sprSd_수납완료.Columns.Get(18).Label = "총금액"
        Me.sprSd_수납완료.Columns.Get(18).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(18).Tag = "총금액"
        Me.sprSd_수납완료.Columns.Get(18).Width = 76.0!
        Me.sprSd_수납완료.Columns.Get(19).Label = "청구금액"
        Me.sprSd_수납완료.Columns.Get(19).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(19).Tag = "청구금액"
        Me.sprSd_수납완료.Columns.Get(19).Width = 76.0!
        Me.sprSd_수납완료.Columns.Get(20).Label = "비급여액"
        Me.sprSd_수납완료.Columns.Get(20).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(20).Tag = "비급여액"
        Me.sprSd_수납완료.Columns.Get(20).Width = 75.0!
        Me.sprSd_수납완료.Columns.Get(21).Label = "수납일자"
        Me.sprSd_수납완료.Columns.Get(21).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(21).Tag = "수납일자"
        Me.sprSd_수납완료.Columns.Get(21).Width = 76.0!
        Me.sprSd_수납완료.Columns.Get(22).Label = "UserName"
        Me.sprSd_수납완료.Columns.Get(22).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납완료.Columns.Get(22).Tag = "username"
        Me.sprSd_수납완료.Columns.Get(22).Width = 77.0!
        Me.sprSd_수납완료.Columns.Get(23).Label = "과목"
        Me.sprSd_수납완료.Columns.Get(23).StyleName = "Static1349636130715489192252"
        Me.sprSd_수납완료.Columns.Get(23).Tag = "과목"
        Me.sprSd_수납완료.Columns.Get(23).Width = 40.0!
        Me.sprSd_수납완료.Columns.Get(24).Label = "수납시간"
        Me.sprSd_수납완료.Columns.Get(24).StyleName = "Static1385636130715489192252"
        Me.sprSd_수납완료.Columns.Get(24).Tag = "수납시간"
        Me.sprSd_수납완료.Columns.Get(24).Width = 72.0!
        Me.sprSd_수납완료.Columns.Get(25).Label = "장애인의료"
        Me.sprSd_수납완료.Columns.Get(25).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(25).Tag = "장애인의료"
        Me.sprSd_수납완료.Columns.Get(25).Width = 66.0!
        Me.sprSd_수납완료.Columns.Get(26).Label = "snNum1"
        Me.sprSd_수납완료.Columns.Get(26).StyleName = "Static3887636130715490128254"
        Me.sprSd_수납완료.Columns.Get(26).Tag = "snnum1"
        Me.sprSd_수납완료.Columns.Get(27).Label = "snNum2"
        Me.sprSd_수납완료.Columns.Get(27).Tag = "snnum2"
        Me.sprSd_수납완료.Columns.Get(28).Label = "snAuto"
        Me.sprSd_수납완료.Columns.Get(28).StyleName = "Static1302636130715489192252"
        Me.sprSd_수납완료.Columns.Get(28).Tag = "snauto"
        Me.sprSd_수납완료.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납완료.DefaultStyle.Locked = False
        Me.sprSd_수납완료.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSd_수납완료.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSd_수납완료.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납완료.FilterBar.DefaultStyle.Locked = False
        Me.sprSd_수납완료.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprSd_수납완료.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납완료.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납완료.FilterBarHeaderStyle.Locked = False
        Me.sprSd_수납완료.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprSd_수납완료.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납완료.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSd_수납완료.Protect = True
        Me.sprSd_수납완료.RowHeader.Columns.Default.Resizable = False
        Me.sprSd_수납완료.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납완료.RowHeader.DefaultStyle.Locked = False
        Me.sprSd_수납완료.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprSd_수납완료.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납완료.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSd_수납완료.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSd_수납완료.SheetCornerStyle.Locked = False
        Me.sprSd_수납완료.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprSd_수납완료.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSd_수납완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtsdChart
        '
        '
        '
        '
        Me.txtsdChart.Border.Class = "TextBoxBorder"
        Me.txtsdChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsdChart.Location = New System.Drawing.Point(122, 6)
        Me.txtsdChart.Name = "txtsdChart"
        Me.txtsdChart.PreventEnterBeep = True
        Me.txtsdChart.Size = New System.Drawing.Size(71, 21)
        Me.txtsdChart.TabIndex = 12
        Me.txtsdChart.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuSee})
        Me.MenuBar.Location = New System.Drawing.Point(273, 314)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(282, 25)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuBar.TabIndex = 112
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'mnuSee
        '
        Me.mnuSee.AutoExpandOnClick = True
        Me.mnuSee.Name = "mnuSee"
        Me.mnuSee.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuSOrder, Me.mnuSSunap, Me.mnuSYongPrint, Me.mnuSCherPrint, Me.mnuYk, Me.mnuPinfo})
        Me.mnuSee.Text = "보기"
        '
        'mnuSOrder
        '
        Me.mnuSOrder.Name = "mnuSOrder"
        Me.mnuSOrder.Text = "처방내역보기"
        '
        'mnuSSunap
        '
        Me.mnuSSunap.Name = "mnuSSunap"
        Me.mnuSSunap.Text = "수납내역변경"
        '
        'mnuSYongPrint
        '
        Me.mnuSYongPrint.BeginGroup = True
        Me.mnuSYongPrint.Name = "mnuSYongPrint"
        Me.mnuSYongPrint.Tag = "1"
        Me.mnuSYongPrint.Text = "영수증재출력"
        '
        'mnuSCherPrint
        '
        Me.mnuSCherPrint.Name = "mnuSCherPrint"
        Me.mnuSCherPrint.Tag = "2"
        Me.mnuSCherPrint.Text = "처방전재출력"
        '
        'mnuYk
        '
        Me.mnuYk.BeginGroup = True
        Me.mnuYk.Name = "mnuYk"
        Me.mnuYk.Text = "예약"
        '
        'mnuPinfo
        '
        Me.mnuPinfo.Name = "mnuPinfo"
        Me.mnuPinfo.Text = "환자정보보기"
        '
        'pnlNNN
        '
        Me.pnlNNN.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlNNN.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlNNN.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlNNN.Controls.Add(Me.sprJy)
        Me.pnlNNN.Controls.Add(Me.pnlT)
        Me.pnlNNN.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlNNN.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlNNN.Location = New System.Drawing.Point(334, 0)
        Me.pnlNNN.Name = "pnlNNN"
        Me.pnlNNN.Size = New System.Drawing.Size(379, 385)
        Me.pnlNNN.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlNNN.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlNNN.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlNNN.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlNNN.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlNNN.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlNNN.Style.GradientAngle = 90
        Me.pnlNNN.TabIndex = 117
        Me.pnlNNN.Text = "PanelEx2"
        '
        'sprJy
        '
        Me.sprJy.AccessibleDescription = "sprJy, Sheet1"
        Me.sprJy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprJy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJy.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJy.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer5.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer5.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJy.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprJy.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprJy.Location = New System.Drawing.Point(0, 25)
        Me.sprJy.Name = "sprJy"
        NamedStyle151.BackColor = System.Drawing.Color.Empty
        NamedStyle151.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle151.ForeColor = System.Drawing.Color.Empty
        NamedStyle151.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle151.Parent = "DataAreaDefault"
        NamedStyle151.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle152.BackColor = System.Drawing.Color.Empty
        NamedStyle152.ForeColor = System.Drawing.Color.Empty
        NamedStyle152.Parent = "DataAreaDefault"
        NamedStyle153.BackColor = System.Drawing.Color.Empty
        TextCellType76.Static = True
        NamedStyle153.CellType = TextCellType76
        NamedStyle153.ForeColor = System.Drawing.Color.Empty
        NamedStyle153.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle153.Renderer = TextCellType76
        NamedStyle153.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle154.BackColor = System.Drawing.Color.Empty
        TextCellType77.Static = True
        NamedStyle154.CellType = TextCellType77
        NamedStyle154.ForeColor = System.Drawing.Color.Empty
        NamedStyle154.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle154.Locked = False
        NamedStyle154.Renderer = TextCellType77
        NamedStyle154.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle155.BackColor = System.Drawing.Color.Empty
        TextCellType78.Static = True
        NamedStyle155.CellType = TextCellType78
        NamedStyle155.ForeColor = System.Drawing.Color.Empty
        NamedStyle155.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle155.Renderer = TextCellType78
        NamedStyle155.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle151, NamedStyle152, NamedStyle153, NamedStyle154, NamedStyle155})
        Me.sprJy.RetainSelectionBlock = False
        Me.sprJy.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJy_Sheet1})
        Me.sprJy.Size = New System.Drawing.Size(379, 360)
        Me.sprJy.TabIndex = 9
        Me.sprJy.TabStripInsertTab = False
        Me.sprJy.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprJy.TabStripRatio = 0.6R
        TipAppearance5.BackColor = System.Drawing.SystemColors.Info
        TipAppearance5.Font = New System.Drawing.Font("돋움", 8.0!)
        TipAppearance5.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprJy.TextTipAppearance = TipAppearance5
        Me.sprJy.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJy.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer6.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer6.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprJy.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        '
        'sprJy_Sheet1
        '
        Me.sprJy_Sheet1.Reset()
        Me.sprJy_Sheet1.SheetName = "Sheet1"
        '분할 윈도우 속성을 명령줄에 수동으로 추가하지 마십시오.
        Me.sprJy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1

        '수식을 수정하거나 추가하려면 수식을 선택하고 수식 모음을 사용하십시오.
        Me.sprJy_Sheet1.ColumnCount = 5
        Me.sprJy_Sheet1.RowCount = 0
        Me.sprJy_Sheet1.ActiveColumnIndex = -1
        Me.sprJy_Sheet1.ActiveRowIndex = -1
        Me.sprJy_Sheet1.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.sprJy_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "예"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "일투"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "총투"
        Me.sprJy_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprJy_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprJy_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprJy_Sheet1.Columns.Get(0).StyleName = "Static1089636141937599785211"
        Me.sprJy_Sheet1.Columns.Get(0).Width = 67.0!
        Me.sprJy_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprJy_Sheet1.Columns.Get(1).StyleName = "Static1089636141937599785211"
        Me.sprJy_Sheet1.Columns.Get(1).Width = 186.0!
        Me.sprJy_Sheet1.Columns.Get(2).Label = "예"
        Me.sprJy_Sheet1.Columns.Get(2).StyleName = "Static1161636141937599785211"
        Me.sprJy_Sheet1.Columns.Get(2).Width = 24.0!
        Me.sprJy_Sheet1.Columns.Get(3).Label = "일투"
        Me.sprJy_Sheet1.Columns.Get(3).StyleName = "Static1197636141937599785211"
        Me.sprJy_Sheet1.Columns.Get(3).Width = 41.0!
        Me.sprJy_Sheet1.Columns.Get(4).Label = "총투"
        Me.sprJy_Sheet1.Columns.Get(4).StyleName = "Static1197636141937599785211"
        Me.sprJy_Sheet1.Columns.Get(4).Width = 37.0!
        Me.sprJy_Sheet1.DefaultStyleName = "Text974636141937599785211"
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJy_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJy_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprJy_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.RowHeader.Visible = False
        Me.sprJy_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.sprJy_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJy_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprJy_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlT
        '
        Me.pnlT.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlT.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlT.Controls.Add(Me.btnEnd2)
        Me.pnlT.Controls.Add(Me.LblName)
        Me.pnlT.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlT.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlT.Location = New System.Drawing.Point(0, 0)
        Me.pnlT.Name = "pnlT"
        Me.pnlT.Size = New System.Drawing.Size(379, 25)
        '
        '
        '
        Me.pnlT.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlT.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlT.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlT.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlT.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlT.Style.GradientAngle = 90
        Me.pnlT.TabIndex = 13
        '
        'btnEnd2
        '
        Me.btnEnd2.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEnd2.ForeColor = System.Drawing.Color.Black
        Me.btnEnd2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnEnd2.Location = New System.Drawing.Point(334, 0)
        Me.btnEnd2.Name = "btnEnd2"
        Me.btnEnd2.Size = New System.Drawing.Size(45, 25)
        Me.btnEnd2.TabIndex = 1
        Me.btnEnd2.Text = "종료"
        Me.btnEnd2.UseVisualStyleBackColor = True
        '
        'LblName
        '
        Me.LblName.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.LblName.ForeColor = System.Drawing.Color.Black
        Me.LblName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblName.Location = New System.Drawing.Point(0, 0)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(378, 25)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "Label1"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlSd
        '
        Me.PnlSd.AutoScroll = True
        Me.PnlSd.Location = New System.Drawing.Point(36, 301)
        Me.PnlSd.Name = "PnlSd"
        Me.PnlSd.Size = New System.Drawing.Size(10, 40)
        Me.PnlSd.TabIndex = 10
        Me.PnlSd.Visible = False
        '
        'frmSprSd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 385)
        Me.Controls.Add(Me.txtsdChart)
        Me.Controls.Add(Me.pnlNNN)
        Me.Controls.Add(Me.PnlSd)
        Me.Controls.Add(Me.pnlSn)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.sprSd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSprSd"
        Me.Text = "frmSprSd"
        Me.pnlSn.ResumeLayout(False)
        Me.pnlSn.PerformLayout()
        CType(Me.sprSunap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSunap_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSd_수납대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSd_수납완료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNNN.ResumeLayout(False)
        CType(Me.sprJy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJy_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlT.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
