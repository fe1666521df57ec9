Partial Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용합니다.  
    '코드 편집기로는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmPIFormMake))
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.sprFormList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        CType(Me.sprFormList.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        CType(Me.sprFormList.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Name = ""
        CType(Me.sprFormList.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = EnhancedScrollBarRenderer1
        Me.sprFormList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprFormList.Location = New System.Drawing.Point(0, 0)
        Me.sprFormList.Name = "sprFormList"
        Me.sprFormList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFormList_Sheet1})
        Me.sprFormList.Size = New System.Drawing.Size(224, 428)
        Me.sprFormList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprFormList.TabIndex = 466
        Me.sprFormList.TabStripInsertTab = False
        '
        'sprFormList_Sheet1
        '
        Me.sprFormList_Sheet1.Reset()
        Me.sprFormList_Sheet1.SheetName = "전체"
        '  Formulas and custom names must be loaded with R1C1 reference style.
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFormList_Sheet1.ColumnCount = 2
        Me.sprFormList_Sheet1.RowCount = 1
        Me.sprFormList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprFormList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprFormList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprFormList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet1.Columns.Get(0).Label = "서식명"
        Me.sprFormList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprFormList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprFormList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprFormList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprFormList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprFormList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprFormList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprFormList_Sheet1.Protect = True
        Me.sprFormList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprFormList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprFormList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprFormList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmPIFormMake
        '
        Me.ClientSize = New System.Drawing.Size(1150, 900)
        Me.Controls.Add(Me.pnlMrFormList)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlSetting)
        Me.Controls.Add(Me.sprForm)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 100)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmPIFormMake"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "개인정보 수집 동의서 편집"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.pnlSetting.ResumeLayout(False)
        Me.pnlSetting.PerformLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.sprAttr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprImo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprImo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.sprProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProperty_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMrFormList.ResumeLayout(False)
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
