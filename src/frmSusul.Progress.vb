Partial Public Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>Opens the nursing record history of one day (HistoryKey, yyyyMMdd) in a nursing records panel.</summary>
    Private Class HistoryOpener
        Public Property HistoryKey As String

        ''' <summary>gubun "1" is the nursing unit kind 1, which has its own history view.</summary>
        Public Sub OpenHistory(form As ComPublic.frmNurseRecords, gubun As String)
            If form Is Nothing Then Return
            If Val(gubun) = 1 Then
                form.History1(HistoryKey, False, False, False)
            Else
                form.History(HistoryKey, False, False)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Saves the note in the editor (runs inside a transaction): the selected note (lblSelected.Tag)
    ''' gets the new text, otherwise a new note of the chosen kind is added for the operation, dated
    ''' with the progress date and time.
    ''' </summary>
    Private Sub SaveProg()
        Dim progAuto As Long = CLng(Val(lblSelected.Tag))
        Dim rtf As String = txtProgress.Rtf
        Dim text As String = Replace(Trim(txtProgress.Text), vbLf, vbCrLf)
        If progAuto > 0 Then
            cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon,
                "UPDATE progressnote SET prog_progress = @progress, prog_rtf = @rtf, prog_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), " &
                "prog_upuser = @user, prog_upsign = @sign WHERE prog_auto = @auto",
                New With {.progress = text, .rtf = rtf, .user = mUsrR.ID, .sign = If(EMRSIGNAUTO, ""), .auto = progAuto}, cspModCommon.modCommon.WSREC.DBDir)
        Else
            cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon,
                "INSERT INTO progressnote (prog_gubun, prog_saup, prog_weibgu, prog_chart, prog_yuhyung, prog_jinchal, prog_ymd, prog_time, prog_dup, " &
                "prog_progress, prog_rtf, prog_username, prog_inuser, prog_indate, prog_insign, prog_dc, prog_etc4, prog_etc5) VALUES (" &
                "@gubun, @saup, @weibgu, @chart, @yuhyung, @jinchal, @ymd, @time, 1, @progress, @rtf, @username, @user, DATE_FORMAT(now(),'%Y%m%d%H%i%s'), " &
                "@sign, '0', @opauto, @progname)",
                New With {.gubun = ProgressGubun, .saup = InjukData.Saup, .weibgu = InjukData.Weibgu, .chart = InjukData.Chart,
                          .yuhyung = InjukData.Yuhyung, .jinchal = InjukData.Jinchal, .ymd = Format(dtiYmd_Prog.Value, "yyyyMMdd"),
                          .time = Format(dtiTime_Prog.Value, "HHmm"), .progress = text, .rtf = rtf, .username = mUsrR.ID,
                          .user = mUsrR.ID, .sign = If(EMRSIGNAUTO, ""), .opauto = CStr(InjukData.opAuto), .progname = mUsrR.Name}, cspModCommon.modCommon.WSREC.DBDir)
        End If
    End Sub

    ''' <summary>
    ''' Marks the selected note deleted (DC) after the delete right and a confirmation. True when
    ''' a note was deleted.
    ''' </summary>
    Private Function Delete_Prog() As Boolean
        Dim progAuto As Long = CLng(Val(lblSelected.Tag))
        If progAuto <= 0 Then
            cspModCommon.modCommon.Msg("삭제할 " & ProgressGubunName & "을 선택하세요.!!")
            Return False
        End If
        If Trim(mUsrR.aDelete) <> "1" Then
            cspModCommon.modCommon.Msg(mUsrR.Name & "님은 수술실 `삭제`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
            Return False
        End If
        If cspModCommon.modCommon.Msg("선택한 " & ProgressGubunName & "을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Return False
        cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon,
            "UPDATE progressnote SET prog_dc = '1', prog_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), prog_dcuser = @user, prog_dcsign = @sign " &
            "WHERE prog_auto = @auto",
            New With {.user = mUsrR.ID, .sign = If(EMRSIGNAUTO, ""), .auto = progAuto}, cspModCommon.modCommon.WSREC.DBDir)
        Return True
    End Function
End Class
