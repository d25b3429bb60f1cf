Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmSocialWork
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Keeps the date and combo change handlers from reloading the list while the constructor sets
    ''' their values and while Init clears the screen; only the end of Init sets it to True.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    Public Sub New()
        MyBase.New()
        '이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()
        Call modCommon.LoadLayout(Me, LAYOUT_KEY)

        tabList.SelectedTabIndex = 0
        tabOrder.SelectedTabIndex = 0

        _currentOrder = New Order(Me)
        mySet = New Setting(Me)
        mySet.Load()

        Call SheetCopyOrderSpread()

        Call TableCreate(myCon, "", WSREC.DBDir, "counsel")

        Call SpreadSetCursor(Me)

        ' Formatting and then converting back drops the time of day, so the pickers start at
        ' midnight today.
        Dim toY As Date = CDate(Format(Date.Now, "yyyy-MM-dd"))
        Dim weekBefore As Date = toY.AddDays(-7)

        StartDatePicker.Value = weekBefore
        EndDatePicker.Value = toY

        StartDatePicker1.Value = weekBefore
        EndDatePicker1.Value = toY

        dtpWymd.Value = toY
        dtiOrder.Value = toY

        Dim dicGroup As Dictionary(Of String, String) = New Dictionary(Of String, String)
        dicGroup.Add("0", "0 현재재원환자")
        dicGroup.Add("1", "1 입퇴원환자")
        dicGroup.Add("2", "2 재원환자")

        cmbGroup.DataSource = New BindingSource(dicGroup, Nothing)
        cmbGroup.DisplayMember = "Value"
        cmbGroup.ValueMember = "Key"
        cmbGroup.SelectedIndex = 0

        sPnlPsyThraphy.IsOpen = False

        tmrOrderList.Start()


    End Sub

    Private Sub SheetCopyOrderSpread()
        ' The clone copies sheet 0's columns into a second sheet named "완료". Sheet 0 is then made
        ' active again so the form opens on the first sheet.
        Dim spd As FarPoint.Win.Spread.SheetView = sprOrderList.Sheets(0).Clone
        spd.SheetName = "완료"
        sprOrderList.Sheets.Add(spd)
        sprOrderList.ActiveSheetIndex = 0
    End Sub

    Private Sub frmSocialWork_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Either setup flag counts here in any letter case, but btnViewer below needs Setup153 to
        ' be exactly uppercase "Y".
        btnSForm.Visible = (UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y")

        UserControlsSet()
        Init()
        btnViewer.Visible = (WSREC.Setup153 = "Y")

        With _currentUser
            .plogAuto = LoginLogInsert(_currentUser, "사회사업실")
        End With

        cmdMeditong.Visible = BaseListR.MediTong.사용
    End Sub

    Private Sub UserControlsSet()
        ' Only the first character of GanhoGubun is used, and Val turns a non-digit into 0.
        _nurseRecordsForm = New ComPublic.frmNurseRecords(Val(Strings.Left(WSREC.GanhoGubun, 1))) With {.Dock = DockStyle.Fill, .ContextMenuDisplay = False}

        pnlNs.Controls.Add(_nurseRecordsForm)
    End Sub

    Private Sub Init()
        ' Cleared first so that resetting pickers and grids below cannot start a reload partway
        ' through.
        FormLoadChk = False

        ItSpread.Sheets(0).RowCount = 0
        sprCode.Sheets(0).RowCount = 0
        DdSpreadB.Sheets(0).RowCount = 0
        DdSpreadC.Sheets(0).RowCount = 0
        PpSpreadA.Sheets(0).RowCount = 0
        PpSpreadB.Sheets(0).RowCount = 0
        ItHistorySpread.Sheets(0).RowCount = 0
        sprList.Sheets(0).RowCount = 0

        txtChart.Text = Nothing
        txtSuname.Text = ""
        txtSex.Text = ""
        txtNai.Text = ""
        txtJinchal.Text = ""
        txtBscode.Text = ""
        txtIbymd.Text = ""
        txtTeymd.Text = ""
        txtTel.Text = ""
        txthpTel.Text = ""
        txtNeyong.Text = ""
        txtJuso.Text = Nothing
        btnInsert.Text = "저장"
        btnInsert.Tag = 0

        Tab1.SelectedTabIndex = 0

        _patientInfo = Nothing
        _currentOrder.SGd = New GdModel
        CounselList()

        ' The order tab lists orders through _currentOrder; every other tab lists patients through
        ' ListLoad.
        If tabList.SelectedTab.Name = tabiOrderList.Name Then
            tabiOrder.Visible = True
            tabOrder.SelectedTab = tabiOrder
            sprOrderList.Sheets(0).RowCount = 0
            sprOrder.Sheets(0).RowCount = 0
            sprOrder.ActiveSheetIndex = 0

            _currentOrder.ListLoad()
        Else
            tabiOrder.Visible = False
            ListLoad()
        End If

        SetButtonText()

        FormLoadChk = True
    End Sub

    Private Sub ListLoad()
        ' The combo keys are the strings "0" to "2", and Case compares them as numbers.
        Select Case cmbGroup.SelectedValue
            Case 0 '현재재원자
                JeawonList()

            Case 1 'tewonList
                IbTewonList()

            Case 2
                JeawonList(False)
        End Select
    End Sub

    ''' <summary>
    ''' The parameter named Now hides the Now function, so the date below is written as Date.Now.
    ''' False selects the picker date range instead of today.
    ''' </summary>
    Private Sub JeawonList(Optional ByVal Now As Boolean = True)
        Dim Sql As String
        Dim dT As DataTable

        ' Dates are fixed-width yyyyMMdd strings, so string comparison orders them the same way as
        ' dates.
        Dim TeDate As String = Format(Date.Now, "yyyyMMdd")

        With ItSpread.Sheets(0)
            .RowCount = 0
            .Columns("구분").Visible = False
            .Columns("유형").Visible = True
        End With

        Sql = " SELECT it_chart, it_saup, ch_yuhyung, it_fymd, it_ibymd, ch_saup, "
        Sql = Sql & " it_ibtime, ch_etc2, it_suname, it_bscode, it_teymd, it_chojae, it_chamgo, it_bscode, it_birthday, it_sex, "
        ' IFNULL keeps all three parts even when a value is missing, so the split in
        ' Get_infoRecord finds three fields. No wj row yields NULL, which becomes an empty string.
        Sql = Sql & " (SELECT CONCAT(IFNULL(wj_tel, ''), '|', IFNULL(wj_hptel, ''), '|', IFNULL(wj_juso, '')) FROM wj WHERE wj_chart = it_chart LIMIT 1) tel_hptel_juso FROM ich, it "
        Sql = Sql & vbLf & " WHERE it_auto = ch_itauto "
        Sql = Sql & vbLf & " AND it_chart = ch_chart "
        Sql = Sql & vbLf & " AND it_ibymd = ch_ibymd "

        If Now Then
            ' A stay counts as current when it started on or before today and its end date is
            ' blank or today or later.
            Sql = Sql & vbLf & " AND ch_startymd <= '" & TeDate & "' "
            Sql = Sql & vbLf & " AND (ch_endymd = '' OR ch_endymd >= '" & TeDate & "') "
        Else
            Dim sIp As String = Format(StartDatePicker.Value, "yyyyMMdd")
            Dim eIp As String = Format(EndDatePicker.Value, "yyyyMMdd")
            Sql = Sql & vbLf & " AND it_ibymd <= '" & eIp & "' "
            ' The patient must be admitted by the end date and either not have it_gubun '2' or
            ' have it_teymd on or after the start date.
            Sql = Sql & vbLf & " AND ((it_gubun = '2' AND it_teymd >= '" & sIp & "') OR it_gubun <> '2' ) "
        End If
        '-- 현재재원환자
        Sql = Sql & vbLf & " AND ch_jabo = '0' "
        Sql = Sql & vbLf & " AND it_dc <> '1' "
        Sql = Sql & vbLf & " AND ch_dc <> '1' "
        ' Groups the joined ich rows so that each chart, admission date and type appears once.
        Sql = Sql & vbLf & " GROUP BY it_saup, it_chart, it_ibymd, ch_yuhyung"
        Sql = Sql & vbLf & " ORDER BY it_chart ASC, it_ibymd ASC "

        dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dT.Rows.Count > 0 Then
            Dim infoR As infoRecord

            With ItSpread.Sheets(0)
                Dim Row As Integer = -1

                For Each dRc As DataRow In dT.Rows
                    infoR = CType(Get_infoRecord(dRc), infoRecord)
                    SprDisplay(infoR, Row)
                Next

                ' SprDisplay grows the sheet in steps of 100 rows, so the spare rows are trimmed
                ' here. For example, 130 patients grow the sheet to 200 rows, and it is trimmed
                ' back to 130.
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            End With
        End If

        dT.Dispose()
        dT = Nothing
    End Sub

    Private Function Get_infoRecord(ByVal dRc As DataRow) As Object
        Dim reader As New RowValueReader()
        reader.Row = dRc
        Dim getValue As Func(Of String, String) = AddressOf reader.GetColumnValue

        Dim bR As infoRecord
        ' infoRecord is assigned field by field right after Nothing, which works only for a value
        ' type. Any field not set below keeps its default.
        bR = Nothing

        bR.ibwonGubun = getValue("ib")
        bR.Saup = Trim(getValue("it_saup") & "")
        bR.Chart = Trim(getValue("it_chart") & "")
        bR.Suname = Trim(getValue("it_suname") & "")
        bR.Chamgo = Trim(getValue("it_chamgo") & "")
        bR.Birthday = Trim(getValue("it_birthday") & "")
        ' Val reads only the leading digits of the first three characters, so any text after the
        ' number is ignored.
        bR.Nai = Val(Strings.Left(AgeCalculate(Format(Date.Now, "yyyyMMdd"), bR.Birthday), 3))
        bR.Sex = Trim(getValue("it_sex") & "")
        bR.Yuhyung = Trim(getValue("ch_yuhyung") & "")
        bR.ibYmd = Trim(getValue("it_ibymd") & "")
        bR.teYmd = Trim(getValue("it_teymd") & "")
        bR.bsCode = bsCodeSeek(myCon, bR.Chart, bR.ibYmd, Format(Date.Now, "yyyyMMdd"), bR.Jinchal)

        Dim telHpTelJuso As String() = Split(Trim(getValue("tel_hptel_juso") & ""), "|")
        ' Any other count leaves all three contact fields unset. This happens when a value itself
        ' contains "|".
        If telHpTelJuso.Length = 3 Then
            bR.Tel = telHpTelJuso(0)
            bR.hpTel = telHpTelJuso(1)
            bR.Juso = telHpTelJuso(2)
        End If

        Return bR
    End Function

    '-- 입퇴원환자
    Private Sub IbTewonList()
        Dim iDate As String = Format(StartDatePicker.Value, "yyyyMMdd")
        Dim tDate As String = Format(EndDatePicker.Value, "yyyyMMdd")
        Dim Sql As String = ""
        Dim dT As DataTable

        With ItSpread.Sheets(0)
            .RowCount = 0
            .Columns("구분").Visible = True
            .Columns("유형").Visible = False
        End With

        ' The three SELECTs are joined with UNION ALL and end in the same ib column, which
        ' Get_infoRecord reads as the 구분 label. Rows with it_tedaegi = '1' get a blank label, and
        ' rows with it_gubun = '2' get '퇴원'.
        For i As Integer = 0 To 2
            If Sql <> "" Then
                Sql = Sql & vbLf & " UNION ALL "
            End If

            Sql = Sql & " SELECT it_chart, it_saup, it_suname, it_ibymd, it_teymd, it_bscode, it_birthday, it_sex,  " & _
                " (SELECT CONCAT(IFNULL(wj_tel, ''), '|', IFNULL(wj_hptel, ''), '|', IFNULL(wj_juso, '')) FROM wj WHERE wj_chart = it_chart LIMIT 1) tel_hptel_juso "

            Select Case i
                Case 0 : Sql = Sql & vbLf & " ,'' ib " & _
                         vbLf & " FROM it " & _
                         vbLf & " WHERE it_teymd >= '" & iDate & "' " & _
                         vbLf & " AND it_teymd <='" & tDate & "' " & _
                         vbLf & " AND it_gubun <> '2' AND it_tedaegi = '1' "
                Case 1 : Sql = Sql & vbLf & " ,'입원' ib " & _
                        vbLf & " FROM it " & _
                        vbLf & " WHERE it_ibymd >= '" & iDate & "' " & _
                        vbLf & " AND it_ibymd <='" & tDate & "' " & _
                        vbLf & " AND it_gubun <> '2' AND it_tedaegi <> '1' "
                Case 2 : Sql = Sql & vbLf & " ,'퇴원' ib " & _
                         vbLf & " FROM it " & _
                         vbLf & " WHERE it_teymd >= '" & iDate & "' " & _
                         vbLf & " AND it_teymd <='" & tDate & "' " & _
                         vbLf & " AND it_gubun = '2' "
            End Select
        Next

        dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dT.Rows.Count > 0 Then
            Dim infoR As infoRecord
            Dim Row As Integer = -1

            For Each dRc As DataRow In dT.Rows
                infoR = CType(Get_infoRecord(dRc), infoRecord)
                SprDisplay(infoR, Row)
            Next
        End If

        With ItSpread.Sheets(0)
            ' Runs even when nothing was found, which leaves the sheet with 0 rows.
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With

        dT.Dispose()
        dT = Nothing
    End Sub

    ''' <summary>
    ''' Row is passed ByRef so that successive calls fill consecutive rows. Callers start it at -1
    ''' so the first record lands on row 0.
    ''' </summary>
    Private Sub SprDisplay(ByVal iR As infoRecord, ByRef Row As Integer)
        With ItSpread.Sheets(0)
            Row += 1
            If Row >= .RowCount Then
                .RowCount += 100
            End If

            ' The whole record is stored on the chart-number cell alongside the displayed values.
            .Cells(Row, .Columns("차트번호").Index).Tag = iR
            .Cells(Row, .Columns("구분").Index).Value = iR.ibwonGubun
            .Cells(Row, .Columns("차트번호").Index).Value = iR.Chart
            .Cells(Row, .Columns("수진자명").Index).Value = iR.Suname
            .Cells(Row, .Columns("생년월일").Index).Value = iR.Birthday
            .Cells(Row, .Columns("나이").Index).Value = iR.Nai
            .Cells(Row, .Columns("성별").Index).Value = iR.Sex
            .Cells(Row, .Columns("유형").Index).Value = iR.Yuhyung

            ' For example, "20240105" becomes "2024-01-05". A blank admission date would show as
            ' "0000-00-00", which is why the discharge date below is checked for blank first.
            .Cells(Row, .Columns("입원일자").Index).Value = Format(Val(iR.ibYmd), "0000-00-00")

            If iR.teYmd <> "" Then
                .Cells(Row, .Columns("퇴원일자").Index).Value = Format(Val(iR.teYmd), "0000-00-00")
            End If

            .Cells(Row, .Columns("병동").Index).Value = Bstrim(iR.bsCode, 0)
            .Cells(Row, .Columns("주치의").Index).Value = iR.Jinchal & " " & jinchalMyungSeek(iR.Jinchal, Format(Date.Now, "yyyyMMdd"), "")

            .Cells(Row, .Columns("전화번호").Index).Value = iR.Tel
            .Cells(Row, .Columns("휴대폰번호").Index).Value = iR.hpTel
            .Cells(Row, .Columns("주소").Index).Value = iR.Juso
            .Cells(Row, .Columns("참고사항").Index).Value = iR.Chamgo
        End With
    End Sub

    Private Sub dtpSYmd_ValueChanged(sender As Object, e As EventArgs) Handles EndDatePicker.ValueChanged, StartDatePicker.ValueChanged
        If FormLoadChk = False Then Return
        ListLoad()
    End Sub

    Private Sub cmbGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroup.SelectedIndexChanged
        If FormLoadChk = False Then Return
        ListLoad()
    End Sub

    Private Sub ConferCCLoad()
        Dim dT As DataTable
        Dim Sql As String
        Dim Row As Integer

        sprCode.Sheets(0).RowCount = 0

        Sql = " SELECT cc_code, cc_myung FROM cc "
        Sql = Sql + " WHERE cc_gubun = '09' "
        Sql = Sql + " ORDER BY cc_code ASC "

        dT = My_SELECT(myCon, Sql, "")

        ' With no codes found, the grid stays empty.
        If dT.Rows.Count = 0 Then
            dT = Nothing
            Exit Sub
        End If

        With sprCode.Sheets(0)
            .RowCount = dT.Rows.Count

            For Each dRc As DataRow In dT.Rows
                Dim code As String = Trim(dRc("cc_code") & "")
                Dim myung As String = Trim(dRc("cc_myung") & "")

                .Cells(Row, .Columns("코드").Index).Value = Trim(code)
                .Cells(Row, .Columns("명칭").Index).Value = Trim(myung)

                ' Rows are made 10% taller than their preferred height.
                .Rows(Row).Height = .GetPreferredRowHeight(Row) * 1.1
                Row += 1
            Next
        End With

        dT = Nothing
    End Sub

    Public Sub CounselList()
        Dim Sql As String
        Dim dT As DataTable

        Dim r As CounselRecord
        Dim Row As Integer

        sprList.Sheets(0).RowCount = 0

        Dim Chart As String = Trim(txtChart.Text)
        ' Without a chart number, the list is left empty and no query is run.
        If Chart <> "" Then
            Sql = " SELECT cs_ymd, cs_neayong, cs_username, cs_dup, cs_auto FROM counsel "
            Sql = Sql & vbLf & " WHERE  cs_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
            Sql = Sql & vbLf & " AND cs_dc <> '1' "
            ' Newest dates come first, and entries on the same date are ordered by cs_dup.
            Sql = Sql & vbLf & " ORDER BY cs_ymd DESC, cs_dup "

            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

            If dT.Rows.Count > 0 Then
                With sprList.Sheets(0)
                    .RowCount = dT.Rows.Count

                    For Each dRc As DataRow In dT.Rows
                        r = Nothing

                        r.Auto = dRc("cs_auto")
                        r.Ymd = Trim(dRc("cs_ymd") & "")
                        r.Neayong = Trim(dRc("cs_neayong") & "")
                        r.Username = Trim(dRc("cs_username") & "")
                        r.Dup = Val(dRc("cs_dup") & "")

                        .Cells(Row, .Columns("상담일자").Index).Value = Format(Val(r.Ymd), "0000-00-00")
                        .Cells(Row, .Columns("상담내용").Index).Value = r.Neayong
                        .Cells(Row, .Columns("상담자").Index).Value = r.Username

                        .Cells(Row, .Columns("dup").Index).Value = r.Dup
                        .Cells(Row, .Columns("Auto").Index).Value = r.Auto

                        .Rows(Row).Height = .Rows(Row).GetPreferredHeight * 1.1

                        Row += 1
                    Next
                End With
            End If

            dT.Dispose()
            dT = Nothing
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Init()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Dim signFile As String = ""

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        ' The certificate check comes before the signature, and the signature comes before the
        ' transactional Insert. A failure at either check returns without saving anything.
        If EMRCertProc(_currentUser, "저장") = False Then Exit Sub

        If EMRSignProc(signFile, "사회사업실", Format(dtpWymd.Value, "yyyyMMdd"), "저장") = False Then Exit Sub


        Call Transaction(myCon, AddressOf Insert)
    End Sub
End Class
