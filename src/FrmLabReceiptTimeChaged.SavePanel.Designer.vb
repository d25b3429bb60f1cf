Partial Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim ColumnHeaderEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim FilterBarEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim ColumnFooterEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim RowHeaderEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim CornerEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim DataAreaDefault As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        ColumnHeaderEnhanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        ColumnHeaderEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.Font = Nothing
        EnhancedColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        EnhancedColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.Name = Nothing
        EnhancedColumnHeaderRenderer1.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        ColumnHeaderEnhanced.Renderer = CType(EnhancedColumnHeaderRenderer1, FarPoint.Win.Spread.CellType.IRenderer)
        ColumnHeaderEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        FilterBarEnhanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType1.FormatString = ""
        FilterBarEnhanced.CellType = FilterBarCellType1
        FilterBarEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        FilterBarEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FilterBarEnhanced.Renderer = FilterBarCellType1
        FilterBarEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColumnFooterEnhanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        ColumnFooterEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnFooterEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.Font = Nothing
        EnhancedColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        EnhancedColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.Name = Nothing
        EnhancedColumnHeaderRenderer2.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        ColumnFooterEnhanced.Renderer = CType(EnhancedColumnHeaderRenderer2, FarPoint.Win.Spread.CellType.IRenderer)
        ColumnFooterEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        RowHeaderEnhanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        RowHeaderEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        RowHeaderEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        RowHeaderEnhanced.Renderer = CType(EnhancedRowHeaderRenderer1, FarPoint.Win.Spread.CellType.IRenderer)
        RowHeaderEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CornerEnhanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        CornerEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        CornerEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CornerEnhanced.Renderer = CType(EnhancedCornerRenderer1, FarPoint.Win.Spread.CellType.IRenderer)
        CornerEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        DataAreaDefault.BackColor = System.Drawing.Color.Empty
        DataAreaDefault.CellType = GeneralCellType1
        DataAreaDefault.ForeColor = System.Drawing.SystemColors.WindowText
        DataAreaDefault.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        DataAreaDefault.Renderer = GeneralCellType1
        DataAreaDefault.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet3.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {ColumnHeaderEnhanced, FilterBarEnhanced, ColumnFooterEnhanced, RowHeaderEnhanced, CornerEnhanced, DataAreaDefault})
        Me.sprResult_Sheet3.Protect = True
        Me.sprResult_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.sprResult_Sheet3.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet3.RowHeader.Columns.Get(0).Width = 36.0!
        Me.sprResult_Sheet3.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet3.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet3.RowHeader.DefaultStyle.Locked = False
        Me.sprResult_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprResult_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet3.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet3.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet3.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet3.SheetCornerStyle.Locked = False
        Me.sprResult_Sheet3.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprResult_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'CMSChanged
        '
        Me.CMSChanged.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.범위선택ToolStripMenuItem, Me.범위취소ToolStripMenuItem, Me.전체선택ToolStripMenuItem, Me.전체취소ToolStripMenuItem})
        Me.CMSChanged.Name = "CMSChanged"
        Me.CMSChanged.Size = New System.Drawing.Size(123, 92)
        '
        '범위선택ToolStripMenuItem
        '
        Me.범위선택ToolStripMenuItem.Name = "범위선택ToolStripMenuItem"
        Me.범위선택ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.범위선택ToolStripMenuItem.Text = "선택"
        '
        '범위취소ToolStripMenuItem
        '
        Me.범위취소ToolStripMenuItem.Name = "범위취소ToolStripMenuItem"
        Me.범위취소ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.범위취소ToolStripMenuItem.Text = "취소"
        '
        '전체선택ToolStripMenuItem
        '
        Me.전체선택ToolStripMenuItem.Name = "전체선택ToolStripMenuItem"
        Me.전체선택ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.전체선택ToolStripMenuItem.Text = "전체선택"
        '
        '전체취소ToolStripMenuItem
        '
        Me.전체취소ToolStripMenuItem.Name = "전체취소ToolStripMenuItem"
        Me.전체취소ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.전체취소ToolStripMenuItem.Text = "전체취소"
        '
        'ppnlSave
        '
        Me.ppnlSave.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[False]
        Me.ppnlSave.AnimationToTextDistance = 10
        Me.ppnlSave.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ppnlSave.Appearance.Options.UseBackColor = True
        Me.ppnlSave.AppearanceCaption.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ppnlSave.AppearanceCaption.Options.UseFont = True
        Me.ppnlSave.Caption = "저장중입니다."
        Me.ppnlSave.ImageHorzOffset = 4
        Me.ppnlSave.Location = New System.Drawing.Point(534, 376)
        Me.ppnlSave.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.ppnlSave.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ppnlSave.Name = "ppnlSave"
        Me.ppnlSave.Size = New System.Drawing.Size(246, 66)
        Me.ppnlSave.TabIndex = 279
        Me.ppnlSave.Visible = False
        '
        'chkReYmd
        '
        Me.chkReYmd.AutoSize = True
        Me.chkReYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkReYmd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkReYmd.Location = New System.Drawing.Point(861, 8)
        Me.chkReYmd.Name = "chkReYmd"
        Me.chkReYmd.Size = New System.Drawing.Size(76, 18)
        Me.chkReYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkReYmd.TabIndex = 282
        Me.chkReYmd.Text = "채혈일자"
        '
        'chkReTime
        '
        Me.chkReTime.AutoSize = True
        Me.chkReTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkReTime.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkReTime.Location = New System.Drawing.Point(1065, 8)
        Me.chkReTime.Name = "chkReTime"
        Me.chkReTime.Size = New System.Drawing.Size(76, 18)
        Me.chkReTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkReTime.TabIndex = 283
        Me.chkReTime.Text = "채혈시간"
        '
        'FrmLabReceiptTimeChaged
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 855)
        Me.Controls.Add(Me.ppnlSave)
        Me.Controls.Add(Me.sprResult)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmLabReceiptTimeChaged"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "채혈시간변경"
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dptTime.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dptTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dptYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dptYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSelect.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprResult_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprResult_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprResult_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSChanged.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
