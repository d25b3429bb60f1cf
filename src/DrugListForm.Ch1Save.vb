' Reloads a patient's record for the chosen date, reloads the list and detail grids when date or
' filter controls change, colours a month calendar by per-day status, and writes checked order
' rows from the order sheet to the database. Most UI events end in ListLoad followed by LoadData,
' which runs chQuery in batch mode and DataLoad otherwise. FormLoadChk gates the handlers so that
' setting controls from code does not start a second reload. Saving runs through btnSave or
' btnNext, which check permission and pending changes before calling Save or NextSave inside
' Transaction. Ch1Save takes rows from GetListChR and leaves the session variables @chk and @nchk
' cleared when it finishes.
Imports cspModCommon

Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    ''' <summary>
    ''' Declared WithEvents so its click handler runs when chkOrderdayGroup triggers it through
    ''' PerformClick in batch mode.
    ''' </summary>
    Friend WithEvents btnBatch As DevComponents.DotNetBar.ButtonX


    ''' <summary>
    ''' Fills gdR by reference from the first result row for gdR.Chart on the selected date. If no
    ''' row matches, gdR is left exactly as it was passed in.
    ''' </summary>
    Private Sub GdDataRead(ByRef gdR As cspModComRecord.modComRecord.gdRecord)

        Dim Sql As String
        Dim Ymd As String

        Ymd = DateInput.Value.ToString("yyyyMMdd")

        ' GROUP_CONCAT merges the distinct gd_jinchal values of a chart and yuhyung group into one
        ' string ordered by gd_time. Only the first group is read below.
        Sql = " SELECT GROUP_CONCAT(DISTINCT(gd_jinchal) ORDER BY gd_time) AS gdjinchal, gd_auto, gd_ymd, gd_saup, gd_chart, gd_suname, gd_yuhyung, gd_sex, gd_nai, gd_time, gd_bscode, gd_weibgu, gd_gubun, gd_sebugubun, gd_chamgo, gd_jrauto FROM gd01 "
        Sql &= " WHERE gd_gubun = '01' "
        Sql &= " AND gd_ymd = '" & Ymd & "' "
        Sql &= " AND gd_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(gdR.Chart) & "' "
        Sql &= " AND gd_dc <> '1' "
        ' When the all button is off, btnWe selects weibgu '2' and anything else selects '1'.
        If btnAll.Checked = False Then
            Sql &= " AND gd_weibgu = '" & If(btnWe.Checked, "2", "1") & "' "
        End If
        Sql &= " AND gd_saup IN ('01', '02', '03', '04') "
        ' In pickup-send mode, rows with weibgu '1' and etc1 '0' are excluded.
        If WSREC.IsPickupSend Then
            Sql &= " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
        End If
        Sql &= " GROUP BY gd_chart , gd_yuhyung "
        ' ORDER BY NULL skips the sorting that MySQL may apply for GROUP BY, since the row order
        ' is not needed.
        Sql &= " ORDER BY NULL "

        Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                gdR.Auto = CDbl(.Item("gd_auto"))
                ' Appending "" turns a DBNull column into an empty string before Trim.
                gdR.Ymd = Trim(CStr(.Item("gd_ymd") & ""))
                gdR.Saup = Trim(CStr(.Item("gd_saup") & ""))
                gdR.Chart = Trim(CStr(.Item("gd_chart") & ""))
                gdR.Suname = Trim(CStr(.Item("gd_suname") & ""))
                gdR.Yuhyung = Trim(CStr(.Item("gd_yuhyung") & ""))
                gdR.Sex = Trim(CStr(.Item("gd_sex") & ""))
                gdR.Nai = Trim(CStr(.Item("gd_nai") & ""))
                gdR.Time = Trim(CStr(.Item("gd_time") & ""))
                gdR.Jinchal = Trim(CStr(.Item("gdjinchal") & ""))
                gdR.bsCode = Trim(CStr(.Item("gd_bscode") & ""))
                gdR.Weibgu = Trim(CStr(.Item("gd_weibgu") & ""))
                gdR.Gubun = Trim(CStr(.Item("gd_gubun") & ""))
                gdR.sebuGubun = Trim(CStr(.Item("gd_sebugubun") & ""))
                gdR.Chamgo = Trim(CStr(.Item("gd_chamgo") & ""))
                gdR.jrAuto = CDbl(.Item("gd_jrauto"))
            End With
        End If

        dt.Dispose()
        dt = Nothing

    End Sub

    ''' <summary>
    ''' Makes sure the monthly table exists, named "ch" followed by yyyyMM of the selected date. It
    ''' then refreshes the single selected patient or resets the form, redraws the calendar, and
    ''' reloads the list while keeping the focused row.
    ''' </summary>
    Private Sub DateChanged(Optional ymd As String = "")

        TableCreate(myCon, "support", WSREC.DBDir, "ch" & Format$(DateInput.Value, "yyyyMM"))

        ' Leaving batch mode clears the selected patients and resets the form before the normal
        ' reload.
        If Batch Then
            ListGdData.Clear()
            Init()
            Batch = False
        End If

        ' Only a single selected patient is re-read for the new date; zero or several selected
        ' patients reset the form.
        If ListGdData.Count = 1 Then
            Dim gdR As cspModComRecord.modComRecord.gdRecord = ListGdData(0)
            GdDataRead(gdR)
            ListGdData(0) = gdR
        Else
            Init()
        End If

        UserCalendar1.Makecal(DateInput.Value)
        ' Remember records the focus on the row matching the chart number before ListLoad rebuilds
        ' the sheet, and FocusRow_End puts it back afterwards.
        Dim Remember As New clsSpread.Remember(sprList.ActiveSheet, 1)
        Remember.FocusRow_Start(False, txtChartNum.Text?.Trim)

        ListLoad("", False)

        Remember.FocusRow_End(False, 0)

        If Batch Then chQuery() Else DataLoad(ymd)

    End Sub

    Private Sub dtpTDBDate_ValueChanged(sender As Object, e As EventArgs) Handles DateInput.ValueChanged
        ' Ignored while FormLoadChk is False, for example while the calendar double-click sets the
        ' date itself.
        If FormLoadChk Then
            DateChanged("")
        End If
    End Sub

    Private Sub LoadData()
        If Batch Then chQuery() Else DataLoad("")
    End Sub

    Private Sub LoadListAndData()
        ListLoad("", False)
        LoadData()
    End Sub

    Private Sub optAll_Click(sender As Object, e As EventArgs) Handles optHyang.Click, optAll.Click, optNormal.Click, optMa.Click
        LoadListAndData()
    End Sub

    Private Sub chkinj_CheckedChanged(sender As Object, e As EventArgs) Handles chkInj.CheckedChanged
        LoadListAndData()
    End Sub

    ''' <summary>
    ''' In batch mode the batch button is clicked again so the batch data is rebuilt with the new
    ''' grouping before loading.
    ''' </summary>
    Private Sub chkOrderdayGroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkOrderdayGroup.CheckedChanged

        If FormLoadChk Then
            ListLoad("", False)
            If Batch Then
                btnBatch.PerformClick()
            End If
            LoadData()
        End If

    End Sub

    Private Sub stabiAll_Click(sender As Object, e As EventArgs) Handles stabiAll.Click, stabiOrder.Click, stabiAdd.Click, stabiDC.Click
        LoadListAndData()
    End Sub

    ''' <summary>
    ''' Switching sheets or changing the combo filters only reloads the list, not the detail data.
    ''' </summary>
    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        If FormLoadChk Then
            ListLoad("", False)
        End If
    End Sub

    Private Sub cmbBD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJin.SelectedIndexChanged, cmbBD.SelectedIndexChanged
        If FormLoadChk Then
            ListLoad("", False)
        End If
    End Sub

    Private Sub cmbJGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJGubun.SelectedIndexChanged
        If FormLoadChk Then
            LoadListAndData()
        End If
    End Sub


    ''' <summary>
    ''' Colours the 42-day calendar grid around DateYmd using the gd01 rows of one chart. If gdChart
    ''' is empty, nothing is drawn.
    ''' </summary>
    Private Sub CheckCalendarDays(gdChart As String, DateYmd As Date)

        Dim Dt As DataTable
        Dim Sql As String
        Dim FirstDate, StartDate, FinishDate As Date
        Dim Rowcol() As Integer

        If gdChart <> "" Then

            FirstDate = Format$(DateYmd, "yyyy-MM-01")
            ' Weekday counts Sunday as 1, so StartDate is the Sunday on or before the 1st. For
            ' example, a 1st that falls on a Wednesday gives Weekday 4, and StartDate is 3 days
            ' earlier. FinishDate, 41 days later, closes six full weeks.
            StartDate = FirstDate.AddDays(-Weekday(FirstDate) + 1)
            FinishDate = StartDate.AddDays(41)

            Rowcol = New Integer(1) {}

            ' Makecal rebuilds the grid, and DicRowCol maps yyyyMMdd keys to cells. Rows whose
            ' date has no cell are skipped.
            UserCalendar1.Makecal(DateInput.Value)
            Dim DicRowCol As Dictionary(Of String, Integer()) = UserCalendar1.DicRowCol

            Sql = "SELECT gd_ymd, gd_chk, gd_yakgubun FROM gd01 "
            Sql &= " WHERE gd_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(gdChart) & "' "
            Sql &= " AND gd_gubun = '01' "
            Sql &= " AND gd_ymd >= '" & Format$(StartDate, "yyyyMMdd") & "' "
            Sql &= " AND gd_ymd <= '" & Format$(FinishDate, "yyyyMMdd") & "' "
            Sql &= " AND gd_dc <> '1' "

            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)

            If Dt.Rows.Count > 0 Then
                For Each dr As DataRow In Dt.Rows
                    Dim Ymd As String = Trim$(CStr(dr(0) & ""))

                    If DicRowCol.TryGetValue(Ymd, Rowcol) Then
                        Dim BackColor As Color = Drawing.Color.Empty
                        Dim NewImage As String
                        ' The selected date always gets the pink colour. Other days are green when
                        ' gd_chk is '1' and grey otherwise, with lighter shades for days outside
                        ' the month of DateYmd.
                        If Ymd = Format$(DateInput.Value, "yyyyMMdd") Then
                            BackColor = Drawing.Color.FromArgb(255, 192, 255)
                        Else
                            If Format$(DateYmd, "MM") = Mid$(Ymd, 5, 2) Then
                                BackColor = IIf(Trim$(CStr(dr(1) & "")) = "1", Drawing.Color.FromArgb(192, 255, 192), Drawing.Color.FromArgb(192, 192, 192))
                            Else
                                BackColor = IIf(Trim$(CStr(dr(1) & "")) = "1", Drawing.Color.FromArgb(220, 255, 220), Drawing.Color.FromArgb(220, 220, 220))
                            End If
                        End If

                        ' Characters 2 to 4 of gd_yakgubun each add a letter when they are '1'.
                        ' For example, "0101" yields "PI".
                        Dim yceChr As String = Trim$(CStr(dr(2) & ""))
                        NewImage = IIf(Mid$(yceChr, 2, 1) = "1", "P", "")
                        NewImage = NewImage & IIf(Mid$(yceChr, 3, 1) = "1", "D", "")
                        NewImage = NewImage & IIf(Mid$(yceChr, 4, 1) = "1", "I", "")
                        UserCalendar1.Insert_Day(Ymd, Drawing.Color.Empty, BackColor, Nothing)
                        UserCalendar1.Insert_Day_Left(Ymd, NewImage, Drawing.Color.Empty, Drawing.Color.Empty, Nothing)
                    End If
                Next
            End If

            Dt.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' FormLoadChk is turned off so that setting DateInput does not start a reload through the
    ''' ValueChanged handler. DateChanged is then called once with the clicked date.
    ''' </summary>
    Private Sub UserCalendar1_CellDoubleClicked(SelDate As Date) Handles UserCalendar1.CellDoubleClicked
        FormLoadChk = False
        DateInput.Value = SelDate
        DateChanged(Format$(SelDate, "yyyyMMdd"))
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Groups the rows by date and then by gdAuto, and inserts a record for each checked row with a
    ''' drug code. It then recomputes the dispensing flags in gd01 for each gdAuto group and finally
    ''' sends the results, depending on the setup value.
    ''' </summary>
    Public Sub Ch1Save(Optional AllCheck As Boolean = False, Optional HyangSave As Boolean = False, Optional DrugSave As Boolean = False, Optional DCOUTSave As Integer = 0)

        ' -1 marks that PhamInsert has not run yet. saveDate is captured once so every update in
        ' this save has the same timestamp.
        Dim saveCnt As Integer = -1
        Dim saveDate As DateTime = DateTime.Now

        Dim Sql As String
        Dim sv As FarPoint.Win.Spread.SheetView = sprOrder.Sheets(0)
        Dim predict As New Dictionary(Of String, String)

        ' AllCheck is passed as the nChk argument. When it is True, each row's MyCheck becomes the
        ' inverse of its stored Check instead of following the grid checkbox.
        Dim ListPRR As List(Of chYakgukRecord) = GetListChR(sprOrder.Sheets(0), AllCheck, False)

        ' Dates are processed in ascending key order.
        Dim allList = ListPRR.GroupBy(Function(t) t.Date).OrderBy(Function(t) t.Key)

        Bar_Show(Me, pnlBar, "저장 준비 중입니다.")

        Dim idx As Integer
        For Each PrGpr In allList
            ' The first four characters of the date key name the yearly phamsub table.
            TableCreate(myCon, "pham", WSREC.DBDir, "phamsub" & Mid$(PrGpr.Key, 1, 4))

            For Each dsP In PrGpr.GroupBy(Function(t) t.gdAuto)
                ' The first row of the gdAuto group supplies the header values used for the cache
                ' key and for the gd01 update.
                Dim jxR As chYakgukRecord = dsP(0)
                Dim chkd As Boolean = False
                Dim lsJyAuto As New List(Of String)
                lsJyAuto.Clear()
                Dim lsAuto As New List(Of String)
                lsAuto.Clear()
                For Each pR As chYakgukRecord In dsP

                    ' With DCOUTSave = 1, only rows with Discount "1" or OutAge 2 stay checked.
                    If DCOUTSave = 1 Then
                        If pR.Discount = "1" Or pR.OutAge = 2 Then
                        Else
                            pR.MyCheck = "0"
                        End If
                    End If

                    ' Rows with psyMedi "0" are always dropped. Rows with "1" need HyangSave and
                    ' rows with "2" need DrugSave; other values are untouched. For example,
                    ' HyangSave alone keeps "1" rows and drops "2" rows.
                    If HyangSave Or DrugSave Then
                        Select Case pR.psyMedi
                            Case "0"
                                pR.MyCheck = "0"
                            Case "1"
                                If HyangSave = False Then pR.MyCheck = "0"
                            Case "2"
                                If DrugSave = False Then pR.MyCheck = "0"
                        End Select
                    End If


                    If pR.MyCheck <> "0" Then
                        If pR.ysCode <> "" Then

                            ' The sk and myung values are cached per
                            ' Saup+Chart+InsuranceType+WriteGroup key, joined with "^/", so
                            ' GetSKcodeMyung runs once per key. They are split back apart below.
                            If predict.Keys.Contains(jxR.Saup + jxR.Chart + jxR.InsuranceType + jxR.WriteGroup) = False Then
                                Dim sk As String = ""
                                Dim myung As String = ""
                                GetSKcodeMyung(jxR.Saup, jxR.Date, jxR.Chart, jxR.InsuranceType, jxR.WriteGroup, sk, myung)
                                predict.Add(jxR.Saup + jxR.Chart + jxR.InsuranceType + jxR.WriteGroup, sk + "^/" + myung)
                            End If

                            Dim tempStr As String = "^/"

                            If predict.Keys.Contains(jxR.Saup + jxR.Chart + jxR.InsuranceType + jxR.WriteGroup) Then
                                tempStr = predict(jxR.Saup + jxR.Chart + jxR.InsuranceType + jxR.WriteGroup)
                            End If

                            ' PhamInsert runs once, on the first row that is actually saved. Every
                            ' later row in this call reuses its returned key.
                            If saveCnt = -1 Then
                                saveCnt = CDbl(PhamInsert())
                            End If

                            Dim PhamSubRec As PhamRecord = PhamRecordSet(pR, saveCnt, Split(tempStr, "^/")(0), Split(tempStr, "^/")(1))
                            PhamsubInsert(PhamSubRec)
                            PhamChartInsert(PhamSubRec)

                            chkd = True
                            lsJyAuto.Add(pR.jyAuto)
                            lsAuto.Add(pR.Auto)

                        End If
                    End If

                Next

                Dim memo As String = ""
                Dim blnToday As Boolean = False
                If Batch = False Then memo = txtMemo.Text
                ' A gdAuto group with nothing saved is skipped, unless its date is the form's
                ' date. In that case gd01 is still updated and gd_chamgo is overwritten with the
                ' memo.
                If chkd = False Then

                    If PrGpr.Key = Format$(DateInput.Value, "yyyyMMdd") Then
                        '오늘체크시 약국 없으면 무조건 수정
                        blnToday = True
                    Else
                        Continue For
                    End If
                End If

                ' The jyAuto and Auto ids of the saved rows are passed as comma-separated lists.
                If lsJyAuto.Count > 0 Then
                    ExecuteJinryoUpdate("Y", jxR, Join(lsJyAuto.ToArray, ","))
                End If

                If lsAuto.Count > 0 Then
                    ExecuteChUpdate("1", jxR, Join(lsAuto.ToArray, ","))
                End If

                'gd01의 당일 조제 체크
                Sql = " UPDATE gd01, "
                ' The derived table sets @chk when any matching row in the monthly ch table is
                ' checked, and @nchk when any is unchecked. A DC row counts only when ch_outage is
                ' '3' and ch_joje is '1'.
                Sql &= String.Format(" (SELECT @chk:= EXISTS(
                        SELECT 1 FROM ch{0} 
                        WHERE ch_gdauto = {1} 
                        AND ch_gubun = '01' 
                        AND ch_weibgu = '{2}' 
                        AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = '3' AND ch_joje = '1')) 
                        AND ch_chk = '1') ,{3}
                            @nchk:=EXISTS(
                        SELECT 1 FROM ch{4} 
                        WHERE ch_gdauto = {5} 
                        AND ch_gubun = '01' 
                        AND ch_weibgu = '{6}' 
                        AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = '3' AND ch_joje = '1'))
                        AND ch_chk <> '1')
                    ) t",
                            Mid(jxR.Date, 1, 6), dsP.Key, MySql.Data.MySqlClient.MySqlHelper.EscapeString(dsP(0).WriteGroup), vbCrLf, Mid(jxR.Date, 1, 6), dsP.Key, MySql.Data.MySqlClient.MySqlHelper.EscapeString(dsP(0).WriteGroup))
                Sql &= " SET "
                ' @chk = 1 marks the group dispensed. gd_okchk becomes '1' when checked and
                ' unchecked rows both exist, '2' when every counted row is checked, and '0'
                ' otherwise.
                Sql &= " gd_joje =  (CASE WHEN @chk = 1 THEN '1' ELSE gd_joje END), "
                Sql &= " gd_chk =   (CASE WHEN @chk = 1 THEN '1' ELSE '0' END) , "
                Sql &= " gd_okchk = (CASE WHEN @chk = 1 AND @nchk = 1 THEN '1' " & vbCrLf & " WHEN @chk = 1 AND @nchk = 0 THEN '2' " & vbCrLf & " ELSE '0' END ), "
                Sql &= " gd_cymd = '" & Format$(saveDate, "yyyyMMdd") & "', "
                Sql &= " gd_ctime = '" & Format$(saveDate, "HHmmss") & "', "
                Sql &= " gd_cusername = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(yUsrR.ID) & "', "
                If blnToday Then Sql &= " gd_chamgo = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(memo) & "', "
                Sql &= " gd_jinryochk = '0' "
                Sql &= " WHERE gd_auto = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(dsP.Key)) & "'"

                My_EXECUTE(myCon, Sql, WSREC.DBDir)

                Bar_Loading(pnlBar, Format$(Format$(Val(PrGpr.Key), "0000년 00월 00일"), "") & vbCrLf & "`" & jxR.GdSuname & "`님의 데이터를 저장하였습니다.")

            Next

            idx += 1
            Bar_Loading(pnlBar, Format$(Val(PrGpr.Key), "0000년 00월 00일" & vbCrLf & "데이터 저장 완료"))
        Next

        Bar_Hide(pnlBar)

        ' Clears the session variables so later statements on this connection do not see values
        ' left over from the last group.
        Sql = " SELECT @chk:=null, @nchk:=null"
        My_EXECUTE(myCon, Sql, WSREC.DBDir)

        ' Setup188 "0" sends only outside batch mode, and "5", "6" and "7" always send. "2" and
        ' any other value send nothing.
        Select Case WSREC.Setup188
            Case "0"
                If Not Batch Then Send_Pham(AllCheck)
            Case "2"
            Case "5", "6", "7"
                Send_Pham(AllCheck)
        End Select

        DrugJojelist_Setting(sprOrder.Sheets(0), Format(dtiJoje.Value, "yyyyMMdd"), False, "01")

        If Batch Then chQuery() Else DataLoad("")

    End Sub

    ''' <summary>
    ''' Returns the chYakgukRecord stored in the column 1 tag of each row up to the last row with
    ''' data; rows without such a tag are skipped. MyCheck is set to "1" when AllChecking is True,
    ''' else to the inverse of Check when nChk is True, else from the checkbox.
    ''' </summary>
    Friend Function GetListChR(Sv As FarPoint.Win.Spread.SheetView, Optional nChk As Boolean = False, Optional AllChecking As Boolean = False) As List(Of chYakgukRecord)

        Dim ListChR As New List(Of chYakgukRecord)

        With Sv
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If Not TypeOf .Cells(i, 1).Tag Is chYakgukRecord Then Continue For
                Dim jrR As chYakgukRecord = New chYakgukRecord
                jrR = CType(.Cells(i, 1).Tag, chYakgukRecord)
                If AllChecking Then
                    jrR.MyCheck = "1"
                ElseIf nChk Then
                    jrR.MyCheck = IIf(jrR.Check = "1", "0", "1")
                Else
                    jrR.MyCheck = IIf(.Cells(i, 1).Value = True, "1", "0")
                End If
                ListChR.Add(jrR)
            Next
        End With

        Return ListChR

    End Function

    ''' <summary>
    ''' Does nothing when no patient is selected. The user needs the insert permission "1", and
    ''' NextSave runs in a transaction only when _dataCheck reports no pending changes.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        '입력 권한 추가
        If ListGdData.Count <> 0 Then
            If yUsrR.aInsert.Trim <> "1" Then
                Msg(yUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            If _dataCheck.IsChanged() Then
                '변경사항 체크 함수
            Else
                Transaction(myCon, AddressOf NextSave)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same permission and pending-change checks as btnNext, but runs Save and does not require a
    ''' selected patient.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        '입력 권한 추가
        If yUsrR.aInsert.Trim <> "1" Then
            Msg(yUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If _dataCheck.IsChanged() Then
            '변경사항 체크 함수
        Else
            Transaction(myCon, AddressOf Save)
        End If
    End Sub
End Class
