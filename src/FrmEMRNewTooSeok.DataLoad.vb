' Loads and shows one patient visit for the date picked on this form, and builds the dialysis
' order grid. DataLoad checks the user's rights, then fills the header, the orders, the notes and
' the history from the first entry of ListGdData. ChQuery builds SQL through ChQuerySql against a
' ch table named by month, filters the rows by the selected tab, caches them in _chList and passes
' them to ChDisplay. ChDisplay stores a mapped ToosukModel in each row's first cell tag.
' GetListChR later reads those models back, adds the grid's check states and times to them, and
' returns Nothing when a row's times are out of order. The flag 투석실오더사용여부 changes column meanings,
' query filters and default times throughout.
Imports CefSharp
Imports CefSharp.WinForms
Imports cspControls
Imports cspModCommon
Imports cspModComRecord.modComRecord
Imports cspModels
Imports cspModels.Cs2002
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Grid columns are set before the permission check, so they apply even when loading stops.
    ''' Loading stops when the select right is missing, when ListGdData is empty, or when reading is
    ''' refused. Otherwise every panel is filled from the first record, whose Ymd is first
    ''' overwritten with the picker date.
    ''' </summary>
    Private Sub DataLoad()
        ' True only when the flag is on and the waiting sheet is selected. In that case the A
        ' (acting) column is locked.
        Dim nowColumn = 투석실오더사용여부 AndAlso SelectedSheet = FrmEMRTooSeok.ToosukSheetName.대기
        ' ChDisplay writes pickup checks into this column in both modes; only the header text
        ' changes, to "P" when the flag is on.
        sprOrder.Sheets(0).Columns("C").Label = If(투석실오더사용여부, "P", "C")
        sprOrder.Sheets(0).Columns("A").Locked = nowColumn

        ' The DC column is visible only on the Dc tab, the one tab where ChQuery keeps
        ' discontinued rows.
        sprOrder.ActiveSheet.Columns("DC").Visible = SelectedTab = ToosukDisTab.Dc

        sprOrder.ActiveSheetIndex = 0
        ToosukChart1.Visible = False
        ' Any trimmed value other than "1" counts as having no select right.
        If Trim(tsUsrR.aSelect) <> "1" Then
            Msg(tsUsrR.Name + "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If ListGdData.Count = 0 Then Exit Sub

        Dim gdR = ListGdData(0)
        gdR.Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        If Not cls열람.CanReading(tsUsrR, gdR.Chart, gdR.Weibgu, gdR.Ymd) Then
            ' Clearing the list leaves later readers with no record; for example, ChQuery requires
            ' exactly one entry.
            ListGdData.Clear()
            Exit Sub
        End If

        ' Runs first because it fills birthDay, Jumin and Chamgo on gdR, and the steps below use
        ' the record after that.
        ChartInfoDisplay(gdR)

        '주증상
        Jujung(gdR.Chart)

        'DayJung 조회
        Dayjung(gdR)

        DDChk(gdR.Chart, dtiYmd.Value)

        BtnPastMemo1.Init("gd20", gdR.Chart, gdR.Ymd, txtMemo, Nothing)
        SkQuery(sprSk, gdR, Format(dtiYmd.Value, "yyyyMMdd"), False)

        ChQuery()

        '병동번호
        If gdR.Weibgu <> "2" Then
            It_PatientStatus(sprPState.Sheets(0), gdR.Chart, gdR.Ymd)
        End If

        ToosukPickupActingListLoad()

        'Progress Read
        ProgressNoteRead()

        'History Read
        HistoryRead()

        ' With the flag on, the record panel gets gdR mapped to a VisitRecord, and both base
        ' panels load for this chart.
        If 투석실오더사용여부 Then
            ToosukRecord1.DataLoad(tsUsrR, AutoMapperConfig.MapSingle(Of gdRecord, VisitRecord)(gdR), False)
            ToosukBaseKicho1.ListLoad(gdR.Chart, tsUsrR, gdR.Ymd, gdR.Ymd)
            ToosukBaseKichoHistory.ListLoad(gdR.Chart, tsUsrR, "", "")
        End If
        ' Runs after every load, passing the save and next buttons with the visit's date, chart,
        ' saup and weibgu.
        CheckedClaim(New List(Of Control) From {btnSave, btnNext}, tsUsrR, gdR.Ymd, gdR.Chart, gdR.Saup, gdR.Weibgu)
        SelectedTabEndable()
    End Sub

    ''' <summary>
    ''' Age is calculated against today's date, not the visit date, using the birthDay that
    ''' ChartInfoDisplay set. The panel is cleared, given the visit data, cleared of progress, then
    ''' read. The history panel then reads the same saup, chart and date.
    ''' </summary>
    Private Sub ProgressNoteRead()
        Dim gdR = ListGdData.FirstOrDefault()
        uProgress.ClearData()
        Dim age = AgeCalculate2(Date.Now.ToString("yyyyMMdd"), gdR.birthDay)
        uProgress.SetData(tsUsrR, gdR.Saup, gdR.Ymd, gdR.Chart, gdR.Suname, gdR.Sex, age, gdR.Weibgu, gdR.Yuhyung, Nothing, Nothing, Nothing, gdR.Jinchal, Nothing, Nothing)
        uProgress.ProgressClear()
        uProgress.ProgressRead()
        uProHis.ProgressRead(gdR.Saup, gdR.Chart, gdR.Ymd)
    End Sub
    ''' <summary>
    ''' Cancels any pending history work first. It sets up and searches only when the record has a
    ''' chart, using mUsrR and the form-level Ymd rather than gdR.Ymd.
    ''' </summary>
    Private Sub HistoryRead()
        Dim gdR = ListGdData(0)
        uHistory.mCancel()
        If ListGdData.Count > 0 AndAlso gdR.Chart <> Nothing Then
            uHistory.FirstSetting(mUsrR, gdR.Saup, gdR.Chart, gdR.Ymd, gdR.Weibgu, gdR.Jinchal, False)
            uHistory.mSearch(New ComPublicMSearchArgs() With {.Ymd = Ymd})
        End If
    End Sub

    ''' <summary>
    ''' Looks up the patient by chart number. If no patient is found, the contact fields stay blank
    ''' and Chamgo, Jumin and birthDay are cleared on the record. Because gdR is passed ByRef, the
    ''' caller's variable receives these values.
    ''' </summary>
    Private Sub ChartInfoDisplay(ByRef gdR As gdRecord)
        Dim p_Tel As String = ""
        Dim p_Hptel As String = ""
        Dim p_Juso As String = ""
        Dim p_Rtf As String = ""

        Dim objWJ = WjRepository.FindByChart(gdR.Chart)

        If objWJ Is Nothing Then
            p_Tel = ""
            p_Hptel = ""
            p_Juso = ""
            gdR.Chamgo = ""
            gdR.Jumin = ""
            gdR.birthDay = ""
        Else
            p_Hptel = objWJ.Hptel
            ' The mobile number is used untrimmed when present; the trimmed Tel is used only when
            ' Hptel is null or empty.
            p_Tel = If(String.IsNullOrEmpty(objWJ.Hptel), Trim(objWJ.Tel), p_Hptel)
            p_Juso = Trim(objWJ.Juso)
            gdR.Chamgo = Trim(objWJ.Chamgo)
            ' The stored Enctype selects how Jumin is decrypted.
            gdR.Jumin = DecryptValue(Trim(objWJ.Jumin), Trim(objWJ.Enctype))
            gdR.birthDay = Trim(objWJ.Birthday)
            p_Rtf = Trim(objWJ.Rtf)
        End If

        txtChart.Text = gdR.Chart
        txtSuname.Text = gdR.Suname
        txtTel.Text = p_Tel
        txtJuso.Text = p_Juso
        ' Only an eight-character birthDay is shown, formatted through Val into dashed 4-2-2 digit
        ' groups; any other length shows blank.
        txtBirth.Text = If(Len(gdR.birthDay) = 8, $"{Format(Val(gdR.birthDay), "0000-00-00")}", "")
        txtSexAge.Text = $"{gdR.Sex}/{gdR.Nai}"
        txtJinchal.Text = gdR.Jinchal & " " & doctorNameSeek(gdR.Jinchal, Format(dtiYmd.Value, "yyyyMMdd"))

        TkiSetting(txtTki, gdR.Chamgo, p_Rtf)

        txtBscode.Text = CodeUtility.GetBsCodeStr_Setting(gdR.bsCode)

        ' Weibgu "2" gives 외래; every other value, including empty, gives 입원.
        Dim mTitle = If(gdR.Weibgu = "2", "외래", "입원")
        Dim vYu As String
        ' Val makes "04" and "4" match the same case. Values outside 4 to 9 leave txtYuhyung with
        ' whatever text it already had.
        Select Case Val(gdR.Yuhyung)
            Case 4
                txtYuhyung.Text = "04  보 험"
            Case 5
                txtYuhyung.Text = "05  급 여"
            Case 6
                txtYuhyung.Text = "06  일 반"
            Case 7
                txtYuhyung.Text = "07  자 보"
            Case 8
                txtYuhyung.Text = "08  산 재"
            Case 9
                txtYuhyung.Text = "09  100%"
        End Select
        ' Here birthDay is formatted whatever its length, and the room info is appended only when
        ' Weibgu is "1". objWJ is passed to SetTitle even when the lookup found nothing.
        vYu = $"[{mTitle}] - 차트번호 : {gdR.Chart} / 수진자 : {gdR.Suname} / 성별/나이 : {$"{gdR.Sex}/{gdR.Nai}"} / 유형 : {txtYuhyung.Text} / 진료실 : {txtJinchal.Text} / 생년월일 : {Format(Val(gdR.birthDay), "0000년00월00일")} {If(gdR.Weibgu = "1", "/ 병실정보 : " & txtBscode.Text, "")} "
        SetTitle(objWJ, vYu, tsUsrR)
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string, then MySqlHelper escapes it so it can sit inside the
    ''' single-quoted literals of the queries built below.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Each joined row becomes "ibymd/startymd/endymd/bscode", concatenated newest start first.
    ''' SUBSTRING_INDEX keeps only the text before the first comma, so only the latest episode is
    ''' returned. The ByRef outputs are assigned only when a non-null row comes back; otherwise they
    ''' keep the caller's values.
    ''' </summary>
    Private Sub ItRead(Chart As String, Ymd As String, ByRef Ibymd As String, ByRef StartYmd As String, ByRef EndYmd As String, ByRef bsCode As String, Optional Gubun As String = "")
        Dim SELECTQ As String
        SELECTQ = " SELECT SUBSTRING_INDEX(GROUP_CONCAT(it_ibymd, '/', ch_startymd,'/', IFNULL(ch_endymd, ''),'/', it_bscode ORDER BY ch_startymd DESC), ',', 1) AS data FROM it "
        SELECTQ += " INNER JOIN ich "
        SELECTQ += " ON it_chart = ch_chart AND it_ibymd = ch_ibymd "
        SELECTQ = SELECTQ + " WHERE ch_chart = '" + SqlText(Chart) + "' "
        SELECTQ = SELECTQ + "  AND ch_ibymd <= '" + SqlText(Ymd) + "' "
        ' Rows with ch_gubun '0' only need to have started by Ymd. Every other row must have a
        ' range covering Ymd.
        SELECTQ = SELECTQ + "  AND ((ch_gubun = '0' AND ch_startymd <= '" + SqlText(Ymd) + "' ) OR (ch_startymd <= '" + SqlText(Ymd) + "' AND ch_endymd >= '" + SqlText(Ymd) + "' )) "
        ' Gubun "1" keeps only ch_jabo '0'; any other Gubun excludes ch_jabo '2'.
        SELECTQ = SELECTQ & "  AND ch_jabo " & IIf(Gubun = "1", "= '0'", "<> '2'")

        Dim dt As DataTable = My_SELECT(myCon, SELECTQ, WSREC.DBDir)
        If dt.Rows.Count > 0 AndAlso dt.Rows(0).IsNull(0) = False Then
            ' IFNULL keeps an empty slot for a missing end date, so the split still yields four
            ' parts in fixed order.
            Dim data As String() = Split(dt.Rows(0).Item(0), "/")
            Ibymd = data(0)
            StartYmd = data(1)
            EndYmd = data(2)
            bsCode = data(3)
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' The table name is "ch" plus sDt's yyyyMM. When that table is not in ListTbl (compared
    ''' case-insensitively), the function returns "" and callers skip the query.
    ''' </summary>
    Private Function ChQuerySql(gdR As gdRecord, ListTbl As List(Of String), sDt As DateTime, Optional isDc As Boolean = False) As String
        Dim tableName As String = $"ch{sDt:yyyyMM}"
        If ListTbl.Contains(tableName, StringComparer.CurrentCultureIgnoreCase) = False Then
            Return ""
        End If
        Dim fieldList = $"
            ch_auto, ch_gdauto, ch_jyauto, ch_gubun, ch_saup, ch_chart, 
            ch_yuhyung, ch_jinchal, ch_weibgu, ch_sebugubun, ch_ymd,
            ch_chk, ch_yscode, ch_myung, ch_yongbup, ch_ilto,
            ch_haesu, ch_chamgo, ch_etc4, ch_etc5, ch_orderday,
            ch_mcodegubun, ch_username, ch_etc6, ch_dup1, ch_dup,
            ch_bubcode, ch_buchk, ch_savechk, ch_dc, ch_addorder , ch_oilto, ch_ohaesu "
        Dim sqlq = $"
    SELECT {fieldList} FROM {tableName}
    WHERE ch_saup = '{SqlText(gdR.Saup)}' 
    AND ch_weibgu = '{SqlText(gdR.Weibgu)}' 
    AND ch_chart = '{SqlText(gdR.Chart)}' 
    AND ch_yuhyung = '{SqlText(gdR.Yuhyung)}' 
    AND ch_jinchal = '{SqlText(gdR.Jinchal)}' 
    AND ch_ymd = '{Format(sDt, "yyyyMMdd")}' "


        ' Discontinued orders are excluded unless isDc is set. ChQuery passes True and filters
        ' them per tab itself.
        If isDc = False Then
            sqlq &= " AND ch_dc <> '1' "
        End If
        ' With the flag on, only gubun 20 rows are kept. With it off, AND binds before OR, so the
        ' filter keeps gubun 20 rows plus rows of other gubun whose bubcode is 20.
        If 투석실오더사용여부 Then '투석실 Business Rule
            sqlq &= " AND ch_gubun = '20' "
        Else
            sqlq &= " AND (ch_gubun <> '20' AND ch_bubcode = '20' OR ch_gubun = '20') "
        End If
        ' This ordering becomes the grid row order in ChDisplay.
        sqlq &= " ORDER BY ch_etc6, ch_dup1, ch_dup "

        Return sqlq
    End Function

    ''' <summary>
    ''' Runs only when exactly one record is loaded. The tab then narrows the rows: 당일 drops DC
    ''' rows, 추가오더 keeps added orders, and Dc keeps DC rows whose Chk compares as a string at or
    ''' above "1", so "0" and "" are dropped. Any other tab keeps every row.
    ''' </summary>
    Private Sub ChQuery()
        If ListGdData.Count <> 1 Then Exit Sub
        Dim ListTbl = SetTableList(WSREC.DBDir, "ch")
        Dim sqlq = ChQuerySql(ListGdData(0), ListTbl, dtiYmd.Value, True)
        If Not String.IsNullOrWhiteSpace(sqlq) Then
            Dim chList = DpQuery(Of ChartRecord)(myCon, sqlq, Nothing, "cs2002")
            Select Case SelectedTab
                Case = ToosukDisTab.당일
                    chList = chList.Where(Function(ch) ch.Dc <> "1").ToList()
                Case = ToosukDisTab.추가오더
                    chList = chList.Where(Function(ch) ch.AddOrder = "1").ToList()
                Case = ToosukDisTab.Dc
                    chList = chList.Where(Function(ch) ch.Chk >= "1" AndAlso ch.Dc = "1").ToList()
            End Select
            _chList = chList.ToList()
            ChDisplay(sprOrder, 0, chList)
        End If
    End Sub

    ''' <summary>
    ''' Sheet 0 is rebuilt from row 0, and sheet 1 appends after its last data row. Rows are added
    ''' in blocks of 100, then RowCount is trimmed to n. For example, three orders on sheet 0 grow
    ''' the count from 0 to 100 at the first row, and it ends at 3.
    ''' </summary>
    Friend Sub ChDisplay(Spread As FpSpread, nSheet As Integer, chList As IEnumerable(Of ChartRecord))
        Dim n As Integer
        If chList.Count < 0 Then
            Spread.Sheets(nSheet).RowCount = 0
            Exit Sub
        End If

        With Spread.Sheets(nSheet)
            Select Case nSheet
                Case 0
                    n = 0
                    .RowCount = 0
                Case 1
                    n = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End Select
        End With
        With Spread.Sheets(nSheet)
            For Each ch In chList
                If n >= .RowCount Then .RowCount += 100
                If 투석실오더사용여부 Then
                    ' The pickup check is set for gubun 20 with Chk "1", or bubcode 20 with BuChk
                    ' "1". The acting check needs both Chk and SaveChk to be "1". The else branch
                    ' gives the same pickup result, because AndAlso binds before OrElse.
                    .Cells(n, .Columns("C").Index).Value = If((ch.Gubun = "20" AndAlso ch.Chk = "1") OrElse (ch.BubCode = "20" AndAlso ch.BuChk = "1"), True, False)
                    .Cells(n, .Columns("A").Index).Value = If(ch.Chk = "1" AndAlso ch.SaveChk = "1", True, False)
                    .Cells(n, .Columns("C").Index).CellType = ChkPickUpCell
                    .Cells(n, .Columns("A").Index).CellType = ChkActingCell
                Else
                    .Cells(n, .Columns("C").Index).Value = If(ch.Gubun = "20" AndAlso ch.Chk = "1" OrElse ch.BubCode = "20" AndAlso ch.BuChk = "1", True, False)
                End If

                ' The Order cell is tinted for PsyMedi "1" or "2". An added order then overwrites
                ' that cell's text with "ADD" in orange bold.
                Select Case ch.PsyMedi
                    Case "1" '마취
                        .Cells(n, .Columns("Order").Index).BackColor = Color.FromArgb(192, 255, 255)
                    Case "2" '정신
                        .Cells(n, .Columns("Order").Index).BackColor = Color.FromArgb(192, 192, 255)
                End Select
                If ch.AddOrder = "1" Then
                    .Cells(n, .Columns("Order").Index).Value = "ADD"
                    .Cells(n, .Columns("Order").Index).ForeColor = Color.FromArgb(255, 128, 0)
                    .Cells(n, .Columns("Order").Index).Font = New Font("돋움", 10, FontStyle.Bold)
                End If
                If ch.Dc = "1" Then
                    .Cells(n, .Columns("DC").Index).Value = "DC"
                    .Cells(n, .Columns("DC").Index).ForeColor = Color.Red
                    .Cells(n, .Columns("DC").Index).Font = New Font("돋움", 10, FontStyle.Bold)
                End If
                If ch.HCode = "04" Then
                    .Cells(n, .Columns("코드").Index).BackColor = Color.FromArgb(255, 255, 192)
                End If
                .Cells(n, .Columns("코드").Index).Value = ch.YsCode
                .Cells(n, .Columns("용법").Index).Value = ch.Yongbup
                .Cells(n, .Columns("명칭").Index).Value = ch.Myung
                .Cells(n, .Columns("일투").Index).Value = ch.Ilto
                .Cells(n, .Columns("D").Index).Value = ch.Haesu
                ' This runs only when both original values are positive. A changed value is
                ' bolded: red if it went down, blue if it went up. For example, OIlto 2 and Ilto
                ' "1" gives red and the tip line "일투: 2 → 1". Both changes are collected into
                ' column D's tag, which sprOrder_TextTipFetch shows.
                If ch.OIlto > 0 And ch.OHaesu > 0 Then
                    Dim vTag As String = ""
                    If ch.OIlto <> CDbl(ch.Ilto) Then
                        .Cells(n, .Columns("일투").Index).Font = New Font("돋움", 9, FontStyle.Bold)
                        If CDbl(ch.Ilto) < ch.OIlto Then
                            .Cells(n, .Columns("일투").Index).ForeColor = Color.Red
                        Else
                            .Cells(n, .Columns("일투").Index).ForeColor = Color.Blue
                        End If
                        vTag += $"{vbCrLf}일투: {ch.OIlto} → {ch.Ilto}"
                    End If
                    If ch.OHaesu <> CDbl(ch.Haesu) Then
                        .Cells(n, .Columns("D").Index).Font = New Font("돋움", 9, FontStyle.Bold)
                        If CDbl(ch.Haesu) < ch.OHaesu Then
                            .Cells(n, .Columns("D").Index).ForeColor = Color.Red
                        Else
                            .Cells(n, .Columns("D").Index).ForeColor = Color.Blue
                        End If
                        vTag += $"{vbCrLf}횟수: {ch.OHaesu} → {ch.Haesu}"
                    End If
                    .Cells(n, .Columns("D").Index).Tag = vTag
                End If

                ' Etc4 and Etc5 are shown as HH:mm only when they parse as dates; otherwise the
                ' cell is cleared.
                If IsDate(ch.Etc4) Then
                    .Cells(n, .Columns("시작시간").Index).Value = Format(CDate(ch.Etc4), "HH:mm")
                Else
                    .Cells(n, .Columns("시작시간").Index).Value = Nothing
                End If
                If IsDate(ch.Etc5) Then
                    .Cells(n, .Columns("종료시간").Index).Value = Format(CDate(ch.Etc5), "HH:mm")
                Else
                    .Cells(n, .Columns("종료시간").Index).Value = Nothing
                End If
                .Cells(n, .Columns("진료실전달사항").Index).Value = ch.Chamgo
                .Cells(n, .Columns("UserName").Index).Value = ch.Username
                .Cells(n, .Columns("ChAuto").Index).Value = ch.Auto
                .Cells(n, .Columns("JyAuto").Index).Value = ch.JyAuto
                .Cells(n, .Columns("Gumchk").Index).Value = ch.Etc1
                .Cells(n, .Columns("Saup").Index).Value = ch.Saup
                .Cells(n, .Columns("OrderDay").Index).Value = Format(Val(ch.OrderDay), "0000-00-00")

                ' ColorFont styles columns 1 onward by the upper-cased MCodeGubun. It runs before
                ' the non-20 styling below, so that row's violet text wins.
                ColorFont(sprOrder.Sheets(nSheet), n, 1, .ColumnCount - 1, UCase(ch.MCodeGubun))
                ' Rows that are not gubun 20 (the bubcode 20 rows) get their start and end time
                ' cells locked and are shown in violet.
                If ch.Gubun <> "20" Then
                    .Cells(n, .Columns("시작시간").Index, n, .Columns("종료시간").Index).Locked = True
                    .Cells(n, 0, n, .ColumnCount - 1).ForeColor = Color.MediumVioletRed
                End If
                ' GetListChR recognises order rows by this ToosukModel tag in column 0.
                .Cells(n, 0).Tag = AutoMapperConfig.MapSingle(Of ChartRecord, ToosukModel)(ch)
                n += 1
            Next
            .RowCount = n
        End With
    End Sub

    ''' <summary>
    ''' Tips are shown only on sheet 0 and only for existing rows. The tip is the trimmed tag of
    ''' column D, and it is hidden when empty.
    ''' </summary>
    Private Sub sprOrder_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprOrder.TextTipFetch
        If sprOrder.ActiveSheetIndex <> 0 Then Exit Sub
        With sprOrder.Sheets(0)
            If e.Row < 0 OrElse e.Row + 1 > .RowCount Then Exit Sub
            Dim vTip As String = Trim(.Cells(e.Row, .Columns("D").Index).Tag)
            e.TipText = vTip
            If vTip = "" Then
                e.ShowTip = False
            Else
                e.ShowTip = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns False at the first data row whose C column is unchecked. An empty sheet gives
    ''' lastRow -1, so the loop is skipped and the result is True.
    ''' </summary>
    Private Function PickUpAllChecked(Sv As SheetView) As Boolean
        Dim lastRow = Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        For i As Integer = 0 To lastRow
            If Sv.Cells(i, Sv.Columns("C").Index).Value = False Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' nChk forces every tagged row to count as picked up. Acting is set when the A cell is ticked,
    ''' or when nChk is set and every row was already picked up. Rows with Chk and SaveChk both "0"
    ''' never get acting.
    ''' </summary>
    Friend Function GetListChR(Sv As SheetView, Optional nChk As Boolean = False) As List(Of ToosukModel)
        Dim ListChR As New List(Of ToosukModel)()
        Dim pickUpAllChk As Boolean = PickUpAllChecked(Sv)

        With Sv
            Dim lastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For i As Integer = 0 To lastRow
                If TypeOf .Cells(i, 0).Tag Is ToosukModel Then
                    Dim model = CType(.Cells(i, .Columns("C").Index).Tag, ToosukModel)
                    model.MyChk = If(.Cells(i, .Columns("C").Index).Value = True OrElse nChk = True, "1", "0")
                    If model.MyChk = "1" Then
                        model.MyActChk = If(.Cells(i, .Columns("A").Index).Value = True OrElse nChk AndAlso pickUpAllChk = True, "1", "0")
                    Else
                        model.MyChk = "0"
                    End If
                    If model.Chk = "0" AndAlso model.SaveChk = "0" Then
                        model.MyActChk = "0"
                    End If

                    Dim time1 As String = Replace(.Cells(i, .Columns("시작시간").Index).Text, "-", "")
                    Dim time2 As String = Replace(.Cells(i, .Columns("종료시간").Index).Text, "-", "")

                    ' With the flag on, an empty start time becomes OrderTime only on the 대기
                    ' sheet, and an empty end time only on the 처리 sheet. On other sheets the empty
                    ' time stays empty.
                    If 투석실오더사용여부 Then
                        Dim vStartTime As String = If(SelectedSheet = FrmEMRTooSeok.ToosukSheetName.대기, OrderTime, time1)
                        Dim vEndTime As String = If(SelectedSheet = FrmEMRTooSeok.ToosukSheetName.처리, OrderTime, time2)
                        model.Etc4 = If(String.IsNullOrEmpty(time1), vStartTime, time1)
                        model.Etc5 = If(String.IsNullOrEmpty(time2), vEndTime, time2)
                    Else
                        model.Etc4 = time1
                        model.Etc5 = time2
                    End If

                    ' Colons are removed and the times compared as integers. For example, start
                    ' "09:30" gives 930 and end "08:15" gives 815; since 815 < 930, a toast names
                    ' the row, and Nothing is returned instead of a partial list.
                    Dim val3 = If(model.Etc4?.Replace(":", ""), "")
                    Dim val4 = If(model.Etc5?.Replace(":", ""), "")

                    ' The comparison runs only when both values are numeric, so a blank start or
                    ' end skips it.
                    If IsNumeric(val3) And IsNumeric(val4) Then
                        If CInt(val4) < CInt(val3) Then
                            ToastNotification.Show(Me, $"{i + 1}번째 줄 종료시간이 시작시간보다 작을 수 없습니다..!!", eToastPosition.MiddleCenter)
                            Return Nothing
                        ElseIf CInt(val3) > CInt(val4) Then
                            ToastNotification.Show(Me, $"{i + 1}번째 줄 시작시간이 종료시간보다 클 수 없습니다..!!", eToastPosition.MiddleCenter)
                            Return Nothing
                        End If
                    End If
                    ListChR.Add(model)
                End If
            Next
        End With

        Return ListChR
    End Function

End Class
