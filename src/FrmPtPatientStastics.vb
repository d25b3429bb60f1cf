' Counts schedule entries from the ptschedule table per patient, by day or by month, fills the
' sprSchedule grid with them, and lets the user print the grid or export it. A caller sets bDong
' and then calls FirstSetting, whose selection of the first visit-type item raises the event that
' runs ListLoad. ListLoad checks the read permission and the filters, turns the controls into
' query values and passes them to ScheduleStastics. ScheduleStastics lays out the period columns
' through dayLoad or monthLoad, runs one grouped query and fills rows keyed by ward, patient, base
' and base-etc, followed by a totals row. SpreadToPrint and cmdExcel_Click only read what is
' already in the grid.
Imports cspModCommon.modCommon

Public Class FrmPtPatientStastics
    ''' <summary>
    ''' Ward code given by the caller. It is read only in FirstSetting, so it must be set before
    ''' that call, and a non-blank value locks cmbDong to that ward.
    ''' </summary>
    Public bDong As String

    Private Sub FrmPtPatientStastics_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sprSchedule.Tag = "-f"
        cspModComSpread.modComSpread.SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' Both pickers start at today, which passes the same-month and same-year checks in ListLoad.
    ''' Setting SelectedIndex last raises cmbWeibgu_SelectedIndexChanged, so the first query runs
    ''' with these defaults.
    ''' </summary>
    Public Sub FirstSetting()
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")

        If Trim(bDong) <> "" Then
            ' The ward number comes first so that ListLoad's two-character prefix, e.g. "3 " from
            ' "3 병동", gives Val 3 and a station lookup.
            cmbDong.Text = bDong & " 병동"
            cmbDong.Enabled = False
        Else
            ' Leading blanks make the two-character prefix non-numeric, so Val gives 0 and
            ' ListLoad adds no ward filter.
            cmbDong.Text = "  전체"
        End If

        ' The leading digit of each item is what ListLoad sends as ps_weibgu, and 0 means no
        ' filter.
        With cmbWeibgu.Items
            .Add("0 전체")
            .Add("1 입원")
            .Add("2 외래")
        End With
        cmbWeibgu.SelectedIndex = 0
    End Sub

    Private Sub cmbBase_DropDown(sender As Object, e As EventArgs) Handles cmbBase.DropDown
        baseComboSet(cmbBase, 0, "", True, False, "")
    End Sub

    Private Sub cmbDong_DropDown(sender As Object, e As EventArgs) Handles cmbDong.DropDown
        dongLoad(cmbDong)
    End Sub

    Private Sub cmbWeibgu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWeibgu.SelectedIndexChanged
        ListLoad()
    End Sub

    Private Sub ListLoad()
        ' Only aSelect = "1" may query. Any other value shows a message and leaves the grid
        ' unchanged.
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf _
                   & vbCrLf _
                   & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim sSymd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim sEymd As String = Format(dtpEymd.Value, "yyyyMMdd")

        ' yyyyMMdd strings sort in date order, so a plain text compare catches a reversed range.
        If Trim(sSymd) > Trim(sEymd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' cmbBase text holds a 10-character code field followed by the name. A blank code becomes
        ' "0000", which ScheduleStastics treats as all bases.
        Dim sBase As String = Trim(Strings.Left(cmbBase.Text, 10))
        Dim sBaseName As String = Trim(Mid(cmbBase.Text, 11))

        If Trim(sBase) = "" Then sBase = "0000"

        Dim sDong As String = Strings.Left(cmbDong.Text, 2)
        Dim stationSql As String = ""

        If Val(sDong) < 1 Then
            sDong = ""
        Else
            stationSql = stationSeek(sDong)
        End If

        Dim nIndex As Integer = 0

        If optMonth.Checked Then nIndex = 1

        Dim nProcess As Integer = 0

        ' With no option checked nProcess stays 0, which ScheduleStastics maps to rows whose
        ' ps_chk is neither '1' nor '2'. Option 3 adds no ps_chk filter.
        If optProcess1.Checked Then
            nProcess = 1
        ElseIf optProcess2.Checked Then
            nProcess = 2
        ElseIf optProcess3.Checked Then
            nProcess = 3
        End If

        Dim sWeibgu As String
        sWeibgu = Strings.Left(cmbWeibgu.Text, 1)
        If Trim(sWeibgu) <> "1" And Trim(sWeibgu) <> "2" Then sWeibgu = "0"

        ' Day columns are indexed by day number only and month columns by month number only, so a
        ' range must stay within one month or one year. For example, 20240105 to 20240203 is
        ' refused in day mode.
        Select Case nIndex
            Case 0
                If Strings.Left(sSymd, 6) <> Strings.Left(sEymd, 6) Then
                    Msg("일자별인경우는 같은달이어야 합니다..!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

            Case 1
                If Strings.Left(sSymd, 4) <> Strings.Left(sEymd, 4) Then
                    Msg("월별인경우는 같은년도이어야 합니다..!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

        End Select

        ' The buttons stay off while the query and the grid fill run, so Start, Print and Excel
        ' can't be started again mid-fill.
        buttonEnabled(False)
        ScheduleStastics(nIndex, sWeibgu, nProcess, sSymd, sEymd, sBase, sBaseName, sDong, stationSql)
        buttonEnabled(True)
    End Sub

    Private Sub buttonEnabled(nEnabled As Boolean)
        cmdStart.Enabled = nEnabled
        cmdPrint.Enabled = nEnabled
        cmdExcel.Enabled = nEnabled
        cmdPrinter.Enabled = nEnabled
    End Sub

    ''' <summary>
    ''' Columns 4 to 34 hold days 1 to 31. A column is shown only if its day lies between the start
    ''' and end days and not past nLastDay, which NalsuGaesan2 gives for the start year and month.
    ''' Every column is reset, so a column hidden by monthLoad comes back. For example, 20240210 to
    ''' 20240215 leaves only columns 13 to 18 visible.
    ''' </summary>
    Private Sub dayLoad(Symd As String, Eymd As String)
        Dim nLastDay As Integer = NalsuGaesan2(CInt(Strings.Left(Symd, 4)), CInt(Mid(Symd, 5, 2)))
        Dim i As Integer
        Dim bOk As Boolean

        With sprSchedule.ActiveSheet
            For i = 1 To 31
                .ColumnHeader.Cells(0, i + 3).Value = CStr(i) & "일"
                .Columns(i + 3).Width = 50

                bOk = True

                If i < Val(Mid(Symd, 7, 2)) Then bOk = False
                If i > Val(Mid(Eymd, 7, 2)) Then bOk = False
                If i > nLastDay Then bOk = False

                .Columns(i + 3).Visible = bOk
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Column 4 is hidden, and month m sits at column m + 4, which matches nDateNo + 3 + nIndex in
    ''' ScheduleStastics. Only months between the start and end months and no later than 12 stay
    ''' visible.
    ''' </summary>
    Private Sub monthLoad(Symd As String, Eymd As String)
        Dim nLastDay As Integer = 12
        Dim i As Integer
        Dim bOk As Boolean

        With sprSchedule.ActiveSheet
            .Columns(4).Visible = False
            For i = 1 To 30
                .ColumnHeader.Cells(0, i + 4).Value = CStr(i) & "월"
                .Columns(i + 4).Width = 60

                bOk = True

                If i < Val(Mid(Symd, 5, 2)) Then bOk = False
                If i > Val(Mid(Eymd, 5, 2)) Then bOk = False
                If i > nLastDay Then bOk = False

                .Columns(i + 4).Visible = bOk
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Clears all rows and sets the period columns, then runs the count query. It then walks the
    ''' sorted rows, writing one cell per period plus a running total in column 35, and ends with a
    ''' totals row. On a query error or an empty result the grid is left cleared, with no totals
    ''' row.
    ''' </summary>
    Private Sub ScheduleStastics(nIndex As Integer, nWeibgu As String, nProcess As Integer, Symd As String, Eymd As String,
                               sBase As String, sbaseName As String, sDong As String, stationSql As String)
        Dim rs As DataTable = Nothing
        Dim SQL As String = ""

        Dim sbase1 As String, sBaseEtc1 As String, sName1 As String, sEtcName1 As String, sRowYmd As String
        Dim nDateNo As Integer, nCnt As Long
        Dim sOldBase As String = ""
        ' Per-period column totals indexed by day or month number. Index 0 is not filled.
        Dim itmData(0 To 31) As Long
        Dim sBScode As String, sPtnum As String, sSuName As String
        Dim sOldBS As String = ""
        Dim sOldPt As String = ""
        Dim sOldName As String = ""
        Dim sOldKey As String = ""
        ' When non-empty, this chart number narrows the query to one patient.
        Dim sCHart = TxtChartH1.GetChart

        With sprSchedule.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        Select Case nIndex
            Case 0
                dayLoad(Symd, Eymd)
            Case 1
                monthLoad(Symd, Eymd)
        End Select

        Try
            If nIndex = 0 Then
                ' ymd is the full yyyyMMdd in day mode and yyyyMM in month mode, so its last two
                ' characters give the day or month number used to pick the column.
                SQL = " SELECT ps_ymd AS ymd, ps_bscode, ps_chart, ps_suname, ps_base, ps_baseetc, ps_basename, ps_etcname, COUNT(*) AS cnt FROM ptschedule "
            Else
                SQL = " SELECT LEFT(ps_ymd, 6) AS ymd, ps_bscode, ps_chart, ps_suname, ps_base, ps_baseetc, ps_basename, ps_etcname, COUNT(*) AS cnt FROM ptschedule "
            End If
            SQL = SQL & " WHERE ps_ymd >= '" & Symd & "' "
            SQL = SQL & " AND ps_ymd <= '" & Eymd & "' "
            If sCHart <> "" Then
                SQL = SQL & String.Format(" AND ps_chart = '{0}'", MySql.Data.MySqlClient.MySqlHelper.EscapeString(sCHart))
            End If

            If Trim(nWeibgu) <> "0" Then
                SQL = SQL & " AND ps_weibgu = '" & nWeibgu & "' "
            End If

            If Trim(sBase) <> "0000" Then
                SQL = SQL & " AND ps_base = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(sBase) & "' "
            End If

            If Trim(stationSql) <> "" Then
                SQL = SQL & " AND LEFT(ps_bscode, 3) IN ( " & stationSql & " ) "
            End If

            Select Case nProcess
                Case 0  '미처리
                    SQL = SQL & " AND NOT(ps_chk = '1' OR ps_chk = '2') "
                Case 1  '치료
                    SQL = SQL & " AND ps_chk = '1' "
                Case 2  '미치료
                    SQL = SQL & " AND ps_chk = '2' "
            End Select

            ' Rows with ps_dc = '1' are never counted.
            SQL = SQL & " AND ps_dc <> '1' "
            Select Case nIndex
                Case 1
                    SQL = SQL & " GROUP BY LEFT(ps_ymd, 6), ps_chart, ps_base, ps_baseetc "
                    ' The sort keeps all rows of one ward, patient, base and base-etc key together
                    ' and in period order, which the key-change test in the fill loop relies on.
                    SQL = SQL & " ORDER BY LEFT(ps_bscode, 1), ps_suname, ps_chart, ps_base, ps_baseetc, LEFT(ps_ymd, 6) "
                Case Else
                    SQL = SQL & " GROUP BY ps_ymd, ps_chart, ps_base, ps_baseetc "
                    SQL = SQL & " ORDER BY LEFT(ps_bscode, 1), ps_suname, ps_chart, ps_base, ps_baseetc, ps_ymd "
            End Select

            rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ' The failing SQL is logged and the grid stays cleared.
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If rs.Rows.Count <= 0 Then
            rs = Nothing
            Exit Sub
        End If

        Dim kk As Integer = -1

        With sprSchedule.ActiveSheet
            For Each dr As DataRow In rs.Rows
                sBScode = Strings.Left(Trim(CStr(dr("ps_bscode") & "")), 1)
                sPtnum = Trim(CStr(dr("ps_chart") & ""))
                sSuName = Trim(CStr(dr("ps_suname") & ""))
                sbase1 = Trim(CStr(dr("ps_base") & ""))
                sBaseEtc1 = Trim(CStr(dr("ps_baseetc") & ""))
                sName1 = Trim(CStr(dr("ps_basename") & ""))
                sEtcName1 = Trim(CStr(dr("ps_etcname") & ""))
                sRowYmd = Trim(CStr(dr("Ymd") & ""))
                nCnt = CLng(dr("Cnt"))

                ' A new grid row starts only when this key changes. Rows for other periods of the
                ' same key fill further cells of the same row.
                sOldKey = sBScode & sPtnum & sbase1 & sBaseEtc1

                If Trim(sOldBS) <> Trim(sOldKey) Then
                    kk = kk + 1
                    .RowCount = kk + 1

                    ' Ward and patient name are written only where they change, so repeats below
                    ' show blank. A change resets the lower-level trackers so that the next level
                    ' is written again.
                    If Trim(sOldPt) <> Trim(sBScode) Then
                        .Cells(kk, 0).Value = sBScode & "병동"
                        sOldPt = Trim(sBScode)
                        sOldName = ""
                        sOldBase = ""
                    End If

                    If Trim(sOldName) <> Trim(sPtnum) Then
                        .Cells(kk, 1).Value = sSuName
                        .Cells(kk, 1).Note = String.Format("차트번호: {0}", sPtnum)
                        sOldName = Trim(sPtnum)
                        sOldBase = ""
                    End If

                    If Trim(sOldBase) <> Trim(sbase1) Then
                        If Trim(sOldBase) <> "" Then
                            kk = kk + 1
                            .RowCount = kk + 1

                        End If
                        .Cells(kk, 2).Value = sName1
                        sOldBase = Trim(sbase1)
                    End If

                    .Cells(kk, 3).Value = sEtcName1

                    sOldBS = Trim(sOldKey)
                End If
                ' Worked example: 202403 in month mode gives nDateNo 3 and column 3 + 3 + 1 = 7,
                ' the "3월" column. 20240315 in day mode gives column 15 + 3 + 0 = 18.
                nDateNo = CInt(Val(Strings.Right(sRowYmd, 2)))

                .Cells(kk, nDateNo + 3 + nIndex).Value = Format(Val(nCnt), "#,###")
                ' Column 35 holds the row total as comma-formatted text, so commas are stripped
                ' before adding: "1,200" plus 5 becomes "1,205".
                If IsNumeric(Replace(.Cells(kk, 35).Value, ",", "")) Then
                    .Cells(kk, 35).Value = Format(Val(Replace(.Cells(kk, 35).Value, ",", "") + nCnt), "#,###")
                Else
                    .Cells(kk, 35).Value = Format(Val(nCnt), "#,###")
                End If
                itmData(nDateNo) = itmData(nDateNo) + nCnt
            Next

            kk = kk + 1
            .RowCount = kk + 1

            ' The label spans columns 0 to 2 of the totals row.
            .AddSpanCell(kk, 0, 1, 3)
            .Cells(kk, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
            .Cells(kk, 0).Value = "합계 ============>"

            ' Runs 31 periods in day mode and 30 in month mode, the same column ranges dayLoad and
            ' monthLoad set up, and sums them into column 35 of the totals row.
            For i As Integer = 1 To 31 - nIndex
                .Cells(kk, i + 3 + nIndex).Value = Format(Val(itmData(i)), "#,###")
                If IsNumeric(Replace(.Cells(kk, 35).Value, ",", "")) Then
                    .Cells(kk, 35).Value = Format(Val(Replace(.Cells(kk, 35).Value, ",", "") + itmData(i)), "#,###")
                Else
                    .Cells(kk, 35).Value = Format(Val(itmData(i)), "#,###")
                End If
            Next i
        End With
        rs = Nothing
    End Sub

    Private Sub SpreadToPrint(Optional prtDialog As Boolean = False)
        If Trim(mUsrR.aPrint) <> "1" Then
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf _
          & vbCrLf _
          & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Nothing prints when the grid has no data, e.g. after an empty query.
        If sprSchedule.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            Exit Sub
        End If

        Dim c1 As String
        Dim c2 As String
        Dim P1 As String
        Dim P2 As String
        Dim nowD As String = Format(Date.Now, "yyyy-MM-dd")
        Dim sYmd As String = Format(dtpSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtpEymd.Value, "yyyy년 MM월 dd일")
        Dim Fname As String = "환자별스케줄통계"
        Dim sDong As String = Trim(cmbDong.Text)
        If Trim(sDong) = "" Then sDong = "전체"
        ' The base name is padded to 30 characters so the header field keeps a fixed width.
        Dim sBase As String = LSet(Trim(Mid(cmbBase.Text, 11)), 30)

        With sprSchedule.ActiveSheet.PrintInfo
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            .ShowBorder = True
            .ShowGrid = True
            .ShowColor = False
            .ShowShadows = False
            .UseMax = True
            .Margin.Top = 20
            .Margin.Bottom = 20
            .Margin.Left = 20
            .Margin.Right = 20

            Dim rules As New FarPoint.Win.Spread.SmartPrintRulesCollection()
            ' The sheet may shrink from full size down to 30% in 1% steps to fit one page wide,
            ' with up to 1000 pages in height.
            rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1, 0.3, 0.01))
            .SmartPrintRules = rules  ' Gets or sets the collection of Smart Print scaling rules.

            .SmartPrintRules = rules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True

            ' Header codes: /l, /c and /r align sections; /fn, /fz and /fb set the font; /fs1 and
            ' /fs2 store fonts that /f1 and /f2 later use; /n breaks the line; /p and /pc print
            ' the page number and page count.
            c1 = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
            c2 = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"
            P1 = "/c" & c1 & "/f1" & Fname & " /n " & "/n"
            P2 = "/l" & c2 & "/f2출력일자 : " & nowD & "/c" & "기간 : " & sYmd & "     병동 : " & sDong & "     분류 : " & sBase & "/rPage: /p///pc /n "
            .Header = P1 & P2
            .PrintType = FarPoint.Win.Spread.PrintType.All
            ' True, from cmdPrinter, shows the print dialog first. False, from cmdPrint, prints
            ' straight away.
            .ShowPrintDialog = prtDialog
            sprSchedule.PrintSheet(0)
        End With
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        ' Exports the grid's current contents; no query is run.
        cspModComSpread.modComSpread.SaveExcel("환자별스케줄통계", sprSchedule, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        SpreadToPrint(False)
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        SpreadToPrint(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ListLoad()
    End Sub
End Class
