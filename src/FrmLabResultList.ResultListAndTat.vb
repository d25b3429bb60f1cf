' Runs either a lab result query or a turnaround-time (TAT) summary over a date range, then lets
' the user print or export the grid and navigate the filters by keyboard. ResultList checks the
' user's rights and validates the inputs, then either hands off to LabInterface or calls
' labTATList. The TAT path goes labTATList → labListRead → LaTableList, which reads one la table
' per month. For each row, tatCalculate gives the minutes and TatRecordSetting groups the row by
' key and scores it against a base time. TatSummaryCalculate then turns the totals into averages,
' percentages and display strings, which are written to the active sheet. Control sizes are saved
' to and cleared from My.MySettings, and take effect at the next start.
Imports FarPoint.Win.Spread
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread
Imports cspModels
Imports MySql.Data.MySqlClient

Partial Public Class FrmLabResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Copies the column widths from sv onto sheet index 2 of sprResult. With useTextLength, each
    ''' width is the header text length × 10, so a 4-character header gives 40.
    ''' </summary>
    Private Sub GetHeaderWidthsAndApply(sv As SheetView, Optional useTextLength As Boolean = False)
        Dim optionSheetSv As SheetView = sprResult.Sheets(2)

        For col As Integer = 0 To sv.ColumnCount - 1
            Dim width As Integer = If(useTextLength,
                                  sv.ColumnHeader.Cells(0, col).Text.Length * 10,
                                  sv.Columns(col).Width)
            ' Skips source columns that sheet 2 does not have, so a wider source cannot index past
            ' its last column.
            If col < optionSheetSv.ColumnCount Then
                optionSheetSv.Columns(col).Width = width
            End If
        Next
    End Sub


    '/// <summary>
    '/// 검사명칭을 가져온다.
    '/// </summary>
    Private Function LabNameSeek(ysCode As String, subMyung As String) As String
        ' Falls back to the trimmed subMyung when the query throws or finds no row. Only gs_code
        ' is filtered, so if several kgs rows share a code, the first row returned supplies the
        ' name.
        Dim dt As DataTable = Nothing
        Dim strSql As String = ""
        Try
            strSql = " SELECT gs_myung FROM kgs "
            ' The code is escaped before it is concatenated into the SQL, and a null code becomes
            ' an empty string.
            strSql &= " WHERE gs_code = '" & MySqlHelper.EscapeString(If(ysCode, "")) & "' "
            dt = My_SELECT(myCon, strSql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(strSql, True)
            Return Trim(subMyung)
        End Try

        If dt.Rows.Count = 0 Then
            LabNameSeek = Trim(subMyung)
        Else
            LabNameSeek = Trim(dt.Rows(0)("gs_myung") & "")
        End If
        dt = Nothing
    End Function

    ''# 결과리스트 출력 #######################################################################
    Private Sub PrintList(Optional prtDialog As Boolean = False)
        ' Printing needs the aPrint right to equal "1" after trimming; anything else stops here
        ' with a message.
        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf &
              "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        ' prtDialog is passed through unchanged: cmdPrinter passes True, while cmdPrint uses the
        ' default False.
        GdPrint(sprResult, "【 검 사 결 과 리 스 트 】", prtDialog)

    End Sub



    Private Sub ResultList()
        ' The query needs the aSelect right to equal "1" after trimming.
        If Trim(LUsrR.aSelect) <> "1" Then
            Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The first two characters of the combo text are used as the code; empty text becomes
        ' "00". The ward combo below works the same way with one character and a default of "0".
        Dim sJinchal As String = Strings.Left(cmbJinchal.Text, 2)
        If Trim(sJinchal) = "" Then sJinchal = "00"
        Dim sByeongDong As String = Strings.Left(cmbByungDong.Text, 1)
        If Trim(sByeongDong) = "" Then sByeongDong = "0"

        Dim strSymd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim strEymd As String = Format(dtpEymd.Value, "yyyyMMdd")
        ' The yyyyMMdd string is reshaped by the mask into yyyy-MM-dd so that IsDate can validate
        ' it.
        If Not IsDate(vbFormat(strSymd, "0000-00-00")) Then
            Msg("시작일자 입력이 잘못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpSymd.Focus()
            Exit Sub
        End If

        If Not IsDate(vbFormat(strEymd, "0000-00-00")) Then
            Msg("종료일자 입력이 잘못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If


        ' Plain string comparison is enough here because fixed-width yyyyMMdd sorts in date order,
        ' e.g. "20240131" < "20240201".
        If Trim(strSymd) > Trim(strEymd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        ' "0" means no filter on this field; LaTableList adds its weibgu condition only when the
        ' value is not "0".
        Dim strWeibgu As String = "0"
        If optWeibgu1.Checked = True Then
            strWeibgu = "1"
        ElseIf optWeibgu2.Checked = True Then
            strWeibgu = "2"
        End If


        ' "2" is used when neither process option is checked. This value reaches only
        ' LabInterface.
        Dim strProcess As String = "2"
        If optProcess.Checked = True Then
            strProcess = "0"
        ElseIf optProcess1.Checked = True Then
            strProcess = "1"
        End If
        ' Buttons stay disabled while the query runs and are re-enabled after whichever branch
        ' finishes.
        ButtonEnabled(False)

        ' optOption2 groups TAT per test code, and optOption3 groups it per labs type (isLabs
        ' True); any other choice runs the result query.
        If optOption2.Checked = True Then
            labTATList(strWeibgu, strSymd, strEymd)
        ElseIf optOption3.Checked = True Then
            labTATList(strWeibgu, strSymd, strEymd, True)
        Else
            LabInterface(strWeibgu, sJinchal, sByeongDong, strSymd, strEymd, strProcess)
        End If


        ButtonEnabled(True)

    End Sub

    Private Sub SetCellType()
        ' Sheet 0's 결과치 column gets a multiline GcTextBox cell type while chkUnFolder is checked.
        ' Setting it to Nothing restores the column's default cell type.
        Dim sheetview As SheetView = sprResult.Sheets(0)

        If chkUnFolder.Checked Then
            Dim gcText = New GcTextBoxCellType

            gcText.Multiline = True
            sheetview.Columns(sheetview.Columns("결과치").Index).CellType = gcText
        Else
            sheetview.Columns(sheetview.Columns("결과치").Index).CellType = Nothing
        End If
    End Sub

    Private Sub SpreadToExcel(sprObj As FarPoint.Win.Spread.FpSpread, sheetName As String)
        Dim FileName As String
        Dim Form1 As New SaveFileDialog
        FileName = sheetName & ".xls"

        ' Any error from here on jumps to Err_Renamed, which simply exits, so a failed save ends
        ' with no message.
        On Error GoTo Err_Renamed

        Form1.FileName = FileName
        Form1.Title = sheetName & "저장"
        Form1.Filter = "(*.csv)|*.csv|(*.xls)|*.xls|All files (*.*)|*.*"
        Form1.FilterIndex = 1
        ' Cancelling the dialog exits before anything is written.
        If Form1.ShowDialog() <> DialogResult.OK Then Exit Sub
        FileName = Form1.FileName
        sprObj.SaveExcel(FileName)


' Both the normal path and the error path end at this label.
Err_Renamed:
        Exit Sub
    End Sub

    Private Sub cmbByungDong_GotFocus(sender As Object, e As EventArgs) Handles cmbByungDong.GotFocus
        ' Selecting all the text on focus means typing replaces the whole value.
        cmbByungDong.SelectionStart = 0
        cmbByungDong.SelectionLength = Len(cmbByungDong.Text)
    End Sub

    Private Sub cmbByungDong_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbByungDong.KeyDown
        ' Enter and Down move focus forward with a sent Tab, and Up moves it back with Shift+Tab.
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub cmbByungDong_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbByungDong.SelectedIndexChanged

        ' Picking an item moves focus straight to the next control.
        SendKeys.Send("{TAB}")
    End Sub
    Private Sub CmbJinchal_GotFocus(sender As Object, e As EventArgs) Handles cmbJinchal.GotFocus
        cmbJinchal.SelectionStart = 0
        cmbJinchal.SelectionLength = Len(cmbJinchal.Text)
    End Sub
    Private Sub CmbJinchal_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbJinchal.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub CmbJinchal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJinchal.SelectedIndexChanged
        SendKeys.Send("{TAB}")
    End Sub
    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        ' The Excel button uses the module's SaveExcel helper rather than SpreadToExcel.
        Call SaveExcel("검사결과리스트", sprResult, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        MyBase.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        PrintList()
    End Sub
    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        PrintList(True)
    End Sub
    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ResultList()
    End Sub
    Private Sub dtpEymd_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpEymd.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub dtpSymd_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpSymd.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Monthly tables are named "la" plus yyyyMM, and the loop covers each month from the start
    ''' month to the end month inclusive. For example, 20240115–20240310 reads la202401, la202402
    ''' and la202403, skipping any table that does not exist.
    ''' </summary>
    Private Function LaTableList(weibgu As String, sYmd As String, eYmd As String) As List(Of Cs2002.LabResult)
        Dim rtnList As New List(Of Cs2002.LabResult)
        Dim s_yyyyMM As String = Strings.Left(sYmd, 6)
        Dim e_yyyyMM As String = Strings.Left(eYmd, 6)

        ' sYmd must be exactly in yyyyMMdd format, or ParseExact throws.
        Dim tDate = DateTime.ParseExact(sYmd, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
        Dim cnt As Integer = 0
        Dim isLoopExit As Boolean = False

        Do
            Dim tempDate = tDate.AddMonths(cnt)
            Dim yyyyMM As String = tempDate.ToString("yyyyMM")
            Dim curYyyyMM As String = If(cnt = 0, s_yyyyMM, yyyyMM)
            ' The exit flag is set before the existence check, because Continue Do jumps to the
            ' Loop Until test. Without this order, a missing final-month table would never end the
            ' loop.
            isLoopExit = (curYyyyMM = e_yyyyMM)
            Dim tableName As String = String.Format("la{0}", curYyyyMM)
            If Not TableExist(myCon, "support", WSREC.DBDir, tableName, False) Then
                cnt += 1
                Continue Do
            End If

            ' The table name has to be formatted into the text because it cannot be a parameter,
            ' while the dates are bound as parameters. MID is 1-based, so characters 21–28 of
            ' la_key are compared as a yyyyMMdd date. Rows with la_dc = '1' are excluded.
            Dim selQuery As String = String.Format(" Select * FROM {0}
                               WHERE MID(la_key, 21, 8) >= @Symd 
                               AND MID(la_key, 21, 8) <= @Eymd
                               AND la_dc <> '1' ", tableName)
            If Trim(weibgu) <> "0" Then
                selQuery &= " AND MID(la_key, 4, 1) = @Weibgu "
            End If

            ' Weibgu is always supplied even when the query text does not reference it.
            Dim laList = DpQuery(Of Cs2002.LabResult)(myCon, selQuery, New With {.Symd = sYmd, .Eymd = eYmd, .Weibgu = weibgu}, "cs2002")
            rtnList.AddRange(laList)
            cnt += 1
        Loop Until isLoopExit

        Return rtnList
    End Function


    ''' <summary>
    ''' Both stamps are digit strings that the mask turns into "yyyy-MM-dd HH:mm:ss". If the minute
    ''' difference is 0, positive seconds become a fraction of a minute: 30 s gives 0.5. Negative
    ''' differences are returned as they are.
    ''' </summary>
    Private Function tatCalculate(acDate As String, opDate As String) As Double
        Dim ret As Double = DateDiff(DateInterval.Minute, vbFormat(acDate, "0000-00-00 00:00:00"), vbFormat(opDate, "0000-00-00 00:00:00"))
        If ret = 0 Then
            Dim sec As Double = DateDiff(DateInterval.Second, vbFormat(acDate, "0000-00-00 00:00:00"), vbFormat(opDate, "0000-00-00 00:00:00"))
            If sec > 0 Then
                ret = sec / 60
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Linear search by Key that returns the first matching position, or -1 if there is none.
    ''' </summary>
    Private Function getTATIndex(tatList As List(Of tatRecord), llR As labListRecord) As Integer
        For Each t As tatRecord In tatList
            If t.Key = llR.Key Then
                Return tatList.IndexOf(t)
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Returns the kgs base TAT for the code/subcode pair, or 0 when there is no row.
    ''' tatSatisfyCheck compares this value against whole hours.
    ''' </summary>
    Private Function kgsTATSeek(Code As String, subCode As String) As Integer
        Dim strSql As String = " SELECT gs_tat FROM kgs
                  WHERE gs_code = '" & MySqlHelper.EscapeString(If(Code, "")) & "' 
                  AND gs_subcode = '" & MySqlHelper.EscapeString(If(subCode, "")) & "' "
        Dim dt As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)
        If dt.Rows.Count < 1 Then
            kgsTATSeek = 0
        Else
            kgsTATSeek = dt.Rows(0)("gs_tat")
        End If
        dt.Dispose()
        dt = Nothing
    End Function

    ''' <summary>
    ''' TAT minutes are rounded up to whole hours and compared with tatBase. For example, 125 min
    ''' gives 2 + 1 = 3 hours, which is satisfied for a base of 3 but not for a base of 2. A zero
    ''' base or zero TAT always counts as not satisfied.
    ''' </summary>
    Private Sub tatSatisfyCheck(ByRef otatR As tatRecord, llR As labListRecord)
        Dim 시간 As Integer = llR.TAT \ 60
        '나머지
        Dim 나머지 As Integer = If(llR.TAT Mod 60 > 0, 1, 0)
        Dim 계산TAT As Integer = 시간 + 나머지
        If otatR.tatBase > 0 AndAlso llR.TAT > 0 AndAlso 계산TAT <= otatR.tatBase Then
            otatR.satisfyCount += 1
            ' Totals accumulate minutes, not hours, so the averages come out in minutes.
            otatR.satisfyTotal += llR.TAT

        Else
            otatR.nonSatisfyCount += 1
            otatR.nonSatisfyTotal += llR.TAT
        End If
    End Sub

    Private Sub TatRecordSetting(ByRef tatList As List(Of tatRecord), llR As labListRecord)
        '#02-3. 가져온 검사정보 리스트의 형태(TAT계산 전)에서 tat 정보콤바인을 가져온다. naturalKey 대로.
        Dim tatIdx As Integer = tatList.FindIndex(Function(a) a.Key = llR.Key)

        ' tatRecord is a structure: the list indexer hands back a copy, so the edited copy must be
        ' written back with tatList(tatIdx) = tR.
        If tatIdx >= 0 Then
            '#02-3-1. Key 가 같은 데이터가 존재하면 tatRecord 의 tatCount를 증가시킨다.
            Dim tR As tatRecord = tatList(tatIdx)

            tR.tatCount += 1
            tR.tatTotal += llR.TAT

            ' A tatMin of 0 means no positive TAT has been seen yet, so zero TATs never become the
            ' minimum.
            If llR.TAT > 0 AndAlso (tR.tatMin = 0 OrElse tR.tatMin > llR.TAT) Then tR.tatMin = llR.TAT   'Min 측정(0 은 제외)
            If tR.tatMax < llR.TAT Then tR.tatMax = llR.TAT 'Max 측정
            tatSatisfyCheck(tR, llR)
            tatList(tatIdx) = tR
        Else
            '#02-3-2. Key가 같은 정보가 없으면 naturalKey 데이터 형태로 생성하여 기존tatList 에 더한다.
            Dim tR As tatRecord = Nothing
            ' The first row for a key starts the record, and it is also scored by tatSatisfyCheck
            ' below.
            tR.isLabs = llR.isLabs
            tR.Key = llR.Key
            tR.ysCode = llR.ysCode
            tR.subCode = llR.subCode
            tR.subName = llR.subName
            tR.Labs = llR.Labs
            tR.tatCount = 1
            tR.tatTotal = llR.TAT
            If llR.TAT > 0 Then
                tR.tatMin = llR.TAT 'min
            Else
                tR.tatMin = 0
            End If

            tR.tatMax = llR.TAT 'max
            '#02-3-2-1. 몇몇의 경우 TAT 기준시간을 가져오지 못하는 경우가 있는데 이는 kgs 혹은 labs 테이블의 lb_code 와 la 테이블의 Labs가 매칭되지않는 경우이다.
            '#          이를 보완하기위해 여러 방법을 찾아야 하니 대략적인 방향을 잡고 본 소스는 슬립처리한다. 
            If Trim(tR.Labs) <> "" Then
                ' The base time comes from the labs code entry with lb_index 'E'. Only in labs
                ' mode are etc1 and myung used, as tatBase and the name.
                Dim labsInfo As List(Of LabBaseModel) = LabBaseData.GetList("*", $" AND lb_index = 'E' AND lb_code = '{MySqlHelper.EscapeString(tR.Labs)}' ")
                If tR.isLabs = True Then
                    Dim labInfo As LabBaseModel = labsInfo.FirstOrDefault()
                    If labInfo IsNot Nothing Then
                        tR.tatBase = labInfo.etc1
                        tR.labsName = Trim(labInfo.myung)
                    Else
                        tR.labsName = ""
                    End If
                Else
                    tR.labsName = ""
                End If
            Else
                tR.labsName = ""
            End If

            ' In per-code mode the base comes from kgs only when both codes are present; otherwise
            ' tatBase stays 0, so every row for that key counts as not satisfied.
            If tR.isLabs = False Then
                If (String.IsNullOrWhiteSpace(tR.ysCode) = False AndAlso String.IsNullOrWhiteSpace(tR.subCode) = False) Then
                    tR.tatBase = kgsTATSeek(tR.ysCode, tR.subCode)
                End If
            End If
            tatSatisfyCheck(tR, llR)
            tatList.Add(tR)
        End If
    End Sub

    ''' <summary>
    ''' Sorts in place, ascending by trimmed Key: for each i, any later entry with a smaller key is
    ''' swapped into position i.
    ''' </summary>
    Private Sub tatRecordSort(ByRef tatList As List(Of tatRecord))
        Dim curIndex As Integer
        Dim tempTatR As tatRecord = Nothing

        curIndex = tatList.Count

        '#03. tatlist를 naturalKey순으로 정렬한다.
        If curIndex >= 1 Then
            For i = 0 To curIndex - 1
                Dim tempIndex As Integer = i
                For j = i To curIndex - 1
                    If Trim(tatList(tempIndex).Key) > Trim(tatList(j).Key) Then
                        tempTatR = tatList(tempIndex)
                        tatList(tempIndex) = tatList(j)
                        tatList(j) = tempTatR
                    End If
                Next
            Next
        End If
    End Sub

    Private Function tatToString(oTAT As Double) As String
        ' Averages of zero counts arrive as NaN (0/0), which is shown as an empty string.
        If oTAT.ToString = "NaN" Then
            Return ""
        End If
        Dim tatHour As Integer = CInt(Math.Floor(oTAT / 60))
        Dim tatMinute As Integer = 0
        Dim rtn As String = ""
        ' A remainder under one minute is dropped. So 125 gives "2h 5m", 120 gives "2h", 45.7
        ' gives "45m", and 0.5 gives "" (GetTimeMinutes shows that as "<1m").
        If Not (oTAT Mod 60 < 1) Then
            tatMinute = CInt(Math.Floor(oTAT Mod 60))
        Else
            tatMinute = 0
        End If

        If tatHour > 0 Then
            rtn = CStr(tatHour) & "h"
            If tatMinute > 0 Then
                rtn = rtn & " " & CStr(tatMinute) & "m"
            End If
        ElseIf tatMinute > 0 Then
            rtn = rtn & CStr(tatMinute) & "m"
        End If

        Return rtn
    End Function

    Private Function TatSummaryCalculate(tatlist As List(Of tatRecord)) As List(Of tatRecord)
        Dim rtnList As New List(Of tatRecord)

        '04. tatList 를 tat정보에 따라 계산을 실시한다. 
        For Each tR As tatRecord In tatlist
            ' Averages are rounded to whole minutes. When satisfyCount or nonSatisfyCount is 0,
            ' the division yields NaN, and tatToString renders that as empty.
            tR.tatAver = RoundD(tR.tatTotal / tR.tatCount, 0, True, "")
            tR.tatAverString = tatToString(tR.tatAver)
            tR.tatMinString = tatToString(tR.tatMin)
            tR.tatMaxString = tatToString(tR.tatMax)
            tR.satisfyAver = RoundD(tR.satisfyTotal / tR.satisfyCount, 0, True, "")
            tR.satisfyAverString = tatToString(tR.satisfyTotal / tR.satisfyCount)
            ' Percentages are taken of tatCount and rounded to 2 decimals; 3 satisfied out of 4
            ' gives 75.
            tR.satisfyPer = RoundD(tR.satisfyCount / tR.tatCount * 100, 2, False, "")
            tR.nonSatisfyAver = RoundD(tR.nonSatisfyTotal / tR.nonSatisfyCount, 0, True, "")
            tR.nonSatisfyAverString = tatToString(tR.nonSatisfyTotal / tR.nonSatisfyCount)
            tR.nonSatisfyPer = RoundD(tR.nonSatisfyCount / tR.tatCount * 100, 2, False, "")
            rtnList.Add(tR)
        Next

        Return rtnList
    End Function

    Private Function labListRead(sWeibgu As String, Symd As String, Eymd As String, Optional isLabs As Boolean = False) As List(Of tatRecord)
        '#01. 데이터주어진 기간의 la테이블 데이터를 검사 종류가 같은 데이터 끼리 묶는다. naturalKey 는 labs + yscode + subcode.
        Dim laList As List(Of Cs2002.LabResult) = LaTableList(sWeibgu, Symd, Eymd)
        Dim llR As labListRecord = Nothing
        '01-1. 주어진 기간의 la테이블을 리스트로 가져온다.
        Dim tatList As New List(Of tatRecord)
        For Each dr As Cs2002.LabResult In laList
            ' The single llR structure is reused for every row, so Initialize must reset it first;
            ' otherwise a row with invalid dates would keep the previous row's TAT.
            llR.Initialize()

            ' Pumps the message loop so the form stays responsive during long reads.
            Application.DoEvents()
            llR.isLabs = isLabs
            llR.ysCode = Trim(dr.YsCode)
            llR.subCode = Trim(dr.SubCode)
            llR.subName = Trim(dr.SubMyung)

            llR.Labs = Trim(dr.Labs)
            llR.acDate = Trim(dr.AcDate)
            llR.opDate = Trim(dr.OpDate)

            '02-2. la 테이블 리스트의 TAT 계산
            If IsDate(vbFormat(llR.acDate, "0000-00-00 00:00:00")) And IsDate(vbFormat(llR.opDate, "0000-00-00 00:00:00")) Then
                llR.TAT = tatCalculate(llR.acDate, llR.opDate)
            End If

            ' In labs mode the codes are blanked after the TAT is computed, so the key below is
            ' Labs alone and grouping is per labs type.
            If isLabs = True Then
                llR.ysCode = ""
                llR.subCode = ""
                llR.subName = ""
            End If

            ' The key is Labs + ysCode + subCode concatenated. It is used both for grouping and
            ' for the ascending sort.
            llR.Key = $"{llR.Labs}{llR.ysCode}{llR.subCode}"
            TatRecordSetting(tatList, llR)

        Next

        '#03. tatlist 를 naturalKey순으로 정렬한다.
        tatList.Sort(Function(x, y) x.Key.CompareTo(y.Key))
        '#04. tatList 를 tat정보에 따라 계산을 실시한다. 
        Return TatSummaryCalculate(tatList)
    End Function

    Private Sub labTATList(sWeibgu As String, Symd As String, Eymd As String, Optional isLabs As Boolean = False)
        ' Clears the active sheet, sizes it to the number of summary records, and fills cells by
        ' looking up column indexes by header name.
        Dim sv As SheetView = sprResult.ActiveSheet
        Bar.Value = 0
        If sv.RowCount > 0 Then
            sv.RemoveRows(0, sv.RowCount)
        End If
        sv.RowCount = 0

        Dim drArr As List(Of tatRecord) = labListRead(sWeibgu, Symd, Eymd, isLabs)
        Dim rowidx As Integer = -1
        sv.RowCount = drArr.Count

        For Each dr As tatRecord In drArr
            rowidx += 1
            '#5. sheetview Summary 정보를 종합하여 출력한다.
            sv.Cells(rowidx, sv.Columns("검사종류").Index).Value = dr.Labs
            sv.Cells(rowidx, sv.Columns("코드").Index).Value = dr.ysCode
            sv.Cells(rowidx, sv.Columns("검사코드").Index).Value = dr.subCode

            sv.Cells(rowidx, sv.Columns("명칭").Index).Value = If(dr.isLabs, dr.labsName, dr.subName)

            ' The "#,###" format renders 0 as an empty string, so zero counts and zero base times
            ' show as blank.
            sv.Cells(rowidx, sv.Columns("TAT_기준시간").Index).Value = Format(dr.tatBase, "#,###") 'TAT정보
            sv.Cells(rowidx, sv.Columns("TAT_건수").Index).Value = Format(dr.tatCount, "#,###") 'TAT건수
            ' GetTimeMinutes shows "<1m" where the group has rows but the time string is empty.
            sv.Cells(rowidx, sv.Columns("TAT_최소").Index).Value = GetTimeMinutes(dr.tatCount, dr.tatMinString) 'TAT최소값
            sv.Cells(rowidx, sv.Columns("TAT_최대").Index).Value = GetTimeMinutes(dr.tatCount, dr.tatMaxString) 'TAT최대값
            sv.Cells(rowidx, sv.Columns("TAT_평균").Index).Value = GetTimeMinutes(dr.tatCount, dr.tatAverString) 'TAT 평균값
            sv.Cells(rowidx, sv.Columns("충족_건수").Index).Value = Format(dr.satisfyCount, "#,###") '충족 건수
            sv.Cells(rowidx, sv.Columns("충족_평균").Index).Value = GetTimeMinutes(dr.satisfyCount, dr.satisfyAverString) '충족 평균
            ' "#,##0.0#" keeps one to two decimals: 75 shows as "75.0" and 66.67 as "66.67".
            sv.Cells(rowidx, sv.Columns("충족_충족율").Index).Value = Format(dr.satisfyPer, "#,##0.0#") '충족율

            Application.DoEvents()

            sv.Cells(rowidx, sv.Columns("미충족_건수").Index).Value = Format(dr.nonSatisfyCount, "#,###") '미충족 건수
            sv.Cells(rowidx, sv.Columns("미충족_평균").Index).Value = GetTimeMinutes(dr.nonSatisfyCount, dr.nonSatisfyAverString) '미충족 평균
            sv.Cells(rowidx, sv.Columns("미충족_미충족율").Index).Value = Format(dr.nonSatisfyPer, "#,##0.0#") '미충족율

        Next
    End Sub

    Private Function GetTimeMinutes(Count As Integer, TimeStr As String) As String
        Dim rtn As String = ""
        ' A count of 0 yields an empty cell. With a positive count, an empty string means the time
        ' was under a minute, so "<1m" is shown.
        If Count > 0 Then
            If TimeStr = "" Then
                rtn = "<1m"
            Else
                rtn = TimeStr
            End If
        End If
        Return rtn
    End Function

    Private Sub optOption1_CheckedChanged(sender As Object, e As EventArgs) Handles optOption1.CheckedChanged, optOption2.CheckedChanged
        Dim idx As Integer = 0
        ' When optOption1 is unchecked, sheet 1 is shown and the code-search controls are hidden;
        ' otherwise sheet 0 is shown with them visible.
        If optOption1.Checked = False Then
            idx = 1
        End If
        If idx = 1 Then
            lblCode.Visible = False
            ddYsSearch.Visible = False
            pnlSelect.Visible = False
        Else
            lblCode.Visible = True
            ddYsSearch.Visible = True
            pnlSelect.Visible = True
        End If
        sprResult.ActiveSheetIndex = idx
    End Sub

    Private Sub 화면저장_Click(sender As Object, e As EventArgs) Handles 화면저장.Click
        ' Only saves the current control sizes; ControlsLoad applies them when the form is next
        ' loaded.
        ControlsSave()
        Msg("화면을 저장하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub 화면초기화_Click(sender As Object, e As EventArgs) Handles 화면초기화.Click
        ControlsReset()
        Msg("화면을 초기화하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub ControlsLoad()
        Dim obMySettings As New My.MySettings
        ' The null-conditional Count makes a missing collection fail the test just as an empty one
        ' does, so saved sizes are applied only when entries exist.
        If obMySettings.LabResultList_Size?.Count > 0 Then
            ControlsSize_Load(Me, obMySettings.LabResultList_Size)
        End If
    End Sub

    Private Sub ControlsSave()
        Dim obMySettings As New My.MySettings

        ' Fills the setting's collection from the current controls, then persists it.
        ControlsSize_MakeCollection(Me, obMySettings.LabResultList_Size)

        obMySettings.Save()
    End Sub

    Private Sub ControlsReset()
        Dim obMySettings As New My.MySettings

        ' Clearing the setting to Nothing makes ControlsLoad skip resizing on the next load.
        obMySettings.LabResultList_Size = Nothing

        obMySettings.Save()
    End Sub

End Class
