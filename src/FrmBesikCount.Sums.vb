' Loads the lookup combo boxes for the meal-count form and builds COUNT queries that tally fd rows
' by business, date range and meal. The Load handler sets every date picker to today, fills the
' business, condition, sex and status combos, calls bsLoad, SikLoad, NaiLoad and BRLoad, and sets
' FormLoadChk last. ChongSum and DaySum read the tab-1 date pickers, the code-range combos and the
' dong/room combos that bsLoad fills, so those controls must be populated before either runs. Both
' return their count through a ByRef argument, and each string they embed from arguments or combos
' goes through SqlValue. ListExcel exports the spread after a confirmation.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Imports cspCalculateStructure.WinFormCalForBait
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports DevComponents.DotNetBar
Imports CefSharp.WinForms

Partial Public Class FrmBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub FrmCount_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RsH As DataTable = Nothing
        Dim SQL As String = ""

        'Spread 화면설정
        SpreadSetCursor(Me)
        FdSpread.Tag = "-f"

        ' All pickers start at today, so the dong/room lists that bsLoad loads below are limited
        ' to periods covering today.
        StartYmdPicker.Value = Format(DateTime.Now, "yyyy-MM-dd")
        EndYmdPicker.Value = Format(DateTime.Now, "yyyy-MM-dd")
        StartYmdPicker1.Value = Format(DateTime.Now, "yyyy-MM-dd")
        EndYmdPicker1.Value = Format(DateTime.Now, "yyyy-MM-dd")
        YmdPicker.Value = Format(DateTime.Now, "yyyy-MM-dd")
        '사업장 Load
        cmbSaup.Items.Clear()

        Try
            ' Distinct business codes in ascending order, so the first code becomes the default
            ' selection.
            SQL = " SELECT DISTINCT doctor_saup FROM doctor "
            SQL = SQL & " ORDER BY doctor_saup ASC "
            RsH = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ' On a query failure the SQL is logged and the handler stops, leaving the later combos
            ' empty and FormLoadChk unset.
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' With no business registered, the user is told to register one and the form is disposed
        ' instead of shown.
        If RsH.Rows.Count = 0 Then
            Call Msg("처방전 내용등록에 사업자를 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            RsH = Nothing
            Me.Dispose()
            Exit Sub
        Else

            For Each tempH As DataRow In RsH.Rows
                cmbSaup.Items.Add(Trim(CStr(tempH("doctor_saup") & "")) & "  사업자")
            Next
        End If
        ' At least one entry was added above, so index 0 is valid here.
        cmbSaup.SelectedIndex = 0
        RsH = Nothing

        ' With only one business there is nothing to choose, so the label and combo are hidden.
        If cmbSaup.Items.Count < 2 Then
            lblSaup.Visible = False
            cmbSaup.Visible = False
        End If

        With cmbJogun.Items
            .Add("전체")
            .Add("차트")
            .Add("수진자")

        End With
        cmbJogun.SelectedIndex = 0

        'combo
        With SexCombo.Items
            .Add("전  체")
            .Add("    남 ")
            .Add("    여")
        End With
        SexCombo.SelectedIndex = 0

        'combo
        With OkStatusCombo.Items
            .Add("전  체")
            .Add("배  식")
            .Add("미배식")
        End With
        OkStatusCombo.SelectedIndex = 0

        ' Called with the default bsInx of 0, so all four dong combos get "dong-sil" entries.
        Call bsLoad()
        '식단(을)를 콤보박스에 LOAD
        Call SikLoad()
        '나이(을)를 콤보박스에 LOAD
        Call NaiLoad()
        '병동(을)를 콤보박스에 LOAD
        Call BRLoad()

        ' Set only when every step above has finished; the early exits leave it unset.
        FormLoadChk = True

    End Sub

    '병동(을)를 콤보박스에 LOAD
    Private Sub BRLoad()
        Dim RsH As DataTable = Nothing
        Dim SQL As String = ""

        '병동 Load
        Try
            ' MID(br_code, 3) drops the two-character prefix that the WHERE clause matches, so a
            ' code "12AB" is listed as "AB" followed by its name.
            SQL = " SELECT MID(br_code, 3), br_myung FROM br "
            SQL = SQL & " WHERE LEFT(br_code,  2) = '12' "
            SQL = SQL & " ORDER BY br_code ASC "
            RsH = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' "전  체" goes in first so that index 0 always means no ward filter, even when the query
        ' returns no rows.
        StartBranchCombo.Items.Add("전  체")
        EndBranchCombo.Items.Add("전  체")

        If RsH.Rows.Count > 0 Then
            For Each tempH As DataRow In RsH.Rows
                StartBranchCombo.Items.Add(tempH(0) & " " & tempH(1) & "")
                EndBranchCombo.Items.Add(tempH(0) & " " & tempH(1) & "")
            Next
        End If
        StartBranchCombo.SelectedIndex = 0
        EndBranchCombo.SelectedIndex = 0

        RsH = Nothing
    End Sub

    '동/실(을)를 콤보박스에 LOAD
    Private Sub bsLoad(Optional ByVal bsInx As Integer = 0)
        Dim RsH As DataTable = Nothing
        Dim SQL As String = ""
        Dim Symd As String = ""

        ' The effective date comes from whichever tab is active; any other tab index leaves Symd
        ' empty.
        Select Case sTab.SelectedTabIndex
            Case 0
                Symd = Format(StartYmdPicker.Value, "yyyyMMdd")
            Case 1
                Symd = Format(StartYmdPicker1.Value, "yyyyMMdd")
        End Select

        ' All four combos are cleared first so that repeated calls replace the lists instead of
        ' appending to them.
        StartDongCombo.Items.Clear()
        EndDongCombo.Items.Clear()
        StartDongCombo1.Items.Clear()
        EndDongCombo1.Items.Clear()

        '동/실 Load
        Try
            ' bsInx 1 lists each dong once; otherwise one entry per dong and room, ordered by dong
            ' and then room.
            If bsInx = 1 Then
                SQL = " SELECT DISTINCT bs_dong FROM bs "
                ' Keeps periods whose start and end bracket Symd; yyyyMMdd strings compare in date
                ' order, so string comparison works.
                SQL = SQL & " WHERE bs_symd <= '" & Symd & "' "
                SQL = SQL & " AND bs_eymd >= '" & Symd & "' "
                SQL = SQL & " ORDER BY bs_dong ASC "
            Else
                SQL = " SELECT bs_dong, bs_sil, bs_sex FROM bs "
                SQL = SQL & " WHERE bs_symd <= '" & Symd & "' "
                SQL = SQL & " AND bs_eymd >= '" & Symd & "' "
                SQL = SQL & " ORDER BY bs_dong ASC, bs_sil ASC "
            End If
            RsH = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        StartDongCombo.Items.Add("전  체")
        EndDongCombo.Items.Add("전  체")

        StartDongCombo1.Items.Add("전  체")
        EndDongCombo1.Items.Add("전  체")

        If RsH.Rows.Count > 0 Then
            ' Every row is added to all four combos, so the start and end lists on both tabs are
            ' identical.
            For Each tempH As DataRow In RsH.Rows
                If bsInx = 1 Then
                    StartDongCombo.Items.Add(Trim(CStr(tempH("bs_dong") & "")))
                Else
                    StartDongCombo.Items.Add(Trim(CStr(tempH("bs_dong") & "")) & "-" & Trim(CStr(tempH("bs_sil") & "")))
                End If
                If bsInx = 1 Then
                    EndDongCombo.Items.Add(Trim(CStr(tempH("bs_dong") & "")))
                Else
                    EndDongCombo.Items.Add(Trim(CStr(tempH("bs_dong") & "")) & "-" & Trim(CStr(tempH("bs_sil") & "")))
                End If

                If bsInx = 1 Then
                    StartDongCombo1.Items.Add(Trim(CStr(tempH("bs_dong") & "")))
                Else
                    StartDongCombo1.Items.Add(Trim(CStr(tempH("bs_dong") & "")) & "-" & Trim(CStr(tempH("bs_sil") & "")))
                End If
                If bsInx = 1 Then
                    EndDongCombo1.Items.Add(Trim(CStr(tempH("bs_dong") & "")))
                Else
                    EndDongCombo1.Items.Add(Trim(CStr(tempH("bs_dong") & "")) & "-" & Trim(CStr(tempH("bs_sil") & "")))
                End If
            Next
        End If
        RsH = Nothing
        StartDongCombo.SelectedIndex = 0
        EndDongCombo.SelectedIndex = 0

        StartDongCombo1.SelectedIndex = 0
        EndDongCombo1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil and a\b becomes a\\b.
    ''' </summary>
    Private Function SqlValue(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Counts fd rows for one business across the whole tab-1 date range, where p picks the meal
    ''' column (1 fd_bchk, 2 fd_lchk, 3 fd_dchk) and k is the check value to match.
    ''' </summary>
    Private Sub ChongSum(ByVal p As Integer, ByVal k As Integer, ByVal saup As String, ByRef FdCount As Double)
        Dim RsH As DataTable = Nothing
        Dim SQL As String = ""
        Dim Symd As String = ""
        Dim Eymd As String = ""

        Symd = Format(StartYmdPicker1.Value, "yyyyMMdd")
        Eymd = Format(EndYmdPicker1.Value, "yyyyMMdd")

        Try
            If p = 1 Then
                SQL = " SELECT COUNT(fd_bchk) FROM fd"
            ElseIf p = 2 Then
                SQL = " SELECT COUNT(fd_lchk) FROM fd"
            ElseIf p = 3 Then
                SQL = " SELECT COUNT(fd_dchk) FROM fd"
            End If

            SQL = SQL & " WHERE fd_saup = '" & SqlValue(saup) & "' "
            SQL = SQL & " AND fd_ymd >= '" & Symd & "' AND fd_ymd <= '" & Eymd & "' "

            ' The code range is applied only when optYs is checked and both combos hold a concrete
            ' value; the code is the first 8 characters, trimmed.
            If Trim(Strings.Left(StartYsCombo.Text, 8)) <> "전  체" And Trim(Strings.Left(EndYsCombo.Text, 8)) <> "전  체" And Trim(Strings.Left(StartYsCombo.Text, 8)) <> "" And Trim(Strings.Left(EndYsCombo.Text, 8)) <> "" Then
                If optYs.Checked Then
                    Dim sysCodeS As String = Trim(Strings.Left(StartYsCombo.Text, 8))
                    Dim sysCodeE As String = Trim(Strings.Left(EndYsCombo.Text, 8))
                    SQL = SQL & " AND fd_yscode >= '" & SqlValue(sysCodeS) & "' AND fd_yscode <= '" & SqlValue(sysCodeE) & "' "
                End If
            End If

            If Trim(StartDongCombo1.Text) <> "전  체" And Trim(EndDongCombo1.Text) <> "전  체" And Trim(StartDongCombo1.Text) <> "" And Trim(EndDongCombo1.Text) <> "" Then
                ' A text such as "101-0203" gives "101" plus "0203", so the range runs from
                ' 101020300 to 101020399 and covers every two-digit suffix of that room.
                Dim bscodeS As String = Strings.Left(StartDongCombo1.Text, 3) & Mid(StartDongCombo1.Text, 5, 4) & "00"
                Dim bscodeE As String = Strings.Left(EndDongCombo1.Text, 3) & Mid(EndDongCombo1.Text, 5, 4) & "99"
                SQL = SQL & " AND fd_bscode  >= '" & SqlValue(bscodeS) & "' AND fd_bscode <= '" & SqlValue(bscodeE) & "' "
            End If

            ' Each meal accepts its own set of fd_brcode values: 4 is shared by meals 1 and 2, 5
            ' by 1 and 3, 6 by 2 and 3, and 7 by all three.
            If p = 1 Then
                SQL = SQL & " AND (fd_brcode = '1' OR fd_brcode = '4' OR fd_brcode = '5' OR fd_brcode = '7' ) "
                ' The filter is on the same column as the GROUP BY, so the result has one group or
                ' none.
                SQL = SQL & " AND fd_bchk = '" & k & "' "
                SQL = SQL & " GROUP BY fd_bchk "
            ElseIf p = 2 Then
                SQL = SQL & " AND (fd_brcode = '2' OR fd_brcode = '4' OR fd_brcode = '6' OR fd_brcode = '7' ) "
                SQL = SQL & " AND fd_lchk = '" & k & "' "
                SQL = SQL & " GROUP BY fd_lchk "
            ElseIf p = 3 Then
                SQL = SQL & " AND (fd_brcode = '3' OR fd_brcode = '5' OR fd_brcode = '6' OR fd_brcode = '7' ) "
                SQL = SQL & " AND fd_dchk = '" & k & "' "
                SQL = SQL & " GROUP BY fd_dchk "
            End If

            RsH = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            ' On failure FdCount keeps the value the caller passed in.
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' No matching rows means no group, which is reported as a count of 0.
        If RsH.Rows.Count > 0 Then
            Dim rowH = RsH.Rows(0)
            FdCount = Val(rowH(0))
        Else
            FdCount = 0
        End If

        RsH = Nothing
        Exit Sub

    End Sub

    '몇명
    Private Sub DaySum(ByVal p As Integer,
                       ByVal k As Integer,
                       ByVal saup As String,
                       ByVal FdYmd As String,
                       ByRef FdCount As Double
        )

        ' Same count as ChongSum, but FdYmd picks the period: 8 characters match one day, 6 a
        ' yyyyMM prefix, 4 a yyyy prefix; any other length adds no date condition at all.
        Dim RsH As DataTable = Nothing
        Dim SQL As String = ""
        Dim Ys1 As String = ""
        Dim Ys2 As String = ""
        Dim Bs1 As String = ""
        Dim Bs2 As String = ""
        Dim Symd As String = ""
        Dim Eymd As String = ""

        Symd = Format(StartYmdPicker1.Value, "yyyyMMdd")
        Eymd = Format(EndYmdPicker1.Value, "yyyyMMdd")

        Try
            If p = 1 Then
                SQL = " SELECT COUNT(fd_bchk) FROM fd"
            ElseIf p = 2 Then
                SQL = " SELECT COUNT(fd_lchk) FROM fd"
            ElseIf p = 3 Then
                SQL = " SELECT COUNT(fd_dchk) FROM fd"
            End If
            SQL = SQL & " WHERE fd_saup = '" & SqlValue(saup) & "' "

            If Len(FdYmd) = 8 Then
                SQL = SQL & " AND fd_ymd = '" & SqlValue(FdYmd) & "' "
            ElseIf Len(FdYmd) = 6 Then
                ' The month prefix is also clipped to the tab-1 picker range, so a month that is
                ' only partly inside the range counts just the days inside it.
                SQL = SQL & " AND LEFT(fd_ymd, 6) = '" & SqlValue(FdYmd) & "' "


                SQL = SQL & " AND fd_ymd  >= '" & Symd & "' "
                SQL = SQL & " AND fd_ymd <= '" & Eymd & "' "


            ElseIf Len(FdYmd) = 4 Then
                ' The year prefix is clipped to the picker range in the same way as the month
                ' case.
                SQL = SQL & " AND LEFT(fd_ymd, 4)   = '" & SqlValue(FdYmd) & "' "

                SQL = SQL & " AND fd_ymd  >= '" & Symd & "' "
                SQL = SQL & " AND fd_ymd <= '" & Eymd & "' "


            End If

            If Trim(Strings.Left(StartYsCombo.Text, 8)) <> "전  체" And Trim(Strings.Left(EndYsCombo.Text, 8)) <> "전  체" And Trim(Strings.Left(StartYsCombo.Text, 8)) <> "" And Trim(Strings.Left(EndYsCombo.Text, 8)) <> "" Then
                If optYs.Checked Then
                    Ys1 = Trim(Strings.Left(StartYsCombo.Text, 8))
                    Ys2 = Trim(Strings.Left(EndYsCombo.Text, 8))
                    SQL = SQL & " AND fd_yscode >= '" & SqlValue(Ys1) & "' AND fd_yscode <= '" & SqlValue(Ys2) & "' "
                End If
            End If

            ' Builds the same two-digit-suffix bscode range as ChongSum from the tab-1 dong/room
            ' combos.
            If Trim(StartDongCombo1.Text) <> "전  체" And Trim(EndDongCombo1.Text) <> "전  체" And Trim(StartDongCombo1.Text) <> "" And Trim(EndDongCombo1.Text) <> "" Then
                Dim bscodeS As String = Strings.Left(StartDongCombo1.Text, 3) & Mid(StartDongCombo1.Text, 5, 4) & "00"
                Dim bscodeE As String = Strings.Left(EndDongCombo1.Text, 3) & Mid(EndDongCombo1.Text, 5, 4) & "99"
                SQL = SQL & " AND fd_bscode >= '" & SqlValue(bscodeS) & "' AND fd_bscode <= '" & SqlValue(bscodeE) & "' "
            End If

            If p = 1 Then
                SQL = SQL & " AND (fd_brcode  = '1' OR fd_brcode = '4' OR fd_brcode = '5' OR fd_brcode = '7' ) "
                SQL = SQL & " AND fd_bchk =  '" & k & "' "
                SQL = SQL & " GROUP BY  fd_bchk "
            ElseIf p = 2 Then
                SQL = SQL & " AND (fd_brcode = '2' OR fd_brcode = '4' OR fd_brcode = '6' OR fd_brcode = '7' ) "
                SQL = SQL & " AND fd_lchk = '" & k & "' "
                SQL = SQL & " GROUP BY fd_lchk "
            ElseIf p = 3 Then
                SQL = SQL & " AND (fd_brcode = '3' OR fd_brcode = '5' OR fd_brcode = '6' OR fd_brcode = '7' ) "
                SQL = SQL & " AND fd_dchk = '" & k & "'   "
                SQL = SQL & " GROUP BY fd_dchk "
            End If

            RsH = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(SQL, True)
            ' As in ChongSum, a failed query leaves FdCount unchanged.
            Exit Sub
        End Try

        If RsH.Rows.Count > 0 Then
            Dim rowH = RsH.Rows(0)
            FdCount = Val(rowH(0))
        Else
            FdCount = 0
        End If

        RsH = Nothing
        Exit Sub

    End Sub

    ''' <summary>
    ''' Resets a record for reuse: the strings become empty and both arrays are rebuilt.
    ''' </summary>
    Private Sub fdCountRecordClear(ByRef tfcR As fdCountRecord)
        tfcR.Ymd = ""
        tfcR.Bscode = ""
        tfcR.Yscode = ""
        tfcR.Ysmyung = ""
        ' ReDim without Preserve discards the old contents; an upper bound of 4 gives five
        ' elements, indexes 0 to 4, with default values.
        ReDim tfcR.fd_check(4)
        ReDim tfcR.fd_unCheck(4)
    End Sub

    Private Sub ListExcel()
        ' Cancel at the confirmation stops the export without touching the spread.
        If Msg("리스트를 엑셀파일로 저장하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = DialogResult.Cancel Then Exit Sub
        SaveExcel("배식데이타저장", FdSpread, True)
    End Sub


End Class
