' Works out the search date range for the batch print form and runs the search. lastDateSeek sets
' the end-date picker from the start date and the WSREC settings. PrintGubunSet copies the form's
' filters into a PrintGubunRecord, calling endDateSeek when order-day mode is on. inAllSearch
' builds that record, disables the buttons, passes the record to DataAdd and, on success, to
' DataDisplay, then re-enables the buttons.
Imports cspModCommon

Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend Sub lastDateSeek()
        Dim LastYmd As String
        Dim EndYmd As String
        Dim OneDay As String = "0"
        Dim LastGap As Integer

        EndYmd = Format(Me.dtpSymd.Value, "yyyyMMdd")

        If Me.chkOneDay.Checked = True Then OneDay = "1"

        ' Any one of these conditions collapses the range to the start day and locks the end
        ' picker.
        If Trim(Me.inWeibGu) = "2" Or Trim(OneDay) = "1" Or
        UCase(WSREC.Setup117) = "Y" Or UCase(WSREC.WeekChurbang) <> "Y" Then
            LastYmd = EndYmd
            dtpEymd.Enabled = False
        Else
            ' Setup103 gives the day gap, capped at 31, with 7 used when it is not numeric.
            If IsNumeric(WSREC.Setup103) Then
                LastGap = CInt(WSREC.Setup103)
                If LastGap > 31 Then LastGap = 31
            Else
                LastGap = 7
            End If

            ' Val turns the yyyyMMdd text into a number, and the "0000-00-00" format adds dashes
            ' so DateAdd can parse it.
            LastYmd = Format(DateAdd("d", LastGap, Format(Val(EndYmd), "0000-00-00")), "yyyyMMdd")
            dtpEymd.Enabled = True
        End If

        Me.dtpEymd.Value = Format(Val(LastYmd), "0000-00-00")
    End Sub

    Friend Function endDateSeek(ByVal Ymd As String) As String
        Dim LastGap As Integer

        ' Only the first character of WeekChurbang is compared here, while lastDateSeek compares
        ' the whole value.
        If UCase(Microsoft.VisualBasic.Left(WSREC.WeekChurbang, 1)) = "Y" Then

            If IsNumeric(WSREC.Setup103) Then
                LastGap = CInt(WSREC.Setup103)
                If LastGap > 31 Then LastGap = 31
            Else
                LastGap = 7
            End If

            ' The gap is reduced by one here, so the default 7 covers seven days including the
            ' start day, while lastDateSeek ends seven days after the start.
            endDateSeek = Format(DateAdd("d", LastGap - 1, Format(Val(Ymd), "0000-00-00")), "yyyyMMdd")

        Else
            endDateSeek = Ymd
        End If
    End Function

    Private Function PrintGubunSet(ByRef pGuR As PrintGubunRecord, Optional ByVal ShowErrMsg As Boolean = False) As Boolean
        ' Resetting the record clears every field from an earlier call, so unset flags keep their
        ' defaults.
        pGuR = Nothing

        With pGuR
            .sYmd = Format(Me.dtpSymd.Value, "yyyyMMdd")          '- 시작일자
            .eYmd = Format(Me.dtpEymd.Value, "yyyyMMdd")          '- 종료일자
            .InFinished = Me.optInFinished1.Checked
            .inOrderDay = Me.chkOrderDay.Checked
            If .inOrderDay = True Then .eYmd = endDateSeek(.sYmd)
        End With

        If (ShowErrMsg = True) Then
            ' The yyyyMMdd strings sort in the same order as the dates they hold.
            If Trim(pGuR.sYmd) > Trim(pGuR.eYmd) Then
                Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If

        If Me.chkAll.Checked = False Then
            With pGuR
                .OneChart = 1
                .Chart = Trim(Me.txtChart.Text)               '- 조회checked : 입력된 chart
            End With

            ' A non-numeric chart stops the search only when messages are shown; otherwise Val
            ' makes it zero, padded to eight digits.
            If IsNumeric(pGuR.Chart) = False Then
                If ShowErrMsg = True Then
                    Msg("차트번호를 입력하세요..!!", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
            End If

            pGuR.Chart = Format(Val(pGuR.Chart), "00000000")

            If Me.chkChart.Checked = True Then
                pGuR.AddChart = "1"
            End If

        End If

        If Me.chkOneDay.Checked = True Then
            pGuR.OneDay = 1
        End If

        If Me.chkInPrint.Checked = True Then
            pGuR.InPrint = 1
        End If

        If Me.optBD.Checked = True Then
            ' The first combo entry maps to "000"; other entries give their first three
            ' characters.
            If Me.cmbBD.SelectedIndex > 0 Then
                pGuR.Station = Microsoft.VisualBasic.Left(Me.cmbBD.Text, 3)
            Else
                pGuR.Station = "000"
            End If
        Else
            pGuR.Station = Microsoft.VisualBasic.Left(Me.cmbBD.Text, 2)
        End If

        pGuR.InMaesu = 1

        ' InMaesu stays 1 unless the combo text starts with a digit.
        If IsNumeric(Microsoft.VisualBasic.Left(Me.cmbMaesu.Text, 1)) = True Then
            pGuR.InMaesu = Microsoft.VisualBasic.Left(Me.cmbMaesu.Text, 1)
        End If

        If Me.chkChartPrint.Checked = True Then
            pGuR.ChartPrint = 1
        End If

        pGuR.Chang = Me.chkChang.Checked
        pGuR.DC = Me.chkDC.Checked

        Return True
    End Function


    Friend Function inAllSearch() As Boolean

        Dim PGuR As PrintGubunRecord

        If PrintGubunSet(PGuR, True) = False Then Return False
        Me.sprList.Sheets(0).RowCount = 0
        Me.cmdStart.Enabled = False

        cmdAllPrint.Enabled = False

        If Me.optInFinished1.Checked = True Then
            Me.cmdAllREPrint.Enabled = False
        End If

        ' The buttons are re-enabled whether or not DataAdd succeeds; DataDisplay runs only on
        ' success.
        If DataAdd(Me.inWeibGu, PGuR) = True Then
            inAllSearch = True
            DataDisplay()
        Else
            inAllSearch = False
        End If

        Me.cmdStart.Enabled = True
        cmdAllPrint.Enabled = True

        If Me.optInFinished1.Checked = True Then
            Me.cmdAllREPrint.Enabled = True
        End If

    End Function

End Class
