Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.txtSponge.Name = "txtSponge"
        Me.txtSponge.PreventEnterBeep = True
        Me.txtSponge.Size = New System.Drawing.Size(194, 21)
        Me.txtSponge.TabIndex = 208
        'LabelX32
        Me.LabelX32.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX32.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX32.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX32.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX32.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.Location = New System.Drawing.Point(468, 134)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(77, 23)
        Me.LabelX32.TabIndex = 207
        Me.LabelX32.Text = "Assistant"
        Me.LabelX32.TextAlignment = System.Drawing.StringAlignment.Center
        'Panel6
        Me.Panel6.Controls.Add(Me.rbBiosy0)
        Me.Panel6.Controls.Add(Me.rbBiosy1)
        Me.Panel6.Location = New System.Drawing.Point(548, 234)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(87, 23)
        Me.Panel6.TabIndex = 206
        'rbBiosy0
        Me.rbBiosy0.AutoSize = True
        Me.rbBiosy0.Checked = True
        Me.rbBiosy0.Location = New System.Drawing.Point(46, 4)
        Me.rbBiosy0.Name = "rbBiosy0"
        Me.rbBiosy0.Size = New System.Drawing.Size(35, 16)
        Me.rbBiosy0.TabIndex = 166
        Me.rbBiosy0.TabStop = True
        Me.rbBiosy0.Text = "무"
        Me.rbBiosy0.UseVisualStyleBackColor = True
        'rbBiosy1
        Me.rbBiosy1.AutoSize = True
        Me.rbBiosy1.Location = New System.Drawing.Point(5, 4)
        Me.rbBiosy1.Name = "rbBiosy1"
        Me.rbBiosy1.Size = New System.Drawing.Size(35, 16)
        Me.rbBiosy1.TabIndex = 167
        Me.rbBiosy1.Text = "유"
        Me.rbBiosy1.UseVisualStyleBackColor = True
        'LabelX31
        Me.LabelX31.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX31.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX31.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX31.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX31.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX31.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX31.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX31.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX31.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.Location = New System.Drawing.Point(468, 184)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(77, 23)
        Me.LabelX31.TabIndex = 205
        Me.LabelX31.Text = "Drains"
        Me.LabelX31.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX30
        Me.LabelX30.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX30.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX30.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX30.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX30.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX30.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX30.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX30.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX30.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.Location = New System.Drawing.Point(468, 209)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(96, 23)
        Me.LabelX30.TabIndex = 204
        Me.LabelX30.Text = "Spongecount"
        Me.LabelX30.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX29
        Me.LabelX29.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX29.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX29.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX29.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX29.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX29.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX29.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX29.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX29.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(468, 159)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(77, 23)
        Me.LabelX29.TabIndex = 203
        Me.LabelX29.Text = "Scrub/Circ"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Center
        'btnOrder
        Me.btnOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrder.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOrder.Location = New System.Drawing.Point(732, 41)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(59, 43)
        Me.btnOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOrder.SymbolSize = 12.0!
        Me.btnOrder.TabIndex = 92
        Me.btnOrder.Text = "진료실" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처방입력"
        Me.btnOrder.TextColor = System.Drawing.Color.White
        'Panel7
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.LabelX23)
        Me.Panel7.Controls.Add(Me.txt_M_Memo)
        Me.Panel7.Controls.Add(Me.lbM_Anesth)
        Me.Panel7.Controls.Add(Me.LabelX19)
        Me.Panel7.Controls.Add(Me.cmb_M_Doctor)
        Me.Panel7.Controls.Add(Me.opt_M_1)
        Me.Panel7.Controls.Add(Me.cmb_M_Anesth)
        Me.Panel7.Controls.Add(Me.opt_M_0)
        Me.Panel7.Location = New System.Drawing.Point(0, 316)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(795, 57)
        Me.Panel7.TabIndex = 183
        'LabelX23
        Me.LabelX23.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX23.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX23.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX23.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX23.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(8, 3)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(75, 22)
        Me.LabelX23.TabIndex = 27
        Me.LabelX23.Text = "마취전문의"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Center
        'txt_M_Memo
        Me.txt_M_Memo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txt_M_Memo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_M_Memo.Location = New System.Drawing.Point(351, 3)
        Me.txt_M_Memo.Name = "txt_M_Memo"
        Me.txt_M_Memo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt_M_Memo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_M_Memo.Size = New System.Drawing.Size(235, 47)
        Me.txt_M_Memo.TabIndex = 40
        'lbM_Anesth
        Me.lbM_Anesth.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbM_Anesth.BackgroundStyle.BorderBottomWidth = 1
        Me.lbM_Anesth.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lbM_Anesth.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbM_Anesth.BackgroundStyle.BorderLeftWidth = 1
        Me.lbM_Anesth.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbM_Anesth.BackgroundStyle.BorderRightWidth = 1
        Me.lbM_Anesth.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbM_Anesth.BackgroundStyle.BorderTopWidth = 1
        Me.lbM_Anesth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbM_Anesth.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbM_Anesth.DefaultsBackColor = System.Drawing.Color.Transparent
        Me.lbM_Anesth.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbM_Anesth.ForeColor = System.Drawing.Color.Blue
        Me.lbM_Anesth.Location = New System.Drawing.Point(8, 27)
        Me.lbM_Anesth.MouseEnterBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbM_Anesth.Name = "lbM_Anesth"
        Me.lbM_Anesth.Size = New System.Drawing.Size(75, 22)
        Me.lbM_Anesth.TabIndex = 28
        Me.lbM_Anesth.Tag = "C"
        Me.lbM_Anesth.Text = "마취방법"
        Me.lbM_Anesth.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX19
        Me.LabelX19.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX19.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX19.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX19.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX19.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Location = New System.Drawing.Point(270, 3)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(75, 22)
        Me.LabelX19.TabIndex = 39
        Me.LabelX19.Text = "메모"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Center
        'cmb_M_Doctor
        Me.cmb_M_Doctor.DisplayMember = "Text"
        Me.cmb_M_Doctor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_M_Doctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_M_Doctor.FormattingEnabled = True
        Me.cmb_M_Doctor.ItemHeight = 17
        Me.cmb_M_Doctor.Location = New System.Drawing.Point(86, 3)
        Me.cmb_M_Doctor.Name = "cmb_M_Doctor"
        Me.cmb_M_Doctor.Size = New System.Drawing.Size(125, 23)
        Me.cmb_M_Doctor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb_M_Doctor.TabIndex = 29
        'opt_M_1
        Me.opt_M_1.AutoSize = True
        Me.opt_M_1.Location = New System.Drawing.Point(216, 30)
        Me.opt_M_1.Name = "opt_M_1"
        Me.opt_M_1.Size = New System.Drawing.Size(47, 16)
        Me.opt_M_1.TabIndex = 32
        Me.opt_M_1.Text = "초빙"
        Me.opt_M_1.UseVisualStyleBackColor = True
        'cmb_M_Anesth
        Me.cmb_M_Anesth.DisplayMember = "Text"
        Me.cmb_M_Anesth.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_M_Anesth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_M_Anesth.FormattingEnabled = True
        Me.cmb_M_Anesth.ItemHeight = 17
        Me.cmb_M_Anesth.Location = New System.Drawing.Point(86, 27)
        Me.cmb_M_Anesth.Name = "cmb_M_Anesth"
        Me.cmb_M_Anesth.Size = New System.Drawing.Size(125, 23)
        Me.cmb_M_Anesth.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb_M_Anesth.TabIndex = 30
        'opt_M_0
        Me.opt_M_0.AutoSize = True
        Me.opt_M_0.Checked = True
        Me.opt_M_0.Location = New System.Drawing.Point(216, 7)
        Me.opt_M_0.Name = "opt_M_0"
        Me.opt_M_0.Size = New System.Drawing.Size(47, 16)
        Me.opt_M_0.TabIndex = 31
        Me.opt_M_0.TabStop = True
        Me.opt_M_0.Text = "원내"
        Me.opt_M_0.UseVisualStyleBackColor = True
        'txtSusul
        Me.txtSusul.ButtonVisible = True
        Me.txtSusul.Location = New System.Drawing.Point(73, 182)
        Me.txtSusul.Name = "txtSusul"
        Me.txtSusul.Size = New System.Drawing.Size(382, 83)
        Me.txtSusul.TabIndex = 170
        'Panel5
        Me.Panel5.Controls.Add(Me.opt수술)
        Me.Panel5.Controls.Add(Me.opt처치)
        Me.Panel5.Location = New System.Drawing.Point(434, 9)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(123, 31)
        Me.Panel5.TabIndex = 169
        'opt수술
        Me.opt수술.AutoSize = True
        Me.opt수술.Checked = True
        Me.opt수술.Location = New System.Drawing.Point(4, 10)
        Me.opt수술.Name = "opt수술"
        Me.opt수술.Size = New System.Drawing.Size(47, 16)
        Me.opt수술.TabIndex = 166
        Me.opt수술.TabStop = True
        Me.opt수술.Text = "수술"
        Me.opt수술.UseVisualStyleBackColor = True
        'opt처치
        Me.opt처치.AutoSize = True
        Me.opt처치.Location = New System.Drawing.Point(57, 10)
        Me.opt처치.Name = "opt처치"
        Me.opt처치.Size = New System.Drawing.Size(47, 16)
        Me.opt처치.TabIndex = 167
        Me.opt처치.Text = "처치"
        Me.opt처치.UseVisualStyleBackColor = True
        'LabelX28
        Me.LabelX28.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX28.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX28.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX28.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX28.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX28.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX28.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX28.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX28.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Location = New System.Drawing.Point(370, 15)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(63, 22)
        Me.LabelX28.TabIndex = 93
        Me.LabelX28.Text = "구분"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Center
        'btnCancel
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.BackColor = System.Drawing.Color.SteelBlue
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(732, 13)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(59, 24)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.SymbolSize = 12.0!
        Me.btnCancel.TabIndex = 92
        Me.btnCancel.Text = "취소"
        Me.btnCancel.TextColor = System.Drawing.Color.White
        'btnDelete
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelete.Location = New System.Drawing.Point(671, 13)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(59, 24)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDelete.SymbolSize = 12.0!
        Me.btnDelete.TabIndex = 91
        Me.btnDelete.Text = "삭제"
        Me.btnDelete.TextColor = System.Drawing.Color.White
        'btnSave
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.BackColor = System.Drawing.Color.SteelBlue
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(610, 13)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(59, 24)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.SymbolSize = 12.0!
        Me.btnSave.TabIndex = 90
        Me.btnSave.Text = "저장"
        Me.btnSave.TextColor = System.Drawing.Color.White
        'optGubun5
        Me.optGubun5.AutoSize = True
        Me.optGubun5.ForeColor = System.Drawing.Color.Maroon
        Me.optGubun5.Location = New System.Drawing.Point(298, 19)
        Me.optGubun5.Name = "optGubun5"
        Me.optGubun5.Size = New System.Drawing.Size(47, 16)
        Me.optGubun5.TabIndex = 87
        Me.optGubun5.Text = "완료"
        Me.optGubun5.UseVisualStyleBackColor = True
        'optGubun4
        Me.optGubun4.AutoSize = True
        Me.optGubun4.ForeColor = System.Drawing.Color.Maroon
        Me.optGubun4.Location = New System.Drawing.Point(245, 19)
        Me.optGubun4.Name = "optGubun4"
        Me.optGubun4.Size = New System.Drawing.Size(47, 16)
        Me.optGubun4.TabIndex = 86
        Me.optGubun4.Text = "회복"
        Me.optGubun4.UseVisualStyleBackColor = True
        'optGubun3
        Me.optGubun3.AutoSize = True
        Me.optGubun3.ForeColor = System.Drawing.Color.Maroon
        Me.optGubun3.Location = New System.Drawing.Point(180, 19)
        Me.optGubun3.Name = "optGubun3"
        Me.optGubun3.Size = New System.Drawing.Size(59, 16)
        Me.optGubun3.TabIndex = 85
        Me.optGubun3.Text = "수술중"
        Me.optGubun3.UseVisualStyleBackColor = True
        'txt_Y_EDate
        Me.txt_Y_EDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txt_Y_EDate.Border.Class = "TextBoxBorder"
        Me.txt_Y_EDate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Y_EDate.Location = New System.Drawing.Point(8, 85)
        Me.txt_Y_EDate.Name = "txt_Y_EDate"
        Me.txt_Y_EDate.PreventEnterBeep = True
        Me.txt_Y_EDate.ReadOnly = True
        Me.txt_Y_EDate.Size = New System.Drawing.Size(175, 21)
        Me.txt_Y_EDate.TabIndex = 84
        Me.txt_Y_EDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txt_Y_SDate
        Me.txt_Y_SDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txt_Y_SDate.Border.Class = "TextBoxBorder"
        Me.txt_Y_SDate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Y_SDate.Location = New System.Drawing.Point(8, 63)
        Me.txt_Y_SDate.Name = "txt_Y_SDate"
        Me.txt_Y_SDate.PreventEnterBeep = True
        Me.txt_Y_SDate.ReadOnly = True
        Me.txt_Y_SDate.Size = New System.Drawing.Size(175, 21)
        Me.txt_Y_SDate.TabIndex = 83
        Me.txt_Y_SDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'dti_H_EDate
        Me.dti_H_EDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti_H_EDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_H_EDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dti_H_EDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dti_H_EDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dti_H_EDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dti_H_EDate.IsPopupCalendarOpen = False
        Me.dti_H_EDate.Location = New System.Drawing.Point(550, 85)
        Me.dti_H_EDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_H_EDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti_H_EDate.MonthCalendar.ClearButtonVisible = True
        Me.dti_H_EDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dti_H_EDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_H_EDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dti_H_EDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dti_H_EDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti_H_EDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti_H_EDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_H_EDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dti_H_EDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dti_H_EDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_H_EDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dti_H_EDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_H_EDate.MonthCalendar.TodayButtonVisible = True
        Me.dti_H_EDate.Name = "dti_H_EDate"
        Me.dti_H_EDate.Size = New System.Drawing.Size(175, 21)
        Me.dti_H_EDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti_H_EDate.TabIndex = 82
        'dti_H_SDate
        Me.dti_H_SDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti_H_SDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_H_SDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dti_H_SDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dti_H_SDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dti_H_SDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dti_H_SDate.IsPopupCalendarOpen = False
        Me.dti_H_SDate.Location = New System.Drawing.Point(550, 63)
        Me.dti_H_SDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_H_SDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti_H_SDate.MonthCalendar.ClearButtonVisible = True
        Me.dti_H_SDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dti_H_SDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_H_SDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dti_H_SDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dti_H_SDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti_H_SDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti_H_SDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_H_SDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dti_H_SDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dti_H_SDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_H_SDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dti_H_SDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_H_SDate.MonthCalendar.TodayButtonVisible = True
        Me.dti_H_SDate.Name = "dti_H_SDate"
        Me.dti_H_SDate.Size = New System.Drawing.Size(175, 21)
        Me.dti_H_SDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti_H_SDate.TabIndex = 81
        'dtiEDate
        Me.dtiEDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiEDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiEDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiEDate.IsPopupCalendarOpen = False
        Me.dtiEDate.Location = New System.Drawing.Point(370, 85)
        Me.dtiEDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEDate.MonthCalendar.ClearButtonVisible = True
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dtiEDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiEDate.Name = "dtiEDate"
        Me.dtiEDate.Size = New System.Drawing.Size(175, 21)
        Me.dtiEDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiEDate.TabIndex = 80
        'dtiSDate
        Me.dtiSDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiSDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiSDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiSDate.IsPopupCalendarOpen = False
        Me.dtiSDate.Location = New System.Drawing.Point(370, 63)
        Me.dtiSDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSDate.MonthCalendar.ClearButtonVisible = True
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dtiSDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiSDate.Name = "dtiSDate"
        Me.dtiSDate.Size = New System.Drawing.Size(175, 21)
        Me.dtiSDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiSDate.TabIndex = 79
        'dti_M_EDate
        Me.dti_M_EDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti_M_EDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_M_EDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dti_M_EDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dti_M_EDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dti_M_EDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dti_M_EDate.IsPopupCalendarOpen = False
        Me.dti_M_EDate.Location = New System.Drawing.Point(189, 85)
        Me.dti_M_EDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_M_EDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti_M_EDate.MonthCalendar.ClearButtonVisible = True
        Me.dti_M_EDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dti_M_EDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_M_EDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dti_M_EDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dti_M_EDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti_M_EDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti_M_EDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_M_EDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dti_M_EDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dti_M_EDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_M_EDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dti_M_EDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_M_EDate.MonthCalendar.TodayButtonVisible = True
        Me.dti_M_EDate.Name = "dti_M_EDate"
        Me.dti_M_EDate.Size = New System.Drawing.Size(175, 21)
        Me.dti_M_EDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti_M_EDate.TabIndex = 78
        'dti_M_SDate
        Me.dti_M_SDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti_M_SDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_M_SDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dti_M_SDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dti_M_SDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dti_M_SDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dti_M_SDate.IsPopupCalendarOpen = False
        Me.dti_M_SDate.Location = New System.Drawing.Point(189, 63)
        Me.dti_M_SDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_M_SDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti_M_SDate.MonthCalendar.ClearButtonVisible = True
        Me.dti_M_SDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dti_M_SDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_M_SDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dti_M_SDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dti_M_SDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti_M_SDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti_M_SDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_M_SDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dti_M_SDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dti_M_SDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_M_SDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dti_M_SDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_M_SDate.MonthCalendar.TodayButtonVisible = True
        Me.dti_M_SDate.Name = "dti_M_SDate"
        Me.dti_M_SDate.Size = New System.Drawing.Size(175, 21)
        Me.dti_M_SDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti_M_SDate.TabIndex = 77
        'LabelX16
        Me.LabelX16.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX16.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX16.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX16.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX16.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX16.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX16.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX16.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX16.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Location = New System.Drawing.Point(550, 41)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(175, 21)
        Me.LabelX16.TabIndex = 76
        Me.LabelX16.Text = "회복시간"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX5
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(370, 41)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(175, 21)
        Me.LabelX5.TabIndex = 73
        Me.LabelX5.Text = "수술시간"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX13
        Me.LabelX13.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX13.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX13.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX13.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX13.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(189, 41)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(175, 21)
        Me.LabelX13.TabIndex = 70
        Me.LabelX13.Text = "마취시간"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        'cmbSusulPosition
        Me.cmbSusulPosition.DisplayMember = "Text"
        Me.cmbSusulPosition.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSusulPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSusulPosition.FormattingEnabled = True
        Me.cmbSusulPosition.ItemHeight = 17
        Me.cmbSusulPosition.Location = New System.Drawing.Point(548, 109)
        Me.cmbSusulPosition.Name = "cmbSusulPosition"
        Me.cmbSusulPosition.Size = New System.Drawing.Size(213, 23)
        Me.cmbSusulPosition.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSusulPosition.TabIndex = 41
        'lbSusulPosition
        Me.lbSusulPosition.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSusulPosition.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbSusulPosition.BackgroundStyle.BorderBottomWidth = 1
        Me.lbSusulPosition.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lbSusulPosition.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbSusulPosition.BackgroundStyle.BorderLeftWidth = 1
        Me.lbSusulPosition.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbSusulPosition.BackgroundStyle.BorderRightWidth = 1
        Me.lbSusulPosition.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbSusulPosition.BackgroundStyle.BorderTopWidth = 1
        Me.lbSusulPosition.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSusulPosition.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbSusulPosition.DefaultsBackColor = System.Drawing.Color.Transparent
        Me.lbSusulPosition.FocusCuesEnabled = True
        Me.lbSusulPosition.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbSusulPosition.ForeColor = System.Drawing.Color.Blue
        Me.lbSusulPosition.Location = New System.Drawing.Point(468, 109)
        Me.lbSusulPosition.MouseEnterBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSusulPosition.Name = "lbSusulPosition"
        Me.lbSusulPosition.Size = New System.Drawing.Size(77, 23)
        Me.lbSusulPosition.TabIndex = 39
        Me.lbSusulPosition.Tag = "B"
        Me.lbSusulPosition.Text = "수술자세"
        Me.lbSusulPosition.TextAlignment = System.Drawing.StringAlignment.Center
        'txtJindan
        Me.txtJindan.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJindan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJindan.Location = New System.Drawing.Point(73, 135)
        Me.txtJindan.Name = "txtJindan"
        Me.txtJindan.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtJindan.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJindan.Size = New System.Drawing.Size(382, 44)
        Me.txtJindan.TabIndex = 58
        'optGubun2
        Me.optGubun2.AutoSize = True
        Me.optGubun2.ForeColor = System.Drawing.Color.Maroon
        Me.optGubun2.Location = New System.Drawing.Point(127, 19)
        Me.optGubun2.Name = "optGubun2"
        Me.optGubun2.Size = New System.Drawing.Size(47, 16)
        Me.optGubun2.TabIndex = 52
        Me.optGubun2.Text = "확정"
        Me.optGubun2.UseVisualStyleBackColor = True
        'optGubun1
        Me.optGubun1.AutoSize = True
        Me.optGubun1.Checked = True
        Me.optGubun1.Location = New System.Drawing.Point(77, 19)
        Me.optGubun1.Name = "optGubun1"
        Me.optGubun1.Size = New System.Drawing.Size(47, 16)
        Me.optGubun1.TabIndex = 51
        Me.optGubun1.TabStop = True
        Me.optGubun1.Text = "예약"
        Me.optGubun1.UseVisualStyleBackColor = True
        'LabelX26
        Me.LabelX26.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    End Sub

End Class
