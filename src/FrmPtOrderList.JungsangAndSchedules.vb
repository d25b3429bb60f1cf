' Loads a patient's notes and their order and schedule grids for the date in dtpYmd, and handles
' double-clicks on those grids. Three loaders fill txtDayjung, txtJujung and txtTki from queries
' keyed by the order's chart. InstrOrderListLoad stores each InstrOrderListRecord in the Tag of
' column 0 of sprList1, and sprList1_CellDoubleClick reads it back from there. After a dialog adds
' schedules, the handler refreshes the grids, so _currentInstrOrder and dtpYmd must be set before
' any handler runs. The two schedule grids call ptScheduleExchange on double-click and then reload
' themselves.
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModels.Cs2002
Imports miteNo.modEMRGallevel

Partial Public Class FrmPtOrderList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Table names come from JinryoDir, Saup and the first six characters of the yyyyMMdd date, so
    ''' each month reads its own table. Every matching chamgo value is joined with CRLF in dup order
    ''' and shown in txtDayjung.
    ''' </summary>
    Private Sub JungsangLoad(ByVal tioR As InstrOrderRecord)
        Dim rs As DataTable = Nothing
        Dim sql As String = ""
        Dim YjTemp As String
        Dim JyTemp As String
        Dim chamgo As String = ""

        ' Any error jumps to L0, which clears txtDayjung and logs the error.
        On Error GoTo L0

        Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")


        ' Setup60 "J" selects the .jy table and its jy_ columns; any other value uses the .jc
        ' table limited to jc_chgubun '3'. Both branches alias the column as chamgo so the loop
        ' below reads a single name.
        If UCase(Trim(WSREC.Setup60)) = "J" Then
            JyTemp = WSREC.JinryoDir & tioR.Saup & ".jy" & Strings.Left(Ymd, 6)

            sql = " SELECT jy_myung AS chamgo FROM " & JyTemp & " "
            sql = sql & " WHERE jy_saup = '" & SqlText(tioR.Saup) & "' "
            sql = sql & " AND jy_weibgu = '" & SqlText(tioR.Weibgu) & "' "
            sql = sql & " AND jy_chart = '" & SqlText(tioR.Chart) & "' "
            sql = sql & " AND jy_yuhyung = '" & SqlText(tioR.Yuhyung) & "' "
            ' The doctor filter depends on the kSetup10/kSetup28 settings of
            ' _currentInstrOrder.Saup, while the compared value comes from tioR.Jinchal.
            If UCase(Trim(WKSREC(_currentInstrOrder.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(_currentInstrOrder.Saup).kSetup28)) = "Y" Then   '담당의가 있을 경우
                sql = sql & " AND jy_jinchal = '" & SqlText(tioR.Jinchal) & "' "
            End If
            sql = sql & " AND jy_ymd =  '" & Ymd & "' "
            ' Only rows with an empty jy_yscode and a non-empty jy_myung count in this branch.
            sql = sql & " AND jy_yscode = '' "
            sql = sql & " AND jy_myung <> '' "
            sql = sql & " ORDER BY jy_dup ASC "

        Else
            YjTemp = WSREC.JinryoDir & tioR.Saup & ".jc" & Strings.Left(Ymd, 6)

            sql = " SELECT jc_chamgo AS chamgo FROM " & YjTemp & " "
            sql = sql & " WHERE jc_saup = '" & SqlText(tioR.Saup) & "' "
            sql = sql & " AND jc_weibgu = '" & SqlText(tioR.Weibgu) & "' "
            sql = sql & " AND jc_chart = '" & SqlText(tioR.Chart) & "' "
            sql = sql & " AND jc_yuhyung = '" & SqlText(tioR.Yuhyung) & "' "
            If UCase(Trim(WKSREC(_currentInstrOrder.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(_currentInstrOrder.Saup).kSetup28)) = "Y" Then   '담당의가 있을 경우
                sql = sql & " AND jc_jinchal = '" & SqlText(tioR.Jinchal) & "' "
            End If
            sql = sql & " AND jc_ymd =  '" & Ymd & "' "
            sql = sql & " AND jc_chgubun = '3' "
            sql = sql & " ORDER BY jc_dup ASC "
        End If


        rs = My_SELECT(MyCon, sql, WSREC.DBDir)
        ' Clearing on an empty result keeps a previous patient's text from staying visible.
        If rs.Rows.Count = 0 Then
            rs = Nothing
            txtDayjung.Text = ""
            Exit Sub
        End If

        If rs.Rows.Count > 0 Then

            For Each recordRows As DataRow In rs.Rows
                ' While chamgo is still blank, each value replaces it instead of being appended.
                ' Rows " ", "A", "B" therefore give "A" CRLF "B", with no leading blank line.
                If Trim(chamgo) = "" Then
                    chamgo = Trim(recordRows("Chamgo") & "")
                Else
                    chamgo = chamgo & vbCrLf & Trim(recordRows("Chamgo") & "")
                End If
            Next
            txtDayjung.Text = chamgo
        End If
        rs = Nothing
        Exit Sub

' Any error in the method lands here, blanks the box and logs the message.
L0:
        txtDayjung.Text = ""
        ErrLog2(Err.Description, True)
    End Sub

    ''' <summary>
    ''' Shows sjc_jc from the first sjc row with index '0' for the chart. On an exception it only
    ''' logs, so txtJujung keeps whatever text it had.
    ''' </summary>
    Private Sub SpecailJungsangLoad(ByVal tioR As InstrOrderRecord)
        Dim rs As DataTable = Nothing
        Dim sql As String = ""
        Try

            sql = " SELECT sjc_jc FROM sjc "
            sql = sql & " WHERE sjc_chart = '" & SqlText(tioR.Chart) & "' "
            sql = sql & " AND sjc_index = '0' "
            rs = My_SELECT(MyCon, sql, WSREC.DBDir)
            If rs.Rows.Count = 0 Then
                rs = Nothing
                txtJujung.Text = ""
                Exit Sub
            Else
                If rs.Rows.Count > 0 Then
                    txtJujung.Text = Trim(rs.Rows(0)("sjc_jc") & "")
                End If
            End If
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Passes the first wj row's wj_chamgo and wj_rtf, both trimmed, to TkiSetting for txtTki. No
    ''' handler is present, so query errors reach the caller.
    ''' </summary>
    Private Sub InjukChamgoLoad(ByVal tioR As InstrOrderRecord)
        Dim rs As DataTable = Nothing
        Dim sql As String = ""

        sql = " SELECT wj_chamgo, wj_rtf FROM wj "
        sql = sql & " WHERE wj_chart = '" & SqlText(tioR.Chart) & "' "
        rs = My_SELECT(MyCon, sql, WSREC.DBDir)
        If rs.Rows.Count = 0 Then
            rs = Nothing
            txtTki.Text = ""
            Exit Sub
        End If

        TkiSetting(txtTki, Trim(rs.Rows(0)("wj_chamgo") & ""), Trim(rs.Rows(0)("wj_rtf") & ""))

        rs = Nothing
    End Sub

    ''' <summary>
    ''' Returns False only when the user declines. AndAlso short-circuits, so the Yes/No prompt
    ''' appears only for weibgu "2" when IbwonExists also holds. A missing chart returns True
    ''' without asking.
    ''' </summary>
    Private Function CheckIbwonChartProgress(ioAuto As Long) As Boolean
        Dim sModel = InstrorderData.GetModel("io_chart, io_ymd, io_weibgu", $"AND io_auto = {ioAuto}")

        If sModel.chart = "" Then Return True

        If sModel.weibgu = "2" AndAlso CodeUtility.IbwonExists(sModel.chart, sModel.ymd, "", "") _
            AndAlso Msg($"입원 중인 환자입니다.{vbCrLf}그래도 외래 스케줄을 등록하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Return False

        Return True
    End Function

    Private Sub sprList1_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList1.CellDoubleClick
        If e.Row < 0 Then Exit Sub

        If JinchalShow = True Then Exit Sub

        ' Viewing requires aSelect to be "1"; any other value shows a message and stops.
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name + "님은 `조회`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' cmbOperator text has a fixed layout: the name in the first 20 characters and the code
        ' from character 21 onward.
        Dim ctOperator As String = Trim(Mid(cmbOperator.Text, 21))
        Dim operName As String = Trim(Strings.Left(cmbOperator.Text, 20))

        Dim ctDts() As String   '리턴 데이터와 시간

        Dim ctYmd As String = Format(dtpYmd.Value, "yyyyMMdd")

        Dim ctCenter As String
        Dim ctCenterName As String
        Dim ctR1 As Integer

        ' If the center found for the operator has no name, "00" is used as the center code.
        ctCenter = baseValueSeek("3", ctOperator, "lb_etc2")
        ctCenterName = baseNameSeek("4", ctCenter)
        If Trim(ctCenterName) = "" Then ctCenter = "00"

        ' The center lookup runs before this check, so it also runs with an empty operator.
        If Trim(ctOperator) = "" Then
            Msg("담당자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbOperator.Focus()
            Exit Sub
        End If

        ' This Tag was set by InstrOrderListLoad; rows without a valid record stop at the Auto
        ' check.
        Dim ioR As InstrOrderListRecord =
            CType(sprList1.ActiveSheet.Cells(e.Row, 0).Tag, InstrOrderListRecord)

        If ioR.Auto = 0 Then Exit Sub

        If Not CheckIbwonChartProgress(ioR.ioAuto) Then Exit Sub

        Dim Dlg As New FrmPtScheduleAdd

        Dlg.CenterInfo.scheduleInserted = False
        Dlg.CenterInfo.OPERATOR_ = ctOperator
        Dlg.CenterInfo.operName = operName
        Dlg.CenterInfo.Center = ctCenter               '센터
        Dlg.CenterInfo.CenterName = ctCenterName       '센터명
        ' CenterInfo is filled before ShowDialog and read back afterwards, because the dialog may
        ' change the operator and center.
        Dlg.ScheduleAdding(ioR.Auto, ctYmd)

        Dlg.ShowDialog()

        If Dlg.CenterInfo.scheduleInserted = True Then
            ' Each pipe-separated entry holds the date in characters 1-8, the start in 9-12 and
            ' the end in 13-16. For example, the tail "09001030" gives start 0900 and end 1030.
            ctDts = Split(Dlg.CenterInfo.dateTimes, "|")

            ctOperator = Dlg.CenterInfo.OPERATOR_
            operName = Dlg.CenterInfo.operName
            ctCenter = Dlg.CenterInfo.Center
            ctCenterName = Dlg.CenterInfo.CenterName

            ' ioR is re-read by Auto before ScheduleAdd so the added schedules use the record's
            ' current values.
            InstrOrderListReadFromAuto(ioR.Auto, ioR)                       ' Instrorderlist 업데이트
            For ctR1 = 0 To UBound(ctDts)
                Dim idt As String = Strings.Left(ctDts(ctR1), 8)
                Dim istime As String = Mid(ctDts(ctR1), 9, 4)
                Dim ietime As String = Mid(ctDts(ctR1), 13, 4)
                ' Entries with any blank part are skipped, such as the single "" that Split
                ' returns for an empty string.
                If Trim(idt) <> "" And Trim(istime) <> "" And Trim(ietime) <> "" Then
                    ScheduleAdd(_currentInstrOrder, ioR, idt, istime, ietime, ctOperator, operName, ctCenter, ctCenterName)
                End If
            Next
            patientScheduleLoad()   '환자 스케줄 리스트업
            ptScheduleLoad(ioR.Auto)       ' 선택된 오더의 스케줄 리스트업
        End If

        ' The list reloads even when nothing was inserted, so the check marks and blue rows follow
        ' the current counts.
        InstrOrderListLoad(_currentInstrOrder, ctYmd)

        Dlg = Nothing

    End Sub

    ''' <summary>
    ''' The tooltip shows column 8's text and is suppressed when that text is blank.
    ''' </summary>
    Private Sub sprList_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprList.TextTipFetch
        Dim Chamgo_ As String = Trim(sprList.ActiveSheet.GetText(e.Row, 8))

        If Trim(Chamgo_) = "" Then
            e.ShowTip = False
        Else
            e.ShowTip = True
            e.TipText = Chamgo_
        End If
    End Sub

    ''' <summary>
    ''' Columns 11 and 14 hold ps_auto and ps_iolauto as ptScheduleLoad fills them. A zero or
    ''' non-numeric value in either ends the handler.
    ''' </summary>
    Private Sub sprOrderList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprOrderList.CellDoubleClick
        If e.Row < 0 Then Exit Sub

        With sprOrderList.ActiveSheet
            Dim auto As Double = 0
            Dim iocAuto As Double = 0
            Dim errMsg As String = ""

            If IsNumeric(.GetText(e.Row, 11)) Then auto = CDec(.GetText(e.Row, 11))
            If auto = 0 Then Exit Sub

            If IsNumeric(.GetText(e.Row, 14)) Then iocAuto = CDec(.GetText(e.Row, 14))
            If iocAuto = 0 Then Exit Sub

            If ptScheduleExchange(auto, errMsg) = False Then
                If Trim(errMsg) <> "" Then Msg(errMsg, MessageBoxButtons.OK, 1, "")
            Else
                ' After a successful exchange, only that order's schedules reload; on failure, a
                ' non-blank errMsg is shown.
                ptScheduleLoad(iocAuto)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Column 7 holds the schedule key; a successful exchange reloads the patient schedule list.
    ''' </summary>
    Private Sub sprSchedule_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSchedule.CellDoubleClick
        If e.Row < 0 Then Exit Sub
        With sprSchedule.ActiveSheet
            Dim auto As Double = 0
            Dim errMsg As String = ""

            If IsNumeric(.GetText(e.Row, 7)) Then auto = CDec(.GetText(e.Row, 7))
            If auto = 0 Then Exit Sub

            If ptScheduleExchange(auto, errMsg) = False Then
                If Trim(errMsg) <> "" Then Msg(errMsg, MessageBoxButtons.OK, 1, "")
            Else
                patientScheduleLoad()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads list rows for tioR.Auto whose iol_ymd..iol_lymd range contains Ymd, excluding dc '1',
    ''' ordered by iol_dup. The grid is emptied first, so a failed query leaves it empty.
    ''' </summary>
    Private Sub InstrOrderListLoad(ByVal tioR As InstrOrderRecord, Ymd As String)
        Dim rs As DataTable = Nothing
        Dim sql As String = ""
        Dim ctR1 As Integer
        Dim ioR As New InstrOrderListRecord
        Dim Usil As Long
        With sprList1.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        Try
            sql = " SELECT * FROM instrorderlist "
            sql = sql & " WHERE iol_ioauto = " & tioR.Auto & " "
            sql = sql & " AND iol_ymd <= '" & SqlText(Ymd) & "' "
            sql = sql & " AND iol_lymd >= '" & SqlText(Ymd) & "' "
            sql = sql & " AND iol_dc <> '1' "
            sql = sql & " ORDER BY iol_dup ASC "

            rs = My_SELECT(MyCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ' The log receives the SQL text, not the exception message.
            ErrLog2(sql, True)
            Exit Sub
        End Try

        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        End If

        ' Starting at -1 makes the first increment address row 0; RowCount grows by one per
        ' record.
        ctR1 = -1

        With sprList1.ActiveSheet
            For Each recordRows As DataRow In rs.Rows
                InstrOrderListReadFromRs(recordRows, ioR)

                ' Usil is the schedule count for this entry on Ymd. With Ilto 3: Usil 3 gives
                ' checked and blue, Usil 1 gives blue but unchecked, and Usil 0 gives neither.
                Usil = ptScheduleCount(tioR.Auto, Ymd, ioR.Auto)

                ioR.Chk = 0 'ToString
                If ioR.Ilto = Usil Then ioR.Chk = "1"

                ctR1 = ctR1 + 1
                .RowCount = ctR1 + 1
                If Trim(ioR.Chk) = "1" Then
                    .Cells(ctR1, 0).Value = True
                End If

                .Cells(ctR1, 0).Tag = ioR         ' check 필드에 tag 값에 ioR 을 세팅
                .Cells(ctR1, 1).Value = ioR.etcName
                .Cells(ctR1, 2).Value = ioR.Ilto
                .Cells(ctR1, 3).Value = ioR.Chamgo
                .Cells(ctR1, 4).Value = ioR.baseEtc
                .Cells(ctR1, 5).Value = ioR.Base
                .Cells(ctR1, 6).Value = ioR.baseName
                .Cells(ctR1, 7).Value = ioR.Auto

                If Usil > 0 Then
                    .Cells(ctR1, 0, ctR1, .ColumnCount - 1).ForeColor = Color.Blue
                End If
            Next
        End With

        rs = Nothing
    End Sub

    ''' <summary>
    ''' Fills sprOrderList with the ptschedule rows of iolAuto for the current chart, excluding dc
    ''' '1'. The grid is cleared before querying.
    ''' </summary>
    Private Sub ptScheduleLoad(ByVal iolAuto As Double)
        Dim sql As String = ""

        With sprOrderList.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        sql = vbCrLf & "SELECT " _
            & vbCrLf & "  ps_chk, " _
            & vbCrLf & "  ps_ymd, " _
            & vbCrLf & "  ps_stime, " _
            & vbCrLf & "  ps_etime, " _
            & vbCrLf & "  ps_etcname, " _
            & vbCrLf & "  ps_yscode, " _
            & vbCrLf & "  ps_ysmyung, " _
            & vbCrLf & "  ps_opername, " _
            & vbCrLf & "  ps_baseetc, " _
            & vbCrLf & "  ps_base, " _
            & vbCrLf & "  ps_basename, " _
            & vbCrLf & "  ps_auto, " _
            & vbCrLf & "  ps_jyauto, " _
            & vbCrLf & "  ps_saup, " _
            & vbCrLf & "  ps_iolauto," _
            & vbCrLf & "  ps_dup" _
            & vbCrLf & "FROM ptschedule " _
            & vbCrLf & "WHERE ps_iolauto = " & iolAuto & " " _
            & vbCrLf & "AND ps_chart = '" & SqlText(_currentInstrOrder.Chart) & "' " _
            & vbCrLf & "AND ps_dc <> '1' "

        Dim dtList = DpQuery(Of PtSchedule)(MyCon, sql, Nothing, "cs2002")
        If Not dtList.Any Then Exit Sub

        Dim dtRow As Integer = -1
        With sprOrderList.ActiveSheet
            ' Sorting happens in memory: newest date first, then start time, end time, iolauto and
            ' dup, all ascending.
            For Each p In dtList.OrderByDescending(Function(x) x.Ymd).ThenBy(Function(x) x.Stime) _
                .ThenBy(Function(x) x.Etime) _
                .ThenBy(Function(x) x.Iolauto) _
                .ThenBy(Function(x) x.Dup)


                dtRow = dtRow + 1
                .RowCount = dtRow + 1
                ' Chk "1" or "2" ticks the box. The Select below colors "1" green and "2" magenta
                ' from column 1, so the check column keeps its color.
                If Trim(p.Chk) = "1" Or Trim(p.Chk) = "2" Then
                    .Cells(dtRow, 0).Value = True
                End If                              '선택
                .Cells(dtRow, 1).Value = ""         ' 날짜
                If p.Ymd <> "" Then .Cells(dtRow, 1).Value = Format(Val(p.Ymd), "0000-00-00") ' 날짜
                .Cells(dtRow, 2).Value = ""         ' 시간
                ' Val strips the text before formatting, so "0930" becomes 930 and then "09:30".
                If p.Stime <> "" Then .Cells(dtRow, 2).Value = Format(Val(p.Stime), "00:00") ' 시간
                .Cells(dtRow, 3).Value = ""         ' 시간
                If p.Etime <> "" Then .Cells(dtRow, 3).Value = Format(Val(p.Etime), "00:00") ' 시간

                .Cells(dtRow, 4).Value = p.Etcname
                .Cells(dtRow, 5).Value = p.Yscode
                .Cells(dtRow, 6).Value = p.Ysmyung
                .Cells(dtRow, 7).Value = p.OperName
                .Cells(dtRow, 8).Value = p.Baseetc
                .Cells(dtRow, 9).Value = p.Base
                .Cells(dtRow, 10).Value = p.Basename
                .Cells(dtRow, 11).Value = p.Auto
                .Cells(dtRow, 12).Value = p.Jyauto
                .Cells(dtRow, 13).Value = p.Saup

                .Cells(dtRow, 14).Value = p.Iolauto

                Select Case Trim(p.Chk)
                    Case "1"
                        .Cells(dtRow, 1, dtRow, .ColumnCount - 1).ForeColor = Color.FromArgb(0, 128, 0)
                    Case "2"
                        .Cells(dtRow, 1, dtRow, .ColumnCount - 1).ForeColor = Color.FromArgb(255, 0, 255)
                    Case Else
                End Select
            Next
        End With
    End Sub

    ''' <summary>
    ''' Nothing becomes "" before escaping, so callers can pass unset fields directly.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

End Class
