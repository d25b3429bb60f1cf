Imports miteNo
Partial Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRJusa))
        Me.Label18.Text = "그룹 내 DC 존재"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(6, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 18)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "√"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Location = New System.Drawing.Point(401, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(123, 43)
        Me.GroupBox1.TabIndex = 351
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Order"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(8, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 19)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "향정"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(64, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 18)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "마약"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(293, 44)
        Me.GroupBox5.TabIndex = 355
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "환자 List"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(131, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "부분처리"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(6, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "퇴원환자"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(68, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "응급환자"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelX1)
        Me.GroupBox3.Location = New System.Drawing.Point(306, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(89, 44)
        Me.GroupBox3.TabIndex = 353
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "완"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Image = My.Resources.Resources.Check_Hoon
        Me.LabelX1.Location = New System.Drawing.Point(6, 17)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(79, 17)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "처리완료"
        '
        'FlyoutMemo
        '
        Me.FlyoutMemo.Content = Me.pnlPastMemo
        Me.FlyoutMemo.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.MouseClick
        Me.FlyoutMemo.DropShadow = False
        Me.FlyoutMemo.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Right
        Me.FlyoutMemo.TargetControl = Me.btnPastMemo
        '
        'FlyoutSetting
        '
        Me.FlyoutSetting.Content = Me.pnlPrintOption_1
        Me.FlyoutSetting.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.MouseClick
        Me.FlyoutSetting.DropShadow = False
        Me.FlyoutSetting.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Left
        Me.FlyoutSetting.TargetControl = Me.btnPrtset
        '
        'ctmsOrder
        '
        Me.ctmsOrder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.취소, Me.조제보고에데이터전송, Me.tssMedi2, Me.의약품정보조회})
        Me.ctmsOrder.Name = "ctmsCancel"
        Me.ctmsOrder.Size = New System.Drawing.Size(203, 76)
        '
        '취소
        '
        Me.취소.Name = "취소"
        Me.취소.Size = New System.Drawing.Size(202, 22)
        Me.취소.Text = "취소"
        '
        '조제보고에데이터전송
        '
        Me.조제보고에데이터전송.ForeColor = System.Drawing.Color.Red
        Me.조제보고에데이터전송.Name = "조제보고에데이터전송"
        Me.조제보고에데이터전송.Size = New System.Drawing.Size(202, 22)
        Me.조제보고에데이터전송.Text = "조제보고에 데이터 전송"
        '
        'tssMedi2
        '
        Me.tssMedi2.Name = "tssMedi2"
        Me.tssMedi2.Size = New System.Drawing.Size(199, 6)
        Me.tssMedi2.Visible = False
        '
        '의약품정보조회
        '
        Me.의약품정보조회.Name = "의약품정보조회"
        Me.의약품정보조회.Size = New System.Drawing.Size(202, 22)
        Me.의약품정보조회.Text = "의약품정보조회"
        Me.의약품정보조회.Visible = False
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.ButtonVisible_EditAndEnrollment = False
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Me.btnForm
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'ctmsbarcode
        '
        Me.ctmsbarcode.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.외래바코드출력})
        Me.ctmsbarcode.Name = "ctmsbarcode"
        Me.ctmsbarcode.Size = New System.Drawing.Size(167, 26)
        '
        '외래바코드출력
        '
        Me.외래바코드출력.Name = "외래바코드출력"
        Me.외래바코드출력.Size = New System.Drawing.Size(166, 22)
        Me.외래바코드출력.Text = "(외래)바코드출력"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.btnPrintSave)
        Me.GroupBox11.Controls.Add(Me.cmbMayag)
        Me.GroupBox11.Controls.Add(Me.cmbMaesu)
        Me.GroupBox11.Controls.Add(Me.cmbHangJeong)
        Me.GroupBox11.Controls.Add(Me.chkInPrint)
        Me.GroupBox11.Controls.Add(Me.cmbDPrintWeibgu)
        Me.GroupBox11.Controls.Add(Me.chkDrug)
        Me.GroupBox11.Controls.Add(Me.cmbPPrintWeibgu)
        Me.GroupBox11.Controls.Add(Me.chkHyangjung)
        Me.GroupBox11.Controls.Add(Me.cmbWonnae)
        Me.GroupBox11.Controls.Add(Me.cmbPMaesu)
        Me.GroupBox11.Controls.Add(Me.cmbPrintWeibgu)
        Me.GroupBox11.Controls.Add(Me.cmbDMaesu)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(350, 115)
        Me.GroupBox11.TabIndex = 472
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "처방전 출력"
        '
        'btnPrintSave
        '
        Me.btnPrintSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrintSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrintSave.Location = New System.Drawing.Point(287, 9)
        Me.btnPrintSave.Name = "btnPrintSave"
        Me.btnPrintSave.Size = New System.Drawing.Size(59, 22)
        Me.btnPrintSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPrintSave.TabIndex = 360
        Me.btnPrintSave.Text = "저장"
        '
        'FrmEMRJusa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRJusa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "주사실"
        Me.Panel2.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PageSlider1.ResumeLayout(False)
        Me.PageSliderPage1.ResumeLayout(False)
        Me.pnlOrder.ResumeLayout(False)
        Me.pnlPrintOption_1.ResumeLayout(False)
        Me.pnlPrintOption_1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.pnlPastMemo.ResumeLayout(False)
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlMemo.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageSliderPage2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.PanelEx8.ResumeLayout(False)
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_완료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlYakGubun.ResumeLayout(False)
        Me.pnlYakGubun.PerformLayout()
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.CalendarSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateYmdInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx12.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ctmsOrder.ResumeLayout(False)
        Me.ctmsbarcode.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
