' Handles the form's date calendar, its daily note box and the save path for checked order rows.
' Changing the date or a filter option reloads the patient list, then runs either the batch query
' or the single-record load. Double-clicking a calendar cell sets the date picker, which leads
' into that same reload. Ch1Save groups checked rows by date and then by gd02 row, marks the
' detail tables through CheckUpdater, and recomputes the gd02 status flags from the monthly ch
' table. Save and NextSave run through Transaction only after an input-permission check, and
' queries are built by concatenation with most string values escaped by SqlText.
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports FarPoint.Win.Spread

Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Escapes a value for use inside single-quoted MySQL literals; Nothing becomes an empty
    ''' literal rather than raising.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    Private Sub ItRead(Chart As String, Ymd As String,
                          ByRef Ibymd As String, ByRef StartYmd As String, ByRef EndYmd As String,
                          Optional Gubun As String = "")
        ' GROUP_CONCAT ordered by start date descending, cut at the first comma, keeps only the
        ' row with the latest ch_startymd as "ibymd/start/end"; a missing end date becomes an
        ' empty third field, e.g. "20240101/20240105/".
        Dim SQL As String = " SELECT SUBSTRING_INDEX(GROUP_CONCAT(it_ibymd, '/', ch_startymd,'/', IFNULL(ch_endymd, '') ORDER BY ch_startymd DESC), ',', 1) AS data FROM it " &
                 " INNER JOIN ich " &
                 " ON it_chart = ch_chart AND it_ibymd = ch_ibymd " &
                 " WHERE ch_chart = '" & SqlText(Chart) & "' " &
                 "  AND ch_ibymd <= '" & SqlText(Ymd) & "' " &
                 "  AND ((ch_gubun = '0' AND ch_startymd <= '" & SqlText(Ymd) & "' ) OR (ch_startymd <= '" & SqlText(Ymd) & "' AND ch_endymd >= '" & SqlText(Ymd) & "' )) "

        ' Gubun "1" selects rows whose ch_jabo is '0'; any other value, including the default "",
        ' selects the rest.
        SQL = SQL & "  AND ch_jabo " & IIf(Gubun = "1", "= '0'", "<> '0'")

        Dim rsITC As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' With no match GROUP_CONCAT yields NULL, so the ByRef outputs keep whatever values the
        ' caller passed in.
        If rsITC.Rows.Count > 0 Then
            If Not IsDBNull(rsITC.Rows(0)(0)) Then
                Dim gdData = Split(rsITC.Rows(0)(0), "/")
                Ibymd = gdData(0)
                StartYmd = gdData(1)
                EndYmd = gdData(2)
            End If
        End If
        rsITC = Nothing
    End Sub
    Private Sub Dayjung(gdR As gdRecord)
        Dim SQL As String, JinChal() As String
        ' The record's jinchal list is comma-separated; more than one entry later turns on
        ' per-room headers.
        JinChal = Split(gdR.Jinchal, ",")
        ' An empty chart leaves txtDayJung untouched, while a non-empty chart clears it first so a
        ' failed query leaves it blank.
        If gdR.Chart = "" Then
        Else
            txtDayJung.Text = ""

            If Trim(WSREC.Setup60) = "J" Then
                ' The table is monthly, named by the first six characters of Ymd (yyyyMM), so Ymd
                ' must start with year and month.
                SQL = " SELECT jy_jinchal AS jinchal, jy_dup AS dup, jy_myung AS chamgo FROM jy" & Microsoft.VisualBasic.Left(gdR.Ymd, 6)
                SQL &= " WHERE jy_saup = '" & SqlText(gdR.Saup) & "' "
                SQL &= " AND jy_weibgu = '" & SqlText(gdR.Weibgu) & "' "
                SQL &= " AND jy_chart = '" & SqlText(gdR.Chart) & "' "
                SQL &= " AND jy_yuhyung = '" & SqlText(gdR.Yuhyung) & "' "
                ' When either site setting applies, rows are limited to the record's own rooms,
                ' with each room code escaped separately before joining.
                If Trim(UCase(WKSREC(gdR.Saup).kSetup10)) = "M" Or Trim(UCase(WKSREC(gdR.Saup).kSetup28)) = "Y" Then
                    SQL &= " AND jy_jinchal IN ('" & String.Join("','", Array.ConvertAll(JinChal, AddressOf SqlText)) & "') "
                End If
                SQL &= " AND jy_ymd = '" & SqlText(gdR.Ymd) & "' "
                SQL &= " AND jy_yscode = '' AND jy_myung <> '' "
                SQL &= " AND jy_dc <> '1'"
                SQL &= " AND jy_hcode = '' "
                SQL &= " AND jy_mcode = '' "
                SQL &= " AND jy_gu = '' "
            Else
                SQL = " SELECT jc_jinchal AS jinchal, jc_dup AS dup, jc_chamgo AS chamgo FROM jc" & Microsoft.VisualBasic.Left(gdR.Ymd, 6)
                SQL &= " WHERE jc_saup = '" & SqlText(gdR.Saup) & "' "
                SQL &= " AND jc_weibgu = '" & SqlText(gdR.Weibgu) & "' "
                SQL &= " AND jc_chart = '" & SqlText(gdR.Chart) & "' "
                SQL &= " AND jc_yuhyung = '" & SqlText(gdR.Yuhyung) & "' "
                If Trim(UCase(WKSREC(gdR.Saup).kSetup10)) = "M" Or Trim(UCase(WKSREC(gdR.Saup).kSetup28)) = "Y" Then
                    SQL &= " And jc_jinchal IN ('" & String.Join("','", Array.ConvertAll(JinChal, AddressOf SqlText)) & "') "
                End If
                SQL &= " AND jc_ymd = '" & SqlText(gdR.Ymd) & "' "
                SQL &= " AND jc_chgubun = '3' "
            End If
            SQL &= " ORDER BY dup ASC "

            Dim JC1 As DataTable
            Try
                JC1 = My_SELECT(myCon, SQL, WSREC.JinryoDir & gdR.Saup)
            Catch ex As Exception
                Msg(ex.Message, MessageBoxButtons.OK, 1, "")
                Exit Sub
            End Try
            Dim OldJinchal As String = ""
            If JC1.Rows.Count > 0 Then
                Dim strD As New Text.StringBuilder
                For Each mRow As DataRow In JC1.Rows
                    ' A header is written whenever the room differs from the previous row; because
                    ' rows are ordered by dup rather than room, one room can get more than one
                    ' header.
                    If UBound(JinChal) > 0 Then
                        If OldJinchal <> Trim(mRow("jinchal") & "") Then
                            If OldJinchal <> "" Then strD.AppendLine("")
                            OldJinchal = Trim(mRow("jinchal") & "")
                            strD.AppendLine("★ " & OldJinchal & " 진료실 증상내용 ★")
                        End If
                    End If
                    strD.AppendLine(Trim(mRow("chamgo") & ""))
                Next
                ' Removes the two characters of the trailing line break that the last AppendLine
                ' added.
                strD.Remove(strD.Length - 2, 2)
                txtDayJung.Text = strD.ToString
            Else
                txtDayJung.Text = ""
            End If
            JC1 = Nothing
        End If
    End Sub
    Private Sub ResetJinryoCheck(Ymd As String)
        Dim SQL As String
        ' Clears every set flag for the given date across all charts; the UPDATE runs only when at
        ' least one flagged row exists.
        SQL = "  IF EXISTS ( SELECT 1 FROM gd02 WHERE gd_ymd = '" & SqlText(Ymd) & "' AND gd_jinryochk = '1' ) THEN " &
              vbCrLf
        SQL = SQL & "  UPDATE gd02 SET gd_jinryochk = '0' WHERE gd_ymd = '" & SqlText(Ymd) & "' AND gd_jinryochk = '1'; " &
                    vbCrLf
        SQL = SQL & " END IF"
        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

    Private Sub SetJinryoCheck(gdR As gdRecord)
        Dim SQL As String
        SQL = " UPDATE gd02 SET "
        ' Flags the single visit identified by site, chart, date, weibgu and yuhyung; Ch1Save
        ' resets this flag to '0' when it saves.
        SQL = SQL & " gd_jinryochk='1' " &
              " WHERE gd_saup = '" & SqlText(gdR.Saup) & "' " &
              " AND gd_chart = '" & SqlText(gdR.Chart) & "' " &
              " AND gd_ymd = '" & SqlText(gdR.Ymd) & "' " &
              " AND gd_weibgu = '" & SqlText(gdR.Weibgu) & "' " &
              " AND gd_yuhyung = '" & SqlText(gdR.Yuhyung) & "' "
        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub
    Private Sub dtpTDBDate_ValueChanged(sender As Object, e As EventArgs) Handles DateYmdInput.ValueChanged
        ' Ensures the monthly ch table for the picked month exists before any query reads it.
        TableCreate(myCon, "support", WSREC.DBDir, "ch" & Format(DateYmdInput.Value, "yyyyMM"))

        If FormLoadChk = True Then
            ' Batch mode is left on a date change: the list is cleared and rebuilt, and Batch is
            ' turned off before the reload below.
            If Batch = True Then
                ListGdData.Clear()
                Init()
                Batch = False
            End If
            If ListGdData.Count = 0 Then Init()
            ' The calendar grid is rebuilt for the new month before the list and data reload.
            Makecal_Dic(CalendarSheet.Sheets(0), DateYmdInput.Value)
            ListLoad()
            If Batch = True Then
                chQuery()
            Else
                DataLoad()
            End If
        End If
    End Sub

    Private Sub optAll_Click(sender As Object, e As EventArgs) Handles optHyang.Click, optAll.Click, optNormal.Click, optMa.Click
        ListLoad()
        If Batch = True Then
            chQuery()
        Else
            DataLoad()
        End If
    End Sub

    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        ' FormLoadChk keeps ListLoad from running while controls are still being filled during
        ' form load.
        If FormLoadChk = True Then ListLoad()
    End Sub

    Private Sub cmbBD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBD.SelectedIndexChanged
        If FormLoadChk = True Then ListLoad()
    End Sub

    Private Sub cmbJin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJin.SelectedIndexChanged
        If FormLoadChk = True Then ListLoad()
    End Sub

    Private Sub PaintCalendarChecks(gdChart As String, DateYmd As Date)
        Dim rsYak As DataTable
        Dim SQL As String

        If gdChart = "" Then
        Else
            ' Builds a fixed six-week grid: StartDate is the Sunday on or before the 1st, and
            ' EndDate adds 41 days for 42 cells. For example, a month starting on a Wednesday
            ' (Weekday 4) begins the grid three days earlier.
            Dim BaseDate As Date = CDate(Format(DateYmd, "yyyy-MM-01"))
            Dim StartDate As Date = BaseDate.AddDays(-Weekday(BaseDate, vbSunday) + 1)
            Dim EndDate As Date = StartDate.AddDays(41)
            Dim CalArr(1) As Integer
            Makecal_Dic(CalendarSheet.Sheets(0), DateYmdInput.Value)
            With CalendarSheet.Sheets(0)
                ' The sheet Tag, filled by Makecal_Dic, maps yyyyMMdd to the {row, column} of that
                ' day's cell.
                Dim Dic As Dictionary(Of String, Integer()) = CalendarSheet.Sheets(0).Tag

                SQL = "SELECT gd_ymd, gd_chk, gd_yakgubun FROM gd02 "
                SQL &= " WHERE gd_chart = '" & SqlText(gdChart) & "' "
                SQL &= " AND gd_gubun = '02' "
                SQL &= " AND gd_ymd >= '" & Format(StartDate, "yyyyMMdd") & "' "
                SQL &= " AND gd_ymd <= '" & Format(EndDate, "yyyyMMdd") & "' "
                SQL &= " AND gd_dc <> '1' "
                rsYak = My_SELECT(myCon, SQL, WSREC.DBDir)
                If rsYak.Rows.Count > 0 Then
                    For Each DR As DataRow In rsYak.Rows
                        Dim CellYmd As String = Trim(DR(0) & "")
                        If Dic.TryGetValue(CellYmd, CalArr) Then
                            ' Only the month digits are compared; this is enough because a 42-day
                            ' window never reaches the same month of another year. Days in the
                            ' shown month get stronger colours than spill-over days, green when
                            ' gd_chk is '1' and grey otherwise.
                            If Format(DateYmd, "MM") = Mid(CellYmd, 5, 2) Then
                                .Cells(CalArr(0), CalArr(1)).BackColor = IIf(Trim(DR(1) & "") = "1", Color.FromArgb(192, 255, 192), Color.FromArgb(192, 192, 192))
                            Else
                                .Cells(CalArr(0), CalArr(1)).BackColor = IIf(Trim(DR(1) & "") = "1", Color.FromArgb(220, 255, 220), Color.FromArgb(220, 220, 220))
                            End If
                        End If
                    Next
                End If
                rsYak = Nothing
                ' The picker's date is painted last so its pink overrides any check colour.
                If Dic.TryGetValue(Format(DateYmdInput.Value, "yyyyMMdd"), CalArr) Then
                    .Cells(CalArr(0), CalArr(1)).BackColor = Color.FromArgb(255, 192, 255)
                End If
            End With
        End If
    End Sub

    Private Sub sprCal_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles CalendarSheet.CellDoubleClick
        ' Each day spans two columns; a double-click on the even column is moved to the odd one
        ' holding the Date tag, e.g. column 4 becomes 5.
        Dim Col As Integer = IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column)
        Dim kSS As SheetView = CalendarSheet.Sheets(0)
        e.Cancel = True
        kSS.SetActiveCell(kSS.ActiveRowIndex, Col)
        With CalendarSheet.Sheets(0)
            If TypeOf .Cells(.ActiveRowIndex, Col).Tag Is Date Then
                ' Setting the picker raises its ValueChanged handler, which reloads the list and
                ' data for that date.
                DateYmdInput.Value = CDate(.Cells(.ActiveRowIndex, Col).Tag)
            End If
        End With
    End Sub

    Public Sub Ch1Save(Optional AllCheck As Boolean = False, Optional HyangSave As Boolean = False, Optional DrugSave As Boolean = False, Optional DCOUTSave As Integer = 0)
        If ListGdData.Count = 0 Then Exit Sub
        ' Only lists whose first record has Gubun "02" take the grouped gd02 path; the others
        ' update each checked row through chBuUpdate.
        Dim ChkTF As Boolean = IIf(ListGdData(0).Gubun = "02", True, False)
        Dim NowDate As DateTime = Date.Now
        Dim kSS As SheetView = sprOrder.Sheets(0)
        Dim SQL As String
        Dim IX As Integer
        Dim o = GetListChR(sprOrder.Sheets(0), AllCheck, False)
        If ChkTF Then
            Dim group = o.GroupBy(Function(t) t.[Date]).OrderBy(Function(t) t.Key)
            BarShow(sprOrder, "저장 준비 중...")
            For Each gr In group
                For Each item In gr.GroupBy(Function(t) t.gdAuto)
                    Dim gdR As chYakgukRecord = item.ElementAtOrDefault(0)
                    Dim SChk As Boolean = False
                    Dim jyAuto As New List(Of String) : jyAuto.Clear()
                    Dim chAuto As New List(Of String) : chAuto.Clear()

                    For Each nr In item
                        ' With DCOUTSave = 1, only rows that are discounted or have OutAge 2 stay
                        ' checked.
                        If DCOUTSave = 1 AndAlso Not (nr.Discount = "1" Or nr.OutAge = 2) Then nr.MyCheck = "0"
                        If HyangSave Or DrugSave Then
                            ' In the restricted save modes, psyMedi "0" rows are always dropped;
                            ' "1" rows are kept only with HyangSave, and "2" rows only with
                            ' DrugSave.
                            Select Case nr.psyMedi
                                Case "0"
                                    nr.MyCheck = "0"
                                Case "1"
                                    If HyangSave = False Then nr.MyCheck = "0"
                                Case "2"
                                    If DrugSave = False Then nr.MyCheck = "0"
                            End Select
                        End If
                        If nr.MyCheck <> "0" Then
                            If nr.ysCode <> "" Then
                                SChk = True
                                jyAuto.Add(nr.jyAuto)
                                chAuto.Add(nr.Auto)
                            End If
                        End If
                    Next
                    Dim Memo As String = ""
                    Dim bChamgo As Boolean = False
                    If Not Batch Then Memo = txtMemo.Text
                    ' A group with nothing to save is skipped unless it belongs to the picker's
                    ' date; in that case the memo is written and the status flags are still
                    ' recomputed.
                    If Not SChk Then
                        If gr.Key <> Format(DateYmdInput.Value, "yyyyMMdd") Then Continue For
                        bChamgo = True
                    Else
                        ' The detail rows are marked before the gd02 update so the EXISTS checks
                        ' below already see the new ch_chk values.
                        If jyAuto.Count > 0 Then Call New CheckUpdater(Nothing).UpdateJyCheck("Y", gdR, Join(jyAuto.ToArray, ","))
                        If chAuto.Count > 0 Then Call New CheckUpdater(Nothing).UpdateChCheck("1", gdR, Join(chAuto.ToArray, ","))
                    End If
                    SQL = " UPDATE gd02, "
                    ' The derived table sets @chk when any active ch row of this gd02 row is
                    ' checked and @nchk when any is unchecked. Cancelled rows count as active only
                    ' with outage 3 and joje 1.
                    SQL = SQL & " (SELECT @chk:= EXISTS(SELECT 1 FROM ch" & Mid(gdR.[Date], 1, 6) & " WHERE ch_gdauto = " & item.Key & " AND ch_gubun = '02' AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = '3' AND ch_joje = '1')) AND ch_chk = '1') ," & vbCrLf &
                                "@nchk:=EXISTS(SELECT 1 FROM ch" & Mid(gdR.[Date], 1, 6) & " WHERE ch_gdauto = " & item.Key & " AND ch_gubun = '02' AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = '3' AND ch_joje = '1')) AND ch_chk <> '1')) t"
                    SQL = SQL & " SET "
                    SQL = SQL & " gd_joje =  (CASE WHEN @chk = 1 THEN '1' ELSE gd_joje END), "
                    SQL = SQL & " gd_chk =   (CASE WHEN @chk = 1 THEN '1' ELSE '0' END) , "
                    ' For example, with two checked rows and one unchecked, @chk = 1 and @nchk = 1
                    ' give gd_okchk '1'. If all are checked it is '2', and with none checked
                    ' gd_chk and gd_okchk are '0' while gd_joje keeps its old value.
                    SQL = SQL & " gd_okchk = (CASE WHEN @chk = 1 AND @nchk = 1 THEN '1' " & vbCrLf &
                                " WHEN @chk = 1 AND @nchk = 0 THEN '2' " & vbCrLf &
                                " ELSE '0' END ), "
                    SQL = SQL & " gd_cymd = '" & Format(NowDate, "yyyyMMdd") & "', "
                    SQL = SQL & " gd_ctime = '" & Format(NowDate, "HHmmss") & "', "
                    SQL = SQL & " gd_cusername = '" & SqlText(jUsrR.ID) & "', "
                    If bChamgo Then SQL = SQL & " gd_chamgo = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Memo) & "', "
                    SQL = SQL & " gd_jinryochk = '0' "
                    SQL = SQL & " WHERE gd_auto = '" & item.Key & "'"
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)

                    BarValue(1, 1, Format(Format(Val(gr.Key), "0000년 00월 00일"), "") & " `" & gdR.GdSuname & "`님의 데이터를 저장하였습니다.")
                Next
                IX += 1
                BarValue(IX, group.Count, Format(Val(gr.Key), "0000년 00월 00일 데이터 저장 완료"))
            Next
            BarDispose()
            ' Clears the session variables used by the updates above so later statements on this
            ' connection do not see stale values.
            SQL = " SELECT @chk:=null, @nchk:=null"
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
            ' Refreshes the order sheet for the picker's date after all groups are saved.
            DrugJojelist_Setting(sprOrder.Sheets(0), Format(DateYmdInput.Value, "yyyyMMdd"), False, "02")
        Else
            For Each chR As chYakgukRecord In o
                If chR.MyCheck = "1" Then
                    chBuUpdate(chR.MyCheck, chR.[Date], jUsrR.ID, chR.Auto)
                End If
            Next
        End If
        ' Reloads through the batch query or the single-record load, matching how the form is
        ' currently showing data.
        If Batch = True Then
            chQuery()
        Else
            DataLoad()
        End If
    End Sub


    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' NextSave runs only when the list has rows and the user holds input permission, inside a
        ' Transaction on myCon.
        If ListGdData.Count = 0 Then Exit Sub
        If Trim(jUsrR.aInsert) <> "1" Then
            Msg(jUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Transaction(myCon, AddressOf NextSave)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Trim(jUsrR.aInsert) <> "1" Then
            Msg(jUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Save itself does not check for an empty list; Ch1Save returns early in that case.
        Transaction(myCon, AddressOf Save)
    End Sub
    Private Sub Save()
        ButtonEnabled(False)
        Ch1Save()
        Dim txtB1 As DevComponents.DotNetBar.Controls.TextBoxX = txtWeDayhap
        Dim txtB2 As DevComponents.DotNetBar.Controls.TextBoxX = txtWeMonhap
        Dim txtB3 As DevComponents.DotNetBar.Controls.TextBoxX = txtIbDayhap
        Dim txtB4 As DevComponents.DotNetBar.Controls.TextBoxX = txtIbMonhap
        ' Recounts the day and month totals for gd02 on the picked date into the four boxes, then
        ' assigns them back in case InwonCount replaced them.
        InwonCount(txtB1, txtB2, txtB3, txtB4, "gd02", DateYmdInput.Value, "")
        txtIbMonhap = txtB4
        txtIbDayhap = txtB3
        txtWeMonhap = txtB2
        txtWeDayhap = txtB1
        ' Buttons stay disabled from the start of the save until the list reload has finished.
        ListLoad()
        ButtonEnabled(True)
    End Sub
End Class
