<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPIInfoViewer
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
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1117636325327214524093", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1641636325327214544095", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2022636325327214704104")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font2096636325327214724105")
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2114636325327214734105")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font2317636325327214894115")
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font2479636325327215024122")
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2497636325327215034123")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty1942636325327215504150")
        Dim EmptyCellType1 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPIInfoViewer))
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1964636325327215514150")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1998636325327215534151")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2060636325327215584154")
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font2130636325327215624156")
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2262636325327215714162")
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty3447636325327215834168")
        Dim EmptyCellType2 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty950636325327216014179")
        Dim EmptyCellType3 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty2157636325327216174188")
        Dim EmptyCellType4 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty3379636325327216324196")
        Dim EmptyCellType5 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty950636325327216494206")
        Dim EmptyCellType6 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty2161636325327216644215")
        Dim EmptyCellType7 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty1942636325327216924231")
        Dim EmptyCellType8 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1964636325327216934231")
        Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1998636325327216954232")
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2060636325327216984234")
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty3282636325327217194246")
        Dim EmptyCellType9 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle26 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static3545636325327217364256")
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle27 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty1942636325327217614270")
        Dim EmptyCellType10 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle28 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1964636325327217654272")
        Dim NamedStyle29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1998636325327217674274")
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2061636325327217694275")
        Dim NamedStyle31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty3283636325327217864285")
        Dim EmptyCellType11 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle32 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty2219636325327218454318")
        Dim EmptyCellType12 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle33 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2241636325327218464319")
        Dim NamedStyle34 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2275636325327218484320")
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle35 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2332636325327218504321")
        Dim NamedStyle36 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty3554636325327218684331")
        Dim EmptyCellType13 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle37 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static18636325327219004350")
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle38 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static98636325327219044352")
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle39 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1003636325327219634386")
        Dim NamedStyle40 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1037636325327219644386")
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle41 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1138636325327219704390")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle42 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty1176636325327219724391")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim EmptyCellType14 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle43 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1399636325327219874399")
        Dim NamedStyle44 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1521636325327219934403")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle45 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty1559636325327219954404")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim EmptyCellType15 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle46 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1786636325327220074411")
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle47 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1828636325327220114413")
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle48 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Empty1904636325327220154415")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.WindowFrame, 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {3.0!, 3.0!}, New Single(-1) {}), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim EmptyCellType16 As FarPoint.Win.Spread.CellType.EmptyCellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
        Dim NamedStyle49 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font2134636325327220274422")
        Dim NamedStyle50 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2152636325327220284423")
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim InputMap1 As FarPoint.Win.Spread.InputMap
        Dim InputMap2 As FarPoint.Win.Spread.InputMap
        Dim InputMap3 As FarPoint.Win.Spread.InputMap
        Dim InputMap4 As FarPoint.Win.Spread.InputMap
        Dim InputMap5 As FarPoint.Win.Spread.InputMap
        Dim InputMap6 As FarPoint.Win.Spread.InputMap
        Dim ImageCellType1 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType2 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType3 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType4 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType5 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType6 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType7 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType8 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType9 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType10 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType11 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType12 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.sprConsent = New FarPoint.Win.Spread.FpSpread()
        Me.sprConsent_Sheet1 = New FarPoint.Win.Spread.SheetView()
        InputMap1 = New FarPoint.Win.Spread.InputMap()
        InputMap1.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap2 = New FarPoint.Win.Spread.InputMap()
        InputMap2.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap3 = New FarPoint.Win.Spread.InputMap()
        InputMap3.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap4 = New FarPoint.Win.Spread.InputMap()
        InputMap4.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap5 = New FarPoint.Win.Spread.InputMap()
        InputMap5.Parent = New FarPoint.Win.Spread.InputMap()
        InputMap6 = New FarPoint.Win.Spread.InputMap()
        InputMap6.Parent = New FarPoint.Win.Spread.InputMap()
        CType(Me.sprConsent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprConsent_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(960, 876)
        Me.UserResizeControl1.TabIndex = 350
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(960, 876)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'sprConsent
        '
        Me.sprConsent.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, 개인정보 수집 및 이용 안내"
        Me.sprConsent.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprConsent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprConsent.EditModeReplace = True
        Me.sprConsent.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprConsent.Location = New System.Drawing.Point(0, 0)
        Me.sprConsent.Name = "sprConsent"
        NamedStyle1.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.Static = True
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType2.Static = True
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Bold)
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType3.Static = True
        NamedStyle5.CellType = TextCellType3
        NamedStyle5.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Bold)
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = TextCellType3
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType4.Static = True
        NamedStyle8.CellType = TextCellType4
        NamedStyle8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = TextCellType4
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType1.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType1.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle9.CellType = EmptyCellType1
        NamedStyle9.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Renderer = EmptyCellType1
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle10.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType5.Static = True
        NamedStyle11.CellType = TextCellType5
        NamedStyle11.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Renderer = TextCellType5
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle13.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType6.Static = True
        NamedStyle14.CellType = TextCellType6
        NamedStyle14.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Renderer = TextCellType6
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType2.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType2.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle15.CellType = EmptyCellType2
        NamedStyle15.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Renderer = EmptyCellType2
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType3.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType3.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle16.CellType = EmptyCellType3
        NamedStyle16.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Renderer = EmptyCellType3
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType4.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType4.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle17.CellType = EmptyCellType4
        NamedStyle17.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.Renderer = EmptyCellType4
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType5.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType5.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle18.CellType = EmptyCellType5
        NamedStyle18.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle18.Renderer = EmptyCellType5
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType6.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType6.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle19.CellType = EmptyCellType6
        NamedStyle19.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle19.Renderer = EmptyCellType6
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType7.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType7.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle20.CellType = EmptyCellType7
        NamedStyle20.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle20.Renderer = EmptyCellType7
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType8.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType8.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle21.CellType = EmptyCellType8
        NamedStyle21.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle21.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle21.Renderer = EmptyCellType8
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle22.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType7.Static = True
        NamedStyle23.CellType = TextCellType7
        NamedStyle23.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle23.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle23.Renderer = TextCellType7
        NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle24.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        EmptyCellType9.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType9.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle25.CellType = EmptyCellType9
        NamedStyle25.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle25.Renderer = EmptyCellType9
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType8.Static = True
        NamedStyle26.CellType = TextCellType8
        NamedStyle26.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle26.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle26.Renderer = TextCellType8
        NamedStyle26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType10.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType10.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle27.CellType = EmptyCellType10
        NamedStyle27.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle27.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle27.Renderer = EmptyCellType10
        NamedStyle27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle28.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        NamedStyle28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle28.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType9.Static = True
        NamedStyle29.CellType = TextCellType9
        NamedStyle29.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle29.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle29.Renderer = TextCellType9
        NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle30.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        EmptyCellType11.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType11.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle31.CellType = EmptyCellType11
        NamedStyle31.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle31.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle31.Renderer = EmptyCellType11
        NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        EmptyCellType12.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType12.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle32.CellType = EmptyCellType12
        NamedStyle32.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle32.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle32.Renderer = EmptyCellType12
        NamedStyle32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle33.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        NamedStyle33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle33.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType10.Static = True
        NamedStyle34.CellType = TextCellType10
        NamedStyle34.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        NamedStyle34.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle34.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle34.Renderer = TextCellType10
        NamedStyle34.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        NamedStyle35.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle35.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle35.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        EmptyCellType13.BackgroundImage = New FarPoint.Win.Picture(CType(resources.GetObject("EmptyCellType13.BackgroundImage"), System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        NamedStyle36.CellType = EmptyCellType13
        NamedStyle36.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle36.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle36.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle36.Renderer = EmptyCellType13
        NamedStyle36.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType11.Static = True
        NamedStyle37.CellType = TextCellType11
        NamedStyle37.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle37.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle37.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle37.Renderer = TextCellType11
        NamedStyle37.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType12.Static = True
        NamedStyle38.CellType = TextCellType12
        NamedStyle38.Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        NamedStyle38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle38.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle38.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle38.Renderer = TextCellType12
        NamedStyle38.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(237, Byte), Integer))
        NamedStyle39.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        NamedStyle39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle39.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle39.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle39.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(237, Byte), Integer))
        TextCellType13.Static = True
        NamedStyle40.CellType = TextCellType13
        NamedStyle40.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        NamedStyle40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle40.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle40.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle40.Renderer = TextCellType13
        NamedStyle40.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle41.Border = ComplexBorder1
        NamedStyle41.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle41.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle41.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle41.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle42.Border = ComplexBorder2
        NamedStyle42.CellType = EmptyCellType14
        NamedStyle42.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle42.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle42.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle42.Renderer = EmptyCellType14
        NamedStyle42.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(237, Byte), Integer))
        NamedStyle43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle43.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle43.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle43.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle44.Border = ComplexBorder3
        NamedStyle44.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle44.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle44.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle45.Border = ComplexBorder4
        NamedStyle45.CellType = EmptyCellType15
        NamedStyle45.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle45.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle45.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle45.Renderer = EmptyCellType15
        NamedStyle45.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(237, Byte), Integer))
        TextCellType14.MaxLength = 32000
        TextCellType14.Multiline = True
        TextCellType14.StringTrim = System.Drawing.StringTrimming.EllipsisCharacter
        NamedStyle46.CellType = TextCellType14
        NamedStyle46.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        NamedStyle46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle46.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle46.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle46.Renderer = TextCellType14
        NamedStyle46.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType15.MaxLength = 32000
        TextCellType15.Multiline = True
        TextCellType15.StringTrim = System.Drawing.StringTrimming.EllipsisCharacter
        NamedStyle47.CellType = TextCellType15
        NamedStyle47.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle47.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle47.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle47.Renderer = TextCellType15
        NamedStyle47.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle48.Border = ComplexBorder5
        NamedStyle48.CellType = EmptyCellType16
        NamedStyle48.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        NamedStyle48.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle48.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle48.Renderer = EmptyCellType16
        NamedStyle48.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle49.Font = New System.Drawing.Font("맑은 고딕", 14.0!, System.Drawing.FontStyle.Bold)
        NamedStyle49.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle49.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle49.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType16.Static = True
        NamedStyle50.CellType = TextCellType16
        NamedStyle50.Font = New System.Drawing.Font("맑은 고딕", 14.0!, System.Drawing.FontStyle.Bold)
        NamedStyle50.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle50.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle50.Renderer = TextCellType16
        NamedStyle50.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20, NamedStyle21, NamedStyle22, NamedStyle23, NamedStyle24, NamedStyle25, NamedStyle26, NamedStyle27, NamedStyle28, NamedStyle29, NamedStyle30, NamedStyle31, NamedStyle32, NamedStyle33, NamedStyle34, NamedStyle35, NamedStyle36, NamedStyle37, NamedStyle38, NamedStyle39, NamedStyle40, NamedStyle41, NamedStyle42, NamedStyle43, NamedStyle44, NamedStyle45, NamedStyle46, NamedStyle47, NamedStyle48, NamedStyle49, NamedStyle50})
        Me.sprConsent.RetainSelectionBlock = False
        Me.sprConsent.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprConsent_Sheet1})
        Me.sprConsent.Size = New System.Drawing.Size(960, 876)
        Me.sprConsent.TabIndex = 351
        Me.sprConsent.TabStripRatio = 0.6R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprConsent.TextTipAppearance = TipAppearance1
        Me.sprConsent.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.None)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke("="c), FarPoint.Win.Spread.SpreadActions.StartEditingFormula)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.C, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.V, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardPasteAll)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.X, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCut)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Insert, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ClipboardCut)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Insert, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ClipboardPasteAll)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ShowSubEditor)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.SelectRow)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Z, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Undo)
        InputMap1.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Y, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Redo)
        Me.sprConsent.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.Normal, InputMap1)
        InputMap2.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        InputMap2.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.C, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Insert, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Z, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Undo)
        InputMap2.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Y, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Redo)
        Me.sprConsent.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.ReadOnly, InputMap2)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.None)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.None)
        InputMap3.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.None)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke("="c), FarPoint.Win.Spread.SpreadActions.StartEditingFormula)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ShowSubEditor)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Z, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Undo)
        InputMap3.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Y, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.Redo)
        Me.sprConsent.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.RowMode, InputMap3)
        InputMap4.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnVisual)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnVisual)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousRow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextRow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousColumnVisual)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextColumnVisual)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnVisual)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnVisual)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousRow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToNextRow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousColumnVisual)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToNextColumnVisual)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousPageOfRows)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[Next], System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextPageOfRows)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousPageOfColumns)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[Next], System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextPageOfColumns)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousPageOfRows)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[Next], System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToNextPageOfRows)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousPageOfColumns)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[Next], CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToNextPageOfColumns)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToFirstColumn)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToLastColumn)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToFirstCell)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToLastCell)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToFirstColumn)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.ExtendToLastColumn)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToFirstCell)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToLastCell)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.SelectColumn)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Space, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.SelectSheet)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Escape, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.CancelEditing)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnWrap)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ClearCell)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F3, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.DateTimeNow)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ShowSubEditor)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        InputMap4.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        Me.sprConsent.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.Normal, InputMap4)
        InputMap5.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        InputMap5.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.None)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ScrollToPreviousRow)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ScrollToNextRow)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ScrollToPreviousColumnVisual)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ScrollToNextColumnVisual)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ScrollToPreviousPageOfRows)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[Next], System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ScrollToNextPageOfRows)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ScrollToPreviousPageOfColumns)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[Next], System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ScrollToNextPageOfColumns)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ScrollToFirstColumn)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ScrollToLastColumn)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ScrollToFirstCell)
        InputMap5.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.ScrollToLastCell)
        Me.sprConsent.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.ReadOnly, InputMap5)
        InputMap6.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnVisual)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnVisual)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnVisual)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnVisual)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousRow)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToNextRow)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Left, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToPreviousColumnVisual)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Right, CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)), FarPoint.Win.Spread.SpreadActions.ExtendToNextColumnVisual)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToPreviousPageOfRows)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[Next], System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextPageOfRows)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Prior, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToPreviousPageOfColumns)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[Next], System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToNextPageOfColumns)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToFirstColumn)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToLastColumn)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToFirstCell)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.[End], System.Windows.Forms.Keys.Control), FarPoint.Win.Spread.SpreadActions.MoveToLastCell)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Escape, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.CancelEditing)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnWrap)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ClearCell)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F3, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.DateTimeNow)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.ShowSubEditor)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        InputMap6.Parent.Put(New FarPoint.Win.Spread.Keystroke(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Alt), FarPoint.Win.Spread.SpreadActions.ComboShowList)
        Me.sprConsent.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused, FarPoint.Win.Spread.OperationMode.RowMode, InputMap6)
        '
        'sprConsent_Sheet1
        '
        Me.sprConsent_Sheet1.Reset()
        Me.sprConsent_Sheet1.SheetName = "Sheet1"
        Me.sprConsent_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprConsent_Sheet1.ColumnCount = 11
        Me.sprConsent_Sheet1.RowCount = 36
        Me.sprConsent_Sheet1.Cells.Get(0, 0).ColumnSpan = 10
        Me.sprConsent_Sheet1.Cells.Get(0, 0).StyleName = "Static2114636325327214734105"
        Me.sprConsent_Sheet1.Cells.Get(0, 0).Value = "개인정보 수집 및 이용 안내"
        Me.sprConsent_Sheet1.Cells.Get(0, 1).StyleName = "Font2096636325327214724105"
        Me.sprConsent_Sheet1.Cells.Get(0, 2).StyleName = "Font2096636325327214724105"
        Me.sprConsent_Sheet1.Cells.Get(0, 3).StyleName = "Font2096636325327214724105"
        Me.sprConsent_Sheet1.Cells.Get(0, 4).StyleName = "Font2096636325327214724105"
        Me.sprConsent_Sheet1.Cells.Get(0, 5).StyleName = "Font2096636325327214724105"
        Me.sprConsent_Sheet1.Cells.Get(0, 6).StyleName = "Font2096636325327214724105"
        Me.sprConsent_Sheet1.Cells.Get(0, 8).StyleName = "Font2096636325327214724105"
        Me.sprConsent_Sheet1.Cells.Get(0, 9).StyleName = "Font2096636325327214724105"
        Me.sprConsent_Sheet1.Cells.Get(1, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(1, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(1, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(1, 3).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(1, 4).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(1, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(1, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(1, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(1, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(2, 0).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(2, 1).ColumnSpan = 9
        Me.sprConsent_Sheet1.Cells.Get(2, 1).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(2, 1).Value = "본원은「정보통신망 이용촉진 및 정보보호 등에 관한 법률」에 의거하여"
        Me.sprConsent_Sheet1.Cells.Get(2, 2).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(2, 3).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(2, 4).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(2, 5).StyleName = "Font2479636325327215024122"
        Me.sprConsent_Sheet1.Cells.Get(2, 6).StyleName = "Font2479636325327215024122"
        Me.sprConsent_Sheet1.Cells.Get(2, 8).StyleName = "Font2479636325327215024122"
        Me.sprConsent_Sheet1.Cells.Get(2, 9).StyleName = "Font2479636325327215024122"
        Me.sprConsent_Sheet1.Cells.Get(3, 0).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(3, 1).ColumnSpan = 9
        Me.sprConsent_Sheet1.Cells.Get(3, 1).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(3, 1).Value = "개인정보를 수집·이용함에 있어 동의를 받고 있습니다."
        Me.sprConsent_Sheet1.Cells.Get(3, 2).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(3, 3).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(3, 4).StyleName = "Static2497636325327215034123"
        Me.sprConsent_Sheet1.Cells.Get(3, 5).StyleName = "Font2479636325327215024122"
        Me.sprConsent_Sheet1.Cells.Get(3, 6).StyleName = "Font2479636325327215024122"
        Me.sprConsent_Sheet1.Cells.Get(3, 8).StyleName = "Font2479636325327215024122"
        Me.sprConsent_Sheet1.Cells.Get(3, 9).StyleName = "Font2479636325327215024122"
        Me.sprConsent_Sheet1.Cells.Get(4, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(4, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(4, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(4, 3).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(4, 4).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(4, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(4, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(4, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(4, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(5, 0).StyleName = "Font2317636325327214894115"
        ImageCellType1.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType1.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType1.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(5, 1).CellType = ImageCellType1
        Me.sprConsent_Sheet1.Cells.Get(5, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(5, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(5, 1).Value = resources.GetObject("resource.Value")
        Me.sprConsent_Sheet1.Cells.Get(5, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(5, 2).ColumnSpan = 8
        Me.sprConsent_Sheet1.Cells.Get(5, 2).StyleName = "Static1998636325327215534151"
        Me.sprConsent_Sheet1.Cells.Get(5, 2).Value = " 개인정보 수집·이용 목적"
        Me.sprConsent_Sheet1.Cells.Get(5, 3).StyleName = "Color1964636325327215514150"
        Me.sprConsent_Sheet1.Cells.Get(5, 4).StyleName = "Color1964636325327215514150"
        Me.sprConsent_Sheet1.Cells.Get(5, 5).StyleName = "Font2130636325327215624156"
        Me.sprConsent_Sheet1.Cells.Get(5, 6).StyleName = "Font2130636325327215624156"
        Me.sprConsent_Sheet1.Cells.Get(5, 8).StyleName = "Font2130636325327215624156"
        Me.sprConsent_Sheet1.Cells.Get(5, 9).StyleName = "Font2130636325327215624156"
        Me.sprConsent_Sheet1.Cells.Get(6, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(6, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(6, 2).ColumnSpan = 8
        Me.sprConsent_Sheet1.Cells.Get(6, 2).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(6, 2).Value = "귀하의 소중한 개인정보는 진료 및 아래 목적으로 사용됩니다."
        Me.sprConsent_Sheet1.Cells.Get(6, 3).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(6, 4).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(6, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(6, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(6, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(6, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(7, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(7, 1).StyleName = "Font2317636325327214894115"
        ImageCellType2.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType2.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType2.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(7, 2).CellType = ImageCellType2
        Me.sprConsent_Sheet1.Cells.Get(7, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(7, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(7, 2).Value = resources.GetObject("resource.Value1")
        Me.sprConsent_Sheet1.Cells.Get(7, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(7, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(7, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(7, 3).Value = "진료 및 입원, 검진예약, 예약조회 및 기타 진료서비스 이용에 따른 본인 확인"
        Me.sprConsent_Sheet1.Cells.Get(7, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(7, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(7, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(7, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(7, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(8, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(8, 1).StyleName = "Font2317636325327214894115"
        ImageCellType3.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType3.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType3.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(8, 2).CellType = ImageCellType3
        Me.sprConsent_Sheet1.Cells.Get(8, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(8, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(8, 2).Value = resources.GetObject("resource.Value2")
        Me.sprConsent_Sheet1.Cells.Get(8, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(8, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(8, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(8, 3).Value = "진료예약 및 검사예약 일정에 대한 고지 서비스"
        Me.sprConsent_Sheet1.Cells.Get(8, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(8, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(8, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(8, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(8, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(9, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(9, 1).StyleName = "Font2317636325327214894115"
        ImageCellType4.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType4.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType4.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(9, 2).CellType = ImageCellType4
        Me.sprConsent_Sheet1.Cells.Get(9, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(9, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(9, 2).Value = resources.GetObject("resource.Value3")
        Me.sprConsent_Sheet1.Cells.Get(9, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(9, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(9, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(9, 3).Value = "진료비계산서·진료비내역서·제증명 및 검진 관련 물품의 발송"
        Me.sprConsent_Sheet1.Cells.Get(9, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(9, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(9, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(9, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(9, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(10, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(10, 1).StyleName = "Font2317636325327214894115"
        ImageCellType5.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType5.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType5.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(10, 2).CellType = ImageCellType5
        Me.sprConsent_Sheet1.Cells.Get(10, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(10, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(10, 2).Value = resources.GetObject("resource.Value4")
        Me.sprConsent_Sheet1.Cells.Get(10, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(10, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(10, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(10, 3).Value = "진단 및 치료를 위한 진료서비스와 진료비 청구, 수납, 환급등의 원무 서비스 제공"
        Me.sprConsent_Sheet1.Cells.Get(10, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(10, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(10, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(10, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(10, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(11, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(11, 1).StyleName = "Font2317636325327214894115"
        ImageCellType6.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType6.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType6.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(11, 2).CellType = ImageCellType6
        Me.sprConsent_Sheet1.Cells.Get(11, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(11, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(11, 2).Value = resources.GetObject("resource.Value5")
        Me.sprConsent_Sheet1.Cells.Get(11, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(11, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(11, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(11, 3).Value = "온라인 수탁검사 및 임상시험심사를 위한 기초 자료"
        Me.sprConsent_Sheet1.Cells.Get(11, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(11, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(11, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(11, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(11, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(12, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(12, 1).StyleName = "Font2317636325327214894115"
        ImageCellType7.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType7.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType7.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(12, 2).CellType = ImageCellType7
        Me.sprConsent_Sheet1.Cells.Get(12, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(12, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(12, 2).Value = resources.GetObject("resource.Value6")
        Me.sprConsent_Sheet1.Cells.Get(12, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(12, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(12, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(12, 3).Value = "기타 진료와 관련된 서비스"
        Me.sprConsent_Sheet1.Cells.Get(12, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(12, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(12, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(12, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(12, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(13, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(13, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(13, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(13, 3).ColumnSpan = 2
        Me.sprConsent_Sheet1.Cells.Get(13, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(13, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(13, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(13, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(13, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(13, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(14, 0).StyleName = "Font2317636325327214894115"
        ImageCellType8.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType8.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType8.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(14, 1).CellType = ImageCellType8
        Me.sprConsent_Sheet1.Cells.Get(14, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(14, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(14, 1).Value = resources.GetObject("resource.Value7")
        Me.sprConsent_Sheet1.Cells.Get(14, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(14, 2).ColumnSpan = 8
        Me.sprConsent_Sheet1.Cells.Get(14, 2).StyleName = "Static1998636325327216954232"
        Me.sprConsent_Sheet1.Cells.Get(14, 2).Value = " 수집하는 개인정보의 항목"
        Me.sprConsent_Sheet1.Cells.Get(14, 3).StyleName = "Color1964636325327216934231"
        Me.sprConsent_Sheet1.Cells.Get(14, 4).StyleName = "Color1964636325327216934231"
        Me.sprConsent_Sheet1.Cells.Get(14, 5).StyleName = "Color1964636325327216934231"
        Me.sprConsent_Sheet1.Cells.Get(14, 6).StyleName = "Color1964636325327216934231"
        Me.sprConsent_Sheet1.Cells.Get(14, 8).StyleName = "Color1964636325327216934231"
        Me.sprConsent_Sheet1.Cells.Get(14, 9).StyleName = "Color1964636325327216934231"
        Me.sprConsent_Sheet1.Cells.Get(15, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(15, 1).StyleName = "Font2317636325327214894115"
        ImageCellType9.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType9.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType9.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(15, 2).CellType = ImageCellType9
        Me.sprConsent_Sheet1.Cells.Get(15, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(15, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(15, 2).Value = resources.GetObject("resource.Value8")
        Me.sprConsent_Sheet1.Cells.Get(15, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(15, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(15, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(15, 3).Value = "성명, 주민등록번호, 주소, 연락처"
        Me.sprConsent_Sheet1.Cells.Get(15, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(15, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(15, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(15, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(15, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(16, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(16, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(16, 2).StyleName = "Static3545636325327217364256"
        Me.sprConsent_Sheet1.Cells.Get(16, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(16, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(16, 3).Value = "(※외래진료 및 선택진료 신청시, 입·퇴원약정서, 온라인 회원가입시 기재된 항목)"
        Me.sprConsent_Sheet1.Cells.Get(16, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(16, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(16, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(16, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(16, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(17, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(17, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(17, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(17, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(17, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(17, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(17, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(17, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(17, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(18, 0).StyleName = "Font2317636325327214894115"
        ImageCellType10.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType10.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType10.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(18, 1).CellType = ImageCellType10
        Me.sprConsent_Sheet1.Cells.Get(18, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(18, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(18, 1).Value = resources.GetObject("resource.Value9")
        Me.sprConsent_Sheet1.Cells.Get(18, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(18, 2).ColumnSpan = 8
        Me.sprConsent_Sheet1.Cells.Get(18, 2).StyleName = "Static1998636325327217674274"
        Me.sprConsent_Sheet1.Cells.Get(18, 2).Value = " 개인정보의 보유·이용기간"
        Me.sprConsent_Sheet1.Cells.Get(18, 3).StyleName = "Color1964636325327217654272"
        Me.sprConsent_Sheet1.Cells.Get(18, 4).StyleName = "Color1964636325327217654272"
        Me.sprConsent_Sheet1.Cells.Get(18, 5).StyleName = "Color1964636325327217654272"
        Me.sprConsent_Sheet1.Cells.Get(18, 6).StyleName = "Color1964636325327217654272"
        Me.sprConsent_Sheet1.Cells.Get(18, 8).StyleName = "Color1964636325327217654272"
        Me.sprConsent_Sheet1.Cells.Get(18, 9).StyleName = "Color1964636325327217654272"
        Me.sprConsent_Sheet1.Cells.Get(19, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(19, 1).StyleName = "Font2317636325327214894115"
        ImageCellType11.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType11.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType11.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(19, 2).CellType = ImageCellType11
        Me.sprConsent_Sheet1.Cells.Get(19, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(19, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(19, 2).Value = resources.GetObject("resource.Value10")
        Me.sprConsent_Sheet1.Cells.Get(19, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(19, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(19, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(19, 3).Value = "진단 및 치료를 위해 수집된 경우 : 의료법 기준에 준함."
        Me.sprConsent_Sheet1.Cells.Get(19, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(19, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(19, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(19, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(19, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(20, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(20, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(20, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(20, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(20, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(20, 3).Value = "(단,수집목적 또는 제공받는 목적이 달성된 경우에도 상법 등 기타 법령에 규정에 따라 보존할"
        Me.sprConsent_Sheet1.Cells.Get(20, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(20, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(20, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(20, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(20, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(21, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(21, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(21, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(21, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(21, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(21, 3).Value = "필요성이 있는 경우에는 귀하의 개인정보를 보유할 수 있습니다.)"
        Me.sprConsent_Sheet1.Cells.Get(21, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(21, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(21, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(21, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(21, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(22, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(22, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(22, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(22, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(22, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(22, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(22, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(22, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(22, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(23, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(23, 1).StyleName = "Empty2219636325327218454318"
        Me.sprConsent_Sheet1.Cells.Get(23, 2).ColumnSpan = 8
        Me.sprConsent_Sheet1.Cells.Get(23, 2).StyleName = "Static2275636325327218484320"
        Me.sprConsent_Sheet1.Cells.Get(23, 2).Value = " 개인정보의 취급위탁"
        Me.sprConsent_Sheet1.Cells.Get(23, 3).StyleName = "Color2241636325327218464319"
        Me.sprConsent_Sheet1.Cells.Get(23, 4).StyleName = "Color2241636325327218464319"
        Me.sprConsent_Sheet1.Cells.Get(23, 5).StyleName = "Color2241636325327218464319"
        Me.sprConsent_Sheet1.Cells.Get(23, 6).StyleName = "Color2241636325327218464319"
        Me.sprConsent_Sheet1.Cells.Get(23, 8).StyleName = "Color2241636325327218464319"
        Me.sprConsent_Sheet1.Cells.Get(23, 9).StyleName = "Color2241636325327218464319"
        Me.sprConsent_Sheet1.Cells.Get(24, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(24, 1).StyleName = "Font2317636325327214894115"
        ImageCellType12.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType12.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType12.TransparencyTolerance = 0
        Me.sprConsent_Sheet1.Cells.Get(24, 2).CellType = ImageCellType12
        Me.sprConsent_Sheet1.Cells.Get(24, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprConsent_Sheet1.Cells.Get(24, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(24, 2).Value = resources.GetObject("resource.Value11")
        Me.sprConsent_Sheet1.Cells.Get(24, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprConsent_Sheet1.Cells.Get(24, 3).ColumnSpan = 7
        Me.sprConsent_Sheet1.Cells.Get(24, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(24, 3).Value = "위 업무를 수행하기 위하여 전산시스템관리·운영은 한빛메디컬(주)에 위탁하여 처리하고 있습니다."
        Me.sprConsent_Sheet1.Cells.Get(24, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(24, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(24, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(24, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(24, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(25, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(25, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(25, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(25, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(25, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(25, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(25, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(25, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(25, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(26, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(26, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(26, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(26, 3).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(26, 4).StyleName = "Static18636325327219004350"
        Me.sprConsent_Sheet1.Cells.Get(26, 4).Value = "위와 같이"
        Me.sprConsent_Sheet1.Cells.Get(26, 5).ColumnSpan = 2
        Me.sprConsent_Sheet1.Cells.Get(26, 5).StyleName = "Static98636325327219044352"
        Me.sprConsent_Sheet1.Cells.Get(26, 5).Value = "개인정보 수집·이용에 동의"
        Me.sprConsent_Sheet1.Cells.Get(26, 6).StyleName = "Color1964636325327216934231"
        Me.sprConsent_Sheet1.Cells.Get(26, 8).ColumnSpan = 2
        Me.sprConsent_Sheet1.Cells.Get(26, 8).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(26, 8).Value = "합니다."
        Me.sprConsent_Sheet1.Cells.Get(26, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(27, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(27, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(27, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(27, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(27, 4).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(27, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(27, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(27, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(27, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(28, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(28, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(28, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(28, 3).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(28, 4).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(28, 5).ColumnSpan = 2
        Me.sprConsent_Sheet1.Cells.Get(28, 5).StyleName = "Static3545636325327217364256"
        Me.sprConsent_Sheet1.Cells.Get(28, 5).Value = "2011년    월     일"
        Me.sprConsent_Sheet1.Cells.Get(28, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(28, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(28, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 3).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 4).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(29, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(30, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(30, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(30, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(30, 3).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(30, 4).StyleName = "Static18636325327219004350"
        Me.sprConsent_Sheet1.Cells.Get(30, 4).Value = "신청인 : "
        Me.sprConsent_Sheet1.Cells.Get(30, 5).StyleName = "Static1037636325327219644386"
        Me.sprConsent_Sheet1.Cells.Get(30, 6).StyleName = "Static3545636325327217364256"
        Me.sprConsent_Sheet1.Cells.Get(30, 6).Value = "(서명 또는 인)"
        Me.sprConsent_Sheet1.Cells.Get(30, 8).RowSpan = 3
        Me.sprConsent_Sheet1.Cells.Get(30, 8).StyleName = "Empty1176636325327219724391"
        Me.sprConsent_Sheet1.Cells.Get(30, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(31, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(31, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(31, 2).StyleName = "Static18636325327219004350"
        Me.sprConsent_Sheet1.Cells.Get(31, 3).ColumnSpan = 2
        Me.sprConsent_Sheet1.Cells.Get(31, 3).StyleName = "Static18636325327219004350"
        Me.sprConsent_Sheet1.Cells.Get(31, 3).Value = "( 환자와의 관계 : "
        Me.sprConsent_Sheet1.Cells.Get(31, 4).StyleName = "Static18636325327219004350"
        Me.sprConsent_Sheet1.Cells.Get(31, 5).StyleName = "Static1037636325327219644386"
        Me.sprConsent_Sheet1.Cells.Get(31, 6).StyleName = "Static2262636325327215714162"
        Me.sprConsent_Sheet1.Cells.Get(31, 6).Value = ")"
        Me.sprConsent_Sheet1.Cells.Get(31, 8).StyleName = "Empty1559636325327219954404"
        Me.sprConsent_Sheet1.Cells.Get(31, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(32, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(32, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(32, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(32, 3).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(32, 4).StyleName = "Static18636325327219004350"
        Me.sprConsent_Sheet1.Cells.Get(32, 4).Value = "대리서명 사유 : "
        Me.sprConsent_Sheet1.Cells.Get(32, 5).ColumnSpan = 2
        Me.sprConsent_Sheet1.Cells.Get(32, 5).StyleName = "Text1786636325327220074411"
        Me.sprConsent_Sheet1.Cells.Get(32, 6).StyleName = "Text1828636325327220114413"
        Me.sprConsent_Sheet1.Cells.Get(32, 8).StyleName = "Empty1904636325327220154415"
        Me.sprConsent_Sheet1.Cells.Get(32, 9).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(33, 0).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(33, 1).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(33, 2).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(33, 3).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(33, 4).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(33, 5).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(33, 6).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(33, 8).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(33, 9).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Cells.Get(34, 0).ColumnSpan = 10
        Me.sprConsent_Sheet1.Cells.Get(34, 0).StyleName = "Static2152636325327220284423"
        Me.sprConsent_Sheet1.Cells.Get(34, 0).Value = "한 빛 메 디 컬 병원장 귀하"
        Me.sprConsent_Sheet1.Cells.Get(34, 1).StyleName = "Static2152636325327220284423"
        Me.sprConsent_Sheet1.Cells.Get(34, 1).Value = "한 빛 메 디 컬 병원장 귀하"
        Me.sprConsent_Sheet1.Cells.Get(34, 2).StyleName = "Static2152636325327220284423"
        Me.sprConsent_Sheet1.Cells.Get(34, 2).Value = "한 빛 메 디 컬 병원장 귀하"
        Me.sprConsent_Sheet1.Cells.Get(34, 3).StyleName = "Static2152636325327220284423"
        Me.sprConsent_Sheet1.Cells.Get(34, 3).Value = "한 빛 메 디 컬 병원장 귀하"
        Me.sprConsent_Sheet1.Cells.Get(34, 4).StyleName = "Static2152636325327220284423"
        Me.sprConsent_Sheet1.Cells.Get(34, 4).Value = "한 빛 메 디 컬 병원장 귀하"
        Me.sprConsent_Sheet1.Cells.Get(34, 5).StyleName = "Static2152636325327220284423"
        Me.sprConsent_Sheet1.Cells.Get(34, 5).Value = "한 빛 메 디 컬 병원장 귀하"
        Me.sprConsent_Sheet1.Cells.Get(34, 6).StyleName = "Static2152636325327220284423"
        Me.sprConsent_Sheet1.Cells.Get(34, 6).Value = "한 빛 메 디 컬 병원장 귀하"
        Me.sprConsent_Sheet1.Cells.Get(34, 8).StyleName = "Font2134636325327220274422"
        Me.sprConsent_Sheet1.Cells.Get(34, 9).StyleName = "Static2152636325327220284423"
        Me.sprConsent_Sheet1.Cells.Get(34, 9).Value = "한 빛 메 디 컬 병원장 귀하"
        Me.sprConsent_Sheet1.Cells.Get(35, 0).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(35, 1).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(35, 2).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(35, 3).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(35, 4).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(35, 5).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(35, 6).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(35, 8).StyleName = "Font2317636325327214894115"
        Me.sprConsent_Sheet1.Cells.Get(35, 9).StyleName = "Static3545636325327217364256"
        Me.sprConsent_Sheet1.Cells.Get(35, 9).Value = " "
        Me.sprConsent_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprConsent_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprConsent_Sheet1.ColumnHeader.Visible = False
        Me.sprConsent_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprConsent_Sheet1.Columns.Get(0).Width = 207.0!
        Me.sprConsent_Sheet1.Columns.Get(1).Width = 31.0!
        Me.sprConsent_Sheet1.Columns.Get(2).Width = 20.0!
        Me.sprConsent_Sheet1.Columns.Get(4).Width = 104.0!
        Me.sprConsent_Sheet1.Columns.Get(5).Width = 95.0!
        Me.sprConsent_Sheet1.Columns.Get(6).Width = 88.0!
        Me.sprConsent_Sheet1.Columns.Get(7).Width = 4.0!
        Me.sprConsent_Sheet1.Columns.Get(8).Width = 101.0!
        Me.sprConsent_Sheet1.Columns.Get(9).Width = 156.0!
        Me.sprConsent_Sheet1.Columns.Get(10).StyleName = "Static2022636325327214704104"
        Me.sprConsent_Sheet1.Columns.Get(10).Width = 1200.0!
        Me.sprConsent_Sheet1.DefaultStyleName = "Static1641636325327214544095"
        Me.sprConsent_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprConsent_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprConsent_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprConsent_Sheet1.RowHeader.Visible = False
        Me.sprConsent_Sheet1.Rows.Get(0).Height = 54.0!
        Me.sprConsent_Sheet1.Rows.Get(1).Height = 29.0!
        Me.sprConsent_Sheet1.Rows.Get(4).Height = 10.0!
        Me.sprConsent_Sheet1.Rows.Get(5).Height = 28.0!
        Me.sprConsent_Sheet1.Rows.Get(6).Height = 21.0!
        Me.sprConsent_Sheet1.Rows.Get(7).Height = 21.0!
        Me.sprConsent_Sheet1.Rows.Get(8).Height = 21.0!
        Me.sprConsent_Sheet1.Rows.Get(9).Height = 21.0!
        Me.sprConsent_Sheet1.Rows.Get(10).Height = 21.0!
        Me.sprConsent_Sheet1.Rows.Get(11).Height = 21.0!
        Me.sprConsent_Sheet1.Rows.Get(12).Height = 21.0!
        Me.sprConsent_Sheet1.Rows.Get(13).Height = 9.0!
        Me.sprConsent_Sheet1.Rows.Get(14).Height = 28.0!
        Me.sprConsent_Sheet1.Rows.Get(15).Height = 22.0!
        Me.sprConsent_Sheet1.Rows.Get(16).Height = 22.0!
        Me.sprConsent_Sheet1.Rows.Get(17).Height = 10.0!
        Me.sprConsent_Sheet1.Rows.Get(18).Height = 28.0!
        Me.sprConsent_Sheet1.Rows.Get(19).Height = 22.0!
        Me.sprConsent_Sheet1.Rows.Get(20).Height = 22.0!
        Me.sprConsent_Sheet1.Rows.Get(21).Height = 22.0!
        Me.sprConsent_Sheet1.Rows.Get(22).Height = 22.0!
        Me.sprConsent_Sheet1.Rows.Get(22).Visible = False
        Me.sprConsent_Sheet1.Rows.Get(23).Height = 22.0!
        Me.sprConsent_Sheet1.Rows.Get(23).Visible = False
        Me.sprConsent_Sheet1.Rows.Get(24).Height = 22.0!
        Me.sprConsent_Sheet1.Rows.Get(25).Height = 30.0!
        Me.sprConsent_Sheet1.Rows.Get(26).Height = 29.0!
        Me.sprConsent_Sheet1.Rows.Get(27).Height = 4.0!
        Me.sprConsent_Sheet1.Rows.Get(28).Height = 25.0!
        Me.sprConsent_Sheet1.Rows.Get(29).Height = 8.0!
        Me.sprConsent_Sheet1.Rows.Get(30).Height = 25.0!
        Me.sprConsent_Sheet1.Rows.Get(31).Height = 25.0!
        Me.sprConsent_Sheet1.Rows.Get(32).Height = 25.0!
        Me.sprConsent_Sheet1.Rows.Get(33).Height = 33.0!
        Me.sprConsent_Sheet1.Rows.Get(34).Height = 26.0!
        Me.sprConsent_Sheet1.Rows.Get(35).Height = 259.0!
        Me.sprConsent_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprConsent_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmPIInfoViewer
        '
        Me.ClientSize = New System.Drawing.Size(960, 876)
        Me.Controls.Add(Me.sprConsent)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmPIInfoViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.sprConsent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprConsent_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents sprConsent As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprConsent_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
