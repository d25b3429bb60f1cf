Imports miteNo
Partial Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    '주의: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRBesik))
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor2 = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).DarkColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Font = Nothing
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ForeColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).LightColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = Nothing
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(EnhancedRowHeaderRenderer5, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprFoodAll_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer5
        Me.sprFoodAll_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFoodAll_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFoodAll_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprFoodAll_Sheet2.Protect = True
        CType(Me.sprFoodAll_Sheet2.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprFoodAll_Sheet2.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet2.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet2.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprFoodAll_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprFoodAll_Sheet2.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprFoodAll_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFoodAll_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet2.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet2.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet2.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprFoodAll_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprFoodAll_Sheet2.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFoodAll_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFoodAll_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFoodAll_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprFoodAll_Sheet3.Reset()
        Me.sprFoodAll_Sheet3.SheetName = "식사별(구)"
        Me.sprFoodAll_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFoodAll_Sheet3.ColumnCount = 3
        Me.sprFoodAll_Sheet3.RowHeader.ColumnCount = 0
        Me.sprFoodAll_Sheet3.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        CType(Me.sprFoodAll_Sheet3.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet3.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprFoodAll_Sheet3.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprFoodAll_Sheet3.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet3.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprFoodAll_Sheet3.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFoodAll_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.ColumnFooter.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.ColumnFooterSheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet3.ColumnFooterSheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprFoodAll_Sheet3.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprFoodAll_Sheet3.ColumnFooterSheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet3.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFoodAll_Sheet3.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFoodAll_Sheet3.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFoodAll_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "식 사 명 칭"
        Me.sprFoodAll_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "총수량"
        Me.sprFoodAll_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "식대코드"
        CType(Me.sprFoodAll_Sheet3.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet3.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprFoodAll_Sheet3.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprFoodAll_Sheet3.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet3.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprFoodAll_Sheet3.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFoodAll_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.ColumnHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFoodAll_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFoodAll_Sheet3.Columns.Get(0).Label = "식 사 명 칭"
        Me.sprFoodAll_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFoodAll_Sheet3.Columns.Get(0).Width = 210.0!
        Me.sprFoodAll_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprFoodAll_Sheet3.Columns.Get(1).Label = "총수량"
        Me.sprFoodAll_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFoodAll_Sheet3.Columns.Get(1).Width = 50.0!
        Me.sprFoodAll_Sheet3.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFoodAll_Sheet3.Columns.Get(2).Label = "식대코드"
        Me.sprFoodAll_Sheet3.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFoodAll_Sheet3.Columns.Get(2).Width = 100.0!
        CType(Me.sprFoodAll_Sheet3.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet3.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet3.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet3.DefaultStyle.Parent = "DataAreaDefault"
        CType(Me.sprFoodAll_Sheet3.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet3.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprFoodAll_Sheet3.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprFoodAll_Sheet3.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprFoodAll_Sheet3.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFoodAll_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        CType(Me.sprFoodAll_Sheet3.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprFoodAll_Sheet3.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CType(Me.sprFoodAll_Sheet3.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet3.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor2 = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).DarkColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Font = Nothing
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ForeColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).LightColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = Nothing
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0R
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprFoodAll_Sheet3.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer6
        Me.sprFoodAll_Sheet3.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFoodAll_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFoodAll_Sheet3.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprFoodAll_Sheet3.Protect = True
        CType(Me.sprFoodAll_Sheet3.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprFoodAll_Sheet3.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet3.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprFoodAll_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprFoodAll_Sheet3.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprFoodAll_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFoodAll_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprFoodAll_Sheet3.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprFoodAll_Sheet3.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprFoodAll_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprFoodAll_Sheet3.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprFoodAll_Sheet3.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFoodAll_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFoodAll_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFoodAll_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.tabFood.AutoSelectAttachedControl = False
        Me.tabFood.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tabFood.ContainerControlProcessDialogKey = True
        Me.tabFood.ControlBox.CloseBox.Name = ""
        Me.tabFood.ControlBox.MenuBox.Name = ""
        Me.tabFood.ControlBox.MenuBox.Visible = False
        Me.tabFood.ControlBox.Name = ""
        Me.tabFood.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabFood.ControlBox.MenuBox, Me.tabFood.ControlBox.CloseBox})
        Me.tabFood.Controls.Add(Me.cmbFontSize)
        Me.tabFood.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabFood.FixedTabSize = New System.Drawing.Size(0, 25)
        Me.tabFood.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabFood.Location = New System.Drawing.Point(0, 0)
        Me.tabFood.Name = "tabFood"
        Me.tabFood.ReorderTabsEnabled = False
        Me.tabFood.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabFood.SelectedTabIndex = 0
        Me.tabFood.Size = New System.Drawing.Size(1232, 27)
        Me.tabFood.TabCloseButtonHot = Nothing
        Me.tabFood.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabFood.TabIndex = 45
        Me.tabFood.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.아침, Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.LabelItem1, Me.ControlContainerItem1})
        Me.tabFood.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'cmbFontSize
        '
        Me.cmbFontSize.DisplayMember = "Text"
        Me.cmbFontSize.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFontSize.FormattingEnabled = True
        Me.cmbFontSize.ItemHeight = 20
        Me.cmbFontSize.Location = New System.Drawing.Point(1166, 0)
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Size = New System.Drawing.Size(64, 26)
        Me.cmbFontSize.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbFontSize.TabIndex = 12
        '
        '아침
        '
        Me.아침.GlobalItem = False
        Me.아침.Name = "아침"
        Me.아침.Text = "아침"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "점심"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "저녁"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "기타"
        '
        'LabelItem1
        '
        Me.LabelItem1.BeginGroup = True
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "폰트크기"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        Me.ControlContainerItem1.Control = Me.cmbFontSize
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'FrmEMRBesik
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1415, 900)
        Me.Controls.Add(Me.pnlNewEat)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRBesik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "영양실"
        CType(Me.DatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockSite1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar1.ResumeLayout(False)
        Me.PanelDockContainer1.ResumeLayout(False)
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExplorerBar1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlNewEat.ResumeLayout(False)
        CType(Me.sprFood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFood_병실별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFood_미배식, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFood_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFood_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFood_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFood_Sheet4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFoodAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFoodAll_병동별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFoodAll_병실별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFoodAll_식사별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFoodAll_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFoodAll_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFoodAll_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFood.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

