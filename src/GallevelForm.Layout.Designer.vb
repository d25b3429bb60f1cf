Imports miteNo
Partial Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GallevelForm))
        Me.sprList_Sheet5.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet5.Columns.Get(8).Width = 80.0!
        Me.sprList_Sheet5.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet5.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet5.DefaultStyle.Locked = False
        Me.sprList_Sheet5.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet5.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet5.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet5.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet5.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet5.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet5.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet5.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet5.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet5.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet5.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet5.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet5.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_Sheet5.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprList_Sheet5.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet5.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet5.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet5.Protect = True
        Me.sprList_Sheet5.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet5.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet5.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet5.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet5.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet5.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet5.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet5.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet5.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet5.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet5.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet5.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet5.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet5.SheetCornerStyle.Locked = False
        Me.sprList_Sheet5.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet5.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet5.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet5.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TablePanel1
        '
        Me.TablePanel1.Columns.AddRange(New DevExpress.Utils.Layout.TablePanelColumn() {New DevExpress.Utils.Layout.TablePanelColumn(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 50.0!)})
        Me.TablePanel1.Controls.Add(Me.Panel1)
        Me.TablePanel1.Controls.Add(Me.Panel2)
        Me.TablePanel1.Controls.Add(Me.pnlPrn)
        Me.TablePanel1.Controls.Add(Me.pnlPatient)
        Me.TablePanel1.Controls.Add(Me.pnlHyang)
        Me.TablePanel1.Controls.Add(Me.PanelEx5)
        Me.TablePanel1.Controls.Add(Me.pnlJogunAmp)
        Me.TablePanel1.Controls.Add(Me.PanelEx4)
        Me.TablePanel1.Controls.Add(Me.PanelEx2)
        Me.TablePanel1.Controls.Add(Me.pnlBs)
        Me.TablePanel1.Controls.Add(Me.sprYs)
        Me.TablePanel1.Controls.Add(Me.PanelEx3)
        Me.TablePanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TablePanel1.Location = New System.Drawing.Point(0, 0)
        Me.TablePanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TablePanel1.Name = "TablePanel1"
        Me.TablePanel1.Rows.AddRange(New DevExpress.Utils.Layout.TablePanelRow() {New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 145.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 25.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 25.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 25.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 60.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 60.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 160.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 31.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 31.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 178.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 31.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 95.0!)})
        Me.TablePanel1.Size = New System.Drawing.Size(275, 859)
        Me.TablePanel1.TabIndex = 99
        '
        'Panel2
        '
        Me.TablePanel1.SetColumn(Me.Panel2, 0)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.cmdSearch)
        Me.Panel2.Controls.Add(Me.cmdExcel)
        Me.Panel2.Controls.Add(Me.cmdPrinter)
        Me.Panel2.Controls.Add(Me.cmdExit)
        Me.Panel2.Controls.Add(Me.cmdPrint)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 771)
        Me.Panel2.Name = "Panel2"
        Me.TablePanel1.SetRow(Me.Panel2, 11)
        Me.Panel2.Size = New System.Drawing.Size(269, 85)
        Me.Panel2.TabIndex = 124
        '
        'Panel1
        '
        Me.TablePanel1.SetColumn(Me.Panel1, 0)
        Me.Panel1.Controls.Add(Me.CodeGrid)
        Me.Panel1.Controls.Add(Me.pBar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 563)
        Me.Panel1.Name = "Panel1"
        Me.TablePanel1.SetRow(Me.Panel1, 9)
        Me.Panel1.Size = New System.Drawing.Size(269, 171)
        Me.Panel1.TabIndex = 38
        '
        'GallevelForm
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 883)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.txtMyung)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.TablePanel1)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.Bar)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "GallevelForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "지원실별집계"
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPatient.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.CodeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPrn.ResumeLayout(False)
        Me.pnlHyang.ResumeLayout(False)
        Me.pnlJogunAmp.ResumeLayout(False)
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.pnlBs.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.StartDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TablePanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TablePanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
