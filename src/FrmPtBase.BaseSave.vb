' Maintains rows of the labbase table behind a five-tab form, where each tab's index is stored as
' lb_index and picks which inputs are read and which sheet of sprBase shows the rows. Saving goes
' through baseSave and deleting through cmdDelete_Click's per-tab routines. After a successful
' write, each path calls baseClear and then ListLoad, which redraws only the sheet of the
' currently selected tab. The combo drop-down handlers refill their lists each time they open, and
' the load routines fill the sheets from fresh SELECTs.
Imports miteNo.modEMRGallevel
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Public Class FrmPtBase
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Builds one labbase row from the inputs of tab tTab and writes it with REPLACE INTO. Each
    ''' Case validates its own required field and exits before any database call when it is blank.
    ''' Values a tab does not set keep their defaults: tab 4 leaves tEnable as "", tColor "0",
    ''' tCenter "0", tSubcode "" and tExBase "".
    ''' </summary>
    Private Sub baseSave(ByVal tTab As Integer)
        Dim tCode As String = ""
        Dim tName As String = ""
        Dim tEnable As String = ""
        Dim tStime As String
        Dim tEtime As String
        Dim tSubcode As String
        Dim tQuery As String = ""
        '입력권한 확인
        If Trim(mUsrR.aInsert) <> "1" Then
            ' Saving is allowed only when the trimmed aInsert value is "1"; otherwise this message
            ' is shown and nothing is read or written.
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        tStime = ""
        tEtime = ""
        tSubcode = ""
        Dim tBase1 As String
        ' Defaults stored as lb_etc1 and lb_etc2 for tabs that do not override them.
        Dim tColor As String = "0"
        Dim tCenter As String = "0"
        Dim tNotDup1 As String
        Dim tNotDup2 As String
        Dim tNotDup3 As String
        Dim tNotDup4 As String
        Dim tExBase As String

        ' Stored as lb_etc3; stays empty unless tab 1 or tab 3 fills it.
        tExBase = ""
        Select Case tTab
            Case 0 '\코드분류
                ' Codes typed on tabs 0, 1 and 4 are trimmed and upper-cased, so "ab " and "AB"
                ' save under the same lb_code.
                tCode = UCase(Trim(txtClass.Text))
                If Trim(tCode) = "" Then
                    Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                tName = Trim(txtClassName.Text)
                tEnable = "0"
                If chkClassEnable.Checked = True Then tEnable = "1"

                tColor = "0"
                If chkNotSchedule.Checked = True Then tColor = "1"
            Case 1 '\확장분류
                ' Only the first 10 characters of the combo text are used as the parent code and
                ' stored as lb_subcode.
                tBase1 = Trim(Microsoft.VisualBasic.Left(cmbBase1.Text, 10))
                If Trim(tBase1) = "" Then
                    Msg("분류코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                tSubcode = tBase1
                tCode = UCase(Trim(txtClass1.Text))
                If Trim(tCode) = "" Then
                    Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                tName = Trim(txtClassName1.Text)
                tEnable = "0"
                If chkClassEnable1.Checked = True Then tEnable = "1"
                tNotDup1 = "0"
                If chkNotDuplicate.Checked = True Then tNotDup1 = "1"
                tNotDup2 = "0"
                If chkNotDuplicate1.Checked = True Then tNotDup2 = "1"
                tNotDup3 = "0"
                If chkNotDuplicate2.Checked = True Then tNotDup3 = "1"
                tNotDup4 = "0"
                If chkNotDuplicate3.Checked = True Then tNotDup4 = "1"
                ' Packs the four duplicate flags into lb_etc1 as four digits in checkbox order;
                ' for example, boxes 1 and 4 checked gives "1001".
                tColor = tNotDup1 & tNotDup2 & tNotDup3 & tNotDup4

                tCenter = "0"
                If chkBatch.Checked = True Then tCenter = "1"
                ' Reads cmbExBase only when the fourth flag is set, matching
                ' chkNotDuplicate3_CheckedChanged, which disables and clears that combo otherwise.
                If Trim(tNotDup4) = "1" Then tExBase = Trim(Microsoft.VisualBasic.Left(cmbExBase.Text, 10))
            Case 2 '\휴무일정
                tCode = Trim(Microsoft.VisualBasic.Left(cmbBase2.Text, 10))
                If Trim(tCode) = "" Then
                    Msg("분류코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                tName = Trim(txtBigo.Text)
                tEnable = "0"
                If chkClassEnable2.Checked = True Then tEnable = "1"
                ' Times are kept as four-digit HHmm text. Because the width is fixed, the string
                ' comparison below orders them the same way as the times: "0930" > "0900".
                tStime = Format(dtiStime.Value, "HHmm")
                tEtime = Format(dtiEtime.Value, "HHmm")
                If Trim(tStime) > Trim(tEtime) Then
                    Msg("시작시간이 종료시간보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                ' Start and end are concatenated into an eight-character subcode; 09:00 to 18:30
                ' gives "09001830", which timeLoad and timeDelete split back at position 4.
                tSubcode = tStime & tEtime
            Case 3 '\의사
                tCenter = ""
                ' cmbOperator text is read as a 20-character name followed by the code from
                ' character 21 on; operatorDelete parses it the same way.
                tCode = Trim(Microsoft.VisualBasic.Mid(cmbOperator.Text, 21))
                If Trim(tCode) = "" Then
                    Msg("사용자를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                tName = Trim(Microsoft.VisualBasic.Left(cmbOperator.Text, 20))
                ' Stores the chosen color as its OLE integer in text form; pure red becomes "255",
                ' because OLE order puts red in the low byte. operatorLoad turns it back with
                ' FromOle.
                tColor = CStr(System.Drawing.ColorTranslator.ToOle(clpColor.SelectedColor))
                ' Only the first two characters of the center combo are kept; operatorLoad looks
                ' up their name with group "4".
                tCenter = Microsoft.VisualBasic.Left(cmbCenter.Text, 2)
                tExBase = Trim(Microsoft.VisualBasic.Left(cmbBase3.Text, 10))
            Case 4 '\전문분류
                tCode = UCase(Trim(txtClass4.Text))
                If Trim(tCode) = "" Then
                    Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                tName = Trim(txtClassName4.Text)
        End Select
        Try
            ' REPLACE INTO inserts the row or, when it collides with an existing row on a primary
            ' or unique key, deletes that row and inserts this one, so saving doubles as an
            ' update.
            tQuery = " REPLACE INTO labbase "
            tQuery = tQuery & " ( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 ) "
            tQuery = tQuery & " VALUES ( "
            ' lb_gubun is always '0' and lb_dup always 0. The text fields go through
            ' MySqlHelper.EscapeString, while tEnable and tColor are built only from digits.
            tQuery = tQuery & " '" & tTab & "', '0', '" & MySqlHelper.EscapeString(tCode) & "', '" & MySqlHelper.EscapeString(tSubcode) & "', 0, '" & MySqlHelper.EscapeString(tName) & "', '', '" & tEnable & "', '" & tColor & "', '" & MySqlHelper.EscapeString(tCenter) & "', '" & MySqlHelper.EscapeString(tExBase) & "' ) "
            My_EXECUTE(myCon, tQuery, WSREC.DBDir)
        Catch ex As Exception
            ' On failure the query is passed to ErrLog2 and the method returns before baseClear,
            ' so the user's entries stay on screen.
            ErrLog2(tQuery, True)
            Exit Sub
        End Try
        baseClear(tTab)
        ListLoad()

        ' Returns focus to the first input of the tab just saved; tab 3 sets no focus.
        Select Case tTab
            Case 0
                txtClass.Focus()
            Case 1
                txtClass1.Focus()
            Case 2
                dtiStime.Focus()
            Case 4
                txtClass4.Focus()
            Case 3
        End Select
    End Sub
    ''' <summary>
    ''' Reloads the sheet for tabBase.SelectedTabIndex rather than for a passed index. Callers
    ''' therefore rely on the selected tab being the one just edited, as it is when the command
    ''' buttons pass SelectedTabIndex. Tabs 0 and 4 share baseLoad, keyed by the index.
    ''' </summary>
    Private Sub ListLoad()
        Dim tTab As Integer
        tTab = tabBase.SelectedTabIndex
        baseClear(tTab)
        Select Case tTab
            Case 0
                baseLoad(tTab)
            Case 1
                baseEtcLoad()
            Case 2
                timeLoad()
            Case 3
                operatorLoad()
            Case 4
                baseLoad(tTab)
        End Select
        ' Lets pending UI messages run so the refreshed sheet paints before control returns.
        Application.DoEvents()
    End Sub
    Private Sub operatorDelete()
        Dim tCode As String
        Dim tName As String
        Dim tQuery As String = ""
        ' Parses the same name and code layout that baseSave uses for tab 3.
        tCode = Trim(Microsoft.VisualBasic.Mid(cmbOperator.Text, 21))
        tName = Trim(Microsoft.VisualBasic.Left(cmbOperator.Text, 20))
        If Trim(tCode) = "" Then
            Msg("분류를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Deletion needs a Yes; a No answer leaves the table untouched.
        If Msg("코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
            Exit Sub
        End If
        Try
            tQuery = " DELETE FROM labbase "
            ' Operators are removed by code alone, so every tab 3 row with that lb_code is
            ' deleted.
            tQuery = tQuery & " WHERE lb_index = '3' "
            tQuery = tQuery & " AND lb_code = '" & MySqlHelper.EscapeString(tCode) & "' "
            My_EXECUTE(myCon, tQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(tQuery, True)
            Exit Sub
        End Try

        baseClear(3)
        ListLoad()
    End Sub
    ''' <summary>
    ''' Fills sheet 3 with all operator rows ordered by code.
    ''' </summary>
    Private Sub operatorLoad()
        Dim tBase As String = ""
        Dim tcode As String
        Dim tName As String
        Dim tColor As String
        Dim tCenter As String
        Dim tAutoBase As String
        Dim tDs As DataTable = Nothing
        Dim i As Integer
        Dim SS1 As FarPoint.Win.Spread.SheetView

        SS1 = sprBase.Sheets(3)
        If SS1.RowCount > 0 Then SS1.RemoveRows(0, SS1.RowCount)
        ' Reserves 9999 rows so cells can be written by index, then cuts the count to the rows
        ' actually filled; with i starting at -1, an empty result leaves zero rows.
        SS1.RowCount = 9999
        SS1 = Nothing
        i = -1
        Try
            tBase = " SELECT lb_code, lb_myung, lb_etc1, lb_etc2, lb_etc3 FROM labbase "
            tBase = tBase & " WHERE lb_index = '3' "
            tBase = tBase & " ORDER BY lb_code ASC, lb_subcode ASC "
            tDs = My_SELECT(myCon, tBase, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(tBase, True)
            Exit Sub
        End Try

        SS1 = sprBase.Sheets(3)
        If tDs.Rows.Count > 0 Then
            For Each tR1 As DataRow In tDs.Rows
                tcode = Trim(tR1("lb_code") & "")
                tName = Trim(tR1("lb_myung") & "")
                tColor = Trim(tR1("lb_etc1") & "")
                tCenter = Trim(tR1("lb_etc2") & "")
                tAutoBase = Trim(tR1("lb_etc3") & "")

                ' Rows with a blank code are skipped, so sheet rows stay contiguous without gaps.
                If Trim(tcode) <> "" Then
                    i = i + 1
                    SS1.Cells(i, 0).Value = tcode
                    SS1.Cells(i, 1).Value = tName
                    SS1.Cells(i, 2).Value = tCenter & " " & baseNameSeek("4", tCenter)
                    ' LSet pads the base code to 10 characters so the looked-up name lines up in a
                    ' column.
                    SS1.Cells(i, 3).Value = Microsoft.VisualBasic.LSet(tAutoBase, 10) & " " & baseNameSeek("0", tAutoBase)
                    ' Column 4 shows the stored color as a cell background, and column 5 keeps its
                    ' raw OLE number.
                    SS1.Cells(i, 4).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(tColor))
                    SS1.Cells(i, 5).Value = tColor
                End If

            Next
        End If
        SS1.RowCount = i + 1
        SS1 = Nothing
        tDs = Nothing
    End Sub
    ''' <summary>
    ''' Deletes one time row identified by code plus the start and end times currently in the
    ''' pickers. The same start-before-end check as baseSave is applied, so a reversed pair is
    ''' rejected before any query.
    ''' </summary>
    Private Sub timeDelete()
        Dim tCode As String
        Dim tStime As String
        Dim tEtime As String
        Dim tSubcode As String
        Dim tQuery As String = ""

        tCode = Trim(Microsoft.VisualBasic.Left(cmbBase2.Text, 10))
        If Trim(tCode) = "" Then
            Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        tStime = Format(dtiStime.Value, "HHmm")
        tEtime = Format(dtiEtime.Value, "HHmm")
        If Trim(tStime) > Trim(tEtime) Then
            Msg("시작시간이 종료시간보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
            Exit Sub
        End If
        tSubcode = tStime & tEtime
        Try
            tQuery = " DELETE FROM labbase "
            tQuery = tQuery & " WHERE lb_index = '2' "
            tQuery = tQuery & " AND lb_code = '" & MySqlHelper.EscapeString(tCode) & "' "
            tQuery = tQuery & " AND lb_subcode = '" & MySqlHelper.EscapeString(tSubcode) & "' "
            My_EXECUTE(myCon, tQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(tQuery, True)
            Exit Sub
        End Try

        baseClear(2)
        ListLoad()
        cmbBase2.Focus()
    End Sub
    ''' <summary>
    ''' Lists the time rows for the code chosen in cmbBase2 only; with no code selected, the sheet
    ''' is emptied and no query runs.
    ''' </summary>
    Private Sub timeLoad()
        Dim tBase As String = ""
        Dim tStime As String
        Dim tEtime As String
        Dim tMyung As String
        Dim tEnable As String
        Dim tcode As String
        Dim tDs As DataTable = Nothing
        Dim i As Integer
        Dim SS1 As FarPoint.Win.Spread.SheetView

        SS1 = sprBase.Sheets(2)
        If SS1.RowCount > 0 Then SS1.RemoveRows(0, SS1.RowCount)
        SS1.RowCount = 9999
        SS1 = Nothing

        tcode = Trim(Microsoft.VisualBasic.Left(cmbBase2.Text, 10))
        If Trim(tcode) <> "" Then
            i = -1
            Try
                tBase = " SELECT lb_code, lb_subcode, lb_myung, lb_enable, lb_etc1 FROM labbase "
                tBase = tBase & " WHERE lb_index = '2' "
                tBase = tBase & " AND lb_code = '" & MySqlHelper.EscapeString(tcode) & "' "
                tBase = tBase & " ORDER BY lb_code ASC, lb_subcode ASC "
                tDs = My_SELECT(myCon, tBase, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(tBase, True)
                Exit Sub
            End Try
            ' An empty result sets the sheet to zero rows and returns early.
            If tDs.Rows.Count = 0 Then
                tDs = Nothing
                sprBase.Sheets(2).RowCount = 0
                Exit Sub
            End If

            SS1 = sprBase.Sheets(2)
            If tDs.Rows.Count > 0 Then
                For Each tR1 As DataRow In tDs.Rows
                    ' Splits the subcode into start and end; "09001830" gives "0900" and "1830".
                    tStime = Microsoft.VisualBasic.Left(Trim(tR1("lb_subcode") & ""), 4)
                    tEtime = Microsoft.VisualBasic.Mid(Trim(tR1("lb_subcode") & ""), 5, 4)
                    tMyung = Trim(tR1("lb_myung") & "")
                    tEnable = Trim(tR1("lb_enable") & "")

                    If Trim(tcode) <> "" Then

                        i = i + 1
                        ' Val drops leading zeros and the custom format reinserts the colon, so
                        ' "0900" becomes 900 and then "09:00".
                        SS1.Cells(i, 0).Value = Format(Val(tStime), "00:00")
                        SS1.Cells(i, 1).Value = Format(Val(tEtime), "00:00")
                        SS1.Cells(i, 2).Value = tMyung
                        ' The enable cell is set only for "1"; other values leave the cell as it
                        ' was after the rows were removed.
                        If Trim(tEnable) = "1" Then SS1.Cells(i, 3).Value = True
                        SS1.Cells(i, 4).Value = tcode

                    End If

                Next

            End If
            tDs = Nothing
            ' Trims the 9999 reserved rows down to the count filled.
            SS1.RowCount = i + 1
            SS1 = Nothing
        Else
            sprBase.Sheets(2).RowCount = 0
        End If
    End Sub
    ''' <summary>
    ''' Unchecking clears cmbExBase as well as disabling it, so a stale value cannot be saved once
    ''' the flag is off.
    ''' </summary>
    Private Sub chkNotDuplicate3_CheckedChanged(sender As Object, e As EventArgs) Handles chkNotDuplicate3.CheckedChanged
        If chkNotDuplicate3.Checked = True Then
            cmbExBase.Enabled = True
        Else
            cmbExBase.Enabled = False
            cmbExBase.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Refills the parent-code list from group "0" each time it opens; it differs from cmbBase2's
    ''' call only in the fourth argument.
    ''' </summary>
    Private Sub cmbBase1_DropDown(sender As Object, e As EventArgs) Handles cmbBase1.DropDown
        Dim tCheck As Boolean = False
        tCheck = False
        baseComboSet(cmbBase1, "0", "", tCheck, False, "")
    End Sub
    ''' <summary>
    ''' Changing the parent code reloads tab 1's list first, then calls baseClear for tab 1.
    ''' </summary>
    Private Sub cmbBase1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBase1.SelectedIndexChanged
        baseEtcLoad()
        baseClear(1)
    End Sub
    ''' <summary>
    ''' Same group "0" list as cmbBase1, but passes True as the fourth argument.
    ''' </summary>
    Private Sub cmbBase2_DropDown(sender As Object, e As EventArgs) Handles cmbBase2.DropDown
        Dim tCheck As Boolean = False
        tCheck = True
        baseComboSet(cmbBase2, "0", "", tCheck, False, "")
    End Sub
    ''' <summary>
    ''' Picking a code reloads the time sheet for it and then calls baseClear for tab 2.
    ''' </summary>
    Private Sub cmbBase2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBase2.SelectedIndexChanged
        timeLoad()
        baseClear(2)
    End Sub
    Private Sub cmbBase3_DropDown(sender As Object, e As EventArgs) Handles cmbBase3.DropDown
        Dim tCheck As Boolean = False
        tCheck = False
        baseComboSet(cmbBase3, "0", "", tCheck, False, "")
    End Sub
    ''' <summary>
    ''' Lists group "4", whose names operatorLoad shows next to each center code.
    ''' </summary>
    Private Sub cmbCenter_DropDown(sender As Object, e As EventArgs) Handles cmbCenter.DropDown
        baseComboSet(cmbCenter, "4", "", False, False, "")
    End Sub
    ''' <summary>
    ''' Requires the tab 1 code being edited, because the list is group "1" filtered by the first 10
    ''' characters of that code.
    ''' </summary>
    Private Sub cmbExBase_DropDown(sender As Object, e As EventArgs) Handles cmbExBase.DropDown
        Dim tBase As String

        tBase = Trim(Microsoft.VisualBasic.Left(txtClass1.Text, 10))
        If Trim(tBase) = "" Then
            Msg("종류코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        baseComboSet(cmbExBase, "1", "", False, False, tBase)
    End Sub
    ''' <summary>
    ''' Passes the current date as eight-digit yyyyMMdd text together with "00".
    ''' </summary>
    Private Sub cmbOperator_DropDown(sender As Object, e As EventArgs) Handles cmbOperator.DropDown
        OperatorComboSet(cmbOperator, Format(Date.Now, "yyyyMMdd"), False, "00")
    End Sub
    ''' <summary>
    ''' The 0 To 4 range keeps any other tab index from reaching baseClear.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Dim tTab As Integer
        tTab = tabBase.SelectedTabIndex
        Select Case tTab
            Case 0 To 4
                baseClear(tTab)
        End Select
    End Sub

    ''' <summary>
    ''' Each tab has its own delete routine, except tabs 0 and 4, which share baseDelete keyed by
    ''' the index.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim tTab As Integer
        tTab = tabBase.SelectedTabIndex
        Select Case tTab
            Case 0
                baseDelete(tTab)
            Case 1
                baseEtcDelete()
            Case 2
                timeDelete()
            Case 3
                operatorDelete()
            Case 4
                baseDelete(tTab)
        End Select
    End Sub
    ''' <summary>
    ''' Disposing the form closes it.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        MyBase.Dispose()
    End Sub
    ''' <summary>
    ''' Saving always targets the selected tab, and indexes outside 0 to 4 do nothing.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim tTab As Integer
        tTab = tabBase.SelectedTabIndex
        Select Case tTab
            Case 0 To 4
                baseSave(tTab)
        End Select
    End Sub
End Class
