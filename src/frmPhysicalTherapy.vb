' Lists physical-therapy treatment rows for a date range and shows them in a FarPoint grid that
' can be printed or saved to Excel. Treatment-chart headers from the gd table drive the search:
' for each header, UmuStart loads that header's treatment rows from the monthly ch table joined to
' ptlist, filters them by status and operator, and writes one grid row per treatment. The
' YangBangYn flag picks the table family and the kind code, through Tbl and ptGubun, for every
' query. Each grid row keeps its header record in the Tag of column 0, and the right-click popup
' and the progress-record form read it from there. The Cancel flag, set by the cancel button,
' stops a running search between treatment rows.
Imports miteNo.modEMRMulri
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspVarSetup.clsVarSetup
Imports MySql.Data.MySqlClient

Public Class frmPhysicalTherapy


    Dim DaeJang() As DaeJangPrt
    ''' <summary>
    ''' Set by the cancel button and checked by DoingStop after Application.DoEvents in the row
    ''' loop; a search resets it to False when it starts, and DoingStop clears it again once it has
    ''' stopped the loop.
    ''' </summary>
    Dim Cancel As Boolean = False

    '양방이면 True / 한방이면 False
    Public YangBangYn As Boolean = True

    ''' <summary>
    ''' UmuStart and UmuPrint read ID, aSelect, aPrint and Name from this user for their permission
    ''' checks.
    ''' </summary>
    Friend CurrentUser As userRecord

    ''' <summary>
    ''' The same key is used when loading, saving and clearing the form layout, so all three act on
    ''' one stored layout.
    ''' </summary>
    Const LAYOUT_KEY As String = "물리치료실-물리치료대장"

    '양방 // 한방 Gubun
    Private ReadOnly Property ptGubun As String
        Get
            ' Gives "04" when YangBangYn is True and "02" when it is False; the value is used as a
            ' table suffix and as a filter on kind columns.
            If YangBangYn = True Then
                ptGubun = "04"
            Else
                ptGubun = "02"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Adds an "h" prefix to the table name when YangBangYn is False, so Tbl("kt") gives "kt" or
    ''' "hkt".
    ''' </summary>
    Private Function Tbl(TableName As String) As String
        If YangBangYn = True Then
            Tbl = TableName
        Else
            Tbl = "h" & TableName
        End If
    End Function

    ''' <summary>
    ''' The saved layout is applied right after InitializeComponent, before Load runs.
    ''' </summary>
    Public Sub New()
        Call InitializeComponent()
        LoadLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub bBtn화면저장_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn화면저장.ItemClick
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub bBtn화면초기화_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn화면초기화.ItemClick
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    ''' <summary>
    ''' The job combo is filled here, so it reflects the YangBangYn value that was set before the
    ''' form loaded.
    ''' </summary>
    Private Sub frmPhysicalTherapy_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call SpreadSetCursor(Me)

        dtpSymd.Value = Date.Now
        dtpEymd.Value = Date.Now

        Call ComboSet_Operator()

        Call ComboSet(cmbJob)

    End Sub

    '콤보박스 설정
    Private Sub ComboSet(ByVal CmbObj As Object)

        Dim SQL As String
        Dim DtTmp As DataTable

        ' Job codes are the kt rows whose code starts with "19" and whose kt_kita matches ptGubun.
        If CmbObj.Name = CmbObj.Name Then
            SQL = " SELECT * FROM " & Tbl("kt")
            SQL = SQL & " WHERE LEFT(kt_code, 2) = '19' "
            SQL = SQL & " AND kt_kita = '" & ptGubun & "' "
            DtTmp = My_SELECT(myCon, SQL, WSREC.DBDir)
            If DtTmp.Rows.Count > 0 Then

                With CmbObj.Items
                    .Clear()
                    .Add("  전     체")
                    For Each DtRow As DataRow In DtTmp.Rows
                        ' The leading "19" is cut off, so a code "19AB" named X becomes "AB X";
                        ' UmuStart later takes the first two characters of this text as the
                        ' gd_sebugubun filter. The first item starts with two spaces, which trim
                        ' to empty, so selecting it applies no job filter.
                        .Add(Mid(DtRow("kt_code") & "", 3) & " " & Trim(DtRow("kt_myung") & ""))
                    Next
                End With
                CmbObj.SelectedIndex = 0
            End If
        End If

        DtTmp = Nothing

    End Sub

    ''' <summary>
    ''' The search class is loaded by reflection from cspSeek.dll, and Recode is read back after the
    ''' call.
    ''' </summary>
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Dim clsSeek = DllReflection("cspSeek.dll", "clsSeek")
        Dim Recode As String

        Recode = ""
        clsSeek.InjukSearch(WSREC, myCon, "차트", Recode)

        ' An empty Recode means nothing was picked, so the form is left unchanged.
        If Trim(Recode) = "" Then Exit Sub

        Call WJBHResult(Recode)

        Recode = ""
    End Sub

    Private Sub WJBHResult(Recode As String)

        If Trim(Recode) = "" Then Exit Sub

        ' The first eight characters are taken as the chart number and zero-padded to eight
        ' digits, so "123" becomes "00000123".
        txtChart.Text = Format(Val(Strings.Left(Recode, 8)), "00000000")

        Dim Chart = txtChart.Text
        Call SuNameQuery(Chart)
    End Sub

    ''' <summary>
    ''' Fills the name box from wj for the given chart; if no row is found, the previous name stays
    ''' in the box.
    ''' </summary>
    Private Sub SuNameQuery(Chart As String)
        Dim SQL As String
        Dim DtTmp As DataTable

        SQL = " SELECT wj_suname FROM wj "
        SQL = SQL & " WHERE wj_chart = '" & MySqlHelper.EscapeString(Chart) & "' "

        DtTmp = My_SELECT(myCon, SQL, WSREC.DBDir)

        If DtTmp.Rows.Count > 0 Then
            txtName.Text = Trim(DtTmp.Rows(0)("wj_suname") & "")
        End If

        DtTmp = Nothing

    End Sub

    ''' <summary>
    ''' Besides clearing the grid and the inputs, this sets Cancel so that a search still running in
    ''' UmuStart stops at its next DoEvents check.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Cancel = True

        Spread.Sheets(0).RowCount = 0
        optAll.Checked = True

        txtChart.Text = ""
        txtName.Text = ""

    End Sub

    ''' <summary>
    ''' Both option buttons share this handler; the event for the button being unchecked is ignored
    ''' so only the newly checked one decides whether the per-patient panel shows.
    ''' </summary>
    Private Sub optAll_CheckedChanged(sender As Object, e As EventArgs) Handles optAll.CheckedChanged, optGain.CheckedChanged
        If sender.Checked = False Then Exit Sub

        Select Case sender.Name
            Case optAll.Name
                pnlGain.Visible = False
            Case optGain.Name
                pnlGain.Visible = True
        End Select


    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Excel check box also decides whether the 치료기간 header click sorts, because SortGubun is
    ''' copied from it here on every search.
    ''' </summary>
    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        _SortGubun = chkExcel.Checked
        Call UmuStart()
    End Sub

    ''' <summary>
    ''' The return value is inverted: False means "stop". When Cancel is set, it clears the flag and
    ''' re-enables the controls, then returns False so the caller can exit.
    ''' </summary>
    Private Function DoingStop() As Boolean
        Dim RtnVal As Boolean = True

        If Cancel = True Then
            Cancel = False
            CtrlEnableVisible(True)

            RtnVal = False
        End If

        DoingStop = RtnVal

    End Function

    '버튼ENABLED & BAR 상태 CONTROL
    Private Sub CtrlEnableVisible(ByVal Enabled As Boolean)
        btnStart.Enabled = Enabled
        btnPrint.Enabled = Enabled
        btnExcel.Enabled = Enabled

        ' The progress bars are shown exactly when the buttons are disabled, that is, while a
        ' search is running.
        If Enabled = True Then
            Enabled = False
        Else
            Enabled = True
        End If

        BarSub.Visible = Enabled
        Bar.Visible = Enabled

    End Sub

    Private __SortGubun As Boolean = False

    ''' <summary>
    ''' Written only when a search starts; SortGubun reads it back for the header-click sort check.
    ''' </summary>
    Public Property _SortGubun As Boolean
        Get
            Return __SortGubun
        End Get
        Set(value As Boolean)
            __SortGubun = value
        End Set
    End Property

    Private ReadOnly Property SortGubun As Boolean
        Get
            Return _SortGubun
        End Get
    End Property

    ''' <summary>
    ''' Chk = "2" prints in landscape after loading; StartAndPrint passes it. The search runs one gd
    ''' query, then one ch query per header, plus member and signature lookups per shown row, all on
    ''' the UI thread.
    ''' </summary>
    Public Sub UmuStart(Optional Chk As String = "")

        Dim ChCnt As Integer, k As Integer, NextRow As Integer

        Dim rsCount As Integer = 0
        Dim GuCount As Integer = 0
        Dim OpUser As String = CStr(csCombo.SelectedValue(cmbOper, 0))
        Dim GdRow As New GdStruct

        '처리상태
        Dim OpName As String = ""

        '처리자 이름
        Dim OpUserName As String = ""

        '처리자 ID
        Dim RowOpUser As String

        '치료시간
        Dim Ch As String = ""

        '연속 환자 constant
        Dim SuCont As String = ""
        Dim cSuCont As String = ""

        '처리Row
        Dim OpRow As Integer = 0

        '횟수
        Dim Jsu As String

        '외/입원
        Dim weIb As String

        '수가계산
        Dim JySudang As Double = 0
        Dim JySdCheck As String = ""

        '한방 여부
        Dim HanBangYn As Boolean = IIf(YangBangYn, False, True)

        ' A blank user ID skips the permission check; otherwise aSelect must be "1".
        If Trim(CurrentUser.ID) <> "" And Trim(CurrentUser.aSelect) <> "1" Then
            Msg(CurrentUser.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Cancel = False

        ' Dates are compared as yyyyMMdd strings, which sort in the same order as the dates, so
        ' the check at the next If works.
        Dim sYmd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim eYmd As String = Format(dtpEymd.Value, "yyyyMMdd")

        Spread.Sheets(0).RowCount = 0

        '날짜Check
        If sYmd > eYmd Then
            Msg("날짜입력을 잘못하셨습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        '처리중 CONTROl
        CtrlEnableVisible(False)

        ' Both bars start from zero; BarSub tracks treatment rows within the current header and
        ' Bar tracks headers.
        BarSub.Text = 0
        BarSub.Value = 0

        Bar.Text = 0
        Bar.Value = 0

        Dim SQL As String

        '-----------------------------------------
        'CH 쿼리
        '-----------------------------------------
        '날짜별 CDS 추출
        SQL = " SELECT gd_auto, gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_gubun, gd_sebugubun, gd_ymd, gd_bscode,"
        SQL = SQL & " gd_suname, gd_sex, gd_nai, gd_cusername, gd_chamgo, gd_yuhyung"
        ' The header table name gets ptGubun as a suffix, giving "gd04" when YangBangYn is True or
        ' "hgd02" when it is False.
        SQL = SQL & " FROM " & Tbl("gd") & ptGubun
        SQL = SQL & " WHERE gd_ymd <= '" & eYmd & "'"
        SQL = SQL & " AND gd_ymd >= '" & sYmd & "'"
        If optIb.Checked Then
            SQL = SQL & " AND gd_weibgu = '1' "
        ElseIf optWe.Checked Then
            SQL = SQL & " AND gd_weibgu ='2' "
        End If


        ' Uses the first two characters of the job combo text, which are the code left after
        ' ComboSet cut off "19".
        If Trim(Strings.Left(cmbJob.Text, 2)) <> "" Then
            SQL = SQL & " AND gd_sebugubun = '" & MySqlHelper.EscapeString(Strings.Left(cmbJob.Text, 2)) & "' "
        End If

        If optGain.Checked = True Then
            SQL = SQL & " AND gd_chart = '" & MySqlHelper.EscapeString(Trim(txtChart.Text)) & "'"
        End If

        ' Headers with gd_dc = '1' are skipped, and the ORDER BY on date and time sets the order
        ' of the grid rows.
        SQL = SQL & " AND gd_dc <>'1' "
        SQL = SQL & " ORDER BY gd_ymd, gd_time"

        Dim DtTmpGD As DataTable, DtTmpCH As DataTable, DtTmp As DataTable

        DtTmpGD = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DtTmpGD.Rows.Count > 0 Then
            GuCount = DtTmpGD.Rows.Count

            ' The sheet is grown to 100000 rows up front so cells can be written by index, then
            ' cut back after the loop.
            With Spread.Sheets(0)

                '------------------------------------------
                '총 ~
                .RowCount = 100000

                ReDim DaeJang(0)

                '지정한 날짜 or 기간의 CDS 쿼리
                For Each row As DataRow In DtTmpGD.Rows

                    GdRow.Auto = Val(row("gd_auto"))
                    GdRow.Saup = Trim(row("gd_saup") & "")
                    GdRow.Weibgu = Trim(row("gd_weibgu") & "")
                    GdRow.Chart = Trim(row("gd_chart") & "")
                    GdRow.Yuhyung = Trim(row("gd_yuhyung") & "")
                    GdRow.Jinchal = Trim(row("gd_jinchal") & "")
                    GdRow.Ymd = Trim(row("gd_ymd") & "")
                    GdRow.Gubun = Trim(row("gd_gubun") & "")
                    GdRow.SebuGubun = Trim(row("gd_sebugubun") & "")
                    GdRow.bsCode = Trim(row("gd_bscode") & "")
                    GdRow.Suname = Trim(row("gd_suname") & "")
                    GdRow.Sex = Trim(row("gd_sex") & "")
                    GdRow.Nai = Trim(row("gd_nai") & "")
                    GdRow.Chamgo = Trim(row("gd_chamgo") & "")


                    'CH테이블 쿼리
                    SQL = " SELECT a.ch_auto, a.ch_jyauto, a.ch_chk, a.ch_yscode,"
                    SQL = SQL & " a.ch_myung, a.ch_values, a.ch_ilto, a.ch_haesu, a.ch_mcodegubun,"
                    SQL = SQL & " b.pl_chk, b.pl_pchk, b.pl_dc, b.pl_opuser, b.pl_stime, b.pl_etime "
                    ' Treatment rows are kept in monthly tables: the first six characters of the
                    ' header date (yyyyMM) are appended to the ch table name. The left join keeps
                    ' treatments that have no ptlist entry, whose pl_ columns then read as empty
                    ' strings.
                    SQL = SQL & " FROM " & Tbl("ch") & Strings.Left(GdRow.Ymd, 6) & " a "
                    SQL = SQL & " LEFT OUTER JOIN " & Tbl("ptlist") & " b "
                    SQL = SQL & " ON a.ch_auto = b.pl_chauto "
                    SQL = SQL & " AND a.ch_ymd = b.pl_ymd "
                    SQL = SQL & " WHERE a.ch_gdauto = '" & GdRow.Auto & "' "
                    SQL = SQL & " AND a.ch_gubun = '" & ptGubun & "' "
                    SQL = SQL & " AND a.ch_dc <> '1' "
                    SQL = SQL & " ORDER BY b.pl_stime "

                    DtTmpCH = My_SELECT(myCon, SQL, WSREC.DBDir)

                    If DtTmpCH.Rows.Count > 0 Then
                        k = 0
                        ChCnt = DtTmpCH.Rows.Count

                        For Each ChRow As DataRow In DtTmpCH.Rows

                            Dim tChRow As New chRecord
                            Dim tPtRow As New PtListRecord

                            ' DoEvents lets the cancel button's click run here; if it did, the
                            ' search stops at once and the rows filled so far stay in the grid.
                            Application.DoEvents() : If DoingStop() = False Then Exit Sub

                            tChRow.Auto = Val(ChRow("ch_auto"))
                            tChRow.jyAuto = Val(ChRow("ch_jyauto"))
                            tChRow.Chk = Trim(ChRow("ch_chk") & "")
                            tChRow.ysCode = Trim(ChRow("ch_yscode") & "")
                            tChRow.Values = Trim(ChRow("ch_values") & "")
                            tChRow.Ilto = Trim(ChRow("ch_ilto") & "")
                            ' A numeric ilto value is normalised through CInt, so a value like
                            ' "03" becomes "3".
                            If IsNumeric(tChRow.Ilto) Then
                                tChRow.Ilto = CInt(tChRow.Ilto)
                            End If
                            tChRow.Haesu = Val(Trim(ChRow("ch_haesu") & ""))
                            tChRow.Myung = Trim(ChRow("ch_myung") & "")
                            tChRow.mCodeGubun = Trim(ChRow("ch_mcodegubun") & "")
                            tPtRow.Dc = Trim(ChRow("pl_dc") & "")
                            tPtRow.Chk = Trim(ChRow("pl_chk") & "")
                            tPtRow.pChk = Trim(ChRow("pl_pchk") & "")
                            tPtRow.opUser = Trim(ChRow("pl_opuser") & "")
                            tPtRow.sTime = Trim(ChRow("pl_stime") & "")
                            tPtRow.eTime = Trim(ChRow("pl_etime") & "")

                            ' An empty operator choice ("전체") shows every operator; otherwise
                            ' pl_opuser must match, ignoring case.
                            If OpUser = "" OrElse UCase(tPtRow.opUser) = UCase(OpUser) Then

                                JySudang = 0
                                JySdCheck = ""
                                ' A fee is looked up only for mCodeGubun "J"; other rows show a
                                ' fee of 0 and an empty check value.
                                Select Case Trim(tChRow.mCodeGubun)
                                    Case "J"
                                        JySdCheck = jyGuSeek(GdRow.Saup, GdRow.Ymd, tChRow.jyAuto, "", "", "", "", "", HanBangYn)
                                        JySudang = codeDangaSeek(GdRow.Saup, GdRow.Ymd, GdRow.Yuhyung, tChRow.ysCode, JySdCheck, HanBangYn)
                                End Select

                                ' Rows with pl_dc = "1" are never shown. With optOk, ch_chk must
                                ' be "1" or "2" and pl_chk must be empty or "1". With optNon, a
                                ' row is hidden if either check is "1". Otherwise every row that
                                ' gets this far is shown.
                                If tPtRow.Dc <> "1" Then  '제외 환자는 DISPLAY 제외:2020-09-09
                                    If optOk.Checked Then
                                        If tChRow.Chk <> "1" And tChRow.Chk <> "2" Then GoTo SkipLoop
                                        If tPtRow.Chk = "" Or tPtRow.Chk = "1" Then GoTo InputLoop
                                        GoTo SkipLoop
                                    End If

                                    If optNon.Checked Then
                                        If tChRow.Chk = "1" OrElse tPtRow.Chk = "1" Then GoTo SkipLoop
                                    End If
' Rows that pass the filters land here; skipped rows jump to SkipLoop, which only moves the
' progress bar.
InputLoop:

                                    SuCont = GdRow.Ymd & GdRow.Chart

                                    .Cells(OpRow, 0).Tag = GdRow

                                    ' Patient columns 0 to 8 are filled only on the first row of
                                    ' each run with the same date and chart, so later treatments
                                    ' for that visit leave them blank. With the Excel box checked,
                                    ' every row is filled so the sheet stands alone.
                                    If SuCont = "" Or SuCont <> cSuCont Or chkExcel.Checked = True Then
                                        If GdRow.Weibgu = "1" Then '외/입원
                                            weIb = "입원"
                                        Else
                                            weIb = "외래"
                                        End If

                                        ' The MMdd part of the header date is shown as MM/dd. A
                                        ' 9-character bsCode such as "ABC1234XY" is shown as
                                        ' "ABC/1234/XY".
                                        .Cells(OpRow, 0).Value = Format(Val(Strings.Mid(GdRow.Ymd, 5)), "00/00")
                                        .Cells(OpRow, 1).Value = GdRow.Chart
                                        .Cells(OpRow, 2).Value = GdRow.Suname
                                        .Cells(OpRow, 3).Value = GdRow.Sex
                                        .Cells(OpRow, 4).Value = GdRow.Nai
                                        .Cells(OpRow, 5).Value = weIb
                                        .Cells(OpRow, 6).Value = GdRow.Jinchal & " " & doctorNameSeek(GdRow.Jinchal, GdRow.Ymd)
                                        .Cells(OpRow, 7).Value = Strings.Left(GdRow.bsCode, 3) & "/" & Strings.Mid(GdRow.bsCode, 4, 4) & "/" & Strings.Mid(GdRow.bsCode, 8, 2)
                                        .Cells(OpRow, 8).Value = GdRow.SebuGubun & " " & ktNameSeek("19", GdRow.SebuGubun)

                                        cSuCont = GdRow.Ymd & GdRow.Chart

                                    End If

                                    RowOpUser = tPtRow.opUser
                                    ' Without an operator in ptlist, the chart writer from
                                    ' gd_cusername is used, unless a status branch below clears
                                    ' it.
                                    If tPtRow.opUser = "" Then RowOpUser = Trim(row("gd_cusername") & "")  '차트 작성자 셋팅

                                    ' Characters 9 to 12 of the stored times are used as HHmm, so
                                    ' "0930" and "1000" give "09:30 ~ 10:00".
                                    Dim sTime As String = Mid(tPtRow.sTime, 9, 4)
                                    Dim eTime As String = Mid(tPtRow.eTime, 9, 4)

                                    If sTime <> "" And eTime <> "" Then
                                        Ch = ""
                                        Ch = Mid(sTime, 1, 2) & ":" & Mid(sTime, 3, 2) & " ~ " & Mid(eTime, 1, 2) & ":" & Mid(eTime, 3, 2)

                                    End If

                                    ' Without both times, ch_values is split after its fifth
                                    ' character, so "abcdefghij" gives "abcde ~ fghij". If none of
                                    ' the rules applies, Ch still holds the previous row's text.
                                    If Trim(sTime) = "" Or Trim(eTime) = "" Then
                                        Ch = tChRow.Values
                                        If Trim(Ch) <> "" Then
                                            Ch = Strings.Left(Ch, 5) & " ~ " & Mid(Ch, 6)
                                        End If
                                    End If

                                    ' pl_chk decides the count: "1" shows 1 and any other value
                                    ' shows 0. If pl_chk is empty, the count column shows ilto
                                    ' minus haesu instead, and ch_chk decides the status.
                                    Dim dChk As String = tPtRow.Chk
                                    If dChk = "" Then
                                        Jsu = ""
                                        dChk = tChRow.Chk
                                    ElseIf dChk = "1" Then
                                        Jsu = "1"
                                    Else
                                        Jsu = "0"
                                    End If

                                    .Cells(OpRow, 10).Value = tChRow.ysCode
                                    .Cells(OpRow, 11).Value = tChRow.Myung
                                    Select Case tChRow.mCodeGubun
                                        Case "M"
                                            OpName = ""
                                            ' M-coded rows are coloured across the whole row and
                                            ' skip the status, count, fee and time columns.
                                            .Cells(OpRow, 0, OpRow, .ColumnCount - 1).ForeColor = Color.FromArgb(192, 0, 0)
                                            .Cells(OpRow, 0, OpRow, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)

                                        Case Else
                                            ' When ilto equals haesu (for example 2 and 2), the
                                            ' row is 미완료 and the operator is cleared, so no name
                                            ' or signature is shown for it.
                                            If tChRow.Ilto - tChRow.Haesu = 0 Then
                                                OpName = "미완료"
                                                RowOpUser = ""
                                                If optGain.Checked Then .Cells(OpRow, 0, OpRow, .ColumnCount - 1).BackColor = Color.FromArgb(240, 223, 240)
                                                .Cells(OpRow, 0, OpRow, .ColumnCount - 1).ForeColor = Color.Red
                                            Else
                                                Select Case dChk
                                                    Case "1"
                                                        OpName = "처리"

                                                    Case Else
                                                        OpName = "미처리"
                                                        RowOpUser = ""
                                                        If optGain.Checked Then .Cells(OpRow, 0, OpRow, .ColumnCount - 1).BackColor = Color.FromArgb(240, 223, 240)
                                                        .Cells(OpRow, 0, OpRow, .ColumnCount - 1).ForeColor = Color.Blue
                                                End Select
                                            End If

                                            .Cells(OpRow, 9).Value = OpName
                                            ' The status cell turns green when pl_pchk is "1".
                                            .Cells(OpRow, 9).ForeColor = IIf(tPtRow.pChk = "1", Color.Green, Nothing)
                                            .Cells(OpRow, 12).Value = UCase(JySdCheck)

                                            ' For example, with ilto 3, haesu 1 and an empty
                                            ' pl_chk, the count column shows 2.
                                            If Jsu = "" Then
                                                .Cells(OpRow, 13).Value = CInt(tChRow.Ilto - tChRow.Haesu)
                                            Else
                                                .Cells(OpRow, 13).Value = Jsu
                                            End If

                                            .Cells(OpRow, 14).Value = Format(JySudang, "#,###")

                                            If Ch <> "" Then .Cells(OpRow, 15).Value = Ch
                                    End Select

                                    If RowOpUser <> "" Then
                                        SQL = " SELECT user_name FROM member "
                                        SQL = SQL & " WHERE user_id = '" & MySqlHelper.EscapeString(RowOpUser) & "'"
                                        DtTmp = My_SELECT(myCon, SQL, WSREC.DBDir)

                                        If DtTmp.Rows.Count > 0 Then
                                            OpUserName = Trim(DtTmp.Rows(0)("user_name") & "")
                                        Else
                                            OpUserName = ""
                                        End If
                                        DtTmp = Nothing

                                        .Cells(OpRow, 16).Value = OpUserName
                                        .Cells(OpRow, 18).Value = RowOpUser

                                        Dim Img As Image = Nothing

                                        ' When Setup240 is "Y" and Setup232 starts with "Y", the
                                        ' signature is read from the ptlist record of this
                                        ' treatment. Otherwise the operator's member signature is
                                        ' used.
                                        If UCase(WSREC.Setup240) = "Y" And UCase(Strings.Mid(WSREC.Setup232, 1, 1)) = "Y" Then
                                            Img = SignBoho(tChRow.Auto, True)  ' "처리자 기본"
                                        Else
                                            Img = SignBoho(RowOpUser)   '"처리자 입력"
                                        End If

                                        If Not Img Is Nothing Then
                                            Dim CellImg = New FarPoint.Win.Spread.CellType.ImageCellType()
                                            CellImg.Style = FarPoint.Win.RenderStyle.StretchAndScale
                                            .Cells(OpRow, 17).CellType = CellImg
                                            .Cells(OpRow, 17).Value = Img
                                            .Cells(OpRow, 17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                                            .Cells(OpRow, 17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                                        End If

                                    End If

                                    ' NextRow and OpRow both start at 0 and rise together, so in
                                    ' per-patient mode this sets the same background on every
                                    ' shown row, replacing the colours set above.
                                    If optGain.Checked Then
                                        .Cells(NextRow, 0, NextRow, .ColumnCount - 1).BackColor = Color.FromArgb(240, 223, 240)
                                    End If
                                    NextRow = NextRow + 1
                                    OpRow = OpRow + 1
                                    ReDim Preserve DaeJang(NextRow)
                                End If
                            End If

SkipLoop:
                            k = k + 1
                            ' Progress is measured per header, so 3 of 8 treatment rows gives
                            ' Int(37.5) = 37%.
                            BarSub.Value = Int((k / ChCnt) * 100)
                            BarSub.Text = Int((k / ChCnt) * 100) & "%"
                        Next

                    End If
                    DtTmpCH = Nothing

                    rsCount = rsCount + 1
                    ' The outer bar moves once per header, whether or not any of its rows were
                    ' shown.
                    Bar.Value = Int((rsCount / GuCount) * 100)
                    Bar.Text = Int((rsCount / GuCount) * 100) & "%"
                Next

                ' Cuts the 100000 preset rows back to the last row holding data; with nothing
                ' shown, this leaves no rows.
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

                ' Printing runs before the controls are re-enabled, using the landscape path of
                ' the print button.
                If Chk = "2" Then
                    Call cmdPrint_Click(Nothing, Nothing)
                End If

            End With
        End If
        DtTmpGD = Nothing

        CtrlEnableVisible(True)

    End Sub

    '서명 표시
    Private Function SignBoho(Value As String, Optional PT As Boolean = False) As Image
        ' Returns Nothing when no signature bytes are found. With PT, Value is a ch_auto number
        ' placed unquoted in the SQL and searched only within the selected date range; otherwise
        ' Value is a member user_id.
        Dim ImgResult As Image = Nothing
        Dim SQL As String
        Dim DtTmp As DataTable
        Dim oSignByte As Byte() = Nothing

        If PT = True Then
            SQL = " SELECT pl_opsign FROM " & Tbl("ptlist")
            SQL = SQL & " WHERE pl_chauto = " & Value
            SQL = SQL & " AND pl_ymd >= '" & Format(dtpSymd.Value, "yyyyMMdd") & "' "
            SQL = SQL & " AND pl_ymd <= '" & Format(dtpEymd.Value, "yyyyMMdd") & "' "
            SQL = SQL & " ORDER BY pl_chauto DESC "
            DtTmp = My_SELECT(myCon, SQL, WSREC.DBDir)
            If DtTmp.Rows.Count > 0 Then
                If Not IsDBNull(DtTmp.Rows(0)("pl_opsign")) Then
                    oSignByte = DtTmp.Rows(0)("pl_opsign")
                    ' ptlist may hold a reference instead of an image; EMRSignRead swaps in the
                    ' stored bytes, and if the lookup fails the signature is dropped.
                    If EMRSignRead(oSignByte) = False Then oSignByte = Nothing
                End If
            End If
            DtTmp = Nothing
        Else
            If Value <> "" Then
                SQL = " SELECT * FROM member"
                SQL = SQL & " WHERE user_id = '" & MySqlHelper.EscapeString(Value) & "'"
                DtTmp = My_SELECT(myCon, SQL, WSREC.DBDir)
                If DtTmp.Rows.Count > 0 Then
                    If Not IsDBNull(DtTmp.Rows(0)("user_sign")) Then oSignByte = DtTmp.Rows(0)("user_sign")
                End If
                DtTmp = Nothing
            End If
        End If
        ' The bytes are turned into an image only after either lookup path has filled them.
        If Not oSignByte Is Nothing Then
            ImgResult = ImgLoad(oSignByte)
        End If

        Return ImgResult

    End Function

    '----------- EMR 서명 판독(EMRSIGN -----------'
    Public Function EMRSignRead(ByRef Sign As Byte()) As Boolean
        ' The bytes are decoded with the system default encoding. Only numeric text of at least
        ' ten characters is treated as a reference: the first four characters name the emrsign
        ' table and the text from the seventh character is the es_auto key, so "1234560042" reads
        ' es_auto 42 from emrsign1234.
        EMRSignRead = False

        Dim sSign As String = System.Text.Encoding.Default.GetString(Sign)

        If Len(sSign) >= 10 Then
            If IsNumeric(sSign) Then
                Dim sTable As String = "emrsign" & Strings.Left(sSign, 4)
                Dim sAuto As Double = Mid(sSign, 7)
                Dim SqlQuery As String = ""
                Dim DtTmp As DataTable

                SqlQuery = " SELECT es_sign FROM " & sTable & " "
                SqlQuery = SqlQuery & " WHERE es_auto = " & sAuto & " "

                DtTmp = My_SELECT(myCon, SqlQuery, WSREC.DBDir)

                If DtTmp.Rows.Count > 0 Then
                    ' Sign is ByRef, so on success the caller's array is replaced by the stored
                    ' signature bytes; on failure it is left as it was and False is returned.
                    Sign = DtTmp.Rows(0)("es_sign")
                    EMRSignRead = True
                End If
                DtTmp = Nothing

            End If
        End If
    End Function

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        UmuPrint(True)
    End Sub

    ''' <summary>
    ''' landscape comes from the print button (True) or the 세로출력 item (False); the header text
    ''' reflects the search options as they are at print time.
    ''' </summary>
    Public Sub UmuPrint(landscape As Boolean)

        Dim weIb As String = ""

        ' A blank user ID skips the check; otherwise aPrint must be "1".
        If Trim(CurrentUser.ID) <> "" And Trim(CurrentUser.aPrint) <> "1" Then
            Msg(CurrentUser.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Nothing is printed when the grid holds no data.
        If Spread.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then Exit Sub

        Dim Pt2 As String

        Select Case True
            Case optWeIbAll.Checked
                weIb = optWeIbAll.Text
            Case optWe.Checked
                weIb = optWe.Text
            Case optIb.Checked
                weIb = optIb.Text
        End Select

        ' Skips the two-character code so only the job name goes into the header; for the "전체"
        ' item this is the text after its leading spaces.
        Dim JobName As String = Trim(Strings.Mid(cmbJob.Text, 3))

        Pt2 = String.Format("★ {0}    ★ 작업구분: {1}    ★ 외래/입원: {2}    ★ 출력기간: {3:yyyy-MM-dd}  ~  {4:yyyy-MM-dd}", If(optAll.Checked, "전 체", "개 인 별"), JobName, weIb, dtpSymd.Value, dtpEymd.Value)

        Dim Sheet As FarPoint.Win.Spread.SheetView = Spread.Sheets(0)
        ' The User column is hidden only for the print call and shown again afterwards.
        Sheet.Columns("User").Visible = False

        clsSpreadPrint.SpreadEasyPrint(Spread, 0, "< PHYSICAL  THERAPY >", Pt2, "", "#Page: /p///pc", landscape, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Show, False)

        Sheet.Columns("User").Visible = True

    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click

        SaveExcel("PHYSICAL THERAPY", Spread, True)

    End Sub

    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown

        ' Enter on numeric text pads it to eight digits, looks up the name and moves focus to the
        ' start button; on empty text, focus stays in the box.
        If e.KeyCode = Keys.Enter Then
            If Trim(txtChart.Text) <> "" Then
                If IsNumeric(txtChart.Text) Then
                    txtChart.Text = Format(Val(txtChart.Text), "00000000")
                    Dim Chart = txtChart.Text
                    Call SuNameQuery(Chart)

                    btnStart.Focus()
                End If

            Else
                txtChart.Focus()
            End If
        End If
    End Sub

    Private Sub txtChart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtChart.KeyPress
        Call CheckNum(e)
    End Sub

    ''' <summary>
    ''' Pads the chart number on leaving the box, so a search on the typed value uses the
    ''' eight-digit form.
    ''' </summary>
    Private Sub txtChart_Leave(sender As Object, e As EventArgs) Handles txtChart.Leave
        If Trim(txtChart.Text) <> "" Then
            txtChart.Text = Format(Val(txtChart.Text), "00000000")
        End If
    End Sub

    ''' <summary>
    ''' Runs a search with Chk "2", which prints the result in landscape once loading ends.
    ''' </summary>
    Public Sub StartAndPrint()
        Call UmuStart("2")
    End Sub

    Private Sub ComboSet_Operator()
        ' Operators are members with user_bu '04' whose user_jungji is on or after the end date,
        ' so the list depends on the end date picker.
        Dim sDate As String = dtpEymd.Value.ToString("yyyyMMdd")
        Dim SelectedValue As String = CStr(csCombo.SelectedValue(cmbOper, 0))
        cmbOper.Items.Clear()

        Dim View As List(Of MemberModel) = MemberData.GetList("user_id, user_name", $"AND user_bu = '04' AND user_jungji >= '{sDate}' ORDER BY user_name")

        csCombo.ItemsAdd(cmbOper, "전체", "")
        View.ForEach(Sub(user) csCombo.ItemsAdd(cmbOper, $"{user.name}({user.id})", user.id))

        ' A blank previous selection, which VB's string comparison treats as equal to Nothing,
        ' selects the first item, "전체"; otherwise the previous operator is selected again by
        ' value.
        If SelectedValue = Nothing Then
            cmbOper.SelectedIndex = 0
        Else
            csCombo.SelectedValue(cmbOper, 0) = SelectedValue
        End If

    End Sub

    ''' <summary>
    ''' The operator list is rebuilt each time the combo gets focus, so a changed end date takes
    ''' effect before the user picks.
    ''' </summary>
    Private Sub cmbOper_Enter(sender As Object, e As EventArgs) Handles cmbOper.Enter

        ComboSet_Operator()

    End Sub

    Private Sub bBtn세로출력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn세로출력.ItemClick
        UmuPrint(False)
    End Sub

    Private Sub btn경과기록입력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn경과기록입력.ItemClick
        ' The Tag was set from the clicked row's column-0 tag in spr_CellClick, just before the
        ' popup opened.
        Dim GdRow = CType(e.Item.Tag, GdStruct)
        FormManager.ShowPtProgress(GdRow)
    End Sub

    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles Spread.CellClick
        With Spread.Sheets(0)

            ' A right click on a data cell hands that row's header record to the popup item and
            ' opens the popup at the cursor.
            If e.ColumnHeader = False AndAlso e.Button = MouseButtons.Right Then
                If .RowCount = 0 Then Exit Sub
                Dim GdRow = CType(.Cells(e.Row, 0).Tag, GdStruct)
                bBtn경과기록입력.Tag = GdRow
                popSpread.ShowPopup(Cursor.Position)
            ElseIf e.ColumnHeader = True Then
                If e.Button = MouseButtons.Left Then
                    ' Header sorting on 치료기간 works only when the Excel box was checked at the last
                    ' search.
                    If e.Column = .Columns("치료기간").Index AndAlso SortGubun = True Then
                        SpreadSort(Spread, e)
                    End If
                End If
            End If

        End With
    End Sub

End Class
