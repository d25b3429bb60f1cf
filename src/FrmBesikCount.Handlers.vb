' Event handlers for a query form. Each input highlights in light yellow on focus and returns to
' pale blue on leave, and Enter moves focus to the next criterion; several of these chains end on
' cmdOk. cmdOk checks the user's query permission, then runs SumQuery or ListQuery depending on
' the selected tab index. Excel export picks ListExcel or SumExcel by the tab's text. Option and
' tab changes only clear the summary sheet or reload through bsLoad after FormLoadChk is set, so
' initial control setup during load does not trigger them.
Option Strict Off
Option Explicit On

Imports DevComponents.DotNetBar
Imports cspModCommon

Partial Public Class FrmBesikCount
    Inherits OfficeForm

    ''' <summary>
    ''' Holds one row's keys (a date string, two codes and a name) together with two integer arrays
    ''' of per-item counts: one for checked and one for unchecked.
    ''' </summary>
    Private Structure fdCountRecord
        Dim Ymd As String
        Dim Bscode As String
        Dim Yscode As String
        Dim Ysmyung As String
        Dim fd_check() As Integer
        Dim fd_unCheck() As Integer
    End Structure

    ''' <summary>
    ''' Enter here continues the chain StartDongCombo1, then EndDongCombo1, then StartYsCombo, then
    ''' EndYsCombo, and finally cmdOk.
    ''' </summary>
    Private Sub CmbEbs1_KeyDown(sender As Object, e As KeyEventArgs) Handles EndDongCombo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            StartYsCombo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Restores the shared pale blue background (215, 224, 255) that every Leave handler uses.
    ''' </summary>
    Private Sub cmbEbs1_Leave(sender As Object, e As EventArgs) Handles EndDongCombo1.Leave
        EndDongCombo1.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    ''' <summary>
    ''' The focus colour (255, 255, 128) is the same light yellow used by most GotFocus handlers, so
    ''' the active field stands out from the pale blue idle state.
    ''' </summary>
    Private Sub cmbENai_GotFocus(sender As Object, e As EventArgs) Handles cmbENai.GotFocus
        cmbENai.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    ''' <summary>
    ''' Enter continues the chain cmbSNai, then cmbENai, then StartBranchCombo, then EndBranchCombo.
    ''' </summary>
    Private Sub cmbENai_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbENai.KeyDown
        If e.KeyCode = Keys.Enter Then
            StartBranchCombo.Focus()
        End If
    End Sub
    Private Sub cmbENai_Leave(sender As Object, e As EventArgs) Handles cmbENai.Leave
        cmbENai.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    Private Sub cmbEYs_GotFocus(sender As Object, e As EventArgs) Handles cmbEYs.GotFocus
        cmbEYs.BackColor = Color.FromArgb(255, 255, 128)
    End Sub
    Private Sub cmbEYs1_GotFocus(sender As Object, e As EventArgs) Handles EndYsCombo.GotFocus
        EndYsCombo.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    ''' <summary>
    ''' Last step of the StartDongCombo1 chain; Enter lands on cmdOk so a second Enter can run the
    ''' query.
    ''' </summary>
    Private Sub cmbEYs1_KeyDown(sender As Object, e As KeyEventArgs) Handles EndYsCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOk.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses (225, 255, 128), which is slightly greener than the (255, 255, 128) used elsewhere;
    ''' OkStatusCombo uses the same value.
    ''' </summary>
    Private Sub cmbJogun_GotFocus(sender As Object, e As EventArgs) Handles cmbJogun.GotFocus
        cmbJogun.BackColor = Color.FromArgb(225, 255, 128)
    End Sub

    ''' <summary>
    ''' Moves from the condition combo into the start value; txtStart and txtEnd then read
    ''' cmbJogun.Text to decide how to validate.
    ''' </summary>
    Private Sub cmbJogun_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbJogun.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtStart.Focus()
        End If

    End Sub

    Private Sub cmbJogun_Leave(sender As Object, e As EventArgs) Handles cmbJogun.Leave
        cmbJogun.BackColor = Color.FromArgb(215, 224, 255)
    End Sub


    Private Sub cmbOk_GotFocus(sender As Object, e As EventArgs) Handles OkStatusCombo.GotFocus
        OkStatusCombo.BackColor = Color.FromArgb(225, 255, 128)
    End Sub

    ''' <summary>
    ''' Enter on OkStatusCombo goes straight to cmdOk, as SexCombo does.
    ''' </summary>
    Private Sub cmbOk_KeyDown(sender As Object, e As KeyEventArgs) Handles OkStatusCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOk.Focus()
        End If
    End Sub
    Private Sub cmbOk_Leave(sender As Object, e As EventArgs) Handles OkStatusCombo.Leave
        OkStatusCombo.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    ''' <summary>
    ''' Head of the chain cmbSaup, then cmbJogun, then txtStart, then txtEnd, then cmbSYs, then
    ''' cmbEYs.
    ''' </summary>
    Private Sub cmbSaup_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSaup.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbJogun.Focus()
        End If
    End Sub

    Private Sub cmbSBr_GotFocus(sender As Object, e As EventArgs) Handles StartBranchCombo.GotFocus
        StartBranchCombo.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    Private Sub cmbSBr_KeyDown(sender As Object, e As KeyEventArgs) Handles StartBranchCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            EndBranchCombo.Focus()
        End If
    End Sub
    Private Sub cmbSBr_Leave(sender As Object, e As EventArgs) Handles StartBranchCombo.Leave
        StartBranchCombo.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    Private Sub cmbSBs_GotFocus(sender As Object, e As EventArgs) Handles StartDongCombo.GotFocus
        StartDongCombo.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    Private Sub cmbSBs_KeyDown(sender As Object, e As KeyEventArgs) Handles StartDongCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            EndDongCombo.Focus()
        End If
    End Sub
    Private Sub cmbSBs_Leave(sender As Object, e As EventArgs) Handles StartDongCombo.Leave
        StartDongCombo.BackColor = Color.FromArgb(215, 224, 255)
    End Sub
    Private Sub cmbSBs1_GotFocus(sender As Object, e As EventArgs) Handles StartDongCombo1.GotFocus
        StartDongCombo1.BackColor = Color.FromArgb(255, 255, 128)
    End Sub
    Private Sub cmbSBs1_KeyDown(sender As Object, e As KeyEventArgs) Handles StartDongCombo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            EndDongCombo1.Focus()
        End If
    End Sub
    Private Sub cmbSBs1_Leave(sender As Object, e As EventArgs) Handles StartDongCombo1.Leave
        StartDongCombo1.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    Private Sub cmbSex_GotFocus(sender As Object, e As EventArgs) Handles SexCombo.GotFocus
        SexCombo.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    Private Sub cmbSex_KeyDown(sender As Object, e As KeyEventArgs) Handles SexCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOk.Focus()
        End If
    End Sub
    Private Sub cmbSex_Leave(sender As Object, e As EventArgs) Handles SexCombo.Leave
        SexCombo.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    Private Sub cmbSNai_GotFocus(sender As Object, e As EventArgs) Handles cmbSNai.GotFocus
        cmbSNai.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    Private Sub cmbSNai_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSNai.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbENai.Focus()
        End If
    End Sub
    Private Sub cmbSNai_Leave(sender As Object, e As EventArgs) Handles cmbSNai.Leave
        cmbSNai.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    Private Sub cmbSYs_GotFocus(sender As Object, e As EventArgs) Handles cmbSYs.GotFocus
        cmbSYs.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    Private Sub cmbSYs_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSYs.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbEYs.Focus()
        End If
    End Sub

    Private Sub cmbSYs_Leave(sender As Object, e As EventArgs) Handles cmbSYs.Leave
        cmbSYs.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    Private Sub cmbSYs1_GotFocus(sender As Object, e As EventArgs) Handles StartYsCombo.GotFocus
        StartYsCombo.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    Private Sub cmbSYs1_KeyDown(sender As Object, e As KeyEventArgs) Handles StartYsCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            EndYsCombo.Focus()
        End If
    End Sub
    Private Sub cmbSYs1_Leave(sender As Object, e As EventArgs) Handles StartYsCombo.Leave
        StartYsCombo.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        ' Only the selected list tab's text exports the list; any other tab text falls
        ' through to the summary export.
        If sTab.SelectedTab.Text = "리스트" Then
            ListExcel()
        Else
            SumExcel()
        End If

    End Sub

    ''' <summary>
    ''' Disposing the form closes it and releases its controls, including both spreads.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The permission flag must trim to exactly "1"; any other value, including blank, shows the
    ''' message and returns before any query runs.
    ''' </summary>
    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        If Trim(eUsrR.aSelect) <> "1" Then
            Msg(eUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Chooses by index, so index 1 runs the summary query and every other index runs the list
        ' query; cmdExcel and sTab_SelectedTabChanged choose by tab text instead.
        If sTab.SelectedTabIndex = 1 Then
            SumQuery()
        Else
            ListQuery()
        End If

    End Sub

    ''' <summary>
    ''' Both print buttons share SheetPrint and differ only in the Boolean passed: False here, True
    ''' for cmdPrinter.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        SheetPrint(False)

    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        SheetPrint(True)
    End Sub

    Private Sub dtpYmd_GotFocus(sender As Object, e As EventArgs) Handles YmdPicker.GotFocus
        YmdPicker.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when optBS is unchecked, so turning it off reloads with bsLoad(1)
    ''' and turning it on reloads with bsLoad(0).
    ''' </summary>
    Private Sub optBS_CheckedChanged(sender As Object, e As EventArgs) Handles optBS.CheckedChanged
        If optBS.Checked Then
            bsLoad(0)
        Else
            bsLoad(1)
        End If
    End Sub


    ''' <summary>
    ''' Toggling this option empties the summary sheet so rows from the previous query are not left
    ''' under the new setting; they stay empty until the next query.
    ''' </summary>
    Private Sub OptYm__CheckedChanged(sender As Object, e As EventArgs) Handles optYm.CheckedChanged
        Dim tmpSht As FarPoint.Win.Spread.SheetView

        If FormLoadChk Then
            tmpSht = sprSum.ActiveSheet
            ' The RowCount check skips RemoveRows when the sheet is already empty, so the call
            ' never receives a count of zero.
            If tmpSht.RowCount > 0 Then
                tmpSht.RemoveRows(0, tmpSht.RowCount)
            End If
        End If

        tmpSht = Nothing

    End Sub

    ''' <summary>
    ''' Same clearing as OptYm__CheckedChanged; the handler fires for both the option being checked
    ''' and the one being unchecked, so one change can clear the sheet twice, which has no further
    ''' effect.
    ''' </summary>
    Private Sub OptYmd_CheckedChanged(sender As Object, e As EventArgs) Handles optYmd.CheckedChanged
        Dim tmpSht As FarPoint.Win.Spread.SheetView

        If FormLoadChk Then
            tmpSht = sprSum.ActiveSheet
            If tmpSht.RowCount > 0 Then
                tmpSht.RemoveRows(0, tmpSht.RowCount)
            End If
        End If

        tmpSht = Nothing
    End Sub

    ''' <summary>
    ''' Same clearing logic as the other two option handlers, guarded by FormLoadChk.
    ''' </summary>
    Private Sub OptYY_CheckedChanged(sender As Object, e As EventArgs) Handles optYY.CheckedChanged
        Dim tmpSht As FarPoint.Win.Spread.SheetView

        If FormLoadChk Then
            tmpSht = sprSum.ActiveSheet
            If tmpSht.RowCount > 0 Then
                tmpSht.RemoveRows(0, tmpSht.RowCount)
            End If
        End If

        tmpSht = Nothing
    End Sub


    Private Sub txtEnd_GotFocus(sender As Object, e As EventArgs) Handles txtEnd.GotFocus
        txtEnd.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    ''' <summary>
    ''' Validation runs only on Enter and only when the condition text is "차트". A non-numeric entry
    ''' shows a message and keeps focus here. A numeric entry is zero-padded to eight digits, so
    ''' "123" becomes "00000123", before focus moves to cmbSYs.
    ''' </summary>
    Private Sub txtEnd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEnd.KeyDown
        Dim aSaup As String

        aSaup = Trim(cmbJogun.Text)
        If e.KeyCode = Keys.Enter Then
            If aSaup = "차트" Then
                If Not IsNumeric(txtEnd.Text) Then
                    Msg("차트번호는 숫자로 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
                    txtEnd.Focus()
                    Exit Sub
                End If

                txtEnd.Text = Format(Val(txtEnd.Text), "00000000")
            End If
            cmbSYs.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Leave pads any numeric text to eight digits regardless of the condition combo, so tabbing
    ''' away still normalises a value such as "45" to "00000045", while non-numeric text is left
    ''' unchanged.
    ''' </summary>
    Private Sub txtEnd_Leave(sender As Object, e As EventArgs) Handles txtEnd.Leave
        txtEnd.BackColor = Color.FromArgb(215, 224, 255)

        If IsNumeric(txtEnd.Text) Then
            txtEnd.Text = Format(Val(txtEnd.Text), "00000000")
        End If
    End Sub

    Private Sub txtStart_GotFocus(sender As Object, e As EventArgs) Handles txtStart.GotFocus
        txtStart.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    ''' <summary>
    ''' Mirrors txtEnd_KeyDown, with one addition: under "전체" the start text is cleared. txtEnd has
    ''' no such clearing, so its value is kept.
    ''' </summary>
    Private Sub txtStart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStart.KeyDown
        Dim aSaup As String

        aSaup = Trim(cmbJogun.Text)
        If e.KeyCode = Keys.Enter Then
            If aSaup = "차트" Then
                If Not IsNumeric(txtStart.Text) Then
                    Msg("차트번호는 숫자로 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
                    txtStart.Focus()
                    Exit Sub
                End If

                ' Val followed by an eight-zero format gives a fixed-width number, so "7" becomes
                ' "00000007".
                txtStart.Text = Format(Val(txtStart.Text), "00000000")
            ElseIf aSaup = "전체" Then
                txtStart.Text = ""
            End If
            ' Reached on every Enter except a rejected chart number, so the "전체" and other
            ' conditions go straight on to txtEnd.
            txtEnd.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same padding rule as txtEnd_Leave; it can also pad a value entered under "전체" if the user
    ''' leaves without pressing Enter.
    ''' </summary>
    Private Sub txtStart_Leave(sender As Object, e As EventArgs) Handles txtStart.Leave
        txtStart.BackColor = Color.FromArgb(215, 224, 255)
        If IsNumeric(txtStart.Text) Then
            txtStart.Text = Format(Val(txtStart.Text), "00000000")
        End If


    End Sub

    ''' <summary>
    ''' Swaps which spread is visible and reloads with bsLoad. The list tab always passes 0, while
    ''' the summary tab passes 0 or 1 from optBS, matching optBS_CheckedChanged. A tab whose text
    ''' matches neither name changes nothing.
    ''' </summary>
    Private Sub sTab_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles sTab.SelectedTabChanged
        Dim nVal As Integer

        ' Tab selection can change while the form is still being built; without this guard bsLoad
        ' would run before the form finishes loading.
        If Not FormLoadChk Then Exit Sub

        If sTab.SelectedTab.Text = "리스트" Then
            sprSum.Visible = False
            FdSpread.Visible = True
            bsLoad(0)
        ElseIf sTab.SelectedTab.Text = "집계표" Then
            sprSum.Visible = True
            FdSpread.Visible = False
            If optBS.Checked Then
                nVal = 0
            Else
                nVal = 1
            End If
            bsLoad(nVal)
        End If
    End Sub


End Class
