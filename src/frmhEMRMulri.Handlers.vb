
''' <summary>
''' Ch1Save of the oriental PT room, written from FrmEMRMulri's: the treated items (hptlist) of the
''' open patient with their times, the order lines (hch*) and the queue row (hgd02, Gdchksave).
''' </summary>
Partial Public Class frmhEMRMulri

    ''' <summary>Saves the treatment grid. Column 0 is done, 7/8 the start/end time, 12 ch_auto, 16 pl_auto.
    ''' With NextCHk "1" (다음) every item counts as done. Runs inside the caller's transaction.</summary>
    Public Function Ch1Save(ByVal ClearChk As Boolean, ByVal PrintChk As Boolean, Optional ByVal AllPrint As Boolean = False, Optional ByVal DeleteChk As Boolean = False) As Boolean
        ' Only sheet 0 holds the session rows with keys; saving from the history or memo sheet
        ' shows a message and returns False.
        If HistorySpread.ActiveSheetIndex <> 0 Then
            Msg("처방내역란에서 저장을 해주세요.", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        ' Times are validated before the chart check. A blank chart returns False without any
        ' message.
        If Not Timechk() Then Return False
        If Trim(txtChartNum.Text) = "" Then Return False

        Dim ymd As String = ""
        JupYmd(dtpTDBDate, ymd)
        Dim sign As String = ""
        ' Certificate, signature and status checks run in that order, and any failure stops the
        ' save. The sign text filled in here is passed to Gdchksave.
        If Not EMRCertProc(hmUsrR, "저장") Then Return False
        If Not EMRSignProc(sign, "한방물리치료실", ymd, "저장") Then Return False
        If PStatusData.ShowCheckMsg(hmUsrR, CurrentRecord.Saup, CurrentRecord.Chart, CurrentRecord.Weibgu, ymd) <> "" Then Return False

        Dim allDone = True
        Dim chDone As New Dictionary(Of Long, Boolean)
        With HistorySpread.Sheets(0)
            For row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' Rows without a positive numeric pl_auto in column 16, such as blank rows, are
                ' skipped.
                If Not IsNumeric(.GetText(row, 16)) OrElse CDbl(.GetText(row, 16)) = 0 Then Continue For
                Dim done = (.Cells(row, 0).Value = True) OrElse Trim(NextCHk) = "1"
                If done Then .Cells(row, 0).Value = True
                If Not done Then allDone = False
                Dim sTime = Replace(Trim(.GetText(row, 7)), ":", "")
                Dim eTime = Replace(Trim(.GetText(row, 8)), ":", "")
                ' A done row with no start time gets the current HHmm. Stored stamps are ymd plus
                ' HHmm, which is the layout Chquery reads back.
                If done AndAlso sTime = "" Then sTime = Format(Date.Now, "HHmm")
                Dim plAuto = CDbl(.GetText(row, 16))
                DpExecute(myCon, " UPDATE hptlist SET pl_chk = @chk, pl_stime = @stime, pl_etime = @etime, pl_opuser = @user, " &
                          " pl_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') WHERE pl_auto = @auto ",
                          New With {.chk = If(done, "1", "0"), .stime = If(sTime = "", "", ymd & sTime), .etime = If(eTime = "", "", ymd & eTime),
                                    .user = hmUsrR.ID, .auto = plAuto}, WSREC.DBDir)
                If IsNumeric(.GetText(row, 12)) Then
                    Dim chAuto = CLng(.GetText(row, 12))
                    ' An order line counts as done when any of its session rows is done, for
                    ' example sessions unticked, ticked, unticked gives True.
                    chDone(chAuto) = If(chDone.ContainsKey(chAuto), chDone(chAuto) OrElse done, done)
                End If
            Next
        End With
        For Each kv In chDone
            DpExecute(myCon, $" UPDATE hch{Strings.Left(ymd, 6)} SET ch_chk = @chk, ch_opuser = @user, ch_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s') WHERE ch_auto = @auto ",
                      New With {.chk = If(kv.Value, "1", "0"), .user = hmUsrR.ID, .auto = kv.Key}, WSREC.DBDir)
        Next
        ' The queue row is marked complete only if every counted session is done and at least one
        ' row carried a ch_auto.
        Gdchksave(ymd, If(allDone AndAlso chDone.Count > 0, "1", "0"), 0, sign)
        ' NextCHk is cleared so a later plain save does not force every row to done.
        NextCHk = ""
        If ClearChk Then Init()
        Return True
    End Function

End Class
