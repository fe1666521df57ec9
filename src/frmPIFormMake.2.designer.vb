Partial Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim flatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim namedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color930636316731557475684", "DataAreaDefault")
        Dim namedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1042636316731557475684", "DataAreaDefault")
        Dim textCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim tipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim flatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPIFormMake))
        Dim inputMap9 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputMap10 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputMap11 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputMap12 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputMap13 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        Dim inputMap14 As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap()
        '
        'btColAdd
        '
        Me.btColAdd.Icon = CType(resources.GetObject("btColAdd.Icon"), System.Drawing.Icon)
        Me.btColAdd.Name = "btColAdd"
        Me.btColAdd.Text = "ButtonItem14"
        Me.btColAdd.Tooltip = "열추가"
        '
        'btRowDel
        '
        Me.btRowDel.Icon = CType(resources.GetObject("btRowDel.Icon"), System.Drawing.Icon)
        Me.btRowDel.Name = "btRowDel"
        Me.btRowDel.Text = "ButtonItem15"
        Me.btRowDel.Tooltip = "행삭제"
        '
        'btColDel
        '
        Me.btColDel.Icon = CType(resources.GetObject("btColDel.Icon"), System.Drawing.Icon)
        Me.btColDel.Name = "btColDel"
        Me.btColDel.Text = "ButtonItem16"
        Me.btColDel.Tooltip = "열삭제"
        '
        'btRowHeight
        '
        Me.btRowHeight.Icon = CType(resources.GetObject("btRowHeight.Icon"), System.Drawing.Icon)
        Me.btRowHeight.Name = "btRowHeight"
        Me.btRowHeight.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btMaxRows})
        Me.btRowHeight.Text = "ButtonItem17"
        Me.btRowHeight.Tooltip = "행높이"
        '
        'btMaxRows
        '
        Me.btMaxRows.Name = "btMaxRows"
        Me.btMaxRows.Text = "MaxRows"
        '
        'btColWidth
        '
        Me.btColWidth.Icon = CType(resources.GetObject("btColWidth.Icon"), System.Drawing.Icon)
        Me.btColWidth.Name = "btColWidth"
        Me.btColWidth.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btMaxCols})
        Me.btColWidth.Text = "ButtonItem19"
        Me.btColWidth.Tooltip = "열너비"
        '
        'btMaxCols
        '
        Me.btMaxCols.Name = "btMaxCols"
        Me.btMaxCols.Text = "MaxCols"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Icon = CType(resources.GetObject("ButtonItem21.Icon"), System.Drawing.Icon)
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btLeftLine, Me.btRightLine, Me.btTopLine, Me.btBottomLine, Me.btOutLine})
        Me.ButtonItem21.Text = "ButtonItem21"
        '
        'btLeftLine
        '
        Me.btLeftLine.Name = "btLeftLine"
        Me.btLeftLine.Text = "Left"
        '
        'btRightLine
        '
        Me.btRightLine.Name = "btRightLine"
        Me.btRightLine.Text = "Right"
        '
        'btTopLine
        '
        Me.btTopLine.Name = "btTopLine"
        Me.btTopLine.Text = "Top"
        '
        'btBottomLine
        '
        Me.btBottomLine.Name = "btBottomLine"
        Me.btBottomLine.Text = "Bottom"
        '
        'btOutLine
        '
        Me.btOutLine.Name = "btOutLine"
        Me.btOutLine.Text = "OutLine"
        '
        'cmbBorder
        '
        Me.cmbBorder.DropDownHeight = 107
        Me.cmbBorder.ItemHeight = 18
        Me.cmbBorder.Name = "cmbBorder"
        '
        'ButtonItem27
        '
        Me.ButtonItem27.Icon = CType(resources.GetObject("ButtonItem27.Icon"), System.Drawing.Icon)
        Me.ButtonItem27.Name = "ButtonItem27"
        Me.ButtonItem27.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btLeftLineDel, Me.btRightLineDel, Me.btTopLineDel, Me.btBottomLineDel, Me.btOutLineDel})
        Me.ButtonItem27.Text = "ButtonItem27"
        '
        'btLeftLineDel
        '
        Me.btLeftLineDel.Name = "btLeftLineDel"
        Me.btLeftLineDel.Text = "Left"
        '
        'btRightLineDel
        '
        Me.btRightLineDel.Name = "btRightLineDel"
        Me.btRightLineDel.Text = "Right"
        '
        'btTopLineDel
        '
        Me.btTopLineDel.Name = "btTopLineDel"
        Me.btTopLineDel.Text = "Top"
        '
        'btBottomLineDel
        '
        Me.btBottomLineDel.Name = "btBottomLineDel"
        Me.btBottomLineDel.Text = "Bottom"
        '
        'btOutLineDel
        '
        Me.btOutLineDel.Name = "btOutLineDel"
        Me.btOutLineDel.Text = "OutLine"
        '
        'LabelItem1
        '
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "    "
        '
        'btnTextBox
        '
        Me.btnTextBox.Icon = CType(resources.GetObject("btnTextBox.Icon"), System.Drawing.Icon)
        Me.btnTextBox.Name = "btnTextBox"
        Me.btnTextBox.Tag = "TEXT"
        Me.btnTextBox.Text = "ButtonItem46"
        Me.btnTextBox.Tooltip = "Text Box(ALT+N)"
        '
        'btnTextArea
        '
        Me.btnTextArea.Icon = CType(resources.GetObject("btnTextArea.Icon"), System.Drawing.Icon)
        Me.btnTextArea.Name = "btnTextArea"
        Me.btnTextArea.Tag = "TEXTAREA"
        Me.btnTextArea.Text = "ButtonItem47"
        Me.btnTextArea.Tooltip = "Text Area Box(ALT+M)"
        '
        'btnCheckBox
        '
        Me.btnCheckBox.Icon = CType(resources.GetObject("btnCheckBox.Icon"), System.Drawing.Icon)
        Me.btnCheckBox.Name = "btnCheckBox"
        Me.btnCheckBox.Tag = "CHECK"
        Me.btnCheckBox.Text = "ButtonItem48"
        Me.btnCheckBox.Tooltip = "Check Box(ALT+,)"
        '
        'btnImage
        '
        Me.btnImage.Icon = CType(resources.GetObject("btnImage.Icon"), System.Drawing.Icon)
        Me.btnImage.Name = "btnImage"
        Me.btnImage.Tag = "IMAGE"
        Me.btnImage.Text = "ButtonItem49"
        Me.btnImage.Tooltip = "(ALT+.)"
        '
        'btnComboBox
        '
        Me.btnComboBox.Image = CType(resources.GetObject("btnComboBox.Image"), System.Drawing.Image)
        Me.btnComboBox.Name = "btnComboBox"
        Me.btnComboBox.SymbolSize = 13.0!
        Me.btnComboBox.Tag = "COMBO"
        '
        'btnAttibuteClear
        '
        Me.btnAttibuteClear.Name = "btnAttibuteClear"
        Me.btnAttibuteClear.Symbol = ChrW(&HF014)
        Me.btnAttibuteClear.SymbolColor = System.Drawing.Color.Red
        Me.btnAttibuteClear.SymbolSize = 14.0!
        Me.btnAttibuteClear.Tooltip = "Attribute제거"
        '
        'sprForm
        '
        Me.sprForm.AccessibleDescription = "sprForm, Sheet1, Row 0, Column 0"
        Me.sprForm.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprForm.EditModeReplace = True
        Me.sprForm.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForm.HorizontalScrollBar.Name = ""
        flatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        flatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        flatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        flatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprForm.HorizontalScrollBar.Renderer = flatScrollBarRenderer2
        Me.sprForm.Location = New System.Drawing.Point(0, 70)
        Me.sprForm.Name = "sprForm"
        namedStyle23.BackColor = System.Drawing.Color.Empty
        namedStyle23.Font = New System.Drawing.Font("돋움", 9.0!)
        namedStyle23.ForeColor = System.Drawing.Color.Empty
        namedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle23.Parent = "DataAreaDefault"
        namedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle24.BackColor = System.Drawing.Color.Empty
        namedStyle24.CellType = textCellType2
        namedStyle24.Font = New System.Drawing.Font("돋움", 9.0!)
        namedStyle24.ForeColor = System.Drawing.Color.Empty
        namedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        namedStyle24.Locked = False
        namedStyle24.Parent = "DataAreaDefault"
        namedStyle24.Renderer = textCellType2
        namedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprForm.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle23, namedStyle24})
        Me.sprForm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForm_Sheet1})
        Me.sprForm.Size = New System.Drawing.Size(823, 830)
        Me.sprForm.TabIndex = 442
        Me.sprForm.TabStripRatio = 0.6R
        tipAppearance2.BackColor = System.Drawing.SystemColors.Info
        tipAppearance2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        tipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprForm.TextTipAppearance = tipAppearance2
        Me.sprForm.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForm.VerticalScrollBar.Name = ""
        flatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        flatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        flatScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        flatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprForm.VerticalScrollBar.Renderer = flatScrollBarRenderer3
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputMap9.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        Me.sprForm.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.Normal, inputMap9)
        inputMap10.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputMap10.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        Me.sprForm.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.ReadOnly, inputMap10)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        inputMap11.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        Me.sprForm.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.RowMode, inputMap11)
        inputMap12.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        Me.sprForm.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.Normal, inputMap12)
        inputMap13.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inputMap13.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        Me.sprForm.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.ReadOnly, inputMap13)
        inputMap14.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        Me.sprForm.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.RowMode, inputMap14)
        '
        'sprForm_Sheet1
        '
        Me.sprForm_Sheet1.Reset()
        Me.sprForm_Sheet1.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprForm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprForm_Sheet1.ColumnCount = 50
        Me.sprForm_Sheet1.RowCount = 55
        Me.sprForm_Sheet1.Cells.Get(0, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(0, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(1, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(2, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(3, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(4, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(5, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(6, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(7, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(8, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(9, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 34).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 35).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 36).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 37).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 38).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 39).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 40).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 41).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 42).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 43).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 44).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 45).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 46).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 47).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 48).Value = ""
        Me.sprForm_Sheet1.Cells.Get(10, 49).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 0).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 1).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 2).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 3).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 4).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 5).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 6).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 7).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 8).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 9).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 10).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 11).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 12).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 13).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 14).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 15).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 16).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 17).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 18).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 19).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 20).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 21).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 22).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 23).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 24).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 25).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 26).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 27).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 28).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 29).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 30).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 31).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 32).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 33).Value = ""
        Me.sprForm_Sheet1.Cells.Get(11, 34).Value = ""

    End Sub
 
End Class
