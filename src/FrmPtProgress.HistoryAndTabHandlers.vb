' Lets the user reuse earlier progress notes and switch between history views on the progress
' form. The grid sheet that is used always has the same index as the selected tab. Changing tab
' shows that sheet and reloads it from the current record's chart, date or ysCode. Double-clicking
' a row on the first two sheets appends that row's note to the progress text box. A Ctrl+V hook
' puts the clipboard's RTF content back onto the clipboard before the paste.
Partial Public Class FrmPtProgress
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprProgressHistory_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprProgressHistory.CellDoubleClick
        Dim strChartX As String, strChartY As String
        Dim previousText As String
        Dim nTab As Integer
        Dim SS As FarPoint.Win.Spread.SheetView

        ' Header double-clicks carry no data row, so they are ignored.
        If e.ColumnHeader = True Then
            Exit Sub
        End If
        nTab = tabProgress.SelectedTabIndex


        SS = sprProgressHistory.Sheets(nTab)

        Select Case nTab
            Case 0, 1
                ' Column 0 holds the row's date. A row dated the same day as the record being
                ' edited is refused with a warning, and nothing is copied.
                If Trim(_progressRecord.Ymd) = Trim(SS.GetText(e.Row, 0)) Then
                    cspModCommon.modCommon.Msg("동일일자의 내역은 반복이 안됩니다.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                ' Column 1 holds the plain text and column 3 its RTF form. A row with no plain
                ' text is skipped even when it has RTF.
                strChartX = Trim(SS.GetText(e.Row, 1)) '텍스트
                strChartY = Trim(SS.GetText(e.Row, 3)) 'Rtf
                If Trim(strChartX) <> "" Then
                    previousText = txtProgress.Text
                    If Trim(strChartY) <> "" Then
                        If Trim(previousText) = "" Then
                            ' With an empty box the RTF replaces everything. If the resulting
                            ' plain text differs from column 1 after trimming, the plain text is
                            ' used instead and the formatting is dropped.
                            txtProgress.Rtf = strChartY
                            If Trim(txtProgress.Text) <> Trim(strChartX) Then
                                txtProgress.Text = strChartX
                            End If
                        Else
                            ' SelectedRtf inserts at the caret or replaces the selection, not
                            ' necessarily at the end. For previous text "A" and note "B", the box
                            ' must then read "A", CRLF, "B"; otherwise it is overwritten with that
                            ' plain string.
                            txtProgress.SelectedRtf = strChartY
                            If Trim(txtProgress.Text) <> Trim(previousText & vbCrLf & strChartX) Then
                                txtProgress.Text = previousText & vbCrLf & strChartX
                            End If
                        End If
                    Else
                        ' Without RTF the note is appended as plain text on a new line, or used
                        ' alone when the box is blank.
                        If Trim(txtProgress.Text) = "" Then
                            txtProgress.Text = strChartX
                        Else
                            txtProgress.Text = txtProgress.Text & vbCrLf & strChartX
                        End If
                    End If
                End If

            ' Double-clicks on tabs 2 and 3 copy nothing.
            Case 2
            Case 3
        End Select

        SS = Nothing
    End Sub

    Private Sub tabProgress_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabProgress.SelectedTabChanged
        Dim nCount As Integer

        ' Without a chart number no sheet is loaded, and the strip is sent back to the first tab.
        If Trim(_progressRecord.Chart) = "" Then
            tabProgress.SelectedTabIndex = 0
            Exit Sub
        End If

        ' Only the sheet matching the tab stays visible. Tab 0 shows its sheet without reloading
        ' it, while the other tabs reload on every switch.
        Select Case tabProgress.SelectedTabIndex
            Case 0
                sprProgressHistory.Sheets(0).Visible = True
                sprProgressHistory.Sheets(1).Visible = False
                sprProgressHistory.Sheets(2).Visible = False
                sprProgressHistory.Sheets(3).Visible = False
                sprProgressHistory.Sheets(4).Visible = False
            Case 1
                sprProgressHistory.Sheets(0).Visible = False
                sprProgressHistory.Sheets(1).Visible = True
                sprProgressHistory.Sheets(2).Visible = False
                sprProgressHistory.Sheets(3).Visible = False
                sprProgressHistory.Sheets(4).Visible = False
                ptProgressHistoryLoad(1, _progressRecord.Chart, _progressRecord.ysCode)
            Case 2
                sprProgressHistory.Sheets(0).Visible = False
                sprProgressHistory.Sheets(1).Visible = False
                sprProgressHistory.Sheets(2).Visible = True
                sprProgressHistory.Sheets(3).Visible = False
                sprProgressHistory.Sheets(4).Visible = False
                ' For tabs 2 and 3 the tab index is passed as the sheet to fill.
                nCount = 2
                ProgressRead(nCount, _progressRecord.Chart, _progressRecord.Ymd)
            Case 3
                sprProgressHistory.Sheets(0).Visible = False
                sprProgressHistory.Sheets(1).Visible = False
                sprProgressHistory.Sheets(2).Visible = False
                sprProgressHistory.Sheets(3).Visible = True
                sprProgressHistory.Sheets(4).Visible = False
                nCount = 3
                ProgressRead(nCount, _progressRecord.Chart, _progressRecord.Ymd)
            Case 4
                sprProgressHistory.Sheets(0).Visible = False
                sprProgressHistory.Sheets(1).Visible = False
                sprProgressHistory.Sheets(2).Visible = False
                sprProgressHistory.Sheets(3).Visible = False
                sprProgressHistory.Sheets(4).Visible = True
                nsLoad(_progressRecord.Chart, _progressRecord.Ymd)
        End Select
    End Sub

    Private Sub txtProgress_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProgress.KeyDown
        ' The paste itself is not cancelled, because e.Handled is left unset. Any exception is
        ' swallowed, for example when there is no RTF data to set again.
        If e.Control = True And e.KeyCode = Keys.V Then
            Try
                Clipboard.SetText(Clipboard.GetText(TextDataFormat.Rtf), TextDataFormat.Rtf)
            Catch
            End Try
        End If
    End Sub
End Class
