' Prints meal-distribution lists from the Spread grids, counts per-meal headcounts from besiklist,
' saves meal check marks, copies one day's fd rows into a rebuilt besik table, and opens helper
' forms. Most methods share the same inputs: tabFood's selected index (0 to 3, one per meal slot),
' the date that JupYmd reads from DatePicker, the active sheets of sprFood and sprFoodAll, and the
' connection myCon. Saving has two routes: SaveTop sends a newEAT save through NewSave inside a
' transaction and any other save through Save. Either route then reloads the list. PrintSet hides
' columns and total rows only while it prints, then restores them. TempTableCreate must build the
' table before its final call to TestSave fills it.
Imports miteNo.영양실.Repository
Imports FarPoint.Win.Spread
Imports miteNo.영양실.Model
Imports cspModCommon

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Prints the active sheet of the aggregate grid sprFoodAll. The page header is built from the
    ''' meal tab, the sheet name, the selected date and the ward text.
    ''' </summary>
    Private Sub newCountPrint()
        Dim nSheet As Integer
        Dim Tab As String = ""
        Dim saveBangName As String
        Dim TargetSheet As SheetView

        Dim ln As String = ""
        Dim Ymd As String
        Dim Title As String
        Dim Sub_title As String
        Dim JobYmd As String
        ' The ward text is read through a cast to TextBoxDropDown and appears in the header after
        ' "병동:".
        Dim BS As String = Trim(CType(WardComboBox, DevComponents.DotNetBar.Controls.TextBoxDropDown).Text)

        JobYmd = Format(Date.Now, "yyyy-MM-dd")

        ' JupYmd fills ln from DatePicker. The slicing below assumes yyyyMMdd: the first four
        ' characters become the year, characters 5–6 the month and the last two the day, each
        ' followed by its Korean unit.
        JupYmd(DatePicker, ln)

        Ymd = Strings.Left(ln, 4) & " 년  " & Mid(ln, 5, 2) & " 월  " & Strings.Right(ln, 2) & " 일 "

        nSheet = tabFood.SelectedTabIndex

        ' Tab indexes 0–3 map to the labels breakfast, lunch, dinner and other. Any other index
        ' leaves Tab empty, so the prompt and the title carry no meal label.
        If nSheet = 0 Then
            Tab = " '아 침' "
        ElseIf nSheet = 1 Then
            Tab = " '점 심' "
        ElseIf nSheet = 2 Then
            Tab = " '저 녁' "
        ElseIf nSheet = 3 Then
            Tab = " '기 타' "
        End If

        TargetSheet = sprFoodAll.ActiveSheet
        saveBangName = "( " & TargetSheet.SheetName & "집계 )"

        ' Here the empty-sheet check runs before the confirmation prompt, which is the reverse of
        ' the order in PrintSet.
        If TargetSheet.RowCount = 0 Then
            Msg("출력할 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        TargetSheet = Nothing

        If Msg(Ymd & Tab & saveBangName & " 자료를 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        ' The quotes are stripped only for the printed title. The confirmation prompt above still
        ' showed them.
        Tab = Replace(Tab, "'", "")

        Title = "배 식 명 단  (" & Tab & ")"
        Sub_title = saveBangName
        saveBangName = Replace(saveBangName, "(", " - ")

        With sprFoodAll.ActiveSheet.PrintInfo
            ' Spread header codes: /c, /l and /r align a section, /n breaks the line, /p is the
            ' page number, and /fn, /fz and /fb set font name, size and bold. The result is a
            ' large underlined title, the sheet-name subtitle, a blank line, and then one line
            ' with the print date on the left, the distribution date and ward in the centre, and
            ' the page number on the right.
            .Header = "/c/fn""돋움""/fz""20""/fb1/fi0/fu1/fk0/fs1/f1" & Title & "/l/fz""30"" /n" & _
                      "/c/fn""돋움""/fz""11""/fb0/fi0/fu0/fk0/fs1/f1" & Sub_title & "/l/fz""15"" /n" & _
                      "/l/fz""15"" /n" & _
                      "/l/fn""돋움""/fz""11""/fb0/fu0/fs1/f1출력일자  " & JobYmd & _
                      "/c/fn""돋움""/fz""11""/fb0/fu0/fs1/f1배식일자 : " & Ymd & "       " & "병동:" & BS & _
                      "/r/fn""돋움""/fz""11""/fb0/fu0/fs1/f1#Page : /p/n" & _
                      "/l/fz""10"" /n"

            .Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait

            ' This sets the border of the control itself, not a print option, so the change
            ' persists on screen after printing.
            sprFoodAll.BorderStyle = BorderStyle.FixedSingle

            .ShowBorder = True
            .ShowGrid = True
            .ShowColor = True
            .ShowShadows = False
            .UseMax = True
            ' Side margins are zero here, whereas PrintSet uses 10.
            .Margin.Left = 0
            .Margin.Right = 0
            .Margin.Top = 10
            .Margin.Bottom = 20
            .PrintType = PrintType.All

            ' Only the active sheet is printed.
            sprFoodAll.PrintSheet(sprFoodAll.ActiveSheetIndex)

        End With
    End Sub


    ''' <summary>
    ''' For each of the four meal slots, counts the besiklist rows for Ymd and shows the counts and
    ''' their sum in the labels. Ymd is compared as a string against the it date columns, so it must
    ''' use the same fixed-width format.
    ''' </summary>
    Private Sub newInwon(Ymd As String)

        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim nCount(4) As Integer

        Debug.Print(Ymd)

        For i As Integer = 0 To 4
            nCount(i) = 0
        Next

        Erase nCount
        ' After Erase, ReDim Preserve allocates a fresh five-element array (indices 0–4) of zeros.
        ' Index 0 holds the running total and 1–4 hold the slots.
        ReDim Preserve nCount(4)

        For nI As Integer = 1 To 4
            ' Element 0 is a placeholder so that nI 1–4 maps to b, l, d, k. For example, nI = 2
            ' builds bl_l_gubun, bl_l_bgubun and bl_l_cancel.
            Dim GbGbn() As String = {"", "b", "l", "d", "k"}

            Dim bgubun As String = "bl_" & GbGbn(nI) & "_gubun"
            Dim bbgubun As String = "bl_" & GbGbn(nI) & "_bgubun"
            Dim bcancel As String = "bl_" & GbGbn(nI) & "_cancel"
            SQL = " SELECT COUNT(*) AS count FROM besiklist "
            ' The EXISTS clause keeps only charts that have an it record admitted on or before Ymd
            ' and with an empty discharge date or one on or after Ymd.
            SQL = SQL + " WHERE EXISTS(SELECT 1 FROM it WHERE it_chart = bl_chart AND it_ibymd <= '" & Ymd & "' AND (it_teymd = '' OR (it_teymd <> '' AND it_teymd >= '" & Ymd & "'))) "
            SQL = SQL + " AND bl_ymd = '" & Ymd & "' "
            ' A row counts if either of the slot's two gubun columns is filled and the slot is not
            ' marked cancelled ('1').
            SQL = SQL + " AND ( " & bgubun & " <> '' OR " & bbgubun & " <> '' ) "
            SQL = SQL + " AND " & bcancel & " <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                If Not String.IsNullOrEmpty(dt.Rows(0)("Count")) Then
                    nCount(nI) = dt.Rows(0)("Count")
                    ' A patient served in several slots is counted once per slot, so the total is
                    ' a sum of servings, not of distinct patients.
                    nCount(0) = nCount(0) + nCount(nI)
                End If
            End If

            dt = Nothing

        Next

        lblChong.Text = nCount(0)
        BLabel.Text = nCount(1)
        LLabel.Text = nCount(2)
        DLabel.Text = nCount(3)
        KLabel.Text = nCount(4)
    End Sub


    Private Sub SaveTop()
        ' The tab index is captured before the save so the lambda uses the value from the moment
        ' of the click.
        Dim SaveIndex As Integer = tabFood.SelectedTabIndex

        If newEAT Then
            ' With newEAT set, NewSave runs through the Transaction helper on myCon. Otherwise
            ' Save issues plain UPDATEs row by row. Both routes then reload the list with
            ' ListLoad(False).
            Transaction(myCon, Sub() NewSave(SaveIndex), True)
            ListLoad(False)
        Else
            Save()
            ListLoad(False)
        End If
    End Sub

    ''' <summary>
    ''' Writes the check-box state of each changed row through BesikListRepository for meal slot
    ''' tTab, then writes one modify log entry for all changed rows.
    ''' </summary>
    Private Sub NewSave(tTab As Integer)
        Dim tDp As List(Of Double) = New List(Of Double)
        Dim Sheet = sprFood.ActiveSheet
        Dim tArr() As String = {"b", "l", "d", "k"}
        Dim bl As blRecord = Nothing

        ' Rows run up to the last one with data. A row whose blAuto cell is non-numeric or 0 is
        ' skipped, as is a blank row.
        For row As Integer = 0 To Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim eatCode As Double = 0
            If IsNumeric(Sheet.GetText(row, Sheet.Columns("blAuto").Index)) Then
                eatCode = Sheet.GetText(row, Sheet.Columns("blAuto").Index)
            End If
            If eatCode = 0 Then Continue For

            ' Column 0 holds the check box. Only the text "True" gives "1"; an empty cell or any
            ' other value gives "0".
            bl.Chk = If(Sheet.Cells(row, 0).Value?.ToString() = "True", "1", "0")

            ' The hidden column 이전Chk keeps the value as loaded, so only rows whose check state
            ' differs are sent to the repository.
            Dim isChanged As Boolean = bl.Chk <> Trim(Sheet.Cells(row, Sheet.Columns("이전Chk").Index).Value)
            ' tTab indexes tArr directly, so it must be 0–3, matching the four meal tabs.
            Dim eatField As String = tArr(tTab)
            If isChanged Then
                BesikListRepository.OnUpdateChanged(bl, eatCode, eatField, tTab, eUsrR.ID)
                tDp.Add(eatCode)
            End If
        Next

        If tDp.Count > 0 Then
            ' The codes are joined into one IN filter. For example, codes 15 and 27 produce "AND
            ' bl_auto in (15,27)".
            CsLog.Save(WSREC.DBDir, "besiklist", SaveLogKind.Modify, eUsrR.ID, $"AND bl_auto in ({String.Join(",", tDp)})")
        End If

        tDp.Clear()
    End Sub


    ''' <summary>
    ''' Prints the active sprFood sheet for meal tab tabNo. oldEAT chooses which columns are hidden
    ''' during the print: 10–16 when it is set, 11–13 otherwise.
    ''' </summary>
    Private Sub PrintSet(tabNo As Integer, Optional oldEAT As Boolean = False)

        Dim Tab As String = ""
        Dim nSheet As Integer
        Dim saveBangName As String

        Dim ln As String = ""
        Dim Ymd As String
        Dim Title As String
        Dim Sub_title As String
        Dim JobYmd As String
        Dim BS As String = Trim(CType(WardComboBox, DevComponents.DotNetBar.Controls.TextBoxDropDown).Text)

        JobYmd = Format(Date.Now, "yyyy-MM-dd")

        JupYmd(DatePicker, ln)

        Ymd = Strings.Left(ln, 4) & " 년  " & Mid(ln, 5, 2) & " 월  " & Strings.Right(ln, 2) & " 일 "

        If tabNo = 0 Then
            Tab = " '아 침' "
        ElseIf tabNo = 1 Then
            Tab = " '점 심' "
        ElseIf tabNo = 2 Then
            Tab = " '저 녁' "
        ElseIf tabNo = 3 Then
            Tab = " '기 타' "
        End If

        nSheet = sprFood.ActiveSheetIndex
        saveBangName = sprFood.Sheets(nSheet).SheetName
        saveBangName = "(" & saveBangName & ")"

        ' Here the user confirms before the empty-sheet check.
        If Msg(Ymd & Tab & saveBangName & " 자료를 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub


        If sprFood.ActiveSheet.RowCount = 0 Then
            Msg("출력할 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Tab = Replace(Tab, "'", "")

        Title = "배 식 명 단  (" & Tab & ")"
        Sub_title = saveBangName
        saveBangName = Replace(saveBangName, "(", " - ")


        Dim sCol As Integer = 10
        Dim eCol As Integer = 16

        If oldEAT = False Then

            sCol = 11
            eCol = 13

        End If

        With sprFood.Sheets(nSheet).PrintInfo
            .Header = "/c/fn""돋움""/fz""20""/fb1/fi0/fu1/fk0/fs1/f1" & Title & "/l/fz""30"" /n" & _
                      "/c/fn""돋움""/fz""11""/fb0/fi0/fu0/fk0/fs1/f1" & Sub_title & "/l/fz""15"" /n" & _
                      "/l/fz""15"" /n" & _
                      "/l/fn""돋움""/fz""11""/fb0/fu0/fs1/f1출력일자  " & JobYmd & _
                      "/c/fn""돋움""/fz""11""/fb0/fu0/fs1/f1배식일자 : " & Ymd & "       " & "병동:" & BS & _
                      "/r/fn""돋움""/fz""11""/fb0/fu0/fs1/f1#Page : /p/n" & _
                      "/l/fz""10"" /n"

            .Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait
            .ShowBorder = True
            .ShowGrid = True
            .ShowColor = True
            .ShowShadows = False
            .UseMax = True
            .Margin.Left = 10
            .Margin.Right = 10
            .Margin.Top = 30
            .Margin.Bottom = 20
            ' The zoom is set first, then smart printing takes over. The ScaleRule tries scale
            ' factors from 1 down to 0.6 in steps of 0.01 until the sheet fits one page wide. The
            ' height of 1000 pages leaves the length effectively unbounded.
            .ZoomFactor = 0.95
            .PrintType = PrintType.All
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait

            Dim schVec As New FarPoint.Win.Spread.SmartPrintRulesCollection
            schVec.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.Current, 1, 0.6, 0.01))
            .SmartPrintRules = schVec
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True

        End With

        ' Passing False hides the rows tagged as totals, and only when the settings flag is on.
        ' RowsHidden(True) at the end shows them again.
        RowsHidden(False)

        ' spreadColHidden writes its flag straight into Visible, so False hides columns sCol–eCol
        ' for the print and True below restores them.
        spreadColHidden(nSheet, sCol, eCol, False)

        sprFood.SafePrint(sprFood, sprFood.ActiveSheetIndex)

        spreadColHidden(nSheet, sCol, eCol, True)

        RowsHidden(True)
    End Sub


    ''' <summary>
    ''' visible is assigned to every row tagged "total" on the active sheet. When the settings flag
    ''' is off, nothing changes.
    ''' </summary>
    Private Sub RowsHidden(visible As Boolean)
        If mySet.Besik_출력시합계표시안함 Then
            Dim sheet = sprFood.ActiveSheet
            For i As Integer = 0 To sheet.RowCount - 1
                If sheet.Rows(i).Tag = "total" Then
                    sheet.Rows(i).Visible = visible
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Re-reads the selected tab on every access, so Save follows the current tab.
    ''' </summary>
    Private ReadOnly Property TabFoodIndex As Integer
        Get
            Return tabFood.SelectedTabIndex
        End Get

    End Property

    ''' <summary>
    ''' Updates fd directly: for each row up to the last one with data, the check column of the
    ''' current meal tab is set from column 0. Rows are keyed by columns 10 (saup), 9 (date with
    ''' dashes removed) and 13 (auto).
    ''' </summary>
    Private Sub Save()

        Dim SQL As String = ""

        Dim Ymd As String
        Dim saup As String
        Dim newCode As String
        Dim auto As String

        With sprFood.ActiveSheet

            Dim LastRawNumber As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim nLoop As Integer

            For nLoop = 0 To LastRawNumber


                newCode = IIf(.Cells(nLoop, 0).Value = True, "1", "0")

                Ymd = Replace(Trim(.GetText(nLoop, 9)), "-", "")

                saup = Trim(.GetText(nLoop, 10))

                auto = Trim(.GetText(nLoop, 13))

                Dim BC = Trim(.GetText(nLoop, 14))

                Dim SN = Trim(.GetText(nLoop, 15))

                Try

                    SQL = " UPDATE fd SET "

                    ' The tab index chooses which of the four check columns (B, L, D, K) is
                    ' updated.
                    If TabFoodIndex = 0 Then
                        SQL = SQL & " fd_Bchk = '" & newCode & "'"
                    ElseIf TabFoodIndex = 1 Then
                        SQL = SQL & " fd_Lchk = '" & newCode & "' "
                    ElseIf TabFoodIndex = 2 Then
                        SQL = SQL & " fd_Dchk = '" & newCode & "' "
                    ElseIf TabFoodIndex = 3 Then
                        SQL = SQL & " fd_Kchk = '" & newCode & "' "
                    End If

                    SQL = SQL & " WHERE fd_saup = '" & EscapeSqlText(saup) & "'"
                    SQL = SQL & " AND fd_ymd = '" & EscapeSqlText(Ymd) & "'"
                    SQL = SQL & " AND fd_auto = '" & EscapeSqlText(auto) & "' "

                    My_EXECUTE(myCon, SQL, WSREC.DBDir)

                Catch ex As Exception
                    ErrLog2(SQL, True)
                    Exit Sub
                End Try

            Next nLoop

        End With

    End Sub

    ''' <summary>
    ''' Finds the first row whose trimmed cell in column Col starts with seekCode, scrolls it to the
    ''' centre and makes it the active cell. When nothing matches, nothing changes.
    ''' </summary>
    Sub spreadSeek(ByVal sprObj As Object, Sheet As Integer, Col As Integer, ByVal seekCode As String)

        Dim nRow As Integer
        Dim lastRawNumber As Integer
        Dim Find As Boolean = False
        Dim FindRow As Integer = 0
        Dim Spr = sprObj.Sheets(Sheet)

        lastRawNumber = Spr.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        With Spr
            For nRow = 0 To lastRawNumber

                ' Like treats the code as a pattern. For example, "12" becomes "12*" and matches
                ' "123". An empty code becomes "*" and matches the first row, and characters such
                ' as ?, # or [ inside seekCode act as wildcards.
                If Trim(.Cells(nRow, Col).Value) Like Trim(seekCode & "*") Then

                    Find = True

                    FindRow = nRow

                    Exit For

                End If

            Next

            If Find = True Then
                ' Because of Exit For, nRow equals FindRow here. Both position the view at
                ' viewport 0,0.
                sprObj.ShowCell(0, 0, nRow, Col, _
                         FarPoint.Win.Spread.VerticalPosition.Center, FarPoint.Win.Spread.HorizontalPosition.Center)

                .SetActiveCell(FindRow, Col)
                sprObj.Focus()

            End If
        End With
    End Sub

    ''' <summary>
    ''' nHidden is assigned to Visible unchanged, so True shows the columns and False hides them.
    ''' </summary>
    Private Sub spreadColHidden(nSheet As Integer, sCol As Integer, eCol As Integer, nHidden As Boolean)

        ' 해당열숨기기
        With sprFood.Sheets(nSheet)
            For i As Integer = sCol To eCol
                .Columns(i).Visible = nHidden
            Next
        End With

    End Sub

    Private Sub TempTableCreate()

        Dim SQL As String = ""

        ' The DROP runs outside the Try, so a failure there reaches the caller. The table is
        ' rebuilt on each call, so it holds only what TestSave copies.
        SQL = " DROP TABLE IF EXISTS besik "
        My_EXECUTE(myCon, SQL, "test")

        Try

            SQL = " CREATE TABLE besik ( "
            SQL = SQL & " fd_auto BIGINT NOT NULL , "
            SQL = SQL & " fd_jrauto BIGINT DEFAULT 0, "
            SQL = SQL & " fd_jyauto BIGINT DEFAULT 0, "
            SQL = SQL & " fd_saup VARCHAR(2) DEFAULT ' ', "
            SQL = SQL & " fd_ymd VARCHAR(8) DEFAULT ' ', "
            SQL = SQL & " fd_chart VARCHAR(8) DEFAULT ' ', "
            SQL = SQL & " fd_yscode VARCHAR(8) DEFAULT ' ', "
            SQL = SQL & " fd_dup INTEGER DEFAULT 0, "
            SQL = SQL & " fd_Bchk VARCHAR(1) DEFAULT ' ', "
            SQL = SQL & " fd_Lchk VARCHAR(1) DEFAULT ' ', "
            SQL = SQL & " fd_Dchk VARCHAR(1) DEFAULT ' ', "
            SQL = SQL & " fd_Kchk VARCHAR(1) DEFAULT ' ', "
            SQL = SQL & " fd_bscode VARCHAR(9) DEFAULT ' ', "
            SQL = SQL & " fd_suname VARCHAR(10) DEFAULT ' ', "
            SQL = SQL & " fd_sex VARCHAR(2) DEFAULT ' ', "
            SQL = SQL & " fd_age VARCHAR(5) DEFAULT ' ', "
            SQL = SQL & " fd_brcode VARCHAR(5) DEFAULT ' ', "
            SQL = SQL & " fd_yongbup VARCHAR(100) DEFAULT ' ', "
            SQL = SQL & " fd_user VARCHAR(10) DEFAULT ' ', "
            SQL = SQL & " fd_etc1 VARCHAR(255) DEFAULT ' ', "
            SQL = SQL & " fd_etc2 VARCHAR(255) DEFAULT ' ', "
            SQL = SQL & " fd_etc3 VARCHAR(255) DEFAULT ' ', "

            ' fd_auto is the primary key, which lets TestSave's REPLACE overwrite a row with the
            ' same auto instead of adding a duplicate.
            SQL = SQL & " PRIMARY KEY( fd_auto ), "
            SQL = SQL & " INDEX emrfdindex ( fd_jrauto, fd_jyauto ), "
            SQL = SQL & " INDEX emrfdindex1 ( fd_saup, fd_ymd, fd_chart, fd_yscode, fd_dup )) "

            My_EXECUTE(myCon, SQL, "test")


        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' Reached only when CREATE succeeded, because the Catch exits first.
        TestSave()


    End Sub

    ''' <summary>
    ''' Copies each fd row for the selected date into besik. The only change is to the bs code,
    ''' which is recomputed by bscodeSeek.
    ''' </summary>
    Private Sub TestSave()

        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim SQL2 As String = ""
        Dim Ymd As String = ""


        ' Here JupYmd fills Ymd directly, so the value is compared with fd_ymd in its raw form.
        JupYmd(DatePicker, Ymd)

        Try
            SQL = " SELECT * FROM fd "
            SQL = SQL & " WHERE fd_ymd = '" & Ymd & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try


        If dt.Rows.Count > 0 Then

            Dim auto As Double
            Dim auto2 As String
            Dim jrauto As String
            Dim jyauto As String
            Dim saup As String
            Dim ymd1 As String
            Dim chart As String
            Dim yscode As String
            Dim dup As String
            Dim bchk As String
            Dim lchk As String
            Dim dchk As String
            Dim kchk As String
            Dim suname As String
            Dim sex As String
            Dim age As String
            Dim brcode As String
            Dim yongbup As String
            Dim usereg As String
            Dim etc1 As String
            Dim etc2 As String
            Dim etc3 As String
            Dim SortCode As String

            For Each dr As DataRow In dt.Rows

                ' auto is kept as a Double for bscodeSeek. auto2 is inserted as a string without
                ' quotes, as the numeric key.
                auto = dr("fd_auto")
                auto2 = dr("fd_auto")
                jrauto = dr("fd_jrauto")
                jyauto = dr("fd_jyauto")
                ' Appending "" turns a DBNull into an empty string. jrauto, jyauto and dup are
                ' converted without it, so those columns need values.
                saup = dr("fd_saup") & ""
                ymd1 = dr("fd_ymd") & ""
                chart = dr("fd_chart") & ""
                yscode = dr("fd_yscode") & ""
                dup = dr("fd_dup")
                bchk = dr("fd_bchk") & ""
                lchk = dr("fd_lchk") & ""
                dchk = dr("fd_dchk") & ""
                suname = dr("fd_suname") & ""
                sex = dr("fd_sex") & ""
                age = dr("fd_age") & ""
                brcode = GetStr(dr("fd_brcode") & "", 0)
                yongbup = GetStr(dr("fd_yongbup") & "", 0)
                usereg = dr("fd_user") & ""
                etc1 = GetStr(dr("fd_etc1") & "", 0)
                etc2 = GetStr(dr("fd_etc2") & "", 0)
                etc3 = GetStr(dr("fd_etc3") & "", 0)

                'H24.10.13 추가
                kchk = dr("fd_Kchk") & ""

                '//BS코드 업데이트
                SortCode = Trim(dr("fd_bscode") & "")

                ' The stored bs code is passed in and replaced by bscodeSeek's result, which is
                ' what gets written to fd_bscode.
                SortCode = bscodeSeek(chart, Ymd, auto, SortCode)

                Try
                    ' The values are positional, so their order must match the column order
                    ' declared in TempTableCreate.
                    SQL2 = " REPLACE INTO besik VALUES ( "
                    SQL2 = SQL2 & " " & auto2 & ", '" & EscapeSqlText(jrauto) & "', '" & EscapeSqlText(jyauto) & "', '" & EscapeSqlText(saup) & "', '" & EscapeSqlText(ymd1) & "', '" & EscapeSqlText(chart) & "', "
                    SQL2 = SQL2 & " '" & EscapeSqlText(yscode) & "', '" & EscapeSqlText(dup) & "', '" & EscapeSqlText(bchk) & "', '" & EscapeSqlText(lchk) & "', '" & EscapeSqlText(dchk) & "', '" & EscapeSqlText(kchk) & "', "
                    SQL2 = SQL2 & " '" & EscapeSqlText(SortCode) & "', '" & EscapeSqlText(suname) & "', '" & EscapeSqlText(sex) & "', '" & EscapeSqlText(age) & "', '" & EscapeSqlText(brcode) & "', '" & EscapeSqlText(yongbup) & "', "
                    SQL2 = SQL2 & " '" & EscapeSqlText(usereg) & "', '" & EscapeSqlText(etc1) & "', '" & EscapeSqlText(etc2) & "', '" & EscapeSqlText(etc3) & "'  )  "

                    My_EXECUTE(myCon, SQL2, "test")

                Catch ex As Exception
                    ' One failing row stops the copy. Rows inserted before it remain.
                    ErrLog2(SQL2, True)
                    Exit Sub
                End Try

            Next dr

        End If

        dt = Nothing

    End Sub

    ''' <summary>
    ''' Returns "" for Nothing. Otherwise MySqlHelper.EscapeString escapes quotes and backslashes,
    ''' so the value can sit inside single quotes in the SQL text.
    ''' </summary>
    Private Shared Function EscapeSqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    Private Sub btnCount_Click(sender As Object, e As EventArgs) Handles btnCount.Click
        ' A new form is created on every click. It is shown only when FormActing reports no open
        ' form by that name.
        Dim frm As New FrmBesikCount
        If FormActing("FrmCount") Then
            frm.WindowState = FormWindowState.Normal
        Else
            frm.Show()
            frm = Nothing
        End If
    End Sub

    Private Sub btnDemon_Click(sender As Object, e As EventArgs) Handles btnDemon.Click
        ' cspBojo.dll is loaded by reflection and its clsBojo is called late-bound with True and
        ' the current user ID.
        Dim frmBojo As Object = DllReflection("cspBojo.dll", "clsBojo")
        frmBojo.clickmessageShow(True, eUsrR.ID)
    End Sub

    Private Sub btnFoodManagement_Click(sender As Object, e As EventArgs) Handles btnFoodManagement.Click
        ' Same pattern as btnCount_Click: a new form is created and shown only when FormActing
        ' returns False.
        Dim frm As New FrmFoodmanagement
        If FormActing("FrmFoodManagement") Then
            frm.WindowState = FormWindowState.Normal
        Else
            frm.Show()
            frm = Nothing
        End If
    End Sub
End Class
