
''' <summary>
''' Radiology reception (opened by FrmEMRBang's 접수 button): construction, load, the reception
''' list (JupsuListLoad), clearing the patient (JupsuClear), cancelling a reception (JupsuCancel),
''' the barcode box and the values the save code reads (ReceiptDate, JupTime, SebuGubun).
''' </summary>
Partial Public Class FrmBangJupsu
    Inherits DevComponents.DotNetBar.OfficeForm

    Private _startWeibgu As String = ""

    Public Sub New()
        InitializeComponent()
        ' The reception date and time boxes carry their older names in the code (selectChartLabLoad
        ' and the txtJHh/txtJMm handlers); they are the designer's ExamDatePicker/HoursBox/MinutesBox.
        dtpJYmd = ExamDatePicker
        txtJHh = HoursBox
        txtJMm = MinutesBox
    End Sub

    ''' <summary>weibgu "1" opens on the inpatient tab, "2" on the outpatient tab, anything else on 전체.</summary>
    Public Sub New(weibgu As String)
        Me.New()
        _startWeibgu = Trim(weibgu & "")
    End Sub

    Private Sub FrmBangJupsu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If String.IsNullOrEmpty(gdGubun) Then gdGubun = "05"
        OrderDatePicker.Value = Date.Now
        ExamDatePicker.Value = Date.Now
        SebuGubunLoad()
        ' The waiting-alarm choices, as the radiology room (FrmEMRBang) lists them; Timer1_Tick reads the leading digit.
        With cmbBeep.Items
            .Clear()
            .AddRange(New Object() {" 해당없음", "0 추가시마다", "1 명대기시", "2 명대기시", "3 명대기시", "4 명대기시",
                                    "5 명이상 대기시", "7 추가(입원)시메세지", "8 추가(외래)시메세지", "9 추가(전체)시메세지"})
        End With
        BeepIndexSetting()
        LoadLayout(Me, LAYOUT_KEY)
        If UCase(WSREC.Setup8) = "Y" Then txtBarCode.Visible = True
        Select Case _startWeibgu
            Case "1" : tabList.SelectedTabIndex = 0
            Case "2" : tabList.SelectedTabIndex = 1
            Case Else : tabList.SelectedTabIndex = 2
        End Select
        sprList.ActiveSheetIndex = 0
        ReceiveButton.Enabled = True
        cmdJupsuCancel.Enabled = False
        cmdJupsuUpdate.Enabled = False
        Me.Text = "방사선실 접수【 " & bUsrR.ID & "-" & bUsrR.Name & " 】"
        JupsuClear()
        JupsuListLoad(sprList.ActiveSheetIndex, tabList.SelectedTabIndex, 0, 0)
        FormLoadChk = True
        Timer1.Enabled = True
    End Sub

    Private Sub FrmBangJupsu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub

#Region "Values the save code reads"
    ''' <summary>The radiology room picked in cmbSebuGubun: the two-digit code in front of its name.</summary>
    Private ReadOnly Property SebuGubun As String
        Get
            Return Trim(Strings.Left(Trim(cmbSebuGubun.Text), 2))
        End Get
    End Property

    Private ReadOnly Property ReceiptDate As String
        Get
            Return Format(ExamDatePicker.Value, "yyyyMMdd")
        End Get
    End Property

    ''' <summary>HHmmss from the three time boxes.</summary>
    Private ReadOnly Property JupTime As String
        Get
            Return Format(Val(HoursBox.Text), "00") & Format(Val(MinutesBox.Text), "00") & Format(Val(txtJSs.Text), "00")
        End Get
    End Property
#End Region

#Region "List and clear"
    ''' <summary>Loads sheet nSheet of the reception list for the tab (0 입원, 1 외래, 2 전체) of the order date.
    ''' beforeCount/itemCount get the rows before and after (the timer beeps on them).</summary>
    Private Sub JupsuListLoad(nSheet As Integer, iTab As Integer, ByRef beforeCount As Long, ByRef itemCount As Long)
        Dim weibgu As String
        Select Case iTab
            Case 0 : weibgu = "1"
            Case 1 : weibgu = "2"
            Case Else : weibgu = "0"
        End Select
        ListRead(nSheet, Format(OrderDatePicker.Value, "yyyyMMdd"), weibgu, beforeCount, itemCount)
    End Sub

    Private Sub JupsuClear()
        GKeyClear(gKey)
        lblChart.Text = ""
        lblSuname.Text = ""
        SexLabel.Text = ""
        AgeLabel.Text = ""
        sprXrayList.Sheets(0).RowCount = 0
        ExamDatePicker.Value = OrderDatePicker.Value
        Dim tme = Format(Date.Now, "HHmmss")
        HoursBox.Text = Strings.Left(tme, 2)
        MinutesBox.Text = Mid(tme, 3, 2)
        txtJSs.Text = Mid(tme, 5, 2)
        If cmbSebuGubun.Items.Count > 0 Then cmbSebuGubun.SelectedIndex = 0
        For Each item In {"환자정보", "낙상", "욕창", "통증", "MMSE", "GDS", "CDR"}
            modEMRGallevel.InfoSet(sprPState.Sheets(0), item) = ""
        Next
    End Sub

    Private Shared Sub GKeyClear(ByRef key As GdStruct)
        key = New GdStruct
    End Sub

    ''' <summary>Withdraws the PACS worklist entry of an accession number, through the interface Setup19 names.</summary>
    Private Sub PacsCancel(accessNumber As String, chart As String)
        Dim kind = UCase(Trim(WSREC.Setup19))
        Select Case kind
            Case "M" : modBang.PacsCancelHealthHub(accessNumber, chart)
            Case "1", "5", "6", "E" : modBang.PacsCancelPACSPLUS(accessNumber, chart)
            Case "2" : PacsCancelMAROTECH(accessNumber)
            Case "3", "A", "C", "I", "J", "K", "8", "B" : PacsCancelINFINITY(accessNumber, kind)
            Case "4" : PacsCancelTECHHEIM(accessNumber)
            Case "7" : PacsCancelIView(accessNumber)
            Case "9" : PacsCancelRAYPAX(accessNumber)
            Case "D" : PacsCancelMEDPAX(accessNumber, chart)
            Case "F" : modBang.PacsCancelZeroPACS(accessNumber, chart)
            Case "G" : modBang.PacsCancelZettaPACS(accessNumber, chart)
            Case "H" : modBang.PacsCancelEMTech(accessNumber, chart)
        End Select
    End Sub

    ''' <summary>Cancels the reception of the opened patient: the PACS worklist entries are withdrawn and
    ''' the orders (ch) and the queue row (gd05) go back to waiting. Runs inside the caller's transaction.</summary>
    Private Sub JupsuCancel()
        If Trim(gKey.Chart) = "" Then Exit Sub
        Dim chTable = "ch" & Strings.Left(gKey.Ymd, 6)
        Dim p = New With {.gdAuto = gKey.Auto, .jrAuto = gKey.jrAuto, .saup = gKey.Saup, .chart = gKey.Chart, .ymd = gKey.Ymd, .gubun = gKey.Gubun}
        Dim done = DpQuery(Of Long)(myCon, " SELECT COUNT(*) FROM gd05 WHERE gd_auto = @gdAuto AND gd_chk = '1' ", p, WSREC.DBDir).FirstOrDefault()
        If done > 0 Then
            Msg(gKey.Suname & "님은 촬영이 완료되어 접수취소 할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim jyAutos = DpQuery(Of Long)(myCon, $" SELECT ch_jyauto FROM {chTable} WHERE ch_gdauto = @gdAuto AND ch_jrauto = @jrAuto AND ch_chart = @chart " &
                                       " AND ch_ymd = @ymd AND ch_gubun = @gubun AND ch_dc <> '1' ", p, WSREC.DBDir).ToList()
        If WSREC.Jaboyn AndAlso jyAutos.Count > 0 Then
            Dim pa = New With {.jrAuto = gKey.jrAuto, .saup = gKey.Saup, .chart = gKey.Chart, .ymd = gKey.Ymd, .jyAutos = jyAutos}
            Dim akWhere = " WHERE ak_jrauto = @jrAuto AND ak_saup = @saup AND ak_chart = @chart AND ak_ymd = @ymd AND ak_jyauto IN @jyAutos "
            For Each accessNumber In DpQuery(Of String)(myCon, " SELECT DISTINCT CAST(ak_accessnumber AS CHAR) FROM ak " & akWhere, pa, WSREC.DBDir).ToList()
                PacsCancel(accessNumber, gKey.Chart)
            Next
            DpExecute(myCon, " DELETE FROM ak " & akWhere, pa, WSREC.DBDir)
        End If
        DpExecute(myCon, $" UPDATE {chTable} SET ch_jupymd = '', ch_sutakchk = '', ch_acdate = '', ch_acuser = '', ch_etc15 = '접수취소버튼 클릭' " &
                  " WHERE ch_gdauto = @gdAuto AND ch_jrauto = @jrAuto AND ch_chart = @chart AND ch_ymd = @ymd AND ch_gubun = @gubun AND ch_dc <> '1' ", p, WSREC.DBDir)
        DpExecute(myCon, " UPDATE gd05 SET gd_jupchk = '0', gd_jupymd = '', gd_juptime = '', gd_acdate = '', gd_acuser = '' " &
                  " WHERE gd_auto = @gdAuto AND gd_jrauto = @jrAuto AND gd_chk <> '1' ", p, WSREC.DBDir)
        JupsuClear()
        JupsuListLoad(sprList.ActiveSheetIndex, tabList.SelectedTabIndex, 0, 0)
    End Sub

    ''' <summary>The new-patient alert of the timer.</summary>
    Private Sub broadCast()
        Beep()
    End Sub
#End Region

#Region "Barcode"
    Private Sub txtBarCode_GotFocus(sender As Object, e As EventArgs) Handles txtBarCode.GotFocus
        txtBarCode.ImeMode = ImeMode.Alpha
        txtBarCode.SelectAll()
    End Sub

    ''' <summary>A scanned chart number opens that patient from the list shown.</summary>
    Private Sub txtBarCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarCode.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim chart = Replace(Replace(Trim(txtBarCode.Text), Chr(10), ""), Chr(13), "")
        txtBarCode.Text = ""
        If chart = "" Then Exit Sub
        With sprList.ActiveSheet
            For i = 0 To .RowCount - 1
                If Trim(.GetText(i, 0)) = chart Then
                    .SetActiveCell(i, 0)
                    sprList_CellDoubleClick(sprList, New FarPoint.Win.Spread.CellClickEventArgs(sprList.GetRootWorkbook(), i, 0, 0, 0, MouseButtons.Left, False, False))
                    Exit Sub
                End If
            Next
        End With
        Msg(chart & " 환자가 목록에 없습니다.!!", MessageBoxButtons.OK, 1, "")
    End Sub
#End Region

End Class
