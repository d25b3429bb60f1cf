Partial Class FrmEMRTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRTooSeok))
        '
        'PanelEx4
        '
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(215, 129)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx4.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx4.Style.MarginLeft = 5
        Me.PanelEx4.Style.MarginTop = 5
        Me.PanelEx4.TabIndex = 592
        Me.PanelEx4.Text = "병동메모"
        '
        'txtWardMemo
        '
        Me.txtWardMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWardMemo.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtWardMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtWardMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWardMemo.Location = New System.Drawing.Point(10, 28)
        Me.txtWardMemo.Name = "txtWardMemo"
        Me.txtWardMemo.ReadOnly = True
        Me.txtWardMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
            "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang10" &
            "42\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtWardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtWardMemo.Size = New System.Drawing.Size(198, 95)
        Me.txtWardMemo.TabIndex = 409
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Splitter2)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.PanelEx3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(42, 34)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(338, 827)
        Me.Panel3.TabIndex = 654
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 218)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(338, 3)
        Me.Splitter2.TabIndex = 651
        Me.Splitter2.TabStop = False
        '
        'Splitter3
        '
        Me.Splitter3.Location = New System.Drawing.Point(380, 34)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 827)
        Me.Splitter3.TabIndex = 686
        Me.Splitter3.TabStop = False
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.pnlBodyBottom)
        Me.pnlBody.Controls.Add(Me.Splitter6)
        Me.pnlBody.Controls.Add(Me.tlpnlTop)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(383, 34)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(881, 827)
        Me.pnlBody.TabIndex = 687
        '
        'pnlBodyBottom
        '
        Me.pnlBodyBottom.Controls.Add(Me.pnlOrderSend)
        Me.pnlBodyBottom.Controls.Add(Me.flyPnlSetting)
        Me.pnlBodyBottom.Controls.Add(Me.sprOrder)
        Me.pnlBodyBottom.Controls.Add(Me.Splitter7)
        Me.pnlBodyBottom.Controls.Add(Me.tlpnlMemo)
        Me.pnlBodyBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBodyBottom.Location = New System.Drawing.Point(0, 221)
        Me.pnlBodyBottom.Name = "pnlBodyBottom"
        Me.pnlBodyBottom.Size = New System.Drawing.Size(881, 606)
        Me.pnlBodyBottom.TabIndex = 705
        '
        'flyPnlSetting
        '
        Me.flyPnlSetting.Controls.Add(Me.FlyoutPanelControl1)
        Me.flyPnlSetting.Location = New System.Drawing.Point(621, 24)
        Me.flyPnlSetting.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyPnlSetting.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyPnlSetting.Name = "flyPnlSetting"
        Me.flyPnlSetting.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.flyPnlSetting.OwnerControl = Me.btnSetting
        Me.flyPnlSetting.Size = New System.Drawing.Size(248, 158)
        Me.flyPnlSetting.TabIndex = 705
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.Controls.Add(Me.GroupControl1)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.flyPnlSetting
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(248, 158)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.defaultWeibControl)
        Me.GroupControl1.Location = New System.Drawing.Point(9, 7)
        Me.GroupControl1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(230, 144)
        Me.GroupControl1.TabIndex = 356
        Me.GroupControl1.Text = "컴퓨터별 설정"
        '
        'defaultWeibControl
        '
        Me.defaultWeibControl.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.defaultWeibControl.IsAllRadioButtonVisible = False
        Me.defaultWeibControl.Location = New System.Drawing.Point(5, 24)
        Me.defaultWeibControl.Name = "defaultWeibControl"
        Me.defaultWeibControl.Size = New System.Drawing.Size(217, 46)
        Me.defaultWeibControl.TabIndex = 354
        Me.defaultWeibControl.CheckedIndex = 0
        '
        'Splitter7
        '
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter7.Location = New System.Drawing.Point(0, 131)
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(881, 3)
        Me.Splitter7.TabIndex = 704
        Me.Splitter7.TabStop = False
        '
        'tlpnlMemo
        '
        Me.tlpnlMemo.ColumnCount = 4
        Me.tlpnlMemo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpnlMemo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpnlMemo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpnlMemo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpnlMemo.Controls.Add(Me.PanelEx4, 3, 0)
        Me.tlpnlMemo.Controls.Add(Me.PanelEx7, 0, 0)
        Me.tlpnlMemo.Controls.Add(Me.PanelEx5, 1, 0)
        Me.tlpnlMemo.Controls.Add(Me.PanelEx6, 2, 0)
        Me.tlpnlMemo.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpnlMemo.Location = New System.Drawing.Point(0, 0)
        Me.tlpnlMemo.Name = "tlpnlMemo"
        Me.tlpnlMemo.RowCount = 1
        Me.tlpnlMemo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpnlMemo.Size = New System.Drawing.Size(881, 131)
        Me.tlpnlMemo.TabIndex = 703
        '
        'Splitter6
        '
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter6.Location = New System.Drawing.Point(0, 218)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(881, 3)
        Me.Splitter6.TabIndex = 704
        Me.Splitter6.TabStop = False
        '
        'tlpnlTop
        '
        Me.tlpnlTop.ColumnCount = 2
        Me.tlpnlTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpnlTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpnlTop.Controls.Add(Me.PanelEx9, 0, 0)
        Me.tlpnlTop.Controls.Add(Me.Panel5, 1, 0)
        Me.tlpnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpnlTop.Location = New System.Drawing.Point(0, 0)
        Me.tlpnlTop.Name = "tlpnlTop"
        Me.tlpnlTop.RowCount = 1
        Me.tlpnlTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpnlTop.Size = New System.Drawing.Size(881, 218)
        Me.tlpnlTop.TabIndex = 686
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.pnlMemo)
        Me.Panel5.Controls.Add(Me.Splitter5)
        Me.Panel5.Controls.Add(Me.sprSk)
        Me.Panel5.Controls.Add(Me.Splitter4)
        Me.Panel5.Controls.Add(Me.PanelEx2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(443, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(435, 212)
        Me.Panel5.TabIndex = 686
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter5.Location = New System.Drawing.Point(0, 113)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(435, 3)
        Me.Splitter5.TabIndex = 672
        Me.Splitter5.TabStop = False
        '
        'Splitter4
        '
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(0, 33)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(435, 3)
        Me.Splitter4.TabIndex = 668
        Me.Splitter4.TabStop = False
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.ButtonVisible_EditAndEnrollment = False
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Me.btnForm
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'FrmEMRTooSeok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.Splitter3)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRTooSeok"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "투석실"
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMemo.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_완료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx10.PerformLayout()
        Me.pnlOrderSend.ResumeLayout(False)
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBodyBottom.ResumeLayout(False)
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flyPnlSetting.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.tlpnlMemo.ResumeLayout(False)
        Me.tlpnlTop.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
