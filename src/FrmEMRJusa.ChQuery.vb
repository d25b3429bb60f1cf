Imports cspModCommon
Imports cspModCommon.modCommon

Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Adjusts the list and order controls for a weibgu code. "0" shows columns 6 and 7, with
    ''' column 6 headed "외/입". "1" hides column 6. "2" reuses column 6 as a wider "수납여부" column and
    ''' hides column 7, the order tabs, cmbBD, stabiOrder, sprPState and ltxtBsCode. Any other code
    ''' changes nothing. Each case unchecks the two weibgu buttons other than the one btnWeIb_Click
    ''' has checked.
    ''' </summary>
    Private Sub SetVisibleControlsByWeibgu(weibgu As String)
        Select Case weibgu
            Case "0" ' 전체
                btnIb.Checked = False
                btnWe.Checked = False

                ' The three sheets of sprList share one column layout, so sheets 0 to 2 all get
                ' the same change.
                For Kind As Integer = 0 To 2
                    With sprList.Sheets(Kind)
                        .Columns(6).Visible = True
                        .Columns(6).Width = 40
                        .ColumnHeader.Cells(0, 6).Value = "외/입"
                        .Columns(7).Visible = True
                    End With
                Next

                sTabOrder.Visible = True
                cmbBD.Visible = True
                stabiOrder.Visible = True
                sprPState.Visible = True
            Case "1" ' 입원처방
                btnWe.Checked = False
                btnAll.Checked = False
                sTabOrder.Visible = True

                For Kind As Integer = 0 To 2
                    sprList.Sheets(Kind).Columns(6).Visible = False
                    sprList.Sheets(Kind).Columns(7).Visible = True
                Next

                cmbBD.Visible = True
                stabiOrder.Visible = True
                sprPState.Visible = True
            ' ltxtBsCode is hidden only here. btnWeIb_Click makes it visible before each call, so
            ' switching to another code brings it back.
            Case "2" ' 원외
                For Kind As Integer = 0 To 2
                    With sprList.Sheets(Kind)
                        .Columns(6).Visible = True
                        .Columns(6).Width = 70
                        .ColumnHeader.Cells(0, 6).Value = "수납여부"
                        .Columns(7).Visible = False
                    End With
                Next

                sTabOrder.Visible = False
                btnIb.Checked = False
                btnAll.Checked = False
                cmbBD.Visible = False
                stabiOrder.Visible = False
                sprPState.Visible = False
                ltxtBsCode.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Matches by control name: btnWe gives "2", btnIb gives "1", and any other button, such as
    ''' btnAll, falls through to the default "0".
    ''' </summary>
    Private Function GetSelectedWeibguByButtonClicked(button As DevComponents.DotNetBar.ButtonX) As String
        GetSelectedWeibguByButtonClicked = "0"

        Select Case button.Name
            Case btnWe.Name
                GetSelectedWeibguByButtonClicked = "2"
            Case btnIb.Name
                GetSelectedWeibguByButtonClicked = "1"
        End Select
    End Function

    ''' <summary>
    ''' Shared by the three weibgu buttons. The pending batch selection is dropped and the form
    ''' returns to single mode, then the controls are reshaped and the list is reloaded for the new
    ''' weibgu.
    ''' </summary>
    Private Sub btnWeIb_Click(sender As Object, e As EventArgs) Handles btnIb.Click, btnWe.Click, btnAll.Click
        ' sender is typed Object, so Checked is set on the clicked button through late binding.
        sender.Checked = True
        ListGdData.Clear()
        Init()
        Batch = False

        sTabOrder.SelectedTabIndex = 0
        sprOrder.ActiveSheetIndex = 0
        ' Shown first because SetVisibleControlsByWeibgu hides it again for code "2".
        ltxtBsCode.Visible = True

        Dim weibgu As String = GetSelectedWeibguByButtonClicked(sender)
        SetVisibleControlsByWeibgu(weibgu)

        ListLoad()
    End Sub

    ''' <summary>
    ''' Batch mode has no field of its own. It is read from the slider page, and any page other than
    ''' PageSliderPage1 counts as batch, so changing SelectedPage elsewhere changes it too.
    ''' </summary>
    Private Property Batch() As Boolean
        Get
            Return IIf(PageSlider1.SelectedPage Is PageSliderPage1, False, True)
        End Get
        Set(Value As Boolean)
            ' Init runs on every assignment, even when the value stays the same, as in
            ' btnBack_Click and btnWeIb_Click.
            Init()

            If Value = True Then
                ' With btnWe checked, the batch range is one day and the end picker is locked.
                ' Otherwise Setup117 "Y" also gives one day. Failing that, Jusa_BatchCnt sets the
                ' span: 7 puts the end 7 days after the start, while 1 or any value outside 2 to
                ' 31 falls back to the start date.
                If btnWe.Checked = True Then
                    dtiEymd.Value = DateYmdInput.Value
                    dtiEymd.Enabled = False
                Else
                    dtiEymd.Enabled = True
                    If 1 = If(UCase(modCommon.WSREC.Setup117) = "Y", 1, 0) Then
                        dtiEymd.Value = DateYmdInput.Value
                    Else
                        Dim mySetting As New My.MySettings
                        If mySetting.Jusa_BatchCnt > 1 And mySetting.Jusa_BatchCnt <= 31 Then
                            dtiEymd.Value = DateYmdInput.Value.AddDays(mySetting.Jusa_BatchCnt)
                        Else
                            dtiEymd.Value = DateYmdInput.Value
                        End If
                    End If
                End If
                sprOrder.Sheets(1).Visible = False
                btnNext.Visible = False
                ' Adding sprOrder to another panel's Controls moves it out of its current parent,
                ' so one order grid serves both pages. Sheet 1 and btnNext are offered only in
                ' single mode.
                pnlBatch.Controls.Add(sprOrder)
                PageSlider1.PagePadding = New DevComponents.DotNetBar.Padding(4)
                PageSlider1.SelectedPage = PageSliderPage2
            Else
                sprOrder.Sheets(1).Visible = True
                btnNext.Visible = True
                pnlOrder.Controls.Add(sprOrder)
                PageSlider1.PagePadding = New DevComponents.DotNetBar.Padding(4)
                PageSlider1.SelectedPage = PageSliderPage1
            End If

        End Set
    End Property

    ''' <summary>
    ''' Leaves batch mode and discards the patients collected for it.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ListGdData.Clear()
        Init()
        Batch = False
    End Sub

    ''' <summary>
    ''' Collects the patients checked in column 0 of the active list sheet. A row is taken only when
    ''' its tag is a gdRecord, so checked rows without a record are skipped. On an empty sheet
    ''' GetLastNonEmptyRow gives -1, so the loop does not run and the message about choosing a
    ''' patient appears.
    ''' </summary>
    Private Sub btnBatch_Click(sender As Object, e As EventArgs) Handles btnBatch.Click
        If btnAll.Checked Then '전체 탭일 경우
            modCommon.Msg("전체탭에서 일괄처리기능을 지원하지 않습니다.", MessageBoxButtons.OK, 1, "")
        Else
            ListGdData.Clear()
            Dim vSheet As FarPoint.Win.Spread.SheetView = sprList.ActiveSheet()
            Dim LastRow As Integer = vSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            For Row As Integer = 0 To LastRow
                If vSheet.Cells(Row, 0).Value = True AndAlso TypeOf vSheet.Cells(Row, 0).Tag Is cspModComRecord.modComRecord.gdRecord Then
                    ListGdData.Add(vSheet.Cells(Row, 0).Tag)
                End If
            Next
            vSheet = Nothing

            If ListGdData.Count = 0 Then
                modCommon.Msg("환자를 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            Else
                ' Setting Batch switches to the batch page and fills in the end date for the
                ' range.
                Batch = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the span covered by the patient's "02" orders entered on DateYmd, reading only that
    ''' month's ch table. sdate is the earliest ch_orderday. edate is the latest ch_orderday plus
    ''' ch_orderchongto minus one day, so an order on the 5th with 3 total days ends on the 7th.
    ''' MaxOrderday is the largest ch_orderday as text.
    ''' </summary>
    Private Sub Get_AllOrderDay(gdR As cspModComRecord.modComRecord.gdRecord, DateYmd As Date, ByRef sDate As Date, ByRef eDate As Date, ByRef MaxOrderday As String)
        Dim chQuery As String

        ' Aggregates always return one row. IFNULL turns an empty match into '', which the code
        ' below maps back to DateYmd.
        chQuery = " SELECT IFNULL(MIN(STR_TO_DATE(ch_orderday, '%Y%m%d')), '') AS sdate, "
        chQuery &= " IFNULL(MAX(DATE_ADD(STR_TO_DATE(ch_orderday, '%Y%m%d'),INTERVAL ch_orderchongto-1 DAY)), '') AS edate, "
        chQuery &= " MAX(ch_orderday) AS orderday "

        chQuery &= " FROM " & "ch" & Format(DateYmd, "yyyyMM")
        chQuery &= " WHERE ch_saup = '" & gdR.Saup & "' "
        chQuery &= " AND ch_weibgu = '" & gdR.Weibgu & "' "
        chQuery &= " AND ch_chart = '" & gdR.Chart & "' "
        chQuery &= " AND ch_yuhyung = '" & gdR.Yuhyung & "' "
        chQuery &= " AND ch_ymd = '" & Format(DateYmd, "yyyyMMdd") & "' "
        chQuery &= " AND ch_gubun = '02' "
        chQuery &= " AND ch_sebugubun = '" & gdR.sebuGubun & "' "

        ' chQuerySql applies the same filter, so both see the same rows for inpatients under these
        ' site settings.
        If Trim(gdR.Weibgu) = "1" And UCase(modCommon.WSREC.Setup206) = "Y" And Trim(modCommon.WSREC.Setup177) = "P" Then
            chQuery &= " AND ch_etc3 <> '2'"
        End If

        Dim dt As DataTable
        Try
            dt = modCommon.My_SELECT(myCon, chQuery, modCommon.WSREC.DBDir)
        Catch ex As Exception
            modCommon.Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            sDate = DateYmd
            eDate = DateYmd
            Return
        End Try

        If dt.Rows.Count > 0 Then
            sDate = IIf(dt.Rows(0).Item(0) = "", DateYmd, dt.Rows(0).Item(0))
            eDate = IIf(dt.Rows(0).Item(1) = "", DateYmd, dt.Rows(0).Item(1))
            ' MAX gives NULL when nothing matches, and appending "" turns that into an empty
            ' string, which chQuerySql reads as no cap.
            MaxOrderday = Trim(dt.Rows(0).Item(2) & "")
        Else
            sDate = DateYmd
            eDate = DateYmd
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' ch rows live in monthly tables, so this builds one SELECT per calendar month from sDate to
    ''' eDate and joins them with UNION ALL. Each month's table is created first if needed. Each
    ''' SELECT lists its days in an IN clause: with sDate on the 20th and eDate on the 5th of the
    ''' next month, the first lists the 20th to the month's last day and the second the 1st to the
    ''' 5th.
    ''' </summary>
    Private Function chQuerySql(gdR As cspModComRecord.modComRecord.gdRecord, sDate As Date, eDate As Date, Optional MaxOrderday As String = "") As String
        Dim sb As New System.Text.StringBuilder

        Dim LoopDate As Date = sDate
        Do
            modCommon.TableCreate(myCon, "support", modCommon.WSREC.DBDir, "ch" & Format(LoopDate, "yyyyMM"))

            If sb.ToString <> "" Then sb.AppendLine(" UNION ALL ")
            ' After AddMonths the loop date keeps sDate's day, so each later month is moved back
            ' to its 1st. Only the first month starts on sDate itself.
            LoopDate = IIf(Date.Compare(LoopDate, sDate) = 0, LoopDate, Format(LoopDate, "yyyy-MM-01"))

            Dim EDate_Temp As Date = IIf(Format(LoopDate, "yyyyMM") = Format(eDate, "yyyyMM"), eDate, Format(LoopDate, "yyyy-MM-" & Date.DaysInMonth(LoopDate.Year, LoopDate.Month)))

            Dim lstDate As New List(Of String)

            Dim TempDate As Date = LoopDate
            ' The loop runs at least once, so an eDate earlier than sDate still yields one SELECT
            ' for sDate's day. The yyyyMMdd strings compare in date order.
            Do
                lstDate.Add(Format(TempDate, "yyyyMMdd"))
                TempDate = TempDate.AddDays(1)
            Loop While Format(TempDate, "yyyyMMdd") <= Format(EDate_Temp, "yyyyMMdd")

            ' Each order row is joined to its gd02 header, the wj row for the chart, its ys row
            ' and the ysformula entry with index '0'. LEFT JOINs keep orders that have no match.
            sb.AppendLine(" SELECT A.ch_auto, A.ch_gdauto, A.ch_jrauto, A.ch_jyauto, A.ch_saup, A.ch_jinchal, A.ch_sebugubun, " &
                                " A.ch_ymd, A.ch_chart, A.ch_yuhyung, A.ch_weibgu, A.ch_orderday, A.ch_orderchongto, " &
                                " A.ch_chk, A.ch_dc, A.ch_yscode, A.ch_myung, A.ch_yongbup, A.ch_mcodegubun, A.ch_subcode, " &
                                " A.ch_ilto, A.ch_haesu, A.ch_chongto, A.ch_chamgo, A.ch_username, A.ch_dup1, A.ch_etc1, " &
                                " A.ch_etc3, A.ch_etc4, A.ch_etc5, A.ch_etc6, A.ch_etc7, A.ch_ordernumber, A.ch_addorder, " &
                                " A.ch_joje, A.ch_outage, A.ch_gubun, A.ch_indate, A.ch_oilto, A.ch_ohaesu, A.ch_ochongto, A.ch_etc11, A.ch_opuser, " &
                                " B.gd_auto, B.gd_saup, B.gd_weibgu, B.gd_chart, B.gd_yuhyung, B.gd_suname, B.gd_jinchal, " &
                                " B.gd_ymd, B.gd_time, B.gd_sex, B.gd_nai, B.gd_birthday, B.gd_bscode, B.gd_chk, " &
                                " B.gd_erchk, B.gd_techk, B.gd_dc, B.gd_username, B.gd_etc11, " &
                                " C.wj_juso, C.wj_post, " &
                                " D.ys_etc2, D.ys_hmcode, D.ys_amp, MID(D.ys_etc3, 5, 1) Formula, " &
                                " E.yf_formula, E.yf_fixed , E.yf_basedose ")
            sb.AppendLine(" FROM " & "ch" & Format(LoopDate, "yyyyMM") & " A ")
            sb.AppendLine(" LEFT JOIN gd02 B ")
            sb.AppendLine(" ON A.ch_gdauto = B.gd_auto ")
            sb.AppendLine(" LEFT JOIN wj C ")
            sb.AppendLine(" ON A.ch_chart = C.wj_chart")
            sb.AppendLine(" LEFT JOIN ys D ")
            sb.AppendLine(" ON A.ch_yscode = D.ys_code ")

            sb.AppendLine(" LEFT JOIN ysformula E ")
            sb.AppendLine(" ON E.yf_index = '0' AND A.ch_yscode = E.yf_yscode ")

            sb.AppendLine(" WHERE A.ch_saup = '" & gdR.Saup & "' ")
            sb.AppendLine(" AND A.ch_weibgu = '" & gdR.Weibgu & "' ")
            sb.AppendLine(" AND A.ch_chart = '" & gdR.Chart & "' ")
            sb.AppendLine(" AND A.ch_yuhyung = '" & gdR.Yuhyung & "' ")
            sb.AppendLine(" AND A.ch_ymd IN ('" & String.Join("','", lstDate.ToArray()) & "')")
            sb.AppendLine(" AND A.ch_gubun = '02' ")
            sb.AppendLine(" AND A.ch_sebugubun = '" & gdR.sebuGubun & "' ")
            ' Cancelled items are kept only when ch_joje is '1'.
            sb.AppendLine(" AND (A.ch_dc <> '1' OR (A.ch_dc = '1' AND A.ch_joje = '1')) ")

            ' The text cls열람.MakeQuery returns for the user, chart and weibgu is appended as
            ' further WHERE conditions.
            sb.AppendLine(cspModCommon.cls열람.MakeQuery("A.ch_ymd", jUsrR, gdR.Chart, gdR.Weibgu))

            ' Tabs 0 and 1 add no filter here. Tab 1 narrows the rows through MaxOrderday instead.
            Select Case sTabOrder.SelectedTabIndex
                Case 0 '전체
                Case 1 '정규처방
                Case 2 '추가처방
                    sb.AppendLine(" AND A.ch_addorder = '1' ")
                Case 3 '수가제외
                    sb.AppendLine(" AND A.ch_dc = '1' ")
            End Select

            ' In batch mode, optNotOK limits the rows to unchecked items and optOK to checked
            ' ones. Any other option returns both.
            If Batch = True Then
                Select Case True
                    Case optNotOK.Checked
                        sb.AppendLine(" AND A.ch_chk <> '1' ")
                    Case optOK.Checked
                        sb.AppendLine(" AND A.ch_chk = '1' ")
                End Select
            End If

            ' ys_etc2 selects the drug class: optNormal excludes '1' and '2', optHyang keeps '1'
            ' and optMa keeps '2'. Under any of these, an order with no ys row drops out, because
            ' comparisons on NULL are not true.
            Select Case True
                Case optNormal.Checked
                    sb.AppendLine(" AND D.ys_etc2 NOT IN ('1', '2') ")
                Case optHyang.Checked
                    sb.AppendLine(" AND D.ys_etc2 = '1' ")
                Case optMa.Checked
                    sb.AppendLine(" AND D.ys_etc2 = '2' ")
            End Select

            If Trim(gdR.Weibgu) = "1" And UCase(modCommon.WSREC.Setup206) = "Y" And Trim(modCommon.WSREC.Setup177) = "P" Then
                sb.AppendLine(" AND A.ch_etc3 <> '2'")
            End If

            '최대 처방일로인해 추가
            If MaxOrderday <> "" Then
                ' Caps ch_orderday at the latest order day Get_AllOrderDay found, so orders
                ' entered after it are left out of the range.
                sb.AppendLine(" AND A.ch_orderday <= '" & MaxOrderday & "' ")
            End If

            LoopDate = LoopDate.AddMonths(1)
        Loop While Format(LoopDate, "yyyyMM") <= Format(eDate, "yyyyMM")

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Loads the order grid for the patients in ListGdData. When the first record is not "02", only
    ''' that record's other orders are shown, through BuDataLoad. Otherwise each patient gets a
    ''' query and a chDisplay call, and the UNION ALL of all the queries is kept in chStr.
    ''' </summary>
    Private Sub chQuery()
        Dim r As Integer

        ' The default range comes from the two pickers. eDate, orderEndDate and MaxOrderDay live
        ' outside the loop, so a value set for one patient carries into the next unless it is
        ' reassigned.
        Dim sDATE, eDate As Date

        Dim dt As DataTable
        Dim MaxOrderDay As String = ""
        Dim orderEndDate As Date

        If ListGdData.Count = 0 Then Return

        If ListGdData(0).Gubun <> "02" Then
            BuDataLoad(ListGdData(0))
            Return
        End If

        Try
            sDATE = DateYmdInput.Value
            eDate = dtiEymd.Value

            Dim query As String

            Dim sb As New System.Text.StringBuilder

            For r = 0 To ListGdData.Count - 1
                Dim gdR = ListGdData(r)

                ' On the regular-order tab in single mode, the range ends where this patient's
                ' orders run out rather than at dtiEymd. The start output is passed as Nothing, so
                ' only the end date and MaxOrderDay are used.
                If Me.sTabOrder.SelectedTabIndex = 1 Then '정규처방만
                    Get_AllOrderDay(gdR, sDATE, Nothing, orderEndDate, MaxOrderDay)
                    If Batch = False Then
                        eDate = orderEndDate
                    End If
                End If

                '처방전, 약속처방 조회 쿼리 생성
                query = chQuerySql(gdR, sDATE, eDate, MaxOrderDay)

                ' UNION ALL goes only between queries, starting from the second patient.
                If r > 0 AndAlso query <> "" Then sb.AppendLine(" UNION ALL ")
                If query <> "" Then sb.AppendLine(query)

                ' The query still runs once per patient. The joined text only goes to chStr.
                dt = My_SELECT(myCon, query, WSREC.DBDir)
                Dim Pstatus As New PStatusData.Complete(jUsrR, sDATE.ToString("yyyyMMdd"), eDate.ToString("yyyyMMdd"))
                ' The fifth argument is True only for the first patient.
                chDisplay(sprOrder, 0, dt, Batch, IIf(r = 0, True, False), False, False, "02", True, Pstatus, False)

            Next

            If sb.ToString = "" Then Return
            chStr = sb.ToString

            '일괄처리관련 location 추가
            If Batch AndAlso optNotOK.Checked Then
                With sprOrder.Sheets(0)
                    If .RowCount = 0 Then Exit Sub

                    For r = 0 To .RowCount - 1
                        If Not .Cells(r, 1).Locked Then .Cells(r, 1).Value = True
                    Next
                End With
            End If

        Catch ex As Exception
            modCommon.Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the selected date's orders that are not "02" and have ch_bubcode '02' in the 처방내역
    ''' sheet. The INNER JOIN with ys drops any order whose code has no ys row.
    ''' </summary>
    Private Sub BuDataLoad(gdR As cspModComRecord.modComRecord.gdRecord)
        ' Ymd is overwritten with the selected date before it picks the monthly table and the
        ' ch_ymd filter.
        gdR.Ymd = DateYmdInput.Value.ToString("yyyyMMdd")

        ' The sheet is emptied first, so it stays empty when nothing matches.
        sprOrder.Sheets("처방내역").RowCount = 0
        Dim chTable As String = "ch" & Strings.Left(gdR.Ymd, 6)
        Dim query As String = String.Format("
        SELECT ch_auto, ch_gdauto, ch_gubun, ch_yscode, ch_myung, ch_subcode,
               ch_ilto, ch_haesu, ch_chongto, ch_yongbup, ch_chamgo,
               ch_buchk, ch_username, ch_etc4, ch_etc5, ys_etc2
        FROM {0}
        INNER JOIN ys
        ON ch_yscode = ys_code
        WHERE ch_saup = '{1}' 
        AND ch_weibgu = '{2}' 
        AND ch_chart = '{3}' 
        AND ch_yuhyung = '{4}' 
        AND ch_jinchal = '{5}' 
        AND ch_ymd = '{6}' 
        AND ch_gubun <> '02' 
        AND ch_bubcode = '02'
        AND ch_dc <> '1'
        ORDER BY ch_etc6, ch_dup1, ch_dup", chTable, gdR.Saup, gdR.Weibgu, gdR.Chart, gdR.Yuhyung, gdR.Jinchal, gdR.Ymd)

        Dim dt As DataTable = My_SELECT(myCon, query, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            With sprOrder.Sheets("처방내역")
                Dim r = -1
                .RowCount = dt.Rows.Count
                For Each One As DataRow In dt.Rows
                    ' Static, so one image cell type is created once and shared by every row and
                    ' every call on this form.
                    Static _imageCellType As New FarPoint.Win.Spread.CellType.ImageCellType With {.Style = FarPoint.Win.RenderStyle.Stretch}
                    Dim yakgukRecord = New chYakgukRecord
                    With yakgukRecord
                        .Auto = One("ch_auto")
                        .gdAuto = One("ch_gdauto")
                        .Gubun = Trim(One("ch_gubun") & "")
                        .BackupCheck = Trim(One("ch_buchk") & "")
                        .psyMedi = Trim(One("ys_etc2") & "")
                        .ysCode = Trim(One("ch_yscode") & "")
                        .Myung = Trim(One("ch_myung") & "")
                        .subCode = Trim(One("ch_subcode") & "")
                        .Ilto = One("ch_ilto")
                        .Haesu = Val(One("ch_haesu") & "")
                        .Chongto = One("ch_chongto")
                        .Yongbup = Trim(One("ch_yongbup") & "")
                        .Chamgo = Trim(One("ch_chamgo") & "")
                        .Extra4 = Trim(One("ch_etc4") & "")
                        .Extra5 = Trim(One("ch_etc5") & "")
                        .Username = Trim(One("ch_username") & "")
                        .Date = gdR.Ymd
                    End With
                    ' r starts at -1 and is raised before use, so the rows fill 0 to RowCount - 1.
                    r += 1
                    ' The record in column 1's tag carries the row's values for code that later
                    ' reads the sheet.
                    .Cells(r, 1).Tag = yakgukRecord
                    .Cells(r, .Columns("C").Index).Value = False
                    .Cells(r, .Columns("완").Index).CellType = _imageCellType
                    ' A check image in 완 marks rows whose ch_buchk is '1'. Other rows get no
                    ' image.
                    .Cells(r, .Columns("완").Index).Value = If(yakgukRecord.BackupCheck = "1", My.Resources.Check_Pelvemex, Nothing)
                    ' psyMedi '1' and '2' tint the Order cell in different colours. Other values
                    ' leave it untinted.
                    Select Case yakgukRecord.psyMedi
                        Case "1"
                            .Cells(r, .Columns("Order").Index).BackColor = Color.FromArgb(192, 255, 255)
                        Case "2"
                            .Cells(r, .Columns("Order").Index).BackColor = Color.FromArgb(192, 192, 255)
                    End Select
                    .Cells(r, .Columns("DC").Index).Value = ""
                    .Cells(r, .Columns("코드").Index).Value = yakgukRecord.ysCode
                    .Cells(r, .Columns("명칭").Index).Value = yakgukRecord.Myung
                    .Cells(r, .Columns("일자").Index).Value = getDate(yakgukRecord.Date, Date.MinValue).ToString("yyyy-MM-dd")
                    .Cells(r, .Columns("예").Index).Value = yakgukRecord.subCode
                    .Cells(r, .Columns("감").Index).Value = ""
                    .Cells(r, .Columns("구분").Index).Value = ""
                    ' 투여량 is Ilto divided by Haesu, rounded to four decimals: Ilto 3 with Haesu 2
                    ' gives 1.5. Haesu comes from Val, so a blank value becomes 0.
                    .Cells(r, .Columns("투여량").Index).Value = Math.Round(yakgukRecord.Ilto / yakgukRecord.Haesu, 4)
                    .Cells(r, .Columns("일투").Index).Value = yakgukRecord.Ilto
                    .Cells(r, .Columns("D").Index).Value = yakgukRecord.Haesu
                    .Cells(r, .Columns("총").Index).Value = yakgukRecord.Chongto
                    .Cells(r, .Columns("용법").Index).Value = yakgukRecord.Yongbup
                    .Cells(r, .Columns("진료실전달사항").Index).Value = yakgukRecord.Chamgo
                    .Cells(r, .Columns("금기구분").Index).Value = yakgukRecord.Extra4
                    .Cells(r, .Columns("금기내용").Index).Value = yakgukRecord.Extra5
                    .Cells(r, .Columns("UserName").Index).Value = yakgukRecord.Username
                    .Cells(r, 0, r, .ColumnCount - 1).ForeColor = Color.MediumVioletRed
                Next
            End With
        End If
        dt.Dispose()
    End Sub
End Class
