
''' <summary>
''' The dialysis room's flow: load the gd20 work queue, open a patient, save (pick up / acting) the
''' room's orders, next / cancel / print, and the buttons that open the other screens.
''' </summary>
Partial Public Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>One gd20 row of the work queue (the columns ListLoad selects).</summary>
    Private Class ToosukGdRow
        ''' <summary>
        ''' Each property carries the name of a column that ListLoad selects from gd20; readers
        ''' below wrap every string in Trim(x &amp; "") so a Nothing value becomes "".
        ''' </summary>
        Public Property gd_auto As Long
        Public Property gd_jrauto As Long
        Public Property gd_saup As String
        Public Property gd_weibgu As String
        Public Property gd_chart As String
        Public Property gd_yuhyung As String
        Public Property gd_jinchal As String
        Public Property gd_ymd As String
        Public Property gd_time As String
        Public Property gd_gubun As String
        Public Property gd_sebugubun As String
        Public Property gd_suname As String
        Public Property gd_sex As String
        Public Property gd_nai As String
        Public Property gd_bscode As String
        Public Property gd_chamgo As String
        Public Property gd_username As String
        Public Property gd_chk As String
        Public Property gd_okchk As String
        Public Property gd_snchk As String
        Public Property gd_erchk As String
        Public Property gd_spchk As String
        Public Property gd_techk As String
        Public Property gd_jupchk As String
        Public Property gd_juptime As String
        Public Property gd_dc As String
        Public Property gd_birthday As String
    End Class

#Region "Form-local helpers"
    ''' <summary>True when the room works with its own orders (pick-up, acting, the 처리 sheet and the record tab).</summary>
    Private ReadOnly Property 투석실오더사용여부 As Boolean
        Get
            ' Load sets _isToosuk to True before the grids are set up and the list is filled; the
            ' column visibility, the list sheets, the save statements and the pick-up panel all
            ' branch on this value.
            Return _isToosuk
        End Get
    End Property

    ''' <summary>The time typed in mtxtT1 as HH:mm, or "" when it is not a valid time.</summary>
    Private ReadOnly Property OrderTime As String
        Get
            Dim input = mtxtT1.Text
            ' The regex demands exactly two digits, a colon and two digits, and TryParse then
            ' rejects out-of-range values: "09:30" is returned as typed, "9:30" fails the regex,
            ' and "25:00" passes the regex but fails TryParse, so both give "".
            If System.Text.RegularExpressions.Regex.IsMatch(input, "^\d{2}:\d{2}$") Then
                Dim ts As TimeSpan
                If TimeSpan.TryParse(input, ts) Then Return input
            End If
            Return String.Empty
        End Get
    End Property

    ''' <summary>The order tab of sTabOrder: 당일 (당일/OrderList), 추가오더 or DC.</summary>
    Private ReadOnly Property SelectedTab As ToosukDisTab
        Get
            ' Any tab other than stabiAdd or stabiDC, including the first one, counts as 당일.
            If sTabOrder.SelectedTab Is stabiAdd Then Return ToosukDisTab.추가오더
            If sTabOrder.SelectedTab Is stabiDC Then Return ToosukDisTab.Dc
            Return ToosukDisTab.당일
        End Get
    End Property

    Private ReadOnly Property ChkPickUpCell As FarPoint.Win.Spread.CellType.CheckBoxCellType
        Get
            ' The cell type is created on first use and the same two-state instance is handed out
            ' on every later read.
            If _chkPickUpCell Is Nothing Then _chkPickUpCell = New FarPoint.Win.Spread.CellType.CheckBoxCellType() With {.ThreeState = False}
            Return _chkPickUpCell
        End Get
    End Property

    Private ReadOnly Property ChkActingCell As FarPoint.Win.Spread.CellType.CheckBoxCellType
        Get
            If _chkActingCell Is Nothing Then _chkActingCell = New FarPoint.Win.Spread.CellType.CheckBoxCellType() With {.ThreeState = False}
            Return _chkActingCell
        End Get
    End Property

    Private Sub Jujung(chart As String)
        modEMRGallevel.Jujung(chart, txtJujung, txtWardMemo, False, True)
    End Sub

    Private Sub Dayjung(gdR As cspModComRecord.modComRecord.gdRecord)
        modEMRGallevel.Dayjung(txtDayJung, gdR.Saup, gdR.Chart, gdR.Ymd)
    End Sub

    ''' <summary>Marks on the calendar the days of the month on which the patient has a dialysis visit (green when done).</summary>
    Private Sub DDChk(chart As String, dateYmd As Date)
        ' Makecal runs first so the month is redrawn even when no chart is given; the query then
        ' covers only the calendar's own StartDate to EndDate range and leaves out DC'd visits.
        uCalendar.Makecal(dateYmd)
        If String.IsNullOrEmpty(chart) Then Exit Sub
        Dim sql = " SELECT gd_ymd, gd_chk FROM gd20 WHERE gd_chart = @chart AND gd_gubun = '20' AND gd_ymd >= @symd AND gd_ymd <= @eymd AND gd_dc <> '1' ORDER BY gd_ymd "
        Dim rows = DpQuery(Of ToosukGdRow)(myCon, sql, New With {.chart = chart, .symd = uCalendar.StartDate.ToString("yyyyMMdd"), .eymd = uCalendar.EndDate.ToString("yyyyMMdd")}, WSREC.DBDir)
        For Each r In rows
            ' A day with gd_chk "1" gets the light green fill; any other value gets grey.
            uCalendar.Insert_Day(r.gd_ymd, Color.Empty, If(Trim(r.gd_chk & "") = "1", Color.FromArgb(192, 255, 192), Color.FromArgb(192, 192, 192)), Nothing)
        Next
    End Sub

    Private Sub SetTitle(wj As Object, title As String, usr As cspVarSetup.clsVarSetup.userRecord)
        ' The title shows the user's ID and name in brackets after 투석실, followed by the given
        ' title.
        Me.Text = $"투석실[{usr.ID}-{usr.Name}] {title}"
    End Sub

    ''' <summary>Builds (once, hidden) the pick-up/acting panel and loads the patient's dialysis orders into it.</summary>
    Private Sub ToosukPickupActingListLoad()
        ' Without an open patient there is nothing to load, so the panel is neither created nor
        ' refreshed.
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        ' The panel is created once, hidden and docked to fill pnlbody; later calls reuse it and
        ' only reload its data.
        If _toosukPickupActing Is Nothing Then
            _toosukPickupActing = New CustomPickupActing() With {.Visible = False, .Dock = DockStyle.Fill}
            pnlbody.Controls.Add(_toosukPickupActing)
        End If
        Dim gdR = ListGdData(0)
        Dim ibYmd As String = "", sYmd As String = "", eYmd As String = "", bsCode As String = ""
        ' The four strings start empty and are handed to ItRead with the open visit's chart and
        ' day; ibYmd and eYmd then bound the panel's ListLoad.
        ItRead(gdR.Chart, gdR.Ymd, ibYmd, sYmd, eYmd, bsCode)
        _toosukPickupActing.Date = dtiYmd.Value
        ' The panel is dated with the date picker's value, not with the visit's gd_ymd.
        _toosukPickupActing.ListLoad("di", gdR, ibYmd, eYmd, tsUsrR.ID, tsUsrR.Name)
    End Sub

    ''' <summary>The DC tab only shows orders: nothing on it can be saved.</summary>
    Private Sub SelectedTabEndable()
        ' Nothing here turns the buttons back on; Init is where both are set back to True.
        If SelectedTab = ToosukDisTab.Dc Then
            btnSave.Enabled = False
            btnNext.Enabled = False
        End If
        sprOrder.Sheets(0).Columns("DC").Visible = (SelectedTab = ToosukDisTab.Dc)
    End Sub
#End Region

#Region "Load, list and clear"
    Private Sub FrmEMRNewTooSeok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load builds state in order: the patient list and the room flag first, then combos and
        ' grids, then the first list, and _isLoaded is set last, so handlers that fire while
        ' controls are being set (such as dtiYmd.ValueChanged at the next line) exit early.
        ListGdData = New List(Of cspModComRecord.modComRecord.gdRecord)
        _isToosuk = True
        dtiYmd.Value = Date.Now
        modEMRYakGuk.WardComboset(cmbBD)
        modEMRYakGuk.JinComboset(cmbJin, Ymd, False)
        Dim weibgu = SettingUtils.ToosukDefaultWeibgu
        ' Val turns the stored setting into the index: "1" gives 1, "2" gives 2, and "" gives 0;
        ' in that last case neither btnIb nor btnWe is checked, so btnAll is.
        defaultWeibControl.CheckedIndex = CInt(Val(weibgu))
        btnIb.Checked = (weibgu = "1")
        btnWe.Checked = (weibgu = "2")
        btnAll.Checked = Not (btnIb.Checked OrElse btnWe.Checked)
        ' Sheet 1 is the 처리 sheet, which only room-order mode fills; in the other mode its rows
        ' are cleared by ListLoad and the sheet is hidden.
        sprList.Sheets(1).Visible = 투석실오더사용여부
        sprOrder.Sheets(0).Columns("A").Visible = 투석실오더사용여부
        sprOrder.Sheets(0).Columns("C").Label = If(투석실오더사용여부, "P", "C")
        mtxtT1.Visible = 투석실오더사용여부
        ' The saved layout is applied before Init and the first ListLoad so the grids are filled
        ' in their restored arrangement.
        LoadLayout(Me, LAYOUT_KEY)
        Init()
        ListLoad()
        ' The timer refreshes the queue every 10 seconds through yTimer_Tick; it is created with
        ' the form's components container and disposed when the form closes.
        yTimer = New Timer(components) With {.Interval = 10000}
        yTimer.Start()
        _isLoaded = True
    End Sub

    Private Sub FrmEMRNewTooSeok_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If yTimer IsNot Nothing Then yTimer.Dispose()
        PatientInfoFormClose()
        LoginLogInsert_Out(LogAuto, tsUsrR, "투석실")
    End Sub

    Private Sub Init()
        ' Init clears the order grids, the patient fields and the calendar, and re-enables Save
        ' and Next, but leaves ListGdData alone; each caller clears or refills that list itself.
        sprOrder.ActiveSheetIndex = 0
        sprOrder.Sheets(0).RowCount = 0
        sprSk.Sheets(0).RowCount = 0
        btnSave.Enabled = True
        btnNext.Enabled = True
        For Each c As Control In New Control() {txtChart, txtSuname, txtTel, txtJuso, txtBirth, txtSexAge, txtJinchal, txtYuhyung, txtBscode, txtMemo, txtTki, txtJujung, txtDayJung, txtWardMemo}
            c.Text = ""
        Next
        _chList = Nothing
        ' The outpatient and inpatient day and month counts are recomputed for gd20 on the
        ' picker's date.
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd20", dtiYmd.Value)
        uCalendar.Makecal(dtiYmd.Value)
        PatientInfoFormClose()
    End Sub

    Private Function SelectedWeibgu() As String
        ' "2" is outpatient, "1" inpatient, and "" (btnAll) means ListLoad adds no gd_weibgu
        ' filter.
        If btnWe.Checked Then Return "2"
        If btnIb.Checked Then Return "1"
        Return ""
    End Function

    ''' <summary>The gd20 queue of the day: 대기 (nothing picked up), 처리 (picked up, not yet acted), 완료, and DC'd visits.</summary>
    Public Sub ListLoad()
        ' Each filter is appended only when its value is non-empty, while the parameter object
        ' always carries all four values, so an unused one is simply not referenced by the SQL.
        If ListGdData Is Nothing Then ListGdData = New List(Of cspModComRecord.modComRecord.gdRecord)
        Dim wardStations = modEMRYakGuk.SetWardStation_Dictionary()
        Dim weibgu = SelectedWeibgu()
        Dim jin As String = Trim(cmbJin.SelectedValue & "")
        Dim station As String = Trim(cmbBD.SelectedValue & "")
        Dim sql = " SELECT gd_auto, gd_jrauto, gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_time, gd_gubun, gd_sebugubun, " &
                  " gd_suname, gd_sex, gd_nai, gd_bscode, gd_chamgo, gd_username, gd_chk, gd_okchk, gd_snchk, gd_erchk, gd_spchk, gd_techk, " &
                  " gd_jupchk, gd_juptime, gd_dc, gd_birthday FROM gd20 WHERE gd_gubun = '20' AND gd_ymd = @ymd "
        If weibgu <> "" Then sql &= " AND gd_weibgu = @weibgu "
        If jin <> "" Then sql &= " AND gd_jinchal = @jin "
        If station <> "" Then
            ' The station filter takes the patient's latest bsh row on or before the visit day,
            ' keeps the first three characters of its bscode, and requires them to be a ward that
            ' bsbase (index '2') lists for the chosen station.
            sql &= " AND (SELECT LEFT(bsh_bscode, 3) FROM bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @station) "
        End If
        ' Outpatient lists are sorted by visit time; inpatient or mixed lists are sorted by the
        ' special and te flags, then ward code, then reception time.
        sql &= If(weibgu = "2", " ORDER BY gd_time ", " ORDER BY gd_spchk, gd_techk, gd_bscode, gd_juptime ")
        Dim rows = DpQuery(Of ToosukGdRow)(myCon, sql, New With {.ymd = Ymd, .weibgu = weibgu, .jin = jin, .station = station}, WSREC.DBDir).ToList()

        ' DC'd visits are split off here and are shown only on sheet 3; every other sheet is built
        ' from the live rows alone.
        Dim live = rows.Where(Function(r) Trim(r.gd_dc & "") <> "1").ToList()
        Dim okOf = Function(r As ToosukGdRow) Trim(r.gd_okchk & "")
        ' In room-order mode gd_okchk decides the sheet: "" or "0" goes to 대기, "1" to 처리 and "2"
        ' to 완료. In the other mode 대기 takes every value but "2" and 완료 takes "1" and "2", so a row
        ' with "1" matches both filters and is listed on both sheets.
        If 투석실오더사용여부 Then
            FillSheet(live.Where(Function(r) okOf(r) = "0" OrElse okOf(r) = "").ToList(), 0, "대기", wardStations)
            FillSheet(live.Where(Function(r) okOf(r) = "1").ToList(), 1, "처리", wardStations)
            FillSheet(live.Where(Function(r) okOf(r) = "2").ToList(), 2, "완료", wardStations)
        Else
            FillSheet(live.Where(Function(r) okOf(r) <> "2").ToList(), 0, "대기", wardStations)
            sprList.Sheets(1).RowCount = 0
            FillSheet(live.Where(Function(r) okOf(r) = "1" OrElse okOf(r) = "2").ToList(), 2, "완료", wardStations)
        End If
        ' The DC sheet is built from all fetched rows, whatever their gd_okchk.
        FillSheet(rows.Where(Function(r) Trim(r.gd_dc & "") = "1").ToList(), 3, "DC", wardStations)
    End Sub

    Private Sub FillSheet(rows As List(Of ToosukGdRow), sheetIndex As Integer, sheetName As String, wardStations As Dictionary(Of String, String))
        Dim sv = sprList.Sheets(sheetIndex)
        ' The tab shows the row count only when there are rows; for example three rows give
        ' "대기(3)", and none gives plain "대기".
        sv.SheetName = If(rows.Count = 0, sheetName, $"{sheetName}({rows.Count})")
        sv.RowCount = rows.Count
        ' The DC sheet has no 차트번호 column, so its columns sit one to the left.
        Dim o As Integer = If(sheetIndex = 3, -1, 0)
        For i = 0 To rows.Count - 1
            Dim r = rows(i)
            ' The full gdRecord is kept in the Tag of column 0; ListDblClickEvent and
            ' btnNext_Click read the patient back from that Tag, not from the visible cells.
            Dim gdR As New cspModComRecord.modComRecord.gdRecord With {
                .Auto = r.gd_auto, .jrAuto = r.gd_jrauto, .Saup = Trim(r.gd_saup & ""), .Weibgu = Trim(r.gd_weibgu & ""),
                .Chart = Trim(r.gd_chart & ""), .Yuhyung = Trim(r.gd_yuhyung & ""), .Jinchal = Trim(r.gd_jinchal & ""),
                .Ymd = Trim(r.gd_ymd & ""), .Time = Trim(r.gd_time & ""), .Gubun = Trim(r.gd_gubun & ""), .sebuGubun = Trim(r.gd_sebugubun & ""),
                .Suname = Trim(r.gd_suname & ""), .Sex = Trim(r.gd_sex & ""), .Nai = Trim(r.gd_nai & ""), .bsCode = Trim(r.gd_bscode & ""),
                .Chamgo = Trim(r.gd_chamgo & ""), .Username = Trim(r.gd_username & ""), .Chk = Trim(r.gd_chk & ""), .okChk = Trim(r.gd_okchk & ""),
                .snChk = Trim(r.gd_snchk & ""), .erChk = Trim(r.gd_erchk & ""), .spChk = Trim(r.gd_spchk & ""), .teChk = Trim(r.gd_techk & ""),
                .jupChk = Trim(r.gd_jupchk & ""), .jupTime = Trim(r.gd_juptime & ""), .Dc = Trim(r.gd_dc & ""), .birthDay = Trim(r.gd_birthday & "")}
            sv.Cells(i, 0).Tag = gdR
            ' Column 0 holds the row's check mark, and each reload resets it to unchecked.
            sv.Cells(i, 0).Value = False
            If o = 0 Then sv.Cells(i, 1).Value = gdR.Chart
            sv.Cells(i, 2 + o).Value = gdR.Suname
            sv.Cells(i, 3 + o).Value = gdR.Yuhyung
            sv.Cells(i, 4 + o).Value = gdR.Sex
            sv.Cells(i, 5 + o).Value = gdR.Nai
            sv.Cells(i, 6 + o).Value = gdR.Jinchal
            ' Outpatients show 수납 or 미수납 depending on snChk being "1", and 미수납 is drawn in red;
            ' any other weibgu shows 입원.
            sv.Cells(i, 7 + o).Value = If(gdR.Weibgu = "2", If(gdR.snChk = "1", "수납", "미수납"), "입원")
            If gdR.Weibgu = "2" AndAlso gdR.snChk <> "1" Then sv.Cells(i, 7 + o).ForeColor = Color.Red
            sv.Cells(i, 8 + o).Value = modEMRYakGuk.WardStationSeek(gdR.bsCode, wardStations)
            If gdR.erChk = "1" Then sv.Cells(i, 9 + o).Value = "ER 환자"
            sv.Cells(i, 10 + o).Value = gdR.Time
            ' An eight-digit yyyyMMdd value is shown with dashes after the fourth and sixth
            ' digits.
            sv.Cells(i, 11 + o).Value = Format(Val(gdR.Ymd), "0000-00-00")
            ' Gubun and sebuGubun are simply joined, so "20" and "01" show as "2001".
            sv.Cells(i, 12 + o).Value = gdR.Gubun & gdR.sebuGubun
            sv.Cells(i, 13 + o).Value = gdR.Chamgo
            sv.Cells(i, 14 + o).Value = gdR.Username
            ' Columns 15 to 17 (14 to 16 on the DC sheet) hold the gd_auto, business code and jr
            ' auto keys of the row.
            sv.Cells(i, 15 + o).Value = gdR.Auto
            sv.Cells(i, 16 + o).Value = gdR.Saup
            sv.Cells(i, 17 + o).Value = gdR.jrAuto
            ' Only the first matching flag colours the row: spChk (orange fill) wins over teChk
            ' (pink fill), which wins over jupChk (blue text on the first columns).
            If gdR.spChk = "1" Then
                sv.Cells(i, 0, i, 8 + o).BackColor = Color.FromArgb(255, 128, 0)
            ElseIf gdR.teChk = "1" Then
                sv.Cells(i, 0, i, 8 + o).BackColor = Color.FromArgb(255, 192, 192)
            ElseIf gdR.jupChk = "1" Then
                sv.Cells(i, 0, i, 6 + o).ForeColor = Color.Blue
            End If
        Next
    End Sub

    Private Sub ListDblClickEvent()
        ' Opening a patient needs the 조회 right, aSelect = "1"; without it a message is shown and
        ' nothing changes.
        If Trim(tsUsrR.aSelect) <> "1" Then
            Msg(tsUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        With sprList.ActiveSheet
            If .RowCount = 0 OrElse .ActiveRowIndex < 0 Then Exit Sub
            ' Rows whose column-0 Tag is not a gdRecord cannot be opened.
            If Not TypeOf .Cells(.ActiveRowIndex, 0).Tag Is cspModComRecord.modComRecord.gdRecord Then Exit Sub
            ' Init runs before the list is refilled because it clears the screen but not
            ' ListGdData; afterwards the list holds exactly the chosen visit.
            Init()
            ListGdData.Clear()
            ListGdData.Add(CType(.Cells(.ActiveRowIndex, 0).Tag, cspModComRecord.modComRecord.gdRecord))
        End With
        ' The index of the list sheet the patient came from is kept in _saveindex.
        _saveindex = sprList.ActiveSheetIndex
        DataLoad()
        ' The viewer and popup are opened only if the list still holds a visit after DataLoad.
        If ListGdData.Count > 0 Then
            Dim gdR = ListGdData(0)
            cls열람.EMRViewerLoad(tsUsrR, gdR.Chart, Nothing, True, Nothing, gdR.Ymd, Nothing, gdR.Weibgu)
            PopUp_WjBunryu(gdR.Chart, gdR.Ymd)
        End If
    End Sub
#End Region

#Region "Save"
    ''' <summary>gd_chk (all picked up), gd_okchk (0 nothing, 1 picked up, 2 all acted) and gd_jupchk (1 all picked up, 2 all acted).</summary>
    Private Function GetGdChks(chR As List(Of ToosukModel)) As Tuple(Of String, String, String)
        ' Worked cases: four orders with four picked and two of them acted give ("1","1","1");
        ' four picked and four acted give ("1","2","2"); two picked and none acted give
        ' ("0","1","0"). An order counts as acted only when it is also picked.
        Dim n = chR.Count
        Dim picked = chR.Where(Function(m) m.MyChk = "1").Count()
        Dim acted = chR.Where(Function(m) m.MyChk = "1" AndAlso m.MyActChk = "1").Count()
        ' An empty order list gives "0" for all three flags.
        If n = 0 Then Return Tuple.Create("0", "0", "0")
        Dim chk1 = If(picked = n, "1", "0")
        Dim chk2 = If(acted = n, "2", If(picked > 0, "1", "0"))
        Dim jup = If(acted = n, "2", If(picked = n, "1", "0"))
        Return Tuple.Create(chk1, chk2, jup)
    End Function

    ''' <summary>Writes one order's pick-up/acting state to jy (jinryo db) and ch, as the older screen does.</summary>
    Private Sub SaveToosukRow(m As ToosukModel)
        ' Orders of any gubun other than "20" only get their check state written through
        ' chBuUpdate; none of the jy, ji or ch statements below run for them.
        If m.Gubun <> "20" Then
            chBuUpdate(m.MyChk, m.Ymd, tsUsrR.ID, CStr(m.Auto))
            Exit Sub
        End If
        ' Times are written as "yyyy-MM-dd HH:mm:00", built from the order day and either the
        ' order's Etc4/Etc5 or the current time.
        Dim ymdDash = Format(Val(m.Ymd), "0000-00-00")
        Dim nowTime = Format(Now, "HH:mm")
        Dim gschk As String = "", pick As String = "", act As String = "", chk As String = "0", save As String = "", sTime As String = "", eTime As String = ""
        If 투석실오더사용여부 Then
            ' Room mode has three states: picked and acted gives gschk Y, save "1" and both times;
            ' picked only gives a start time and save "0"; otherwise every field is cleared and
            ' chk stays "0".
            If m.MyChk = "1" AndAlso m.MyActChk = "1" Then
                gschk = "Y" : pick = "1" : act = "1" : chk = "1" : save = "1"
                sTime = $"{ymdDash} {If(String.IsNullOrEmpty(m.Etc4), nowTime, m.Etc4)}:00"
                eTime = $"{ymdDash} {If(String.IsNullOrEmpty(m.Etc5), nowTime, m.Etc5)}:00"
            ElseIf m.MyChk = "1" Then
                pick = "1" : act = "0" : chk = "1" : save = "0"
                sTime = $"{ymdDash} {If(String.IsNullOrEmpty(m.Etc4), nowTime, m.Etc4)}:00"
            Else
                pick = "0" : act = "0" : save = "0"
            End If
        ElseIf m.MyChk = "1" Then
            gschk = "Y" : chk = "1"
            sTime = $"{ymdDash} {m.Etc4}:00"
            eTime = $"{ymdDash} {m.Etc5}:00"
        End If
        ' One parameter object feeds all three statements, so every key it carries has to match
        ' the same order.
        Dim p = New With {.gschk = gschk, .pick = pick, .act = act, .jyauto = m.JyAuto, .auto = m.Auto, .saup = m.Saup, .weibgu = m.Weibgu,
                          .chart = m.Chart, .yuhyung = m.Yuhyung, .jinchal = m.Jinchal, .ymd = m.Ymd, .sebugubun = m.SebuGubun,
                          .chk = chk, .save = save, .etc3 = If(chk = "1", "1", ""), .stime = sTime, .etime = eTime, .user = tsUsrR.ID}
        ' Room mode also writes jy_bs (picked) and jy_bilto (acted); the other mode writes only
        ' jy_gschk.
        Dim jySet = If(투석실오더사용여부, " jy_gschk = @gschk, jy_bs = @pick, jy_bilto = @act ", " jy_gschk = @gschk ")
        Dim jyWhere = " AND jy_saup = @saup AND jy_weibgu = @weibgu AND jy_chart = @chart AND jy_yuhyung = @yuhyung AND jy_jinchal = @jinchal AND jy_ymd = @ymd AND jy_dc <> '1' "
        ' Tables are monthly: the name is jy plus the first six characters of Ymd (yyyyMM), in the
        ' database JinryoDir & Saup. The row is matched by jy_auto and all the visit keys, and
        ' DC'd rows are skipped.
        DpExecute(myCon, $"UPDATE jy{Strings.Left(m.Ymd, 6)} SET {jySet} WHERE jy_auto = @jyauto {jyWhere}", p, WSREC.JinryoDir & m.Saup)
        ' When Setup204 is "Y" and the visit is inpatient, the same SET is also applied to the
        ' month's ji table, whose rows point back through jy_oauto.
        If UCase(WSREC.Setup204) = "Y" AndAlso Trim(m.Weibgu) = "1" Then
            DpExecute(myCon, $"UPDATE ji{Strings.Left(m.Ymd, 6)} SET {jySet} WHERE jy_oauto = @jyauto {jyWhere}", p, WSREC.JinryoDir & m.Saup)
        End If
        ' ch_savechk takes the save flag in room mode and is blanked otherwise.
        Dim chSave = If(투석실오더사용여부, " ch_savechk = @save, ch_etc3 = @etc3, ", " ch_savechk = '', ")
        ' Besides the check and times, the ch row is stamped with the database's current time as
        ' yyyyMMddHHmmss in ch_etc2 and with the user in ch_opuser, and several result fields are
        ' reset.
        DpExecute(myCon, $"UPDATE ch{Strings.Left(m.Ymd, 6)} SET ch_chk = @chk, {chSave} ch_etc4 = @stime, ch_etc5 = @etime, " &
                  " ch_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), ch_submyung = '', ch_sutakchk = '', ch_jungsang = '0', ch_values = '0', ch_opuser = @user " &
                  " WHERE ch_saup = @saup AND ch_weibgu = @weibgu AND ch_chart = @chart AND ch_yuhyung = @yuhyung AND ch_jinchal = @jinchal " &
                  " AND ch_gubun = '20' AND ch_sebugubun = @sebugubun AND ch_ymd = @ymd AND ch_auto = @auto ", p, WSREC.DBDir)
    End Sub

    Private Function Ch1Save(Optional AllCheck As Boolean = False) As Boolean
        ' Having no open visit counts as success, so callers go on to reload.
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Return True
        Dim gdR = ListGdData(0)
        ' Any message from ShowCheckMsg for this visit stops the save before anything is written.
        If PStatusData.ShowCheckMsg(tsUsrR, gdR.Saup, gdR.Chart, gdR.Weibgu, gdR.Ymd) <> "" Then Return False
        ' AllCheck is passed through to GetListChR; btnNext_Click passes True. A Nothing result
        ' aborts the save.
        Dim chR = GetListChR(sprOrder.Sheets(0), AllCheck)
        If chR Is Nothing Then Return False
        ' All order writes and the gd20 summary update run inside the block given to Transaction,
        ' and its Boolean result is what Ch1Save returns.
        Dim ok = Transaction(myCon, Sub()
                                        For Each m In chR
                                            SaveToosukRow(m)
                                        Next
                                        ' The gd20 row is updated after the orders, with flags
                                        ' derived from the same list, the memo box text and the
                                        ' current day and time.
                                        Dim chks = GetGdChks(chR)
                                        DpExecute(myCon, " UPDATE gd20 SET gd_chk = @chk, gd_okchk = @okchk, gd_jupchk = @jupchk, gd_cymd = @cymd, gd_ctime = @ctime, " &
                                                  " gd_cusername = @user, gd_jinryochk = '0', gd_chamgo = @memo WHERE gd_auto = @auto ",
                                                  New With {.chk = chks.Item1, .okchk = chks.Item2, .jupchk = chks.Item3, .cymd = NowYmd,
                                                            .ctime = Format(Now, "HHmmss"), .user = tsUsrR.ID, .memo = If(txtMemo.Text, "").Trim(), .auto = gdR.Auto}, WSREC.DBDir)
                                    End Sub)
        ' Item3 is compared as a string, so "1" and "2" pass and "0" does not: the panel reloads
        ' and saves only once every order is picked up.
        If ok AndAlso 투석실오더사용여부 AndAlso GetGdChks(chR).Item3 >= "1" Then
            ToosukPickupActingListLoad()
            _toosukPickupActing?.Save()
        End If
        Return ok
    End Function

    Private Function SaveAllowed() As Boolean
        ' Saving needs the 입력 right, aInsert = "1"; after that check the result is simply whether
        ' a visit is open, with no message when none is.
        If Trim(tsUsrR.aInsert) <> "1" Then
            Msg(tsUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        Return ListGdData IsNot Nothing AndAlso ListGdData.Count > 0
    End Function
#End Region

#Region "Buttons"
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not SaveAllowed() Then Exit Sub
        ' After a successful save the queue and the open patient are both reloaded, so the row may
        ' move to another sheet.
        If Ch1Save() Then
            ListLoad()
            DataLoad()
        End If
    End Sub

    ''' <summary>Saves with every order done, then opens the patient that takes the saved one's place in the list.</summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If Not SaveAllowed() Then Exit Sub
        ' The current patient's row is found before saving because the save moves it; q stays 0
        ' when it is not found. For example, saving row 2 of a five-row 대기 sheet leaves four rows,
        ' and row 2 is then the patient who was on row 3.
        Dim q As Integer = 0
        With sprList.ActiveSheet
            For i = 0 To .RowCount - 1
                If TypeOf .Cells(i, 0).Tag Is cspModComRecord.modComRecord.gdRecord AndAlso
                   CType(.Cells(i, 0).Tag, cspModComRecord.modComRecord.gdRecord).Auto = ListGdData(0).Auto Then q = i : Exit For
            Next
        End With
        ' Passing True to GetListChR is what makes this save treat every order as done.
        If Not Ch1Save(True) Then Exit Sub
        ListGdData.Clear()
        Init()
        ListLoad()
        With sprList.ActiveSheet
            ' If the saved row was the last one, q is now past the end and no patient is opened.
            If q < .RowCount AndAlso TypeOf .Cells(q, 0).Tag Is cspModComRecord.modComRecord.gdRecord Then
                ' The active cell is set because ListDblClickEvent opens whatever row is active.
                .SetActiveCell(q, 1)
                ListDblClickEvent()
            End If
        End With
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ListGdData.Clear()
        Init()
        ListLoad()
    End Sub

    ''' <summary>Clears the picked/acting marks of every order of the open patient (the whole visit goes back to waiting).</summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If Not SaveAllowed() Then Exit Sub
        ' The reset is asked for first; any answer but Yes leaves the grid untouched.
        If Msg("처리내역을 취소하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        With sprOrder.Sheets(0)
            For i = 0 To .RowCount - 1
                ' C, A (room mode only) and both times are cleared in the grid, and the following
                ' Ch1Save writes that state, so GetGdChks gives "0" for all three flags.
                .Cells(i, .Columns("C").Index).Value = False
                If 투석실오더사용여부 Then .Cells(i, .Columns("A").Index).Value = False
                .Cells(i, .Columns("시작시간").Index).Value = Nothing
                .Cells(i, .Columns("종료시간").Index).Value = Nothing
            Next
        End With
        If Ch1Save() Then
            ListLoad()
            DataLoad()
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Printing needs the 인쇄 right, aPrint = "1".
        If Trim(tsUsrR.aPrint) <> "1" Then
            Msg(tsUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        Dim gdR = ListGdData(0)
        ' Only sheet 0 of the order grid is printed, headed with the patient's chart, name and the
        ' picker's date.
        cspModComSpread.clsSpreadPrint.SpreadEasyPrint(sprOrder, 0, "투 석 실  처 방 내 역", $"차트번호 : {gdR.Chart}  수진자 : {gdR.Suname}",
                                       $"처방일자 : {dtiYmd.Value:yyyy-MM-dd}", "Page: /p///pc", True, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Show, True)
    End Sub

    Private Sub btnListload_Click(sender As Object, e As EventArgs) Handles btnListload.Click
        ListLoad()
    End Sub

    ''' <summary>
    ''' Each tick only refreshes the queue; the open patient and the order grid are left as they
    ''' are.
    ''' </summary>
    Private Sub yTimer_Tick(sender As Object, e As EventArgs) Handles yTimer.Tick
        ListLoad()
    End Sub

    Private Sub btnWeIb_Click(sender As Object, e As EventArgs) Handles btnIb.Click, btnWe.Click, btnAll.Click
        ' The three buttons act as one choice: the clicked one is checked and the others cleared.
        btnIb.Checked = sender Is btnIb
        btnWe.Checked = sender Is btnWe
        btnAll.Checked = sender Is btnAll
        ' The ward combo and the status grid are hidden for outpatients, where they are not used.
        cmbBD.Visible = Not btnWe.Checked
        sprPState.Visible = Not btnWe.Checked
        ' Changing the in/out filter drops the open patient before the list is reloaded.
        ListGdData.Clear()
        Init()
        ListLoad()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        Dim gdR = [get](ListGdData, 0)
        cls열람.EMRViewerLoad(tsUsrR, gdR.Chart, Nothing, False, Nothing, gdR.Ymd, Nothing, gdR.Weibgu)
    End Sub

    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        Dim gdR = [get](ListGdData, 0)
        EmrFormContextMenuStrip1.Show(tsUsrR, gdR.Saup, gdR.Chart, gdR.Ymd, gdR.Weibgu, gdR.Yuhyung, gdR.Jinchal, EMRSignAuto)
    End Sub

    Private Sub btnMsg_Click(sender As Object, e As EventArgs) Handles btnMsg.Click
        ' The class is loaded from cspBojo.dll and used late-bound, so its method names are
        ' resolved at run time.
        Dim obj = DllReflection("cspBojo.dll", "clsBojo")
        obj.clickmessageShow(True, tsUsrR.ID)
    End Sub

    Private Sub btnOrder_Click(sender As Object, e As EventArgs) Handles btnOrder.Click
        Dim obj = DllReflection("cspBojo.dll", "clsBojo")
        obj.OrderChangeInquiry(tsUsrR)
    End Sub

    Private Sub btnGae_Click(sender As Object, e As EventArgs) Handles btnGae.Click
        Dim frm As New GallevelForm
        ' The dialysis gubun "20" is set on the form's grid before it is shown.
        frm.Grid.Gubun = "20"
        frm.CurrentUser = tsUsrR
        frm.Show()
    End Sub

    ''' <summary>Dialysis bed/machine reservations.</summary>
    Private Sub btnTsYk_Click(sender As Object, e As EventArgs) Handles btnTsYk.Click
        Dim frm As New FrmEMRTooSeokRes
        ' The reservation form opens modeless, while the code and base forms below open as modal
        ' dialogs.
        frm.Show()
    End Sub

    ''' <summary>Dialysis codes (labbase).</summary>
    Private Sub btnLabbase_Click(sender As Object, e As EventArgs) Handles btnLabbase.Click
        Dim frm As New FrmEMRTooSeokCode
        frm.ShowDialog()
    End Sub

    Private Sub btnKichoBase_Click(sender As Object, e As EventArgs) Handles btnKichoBase.Click
        Dim frm As New FrmToosukKichoBase(tsUsrR)
        ' After the dialog closes, the open patient's basic exams of that day are reloaded, in
        ' room-order mode only.
        frm.ShowDialog()
        If ListGdData IsNot Nothing AndAlso ListGdData.Count > 0 AndAlso 투석실오더사용여부 Then
            ToosukBaseKicho1.ListLoad(ListGdData(0).Chart, tsUsrR, ListGdData(0).Ymd, ListGdData(0).Ymd)
        End If
    End Sub

    ''' <summary>The patient's lab results (Gubun 03) or X-ray results (05) in the results viewer.</summary>
    Private Sub ShowResults(gubun As String)
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        Dim gdR = ListGdData(0)
        ' The jr record is built from the open visit, and the patient record takes address and
        ' phone from the text boxes.
        Dim jr As New cspCalculateStructure.clsCalculateStructure.jrRecord With {
            .Auto = gdR.jrAuto, .Saup = gdR.Saup, .Ymd = gdR.Ymd, .Time = gdR.Time, .Chart = gdR.Chart, .Suname = gdR.Suname,
            .Jinchal = gdR.Jinchal, .Weibgu = gdR.Weibgu, .Yuhyung = gdR.Yuhyung, .Sex = gdR.Sex, .Jumin = gdR.Jumin, .birthDay = gdR.birthDay, .Nai = gdR.Nai}
        Dim wj As New cspCalculateStructure.clsCalculateStructure.wjtRecord With {
            .Chart = gdR.Chart, .Suname = gdR.Suname, .Jumin = gdR.Jumin, .BirthDay = gdR.birthDay, .Sex = gdR.Sex, .Juso = txtJuso.Text, .Tel = txtTel.Text}
        Dim cls As New clsEMRGallevel
        cls.GallevelResult(tsUsrR, False, gubun, gdR.Ymd, gdR.Jinchal, jr, wj, Nothing)
    End Sub

    Private Sub btnGumsa_Click(sender As Object, e As EventArgs) Handles btnGumsa.Click
        ShowResults("03")
    End Sub

    Private Sub btnBangsa_Click(sender As Object, e As EventArgs) Handles btnBangsa.Click
        ShowResults("05")
    End Sub

    Private Sub btnGraph_Click(sender As Object, e As EventArgs) Handles btnGraph.Click
        ' The graph panel toggles and is brought to the front whenever it is shown.
        ToosukChart1.Visible = Not ToosukChart1.Visible
        If ToosukChart1.Visible Then ToosukChart1.BringToFront()
    End Sub

    ''' <summary>The basic exams of all earlier days.</summary>
    Private Sub btnPrevKicho_Click(sender As Object, e As EventArgs) Handles btnPrevKicho.Click
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        ' Empty start and end dates are passed, so no date limits are given.
        ToosukBaseKichoHistory.ListLoad(ListGdData(0).Chart, tsUsrR, "", "")
    End Sub

    Private Sub prevTab_SelectedPageChanged(sender As Object, e As EventArgs) Handles prevTab.SelectedPageChanged
        ' The history is loaded only once the form is loaded, a patient is open and the 기초검사 page
        ' is selected.
        If Not _isLoaded OrElse ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        Dim gdR = ListGdData(0)
        If prevTab.SelectedTabPage Is Tab기초검사 Then
            ToosukBaseKichoHistory.ListLoad(gdR.Chart, tsUsrR, "", "")
        End If
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        flyPnlSetting.ShowBeakForm()
    End Sub

    Private Sub defaultWeibControl_CheckedChanged(weibgu As Integer) Handles defaultWeibControl.CheckedChanged
        ' The CheckedIndex set during Load fires this event; the guard keeps that from writing the
        ' setting back.
        If Not _isLoaded Then Return
        SettingUtils.ToosukDefaultWeibgu = CStr(weibgu)
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub
#End Region

#Region "Date, combos, tabs and grids"
    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        ' Changing the date drops the open patient; during Load, and when the calendar sets the
        ' date itself, _isLoaded is False and this is skipped.
        If Not _isLoaded Then Exit Sub
        ListGdData.Clear()
        Init()
        ListLoad()
    End Sub

    Private Sub dtiYmd_ButtonCustomClick(sender As Object, e As EventArgs) Handles dtiYmd.ButtonCustomClick
        ' Setting today's date goes through ValueChanged like any other change.
        dtiYmd.Value = Date.Now
    End Sub

    Private Sub uCalendar_CellDoubleClicked(SelDate As Date) Handles uCalendar.CellDoubleClicked
        ' Without an open patient a calendar double-click only changes the date, and ValueChanged
        ' does the reload.
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then
            dtiYmd.Value = SelDate
            Exit Sub
        End If
        ' With a patient open, the patient's record of that day is shown (the list follows the date).
        Dim gdR = ListGdData(0)
        ' _isLoaded is dropped while the date is set so ValueChanged does not clear the patient,
        ' and ListLoad is then called directly.
        _isLoaded = False
        dtiYmd.Value = SelDate
        _isLoaded = True
        ListLoad()
        ' The patient's first non-DC dialysis visit on the chosen day is looked up; when there is
        ' none the screen stays cleared.
        Dim found = DpQuery(Of ToosukGdRow)(myCon, " SELECT gd_auto, gd_jrauto, gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_time, gd_sebugubun, gd_suname, gd_sex, gd_nai, gd_bscode FROM gd20 " &
                                            " WHERE gd_chart = @chart AND gd_ymd = @ymd AND gd_gubun = '20' AND gd_dc <> '1' LIMIT 1 ",
                                            New With {.chart = gdR.Chart, .ymd = SelDate.ToString("yyyyMMdd")}, WSREC.DBDir).FirstOrDefault()
        ListGdData.Clear()
        Init()
        If found Is Nothing Then Exit Sub
        ' The record is rebuilt from the selected columns only, with Gubun fixed at "20" as the
        ' query requires; fields not selected, such as the check flags, are left unset.
        ListGdData.Add(New cspModComRecord.modComRecord.gdRecord With {.Auto = found.gd_auto, .jrAuto = found.gd_jrauto, .Saup = Trim(found.gd_saup & ""), .Weibgu = Trim(found.gd_weibgu & ""),
                                          .Chart = Trim(found.gd_chart & ""), .Yuhyung = Trim(found.gd_yuhyung & ""), .Jinchal = Trim(found.gd_jinchal & ""),
                                          .Ymd = Trim(found.gd_ymd & ""), .Time = Trim(found.gd_time & ""), .Gubun = "20", .sebuGubun = Trim(found.gd_sebugubun & ""),
                                          .Suname = Trim(found.gd_suname & ""), .Sex = Trim(found.gd_sex & ""), .Nai = Trim(found.gd_nai & ""), .bsCode = Trim(found.gd_bscode & "")})
        DataLoad()
    End Sub

    Private Sub cmbBD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBD.SelectedIndexChanged
        ' Combo changes reload the queue only after Load; before that, Load's own ListLoad covers
        ' it.
        If _isLoaded Then ListLoad()
    End Sub

    Private Sub cmbJin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJin.SelectedIndexChanged
        If _isLoaded Then ListLoad()
    End Sub

    Private Sub cmbJin_Enter(sender As Object, e As EventArgs) Handles cmbJin.Enter
        ' _isLoaded is saved and restored around the refill, so rebuilding the combo does not
        ' trigger ListLoad through SelectedIndexChanged.
        Dim was = _isLoaded
        _isLoaded = False
        modEMRYakGuk.JinComboset(cmbJin, Ymd, False)
        _isLoaded = was
    End Sub

    ''' <summary>A time typed in the box becomes the default start/end time of the next save; nothing more is needed here than to show whether it is valid.</summary>
    Private Sub mtxtT1_TextChanged(sender As Object, e As EventArgs) Handles mtxtT1.TextChanged
        ' Red is shown only when the mask is complete but OrderTime rejects the value; a partly
        ' typed time stays black.
        mtxtT1.ForeColor = If(OrderTime = "" AndAlso mtxtT1.MaskCompleted, Color.Red, Color.Black)
    End Sub

    Private Sub sTabOrder_ItemClick(sender As Object, e As EventArgs) Handles sTabOrder.ItemClick
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        ' Switching tabs reloads the orders for the new tab, then applies the DC column and the
        ' button rules.
        ChQuery()
        sprOrder.Sheets(0).Columns("DC").Visible = (SelectedTab = ToosukDisTab.Dc)
        SelectedTabEndable()
    End Sub

    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        ' Switching list sheets drops the open patient, since it may not belong to the new sheet.
        If Not _isLoaded Then Exit Sub
        ListGdData.Clear()
        Init()
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        ' Double-clicks on the column header do not open a patient.
        If e.ColumnHeader Then Exit Sub
        ListDblClickEvent()
    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        If e.KeyCode = Keys.Enter Then ListDblClickEvent()
    End Sub

    Private Sub sprOrder_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprOrder.ActiveSheetChanged
        ' Orders are reloaded only with exactly one open patient and only when sheet 0 becomes
        ' active.
        If Not _isLoaded OrElse ListGdData Is Nothing OrElse ListGdData.Count <> 1 Then Exit Sub
        If sprOrder.ActiveSheetIndex = 0 Then ChQuery()
    End Sub

    ''' <summary>A button cell of the order grid (re)loads that order date's orders.</summary>
    Private Sub sprOrder_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprOrder.ButtonClicked
        If ListGdData Is Nothing OrElse ListGdData.Count <> 1 Then Exit Sub
        With sprOrder.ActiveSheet
            If e.Row < 0 OrElse e.Row >= .RowCount Then Exit Sub
            ' Only clicks on button cells reload; other editable cells are ignored.
            If TypeOf .Cells(e.Row, e.Column).CellType Is FarPoint.Win.Spread.CellType.ButtonCellType Then ChQuery()
        End With
    End Sub

    ''' <summary>A header click on C/A checks or clears the whole column; a click on an A cell of a row not picked up picks it up as well.</summary>
    Private Sub sprOrder_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprOrder.CellClick
        With sprOrder.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            Dim colC = .Columns("C").Index
            Dim colA = .Columns("A").Index
            If e.ColumnHeader Then
                If e.Column = colC OrElse e.Column = colA Then
                    ' A locked A column ignores header clicks.
                    If e.Column = colA AndAlso .Columns(colA).Locked Then Exit Sub
                    Dim allOn = True
                    For i = 0 To .RowCount - 1
                        ' If every cell is already True the click clears the column, otherwise it
                        ' checks all; locked cells keep their value. For example, with three rows
                        ' of which two are checked, the first click checks all three and the next
                        ' clears them.
                        If .Cells(i, e.Column).Value <> True Then allOn = False : Exit For
                    Next
                    For i = 0 To .RowCount - 1
                        If Not .Cells(i, e.Column).Locked Then .Cells(i, e.Column).Value = Not allOn
                    Next
                End If
                Exit Sub
            End If
            ' When an A cell is not yet True at the time of the click, C is set as well, so an
            ' order marked acted is also picked up; GetGdChks and SaveToosukRow count an order as
            ' acted only when MyChk is also "1".
            If e.Column = colA AndAlso 투석실오더사용여부 AndAlso Not .Columns(colA).Locked Then
                If .Cells(e.Row, colA).Value <> True Then .Cells(e.Row, colC).Value = True
            End If
        End With
    End Sub
#End Region

End Class
