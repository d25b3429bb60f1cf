Partial Public Class FrmNewBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNewBesikCount))
        Me.sprListCount_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "집계"
        '
        'sprListCount_Sheet2
        '
        Me.sprListCount_Sheet2.Reset()
        Me.sprListCount_Sheet2.SheetName = "치료식영양관리"
        Me.sprListCount_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprListCount_Sheet2.ColumnCount = 10
        Me.sprListCount_Sheet2.ColumnHeader.RowCount = 2
        Me.sprListCount_Sheet2.RowCount = 0
        Me.sprListCount_Sheet2.ActiveColumnIndex = -1
        Me.sprListCount_Sheet2.ActiveRowIndex = -1
        Me.sprListCount_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprListCount_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListCount_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprListCount_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprListCount_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListCount_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListCount_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprListCount_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprListCount_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListCount_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(0, 1).ColumnSpan = 3
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "건강보험"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 3
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "자동차보험"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(0, 7).ColumnSpan = 3
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "합계"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 1).Value = "처리"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 2).Value = "미처리"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 3).Value = "합계"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 4).Value = "처리"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 5).Value = "미처리"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 6).Value = "합계"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 7).Value = "처리"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 8).Value = "미처리"
        Me.sprListCount_Sheet2.ColumnHeader.Cells.Get(1, 9).Value = "합계"
        Me.sprListCount_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListCount_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprListCount_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprListCount_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListCount_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.ColumnHeader.Rows.Get(0).Height = 19.0!
        Me.sprListCount_Sheet2.Columns.Get(0).Tag = "일자"
        Me.sprListCount_Sheet2.Columns.Get(0).Width = 80.0!
        Me.sprListCount_Sheet2.Columns.Get(1).Label = "처리"
        Me.sprListCount_Sheet2.Columns.Get(1).Tag = "건보처리"
        Me.sprListCount_Sheet2.Columns.Get(2).Label = "미처리"
        Me.sprListCount_Sheet2.Columns.Get(2).Tag = "건보미처리"
        Me.sprListCount_Sheet2.Columns.Get(3).Label = "합계"
        Me.sprListCount_Sheet2.Columns.Get(3).Tag = "건보합계"
        Me.sprListCount_Sheet2.Columns.Get(4).Label = "처리"
        Me.sprListCount_Sheet2.Columns.Get(4).Tag = "자보처리"
        Me.sprListCount_Sheet2.Columns.Get(5).Label = "미처리"
        Me.sprListCount_Sheet2.Columns.Get(5).Tag = "자보미처리"
        Me.sprListCount_Sheet2.Columns.Get(6).Label = "합계"
        Me.sprListCount_Sheet2.Columns.Get(6).Tag = "자보합계"
        Me.sprListCount_Sheet2.Columns.Get(7).Label = "처리"
        Me.sprListCount_Sheet2.Columns.Get(7).Tag = "합계처리"
        Me.sprListCount_Sheet2.Columns.Get(8).Label = "미처리"
        Me.sprListCount_Sheet2.Columns.Get(8).Tag = "합계미처리"
        Me.sprListCount_Sheet2.Columns.Get(9).Label = "합계"
        Me.sprListCount_Sheet2.Columns.Get(9).Tag = "합계합계"
        Me.sprListCount_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.DefaultStyle.Locked = False
        Me.sprListCount_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprListCount_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListCount_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprListCount_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprListCount_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListCount_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprListCount_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprListCount_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListCount_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprListCount_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = Nothing
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = Nothing
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprListCount_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprListCount_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListCount_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprListCount_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprListCount_Sheet2.Protect = True
        Me.sprListCount_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprListCount_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListCount_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprListCount_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprListCount_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListCount_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprListCount_Sheet2.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprListCount_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprListCount_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListCount_Sheet2.SheetCornerStyle.Locked = False
        Me.sprListCount_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprListCount_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListCount_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprListCount_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FrmNewBesikCount
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1257, 761)
        Me.Controls.Add(Me.tabFood)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmNewBesikCount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "배식집계"
        CType(Me.dtpPDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.sprWard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprWard_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlYuhyung.ResumeLayout(False)
        CType(Me.tabFood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFood.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_일자별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_차트별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_병동별, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.sprListCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprListCount_일자별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprListCount_유형별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprListCount_병동별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprListCount_식이구분별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprListCount_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprListCount_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
