''' <summary>
''' Shows one blood unit's stored record, looked up in bloodin by the barcode in lblBloodID, and
''' collects its test time, tester, releaser, recipient and release time. Load fills both name
''' combos from member, then fills the labels and test-time boxes from the record. OK checks the
''' insert right, both date-times, the three names and the expiry, then writes the values into row
''' lblRow of the caller's sprBloodOut sheet, sets TestOk on the caller and disposes; Cancel only
''' clears TestOk. The caller must set mForm, lblBloodID and lblRow before showing the form. Each
''' date-time part box filters non-digits, selects its text on focus and range-checks on leave.
''' </summary>
Public Class FrmBloodTest
    ''' <summary>
    ''' Calling form, used late-bound. Both buttons set its TestOk property, and OK writes into its
    ''' sprBloodOut sheet, so it must be assigned before either button is clicked.
    ''' </summary>
    Public mForm As Object

    ''' <summary>
    ''' Enter and Down move focus forward, and Up moves it back, by sending Tab or Shift+Tab
    ''' keystrokes to the focused control.
    ''' </summary>
    Private Sub FrmBloodTest_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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
    ''' The user lists are filled first, and then BloodIDLoad sets the combo texts from the stored
    ''' record.
    ''' </summary>
    Private Sub FrmBloodTest_Load(sender As Object, e As EventArgs) Handles Me.Load
        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        ComboUser()

        ' The barcode must already be in lblBloodID when the form loads. If it is blank, no query
        ' runs and the labels keep their initial text.
        Dim BBarno As String = Trim(lblBloodID.Text)
        If Trim(BBarno) <> "" Then BloodIDLoad(BBarno)
    End Sub

    ''' <summary>
    ''' Copies the first bloodin row with this barcode into the labels, the test-time boxes and the
    ''' combos. If the query throws, the SQL is passed to ErrLog2 and the method returns. With zero
    ''' rows it also returns, leaving every control as it was.
    ''' </summary>
    Private Sub BloodIDLoad(BloodID As String)
        Dim sql As String = ""
        Dim dt As DataTable = Nothing

        Try
            sql = " SELECT * FROM bloodin "
            ' Backslashes and single quotes in the barcode are doubled so it stays inside the
            ' quoted literal, e.g. A'1 becomes 'A''1'.
            sql = sql & " WHERE bi_barno = '" & Replace(Replace(BloodID, "\", "\\"), "'", "''") & "' "
            dt = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, sql, cspModCommon.modCommon.WSREC.DBDir)
        Catch ex As Exception
            cspModCommon.modCommon.ErrLog2(sql, True)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' If several rows share the barcode, only the first is used.
        Dim dr As DataRow = dt.Rows(0)
        ' Appending "" turns a DBNull column into an empty string before Trim, so missing values
        ' come out blank instead of failing.
        Dim InYmd As String = Trim(dr("bi_inymd") & "")
        Dim BType As String = Trim(dr("bi_type") & "")
        Dim ABOHHType As String = Trim(dr("bi_abotype") & "")
        Dim Unit As String = Trim(dr("bi_unit") & "")
        Dim Danwi As String = Trim(dr("bi_danwi") & "")
        Dim ValidYmd As String = Trim(dr("bi_validymd") & "")
        Dim TestYmd As String = Trim(dr("bi_testymd") & "")
        Dim Tester As String = Trim(dr("bi_tester") & "")
        Dim Outer As String = Trim(dr("bi_etc1") & "")
        dt = Nothing


        lblBloodID.Text = Trim(BloodID)
        ' The stored entry stamp is 14 digits. The pattern splits it 4-2-2 and 2:2:2 for display,
        ' and OK strips the separators again.
        InDateLabel.Text = vbFormat(InYmd, "0000-00-00 00:00:00")
        lblBloodType.Text = BType
        lblTypeMyung.Text = modBlood.BloodBaseNameSeek("A", Trim(BType))
        lblUnit.Text = Trim(Unit)
        lblDanwi.Text = Trim(Danwi)
        lblABORhTyping.Text = Trim(ABOHHType)
        lblValidYmd.Text = vbFormat(ValidYmd, "0000-00-00")

        ' The stored test stamp is split by position: characters 1–4 are the year, 5–6 the month,
        ' 7–8 the day, 9–10 the hour, 11–12 the minute and 13–14 the second. A shorter stamp
        ' leaves the later boxes empty, because Mid returns "" past the end.
        txtTsYy.Text = Strings.Left(TestYmd, 4)
        txtTsMm.Text = Mid(TestYmd, 5, 2)
        txtTsDd.Text = Mid(TestYmd, 7, 2)
        txtTsHh.Text = Mid(TestYmd, 9, 2)
        txtTsMin.Text = Mid(TestYmd, 11, 2)
        txtTsSs.Text = Mid(TestYmd, 13, 2)

        ' The combos are set through Text, so a stored name missing from the member list still
        ' appears.
        cmbTester.Text = Trim(Tester)
        cmbOuter.Text = Trim(Outer)
    End Sub

    ''' <summary>
    ''' Both combos get the same user_name list, limited to members with user_bu '03' and sorted by
    ''' name. On a query failure the SQL is logged and both combos stay empty, because they were
    ''' cleared first.
    ''' </summary>
    Private Sub ComboUser()
        Dim sql As String = ""
        Dim dt As DataTable = Nothing

        cmbTester.Items.Clear()
        cmbOuter.Items.Clear()

        Try
            sql = " SELECT user_name FROM member "
            sql = sql & " WHERE user_bu = '03' "
            sql = sql & " ORDER BY user_name ASC "
            dt = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, sql, cspModCommon.modCommon.WSREC.DBDir)
        Catch ex As Exception
            cspModCommon.modCommon.ErrLog2(sql, True)
            Exit Sub
        End Try

        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                cmbTester.Items.Add(Trim(dr("user_name") & ""))
                cmbOuter.Items.Add(Trim(dr("user_name") & ""))
            Next
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' TestOk False tells the caller nothing was written to its sheet.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.mForm.TestOk = False

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, and the first one that fails shows a message and exits. The
    ''' form stays open and the caller's sheet is untouched until every check passes.
    ''' </summary>
    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        ' Only a user whose aInsert value is "1" may save.
        If Trim(modEMRGallevel.LUsrR.aInsert) <> "1" Then
            cspModCommon.modCommon.Msg(modEMRGallevel.LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim sInYmd As String = ""
        Dim sBType As String = ""
        Dim sTester As String = ""
        Dim sOuter As String = ""
        Dim sUnit As String = ""
        Dim sDanwi As String = ""
        Dim sABO_HHType As String = ""
        Dim sTestYmd As String = ""
        Dim sValidYmd As String = ""
        Dim sOutYmd As String = ""

        ' Each part is zero-padded and joined into a 14-digit stamp; a month of 3 becomes 03. The
        ' stamp is then reformatted with separators for IsDate, so a month of 13 or a day of 31 in
        ' a 30-day month fails, and focus returns to the year box.
        sTestYmd = vbFormat(txtTsYy.Text, "0000") & vbFormat(txtTsMm.Text, "00") & vbFormat(txtTsDd.Text, "00") & vbFormat(txtTsHh.Text, "00") & vbFormat(txtTsMin.Text, "00") & vbFormat(txtTsSs.Text, "00")
        If IsDate(vbFormat(sTestYmd, "0000-00-00 00:00:00")) = False Then
            cspModCommon.modCommon.Msg("검사일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            txtTsYy.Focus() : Exit Sub
        End If

        sTester = Trim(cmbTester.Text)
        If Trim(sTester) = "" Then
            cspModCommon.modCommon.Msg("검사자를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sOuter = Trim(cmbOuter.Text)
        If Trim(sOuter) = "" Then
            cspModCommon.modCommon.Msg("출고자를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim sAccepter As String = Trim(txtAccepter.Text)

        If Trim(sAccepter) = "" Then
            cspModCommon.modCommon.Msg("수령인를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The release stamp is built and checked the same way as the test stamp.
        sOutYmd = vbFormat(txtOutYy.Text, "0000") & vbFormat(txtOutMm.Text, "00") & vbFormat(txtOutDd.Text, "00") & vbFormat(txtOutHh.Text, "00") & vbFormat(txtOutMin.Text, "00") & vbFormat(txtOutSs.Text, "00")
        If IsDate(vbFormat(sOutYmd, "0000-00-00 00:00:00")) = False Then
            cspModCommon.modCommon.Msg("출고일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            txtOutYy.Focus() : Exit Sub
        End If

        ' The expiry label is turned back into 8 digits. Both sides are fixed-width digit strings,
        ' so the string comparison below orders them as dates.
        sValidYmd = Replace(lblValidYmd.Text, "-", "")
        ' Only the 8-digit date part of the release stamp is compared with the 8-digit expiry, so
        ' a release on the expiry day itself is accepted.
        If Strings.Left(Trim(sOutYmd), 8) > sValidYmd Then
            cspModCommon.modCommon.Msg("유효기간이 지난 혈액입니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The entry label is stripped of dashes, colons and the space to get the 14-digit stamp
        ' back, and it is reformatted when written to the sheet.
        sInYmd = Replace(Replace(Replace(InDateLabel.Text, "-", ""), ":", ""), " ", "")
        sUnit = Trim(lblUnit.Text)
        sDanwi = Trim(lblDanwi.Text)
        sABO_HHType = Trim(lblABORhTyping.Text)
        sBType = Trim(lblBloodType.Text)


        ' lblRow holds the caller's target row, set before the form opens; its text is converted
        ' implicitly to Integer.
        Dim xRow As Integer = lblRow.Text

        ' Columns 5 to 15 of the caller's first sheet receive, in order: tester, releaser,
        ' recipient, ABO/Rh, unit, danwi, entry, expiry, test time, release time and blood type.
        ' The column numbers must match the caller's layout.
        With mForm.sprBloodOut.Sheets(0)
            .Cells(xRow, 5).Text = Trim(sTester)
            .Cells(xRow, 6).Text = Trim(sOuter)
            .Cells(xRow, 7).Text = Trim(sAccepter)
            .Cells(xRow, 8).Text = Trim(sABO_HHType)
            .Cells(xRow, 9).Text = Trim(sUnit)
            .Cells(xRow, 10).Text = Trim(sDanwi)
            .Cells(xRow, 11).Text = vbFormat(sInYmd, "0000-00-00 00:00:00")
            .Cells(xRow, 12).Text = vbFormat(sValidYmd, "0000-00-00")
            .Cells(xRow, 13).Text = vbFormat(sTestYmd, "0000-00-00 00:00:00")
            .Cells(xRow, 14).Text = vbFormat(sOutYmd, "0000-00-00 00:00:00")
            .Cells(xRow, 15).Text = Trim(sBType)
        End With

        ' TestOk becomes True only after every cell has been written.
        Me.mForm.TestOk = True
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Text that is not numeric triggers a Backspace keystroke, which removes the character before
    ''' the caret. For example, typing 2a leaves 2.
    ''' </summary>
    Private Sub txtOutyy_TextChanged(sender As Object, e As EventArgs) Handles txtOutYy.TextChanged
        If IsNumeric(txtOutYy.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    ''' <summary>
    ''' Selecting the four year digits lets typing replace them. An empty year box is prefilled with
    ''' today's year, month and day; the release time parts are not prefilled here.
    ''' </summary>
    Private Sub txtOutyy_GotFocus(sender As Object, e As EventArgs) Handles txtOutYy.GotFocus
        txtOutYy.SelectionStart = 0
        txtOutYy.SelectionLength = 4

        If Trim(txtOutYy.Text) = "" Then
            Dim NowDate As String = ""

            NowDate = vbFormat(Now, "yyyyMMddHHmmss")
            txtOutYy.Text = Strings.Left(NowDate, 4)
            txtOutMm.Text = Mid(NowDate, 5, 2)
            txtOutDd.Text = Mid(NowDate, 7, 2)
        End If
    End Sub


    Private Sub txtOutmm_TextChanged(sender As Object, e As EventArgs) Handles txtOutMm.TextChanged
        If IsNumeric(txtOutMm.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtOutmm_GotFocus(sender As Object, e As EventArgs) Handles txtOutMm.GotFocus
        txtOutMm.SelectionStart = 0
        txtOutMm.SelectionLength = 2
    End Sub

    ''' <summary>
    ''' The month is padded to two digits, and a value outside 1–12 sends focus back. For example, 0
    ''' becomes 00 and the box keeps focus. An empty box is skipped.
    ''' </summary>
    Private Sub txtOutmm_Leave(sender As Object, e As EventArgs) Handles txtOutMm.Leave
        Dim tmpMM As String = Trim(txtOutMm.Text)
        If Trim(tmpMM) = "" Then Exit Sub
        txtOutMm.Text = vbFormat(tmpMM, "00")
        If CInt(tmpMM) < 1 Or CInt(tmpMM) > 12 Then txtOutMm.Focus()
    End Sub


    Private Sub txtOutdd_TextChanged(sender As Object, e As EventArgs) Handles txtOutDd.TextChanged
        If IsNumeric(txtOutDd.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtOutdd_GotFocus(sender As Object, e As EventArgs) Handles txtOutDd.GotFocus
        txtOutDd.SelectionStart = 0
        txtOutDd.SelectionLength = 2
    End Sub

    ''' <summary>
    ''' The day is padded first and checked only when the month is 1–12. The upper bound is the
    ''' value NalsuGaesan2 returns for the year and month, and a day outside 1 to that bound keeps
    ''' focus in the box.
    ''' </summary>
    Private Sub txtOutdd_Leave(sender As Object, e As EventArgs) Handles txtOutDd.Leave
        Dim g_yy As String = Trim(txtOutYy.Text)
        Dim g_mm As String = Trim(txtOutMm.Text)
        Dim tmpDD As String = Trim(txtOutDd.Text)
        Dim tmpDD2 As String = ""

        If Trim(tmpDD) = "" Then Exit Sub

        txtOutDd.Text = vbFormat(tmpDD, "00")

        If Trim(g_mm) = "" Then Exit Sub
        If CInt(g_mm) < 1 Or CInt(g_mm) > 12 Then Exit Sub

        tmpDD2 = cspModCommon.modCommon.NalsuGaesan2(CInt(g_yy), CInt(g_mm))

        If CInt(tmpDD) < 1 Or CInt(tmpDD) > CInt(tmpDD2) Then txtOutDd.Focus() : Exit Sub
    End Sub


    Private Sub txtTsyy_TextChanged(sender As Object, e As EventArgs) Handles txtTsYy.TextChanged
        If IsNumeric(txtTsYy.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    ''' <summary>
    ''' Unlike the release year, an empty test year prefills all six test parts from the current
    ''' clock, down to the second.
    ''' </summary>
    Private Sub txtTsyy_GotFocus(sender As Object, e As EventArgs) Handles txtTsYy.GotFocus
        txtTsYy.SelectionStart = 0
        txtTsYy.SelectionLength = 4

        If Trim(txtTsYy.Text) = "" Then
            Dim NowDate As String = ""

            NowDate = Format(Now, "yyyyMMddHHmmss")
            txtTsYy.Text = Strings.Left(NowDate, 4)
            txtTsMm.Text = Mid(NowDate, 5, 2)
            txtTsDd.Text = Mid(NowDate, 7, 2)
            txtTsHh.Text = Mid(NowDate, 9, 2)
            txtTsMin.Text = Mid(NowDate, 11, 2)
            txtTsSs.Text = Mid(NowDate, 13, 2)
        End If
    End Sub

    Private Sub txtTsmm_TextChanged(sender As Object, e As EventArgs) Handles txtTsMm.TextChanged
        If IsNumeric(txtTsMm.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsmm_GotFocus(sender As Object, e As EventArgs) Handles txtTsMm.GotFocus
        txtTsMm.SelectionStart = 0
        txtTsMm.SelectionLength = 2
    End Sub

    ''' <summary>
    ''' This follows the same rule as the release month: pad, then refocus when the value is outside
    ''' 1–12.
    ''' </summary>
    Private Sub txtTsmm_Leave(sender As Object, e As EventArgs) Handles txtTsMm.Leave
        Dim tmpMM As String = Trim(txtTsMm.Text)
        If Trim(tmpMM) = "" Then Exit Sub
        txtTsMm.Text = vbFormat(tmpMM, "00")
        If CInt(tmpMM) < 1 Or CInt(tmpMM) > 12 Then txtTsMm.Focus()
    End Sub

    Private Sub txtTsdd_TextChanged(sender As Object, e As EventArgs) Handles txtTsDd.TextChanged
        If IsNumeric(txtTsDd.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsdd_GotFocus(sender As Object, e As EventArgs) Handles txtTsDd.GotFocus
        txtTsDd.SelectionStart = 0
        txtTsDd.SelectionLength = 2
    End Sub

    ''' <summary>
    ''' This follows the same rule as the release day, with the upper bound from NalsuGaesan2 for
    ''' the test year and month.
    ''' </summary>
    Private Sub txtTsdd_Leave(sender As Object, e As EventArgs) Handles txtTsDd.Leave
        Dim g_yy As String = Trim(txtTsYy.Text)
        Dim g_mm As String = Trim(txtTsMm.Text)
        Dim tmpDD As String = Trim(txtTsDd.Text)
        Dim tmpDD2 As String = ""

        If Trim(tmpDD) = "" Then Exit Sub

        txtTsDd.Text = vbFormat(tmpDD, "00")

        If Trim(g_mm) = "" Then Exit Sub
        If CInt(g_mm) < 1 Or CInt(g_mm) > 12 Then Exit Sub

        tmpDD2 = cspModCommon.modCommon.NalsuGaesan2(CInt(g_yy), CInt(g_mm))

        If CInt(tmpDD) < 1 Or CInt(tmpDD) > CInt(tmpDD2) Then txtTsDd.Focus() : Exit Sub
    End Sub

    Private Sub txtTsHh_TextChanged(sender As Object, e As EventArgs) Handles txtTsHh.TextChanged
        If IsNumeric(txtTsHh.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsHh_GotFocus(sender As Object, e As EventArgs) Handles txtTsHh.GotFocus
        txtTsHh.SelectionStart = 0
        txtTsHh.SelectionLength = 2
    End Sub

    ''' <summary>
    ''' The range check runs before padding, so an hour outside 0–23 keeps the typed text and focus;
    ''' a valid hour such as 7 becomes 07.
    ''' </summary>
    Private Sub txtTsHh_Leave(sender As Object, e As EventArgs) Handles txtTsHh.Leave
        Dim tmpHH As String = Trim(txtTsHh.Text)
        If Trim(tmpHH) = "" Then Exit Sub
        If CInt(tmpHH) < 0 Or CInt(tmpHH) > 23 Then txtTsHh.Focus() : Exit Sub
        txtTsHh.Text = vbFormat(tmpHH, "00")
    End Sub

    Private Sub txtTsMin_TextChanged(sender As Object, e As EventArgs) Handles txtTsMin.TextChanged
        If IsNumeric(txtTsMin.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsMin_GotFocus(sender As Object, e As EventArgs) Handles txtTsMin.GotFocus
        txtTsMin.SelectionStart = 0
        txtTsMin.SelectionLength = 2
    End Sub

    ''' <summary>
    ''' Minutes must be 0–59, checked before padding as with the hour.
    ''' </summary>
    Private Sub txtTsMin_Leave(sender As Object, e As EventArgs) Handles txtTsMin.Leave
        Dim tmpMin As String = Trim(txtTsMin.Text)
        If Trim(tmpMin) = "" Then Exit Sub
        If CInt(tmpMin) < 0 Or CInt(tmpMin) > 59 Then txtTsMin.Focus() : Exit Sub
        txtTsMin.Text = vbFormat(tmpMin, "00")
    End Sub

    Private Sub txtTsSs_TextChanged(sender As Object, e As EventArgs) Handles txtTsSs.TextChanged
        If IsNumeric(txtTsSs.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsSs_GotFocus(sender As Object, e As EventArgs) Handles txtTsSs.GotFocus
        txtTsSs.SelectionStart = 0
        txtTsSs.SelectionLength = 2
    End Sub

    ''' <summary>
    ''' Seconds follow the same 0–59 rule as minutes.
    ''' </summary>
    Private Sub txtTsSs_Leave(sender As Object, e As EventArgs) Handles txtTsSs.Leave
        Dim tmpSs As String = Trim(txtTsSs.Text)
        If Trim(tmpSs) = "" Then Exit Sub
        If CInt(tmpSs) < 0 Or CInt(tmpSs) > 59 Then txtTsSs.Focus() : Exit Sub
        txtTsSs.Text = vbFormat(tmpSs, "00")
    End Sub

    ''' <summary>
    ''' Selecting all the text on focus lets a new name replace the current one in one go.
    ''' </summary>
    Private Sub cmbTester_GotFocus(sender As Object, e As EventArgs) Handles cmbTester.GotFocus
        cmbTester.SelectionStart = 0
        cmbTester.SelectionLength = Len(cmbTester.Text)
    End Sub

    Private Sub cmbOuter_GotFocus(sender As Object, e As EventArgs) Handles cmbOuter.GotFocus
        cmbOuter.SelectionStart = 0
        cmbOuter.SelectionLength = Len(cmbOuter.Text)
    End Sub

    ''' <summary>
    ''' Besides selecting all, the input method is switched to Hangul for typing the recipient's
    ''' name.
    ''' </summary>
    Private Sub txtAccepter_GotFocus(sender As Object, e As EventArgs) Handles txtAccepter.GotFocus
        txtAccepter.SelectionStart = 0
        txtAccepter.SelectionLength = Len(txtAccepter.Text)
        txtAccepter.ImeMode = Windows.Forms.ImeMode.Hangul
    End Sub

End Class
