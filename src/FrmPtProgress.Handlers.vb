
''' <summary>
''' Saving PT progress notes (ptprogress) for a treatment item: ProgressSave for the note in the
''' editor (SaveProgressRecord is also used by FrmPtScheduleList); cmdBatch opens all phrase codes.
''' </summary>
Partial Public Class FrmPtProgress

    ''' <summary>Inserts (Auto 0) or updates the note and marks its schedule (ps_etc1) and list item (pl_pchk)
    ''' as having a note. Runs inside the caller's transaction.</summary>
    Friend Shared Sub SaveProgressRecord(ByRef ppR As PtProgressRecord, progress As String, progressRtf As String, user As cspVarSetup.clsVarSetup.userRecord)
        ' Every string field is turned from Nothing into "", so no query parameter is null. The
        ' operator falls back to the saving user's ID when the record has none. Both statements
        ' below share this one parameter object.
        Dim p = New With {
            .auto = ppR.Auto, .age = If(ppR.Age, ""), .base = If(ppR.Base, ""), .baseetc = If(ppR.baseEtc, ""), .basename = If(ppR.baseName, ""),
            .bscode = If(ppR.bsCode, ""), .chart = If(ppR.Chart, ""), .chauto = ppR.chAuto, .etcname = If(ppR.etcName, ""), .jcode = If(ppR.jCode, ""),
            .op = If(String.IsNullOrEmpty(ppR.ptOPERATOR), user.ID, ppR.ptOPERATOR), .opername = If(ppR.operName, ""), .plauto = ppR.plAuto,
            .progress = If(progress, ""), .progressrtf = If(progressRtf, ""), .psauto = ppR.psAuto, .saup = If(ppR.Saup, ""), .sex = If(ppR.Sex, ""),
            .suname = If(ppR.Suname, ""), .weibgu = If(ppR.Weibgu, ""), .ymd = If(ppR.Ymd, ""), .yscode = If(ppR.ysCode, ""), .ysmyung = If(ppR.ysMyung, ""),
            .user = user.ID}
        If ppR.Auto = 0 Then
            DpExecute(myCon, " INSERT INTO ptprogress (pp_age, pp_base, pp_baseetc, pp_basename, pp_bscode, pp_chart, pp_chauto, pp_dc, pp_etcname, " &
                      " pp_incert, pp_indate, pp_inuser, pp_jcode, pp_operator, pp_opername, pp_plauto, pp_progress, pp_progressrtf, pp_psauto, " &
                      " pp_saup, pp_sex, pp_suname, pp_weibgu, pp_ymd, pp_yscode, pp_ysmyung) VALUES (@age, @base, @baseetc, @basename, @bscode, @chart, " &
                      " @chauto, '0', @etcname, '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), @user, @jcode, @op, @opername, @plauto, @progress, @progressrtf, " &
                      " @psauto, @saup, @sex, @suname, @weibgu, @ymd, @yscode, @ysmyung) ", p, WSREC.DBDir)
            ' LAST_INSERT_ID is read on the same connection right after the insert. The record
            ' then holds its new key, so a second save of the same record takes the UPDATE branch
            ' instead of inserting again.
            ppR.Auto = DpQuery(Of Long)(myCon, " SELECT LAST_INSERT_ID() ", Nothing, WSREC.DBDir).FirstOrDefault()
        Else
            ' The update rewrites only the note text, the operator fields and the update stamp;
            ' the other columns keep their inserted values. Stamps are yyyyMMddHHmmss strings
            ' taken from the server clock.
            DpExecute(myCon, " UPDATE ptprogress SET pp_progress = @progress, pp_progressrtf = @progressrtf, pp_operator = @op, pp_opername = @opername, " &
                      " pp_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), pp_upuser = @user, pp_upcert = '' WHERE pp_auto = @auto ", p, WSREC.DBDir)
        End If
        ' A key of zero means there is no linked row, so no flag is set on that table.
        If ppR.psAuto <> 0 Then DpExecute(myCon, " UPDATE ptschedule SET ps_etc1 = '1' WHERE ps_auto = @psauto ", p, WSREC.DBDir)
        If ppR.plAuto <> 0 Then DpExecute(myCon, " UPDATE ptlist SET pl_pchk = '1' WHERE pl_auto = @plauto ", p, WSREC.DBDir)
        ' The values are copied back from p, so a Nothing argument leaves the record holding ""
        ' rather than Nothing.
        ppR.Progress = p.progress
        ppR.ProgressRTF = p.progressrtf
    End Sub

    ''' <summary>The checks every note save makes: PT staff only (PassYn), the insert/update right, and the certificate and signature.</summary>
    Friend Shared Function CanSaveProgress(isNew As Boolean, ymd As String) As Boolean
        ' With PassYn on, only users whose Bu is "04" pass this check; with it off, the department
        ' is not checked. The checks run in order, and the first one that fails shows its message
        ' and stops the save.
        If WSREC.PassYn And mUsrR.Bu <> "04" Then
            Msg("사용자가 물리치료실인 경우만 저장할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        If isNew AndAlso Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        If Not isNew AndAlso Trim(mUsrR.aUpdate) <> "1" Then
            Msg(mUsrR.Name & "님은 `수정`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        Dim sign As String = ""
        If Not EMRCertProc(mUsrR, "저장") Then Return False
        If Not EMRSignProc(sign, "물리치료경과기록", ymd, "저장") Then Return False
        Return True
    End Function

    Private Sub ProgressSave()
        If Trim(_progressRecord.Chart) = "" Then
            Msg("경과기록을 작성할 치료항목을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Trim(txtProgress.Text) = "" Then
            Msg("경과기록 내용을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' A record with Auto 0 has never been saved, so the insert right is checked; otherwise the
        ' update right is checked.
        If Not CanSaveProgress(_progressRecord.Auto = 0, _progressRecord.Ymd) Then Exit Sub
        ' The text and RTF are read from the editor here and passed in, so the shared
        ' SaveProgressRecord reads no form controls.
        Dim text = txtProgress.Text
        Dim rtf = txtProgress.Rtf
        ' _progressRecord is passed ByRef, so the key set after an insert stays on the form's
        ' record, and the next save becomes an update.
        Transaction(myCon, Sub() SaveProgressRecord(_progressRecord, text, rtf, mUsrR))
    End Sub

    ''' <summary>일괄조회: opens every category of the phrase codes (sprCode) at once, as ticking each header's box does.</summary>
    Private Sub cmdBatch_Click(sender As Object, e As EventArgs) Handles cmdBatch.Click
        With sprCode.ActiveSheet
            For row = 0 To .RowCount - 1
                ' Rows with a number in column 3 are skipped. Every other row gets its column 0
                ' box ticked and its items shown through subItemVisible.
                If IsNumeric(.GetText(row, 3)) Then Continue For
                .Cells(row, 0).Value = True
                subItemVisible(row, True)
            Next
        End With
    End Sub

End Class
