
''' <summary>
''' Ch1Save of the oriental exam room, written from its twins: the results grid (hch*: done, value,
''' normal flag, remark) and the queue row (hgd03, SaveChartCheck).
''' </summary>
Partial Public Class frmhEMRGumsa

    ''' <summary>Saves the results grid. Column 0 is done, 7 the value, 8 normal, 9 the remark, 14 ch_auto.
    ''' With NextCHk "1" (다음) every item counts as done. Runs inside the caller's transaction.</summary>
    Public Function Ch1Save(ByVal ClearChk As Boolean, ByVal PrintChk As Boolean, Optional ByVal AllPrint As Boolean = False, Optional ByVal DeleteChk As Boolean = False) As Boolean
        If Trim(txtChartNum.Text) = "" Then Return False
        Dim ymd As String = ""
        JupYmd(dtpTDBDate, ymd)
        Dim sign As String = ""
        If Not EMRCertProc(hgUsrR, "저장") Then Return False
        If Not EMRSignProc(sign, "한방검사실", ymd, "저장") Then Return False
        If PStatusData.ShowCheckMsg(hgUsrR, GdInfo.Saup, GdInfo.Chart, GdInfo.Weibgu, ymd) <> "" Then Return False

        Dim total = 0, doneCount = 0
        With HistorySheet.Sheets(0)
            For row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If Not IsNumeric(.GetText(row, 14)) OrElse CDbl(.GetText(row, 14)) = 0 Then Continue For
                Dim done = (.Cells(row, 0).Value = True) OrElse Trim(NextCHk) = "1"
                If done Then .Cells(row, 0).Value = True
                total += 1
                If done Then doneCount += 1
                Dim value = Trim(.GetText(row, 7)), jungsang = Trim(.GetText(row, 8)), chamgo = Trim(.GetText(row, 9)), chAuto = CDbl(.GetText(row, 14))
                DpExecute(myCon, $" UPDATE hch{Strings.Left(ymd, 6)} SET ch_chk = @chk, ch_values = @value, ch_jungsang = @jungsang, ch_chamgo = @chamgo, " &
                          " ch_opuser = @user, ch_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s') WHERE ch_auto = @auto ",
                          New With {.chk = If(done, "1", "0"), value, jungsang, chamgo, .user = hgUsrR.ID, .auto = chAuto}, WSREC.DBDir)
            Next
        End With
        Dim gdChk = If(total > 0 AndAlso doneCount = total, "1", "0")
        Dim okChk = If(total > 0 AndAlso doneCount = total, "2", If(doneCount > 0, "1", "0"))
        SaveChartCheck(GdInfo.Auto, ymd, gdChk, okChk, sign)
        NextCHk = ""
        If ClearChk Then Init()
        Return True
    End Function

End Class
