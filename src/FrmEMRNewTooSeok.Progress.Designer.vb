Partial Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRNewTooSeok))
        '
        'uProHis
        '
        Me.uProHis.Location = New System.Drawing.Point(0, 0)
        Me.uProHis.Name = "uProHis"
        Me.uProHis.Size = New System.Drawing.Size(646, 168)
        Me.uProHis.TabIndex = 0
        '
        'Splitter7
        '
        Me.Splitter7.BackColor = System.Drawing.Color.White
        Me.Splitter7.Location = New System.Drawing.Point(670, 0)
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(2, 192)
        Me.Splitter7.TabIndex = 26
        Me.Splitter7.TabStop = False
        '
        'pnlBody_Bottom_Left
        '
        Me.pnlBody_Bottom_Left.Controls.Add(Me.GroupPanel7)
        Me.pnlBody_Bottom_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBody_Bottom_Left.Location = New System.Drawing.Point(0, 0)
        Me.pnlBody_Bottom_Left.Name = "pnlBody_Bottom_Left"
        Me.pnlBody_Bottom_Left.Size = New System.Drawing.Size(670, 192)
        Me.pnlBody_Bottom_Left.TabIndex = 25
        '
        'GroupPanel7
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.uProgress)
        Me.GroupPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(670, 192)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderBottomWidth = 1
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderLeftWidth = 1
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRightWidth = 1
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTopWidth = 1
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 7
        Me.GroupPanel7.Text = "투석실 경과기록"
        '
        'uProgress
        '
        Me.uProgress.BackColor = System.Drawing.Color.White
        Me.uProgress.BtnHotKeyText = "약속 등록"
        Me.uProgress.Cursor = System.Windows.Forms.Cursors.Default
        Me.uProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uProgress.ForeColor = System.Drawing.Color.Black
        Me.uProgress.HotkeyOfJinchalVislble = False
        Me.uProgress.InputBoxWidth = 300
        Me.uProgress.Kind_ProgressNote = cspControls.userProgressNote.Kind.외래내과_빈민간호사정용
        Me.uProgress.Location = New System.Drawing.Point(0, 0)
        Me.uProgress.Name = "uProgress"
        Me.uProgress.Size = New System.Drawing.Size(664, 168)
        Me.uProgress.SpreadSheetsHotKeyText = "약속"
        Me.uProgress.TabIndex = 0
        '
        'Splitter12
        '
        Me.Splitter12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter12.Location = New System.Drawing.Point(1327, 0)
        Me.Splitter12.Name = "Splitter12"
        Me.Splitter12.Size = New System.Drawing.Size(3, 192)
        Me.Splitter12.TabIndex = 698
        Me.Splitter12.TabStop = False
        '
        'Splitter11
        '
        Me.Splitter11.Location = New System.Drawing.Point(0, 0)
        Me.Splitter11.Name = "Splitter11"
        Me.Splitter11.Size = New System.Drawing.Size(3, 192)
        Me.Splitter11.TabIndex = 696
        Me.Splitter11.TabStop = False
        '
        'Splitter8
        '
        Me.Splitter8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter8.Location = New System.Drawing.Point(0, 198)
        Me.Splitter8.Name = "Splitter8"
        Me.Splitter8.Size = New System.Drawing.Size(1334, 3)
        Me.Splitter8.TabIndex = 707
        Me.Splitter8.TabStop = False
        '
        'Splitter3
        '
        Me.Splitter3.Location = New System.Drawing.Point(491, 34)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 903)
        Me.Splitter3.TabIndex = 688
        Me.Splitter3.TabStop = False
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.ButtonVisible_EditAndEnrollment = False
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Me.btnForm
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "4 매"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "3 매"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "2 매"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "1 매"
        '
        'stabiEtc
        '
        Me.stabiEtc.GlobalItem = False
        Me.stabiEtc.Name = "stabiEtc"
        Me.stabiEtc.Text = "기타"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "기타"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "기타"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "기타"
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "기타"
        '
        'FrmEMRNewTooSeok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1828, 937)
        Me.Controls.Add(Me.pnlTopBody)
        Me.Controls.Add(Me.Splitter3)
        Me.Controls.Add(Me.pnlBody_Left)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEMRNewTooSeok"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "투석실"
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        CType(Me.tabHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHistory.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flyPnlSetting.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.pnlBody_Top_Right.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlMemo.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.pnlBody_Left.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_완료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx10.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBeep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBody_Top.ResumeLayout(False)
        Me.pnlBody_Top_Mid.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.pnlBody_Top_Left.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopBody.ResumeLayout(False)
        CType(Me.tabTb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTb.ResumeLayout(False)
        Me.Tab진료정보.ResumeLayout(False)
        Me.pnlbody.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_처방내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Tab투석결과.ResumeLayout(False)
        CType(Me.pnl투석결과, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl투석결과.ResumeLayout(False)
        CType(Me.prevTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.prevTab.ResumeLayout(False)
        Me.Tab기초검사.ResumeLayout(False)
        CType(Me.pnlEnd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEnd.ResumeLayout(False)
        CType(Me.pnlKichoBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKichoBody.ResumeLayout(False)
        CType(Me.pnlKicho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKicho.ResumeLayout(False)
        Me.pnlKichoHistory.ResumeLayout(False)
        Me.Tab혈액투석과거력.ResumeLayout(False)
        CType(Me.pnlRecordHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRecordHistory.ResumeLayout(False)
        Me.pnlBody_tooInfo.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.pnlBody_Bottom.ResumeLayout(False)
        Me.pnlBody_Bottom_Right.ResumeLayout(False)
        Me.GroupPanel8.ResumeLayout(False)
        Me.pnlBody_Bottom_Left.ResumeLayout(False)
        Me.GroupPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
