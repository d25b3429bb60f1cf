Partial Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRLab))
        Dim GcTextBoxCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType3 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sTabMenu.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stiKicho, Me.stiSutak, Me.stiMsg, Me.stiCount, Me.stiBlood, Me.stiForm, Me.SuperTabItem2})
        Me.sTabMenu.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010Backstage
        Me.sTabMenu.TabVerticalSpacing = 5
        Me.sTabMenu.Text = "SuperTabStrip1"
        '
        'stiKicho
        '
        Me.stiKicho.GlobalItem = False
        Me.stiKicho.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleCenter
        Me.stiKicho.Name = "stiKicho"
        Me.stiKicho.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF06A)
        Me.stiKicho.SymbolSize = 15.0!
        Me.stiKicho.Text = "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "초"
        '
        'stiSutak
        '
        Me.stiSutak.GlobalItem = False
        Me.stiSutak.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleCenter
        Me.stiSutak.Name = "stiSutak"
        Me.stiSutak.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF044)
        Me.stiSutak.SymbolSize = 15.0!
        Me.stiSutak.Text = "위" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "탁"
        '
        'stiMsg
        '
        Me.stiMsg.GlobalItem = False
        Me.stiMsg.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleCenter
        Me.stiMsg.Name = "stiMsg"
        Me.stiMsg.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF003)
        Me.stiMsg.SymbolSize = 15.0!
        Me.stiMsg.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        Me.stiMsg.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'stiCount
        '
        Me.stiCount.GlobalItem = False
        Me.stiCount.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleCenter
        Me.stiCount.Name = "stiCount"
        Me.stiCount.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF200)
        Me.stiCount.SymbolSize = 15.0!
        Me.stiCount.Text = "통" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계"
        '
        'stiBlood
        '
        Me.stiBlood.GlobalItem = False
        Me.stiBlood.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleCenter
        Me.stiBlood.Name = "stiBlood"
        Me.stiBlood.Symbol = "59517"
        Me.stiBlood.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiBlood.SymbolSize = 15.0!
        Me.stiBlood.Text = "혈" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "액"
        '
        'stiForm
        '
        Me.stiForm.GlobalItem = False
        Me.stiForm.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleCenter
        Me.stiForm.Name = "stiForm"
        Me.stiForm.Symbol = "57429"
        Me.stiForm.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiForm.SymbolSize = 15.0!
        Me.stiForm.Text = "서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "식"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleCenter
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF022)
        Me.SuperTabItem2.SymbolSize = 15.0!
        Me.SuperTabItem2.Text = "집" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.PanelEx4)
        Me.pnlMain.Controls.Add(Me.Splitter7)
        Me.pnlMain.Controls.Add(Me.Panel5)
        Me.pnlMain.Controls.Add(Me.Splitter3)
        Me.pnlMain.Controls.Add(Me.Panel4)
        Me.pnlMain.Controls.Add(Me.Panel1)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(34, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1246, 900)
        Me.pnlMain.TabIndex = 298
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx4.Controls.Add(Me.Splitter8)
        Me.PanelEx4.Controls.Add(Me.UserFlyOutPanel1)
        Me.PanelEx4.Controls.Add(Me.sprResult)
        Me.PanelEx4.Controls.Add(Me.sTabLab)
        Me.PanelEx4.Controls.Add(Me.Panel3)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(310, 240)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(936, 660)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 563
        '
        'Splitter8
        '
        Me.Splitter8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter8.Location = New System.Drawing.Point(0, 501)
        Me.Splitter8.Name = "Splitter8"
        Me.Splitter8.Size = New System.Drawing.Size(936, 3)
        Me.Splitter8.TabIndex = 560
        Me.Splitter8.TabStop = False
        '
        'UserFlyOutPanel1
        '
        Me.UserFlyOutPanel1.BackColor = System.Drawing.Color.White
        Me.UserFlyOutPanel1.Controls.Add(Me.User환자리스트_입원외래설정1)
        Me.UserFlyOutPanel1.Location = New System.Drawing.Point(502, 74)
        Me.UserFlyOutPanel1.Name = "UserFlyOutPanel1"
        Me.UserFlyOutPanel1.Size = New System.Drawing.Size(227, 53)
        Me.UserFlyOutPanel1.TabIndex = 303
        Me.UserFlyOutPanel1.TargetControl = Me.btnSetting
        Me.UserFlyOutPanel1.Visible = False
        '
        'User환자리스트_입원외래설정1
        '
        Me.User환자리스트_입원외래설정1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.User환자리스트_입원외래설정1.IsAllRadioButtonVisible = True
        Me.User환자리스트_입원외래설정1.Location = New System.Drawing.Point(3, 4)
        Me.User환자리스트_입원외래설정1.Name = "User환자리스트_입원외래설정1"
        Me.User환자리스트_입원외래설정1.Size = New System.Drawing.Size(217, 46)
        Me.User환자리스트_입원외래설정1.TabIndex = 0
        Me.User환자리스트_입원외래설정1.CheckedIndex = 0
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(695, 3)
        Me.btnSetting.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSetting.Size = New System.Drawing.Size(81, 32)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSetting.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 312
        Me.btnSetting.Text = "설정"
        '
        'sprResult
        '
        Me.sprResult.AccessibleDescription = "sprResult, Sheet1, Row 0, Column 0"
        Me.sprResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprResult.EditModeReplace = True
        Me.sprResult.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprResult.Location = New System.Drawing.Point(0, 26)
        Me.sprResult.Name = "sprResult"
        Me.sprResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprResult_Sheet1})
        Me.sprResult.Size = New System.Drawing.Size(936, 478)
        Me.sprResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprResult.TabIndex = 302
        Me.sprResult.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprResult_Sheet1
        '
        Me.sprResult_Sheet1.Reset()
        Me.sprResult_Sheet1.SheetName = "Sheet1"
        Me.sprResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprResult_Sheet1.ColumnCount = 61
        Me.sprResult_Sheet1.RowCount = 10
        Me.sprResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "검"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드명칭"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "위탁"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "C"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검사명칭"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 6).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "검체"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "결과"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 8).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "단위"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 9).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "참고치"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 10).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "참고사항"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 11).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "검사일자"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "검사코드"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 13).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 13).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "장비"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 14).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 14).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "Link"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 15).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 15).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "분류"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 16).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 16).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "남저"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 17).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 17).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "남고"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 18).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 18).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "여저"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 19).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 19).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "여고"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 20).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 20).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "소아저"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 21).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 21).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "소아고"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 22).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 22).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "일투"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 23).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 23).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "횟수"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 24).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 24).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "총투"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 25).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 25).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "용법"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 26).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 26).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "Dup1"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 27).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 27).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "Dup"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 28).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 28).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "시작일시"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 29).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 29).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "완료일시"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 30).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 30).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "장비컴퓨터"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 31).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 31).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "abnormal"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 32).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 32).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 32).Value = "참고1"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 33).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 33).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 33).Value = "Username"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 34).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 34).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 34).Value = "구분"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 35).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 35).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 35).Value = "코드"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 36).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 36).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 36).Value = "검사종류"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 37).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 37).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 37).Value = "Sample NO"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 38).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 38).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 38).Value = "LinkNO"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 39).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 39).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 39).Value = "바코드구분"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 40).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 40).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 40).Value = "통계구분"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 41).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 41).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 41).Value = "위탁"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 42).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 42).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 42).Value = "채혈"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 43).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 43).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 43).Value = "검사담당"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 44).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 44).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 44).Value = "전송"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 45).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 45).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 45).Value = "chAuto"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 46).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 46).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 46).Value = "gdAuto"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 47).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 47).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 47).Value = "jrAuto"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 48).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 48).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 48).Value = "jyAuto"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 49).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 49).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 49).Value = "laAuto"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 50).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 50).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 50).Value = "처리일시"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 51).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 51).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 51).Value = "처리자"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 52).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 52).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 52).Value = "시작일자"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 53).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 53).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 53).Value = "종료일자"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 54).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 54).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 54).Value = "이전시작일자"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 55).Font = Nothing
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 55).ForeColor = System.Drawing.Color.Green
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 55).Value = "이전종료일시"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 56).Value = "이전결과"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 57).Value = "이전참고치"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 58).Value = "계산항목"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 59).Value = "사구체여과율계산"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 60).Value = "eGFR 종류"
        Me.sprResult_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(0).Label = "검"
        Me.sprResult_Sheet1.Columns.Get(0).Tag = "검"
        Me.sprResult_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(0).Width = 22.0!
        Me.sprResult_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprResult_Sheet1.Columns.Get(1).Locked = True
        Me.sprResult_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprResult_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(2).Label = "코드명칭"
        Me.sprResult_Sheet1.Columns.Get(2).Locked = True
        Me.sprResult_Sheet1.Columns.Get(2).Tag = "코드명칭"
        Me.sprResult_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(2).Width = 190.0!
        Me.sprResult_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(3).Label = "위탁"
        Me.sprResult_Sheet1.Columns.Get(3).Locked = True
        Me.sprResult_Sheet1.Columns.Get(3).Tag = "위탁"
        Me.sprResult_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(3).Width = 35.0!
        CheckBoxCellType6.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType6.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        Me.sprResult_Sheet1.Columns.Get(4).CellType = CheckBoxCellType6
        Me.sprResult_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(4).Label = "C"
        Me.sprResult_Sheet1.Columns.Get(4).Tag = "C"
        Me.sprResult_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(4).Width = 22.0!
        Me.sprResult_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(5).Label = "검사명칭"
        Me.sprResult_Sheet1.Columns.Get(5).Locked = True
        Me.sprResult_Sheet1.Columns.Get(5).Tag = "검사명칭"
        Me.sprResult_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(5).Width = 120.0!
        Me.sprResult_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(6).Label = "검체"
        Me.sprResult_Sheet1.Columns.Get(6).Locked = True
        Me.sprResult_Sheet1.Columns.Get(6).Tag = "검체"
        Me.sprResult_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(6).Width = 50.0!
        Me.sprResult_Sheet1.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        GcTextBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType2.ClearCollection = True
        GcTextBoxCellType2.Multiline = True
        GcTextBoxCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprResult_Sheet1.Columns.Get(7).CellType = GcTextBoxCellType2
        Me.sprResult_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(7).Label = "결과"
        Me.sprResult_Sheet1.Columns.Get(7).Tag = "결과"
        Me.sprResult_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(7).Width = 240.0!
        Me.sprResult_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(8).Label = "단위"
        Me.sprResult_Sheet1.Columns.Get(8).Locked = True
        Me.sprResult_Sheet1.Columns.Get(8).Tag = "단위"
        Me.sprResult_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        GcTextBoxCellType3.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType3.ClearCollection = True
        GcTextBoxCellType3.Multiline = True
        GcTextBoxCellType3.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprResult_Sheet1.Columns.Get(9).CellType = GcTextBoxCellType3
        Me.sprResult_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(9).Label = "참고치"
        Me.sprResult_Sheet1.Columns.Get(9).Locked = True
        Me.sprResult_Sheet1.Columns.Get(9).Tag = "참고치"
        Me.sprResult_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(9).Width = 120.0!
        TextCellType12.Multiline = True
        TextCellType12.WordWrap = True
        Me.sprResult_Sheet1.Columns.Get(10).CellType = TextCellType12
        Me.sprResult_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(10).Label = "참고사항"
        Me.sprResult_Sheet1.Columns.Get(10).Locked = True
        Me.sprResult_Sheet1.Columns.Get(10).Tag = "참고사항"
        Me.sprResult_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(10).Width = 202.0!
        Me.sprResult_Sheet1.Columns.Get(11).Label = "검사일자"
        Me.sprResult_Sheet1.Columns.Get(11).Locked = True
        Me.sprResult_Sheet1.Columns.Get(11).Tag = "검사일자"
        Me.sprResult_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(11).Width = 4.0!
        Me.sprResult_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(12).Label = "검사코드"
        Me.sprResult_Sheet1.Columns.Get(12).Locked = True
        Me.sprResult_Sheet1.Columns.Get(12).Tag = "검사코드"
        Me.sprResult_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(12).Width = 70.0!
        Me.sprResult_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(13).Label = "장비"
        Me.sprResult_Sheet1.Columns.Get(13).Locked = True
        Me.sprResult_Sheet1.Columns.Get(13).Tag = "장비"
        Me.sprResult_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(13).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(14).Label = "Link"
        Me.sprResult_Sheet1.Columns.Get(14).Locked = True
        Me.sprResult_Sheet1.Columns.Get(14).Tag = "Link"
        Me.sprResult_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(14).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(15).Label = "분류"
        Me.sprResult_Sheet1.Columns.Get(15).Locked = True
        Me.sprResult_Sheet1.Columns.Get(15).Tag = "분류"
        Me.sprResult_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(16).Label = "남저"
        Me.sprResult_Sheet1.Columns.Get(16).Locked = True
        Me.sprResult_Sheet1.Columns.Get(16).Tag = "남저"
        Me.sprResult_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(17).Label = "남고"
        Me.sprResult_Sheet1.Columns.Get(17).Locked = True
        Me.sprResult_Sheet1.Columns.Get(17).Tag = "남고"
        Me.sprResult_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(18).Label = "여저"
        Me.sprResult_Sheet1.Columns.Get(18).Locked = True
        Me.sprResult_Sheet1.Columns.Get(18).Tag = "여저"
        Me.sprResult_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(19).Label = "여고"
        Me.sprResult_Sheet1.Columns.Get(19).Locked = True
        Me.sprResult_Sheet1.Columns.Get(19).Tag = "여고"
        Me.sprResult_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(20).Label = "소아저"
        Me.sprResult_Sheet1.Columns.Get(20).Locked = True
        Me.sprResult_Sheet1.Columns.Get(20).Tag = "소아저"
        Me.sprResult_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(21).Label = "소아고"
        Me.sprResult_Sheet1.Columns.Get(21).Locked = True
        Me.sprResult_Sheet1.Columns.Get(21).Tag = "소아고"
        Me.sprResult_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(22).Label = "일투"
        Me.sprResult_Sheet1.Columns.Get(22).Locked = True
        Me.sprResult_Sheet1.Columns.Get(22).Tag = "일투"
        Me.sprResult_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(22).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(23).Label = "횟수"
        Me.sprResult_Sheet1.Columns.Get(23).Locked = True
        Me.sprResult_Sheet1.Columns.Get(23).Tag = "횟수"
        Me.sprResult_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(23).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(24).Label = "총투"
        Me.sprResult_Sheet1.Columns.Get(24).Locked = True
        Me.sprResult_Sheet1.Columns.Get(24).Tag = "총투"
        Me.sprResult_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(24).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(25).Label = "용법"
        Me.sprResult_Sheet1.Columns.Get(25).Locked = True
        Me.sprResult_Sheet1.Columns.Get(25).Tag = "용법"
        Me.sprResult_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(25).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(26).Label = "Dup1"
        Me.sprResult_Sheet1.Columns.Get(26).Locked = True
        Me.sprResult_Sheet1.Columns.Get(26).Tag = "Dup1"
        Me.sprResult_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(26).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(27).Label = "Dup"
        Me.sprResult_Sheet1.Columns.Get(27).Locked = True
        Me.sprResult_Sheet1.Columns.Get(27).Tag = "Dup"
        Me.sprResult_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(27).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(28).Label = "시작일시"
        Me.sprResult_Sheet1.Columns.Get(28).Locked = True
        Me.sprResult_Sheet1.Columns.Get(28).Tag = "시작일시"
        Me.sprResult_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(28).Width = 130.0!
        Me.sprResult_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(29).Label = "완료일시"
        Me.sprResult_Sheet1.Columns.Get(29).Locked = True
        Me.sprResult_Sheet1.Columns.Get(29).Tag = "완료일시"
        Me.sprResult_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(29).Width = 130.0!
        Me.sprResult_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(30).Label = "장비컴퓨터"
        Me.sprResult_Sheet1.Columns.Get(30).Locked = True
        Me.sprResult_Sheet1.Columns.Get(30).Tag = "장비컴퓨터"
        Me.sprResult_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(30).Width = 85.0!
        Me.sprResult_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(31).Label = "abnormal"
        Me.sprResult_Sheet1.Columns.Get(31).Locked = True
        Me.sprResult_Sheet1.Columns.Get(31).Tag = "abnormal"
        Me.sprResult_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(31).Width = 75.0!
        Me.sprResult_Sheet1.Columns.Get(32).Label = "참고1"
        Me.sprResult_Sheet1.Columns.Get(32).Locked = True
        Me.sprResult_Sheet1.Columns.Get(32).Tag = "참고1"
        Me.sprResult_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(32).Width = 3.0!
        Me.sprResult_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(33).Label = "Username"
        Me.sprResult_Sheet1.Columns.Get(33).Locked = True
        Me.sprResult_Sheet1.Columns.Get(33).Tag = "Username"
        Me.sprResult_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(33).Width = 70.0!
        Me.sprResult_Sheet1.Columns.Get(34).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(34).Label = "구분"
        Me.sprResult_Sheet1.Columns.Get(34).Locked = True
        Me.sprResult_Sheet1.Columns.Get(34).Tag = "구분"
        Me.sprResult_Sheet1.Columns.Get(34).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(34).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(35).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(35).Label = "코드"
        Me.sprResult_Sheet1.Columns.Get(35).Locked = True
        Me.sprResult_Sheet1.Columns.Get(35).Tag = "코드"
        Me.sprResult_Sheet1.Columns.Get(35).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(36).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(36).Label = "검사종류"
        Me.sprResult_Sheet1.Columns.Get(36).Locked = True
        Me.sprResult_Sheet1.Columns.Get(36).Tag = "검사종류"
        Me.sprResult_Sheet1.Columns.Get(36).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(37).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(37).Label = "Sample NO"
        Me.sprResult_Sheet1.Columns.Get(37).Locked = True
        Me.sprResult_Sheet1.Columns.Get(37).Tag = "Sample NO"
        Me.sprResult_Sheet1.Columns.Get(37).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(37).Width = 120.0!
        Me.sprResult_Sheet1.Columns.Get(38).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(38).Label = "LinkNO"
        Me.sprResult_Sheet1.Columns.Get(38).Locked = True
        Me.sprResult_Sheet1.Columns.Get(38).Tag = "LinkNO"
        Me.sprResult_Sheet1.Columns.Get(38).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(38).Width = 120.0!
        Me.sprResult_Sheet1.Columns.Get(39).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(39).Label = "바코드구분"
        Me.sprResult_Sheet1.Columns.Get(39).Locked = True
        Me.sprResult_Sheet1.Columns.Get(39).Tag = "바코드구분"
        Me.sprResult_Sheet1.Columns.Get(39).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(39).Width = 80.0!
        Me.sprResult_Sheet1.Columns.Get(40).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(40).Label = "통계구분"
        Me.sprResult_Sheet1.Columns.Get(40).Locked = True
        Me.sprResult_Sheet1.Columns.Get(40).Tag = "통계구분"
        Me.sprResult_Sheet1.Columns.Get(40).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(41).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(41).Label = "위탁"
        Me.sprResult_Sheet1.Columns.Get(41).Locked = True
        Me.sprResult_Sheet1.Columns.Get(41).Tag = "위탁"
        Me.sprResult_Sheet1.Columns.Get(41).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(41).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(42).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(42).Label = "채혈"
        Me.sprResult_Sheet1.Columns.Get(42).Locked = True
        Me.sprResult_Sheet1.Columns.Get(42).Tag = "채혈"
        Me.sprResult_Sheet1.Columns.Get(42).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(42).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(43).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprResult_Sheet1.Columns.Get(43).Label = "검사담당"
        Me.sprResult_Sheet1.Columns.Get(43).Locked = True
        Me.sprResult_Sheet1.Columns.Get(43).Tag = "검사담당"
        Me.sprResult_Sheet1.Columns.Get(43).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(43).Width = 70.0!
        Me.sprResult_Sheet1.Columns.Get(44).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(44).Label = "전송"
        Me.sprResult_Sheet1.Columns.Get(44).Locked = True
        Me.sprResult_Sheet1.Columns.Get(44).Tag = "전송"
        Me.sprResult_Sheet1.Columns.Get(44).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(44).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(45).Label = "chAuto"
        Me.sprResult_Sheet1.Columns.Get(45).Locked = True
        Me.sprResult_Sheet1.Columns.Get(45).Tag = "chAuto"
        Me.sprResult_Sheet1.Columns.Get(45).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(45).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(46).Label = "gdAuto"
        Me.sprResult_Sheet1.Columns.Get(46).Locked = True
        Me.sprResult_Sheet1.Columns.Get(46).Tag = "gdAuto"
        Me.sprResult_Sheet1.Columns.Get(46).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(46).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(47).Label = "jrAuto"
        Me.sprResult_Sheet1.Columns.Get(47).Locked = True
        Me.sprResult_Sheet1.Columns.Get(47).Tag = "jrAuto"
        Me.sprResult_Sheet1.Columns.Get(47).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(47).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(48).Label = "jyAuto"
        Me.sprResult_Sheet1.Columns.Get(48).Locked = True
        Me.sprResult_Sheet1.Columns.Get(48).Tag = "jyAuto"
        Me.sprResult_Sheet1.Columns.Get(48).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(48).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(49).Label = "laAuto"
        Me.sprResult_Sheet1.Columns.Get(49).Locked = True
        Me.sprResult_Sheet1.Columns.Get(49).Tag = "laAuto"
        Me.sprResult_Sheet1.Columns.Get(49).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(49).Width = 2.0!
        Me.sprResult_Sheet1.Columns.Get(50).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(50).Label = "처리일시"
        Me.sprResult_Sheet1.Columns.Get(50).Locked = True
        Me.sprResult_Sheet1.Columns.Get(50).Tag = "처리일시"
        Me.sprResult_Sheet1.Columns.Get(50).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(50).Width = 108.0!
        Me.sprResult_Sheet1.Columns.Get(51).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(51).Label = "처리자"
        Me.sprResult_Sheet1.Columns.Get(51).Locked = True
        Me.sprResult_Sheet1.Columns.Get(51).Tag = "처리자"
        Me.sprResult_Sheet1.Columns.Get(51).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(52).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(52).Label = "시작일자"
        Me.sprResult_Sheet1.Columns.Get(52).Locked = True
        Me.sprResult_Sheet1.Columns.Get(52).Tag = "시작일자"
        Me.sprResult_Sheet1.Columns.Get(52).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(52).Width = 70.0!
        Me.sprResult_Sheet1.Columns.Get(53).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(53).Label = "종료일자"
        Me.sprResult_Sheet1.Columns.Get(53).Locked = True
        Me.sprResult_Sheet1.Columns.Get(53).Tag = "종료일자"
        Me.sprResult_Sheet1.Columns.Get(53).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    End Sub
End Class
