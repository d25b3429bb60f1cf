Imports CefSharp
Imports CefSharp.WinForms
Imports cspCalculateStructure.cdInsuInfo
Imports cspControls
Imports cspLogs.UcDataChasu
Imports cspModCommon.modCommon
Imports cspModCommon.modCommon.Util
Imports cspModComRecord.Db_Info
Imports cspModComSpread.modComSpread
Imports cspModels.Db_Info
Imports cspVarSetup.ctlRSV
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Imports System.Data.SqlClient
Imports System.Net.Http
Imports System.Threading

Partial Public Class FrmBangJupsu
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Loads the X-ray order rows for the patient key in gKey into sprXrayList and returns True, or
    ''' returns False without touching the sheet when no row matches. The table name is "ch" plus
    ''' the first six characters of gKey.Ymd, so Ymd "20240315" reads table ch202403. Daegi is True
    ''' when called for the first list sheet; it then hides rows already received and leaves every
    ''' 접수 box editable.
    ''' </summary>
    Private Function XrayLoad(gKey As GdStruct, Optional SebuGubun As String = "", Optional Daegi As Boolean = False) As Boolean

        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        Dim Ch As String = "ch" & Strings.Left(gKey.Ymd, 6)

        SQL = " SELECT * FROM " & Ch & " "
        SQL += " WHERE ch_saup = '" & gKey.Saup & "' "
        SQL += " AND ch_weibgu = '" & gKey.Weibgu & "'   "
        SQL += " AND ch_chart = '" & gKey.Chart & "' "
        SQL += " AND ch_yuhyung = '" & gKey.Yuhyung & "'  "
        SQL += " AND ch_jinchal = '" & gKey.Jinchal & "'   "
        SQL += " AND ch_ymd = '" & gKey.Ymd & "' "
        SQL += " AND ch_gubun = '" & gKey.Gubun & "' "

        ' The room filter is added only when SebuGubun is not blank, so an empty room lists the
        ' orders of every room.
        If Trim(SebuGubun) <> "" Then
            SQL += " AND ch_sebugubun = '" & SebuGubun & "' "
        End If

        ' With Daegi, rows whose ch_sutakchk is "1" (already received) are left out.
        If Daegi = True Then
            SQL += " AND ch_sutakchk <> '1' "
        End If

        ' This extra filter applies only when Gd.Weibgu is "1", Setup206 is "Y" in any case and
        ' Setup177 is "P"; all three tests are evaluated because And does not short-circuit.
        If Trim(Gd.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
            SQL += " AND ch_etc3 <> '2' "
        End If

        ' Rows with ch_dc "1" are always excluded, and ch_dup1 order fixes the display order.
        SQL += " AND ch_dc <> '1' "
        SQL += "  ORDER BY ch_dup1 ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return False
        End If

        With sprXrayList.ActiveSheet

            ' The row count is set once up front, so every cell written below already exists.
            .RowCount = dt.Rows.Count

            Dim j As Integer

            j = -1

            For Each row As DataRow In dt.Rows
                Dim bWhether As Boolean
                Dim sutakchk As String

                sutakchk = Trim(row("ch_sutakchk") & "")

                ' j starts at -1 and is raised before each write, so the first DataRow lands in
                ' sheet row 0.
                j = j + 1

                ' Only an exact "1" after trimming counts as received; blank or any other value
                ' shows an empty box.
                bWhether = (sutakchk = "1")

                .Cells(j, .Columns("접수").Index).Value = bWhether
                .Cells(j, .Columns("검사코드").Index).Value = Trim(row("ch_yscode") & "")
                .Cells(j, .Columns("용법").Index).Value = Trim(row("ch_yongbup") & "")
                .Cells(j, .Columns("검사명칭").Index).Value = Trim(row("ch_myung") & "")
                .Cells(j, .Columns("일투").Index).Value = Trim(row("ch_ilto") & "")
                .Cells(j, .Columns("총").Index).Value = Trim(row("ch_chongto") & "")
                .Cells(j, .Columns("참고사항").Index).Value = Trim(row("ch_chamgo") & "")
                .Cells(j, .Columns("M").Index).Value = Trim(row("ch_mcodegubun") & "")

                ' These key columns take the raw field values without Trim or text concatenation.
                .Cells(j, .Columns("Dup").Index).Value = row("ch_dup1")
                .Cells(j, .Columns("chAuto").Index).Value = row("ch_auto")
                .Cells(j, .Columns("gdAuto").Index).Value = row("ch_gdauto")
                .Cells(j, .Columns("jrAuto").Index).Value = row("ch_jrauto")
                .Cells(j, .Columns("jyAuto").Index).Value = row("ch_jyauto")

                ' Rows whose ch_mcodegubun is "M" or "m" are drawn in dark red across every
                ' column.
                If UCase(row("ch_mcodegubun") & "") = "M" Then
                    .Cells(j, 0, j, .ColumnCount - 1).ForeColor = Color.FromArgb(&HC0, &H0, &H0)
                End If

                ' Outside Daegi mode only received rows stay editable; SelectChk relies on this
                ' lock to skip rows.
                .Cells(j, .Columns("접수").Index).Locked = (Daegi = False AndAlso bWhether = False)
            Next

        End With

        dt.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Clears the selected patient and reloads the list for the current sheet and tab.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        JupsuClear()
        JupsuListLoad(sprList.ActiveSheetIndex, tabList.SelectedTabIndex, 0, 0)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the receipt checks in a fixed order and stops at the first failure, showing a message
    ''' and, where a field is at fault, focusing it.
    ''' </summary>
    Private Function Vaildate() As Boolean


        If Trim(bUsrR.aInsert) <> "1" Then
            Msg(bUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine &
                          "권한관리자에게 문의하세요.!!", vbOKOnly, 1, "")
            Return False
        End If

        If String.IsNullOrEmpty(gKey.Chart) Then
            Msg("환자를 선택하세요.!!", vbOKOnly, 1, "")
            Return False
        End If

        If String.IsNullOrEmpty(SebuGubun) Then
            Msg("접수할 방사선실을 선택하고 작업하세요.!!", vbOKOnly, 1, "")
            cmbSebuGubun.Focus()
            Return False
        End If

        ' ReceiptDate is read as a number and shaped as a date, so "20240315" becomes "2024-03-15"
        ' and passes, while "20241340" becomes "2024-13-40" and fails.
        If IsDate(Format(Val(ReceiptDate), "0000-00-00")) = False Then
            Msg("접수일자 입력이 잘 못되었습니다.!!", vbOKOnly, 1, "")
            ExamDatePicker.Focus()
            Return False
        End If

        ' JupTime is shaped the same way: "093015" gives Val 93015, formatted as "09:30:15".
        If IsDate(Format(Val(JupTime), "00:00:00")) = False Then
            Msg("접수시간 입력이 잘 못되었습니다.!!", vbOKOnly, 1, "")
            HoursBox.Focus()
            Return False
        End If

        ' Both values are compared as text, which orders correctly only because both are
        ' eight-digit yyyymmdd strings.
        If Trim(ReceiptDate) < Trim(gKey.Ymd) Then
            Msg("접수일자가 처방일자(" & Format(Val(gKey.Ymd), "0000년 00월 00일") & ")보다 더 작습니다.!!", vbOKOnly, 1, "")
            ExamDatePicker.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' An update needs every receipt check plus a change of room or receipt date; the time alone is
    ''' not compared, so changing only the time is rejected.
    ''' </summary>
    Private Function VaildateUpDate() As Boolean
        If Not Vaildate() Then Return False

        If Trim(gKey.SebuGubun) = Trim(SebuGubun) AndAlso
           Trim(gKey.Jupymd) = Trim(ReceiptDate) Then
            Msg("접수정보를 수정할 필요가 없습니다.!!", vbOKOnly, 1, "")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The button is disabled for the duration of the save so a second click cannot start another
    ''' save at the same time.
    ''' </summary>
    Private Sub JupComplete()
        ReceiveButton.Enabled = False
        JupsuSave(ReceiptDate, JupTime, SebuGubun)
        ReceiveButton.Enabled = True
        sprList.Focus()
    End Sub

    Private Sub JupCancel()
        cmdJupsuCancel.Enabled = False
        JupsuCancel()
        cmdJupsuCancel.Enabled = True
    End Sub

    Private Sub JupUpdate()
        cmdJupsuUpdate.Enabled = False
        JupsuUpdate(ReceiptDate, JupTime, SebuGubun)
        cmdJupsuUpdate.Enabled = True
    End Sub

    ''' <summary>
    ''' Validation runs outside Transaction; the save itself runs through Transaction on myCon.
    ''' </summary>
    Private Sub cmdJupsu_Click(sender As Object, e As EventArgs) Handles ReceiveButton.Click
        If Vaildate() = False Then Exit Sub
        Transaction(myCon, AddressOf JupComplete)
    End Sub

    ''' <summary>
    ''' Cancel checks only the update right and a selected chart, not the room, date or time fields
    ''' that Vaildate checks.
    ''' </summary>
    Private Sub cmdJupsuCancel_Click(sender As Object, e As EventArgs) Handles cmdJupsuCancel.Click
        If Trim(bUsrR.aUpdate) <> "1" Then
            Msg(bUsrR.Name & "님은 `수정`권한이 없습니다.!!" & vbNewLine & vbNewLine &
                          "권한관리자에게 문의하세요.!!", vbOKOnly, 1, "")
            Exit Sub
        End If

        If String.IsNullOrEmpty(gKey.Chart) Then
            Msg("환자를 선택하세요.!!", vbOKOnly, 1, "")
            Exit Sub
        End If

        Transaction(myCon, AddressOf JupCancel)

    End Sub

    Private Sub cmdJupsuUpdate_Click(sender As Object, e As EventArgs) Handles cmdJupsuUpdate.Click
        If VaildateUpDate() = False Then Exit Sub
        Transaction(myCon, AddressOf JupUpdate)
    End Sub

    ''' <summary>
    ''' FormLoadChk keeps the list from reloading while it is False.
    ''' </summary>
    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles OrderDatePicker.ValueChanged
        If FormLoadChk Then JupsuListLoad(sprList.ActiveSheetIndex, tabList.SelectedTabIndex, 0, 0)
    End Sub

    ''' <summary>
    ''' Selects the clicked patient and fills the header, time boxes and X-ray orders;
    ''' AutoJupsuReLoading also calls this directly with a built event to reselect a chart after a
    ''' reload.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        If Trim(bUsrR.aSelect) <> "1" Then
            Msg(bUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine &
                          "권한관리자에게 문의하세요.!!", vbOKOnly, 1, "")
            Exit Sub
        End If

        If sprList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then Exit Sub

        ' The form is cleared before the key is read, so a failed selection or a refused reading
        ' leaves no previous patient shown.
        JupsuClear()

        If SelectedGdKey(sprList.ActiveSheetIndex, e.Row, gKey) = False Then
            Exit Sub
        End If

        If cspModCommon.cls열람.CanReading(bUsrR, gKey.Chart, gKey.Weibgu, gKey.Ymd) = False Then
            GKeyClear(gKey)
            Exit Sub
        End If

        Dim Rec As Boolean

        Dim Sel방사 = sprList.ActiveSheetIndex

        ' Only sheet 0 loads orders in Daegi mode, hiding rows already received.
        If Sel방사 = 0 Then
            Rec = True
        Else
            Rec = False
        End If

        XrayLoad(gKey, gKey.SebuGubun, Rec)

        ' The receipt time boxes start at the current time; 14:05:09 gives "140509", split into
        ' "14", "05" and "09".
        Dim tme As String = Format(DateTime.Now, "HHmmss")

        With gKey
            lblChart.Text = .Chart
            lblSuname.Text = .Suname
            SexLabel.Text = .Sex
            AgeLabel.Text = .Nai

            ExamDatePicker.Value = Format(Val(.Ymd), "0000-00-00")

            HoursBox.Text = Strings.Left(tme, 2)
            MinutesBox.Text = Mid(tme, 3, 2)
            txtJSs.Text = Mid(tme, 5, 2)


            ' A blank room on the key falls back to the first combo entry; otherwise the text is
            ' the room code, a space and its looked-up name.
            If Trim(gKey.SebuGubun) = "" _
               AndAlso cmbSebuGubun.Items.Count > 0 Then
                cmbSebuGubun.Text = cmbSebuGubun.Items(0).ToString
            Else
                cmbSebuGubun.Text = gKey.SebuGubun & " " & SebuGubunMyungSeek(gKey.Gubun, gKey.SebuGubun)
            End If

        End With

        If gKey.Weibgu = "1" Then
            It_PatientStatus(sprPState.Sheets(0), gKey.Chart, gKey.Ymd)
        End If

        PopUp_WjBunryu(gKey.Chart, gKey.Ymd)

        Dim bChk As Boolean
        Dim nStr As String

        nStr = clientSetupRead("0002", "126")

        bChk = (UCase(WSREC.Setup153) = "Y" And UCase(nStr) = "Y" And Trim(gKey.Weibgu) = "1")

    End Sub

    ''' <summary>
    ''' The timer is stopped while the list reloads and the beep logic runs, so ticks cannot
    ''' overlap, and restarted at the end.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        Dim beforeCount As Long, itemCount As Long

        JupsuListLoad(sprList.ActiveSheetIndex, tabList.SelectedTabIndex, beforeCount, itemCount)

        Dim sangtae = ""

        ' The beep mode is the first character of cmbBeep.Text when it is a digit; any other text
        ' leaves sangtae empty and no beep is made.
        If IsNumeric(Strings.Left(cmbBeep.Text, 1)) Then

            sangtae = CLng(Strings.Left(cmbBeep.Text, 1))

        End If

        Dim bChk = False

        If IsNumeric(sangtae) And itemCount > 0 Then

            ' Mode 0 beeps when itemCount rises above beforeCount; any other digit n beeps
            ' whenever at least n items are listed, so "3" beeps at 3 or more.
            If CLng(sangtae) = 0 Then

                If (itemCount > beforeCount) Then

                    bChk = True

                End If

                beforeCount = itemCount

            ElseIf sangtae <= itemCount Then

                bChk = True

            End If

            ' broadCast is called twice, 250 ms apart, with the UI thread blocked in between.
            If bChk Then

                broadCast()

                Threading.Thread.Sleep(250)

                broadCast()

            End If

        End If

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Selecting both characters lets the next keystrokes replace the old value.
    ''' </summary>
    Private Sub txtJHh_GotFocus(sender As Object, e As EventArgs) Handles txtJHh.GotFocus
        HoursBox.SelectionStart = 0
        HoursBox.SelectionLength = 2
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward by sending Tab; Up moves back with Shift+Tab.
    ''' </summary>
    Private Sub txtJHh_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJHh.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' On leaving, the text goes through Val, then Clamp with bounds 0 and 23, and is padded to two
    ''' digits, so "7" shows as "07" and letters give "00".
    ''' </summary>
    Private Sub txtJHh_Leave(sender As Object, e As EventArgs) Handles txtJHh.Leave
        Dim str As String
        str = Trim(HoursBox.Text)
        HoursBox.Text = Format(Clamp(Val(str), 0, 23), "00")
    End Sub

    ''' <summary>
    ''' Any non-numeric content, including an empty box, sends a Backspace to remove the last typed
    ''' character.
    ''' </summary>
    Private Sub txtJhh_TextChanged(sender As Object, e As EventArgs) Handles txtJHh.TextChanged

        If IsNumeric(HoursBox.Text) Then
        Else
            SendKeys.Send("{BS}")
        End If
    End Sub


    Private Sub txtJMm_GotFocus(sender As Object, e As EventArgs) Handles txtJMm.GotFocus
        MinutesBox.SelectionStart = 0
        MinutesBox.SelectionLength = 2
    End Sub

    Private Sub txtJMm_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJMm.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Minutes use the same pattern with bounds 0 and 59.
    ''' </summary>
    Private Sub txtJMm_Leave(sender As Object, e As EventArgs) Handles txtJMm.Leave
        Dim str As String
        str = Trim(MinutesBox.Text)
        MinutesBox.Text = Format(Clamp(Val(str), 0, 59), "00")
    End Sub

    Private Sub txtJMm_TextChanged(sender As Object, e As EventArgs) Handles txtJMm.TextChanged
        If IsNumeric(MinutesBox.Text) Then
        Else
            SendKeys.Send("{BS}")
        End If
    End Sub

    Private Sub txtJSs_GotFocus(sender As Object, e As EventArgs) Handles txtJSs.GotFocus
        txtJSs.SelectionStart = 0
        txtJSs.SelectionLength = 2
    End Sub

    Private Sub txtJSs_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJSs.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Seconds use the same pattern with bounds 0 and 59.
    ''' </summary>
    Private Sub txtJSs_Leave(sender As Object, e As EventArgs) Handles txtJSs.Leave
        Dim str As String
        str = Trim(txtJSs.Text)
        txtJSs.Text = Format(Clamp(Val(str), 0, 59), "00")
    End Sub

    Private Sub txtJSs_TextChanged(sender As Object, e As EventArgs) Handles txtJSs.TextChanged
        If IsNumeric(txtJSs.Text) Then
        Else
            SendKeys.Send("{BS}")
        End If
    End Sub

    ''' <summary>
    ''' Finds the first order for this chart and accession number whose status is not "CA" and sets
    ''' its reservation stamp to date plus time, such as "20240315" and "093015" giving
    ''' "20240315093015"; with no match nothing is written.
    ''' </summary>
    Private Sub PacsUpdateZettaPACS(AccessNumber As String, Chart As String, Jupymd As String, JupTime As String)
        Dim dt As DataTable
        Dim SQL As String

        SQL = " SELECT order_key FROM zettapacs "
        SQL = SQL & " WHERE patient_id = '" & Chart & "' "
        SQL = SQL & " AND accession_num = '" & AccessNumber & "' "
        SQL = SQL & " AND order_status <> 'CA' "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            Dim key As Long

            key = CLng(dt.Rows(0)("ORDER_KEY"))

            SQL = " UPDATE zettapacs SET "
            SQL &= " study_reserv_date = '" & Jupymd & JupTime & "' "
            SQL &= " WHERE order_key = " & CStr(key) & " "

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Returns the next queue_id for the given day, taken from rows whose insert_date starts with
    ''' Jupymd.
    ''' </summary>
    Private Function EMTechMaxKey(Jupymd As String) As Long
        Dim dt As DataTable
        Dim SQL As String

        ' IFNULL makes the query return 0 rather than NULL when the day has no rows.
        SQL = " SELECT IFNULL(MAX(queue_id), 0) AS maxkey FROM emtech "
        SQL += vbLf & " WHERE LEFT(insert_date, 8) = '" & Jupymd & "' "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' The first key of a day is yyMMdd plus "0001": Jupymd "20240315" gives 2403150001.
        If dt.Rows.Count = 0 Then
            Return CLng(Mid(Jupymd, 3, 6) & "0001")
        ElseIf dt.Rows(0)("MaxKey") = 0 Then
            Return CLng(Mid(Jupymd, 3, 6) & "0001")
        End If

        ' Otherwise the key is the day's maximum plus one, so 2403150007 becomes 2403150008.
        Return CLng(Val(dt.Rows(0)("maxkey") & "") + 1)
    End Function

    ''' <summary>
    ''' Finds the first emtech row for this chart and accession number whose control_code is not
    ''' "CA" and sets its ord_date to date and time joined; with no match nothing is written.
    ''' </summary>
    Private Sub PacsUpdateEMTech(AccessNumber As String, Chart As String, Jupymd As String, JupTime As String)
        Dim dt As DataTable
        Dim SQL As String

        SQL = " SELECT queue_id FROM emtech "
        SQL += vbLf & " WHERE pat_id = '" & Chart & "' "
        SQL += vbLf & " AND access_no = '" & AccessNumber & "' "
        SQL += vbLf & " AND control_code <> 'CA' "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            Dim key As Integer

            key = CInt(dt.Rows(0)("queue_id"))

            SQL = " UPDATE emtech  "
            SQL += vbLf & " SET ord_date = '" & Jupymd & JupTime & "' "
            SQL += vbLf & " WHERE queue_id = " & CStr(key) & " "

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Sheet 1 enables cancel and update only; sheet 2 disables all three buttons and the order
    ''' list; any other sheet enables receiving only; the list is then cleared and reloaded for the
    ''' new sheet.
    ''' </summary>
    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        If FormLoadChk = False Then Exit Sub

        Select Case sprList.ActiveSheetIndex
            Case 1
                ReceiveButton.Enabled = False
                cmdJupsuCancel.Enabled = True
                cmdJupsuUpdate.Enabled = True
                With sprXrayList
                    .Enabled = True
                    .ActiveSheet.OperationMode = OperationMode.Normal
                End With
            Case 2
                ReceiveButton.Enabled = False
                cmdJupsuCancel.Enabled = False
                cmdJupsuUpdate.Enabled = False
                sprXrayList.Enabled = False
            Case Else
                ReceiveButton.Enabled = True
                cmdJupsuCancel.Enabled = False
                cmdJupsuUpdate.Enabled = False
                With sprXrayList
                    .Enabled = True
                    .ActiveSheet.OperationMode = OperationMode.Normal
                End With
        End Select

        JupsuClear()
        JupsuListLoad(sprList.ActiveSheetIndex, tabList.SelectedTabIndex, 0, 0)
    End Sub

    ''' <summary>
    ''' A tab change clears the selection and reloads the current sheet for the new tab, once
    ''' FormLoadChk is set.
    ''' </summary>
    Private Sub tabList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabList.SelectedTabChanged
        If FormLoadChk = False Then Exit Sub
        JupsuClear()
        JupsuListLoad(sprList.ActiveSheetIndex, tabList.SelectedTabIndex, 0, 0)
    End Sub

    ''' <summary>
    ''' The order menu opens only for a right-click on a data cell while the list sheet is 접수대기 or
    ''' 처리대기.
    ''' </summary>
    Private Sub sprXrayList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprXrayList.CellClick

        If e.ColumnHeader = True Then Exit Sub
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        Dim SheetName As String

        SheetName = sprList.ActiveSheet.SheetName

        Select Case SheetName
            Case "접수대기", "처리대기"
            Case Else
                Exit Sub
        End Select

        SetActiveCell_RClick(sprXrayList, e)
        ctmsXray.Show(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Sets the 접수 box to Chk on rows up to the last row with data, skipping locked rows and rows
    ''' without an exam code.
    ''' </summary>
    Private Sub SelectChk(Chk As Boolean, Optional SelectedCheck As Boolean = False)
        Dim lLastRow As Integer

        With sprXrayList.ActiveSheet

            lLastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            For i As Integer = 0 To lLastRow

                If .Cells(i, .Columns("접수").Index).Locked = True OrElse
                    Trim(.Cells(i, .Columns("검사코드").Index).Value) = "" Then
                    Continue For
                End If

                ' With SelectedCheck and a block selection, only rows selected in the active
                ' column change; without a block, the active row alone is set at the first row
                ' that passes the skip test, and the loop ends.
                If SelectedCheck = True Then
                    If IsBlockedSpread(sprXrayList, sprXrayList.ActiveSheetIndex) = True Then
                        If .IsSelected(i, .ActiveColumnIndex) = False Then
                            Continue For
                        End If
                    Else
                        .Cells(.ActiveRowIndex, .Columns("접수").Index).Value = Chk
                        Exit Sub
                    End If
                End If

                .Cells(i, .Columns("접수").Index).Value = Chk
            Next

        End With

    End Sub

    Private Sub 전체선택_Click(sender As Object, e As EventArgs) Handles 전체선택.Click
        SelectChk(True)
    End Sub

    Private Sub 전체선택취소_Click(sender As Object, e As EventArgs) Handles 전체선택취소.Click
        SelectChk(False)
    End Sub

    Private Sub 선택_Click(sender As Object, e As EventArgs) Handles 선택.Click
        SelectChk(True, True)
    End Sub

    Private Sub 선택취소_Click(sender As Object, e As EventArgs) Handles 선택취소.Click
        SelectChk(False, True)
    End Sub

    ''' <summary>
    ''' Stores the chosen beep option index in the user settings so BeepIndexSetting can restore it.
    ''' </summary>
    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        With New My.MySettings
            .Bang_BeepIndex = cmbBeep.SelectedIndex
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Restores the beep option saved by btnSetting_Click into cmbBeep.
    ''' </summary>
    Private Sub BeepIndexSetting()

        Dim settings = New My.MySettings

        cmbBeep.SelectedIndex = settings.Bang_BeepIndex

    End Sub

End Class
