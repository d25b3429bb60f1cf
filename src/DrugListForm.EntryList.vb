Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports System.Data.OleDb
Imports cspModCommon.cls열람
Imports miteNo.modEMRGallevel
Imports cspDrawPrint.dp.modDrawPrint
Imports cspModComRecord.modComRecord
Imports DevExpress.XtraBars
Imports cspChPrint.modChPrint

Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    Public Sub BEEPCHECK()

        ' Only the first character of the combo text picks the mode, so an empty selection matches
        ' no case below and never beeps.
        Dim beepIndex As String = Mid(cmbBeep.Text, 1, 1)
        Dim bl As Boolean = False

        ' Converts the index of the last data row into a row count, so it can be compared with the
        ' count stored in AdtCode by the previous call.
        Dim LastRow As Integer = sprList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        ' Mode "0" beeps once each time the list grows; modes 1 to 5 beep on every call while the
        ' list holds at least that many rows; modes 7 to 9 show popups through EntryListRead. Any
        ' other character does nothing.
        Select Case Trim(beepIndex)
            Case "0"
                ' For example, with AdtCode at 3 and five rows now listed, the form beeps and
                ' AdtCode becomes 5. A later call that still sees five rows stays silent.
                If LastRow > AdtCode Then
                    bl = True
                End If
                AdtCode = sprList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            ' The mode digit is used as a row threshold. Mode "2" beeps on every call while two or
            ' more rows are listed, even when nothing changed.
            Case "1", "2", "3", "4", "5"
                If Val(beepIndex) <= LastRow Then
                    bl = True
                End If

            Case "7", "8", "9"
                ' Entries are read only when rows were added since the last call. The beep then
                ' depends on whether EntryListRead found any unannounced entries.
                If LastRow > AdtCode Then
                    bl = EntryListRead(beepIndex, yUsrR)
                End If
                AdtCode = sprList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End Select

        If bl = True Then
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Reads the day's unannounced entries for the date in DateInput and shows one message per
    ''' entry, in gd_time order. Each shown entry's gd_etc10 is set to '2', and the query only
    ''' selects '0' and '1', so an entry is announced once. Returns False when the query throws or
    ''' matches nothing, and True otherwise.
    ''' </summary>
    Public Function EntryListRead(beepIndex As String, tUsrR As cspVarSetup.clsVarSetup.userRecord) As Boolean

        Dim SQL As String = ""
        Dim Message As String
        Dim gdauto As Integer
        Dim chart As String
        Dim sname As String
        Dim gubun As String = ""
        Dim gubun1 As String
        Dim etc10 As String
        Dim dt As DataTable

        Dim DateYmd As String = Format(DateInput.Value, "yyyyMMdd")
        SQL = " SELECT gd_auto, gd_chart, gd_suname, gd_weibgu, gd_etc10 FROM gd01 "
        SQL = SQL & " WHERE gd_ymd = '" & DateYmd & "' "
        ' Mode "7" keeps only weibgu '1' and mode "8" only weibgu '2'. Mode "9" adds no filter, so
        ' both kinds are read.
        Select Case Trim(beepIndex)
            Case "7"
                SQL = SQL & " AND gd_weibgu = '1' "
            Case "8"
                SQL = SQL & " AND gd_weibgu = '2' "
        End Select
        SQL = SQL & " AND gd_dc IN ('', '0') "
        SQL = SQL & " AND gd_chk IN ('0', '1', '2') "
        SQL = SQL & " AND gd_jupchk = '1' "
        '담당의 로그인관계없이
        If UCase(WSREC.Setup183) <> "Y" And Trim(tUsrR.Bu) = "05" And Trim(tUsrR.Jinchal) <> "99" Then
            SQL = SQL & " AND gd_sebugubun = '" & tUsrR.Jinchal & "' "
        End If
        SQL = SQL & " AND gd_etc10 IN ( '0', '1' ) "
        SQL = SQL & " ORDER BY gd_time "
        Try
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            dt = Nothing
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If

        For Each row As DataRow In dt.Rows
            gdauto = row("gd_auto")
            chart = Trim(row("gd_chart") & "")
            sname = Trim(row("gd_suname") & "")
            ' Any weibgu other than '1', including blank, is labelled 외래.
            gubun1 = IIf(Trim(row("gd_weibgu") & "") = "1", "입원", "외래")
            gubun = "약국오더"
            etc10 = Trim(row("gd_etc10") & "")
            ' An etc10 value of "1" adds the word 추가된 to the message. Any other selected value,
            ' which can only be "0", uses the plain wording.
            If etc10 = "1" Then
                ' Format treats the eight-digit yyyyMMdd number as digits and places the Korean
                ' year, month and day units between the groups.
                Message = sname & "(" & chart & ")님의 " & Format(Val(DateYmd), "0000년 00월 00일") & " 추가된 [" & gubun1 & "] " & gubun & "가 있습니다.!!"
            Else
                Message = sname & "(" & chart & ")님의 " & Format(Val(DateYmd), "0000년 00월 00일") & "[" & gubun1 & "] " & gubun & "가 있습니다.!!"
            End If
            Msg(Message, MessageBoxButtons.OK, 1, "")
            dt = Nothing

            ' The update is keyed by both gd_auto and the queried date, so only the entry just
            ' shown is marked as announced.
            SQL = " UPDATE gd01 SET "
            SQL = SQL & " gd_etc10 = '2' "
            SQL = SQL & " WHERE gd_auto = '" & gdauto & "' "
            SQL = SQL & " AND gd_ymd = '" & DateYmd & "' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

        Next row
        Return True

    End Function

    ''' <summary>
    ''' Shared by the three mode buttons; sender.Name selects the layout. The pending batch list is
    ''' cleared, and the form goes back to the main page on its first order tab and sheet before the
    ''' list is reloaded.
    ''' </summary>
    Private Sub btnWeIb_Click(sender As Object, e As EventArgs) Handles btnIb.Click, btnWe.Click, btnAll.Click
        sender.Checked = True '터치 이벤트 유지

        ListGdData.Clear()
        Init()
        Batch = False
        sTabOrder.SelectedTabIndex = 0
        sprOrder.ActiveSheetIndex = 0
        SetVisible_Weibgu(sender.Name)
        ListControl_Visible()
        ListLoad("", False)
    End Sub

    ''' <summary>
    ''' If the user clicks the focused, already checked button again, it is forced back to checked.
    ''' One mode button therefore always stays selected. SetVisible_Weibgu unchecks the other two.
    ''' </summary>
    Private Sub btnWe_CheckedChanged(sender As Object, e As EventArgs) Handles btnIb.CheckedChanged, btnWe.CheckedChanged, btnAll.CheckedChanged
        Dim obj As System.Windows.Forms.Control
        Dim bt As DevComponents.DotNetBar.ButtonX
        obj = DirectCast(sender, System.Windows.Forms.Control)
        bt = DirectCast(sender, DevComponents.DotNetBar.ButtonX)

        If obj.Focused = True Then
            If bt.Checked = False Then
                bt.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same column changes to sheets 0 and 1 so that switching the active list sheet
    ''' keeps the layout. The 수납여부 column is reused: it is 70 wide with its own header for btnWe, 40
    ''' wide with the header 외/입 for btnAll, and hidden for btnIb.
    ''' </summary>
    Private Sub SetVisible_Weibgu(btnName As String)
        ltxtBsCode.Visible = True
        Select Case btnName
            Case btnWe.Name
                For intCnt = 0 To 1
                    With sprList.Sheets(intCnt)
                        .Columns("수납여부").Visible = True
                        .Columns("수납여부").Width = 70
                        ' The header text is restored here because the btnAll case renames the
                        ' same column.
                        .ColumnHeader.Cells(0, .Columns("수납여부").Index).Value = "수납여부"
                        .Columns("병실").Visible = False
                    End With
                Next
                btnIb.Checked = False
                btnAll.Checked = False
                cmbBD.Visible = False
                stabiOrder.Visible = False
                sprPState.Visible = False
                chkTe.Visible = False

                ltxtBsCode.Visible = False

            Case btnAll.Name
                btnIb.Checked = False
                btnWe.Checked = False

                For intCnt = 0 To 1
                    With sprList.Sheets(intCnt)
                        .Columns("수납여부").Visible = True
                        .Columns("수납여부").Width = 40
                        .ColumnHeader.Cells(0, .Columns("수납여부").Index).Value = "외/입"
                        .Columns("병실").Visible = True
                    End With
                Next
                cmbBD.Visible = True
                stabiOrder.Visible = True
                sprPState.Visible = True
                chkTe.Visible = True

            Case btnIb.Name
                btnWe.Checked = False
                btnAll.Checked = False

                For intCnt = 0 To 1
                    With sprList.Sheets(intCnt)
                        .Columns("수납여부").Visible = False
                        .Columns("병실").Visible = True
                    End With
                Next
                cmbBD.Visible = True
                stabiOrder.Visible = True
                sprPState.Visible = True
                chkTe.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' There is no backing field. The value is read from which page navFrame shows, so setting the
    ''' property is what actually switches pages.
    ''' </summary>
    Private Property Batch As Boolean
        Get
            Return IIf(navFrame.SelectedPage Is navPgBatch, True, False)
        End Get
        Set(value As Boolean)
            ' When entering batch mode, the end date dtiEymd is set in order of priority: a set
            ' dteEndDateSetting date wins; otherwise btnWe locks the end date to DateInput;
            ' otherwise Setup117 "Y" uses the same day; otherwise the span is YakGuk_BachCnt days.
            Init()
            If value Then
                If btnWe.Checked Then
                    Me.dtiEymd.Value = DateInput.Value
                    Me.dtiEymd.Enabled = False
                Else
                    Me.dtiEymd.Enabled = True
                    If UCase(WSREC.Setup117) = "Y" Then
                        Me.dtiEymd.Value = DateInput.Value
                    Else
                        Dim myChart As New My.MySettings
                        If myChart.YakGuk_BachCnt > 1 Then
                            ' For example, YakGuk_BachCnt 3 gives DateInput plus 2 days, a
                            ' three-day range including the start day. A count of 1 or less keeps
                            ' a single day.
                            Me.dtiEymd.Value = DateInput.Value.AddDays(myChart.YakGuk_BachCnt - 1)
                        Else
                            Me.dtiEymd.Value = DateInput.Value
                        End If
                    End If
                End If
                ' A Date compared with Nothing is compared with the default Date value, so any
                ' date entered in dteEndDateSetting overrides the end date computed above, even
                ' for btnWe.
                If dteEndDateSetting.DateTime <> Nothing Then
                    Me.dtiEymd.Value = dteEndDateSetting.DateTime
                End If

                sprOrder.Sheets(1).Visible = False
                btnNext.Visible = False
                ' Adding sprOrder to another panel's Controls moves the same grid there from its
                ' current parent. Batch and main mode therefore share one grid, and the False
                ' branch moves it back to pnlOrder.
                pnlBatch.Controls.Add(sprOrder)
                navFrame.SelectedPage = navPgBatch
            Else
                sprOrder.Sheets(1).Visible = True
                btnNext.Visible = True
                pnlOrder.Controls.Add(sprOrder)
                navFrame.SelectedPage = navPgMain

            End If
        End Set
    End Property

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        ListGdData.Clear()
        Init()
        Batch = False
    End Sub

    ''' <summary>
    ''' Batch processing is refused in 처방일자 mode and on the 전체 tab. Otherwise the checked rows of
    ''' the active list sheet are gathered into ListGdData before the batch page is opened.
    ''' </summary>
    Private Sub btnBatch_Click(sender As System.Object, e As System.EventArgs) Handles btnBatch.Click

        If chkIndate.Checked = True Then
            Msg("처방일자 기준 조회에서 일괄처리기능을 지원하지 않습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If btnAll.Checked = True Then
            Msg("전체탭에서 일괄처리기능을 지원하지 않습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim spr As SheetView
        Dim LastRow As Integer
        ListGdData.Clear()
        spr = sprList.ActiveSheet

        LastRow = spr.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        ' On an empty sheet LastRow is -1 and the loop does not run. Only checked rows whose Tag
        ' holds a gdRecord are collected.
        For intRow = 0 To LastRow
            If spr.Cells(intRow, 0).Value = True Then
                If TypeOf spr.Cells(intRow, 0).Tag Is cspModComRecord.modComRecord.gdRecord Then
                    ListGdData.Add(spr.Cells(intRow, 0).Tag)
                End If
            End If
        Next
        spr = Nothing

        Batch = True

    End Sub

    ''' <summary>
    ''' Finds the dose period covered by the orders entered on DateYmd, using only that month's ch
    ''' table. sDate becomes the earliest ch_orderday and eDate the latest ch_orderday plus
    ''' ch_orderchongto minus one day. With AllSearch False, the search is limited to this record's
    ''' patient keys. If the query throws, a message is shown and sDate and eDate keep whatever
    ''' values the caller passed in.
    ''' </summary>
    Private Sub Get_AllOrderDay(ByVal gdR As cspModComRecord.modComRecord.gdRecord, ByVal DateYmd As Date, ByRef sDate As Date, ByRef eDate As Date, ByRef MaxOrderday As String, ByVal AllSearch As Boolean)
        Dim SQL As String
        Dim DT As DataTable = Nothing

        MaxOrderday = Nothing

        SQL = " SELECT IFNULL(MIN(STR_TO_DATE(ch_orderday, '%Y%m%d')), '') AS sdate, "
        ' For example, an orderday on the 10th with ch_orderchongto 5 covers the 10th to the 14th,
        ' so edate is the 14th.
        SQL = SQL & " IFNULL(MAX(DATE_ADD(STR_TO_DATE(ch_orderday, '%Y%m%d'),INTERVAL ch_orderchongto-1 DAY)), '') AS edate, "
        SQL = SQL & " MAX(ch_orderday) AS orderday "
        SQL = SQL & " FROM ch" & Format(DateYmd, "yyyyMM")
        SQL = SQL & " WHERE 1=1 "
        If AllSearch = False Then
            SQL = SQL & " AND ch_saup = '" & gdR.Saup & "' "
            SQL = SQL & " AND ch_weibgu = '" & gdR.Weibgu & "' "
            SQL = SQL & " AND ch_chart = '" & gdR.Chart & "' "
            SQL = SQL & " AND ch_yuhyung = '" & gdR.Yuhyung & "' "
            SQL = SQL & " AND ch_sebugubun = '" & gdR.sebuGubun & "' "
        End If
        SQL = SQL & " AND ch_ymd = '" & Format(DateYmd, "yyyyMMdd") & "' "
        SQL = SQL & " AND ch_gubun = '01' "
        If Trim(gdR.Weibgu) = "1" And WSREC.IsPickupSend = True Then
            SQL = SQL & " AND ch_etc3 <> '2'"
        End If

        Try
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Exit Sub
        End Try

        If DT.Rows.Count > 0 Then
            ' An aggregate query without GROUP BY returns one row even when nothing matches.
            ' IFNULL then yields '', and this check falls back to DateYmd.
            sDate = IIf(DT.Rows(0)(0) = "", DateYmd, DT.Rows(0)(0))
            eDate = IIf(DT.Rows(0)(1) = "", DateYmd, DT.Rows(0)(1))

            ' Pushing the end one month out makes the range, and the monthly tables chQuerySql
            ' walks, reach past the last computed dose day.
            eDate = eDate.AddMonths(1)

            ' MaxOrderday is filled only on the OrderList tab. Elsewhere it stays Nothing and
            ' chQuerySql applies no orderday cap.
            If TabPageText = "OrderList" Then
                MaxOrderday = Trim(DT.Rows(0)(2) & "")
            End If
        Else
            sDate = DateYmd
            eDate = DateYmd
        End If

        DT = Nothing
    End Sub

    ''' <summary>
    ''' Builds one SELECT per monthly ch table from the month of sDate to the month of eDate, joined
    ''' with UNION ALL. Each part is limited to that month's share of the day range. For example,
    ''' the 20th of one month to the 5th of the next gives two parts: the 20th to month end, then
    ''' the 1st to the 5th. TableCreate is called for each month's table before it is referenced.
    ''' </summary>
    Private Function chQuerySql(ByVal gdR As cspModComRecord.modComRecord.gdRecord, sDate As Date, eDate As Date, Optional ByVal MaxOrderday As String = "", Optional ByVal AllSearch As Boolean = False) As String '입원

        Dim SQL As New Text.StringBuilder
        Dim JinchalArray() As String
        Dim SDD As Date, EDD As Date
        JinchalArray = Split(gdR.Jinchal, ",")
        SDD = sDate
        Do
            Dim tYear As String = Format(SDD, "yyyyMM")
            TableCreate(myCon, "support", WSREC.DBDir, "ch" & tYear)
            If SQL.ToString <> "" Then SQL.AppendLine(" UNION ALL ")
            ' Only the first month starts at sDate. Later months start at day one, because the
            ' string is converted back to a Date.
            SDD = IIf(SDD = sDate, SDD, Format(SDD, "yyyy-MM-01"))
            ' Every month but the last ends on its final day from Date.DaysInMonth (28 to 31). The
            ' last month ends at eDate.
            EDD = IIf(tYear = Format(eDate, "yyyyMM"), eDate, Format(SDD, "yyyy-MM-" & Date.DaysInMonth(SDD.Year, SDD.Month)))

            Dim tilDate As List(Of String) = New List(Of String)
            Dim idx As Date = SDD
            ' The yyyyMMdd strings compare in date order. As a Do...Loop While, at least one day
            ' is always listed, even when the start is past the end.
            Do
                tilDate.Add(Format(idx, "yyyyMMdd"))
                idx = idx.AddDays(1)
            Loop While Format(idx, "yyyyMMdd") <= Format(EDD, "yyyyMMdd")

            Dim TableName As String = String.Format("ch{0}", tYear)
            SQL.AppendLine(" SELECT Z.ch_auto, Z.ch_gdauto, Z.ch_jrauto, Z.ch_jyauto, Z.ch_saup, Z.ch_jinchal, Z.ch_sebugubun, " &
                           " Z.ch_ymd, Z.ch_chart, Z.ch_yuhyung, Z.ch_weibgu, Z.ch_orderday, Z.ch_orderchongto, " &
                           " Z.ch_chk, Z.ch_dc, Z.ch_yscode, Z.ch_myung, Z.ch_yongbup, Z.ch_mcodegubun, Z.ch_subcode, " &
                           " Z.ch_ilto, Z.ch_haesu, Z.ch_chongto, Z.ch_chamgo, Z.ch_username, Z.ch_opuser, Z.ch_dup1, Z.ch_etc1, " &
                           " Z.ch_etc3, Z.ch_etc4, Z.ch_etc5, Z.ch_etc6, Z.ch_etc7, Z.ch_etc9, Z.ch_etc16, Z.ch_ordernumber, Z.ch_addorder, " &
                           " Z.ch_joje, Z.ch_outage, Z.ch_gubun, Z.ch_indate, Z.ch_etc11, Z.ch_oilto, Z.ch_ohaesu, Z.ch_ochongto, Z.ch_jgubun, Z.ch_ordercount, " &
                           " B.gd_auto, B.gd_saup, B.gd_weibgu, B.gd_chart, B.gd_yuhyung, B.gd_suname, B.gd_jinchal, " &
                           " B.gd_ymd, B.gd_time, B.gd_sex, B.gd_nai, B.gd_birthday, B.gd_bscode, B.gd_chk, " &
                           " B.gd_erchk, B.gd_techk, B.gd_dc, B.gd_username, B.gd_etc11, " &
                           " C.wj_juso, C.wj_post, " &
                           " D.ys_etc2, D.ys_hmcode, D.ys_amp, MID(D.ys_etc3, 5, 1) Formula, " &
                           " E.yf_formula, E.yf_fixed , E.yf_basedose ")

            SQL.AppendLine(" FROM " & TableName & " A ")
            SQL.AppendLine(" LEFT JOIN gd01 B ")
            SQL.AppendLine(" ON A.ch_gdauto = B.gd_auto ")
            SQL.AppendLine(" LEFT JOIN wj C ")
            SQL.AppendLine(" ON A.ch_chart = C.wj_chart")
            SQL.AppendLine(" LEFT JOIN ys D ")
            SQL.AppendLine(" ON A.ch_yscode = D.ys_code ")
            SQL.AppendLine(" LEFT JOIN ysformula E ")
            SQL.AppendLine(" ON E.yf_index = '0' AND A.ch_yscode = E.yf_yscode ")
            ' The selected columns come from Z, not A. Each A row that passes the filters returns
            ' every row in the same monthly table sharing its ch_gdauto, ch_jrauto and ch_jyauto,
            ' including rows the filters would exclude.
            SQL.AppendLine(" LEFT JOIN " & TableName & " Z ")
            SQL.AppendLine(" ON A.ch_gdauto = Z.ch_gdauto AND A.ch_jrauto = Z.ch_jrauto AND A.ch_jyauto = Z.ch_jyauto ")
            SQL.AppendLine(" WHERE 1=1 ")
            SQL.AppendLine(" AND A.ch_weibgu = '" & gdR.Weibgu & "' ")
            If cmbBD.SelectedValue <> "" Then
                ' Takes the patient's most recent bsh entry on or before the entry date. The first
                ' three characters of its bscode must be a ward listed under the selected station.
                SQL.AppendLine(" AND (SELECT LEFT(bsh_bscode, 3) FROM bsh WHERE bsh_chart = B.gd_chart AND bsh_ymd <= B.gd_ymd ORDER BY bsh_ymd DESC LIMIT 1) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = '" & cmbBD.SelectedValue & "') ")
            End If
            If cmbJin.SelectedValue <> "" Then
                SQL.AppendLine(" AND a.ch_jinchal = '" & cmbJin.SelectedValue & "' ")
            End If

            If AllSearch = False Then
                SQL.AppendLine(" AND A.ch_saup = '" & gdR.Saup & "' ")
                SQL.AppendLine(" AND A.ch_chart = '" & gdR.Chart & "' ")
                SQL.AppendLine(" AND A.ch_yuhyung = '" & gdR.Yuhyung & "' ")
                SQL.AppendLine(" AND A.ch_sebugubun = '" & gdR.sebuGubun & "' ")
                ' The Jinchal list is a comma-separated string turned into an IN list. It is
                ' skipped in batch mode unless 진료실분리 is set.
                If 진료실분리 OrElse Batch = False Then
                    If Trim(gdR.Jinchal) <> "" Then
                        SQL.AppendLine(" AND A.ch_jinchal IN ('" & Join(JinchalArray, "', '") & "') ")
                    End If
                End If
            End If
            ' In 처방일자 mode the days come from the record's ListInDate and a ch_indate prefix, not
            ' from the computed day window, so each monthly part uses the same day list.
            If gdR.IndateView Then
                SQL.AppendLine(" AND A.ch_ymd IN ('" & String.Join("','", gdR.ListInDate.ToArray()) & "')")
                SQL.AppendLine(" AND A.ch_indate LIKE '" & gdR.inDate & "%' ")
            Else
                SQL.AppendLine(" AND A.ch_ymd IN ('" & String.Join("','", tilDate.ToArray()) & "')")
            End If

            ' Any other JGubunValue adds no ch_jgubun filter.
            Select Case JGubunValue
                Case "수술"
                    SQL.AppendLine(" AND A.ch_jgubun = 'op'")
                Case "투석"
                    SQL.AppendLine(" AND A.ch_jgubun = 'di'")
                Case "일반"
                    SQL.AppendLine(" AND A.ch_jgubun = '' ")
            End Select

            SQL.AppendLine(" AND A.ch_gubun = '01' ")

            '퇴원시 남은약은 출력한다, 단 약타간약제는 출력제외
            SQL.AppendLine(" AND (A.ch_dc <> '1' OR (A.ch_dc = '1' AND A.ch_outage = '3' AND A.ch_joje = '1')) ")

            If AllSearch = False Then
                SQL.AppendLine(cls열람.MakeQuery("A.ch_ymd", yUsrR, gdR.Chart, gdR.Weibgu))
            End If

            ' The completion filter applies only in batch mode. With neither option checked, both
            ' states are returned.
            If Batch Then
                Select Case True
                    Case optNotOK.Checked   '미완료
                        SQL.AppendLine(" AND A.ch_chk <> '1' ")
                    Case optOK.Checked  '완료
                        SQL.AppendLine(" AND A.ch_chk = '1' ")
                End Select
            End If

            ' Select Case True takes the first checked option. If none is checked, drugs of every
            ' ys_etc2 class are included.
            Select Case True
                Case optNormal.Checked  '일반
                    SQL.AppendLine(" AND D.ys_etc2 NOT IN ('1', '2') ")
                Case optHyang.Checked  '향정
                    SQL.AppendLine(" AND D.ys_etc2 = '1' ")
                Case optMa.Checked  '마약
                    SQL.AppendLine(" AND D.ys_etc2 = '2' ")
            End Select

            ' chkInj is three-state: Checked keeps hmcode prefix 04, Indeterminate keeps 03, and
            ' Unchecked keeps both.
            Select Case chkInj.CheckState
                Case CheckState.Checked '주사
                    SQL.AppendLine(" AND LEFT(D.ys_hmcode, 2) = '04' ")
                Case CheckState.Indeterminate '경구
                    SQL.AppendLine(" AND LEFT(D.ys_hmcode, 2) = '03' ")
            End Select

            ' Tab 2 keeps only added orders and tab 3 only rows with ch_outage above zero. Other
            ' tabs add no filter.
            Select Case sTabOrder.SelectedTabIndex
                Case 2
                    SQL.AppendLine(" AND A.ch_addorder = '1' ")
                Case 3
                    SQL.AppendLine(" AND A.ch_outage > 0 ")
            End Select

            ' Get_AllOrderDay drops ch_etc3 '2' under the same condition. Here the rows are
            ' further narrowed to ch_etc3 '1' or ch_outage '3'.
            If Trim(gdR.Weibgu) = "1" And WSREC.IsPickupSend = True Then
                SQL.AppendLine(" AND (A.ch_etc3 = '1' OR A.ch_outage = '3') ")
            End If

            If OrderdayGroup Then
                SQL.AppendLine(String.Format(" AND A.ch_orderday = '{0}' ", gdR.Orderday))
            End If

            If MaxOrderday <> "" Then
                SQL.AppendLine(" AND A.ch_orderday <= '" & MaxOrderday & "' ")
            End If

            ' Moving a day such as the 31st forward a month clamps to the next month's last day.
            ' That date is still in the next month, and the first-day reset above corrects it. The
            ' yyyyMM string comparison stops after eDate's month.
            SDD = SDD.AddMonths(1)
        Loop While Format(SDD, "yyyyMM") <= Format(eDate, "yyyyMM")
        Return SQL.ToString
    End Function

End Class
