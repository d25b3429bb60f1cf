' Maintains the base codes stored in the labbase table for this form: it loads them into the
' sheets of sprBase, clears a tab's inputs, deletes codes and moves focus with the arrow keys. The
' tab index doubles as the lb_index value, so baseLoad fills sheet tTab with the rows whose
' lb_index equals tTab. baseEtcLoad fills sheet 1 with only the rows under the subcode chosen in
' cmbBase1. Both delete routines run a DELETE through My_EXECUTE, then call baseClear and ListLoad
' so the inputs and lists match the table. A failed query is passed to ErrLog2 with its SQL text
' and ends the method.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class FrmPtBase
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Up sends Shift+Tab to move focus back; Enter and Down send Tab to move it forward.
    ''' </summary>
    Private Sub FrmPtBase_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Windows.Forms.Keys.Up
                SendKeys.Send("+{TAB}")

            Case Windows.Forms.Keys.Enter, Windows.Forms.Keys.Down
                SendKeys.Send("{TAB}")

        End Select

    End Sub

    ''' <summary>
    ''' Sets PtBaseChk, hides sheets 1 to 4 so only sheet 0 shows, selects the first tab, and then
    ''' loads the code lists through ListLoad.
    ''' </summary>
    Private Sub FrmPtBase_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PtBaseChk = True

        SpreadSetCursor(Me)

        sprBase.Tag = "-f"
        tabBase.SelectedTabIndex = 0
        With sprBase
            .Sheets(1).Visible = False
            .Sheets(2).Visible = False
            .Sheets(3).Visible = False
            .Sheets(4).Visible = False
        End With

        '기본코드 리스트 가져오기
        ListLoad()

    End Sub

    ''' <summary>
    ''' Resets the inputs of one tab; an index outside 0 to 4 changes nothing. Tab 2 resets its date
    ''' pickers to the current time rather than blanking them.
    ''' </summary>
    Private Sub baseClear(ByVal tTab As Integer)
        Select Case tTab
            Case 0
                txtClass.Text = ""
                txtClassName.Text = ""
                chkClassEnable.Checked = False
                chkNotSchedule.Checked = False

            Case 1
                txtClass1.Text = ""
                txtClassName1.Text = ""
                chkClassEnable1.Checked = False
                chkNotDuplicate.Checked = False
                chkNotDuplicate1.Checked = False
                chkNotDuplicate2.Checked = False
                chkNotDuplicate3.Checked = False
                chkBatch.Checked = False
                cmbExBase.Text = ""

            Case 2
                dtiStime.Text = Date.Now
                dtiEtime.Text = Date.Now
                txtBigo.Text = ""
                chkClassEnable2.Checked = False

            Case 3
                cmbOperator.Text = ""
                cmbCenter.Text = ""
                cmbBase3.Text = ""
                clpColor.SelectedColor = Color.Empty

            Case 4
                txtClass4.Text = ""
                txtClassName4.Text = ""

        End Select

    End Sub

    ''' <summary>
    ''' Only tabs 0, 1 and 4 read a code here. For tabs 2 and 3 mTemp stays empty, so the empty-code
    ''' check stops the method before the confirmation.
    ''' </summary>
    Private Sub baseDelete(ByVal tTab As Integer)

        Dim mTemp As String
        Dim mTemp2 As String = ""

        mTemp = ""
        Select Case tTab
            Case 0
                ' The code is trimmed and upper-cased before matching lb_code, so " ab " deletes
                ' the row stored as "AB".
                mTemp = UCase(Trim(txtClass.Text))
            Case 1
                mTemp = UCase(Trim(txtClass1.Text))
            Case 4
                mTemp = UCase(Trim(txtClass4.Text))
        End Select
        If Trim(mTemp) = "" Then
            Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        Try
            mTemp2 = " DELETE FROM labbase "
            ' The tab number goes in as quoted text; tab 4 gives lb_index = '4'.
            mTemp2 = mTemp2 & " WHERE lb_index = '" & tTab & "' "
            ' A backslash is doubled and a single quote doubled so the code stays inside the
            ' literal; O'K becomes O''K.
            mTemp2 = mTemp2 & " AND lb_code = '" & mTemp.Replace("\", "\\").Replace("'", "''") & "' "

            My_EXECUTE(myCon, mTemp2, WSREC.DBDir)
        Catch ex As Exception
            ' On failure the method returns before baseClear, so the typed code stays in place.
            ErrLog2(mTemp2, True)
            Exit Sub
        End Try

        ' Clearing comes before ListLoad so the emptied inputs and the refreshed list agree.
        Call baseClear(tTab)

        '기본코드 리스트 가져오기
        ListLoad()

        Select Case tTab
            Case 0
                txtClass.Focus()
            Case 1
                txtClass1.Focus()
            Case 2
                dtiStime.Focus()
            Case 3
            Case 4
                txtClass4.Focus()
        End Select

    End Sub

    Private Sub baseEtcDelete()

        Dim mTemp As String
        Dim mTemp1 As String
        Dim mTemp2 As String

        mTemp2 = ""

        ' Deletion needs aDelete equal to "1" on the current user; any other value shows the
        ' message and stops.
        If Trim(mUsrR.aDelete) <> "1" Then
            Msg(mUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The subcode is the first ten characters of the combo text, trimmed.
        mTemp = Trim(Strings.Left(cmbBase1.Text, 10))
        If Trim(mTemp) = "" Then
            Msg("분류를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Unlike baseDelete, the code is not upper-cased, so it must match lb_code as stored.
        mTemp1 = Trim(txtClass1.Text)
        If Trim(mTemp1) = "" Then
            Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        Try
            mTemp2 = " DELETE FROM labbase "
            mTemp2 += " WHERE lb_index = '1' "
            mTemp2 += " AND lb_code = '" & mTemp1.Replace("\", "\\").Replace("'", "''") & "' "
            ' Both code and subcode must match, so only the entry under the selected subcode is
            ' removed from lb_index 1.
            mTemp2 += " AND lb_subcode = '" & mTemp.Replace("\", "\\").Replace("'", "''") & "' "

            My_EXECUTE(myCon, mTemp2, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mTemp2, True)
            Exit Sub
        End Try

        Call baseClear(1)

        '기본코드 리스트 가져오기
        Call ListLoad()
        txtClass1.Focus()

    End Sub

    ''' <summary>
    ''' Lists the lb_index 1 codes of the selected subcode on sheet 1. Column 2 shows lb_enable,
    ''' columns 3 to 6 the first four characters of lb_etc1, column 7 lb_etc3 as text, and column 8
    ''' lb_etc2.
    ''' </summary>
    Private Sub baseEtcLoad()

        Dim mTemp As String = ""
        Dim Dt As DataTable = Nothing
        Dim i As Integer
        Dim mBase As String
        Dim mTemp1 As String
        Dim mTemp2 As String
        Dim mTemp3 As String
        Dim mTemp4 As String
        Dim mTemp5 As String
        Dim mTemp6 As String
        Dim mTemp7 As String
        Dim mTemp8 As String
        Dim mTemp9 As String
        Dim mTemp10 As String

        '읽어온 데이타 순서대로 보여주기
        With sprBase.Sheets(1)
            ' Old rows are removed and 9999 rows opened as room to write into; the count is cut
            ' back to the rows used at the end.
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 9999
        End With

        '서브코드 선택이 없으면 Exit
        mBase = Trim(Strings.Left(cmbBase1.Text, 10))
        ' With no subcode chosen the sheet is left empty and no query runs.
        If Trim(mBase) = "" Then
            sprBase.Sheets(1).RowCount = 0
            Exit Sub
        End If

        'When Select
        i = -1
        Try
            mTemp = " SELECT lb_code, lb_subcode, lb_myung, lb_enable, lb_etc1, lb_etc2, lb_etc3 FROM labbase "
            mTemp += " WHERE lb_index = '1' "
            mTemp += " AND lb_subcode = '" & mBase.Replace("\", "\\").Replace("'", "''") & "' "
            mTemp += " ORDER BY lb_code ASC, lb_subcode ASC "

            Dt = My_SELECT(myCon, mTemp, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mTemp, True)
            Exit Sub
        End Try

        ' An empty result leaves the sheet with zero rows.
        If Dt.Rows.Count = 0 Then
            sprBase.Sheets(1).RowCount = 0
            Dt = Nothing
            Exit Sub
        End If

        With sprBase.Sheets(1)
            If Dt.Rows.Count > 0 Then
                For Each DtRow As DataRow In Dt.Rows
                    mTemp1 = Trim(DtRow("lb_code") & "")
                    mTemp2 = Trim(DtRow("lb_myung") & "")
                    mTemp3 = Trim(DtRow("lb_enable") & "")
                    mTemp4 = Trim(DtRow("lb_etc1") & "")
                    ' Each lb_etc1 character is a flag, and anything other than "1" becomes "0".
                    ' Mid returns an empty string past the end, so lb_etc1 "10" gives 1, 0, 0, 0.
                    mTemp5 = Mid(mTemp4, 1, 1)
                    If Trim(mTemp5) <> "1" Then mTemp5 = "0"
                    mTemp6 = Mid(mTemp4, 2, 1)
                    If Trim(mTemp6) <> "1" Then mTemp6 = "0"
                    mTemp7 = Mid(mTemp4, 3, 1)
                    If Trim(mTemp7) <> "1" Then mTemp7 = "0"
                    mTemp8 = Mid(mTemp4, 4, 1)
                    If Trim(mTemp8) <> "1" Then mTemp8 = "0"
                    mTemp9 = Trim(DtRow("lb_etc2") & "")
                    mTemp10 = Trim(DtRow("lb_etc3") & "")
                    ' Rows with a blank code are skipped without using an index, so the sheet has
                    ' no gaps.
                    If Trim(mTemp1) <> "" Then
                        i = i + 1
                        .Cells(i, 0).Value = mTemp1
                        .Cells(i, 1).Value = mTemp2
                        If Trim(mTemp3) = "1" Then
                            .Cells(i, 2).Value = True
                        End If
                        If Trim(mTemp5) = "1" Then
                            .Cells(i, 3).Value = True
                        End If
                        If Trim(mTemp6) = "1" Then
                            .Cells(i, 4).Value = True
                        End If
                        If Trim(mTemp7) = "1" Then
                            .Cells(i, 5).Value = True
                        End If
                        If Trim(mTemp8) = "1" Then
                            .Cells(i, 6).Value = True
                        End If
                        .Cells(i, 7).Value = Trim(mTemp10)
                        If Trim(mTemp9) = "1" Then
                            .Cells(i, 8).Value = True
                        End If
                    End If
                Next
            End If

            ' i starts at -1 and counts written rows from 0, so three written rows give RowCount 3
            ' and none gives 0.
            .RowCount = i + 1
        End With

        Dt = Nothing

    End Sub

    ''' <summary>
    ''' Fills sheet tTab from the rows whose lb_index equals tTab. Here lb_etc1 as a whole must
    ''' equal "1" to tick column 3, whereas baseEtcLoad reads it character by character.
    ''' </summary>
    Private Sub baseLoad(ByVal tTab As Integer)

        Dim mTemp As String = ""
        Dim Dt As DataTable = Nothing
        Dim i As Integer
        Dim mTemp1 As String
        Dim mTemp2 As String
        Dim mTemp3 As String
        Dim mTemp4 As String

        '읽어온 데이타 순서대로 보여주기
        With sprBase.Sheets(tTab)
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 9999
        End With

        'When Select
        i = -1
        Try
            mTemp = " SELECT lb_code, lb_myung, lb_enable, lb_etc1 FROM labbase "
            mTemp += " WHERE lb_index = '" & tTab & "' "
            mTemp += " ORDER BY lb_code ASC "

            Dt = My_SELECT(myCon, mTemp, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mTemp, True)
            Exit Sub
        End Try

        ' There is no early exit for an empty result; i stays -1 and RowCount becomes 0.
        With sprBase.Sheets(tTab)
            If Dt.Rows.Count > 0 Then
                For Each DtRow As DataRow In Dt.Rows
                    mTemp1 = Trim(DtRow("lb_code") & "")
                    mTemp2 = Trim(DtRow("lb_myung") & "")
                    mTemp3 = Trim(DtRow("lb_enable") & "")
                    mTemp4 = Trim(DtRow("lb_etc1") & "")
                    If Trim(mTemp1) <> "" Then
                        i = i + 1
                        .Cells(i, 0).Value = mTemp1
                        .Cells(i, 1).Value = mTemp2
                        ' Tab 4 shows only code and name; its flag columns stay unset.
                        If tTab <> 4 Then
                            If Trim(mTemp3) = "1" Then
                                .Cells(i, 2).Value = True
                            End If
                            If Trim(mTemp4) = "1" Then
                                .Cells(i, 3).Value = True
                            End If
                        End If
                    End If
                Next
            End If

            .RowCount = i + 1
        End With

        Dt = Nothing

    End Sub

End Class
