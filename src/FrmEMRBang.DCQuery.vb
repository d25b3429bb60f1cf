Imports Newtonsoft.Json
Imports DevExpress.XtraEditors
Imports System.Math
Imports cspCalculateStructure
Imports FarPoint.Win.Spread
Imports GrapeCity.Win

Imports cspModCommon
Imports System.Data.Common
Imports System.Security.Policy
Imports DevComponents.DotNetBar
Imports cspControls
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread.Model


Partial Public Class FrmEMRBang
    Inherits OfficeForm

#Region " DC Query "
    ''' <summary>
    ''' Loads sheet 2 of sprHis with the chart's rows for one day that have ch_gubun '05' and ch_dc
    ''' '1'. The filters come from ChartData, so Saup, Weibgu, Yuhyung and Jinchal must already be
    ''' set when this runs.
    ''' </summary>
    Private Sub DCQuery(Chart As String, Ymd As String)
        Dim Query As String = ""
        Dim dt As DataTable = Nothing
        ' An empty Ymd is handed to JupYmd with the date picker before any use, because the table
        ' name and the ch_ymd filter below both depend on it.
        If Ymd = "" Then
            Call JupYmd(dtpTDBDate, Ymd)
        End If

        Call TableChk(Ymd)

        If Chart = "" Then
            Chart = txtChartNum.Text
        End If

        lblJumin.Text = ""
        If ChartData.birthDay <> "" Then
            lblJumin.Text = "( " & Format(Val(ChartData.birthDay), "0000-00-00") & " )"
        End If

        Try
            ' Each month has its own table, named "ch" followed by the first six characters of Ymd
            ' (yyyyMM). A Ymd shorter than six characters gives a wrong table name.
            Query = " SELECT * FROM ch" & Strings.Left(Ymd, 6) & ""
            Query = Query & " WHERE ch_saup = '" & ChartData.Saup & "' "
            Query = Query & " AND ch_weibgu = '" & ChartData.Weibgu & "' "
            Query = Query & " AND ch_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
            Query = Query & " AND ch_yuhyung = '" & ChartData.Yuhyung & "' "
            Query = Query & " AND ch_jinchal = '" & ChartData.Jinchal & "' "
            Query = Query & " AND ch_ymd = '" & Ymd & "' "
            Query = Query & " AND ch_gubun = '05' "
            Query = Query & " AND ch_dc = '1' "
            ' Rows are sorted by ch_dup1 and then ch_dup, so the sheet rows come out in that
            ' order.
            Query = Query & " ORDER BY ch_dup1 ASC, ch_dup ASC "
            dt = My_SELECT(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        Dim Cnt As Integer = 0
        With sprHis.Sheets(2)
            ' The row count is set before the empty check, so an empty result still clears the old
            ' rows from the sheet.
            .RowCount = dt.Rows.Count

            Cnt = 0
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            For Each dRow As DataRow In dt.Rows
                .Cells(Cnt, 0).Value = Trim(dRow.Item("ch_yscode") & "")
                .Cells(Cnt, 1).Value = Trim(dRow.Item("ch_yongbup") & "")
                .Cells(Cnt, 2).Value = Trim(dRow.Item("ch_myung") & "")

                ' The sub code in column 3 is filled only when ChartData.Gubun is "01". For other
                ' Gubun values that cell keeps what it had.
                If ChartData.Gubun = "01" Then
                    If String.IsNullOrEmpty(dRow.Item("ch_subcode") & "") = False Then
                        .Cells(Cnt, 3).Value = dRow.Item("ch_subcode") & ""
                    End If
                End If

                If String.IsNullOrEmpty(dRow.Item("ch_ilto") & "") = False Then
                    .Cells(Cnt, 4).Value = dRow.Item("ch_ilto") & ""
                End If

                If String.IsNullOrEmpty(dRow.Item("ch_haesu") & "") = False Then
                    .Cells(Cnt, 5).Value = dRow.Item("ch_haesu") & ""
                End If

                If String.IsNullOrEmpty(dRow.Item("ch_chongto") & "") = False Then
                    .Cells(Cnt, 6).Value = dRow.Item("ch_chongto") & ""
                End If

                If String.IsNullOrEmpty(dRow.Item("ch_chamgo") & "") = False Then
                    .Cells(Cnt, 7).Value = Trim(dRow.Item("ch_chamgo") & "")
                End If

                If String.IsNullOrEmpty(dRow.Item("ch_username") & "") = False Then
                    .Cells(Cnt, 8).Value = dRow.Item("ch_username") & ""
                End If

                If String.IsNullOrEmpty(dRow("ch_dup1")) = False Then
                    .Cells(Cnt, 9).Value = dRow("ch_dup1")
                End If

                If String.IsNullOrEmpty(dRow("ch_auto")) = False Then
                    .Cells(Cnt, 10).Value = Trim(dRow("ch_auto"))
                End If
                If String.IsNullOrEmpty(dRow("ch_jyauto")) = False Then
                    .Cells(Cnt, 11).Value = Trim(dRow("ch_jyauto"))
                End If

                ' An empty ch_mcodegubun leaves the row colour as it is. "M" and "J" pass their
                ' own code to ColorFont, matched without regard to case. Any other non-empty value
                ' passes "G".
                If String.IsNullOrEmpty(dRow.Item("ch_mcodegubun") & "") = False Then
                    Dim sMcodegubun As String = dRow("ch_mcodegubun") & ""

                    If UCase(sMcodegubun) = "M" Then
                        Call ColorFont(Cnt, "M")
                    ElseIf UCase(sMcodegubun) = "J" Then
                        Call ColorFont(Cnt, "J")
                    Else
                        Call ColorFont(Cnt, "G")
                    End If
                End If

                Cnt = Cnt + 1
            Next
        End With
        dt = Nothing
    End Sub
#End Region

#Region " DD Chk "
    ''' <summary>
    ''' Colours the calendar cells for days on which this chart has a gd05 entry with gd_dc not '1'.
    ''' Then it marks the date picker's day on top of that.
    ''' </summary>
    Private Sub DDChk(DateYmd As Date)
        Dim tmpChart As String = txtChartNum.Text

        If tmpChart = "" Then Exit Sub

        Dim dt As DataTable = Nothing
        Dim Sql As String = ""
        ' The query covers a fixed 42-day window (6 weeks × 7) that starts on the Sunday on or
        ' before the first of the month. For example, if the first falls on a Wednesday, Weekday
        ' returns 4, so weekday_idx is 3 and firstTarget is three days earlier.
        Dim FirstDayOfMonth As Date = Format(DateYmd, "yyyy-MM-01")
        Dim weekday_idx = Weekday(FirstDayOfMonth, FirstDayOfWeek.Sunday) - 1
        Dim firstTarget As Date = FirstDayOfMonth.AddDays(-weekday_idx)
        Dim lastTarget As Date = firstTarget.AddDays(41)
        Dim RowColumn(1) As Integer

        ' The calendar is rebuilt from dtpTDBDate.Value, not from DateYmd. Its Tag is then read as
        ' a map from yyyyMMdd text to a {row, column} pair.
        Call Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)

        Dim CalSheet As SheetView = sprCal.ActiveSheet
        Dim map As Dictionary(Of String, Integer()) = sprCal.Sheets(0).Tag

        Sql = " SELECT gd_ymd, gd_chk FROM gd05 WHERE gd_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tmpChart) & "' "
        Sql = Sql & " AND gd_gubun = '05' "
        Sql = Sql & " AND gd_ymd >= '" & Format(firstTarget, "yyyyMMdd") & "' "
        Sql = Sql & " AND gd_ymd <= '" & Format(lastTarget, "yyyyMMdd") & "' "
        Sql = Sql & " AND gd_dc <> '1' "
        Sql = Sql & " ORDER BY gd_ymd ASC "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each dRow As DataRow In dt.Rows
                Dim iYmd2 As String = Trim(dRow.Item(0) & "")

                If map.TryGetValue(iYmd2, RowColumn) Then
                    ' Days in DateYmd's own month get the stronger colour: green when gd_chk is
                    ' '1', otherwise gray. Days from the next or previous month, shown at the grid
                    ' edges, get the paler version.
                    If Format(DateYmd, "MM") = Mid(iYmd2, 5, 2) Then
                        CalSheet.Cells(RowColumn(0), RowColumn(1)).BackColor =
                    IIf(Trim(dRow.Item(1) & "") = "1", Color.FromArgb(192, 255, 192), Color.FromArgb(192, 192, 192))
                    Else
                        CalSheet.Cells(RowColumn(0), RowColumn(1)).BackColor =
                        IIf(Trim(dRow.Item(1) & "") = "1", Color.FromArgb(220, 255, 220), Color.FromArgb(220, 220, 220))
                    End If
                End If
            Next
        End If

        dt = Nothing

        ' This is applied after the loop, so the selected day's pink always overrides any gd05
        ' colour on that cell.
        If map.TryGetValue(Format(dtpTDBDate.Value, "yyyyMMdd"), RowColumn) Then
            CalSheet.Cells(RowColumn(0), RowColumn(1)).BackColor = Color.FromArgb(255, 192, 255)
        End If

        CalSheet = Nothing
    End Sub
#End Region

#Region " Delete Query "
    ''' <summary>
    ''' Deletes the chart's entries for the picker's date in two steps: first the monthly ch table,
    ''' then gd05. After that it resets the whole form through Init.
    ''' </summary>
    Private Sub DeleteQuery()
        Dim Query As String = ""
        Dim Query2 As String = ""
        Dim Query4 As String = ""

        Dim tmpChart As String = txtChartNum.Text
        Dim tmpYuhyung As String = Strings.Left(cmbYuhyung.Text, 2)

        Dim ans As String = Msg("삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")

        If ans = DialogResult.Cancel Then
            Exit Sub
        End If

        ' Jinchal is the first two characters of the combo, made two digits. For example "3 "
        ' gives Val 3, which becomes "03". The blank check that follows runs on the raw text,
        ' because an empty combo would already have been turned into "00" here.
        ChartData.Jinchal = Format(Val(Strings.Left(cmbJinchal.Text, 2)), "00")
        If Trim(Strings.Left(cmbJinchal.Text, 2)) = "" Then
            Msg("진료실을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            cmbJinchal.Focus()
            Exit Sub
        End If

        Call JupYmd(dtpTDBDate, Query2)

        Try
            ' The ch rows are deleted first. If this delete fails, the method exits, so the gd05
            ' row is kept and Init is not called.
            Query4 = " DELETE FROM ch" & Strings.Left(Query2, 6) & " "
            Query4 = Query4 & " WHERE ch_ymd = '" & Query2 & "' "
            Query4 = Query4 & " AND ch_saup = '" & ChartData.Saup & "' "
            Query4 = Query4 & " AND ch_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tmpChart) & "' "
            Query4 = Query4 & " AND ch_yuhyung = '" & tmpYuhyung & "' "
            Query4 = Query4 & " AND ch_gubun = '05' "
            Query4 = Query4 & " AND ch_jinchal = '" & ChartData.Jinchal & "' "
            My_EXECUTE(myCon, Query4, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Query4, True)
            Exit Sub
        End Try

        Try
            Query = " DELETE FROM gd05"
            Query = Query & " WHERE gd_saup = '" & ChartData.Saup & "' "
            Query = Query & " AND gd_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tmpChart) & "' "
            Query = Query & " AND gd_yuhyung = '" & tmpYuhyung & "' "
            Query = Query & " AND gd_jinchal = '" & ChartData.Jinchal & "' "
            Query = Query & " AND gd_gubun = '05'"
            Query = Query & " AND gd_ymd = '" & Query2 & "' "
            My_EXECUTE(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        Call Init()
    End Sub
#End Region

#Region " GdInit "
    ''' <summary>
    ''' Resets ChartData: the listed text fields become empty strings and Auto becomes 0. Init
    ''' relies on this before it sets Gubun again.
    ''' </summary>
    Private Sub GdInit()
        With ChartData
            .Auto = 0
            .birthDay = ""
            .bsCode = ""
            .Chamgo = ""
            .Chart = ""
            .ErChk = ""
            .Gubun = ""
            .Gumymd = ""
            .Jinchal = ""
            .Jumin = ""
            .JupTime = ""
            .Jupymd = ""
            .Juso = ""
            .Nai = ""
            .Post = ""
            .Saup = ""
            .SebuGubun = ""
            .Sex = ""
            .snChk = ""
            .spChk = ""
            .Suname = ""
            .TeChk = ""
            .Tel = ""
            .Time = ""
            .Weibgu = ""
            .Ymd = ""
            .Yuhyung = ""
            .XrayNO = ""
        End With
    End Sub
#End Region

#Region " Gumsa WJCH Query "
    ''' <summary>
    ''' Fills the form from ChartData for the selected patient. It needs ChartData.Chart, Ymd and
    ''' Jinchal to be set beforehand.
    ''' </summary>
    Public Sub GumsaWJCHQuery()
        Dim dt As DataTable = Nothing
        Dim sQuery As String = ""
        Dim sIbsaYmd As String = ""

        Dim sHpTel As String = ""
        Dim sChamgo As String = ""
        Dim sRtf As String = ""

        If ChartData.Chart = "" Then
            Exit Sub
        End If

        ' For Weibgu "1", a failed IbChk only shows a warning with the discharge date that IbChk
        ' returned. Loading continues either way.
        If ChartData.Weibgu = "1" Then
            If IbChk(sIbsaYmd) = False Then
                Msg(Format(Val(sIbsaYmd), "0000년 00월 00일") _
                    & "에 이미 퇴원했거나 입퇴원 미등록 환자입니다.!!!", MessageBoxButtons.OK, 1, "")
            End If
        End If

        If ChartData.Jinchal <> "" Then
            Call JinchalQuery(ChartData.Jinchal, ChartData.Ymd)
        End If

        txtMemo.Text = ChartData.Chamgo
        txtChartNum.Text = ChartData.Chart
        If ChartData.Sex = "F" Then
            txtSex.Text = "여"
        ElseIf ChartData.Sex = "M" Then
            txtSex.Text = "남"
        End If

        ' Codes "01" and "04" both show as the 04 entry. Any code not listed leaves cmbYuhyung's
        ' text as it was.
        Select Case ChartData.Yuhyung
            Case "01", "04"
                cmbYuhyung.Text = "04  보 험"
            Case "05"
                cmbYuhyung.Text = "05  급 여"
            Case "06"
                cmbYuhyung.Text = "06  일 반"
            Case "07"
                cmbYuhyung.Text = "07  자 보"
            Case "08"
                cmbYuhyung.Text = "08  산 재"
            Case "09"
                cmbYuhyung.Text = "09  100%"
        End Select

        txtSuname.Text = ChartData.Suname

        sQuery = " SELECT wj_tel, wj_hptel, wj_post, wj_bunji, wj_juso, wj_chamgo, wj_birthday, wj_xray, wj_enctype, wj_rtf "
        sQuery = sQuery & " FROM wj "
        sQuery = sQuery & " WHERE wj_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ChartData.Chart) & "' "
        dt = My_SELECT(myCon, sQuery, WSREC.DBDir)

        ' Only the first wj row for the chart is used. When none exists, Tel, Post, birthDay, Juso
        ' and XrayNO keep their earlier ChartData values.
        If dt.Rows.Count > 0 Then
            ChartData.Tel = Trim(dt.Rows(0).Item("wj_tel") & "")
            sHpTel = Trim(dt.Rows(0).Item("wj_hptel") & "")
            ChartData.Post = Trim(dt.Rows(0).Item("wj_post") & "")
            sChamgo = Trim(dt.Rows(0).Item("wj_chamgo") & "")
            ChartData.birthDay = Trim(dt.Rows(0).Item("wj_birthday") & "")

            ChartData.Juso = Trim(dt.Rows(0).Item("wj_juso") & "")
            ChartData.XrayNO = Trim(dt.Rows(0).Item("wj_xray") & "")
            sRtf = Trim(dt.Rows(0).Item("wj_rtf") & "")
        End If

        dt = Nothing

        txtTel.Text = ChartData.Tel
        txtHpTel.Text = sHpTel
        txtJuso.Text = ChartData.Juso

        Call TkiSetting(txtTki, sChamgo, sRtf)

        txtMemo.Text = ChartData.Chamgo

        txtXray.Text = ChartData.XrayNO
        txtNai.Text = AgeCalculate2(ChartData.Ymd, ChartData.birthDay)

        Call Jujung(ChartData.Chart, txtJujung, txtWardMemo, False, True)
        Call Dayjung()

        Call SkQuery(sprSk, ChartData, ChartData.Ymd, False)

        ' The calendar colouring and the claim check on cmdSave and cmdNext run only when ChQuery
        ' returns True.
        If ChQuery(ChartData.Chart, ChartData.Ymd) = True Then
            Call ChamgoQuery()

            Call DDChk(dtpTDBDate.Value)

            Call CheckedClaim(New List(Of Control) From {
                cmdSave, cmdNext}, bUsrR, ChartData.Ymd, ChartData.Chart, ChartData.Saup, ChartData.Weibgu)
        End If

    End Sub
#End Region

#Region " Ib ChK "
    ''' <summary>
    ''' Returns False when the latest admission on or before ChartData.Ymd has a discharge date
    ''' earlier than Ymd. In that case the discharge date is written to Teymd. A failed query also
    ''' returns False, but leaves Teymd as it was.
    ''' </summary>
    Public Function IbChk(ByRef Teymd As String) As Boolean
        Dim dt As DataTable = Nothing
        Dim dt2 As DataTable = Nothing
        Dim Sql As String = ""
        Try
            Sql = " SELECT it_ibymd FROM it "
            Sql = Sql & " WHERE it_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ChartData.Chart) & "' "
            Sql = Sql & " AND it_ibymd <= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ChartData.Ymd) & "' "
            Sql = Sql & " ORDER BY it_ibymd DESC "
            dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return False
        End Try
        ' With no admission on or before Ymd, the result is True. So a chart that was never
        ' admitted passes this check.
        If dt.Rows.Count > 0 Then
            Dim iYmd As String = dt.Rows(0)(0) & ""
            Try
                Sql = " SELECT it_teymd FROM it "
                Sql = Sql & " WHERE it_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ChartData.Chart) & "' "
                Sql = Sql & " AND it_ibymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(iYmd) & "' "
                Sql = Sql & " AND it_teymd <> '' "
                ' The comparison is strict. A discharge dated the same day as Ymd still counts as
                ' admitted and returns True.
                Sql = Sql & " AND it_teymd < '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ChartData.Ymd) & "' "
                dt2 = My_SELECT(myCon, Sql, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(Sql, True)
                Return False
            End Try
            If dt2.Rows.Count > 0 Then
                IbChk = False
                Teymd = Trim(dt2.Rows(0)(0) & "")
            Else
                IbChk = True
            End If
            dt2 = Nothing
        Else
            IbChk = True
        End If

        dt = Nothing
    End Function
#End Region

#Region " Init Setting "
    ''' <summary>
    ''' Returns the form to its empty state. The order matters: ChartData is cleared first, then the
    ''' controls, the counts, the calendar, the sheets and the patient list. After that Gubun is set
    ''' to "05" for the table update below.
    ''' </summary>
    Private Sub Init()
        Call GdInit()

        cmdSave.Enabled = True
        cmdNext.Enabled = True

        lblJumin.Text = ""
        txtChartNum.Text = ""
        txtSuname.Text = ""
        txtNai.Text = ""
        txtSex.Text = ""
        txtTel.Text = ""
        txtHpTel.Text = ""
        txtJuso.Text = ""
        txtMemo.Text = ""
        txtTki.Text = ""
        txtJujung.Text = ""
        txtDayJung.Text = ""
        txtXray.Text = ""
        txtWardMemo.Text = ""
        ltxtBsCode.Text = ""
        BtnPastMemo1.Clear()
        InfoSet(sprPState.Sheets(0), "환자정보") = ""
        InfoSet(sprPState.Sheets(0), "낙상") = ""
        InfoSet(sprPState.Sheets(0), "욕창") = ""
        InfoSet(sprPState.Sheets(0), "통증") = ""
        InfoSet(sprPState.Sheets(0), "MMSE") = ""
        InfoSet(sprPState.Sheets(0), "GDS") = ""
        InfoSet(sprPState.Sheets(0), "CDR") = ""
        cmbYuhyung.Items.Clear()

        Dim tmpGubun As String = Strings.Left(cmbGubun.Text, 2)

        ' The Gubun passed here is the first two characters of cmbGubun, not ChartData.Gubun.
        ' ChartData.Gubun is empty at this point because GdInit has just cleared it.
        Call InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd05", dtpTDBDate.Value, tmpGubun)

        Call Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)

        With sprSk.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 200
            .SetActiveCell(0, 0)
        End With

        For I As Integer = 0 To 2
            With sprHis.Sheets(I)
                If .RowCount > 0 Then
                    .RemoveRows(0, .RowCount)
                End If
                .SetActiveCell(0, 0)
            End With
        Next

        ' Each history sheet is emptied and then given a fixed number of blank rows. DCQuery later
        ' sets sheet 2's row count to its own result size.
        sprHis.Sheets(0).RowCount = 200
        sprHis.Sheets(1).RowCount = 1000
        sprHis.Sheets(2).RowCount = 500
        sprHis.ActiveSheetIndex = 0

        PatientList1.Clear()

        Call BEEPCHECK(Me, cmbBeep, dtpTDBDate, PatientList1.Sv.FpSpread, bUsrR, "gd", "05")
        Dim tmpQuery As String = ""

        ' Gubun must be set before the UPDATE, because it makes the table name gd05. The update
        ' removes today's gd_jinryochk '1' mark that JinryoChkQuery sets, so no chart stays
        ' marked.
        ChartData.Gubun = "05"
        Try
            tmpQuery = " UPDATE gd" & ChartData.Gubun & " SET "
            tmpQuery = tmpQuery & " gd_jinryochk = '0' "
            tmpQuery = tmpQuery & " WHERE gd_gubun = '" & ChartData.Gubun & "' "
            tmpQuery = tmpQuery & " AND gd_ymd = '" & Format(dtpTDBDate.Value, "yyyyMMdd") & "' "
            tmpQuery = tmpQuery & " AND gd_jinryochk = '1' "
            tmpQuery = tmpQuery & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, tmpQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(tmpQuery, True)
            ' If the update fails, clientSetupRead and PatientInfoFormClose are skipped.
            Exit Sub
        End Try

        Call clientSetupRead("0002", "126")

        Call PatientInfoFormClose()
    End Sub
#End Region

End Class
