' Builds a lab-results grid for one test category over a chosen date range and lets the user print
' it or export it to Excel. The category combo is filled from labbase, and ResultList checks the
' user's rights and input before calling LabsList. LabsList reads each monthly "la" result table
' in the range and copies the matching rows into a scratch table named by lalTable, which
' TmpTableCreate recreates at the start of each run. It then reads that table back twice: once to
' turn each distinct test item into a grid column, and once to fill one grid row per date and
' chart number. Printing and export work from whatever sprResult currently holds.
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspModComSpread

Public Class FrmLabResultLabs
    ''' <summary>
    ''' Name of the scratch table in the "test" database. TmpTableCreate sets it, so LabsList must
    ''' call TmpTableCreate before any query that uses it.
    ''' </summary>
    Dim lalTable As String

    Private Sub FrmLabResultLabs_Load(sender As Object, e As EventArgs) Handles Me.Load
        modComSpread.SpreadSetCursor(Me)

        ' Both pickers start at today, so an immediate search covers a single day.
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")
    End Sub

    Private Sub cmbLabs_DropDown(sender As Object, e As System.EventArgs) Handles cmbLabs.DropDown
        ' The list is rebuilt on every drop-down, so labbase changes show up without reopening the
        ' form.
        LabsLoad()
    End Sub
    Private Sub LabsLoad()
        Dim Sql As String = ""
        Dim Dt As DataTable = Nothing
        Dim ComString As String
        Dim PubCode As String
        With cmbLabs
            ' The current text is saved first because Items.Clear runs before the reload. It is
            ' put back at the end so the selection survives the refill. If the query fails, the
            ' method exits before that restore.
            ComString = .Text
            .Items.Clear()
        End With

        Try
            Sql = " SELECT lb_code, lb_myung FROM labbase "
            Sql &= " WHERE lb_index = 'E' "
            Sql &= " ORDER BY lb_code ASC "
            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(Sql, True)
            Exit Sub
        End Try
        If Dt.Rows.Count > 0 Then
            For Each tRow As DataRow In Dt.Rows
                PubCode = Trim(tRow("lb_code") & "")
                If Trim(PubCode) <> "" Then
                    ' Each entry is the code padded or cut to exactly 10 characters, a space, then
                    ' the name. Other code relies on this layout: Left(...,10) recovers the code
                    ' and Mid(...,11) the name. For example, code "A1" with name "X" gives "A1"
                    ' plus 8 spaces, a space, then "X".
                    cmbLabs.Items.Add(LSet(PubCode, 10) & " " & Trim(tRow("lb_myung") & ""))
                End If
            Next
        End If
        Dt = Nothing
        cmbLabs.Text = ComString
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        excelSave()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Dispose closes the form and releases its controls.
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        printList(False)
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        printList(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ResultList()
    End Sub
    '==============================================================    프린트
    Private Sub printList(Optional prtDialog As Boolean = False)
        '----------------------------------------------인쇄권한 확인
        If Trim(LUsrR.aPrint) <> "1" Then
            Call Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        '----------------------------------------------------------------------

        '돋움,16,굵게,밑줄
        Dim prtHead2 As String = "【  검 사 종 류 별 결 과  】"
        If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        ' The confirmation comes after the rights check, so users without rights are never asked.
        Call gdPrint(sprResult, prtHead2, prtDialog)

    End Sub
    Private Sub gdPrint(ByVal sprPrt As FarPoint.Win.Spread.FpSpread, ByVal tTitle As String, Optional prtDialog As Boolean = False)
        Dim LUseSw As String = Format(Date.Now, "yyyyMMdd")
        Dim LUymd1 As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim LUymd2 As String = Format(dtpEymd.Value, "yyyyMMdd")
        Dim eLabs As String = Trim(Mid(cmbLabs.Text, 11))
        ' Header strings use Spread print codes: /l, /c and /r start the left, centre and right
        ' sections, /f… set the font, /p inserts the page number and /n starts a new line.
        With sprPrt.ActiveSheet.PrintInfo
            'Font, FontSize, B_Bold, B_UnderL, 0, B_italic, 0, B_Size1, 
            Dim prtHead As String = "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1" & tTitle & "/n /n "  '굵게, 밑줄
            Dim prtHead2 As String = "/l/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 출력일자 : " & vbFormat(LUseSw, "0000년 00월 00일") &
                "/c/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 검사종류 :  " & Trim(Strings.Left(cmbLabs.Text, 10)) &
                "   출력기간 :  " & vbFormat(LUymd1, "0000년 00월 00일") & " ~" & vbFormat(LUymd2, "0000년 00월 00일") &
                "/r/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 #Page :" &
                "/p" &
                "/n "
            .Header = prtHead & prtHead2
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            ' Colour printing depends on the Setup108 option being "Y" in any letter case.
            .ShowColor = If(UCase(WSREC.Setup108) = "Y", True, False)
            .ShowGrid = True
            .UseMax = True                                                          'Maximize Page
            .PrintType = FarPoint.Win.Spread.PrintType.All
            Dim rules As New FarPoint.Win.Spread.SmartPrintRulesCollection
            ' The scale rule lets Spread shrink the sheet from full size down to 30% in 1% steps
            ' until it fits the page limits set below.
            rules.Add(New FarPoint.Win.Spread.ScaleRule(ResetOption.All, 1, 0.3, 0.01))
            .SmartPrintRules = rules
            .SmartPrintRules = rules
            ' One page wide with up to 1000 pages tall keeps every column on each page's width and
            ' lets rows run onto as many pages as needed.
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True '자동 사이즈 조정?
            .ShowPrintDialog = prtDialog
            sprPrt.PrintSheet(0)                                        '스프래드 -0 만 출력, 
        End With

    End Sub
    '==============================================================
    Private Sub dtpEymd_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpEymd.KeyDown
        ' Enter and Down move focus forward as Tab does, and Up moves it back with Shift+Tab, so
        ' the dates can be entered from the keyboard alone.
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub
    Private Sub dtpSymd_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpSymd.KeyDown
        ' Same key handling as the end-date picker.
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub
    Private Sub ResultList()
        Dim sDate1 As String
        Dim sDate2 As String
        Dim eLabs As String
        '--------------------------------------------------------------권한확인
        If Trim(LUsrR.aSelect) <> "1" Then
            Call Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        '------------------------------------------------------------------------------
        sDate1 = Format(dtpSymd.Value, "yyyyMMdd")
        ' The date is formatted from the picker and then reformatted with dashes, so IsDate checks
        ' a real calendar date string.
        If IsDate(vbFormat(sDate1, "0000-00-00")) = False Then
            Call Msg("시작일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpSymd.Focus()
            Exit Sub
        End If
        sDate2 = Format(dtpEymd.Value, "yyyyMMdd")
        If IsDate(vbFormat(sDate2, "0000-00-00")) = False Then
            Call Msg("종료일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If
        ' Plain string comparison is enough here because both dates are fixed-width yyyyMMdd
        ' strings.
        If Trim(sDate1) > Trim(sDate2) Then
            Call Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If
        ' The category code is the first 10 characters of the combo text, trimmed. Free text typed
        ' into the combo is used as typed.
        eLabs = Trim(Strings.Left(cmbLabs.Text, 10))
        If Trim(eLabs) = "" Then
            Call Msg("검사종류를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Call LabsList(sDate1, sDate2, eLabs)

    End Sub
    Private Function EscSql(ByVal value As String) As String
        ' Appending "" turns Nothing into an empty string before escaping, so a null field never
        ' reaches EscapeString.
        Return MySqlHelper.EscapeString(value & "")
    End Function
    ''' <summary>
    ''' Fills sprResult in three passes: it copies the month tables into the scratch table, assigns
    ''' one grid column per test item, and then lays out one row per date and chart. Any SQL failure
    ''' is logged and ends the method at once, which leaves a partly filled grid.
    ''' </summary>
    Private Sub LabsList(ByVal Symd As String, ByVal Eymd As String, ByVal sLabs As String)
        Dim SqlStr As String = ""
        Dim tTable As DataTable = Nothing
        Dim Tymd As String

        Dim tYear As Integer
        Dim tMon As Integer

        Dim s1Symd As String
        Dim s1Eymd As String
        Dim funTableName As String           '해당년월의 환자별 검사결과
        Dim SqlStr2 As String = ""
        Dim flyYmd As String                '검사결과화일의 실시일자
        Dim flyChartNo As String
        Dim flyYsCode As String             '해당환자의 해당년월결과화일 검사실 코드
        Dim flySubCode As String            '해당환자의 해당년월결과화일 소분류코드
        Dim flySubMyung As String           '소분류명
        Dim flySuName As String = ""        '수진자명
        Dim flyJungsang As String           '정상값
        Dim flyValues As String
        Dim flyGdAuto As Double
        Dim KeyVal As String
        Dim prvKeyVal As String = ""
        Dim curYmd As String = ""
        Dim sprRow As Integer
        Dim sprCol As Integer
        Dim borderColor As ComplexBorder
        ' This border is applied across the whole first row of each date group. Its double blue
        ' side is the line that separates one day from the next.
        borderColor = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double, Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)


        ' Recreating the scratch table first means the previous search leaves no rows behind.
        Call TmpTableCreate()
        With sprResult.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
            ' Columns 0 to 2 hold the date, chart number and patient name. Test columns are added
            ' later from column 3.
            .ColumnCount = 3
        End With

        sprRow = -1
        Tymd = Strings.Left(Symd, 6)
        ' Tymd walks month by month as a yyyyMM string, so string comparison with the end month is
        ' a valid loop test.
        While Trim(Tymd) <= Strings.Left(Eymd, 6)
            tYear = Strings.Left(Tymd, 4)
            tMon = Mid(Tymd, 5, 2)
            ' Only the first month starts on the chosen start day, and only the last month stops
            ' on the chosen end day. Other months run from day 01 to the day NalsuGaesan2 gives
            ' for that month. For example, 20240115 to 20240310 gives 20240115 to the January end
            ' day, 20240201 to the February end day, and then 20240301 to 20240310.
            If Trim(Tymd) = Strings.Left(Symd, 6) Then
                s1Symd = Trim(Symd)
                If Trim(Tymd) = Strings.Left(Eymd, 6) Then
                    s1Eymd = Trim(Eymd)
                Else
                    s1Eymd = Trim(Tymd) & NalsuGaesan2(Strings.Left(Tymd, 4), Mid(Tymd, 5, 2))
                End If
            Else
                If Trim(Tymd) = Strings.Left(Eymd, 6) Then
                    s1Symd = Trim(Tymd) & "01"
                    s1Eymd = Trim(Eymd)
                Else
                    s1Symd = Trim(Tymd) & "01"
                    s1Eymd = Trim(Tymd) & NalsuGaesan2(Strings.Left(Tymd, 4), Mid(Tymd, 5, 2))
                End If
            End If
            funTableName = "la" & Trim(Tymd)
            ' Results are stored in one table per month named la plus yyyyMM. A month with no
            ' table is skipped.
            If TableExist(myCon, "support", WSREC.DBDir, funTableName, False) Then

                prvKeyVal = ""
                Try
                    ' The chart number is stored at characters 6 to 13 of la_key and the test date
                    ' at characters 21 to 28. The range filter compares these yyyyMMdd substrings
                    ' as strings.
                    SqlStr = " SELECT la_gdauto, MID(la_key, 6, 8) AS lachart, MID(la_key, 21, 8) AS laymd, la_yscode, la_subcode, la_submyung, la_values, la_jungsang "
                    SqlStr = SqlStr & " FROM " & funTableName & " "
                    SqlStr = SqlStr & " WHERE MID(la_key, 21, 8) >= '" & s1Symd & "' "
                    SqlStr = SqlStr & " AND MID(la_key, 21, 8) <= '" & s1Eymd & "' "
                    SqlStr = SqlStr & " AND la_labs = '" & EscSql(sLabs) & "' "
                    ' Rows with la_dc equal to "1" are left out.
                    SqlStr = SqlStr & " AND la_dc <> '1' "
                    ' Sorting by date and then la_gdauto keeps the rows of one order together,
                    ' which the name caching below depends on.
                    SqlStr = SqlStr & " ORDER BY laymd ASC, la_gdauto, la_labs ASC, la_key ASC, la_dup ASC "
                    tTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)
                Catch ex As Exception
                    Call ErrLog2(SqlStr, True)
                    Exit Sub
                End Try

                If tTable.Rows.Count > 0 Then
                    For Each tRows As DataRow In tTable.Rows
                        flyYmd = Trim(tRows("Laymd") & "")
                        flyYsCode = Trim(tRows("la_yscode") & "")
                        flySubCode = Trim(tRows("la_subcode") & "")
                        flySubMyung = Trim(tRows("la_submyung") & "")
                        flyValues = Trim(tRows("la_values") & "")
                        flyJungsang = Trim(tRows("la_jungsang") & "")
                        flyChartNo = Trim(tRows("lachart") & "")
                        flyGdAuto = tRows("la_gdauto")
                        KeyVal = Trim(flyYmd) & flyGdAuto
                        ' The patient name is looked up only when the date plus la_gdauto key
                        ' changes, so a run of rows from the same order costs one lookup.
                        If Trim(KeyVal) <> Trim(prvKeyVal) Then
                            flySuName = SuNameSeek(flyChartNo)
                            prvKeyVal = Trim(KeyVal)
                        End If
                        Try
                            ' REPLACE INTO overwrites any earlier row with the same date, chart,
                            ' yscode and subcode, so the last row in query order wins. The final 0
                            ' is lh_col, which is filled in later.
                            SqlStr2 = " REPLACE INTO " & lalTable & " VALUES ( "
                            SqlStr2 &= " '" & EscSql(flyYmd) & "', '" & EscSql(flyChartNo) & "', '" & EscSql(flyYsCode) & "', '" & EscSql(flySubCode) & "', '" &
                                                      EscSql(flySuName) & "', '" & EscSql(flySubMyung) & "', '" & EscSql(flyJungsang) & "', '" & EscSql(flyValues) & "', 0 )"
                            My_EXECUTE(myCon, SqlStr2, "test")
                        Catch ex As Exception
                            Call ErrLog2(SqlStr2, True)
                            Exit Sub
                        End Try
                    Next
                End If
                tTable = Nothing
            End If
            ' The month rolls over after 12: tYear 2024 with tMon 12 becomes 202501.
            tMon = tMon + 1
            If tMon > 12 Then
                tYear = tYear + 1
                tMon = 1
            End If
            Tymd = vbFormat(tYear, "0000") & vbFormat(tMon, "00")
        End While

        '-------------------------------------------
        ' 임시 화일의 검사목록 스프래드에 로드
        '--검사목록 스프래드에 로드
        Dim LabCol As Integer = 2
        Try
            ' Each distinct test item found in the scratch table becomes one grid column, ordered
            ' by yscode and then subcode.
            SqlStr = " SELECT DISTINCT lh_yscode, lh_subcode, lh_submyung FROM " & lalTable & " "
            SqlStr &= " ORDER BY lh_yscode ASC, lh_subcode ASC "
            tTable = My_SELECT(myCon, SqlStr, "test")
        Catch ex As Exception
            Call ErrLog2(SqlStr, True)
            Exit Sub
        End Try

        If tTable.Rows.Count > 0 Then
            With sprResult.ActiveSheet
                ' For example, 4 distinct items give 7 columns, with tests in columns 3 to 6. With
                ' no items the grid keeps its 3 base columns and these alignment lines are never
                ' reached.
                .ColumnCount = tTable.Rows.Count + 3
                .Columns(3, .ColumnCount - 1).VerticalAlignment = CellVerticalAlignment.Center     '상하 중앙정렬
                .Columns(3, .ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Center     '좌우 중앙정렬
                For Each tRows As DataRow In tTable.Rows
                    flyYsCode = Trim(tRows("lh_yscode") & "")
                    flySubCode = Trim(tRows("lh_subcode") & "")
                    flySubMyung = Trim(tRows("lh_submyung") & "")
                    ' LabCol starts at 2 and is raised before use, so the first item lands in
                    ' column 3.
                    LabCol = LabCol + 1
                    .ColumnHeader.Cells(0, LabCol).Value = flySubMyung
                    .Columns(LabCol).Width = 80
                    Try
                        ' The assigned column number is saved on every scratch row for that yscode
                        ' and subcode, so the fill pass can place values without searching the
                        ' headers.
                        SqlStr2 = " UPDATE " & lalTable & " SET "
                        SqlStr2 &= " lh_col = " & LabCol & " "
                        SqlStr2 &= " WHERE lh_yscode = '" & EscSql(flyYsCode) & "' "
                        SqlStr2 &= " AND lh_subcode = '" & EscSql(flySubCode) & "' "
                        My_EXECUTE(myCon, SqlStr2, "test")
                    Catch ex As Exception
                        Call ErrLog2(SqlStr2, True)
                        Exit Sub
                    End Try

                Next
            End With
        End If
        tTable = Nothing
        sprRow = -1
        Try
            SqlStr = " SELECT lh_ymd, lh_chart, lh_yscode, lh_subcode, lh_suname, lh_submyung, lh_jungsang, lh_values, lh_col FROM " & lalTable & " "
            ' Rows arrive sorted by date and then chart, so each patient visit forms one unbroken
            ' run, and each date's visits come together.
            SqlStr &= " ORDER BY lh_ymd ASC, lh_chart ASC, lh_yscode ASC, lh_subcode ASC "
            tTable = My_SELECT(myCon, SqlStr, "test")
        Catch ex As Exception
            Call ErrLog2(SqlStr, True)
            Exit Sub
        End Try

        If tTable.Rows.Count > 0 Then
            With sprResult.ActiveSheet
                For Each tRows As DataRow In tTable.Rows
                    flyYmd = Trim(tRows("lh_ymd") & "")
                    flyChartNo = Trim(tRows("lh_chart") & "")
                    flySuName = Trim(tRows("lh_suname") & "")
                    flyValues = Trim(tRows("lh_values") & "")
                    sprCol = tRows("lh_col")
                    KeyVal = Trim(flyYmd) & flyChartNo
                    ' A new grid row starts only when the date plus chart key changes. All tests
                    ' for one patient on one day therefore share a single row.
                    If Trim(prvKeyVal) <> Trim(KeyVal) Then
                        sprRow = sprRow + 1
                        .RowCount = sprRow + 1
                        ' The date is written only on the first row of each date, and that row
                        ' also gets the separating border.
                        If Trim(curYmd) <> Trim(flyYmd) Then
                            .Cells(sprRow, 0).Value = vbFormat(flyYmd, "0000-00-00")
                            .Cells(sprRow, 0, sprRow, .ColumnCount - 1).Border = borderColor
                            curYmd = Trim(flyYmd)
                        End If
                        .Cells(sprRow, 1).Value = Trim(flyChartNo)
                        .Cells(sprRow, 2).Value = Trim(flySuName)
                        prvKeyVal = Trim(KeyVal)
                    End If
                    ' Each value goes into the column saved in lh_col during the previous pass.
                    .Cells(sprRow, sprCol).Value = flyValues
                Next
            End With

        End If
        tTable = Nothing

    End Sub
    Private Sub TmpTableCreate()
        Dim SqlStr As String = ""

        ' The table name is "lal" followed by COMNAME, so each COMNAME value gets its own scratch
        ' table in the "test" database.
        lalTable = "lal" & COMNAME

        ' Dropping before creating empties the table even though the CREATE uses IF NOT EXISTS.
        ' Failures in these two calls are not caught here.
        SqlStr = " DROP TABLE IF EXISTS " & lalTable & " "
        Call My_EXECUTE(myCon, SqlStr, "test")

        SqlStr = " CREATE TABLE IF NOT EXISTS " & lalTable & " ( "
        SqlStr &= " lh_ymd VARCHAR(8) NOT NULL, "
        SqlStr &= " lh_chart VARCHAR(8) NOT NULL, "
        SqlStr &= " lh_yscode VARCHAR(20) NOT NULL, "
        SqlStr &= " lh_subcode VARCHAR(20) NOT NULL, "
        SqlStr &= " lh_suname VARCHAR(50) NOT NULL, "
        SqlStr &= " lh_submyung VARCHAR(100), "
        SqlStr &= " lh_jungsang VARCHAR(100), "
        SqlStr &= " lh_values TEXT, "
        SqlStr &= " lh_col INTEGER DEFAULT 0, "
        ' The key matches the REPLACE INTO in LabsList, allowing one value per date, chart and
        ' test item.
        SqlStr &= " PRIMARY KEY ( lh_ymd, lh_chart, lh_yscode, lh_subcode )) "
        Call My_EXECUTE(myCon, SqlStr, "test")

    End Sub
    ''' <summary>
    ''' Returns the labbase name for the given index and code. It returns "" when the query fails or
    ''' no row matches.
    ''' </summary>
    Private Function LabBaseNameSeek(ByVal Inx As String, ByVal Code As String) As String
        Dim SqlStr As String = ""
        Dim tTable As DataTable = Nothing

        Try
            SqlStr = " SELECT lb_myung FROM labbase "
            SqlStr &= " WHERE lb_index = '" & EscSql(Inx) & "' "
            SqlStr &= " AND lb_code = '" & EscSql(Code) & "' "
            tTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        Catch ex As Exception
            Call ErrLog2(SqlStr, True)
            LabBaseNameSeek = ""
            Exit Function
        End Try

        If tTable.Rows.Count = 0 Then
            LabBaseNameSeek = ""
        Else
            LabBaseNameSeek = Trim(tTable.Rows(0)("lb_myung") & "")
        End If
        tTable = Nothing

    End Function
    ''' <summary>
    ''' Returns the kgs name for ysCode. It falls back to the trimmed subMyung when the query fails
    ''' or nothing matches, so the caller always gets some label.
    ''' </summary>
    Private Function LabNameSeek(ByVal ysCode As String, ByVal subMyung As String) As String
        Dim tTable As DataTable = Nothing
        Dim SqlStr As String = ""

        Try
            SqlStr = " SELECT gs_myung FROM kgs "
            SqlStr &= " WHERE gs_code = '" & EscSql(ysCode) & "' "
            tTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(SqlStr, True)
            LabNameSeek = Trim(subMyung)
            Exit Function
        End Try

        If tTable.Rows.Count = 0 Then
            LabNameSeek = Trim(subMyung)
        Else
            LabNameSeek = Trim(tTable.Rows(0)("gs_myung") & "")
        End If
        tTable = Nothing

    End Function
    Private Sub excelSave()
        '--------------------------------------------인쇄권한 확인
        If Trim(LUsrR.aPrint) <> "1" Then
            Call Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        '----------------------------------
        Call SaveExcel("검사종류별결과", sprResult, True)
    End Sub
End Class
