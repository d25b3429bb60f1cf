Partial Class FrmLabMid
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkViewer As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkEnable As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMidCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTypeName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtType As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtStatMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtStatCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkOrder As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBarTypeMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBarType As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkAutoEnd As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtLabsName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtLabs As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprLabCode0 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLabCode0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprCharacter As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCharacter_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprUnit As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprUnit_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtUnit As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents tabLab As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents sprLabMid As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLabMid_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel7 As DevComponents.DotNetBar.SuperTabControlPanel

    ' The designer part of FrmLabMid (검사분류등록), written again from the code that uses its
    ' controls: the command bar on top and seven tabs (중분류, 샘플타입, 단위관리, 실시간관리,
    ' 수탁기관, 바코드구분, 통계구분), each with its input panel over its grid.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.lblMyung = New DevComponents.DotNetBar.LabelX()
        Me.tabLab = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem7 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtMidCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkEnable = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkViewer = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkOrder = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtType = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTypeName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUnit = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtLabs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtLabsName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sedtTAT = New DevExpress.XtraEditors.SpinEdit()
        Me.txtBarType = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBarTypeMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtInitial = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.iiMaesu = New DevComponents.Editors.IntegerInput()
        Me.chkAutoEnd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtStatCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStatMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprLabMid = New FarPoint.Win.Spread.FpSpread()
        Me.sprLabMid_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprSample = New FarPoint.Win.Spread.FpSpread()
        Me.sprSample_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprCharacter = New FarPoint.Win.Spread.FpSpread()
        Me.sprCharacter_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprUnit = New FarPoint.Win.Spread.FpSpread()
        Me.sprUnit_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprLabCode0 = New FarPoint.Win.Spread.FpSpread()
        Me.sprLabCode0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprLabCode1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprLabCode1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprLabRlt0 = New FarPoint.Win.Spread.FpSpread()
        Me.sprLabRlt0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprLabRlt1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprLabRlt1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprLabs = New FarPoint.Win.Spread.FpSpread()
        Me.sprLabs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprBarType = New FarPoint.Win.Spread.FpSpread()
        Me.sprBarType_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprStat = New FarPoint.Win.Spread.FpSpread()
        Me.sprStat_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.tabLab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLab.SuspendLayout()
        Me.SuspendLayout()

        ' Grids: one sheet each; the captions are the ones the code reads or writes by position
        ' (CellX reads sprBarType by caption).
        Dim grids = {Me.sprLabMid, Me.sprSample, Me.sprCharacter, Me.sprUnit, Me.sprLabCode0, Me.sprLabCode1,
                     Me.sprLabRlt0, Me.sprLabRlt1, Me.sprLabs, Me.sprBarType, Me.sprStat}
        Dim sheets = {Me.sprLabMid_Sheet1, Me.sprSample_Sheet1, Me.sprCharacter_Sheet1, Me.sprUnit_Sheet1, Me.sprLabCode0_Sheet1, Me.sprLabCode1_Sheet1,
                      Me.sprLabRlt0_Sheet1, Me.sprLabRlt1_Sheet1, Me.sprLabs_Sheet1, Me.sprBarType_Sheet1, Me.sprStat_Sheet1}
        Dim captions = {New String() {"코드", "명칭", "사용", "뷰어"}, New String() {"코드", "명칭"},
                        New String() {"", "", "", "", ""}, New String() {"단위"}, New String() {"코드", "명칭"},
                        New String() {"세부명칭", "세부코드", "코드", "순번"}, New String() {"명칭", "선택"}, New String() {"명칭", "선택"},
                        New String() {"코드", "명칭", "TAT"}, New String() {"바코드구분", "바코드구분명칭", "자동완료", "이니셜", "매수"},
                        New String() {"코드", "명칭", "사용"}}
        For g As Integer = 0 To grids.Length - 1
            CType(grids(g), System.ComponentModel.ISupportInitialize).BeginInit()
            CType(sheets(g), System.ComponentModel.ISupportInitialize).BeginInit()
            grids(g).Name = {"sprLabMid", "sprSample", "sprCharacter", "sprUnit", "sprLabCode0", "sprLabCode1",
                                                                      "sprLabRlt0", "sprLabRlt1", "sprLabs", "sprBarType", "sprStat"}(g)
            grids(g).Dock = System.Windows.Forms.DockStyle.Fill
            grids(g).Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {sheets(g)})
            sheets(g).Reset()
            sheets(g).SheetName = "Sheet1"
            sheets(g).ColumnCount = captions(g).Length
            sheets(g).RowCount = 0
            For c As Integer = 0 To captions(g).Length - 1
                sheets(g).ColumnHeader.Cells.Get(0, c).Value = captions(g)(c)
                sheets(g).Columns.Get(c).Label = captions(g)(c)
                sheets(g).Columns.Get(c).Width = If(c = 1, 180.0F, 80.0F)
            Next
        Next
        For Each bc In {New Object() {Me.sprLabMid_Sheet1, 2}, New Object() {Me.sprLabMid_Sheet1, 3}, New Object() {Me.sprLabRlt0_Sheet1, 1},
                        New Object() {Me.sprLabRlt1_Sheet1, 1}, New Object() {Me.sprStat_Sheet1, 2}}
            CType(bc(0), FarPoint.Win.Spread.SheetView).Columns.Get(CInt(bc(1))).CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Next
        ' The unit pieces a unit is built from (sprCharacter_CellDoubleClick appends the clicked one).
        Dim pieces As String() = {"mg", "g", "μg", "ng", "pg", "mmol", "μmol", "mEq", "IU", "U",
                                  "dL", "mL", "L", "μL", "fL", "/", "%", "sec", "mm", "hr",
                                  "x10³", "x10⁶", "cells", "copies", "ratio"}
        Me.sprCharacter_Sheet1.RowCount = pieces.Length \ 5
        For i As Integer = 0 To pieces.Length - 1
            Me.sprCharacter_Sheet1.Cells(i \ 5, i Mod 5).Value = pieces(i)
        Next
        Me.sprCharacter.Dock = System.Windows.Forms.DockStyle.Right
        Me.sprCharacter.Width = 330
        Me.sprLabCode0.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprLabCode0.Width = 260
        Me.sprLabCode1.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprLabCode1.Width = 300
        Me.sprLabRlt0.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprLabRlt0.Width = 200
        '
        'PanelEx1: command bar
        '
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(900, 40)
        Me.lblMyung.Location = New System.Drawing.Point(10, 8)
        Me.lblMyung.Name = "lblMyung"
        Me.lblMyung.Size = New System.Drawing.Size(400, 24)
        Me.lblMyung.Text = "검사분류등록"
        Dim buttons = {Me.cmdSave, Me.cmdDelete, Me.cmdCancel, Me.cmdExit}
        Dim texts = {"저장", "삭제", "취소", "닫기"}
        For b As Integer = 0 To buttons.Length - 1
            buttons(b).AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            buttons(b).Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            buttons(b).Location = New System.Drawing.Point(560 + b * 84, 6)
            buttons(b).Name = {"cmdSave", "cmdDelete", "cmdCancel", "cmdExit"}(b)
            buttons(b).Size = New System.Drawing.Size(80, 28)
            buttons(b).TabIndex = b
            buttons(b).Text = texts(b)
        Next
        Me.PanelEx1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblMyung, Me.cmdSave, Me.cmdDelete, Me.cmdCancel, Me.cmdExit})
        '
        'Input panels: a caption and its field per pair, left to right.
        '
        Dim panels = {Me.Panel1, Me.Panel2, Me.Panel3, Me.Panel4, Me.Panel5, Me.Panel6, Me.Panel7}
        Dim fields = {
            New Object() {Me.LabelX1, "분류코드", Me.txtMidCode, Me.LabelX2, "분류명칭", Me.txtMyung, Me.chkEnable, "사용", Me.chkViewer, "뷰어표시"},
            New Object() {Me.LabelX3, "샘플코드", Me.txtType, Me.LabelX4, "샘플명칭", Me.txtTypeName},
            New Object() {Me.LabelX5, "단위", Me.txtUnit, Me.LabelX6, "단위 조합은 오른쪽 목록을 두 번 누르세요"},
            New Object() {Me.chkOrder, "오더 코드만"},
            New Object() {Me.LabelX7, "수탁코드", Me.txtLabs, Me.LabelX8, "수탁기관명", Me.txtLabsName, Me.LabelX14, "TAT", Me.sedtTAT},
            New Object() {Me.LabelX9, "바코드구분", Me.txtBarType, Me.LabelX10, "구분명칭", Me.txtBarTypeMyung, Me.LabelX13, "이니셜", Me.txtInitial,
                          Me.LabelX15, "매수", Me.iiMaesu, Me.chkAutoEnd, "자동완료"},
            New Object() {Me.LabelX11, "통계코드", Me.txtStatCode, Me.LabelX12, "통계명칭", Me.txtStatMyung}}
        For p As Integer = 0 To panels.Length - 1
            panels(p).Dock = System.Windows.Forms.DockStyle.Top
            panels(p).Name = "Panel" & (p + 1)
            panels(p).Size = New System.Drawing.Size(900, 40)
            Dim x As Integer = 8
            Dim k As Integer = 0
            Do While k < fields(p).Length
                Dim ctl As System.Windows.Forms.Control = CType(fields(p)(k), System.Windows.Forms.Control)
                If k + 1 < fields(p).Length AndAlso TypeOf fields(p)(k + 1) Is String Then
                    ctl.Text = CStr(fields(p)(k + 1))
                    k += 1
                End If
                ctl.Location = New System.Drawing.Point(x, 8)
                ctl.Size = New System.Drawing.Size(If(TypeOf ctl Is DevComponents.DotNetBar.LabelX AndAlso ctl.Text.Length > 10, 300, If(TypeOf ctl Is DevComponents.DotNetBar.LabelX, 64, 110)), 23)
                x += ctl.Width + 4
                panels(p).Controls.Add(ctl)
                k += 1
            Loop
        Next
        Me.txtMidCode.Name = "txtMidCode" : Me.txtMyung.Name = "txtMyung" : Me.txtType.Name = "txtType" : Me.txtTypeName.Name = "txtTypeName"
        Me.txtUnit.Name = "txtUnit" : Me.txtLabs.Name = "txtLabs" : Me.txtLabsName.Name = "txtLabsName" : Me.txtBarType.Name = "txtBarType"
        Me.txtBarTypeMyung.Name = "txtBarTypeMyung" : Me.txtInitial.Name = "txtInitial" : Me.txtStatCode.Name = "txtStatCode" : Me.txtStatMyung.Name = "txtStatMyung"
        Me.iiMaesu.MinValue = 1
        Me.iiMaesu.MaxValue = 99
        Me.iiMaesu.Value = 1
        Me.iiMaesu.ShowUpDown = True
        '
        'tabLab and its pages: the grids fill each page under its input panel.
        '
        Dim pages = {Me.SuperTabControlPanel1, Me.SuperTabControlPanel2, Me.SuperTabControlPanel3, Me.SuperTabControlPanel4,
                     Me.SuperTabControlPanel5, Me.SuperTabControlPanel6, Me.SuperTabControlPanel7}
        Dim items = {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5, Me.SuperTabItem6, Me.SuperTabItem7}
        Dim tabTexts = {"중분류", "샘플타입", "단위관리", "실시간관리", "수탁기관", "바코드구분", "통계구분"}
        Dim pageControls = {
            New System.Windows.Forms.Control() {Me.sprLabMid, Me.Panel1},
            New System.Windows.Forms.Control() {Me.sprSample, Me.Panel2},
            New System.Windows.Forms.Control() {Me.sprUnit, Me.sprCharacter, Me.Panel3},
            New System.Windows.Forms.Control() {Me.sprLabRlt1, Me.Splitter3, Me.sprLabRlt0, Me.Splitter2, Me.sprLabCode1, Me.Splitter1, Me.sprLabCode0, Me.Panel4},
            New System.Windows.Forms.Control() {Me.sprLabs, Me.Panel5},
            New System.Windows.Forms.Control() {Me.sprBarType, Me.Panel6},
            New System.Windows.Forms.Control() {Me.sprStat, Me.Panel7}}
        For t As Integer = 0 To pages.Length - 1
            pages(t).Dock = System.Windows.Forms.DockStyle.Fill
            pages(t).Name = "SuperTabControlPanel" & (t + 1)
            pages(t).Controls.AddRange(pageControls(t))
            pages(t).TabItem = items(t)
            items(t).AttachedControl = pages(t)
            items(t).GlobalItem = False
            items(t).Name = "SuperTabItem" & (t + 1)
            items(t).Text = tabTexts(t)
            Me.tabLab.Controls.Add(pages(t))
        Next
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabLab.Name = "tabLab"
        Me.tabLab.SelectedTabIndex = 0
        Me.tabLab.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4,
                                                                       Me.SuperTabItem5, Me.SuperTabItem6, Me.SuperTabItem7})
        '
        'FrmLabMid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Controls.Add(Me.tabLab)
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "FrmLabMid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "검사분류등록"
        For g As Integer = 0 To grids.Length - 1
            CType(sheets(g), System.ComponentModel.ISupportInitialize).EndInit()
            CType(grids(g), System.ComponentModel.ISupportInitialize).EndInit()
        Next
        CType(Me.tabLab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
