Partial Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGallevelResult))
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        CType(Me.spr_BloodResult.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        CType(Me.spr_BloodResult.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Name = ""
        CType(Me.spr_BloodResult.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = EnhancedScrollBarRenderer1
        Me.spr_BloodResult.Location = New System.Drawing.Point(0, 0)
        Me.spr_BloodResult.Name = "spr_BloodResult"
        Me.spr_BloodResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_BloodResult_Sheet1})
        Me.spr_BloodResult.Size = New System.Drawing.Size(1264, 777)
        Me.spr_BloodResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_BloodResult.TabIndex = 1
        '
        'spr_BloodResult_Sheet1
        '
        Me.spr_BloodResult_Sheet1.Reset()
        Me.spr_BloodResult_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_BloodResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_BloodResult_Sheet1.ColumnCount = 11
        Me.spr_BloodResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_BloodResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_BloodResult_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_BloodResult_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_BloodResult_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_BloodResult_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "출고일자"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "혈액번호"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "혈액형"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검사일자"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "검사자"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "출고자"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "수령인"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "입고일자"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "유효기간"
        Me.spr_BloodResult_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_BloodResult_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_BloodResult_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(0).Label = "출고일자"
        Me.spr_BloodResult_Sheet1.Columns.Get(0).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(0).Tag = "출고일자"
        Me.spr_BloodResult_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(0).Width = 125.0!
        Me.spr_BloodResult_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_BloodResult_Sheet1.Columns.Get(1).Label = "코드"
        Me.spr_BloodResult_Sheet1.Columns.Get(1).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(1).Tag = "코드"
        Me.spr_BloodResult_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(1).Width = 80.0!
        Me.spr_BloodResult_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_BloodResult_Sheet1.Columns.Get(2).Label = "명칭"
        Me.spr_BloodResult_Sheet1.Columns.Get(2).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.spr_BloodResult_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(2).Width = 254.0!
        Me.spr_BloodResult_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_BloodResult_Sheet1.Columns.Get(3).Label = "혈액번호"
        Me.spr_BloodResult_Sheet1.Columns.Get(3).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(3).Tag = "혈액번호"
        Me.spr_BloodResult_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(3).Width = 110.0!
        Me.spr_BloodResult_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(4).Label = "혈액형"
        Me.spr_BloodResult_Sheet1.Columns.Get(4).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(4).Tag = "혈액형"
        Me.spr_BloodResult_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(4).Width = 43.0!
        Me.spr_BloodResult_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(5).Label = "검사일자"
        Me.spr_BloodResult_Sheet1.Columns.Get(5).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(5).Tag = "검사일자"
        Me.spr_BloodResult_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(5).Width = 71.0!
        Me.spr_BloodResult_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_BloodResult_Sheet1.Columns.Get(6).Label = "검사자"
        Me.spr_BloodResult_Sheet1.Columns.Get(6).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(6).Tag = "검사자"
        Me.spr_BloodResult_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_BloodResult_Sheet1.Columns.Get(7).Label = "출고자"
        Me.spr_BloodResult_Sheet1.Columns.Get(7).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(7).Tag = "출고자"
        Me.spr_BloodResult_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_BloodResult_Sheet1.Columns.Get(8).Label = "수령인"
        Me.spr_BloodResult_Sheet1.Columns.Get(8).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(8).Tag = "수령인"
        Me.spr_BloodResult_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(9).Label = "입고일자"
        Me.spr_BloodResult_Sheet1.Columns.Get(9).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(9).Tag = "입고일자"
        Me.spr_BloodResult_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(9).Width = 73.0!
        Me.spr_BloodResult_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(10).Label = "유효기간"
        Me.spr_BloodResult_Sheet1.Columns.Get(10).Locked = True
        Me.spr_BloodResult_Sheet1.Columns.Get(10).Tag = "유효기간"
        Me.spr_BloodResult_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_BloodResult_Sheet1.Columns.Get(10).Width = 75.0!
        Me.spr_BloodResult_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.DefaultStyle.Locked = False
        Me.spr_BloodResult_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_BloodResult_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_BloodResult_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_BloodResult_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_BloodResult_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_BloodResult_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_BloodResult_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_BloodResult_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_BloodResult_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_BloodResult_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BloodResult_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_BloodResult_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_BloodResult_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_BloodResult_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_BloodResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem_Blood
        '
        Me.TabItem_Blood.AttachedControl = Me.SuperTabControlPanel4
        Me.TabItem_Blood.GlobalItem = False
        Me.TabItem_Blood.Name = "TabItem_Blood"
        Me.TabItem_Blood.Text = "혈액출고"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.ContextMenuBar1.IsMaximized = False
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.btn_POPPanDok, Me.ButtonItem3, Me.ButtonItem4})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(435, 221)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(443, 27)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 20
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.AutoExpandOnClick = True
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ButtonItem1"
        '
        'btn_POPPanDok
        '
        Me.btn_POPPanDok.AutoExpandOnClick = True
        Me.btn_POPPanDok.Name = "btn_POPPanDok"
        Me.btn_POPPanDok.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_PanDokInput})
        Me.btn_POPPanDok.Text = "판독선택"
        '
        'btn_PanDokInput
        '
        Me.btn_PanDokInput.Name = "btn_PanDokInput"
        Me.btn_PanDokInput.Text = "판독입력"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.AutoExpandOnClick = True
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "ButtonItem3"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.AutoExpandOnClick = True
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "ButtonItem4"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'FlyoutSetting
        '
        Me.FlyoutSetting.Content = Me.pnlSetting
        Me.FlyoutSetting.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.MouseClick
        Me.FlyoutSetting.DropShadow = False
        Me.FlyoutSetting.Parent = Me
        Me.FlyoutSetting.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Top
        Me.FlyoutSetting.TargetControl = Me.btnSetting
        '
        'ctms
        '
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(61, 4)
        '
        'ctmsTest
        '
        Me.ctmsTest.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi참고사항등록})
        Me.ctmsTest.Name = "ctms"
        Me.ctmsTest.Size = New System.Drawing.Size(175, 26)
        '
        'tsmi참고사항등록
        '
        Me.tsmi참고사항등록.Name = "tsmi참고사항등록"
        Me.tsmi참고사항등록.Size = New System.Drawing.Size(174, 22)
        Me.tsmi참고사항등록.Text = "참고사항으로 등록"
        '
        'CMSToProgressNote
        '
        Me.CMSToProgressNote.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.경과기록으로전송ToolStripMenuItem})
        Me.CMSToProgressNote.Name = "CMSToProgressNote"
        Me.CMSToProgressNote.Size = New System.Drawing.Size(175, 26)
        '
        '경과기록으로전송ToolStripMenuItem
        '
        Me.경과기록으로전송ToolStripMenuItem.Name = "경과기록으로전송ToolStripMenuItem"
        Me.경과기록으로전송ToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.경과기록으로전송ToolStripMenuItem.Text = "경과기록으로 전송"
        '
        'frmGallevelResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGallevelResult"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "지원실결과"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dt_STymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.Tab_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Main.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.pnlSetting.ResumeLayout(False)
        Me.pnlSetting.PerformLayout()
        CType(Me.chkCopyTabToSpace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiSMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_GamsaResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_GamsaResult_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_GamsaResult_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_GamsaResult_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.cmbLabKind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.dt_Geymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_Gsymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.spr_PanDokResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_PanDokResult_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        CType(Me.dt_BEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_BSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.pnl_PandoxReading.ResumeLayout(False)
        CType(Me.spr_Reading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Reading_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_BangsaResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_BangsaResult_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel4.ResumeLayout(False)
        CType(Me.spr_BloodResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_BloodResult_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsTest.ResumeLayout(False)
        Me.CMSToProgressNote.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
