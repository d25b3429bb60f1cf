<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRTooSeokRes
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnWjSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNai As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtYuhyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBscode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbOperator As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbKind As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbEquipment As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents sprDs As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprDs_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprCal As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCal_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents optIb As System.Windows.Forms.RadioButton
    Friend WithEvents optWe As System.Windows.Forms.RadioButton
    Friend WithEvents txtCenterName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnReservation As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtiHm As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnCanRes As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ctmsDs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 예약취소 As ToolStripMenuItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents 달력우클릭 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnSunChk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSunCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnResList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnMonChk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMonCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnTueChk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTueCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnThuChk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnThuCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem5 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnWedChk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWedCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer6 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem6 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnFriChk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFriCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer7 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem7 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnSatChk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSatCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblGroupLine As DevComponents.DotNetBar.LabelItem
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl

    Private dsInfoR As FrmEMRTooSeok.DSScheduleRecord

    ' The designer part of FrmEMRTooSeokRes (투석 예약): patient and booking inputs with the
    ' patient's bookings on the left, the date bar
    ' and the six-week calendar (sprCal: eight rows a week, a time and a day column a weekday) on
    ' the right, the booking menu of sprDs and the weekday menu of the calendar.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.optWe = New System.Windows.Forms.RadioButton()
        Me.optIb = New System.Windows.Forms.RadioButton()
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
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnWjSearch = New DevComponents.DotNetBar.ButtonX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtYuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBscode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbOperator = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtCenterName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbEquipment = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbKind = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtiHm = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnCanRes = New DevComponents.DotNetBar.ButtonX()
        Me.btnReservation = New DevComponents.DotNetBar.ButtonX()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.sprDs = New FarPoint.Win.Spread.FpSpread()
        Me.sprDs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprCal = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ctmsDs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.예약취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.달력우클릭 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem()
        Me.btnSunChk = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSunCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMonChk = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMonCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTueChk = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTueCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWedChk = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWedCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnThuChk = New DevComponents.DotNetBar.ButtonItem()
        Me.btnThuCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFriChk = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFriCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSatChk = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSatCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.lblGroupLine = New DevComponents.DotNetBar.LabelItem()
        Me.btnResList = New DevComponents.DotNetBar.ButtonItem()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        CType(Me.sprDs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDs_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiHm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Left side: a caption and its field(s) per line (x, y in the group box).
        '
        Dim place = Sub(ctl As System.Windows.Forms.Control, text As String, x As Integer, y As Integer, w As Integer)
                        If text IsNot Nothing Then ctl.Text = text
                        ctl.Location = New System.Drawing.Point(x, y)
                        ctl.Size = New System.Drawing.Size(w, 23)
                    End Sub
        Me.optWe.Name = "optWe" : place(Me.optWe, "외래", 10, 18, 60) : Me.optWe.Checked = True
        Me.optIb.Name = "optIb" : place(Me.optIb, "입원", 80, 18, 60)
        Me.LabelX1.Name = "LabelX1" : place(Me.LabelX1, "차트번호", 10, 46, 70)
        Me.txtChart.Name = "txtChart" : place(Me.txtChart, Nothing, 84, 46, 140)
        Me.btnWjSearch.Name = "btnWjSearch" : place(Me.btnWjSearch, "검색", 228, 46, 70)
        Me.LabelX2.Name = "LabelX2" : place(Me.LabelX2, "수진자명", 10, 74, 70)
        Me.txtSuname.Name = "txtSuname" : place(Me.txtSuname, Nothing, 84, 74, 214)
        Me.LabelX3.Name = "LabelX3" : place(Me.LabelX3, "성/나이", 10, 102, 70)
        Me.txtSex.Name = "txtSex" : place(Me.txtSex, Nothing, 84, 102, 105)
        Me.txtNai.Name = "txtNai" : place(Me.txtNai, Nothing, 193, 102, 105)
        Me.LabelX5.Name = "LabelX5" : place(Me.LabelX5, "유형/병실", 10, 130, 70)
        Me.txtYuhyung.Name = "txtYuhyung" : place(Me.txtYuhyung, Nothing, 84, 130, 105)
        Me.txtBscode.Name = "txtBscode" : place(Me.txtBscode, Nothing, 193, 130, 105)
        Me.LabelX6.Name = "LabelX6" : place(Me.LabelX6, "진료실", 10, 158, 70)
        Me.cmbJinchal.Name = "cmbJinchal" : place(Me.cmbJinchal, Nothing, 84, 158, 214)
        For Each c In {Me.txtChart, Me.txtSuname, Me.txtSex, Me.txtNai, Me.txtYuhyung, Me.txtBscode}
            c.ReadOnly = c IsNot Me.txtChart
        Next
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.optWe, Me.optIb, Me.LabelX1, Me.txtChart, Me.btnWjSearch, Me.LabelX2,
            Me.txtSuname, Me.LabelX3, Me.txtSex, Me.txtNai, Me.LabelX5, Me.txtYuhyung, Me.txtBscode, Me.LabelX6, Me.cmbJinchal})
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(310, 192)
        Me.GroupBox2.Text = "환자정보"

        Me.LabelX9.Name = "LabelX9" : place(Me.LabelX9, "담당자", 10, 20, 70)
        Me.cmbOperator.Name = "cmbOperator" : place(Me.cmbOperator, Nothing, 84, 20, 214)
        Me.LabelX10.Name = "LabelX10" : place(Me.LabelX10, "센터", 10, 48, 70)
        Me.txtCenterName.Name = "txtCenterName" : place(Me.txtCenterName, Nothing, 84, 48, 214)
        Me.txtCenterName.ReadOnly = True
        Me.LabelX12.Name = "LabelX12" : place(Me.LabelX12, "투석장비", 10, 76, 70)
        Me.cmbEquipment.Name = "cmbEquipment" : place(Me.cmbEquipment, Nothing, 84, 76, 214)
        Me.LabelX7.Name = "LabelX7" : place(Me.LabelX7, "투석종류", 10, 104, 70)
        Me.cmbKind.Name = "cmbKind" : place(Me.cmbKind, Nothing, 84, 104, 214)
        Me.LabelX8.Name = "LabelX8" : place(Me.LabelX8, "예약시간", 10, 132, 70)
        Me.dtiHm.Name = "dtiHm" : place(Me.dtiHm, Nothing, 84, 132, 100)
        Me.dtiHm.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiHm.CustomFormat = "HH:mm"
        Me.dtiHm.Value = Date.Today.AddHours(9)
        Me.btnCanRes.Name = "btnCanRes" : place(Me.btnCanRes, "예약가능일", 10, 162, 140) : Me.btnCanRes.Height = 28
        Me.btnReservation.Name = "btnReservation" : place(Me.btnReservation, "예약", 158, 162, 140) : Me.btnReservation.Height = 28
        For Each c In {Me.cmbJinchal, Me.cmbOperator, Me.cmbEquipment, Me.cmbKind}
            c.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Next
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelX9, Me.cmbOperator, Me.LabelX10, Me.txtCenterName, Me.LabelX12,
            Me.cmbEquipment, Me.LabelX7, Me.cmbKind, Me.LabelX8, Me.dtiHm, Me.btnCanRes, Me.btnReservation})
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(310, 200)
        Me.GroupBox3.Text = "예약정보"
        '
        'sprDs: the patient's bookings (right click: 예약취소)
        '
        Me.sprDs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprDs.Name = "sprDs"
        Me.sprDs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDs_Sheet1})
        Me.sprDs_Sheet1.Reset()
        Me.sprDs_Sheet1.SheetName = "Sheet1"
        Me.sprDs_Sheet1.ColumnCount = 4
        Me.sprDs_Sheet1.RowCount = 0
        Dim dsCols = {"예약일자", "센터", "장비", "시간"}
        For c As Integer = 0 To dsCols.Length - 1
            Me.sprDs_Sheet1.ColumnHeader.Cells.Get(0, c).Value = dsCols(c)
            Me.sprDs_Sheet1.Columns.Get(c).Label = dsCols(c)
            Me.sprDs_Sheet1.Columns.Get(c).Width = If(c = 0, 80.0F, 70.0F)
            Me.sprDs_Sheet1.Columns.Get(c).Locked = True
        Next
        Me.GroupBox4.Controls.Add(Me.sprDs)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = "예약내역"
        Me.예약취소.Name = "예약취소"
        Me.예약취소.Text = "예약취소"
        Me.ctmsDs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.예약취소})
        Me.ctmsDs.Name = "ctmsDs"

        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel1.Size = New System.Drawing.Size(318, 700)
        '
        'Panel2: the first day shown, cancel and close
        '
        Me.LabelX4.Name = "LabelX4" : place(Me.LabelX4, "시작일자", 10, 8, 70)
        Me.dtiYmd.Name = "dtiYmd" : place(Me.dtiYmd, Nothing, 84, 8, 130)
        Me.dtiYmd.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiYmd.CustomFormat = "yyyy-MM-dd"
        Me.LabelX11.Name = "LabelX11" : place(Me.LabelX11, "달력의 날짜를 체크하고 예약하세요. 오른쪽 클릭: 요일 선택", 222, 8, 360)
        Me.btnCancel.Name = "btnCancel" : place(Me.btnCancel, "취소", 590, 6, 80) : Me.btnCancel.Height = 28
        Me.cmdExit.Name = "cmdExit" : place(Me.cmdExit, "닫기", 676, 6, 80) : Me.cmdExit.Height = 28
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdExit.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelX4, Me.dtiYmd, Me.LabelX11, Me.btnCancel, Me.cmdExit})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(762, 40)
        '
        'sprCal: 6 weeks x 8 rows, 7 weekdays x (time, day) columns
        '
        Me.sprCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprCal.Name = "sprCal"
        Me.sprCal.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 48
        Dim days = {"일", "월", "화", "수", "목", "금", "토"}
        For c As Integer = 0 To 13
            Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, c).Value = If(c Mod 2 = 1, days(c \ 2), "")
            Me.sprCal_Sheet1.Columns.Get(c).Width = If(c Mod 2 = 1, 70.0F, 74.0F)
        Next
        Me.sprCal_Sheet1.RowHeader.ColumnCount = 0
        '
        'ContextMenuBar1: the calendar menu (per weekday: check all / uncheck all, the day's list)
        '
        Dim dayItems = {Me.ItemContainer1, Me.ItemContainer2, Me.ItemContainer3, Me.ItemContainer4, Me.ItemContainer5, Me.ItemContainer6, Me.ItemContainer7}
        Dim dayLabels = {Me.LabelItem1, Me.LabelItem2, Me.LabelItem3, Me.LabelItem4, Me.LabelItem5, Me.LabelItem6, Me.LabelItem7}
        Dim chks = {Me.btnSunChk, Me.btnMonChk, Me.btnTueChk, Me.btnWedChk, Me.btnThuChk, Me.btnFriChk, Me.btnSatChk}
        Dim cancels = {Me.btnSunCancel, Me.btnMonCancel, Me.btnTueCancel, Me.btnWedCancel, Me.btnThuCancel, Me.btnFriCancel, Me.btnSatCancel}
        For d As Integer = 0 To 6
            dayLabels(d).Name = "LabelItem" & (d + 1)
            dayLabels(d).Text = days(d) & "요일"
            ' The Tag is the calendar column of the weekday's check boxes (CheckSeek).
            chks(d).Name = "btn" & d & "Chk" : chks(d).Text = "전체선택" : chks(d).Tag = d * 2 + 1
            cancels(d).Name = "btn" & d & "Cancel" : cancels(d).Text = "선택취소" : cancels(d).Tag = d * 2 + 1
            dayItems(d).Name = "ItemContainer" & (d + 1)
            dayItems(d).SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {dayLabels(d), chks(d), cancels(d)})
        Next
        Me.lblGroupLine.Name = "lblGroupLine"
        Me.lblGroupLine.BeginGroup = True
        Me.btnResList.Name = "btnResList"
        Me.btnResList.Text = "예약 리스트"
        Me.달력우클릭.AutoExpandOnClick = True
        Me.달력우클릭.Name = "달력우클릭"
        Me.달력우클릭.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.ItemContainer2, Me.ItemContainer3, Me.ItemContainer4,
            Me.ItemContainer5, Me.ItemContainer6, Me.ItemContainer7, Me.lblGroupLine, Me.btnResList})
        Me.달력우클릭.Text = "달력"
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.달력우클릭})
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(150, 25)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        '
        'FrmEMRTooSeokRes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1080, 700)
        Me.Controls.Add(Me.sprCal)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Name = "FrmEMRTooSeokRes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "투석 예약"
        CType(Me.sprDs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiHm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
