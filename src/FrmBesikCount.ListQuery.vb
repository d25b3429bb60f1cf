' Queries the fd table with the filters set on this form, lists the matching records in FdSpread
' and writes per-code meal totals underneath them. It also fills the age and code combos that
' those filters read, and exports the sprSum grid to Excel. ListQuery clears and refills the grid,
' then calls ListSumQuery, which finds the last data row to decide where the totals go. Both query
' methods build the same WHERE clause from the same controls, so a filter change must be made in
' both. On a query error, each loader logs the SQL text and returns before touching its controls.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspControls.ctl
Imports cspRefInterface.FrmInterface

Partial Public Class FrmBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Doubles backslashes first and then single quotes, so the text can sit inside a single-quoted
    ''' SQL literal. For example, O'Neil\x becomes O''Neil\\x. Nothing becomes an empty string. Only
    ''' the txtStart and txtEnd bounds pass through this method.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Builds the detail query, puts one grid row per fd record with alternating shading per unit,
    ''' and then hands off to ListSumQuery for the totals.
    ''' </summary>
    Private Sub ListQuery()

        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim StartChart As String
        Dim EndChart As String
        Dim StartYsCode As String
        Dim EndYsCode As String
        Dim StartYmd As String
        Dim EndYmd As String
        Dim StartBsCode As String
        Dim EndBsCode As String
        Dim StartAge As String
        Dim EndAge As String
        Dim StartBr As String
        Dim EndBr As String
        Dim xSex As String
        Dim xSaup As String
        Dim YsCode As String
        Dim xYs As Boolean
        Dim OldYs As String = ""

        ' The site code is the first two characters of the cmbSaup text. It is always applied, so
        ' every query is limited to one site.
        xSaup = Microsoft.VisualBasic.Left(cmbSaup.Text, 2)

        ' Both dates become eight-digit yyyyMMdd text, so comparing them as strings against fd_ymd
        ' gives calendar order.
        StartYmd = Format(StartYmdPicker.Value, "yyyyMMdd")
        EndYmd = Format(EndYmdPicker.Value, "yyyyMMdd")

        Try
            SQL = " SELECT  *  FROM  fd "
            SQL = SQL & "  WHERE   fd_saup = '" & xSaup & "'  "
            ' cmbJogun chooses which column the txtStart/txtEnd range filters: chart number or
            ' patient name. Any other text in cmbJogun adds no range at all.
            If cmbJogun.Text = "차트" Then
                StartChart = EscapeSql(txtStart.Text)
                EndChart = EscapeSql(txtEnd.Text)
                SQL = SQL & "  AND  fd_chart  >= '" & StartChart & "' " & " AND  fd_chart <= '" & EndChart & "'"
            ElseIf cmbJogun.Text = "수진자" Then
                StartChart = EscapeSql(txtStart.Text)
                EndChart = EscapeSql(txtEnd.Text)
                SQL = SQL & "  AND  fd_suname  >= '" & StartChart & "' " & " AND  fd_suname <= '" & EndChart & "'"
            End If
            ' The code range applies only when neither combo shows the all option or is blank.
            ' Each bound is the first eight characters, trimmed, because SikLoad builds each item
            ' as the code with the name appended.
            If Trim(Microsoft.VisualBasic.Left(cmbSYs.Text, 8)) <> "전  체" And _
                Trim(Microsoft.VisualBasic.Left(cmbEYs.Text, 8)) <> "전  체" And _
                Trim(Microsoft.VisualBasic.Left(cmbSYs.Text, 8)) <> "" And _
                Trim(Microsoft.VisualBasic.Left(cmbEYs.Text, 8)) <> "" Then
                StartYsCode = Trim(Microsoft.VisualBasic.Left(cmbSYs.Text, 8))
                EndYsCode = Trim(Microsoft.VisualBasic.Left(cmbEYs.Text, 8))
                SQL = SQL & "  AND  fd_yscode >= '" & StartYsCode & "' " & "  AND  fd_yscode <= '" & EndYsCode & "'  "
            End If

            SQL = SQL & " AND  fd_ymd >= '" & StartYmd & "' " & "  AND  fd_ymd <= '" & EndYmd & "'  "

            If Trim(StartDongCombo.Text) <> "전  체" And Trim(EndDongCombo.Text) <> "전  체" And _
                Trim(StartDongCombo.Text) <> "" And Trim(EndDongCombo.Text) <> "" Then
                ' Each bound joins characters 1–3 and 5–8 of the combo text, then adds "00" or
                ' "99" so the range covers every sub-value below that unit. For example,
                ' "101-0203" gives "101020300" to "101020399".
                StartBsCode = Microsoft.VisualBasic.Left(StartDongCombo.Text, 3) & Mid(StartDongCombo.Text, 5, 4) & "00"
                EndBsCode = Microsoft.VisualBasic.Left(EndDongCombo.Text, 3) & Mid(EndDongCombo.Text, 5, 4) & "99"
                SQL = SQL & "  AND  fd_bscode  >= '" & StartBsCode & "' " & " AND  fd_bscode <= '" & EndBsCode & "'  "
            End If

            If Trim(cmbSNai.Text) <> "전  체" And Trim(cmbENai.Text) <> "전  체" And
                Trim(cmbSNai.Text) <> "" And Trim(cmbENai.Text) <> "" Then
                StartAge = Trim(cmbSNai.Text)
                EndAge = Trim(cmbENai.Text)
                SQL = SQL & "   AND fd_age >= '" & StartAge & "'" & "  AND  fd_age <= '" & EndAge & "'  "
            End If

            If Trim(Microsoft.VisualBasic.Left(StartBranchCombo.Text, 5)) <> "전  체" And _
                Trim(Microsoft.VisualBasic.Left(EndBranchCombo.Text, 5)) <> "전  체" And _
                Trim(Microsoft.VisualBasic.Left(StartBranchCombo.Text, 5)) <> "" And _
                Trim(Microsoft.VisualBasic.Left(EndBranchCombo.Text, 5)) <> "" Then
                ' The guard looks at the first five characters, but only the first character of
                ' each branch combo becomes the bound.
                StartBr = Trim(Microsoft.VisualBasic.Left(StartBranchCombo.Text, 1))
                EndBr = Trim(Microsoft.VisualBasic.Left(EndBranchCombo.Text, 1))
                SQL = SQL & "  AND   fd_brcode  >= '" & StartBr & "' " & "  AND  fd_brcode <= '" & EndBr & "'   "
            End If

            If Trim(SexCombo.Text) <> "전  체" And Trim(SexCombo.Text) <> "" Then
                xSex = Trim(SexCombo.Text)
                SQL = SQL & "  AND  fd_sex =  '" & xSex & "'  "
            End If

            ' A row passes when any meal that its branch code includes has the chosen flag.
            ' Breakfast (fd_bchk) covers branches 1, 4, 6 and 7. Lunch (fd_lchk) covers 2, 4, 5
            ' and 7. Dinner (fd_dchk) covers 3, 5, 6 and 7. Each branch appears in both its
            ' one-digit and two-digit forms. For example, branch 5 with fd_lchk 0 and fd_dchk 1
            ' matches both 배  식 and 미배식.
            If Trim(OkStatusCombo.Text) <> "전  체" And Trim(OkStatusCombo.Text) <> "" Then
                If Trim(OkStatusCombo.Text) = "배  식" Then
                    SQL = SQL & " AND (( fd_brcode IN ( '1', '01', '4', '04', '6', '06', '7', '07' ) AND fd_bchk = '1' ) "
                    SQL = SQL & " OR ( fd_brcode IN ( '2', '02', '4', '04', '5', '05', '7', '07' ) AND fd_lchk = '1' ) "
                    SQL = SQL & " OR ( fd_brcode IN ( '3', '03', '5', '05', '6', '06', '7', '07' ) AND fd_dchk = '1' ))"

                ElseIf Trim(OkStatusCombo.Text) = "미배식" Then
                    SQL = SQL & " AND (( fd_brcode IN ( '1', '01', '4', '04', '6', '06', '7', '07' ) AND fd_bchk = '0' ) "
                    SQL = SQL & " OR ( fd_brcode IN ( '2', '02', '4', '04', '5', '05', '7', '07' ) AND fd_lchk = '0' ) "
                    SQL = SQL & " OR ( fd_brcode IN ( '3', '03', '5', '05', '6', '06', '7', '07' ) AND fd_dchk = '0' ))"

                End If
            End If

            ' If the query throws, the method logs the SQL and exits before the grid is cleared,
            ' so the previous listing stays on screen.
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        With FdSpread.ActiveSheet
            ' Setting RowCount to 0 and then to exactly the result count leaves no stale rows.
            ' ListSumQuery depends on this when it locates the last data row.
            .RowCount = 0
            Dim LastRow As Integer = -1

            If dt.Rows.Count > 0 Then

                .RowCount = dt.Rows.Count
                For Each ro As DataRow In dt.Rows
                    YsCode = ""
                    LastRow += 1

                    Dim xBsCode As String = Trim(ro("fd_bscode") & "")

                    ' Val followed by the "####-##-##" mask turns an eight-digit value such as
                    ' 12345678 into 1234-56-78.
                    .Cells(LastRow, 0).Value = Format(Val(ro("fd_ymd") & ""), "####-##-##")

                    .Cells(LastRow, 1).Value = ""
                    If ro("fd_bscode") & "" <> "" Then
                        ' The first seven characters of fd_bscode are shown as a unit label. For
                        ' example, "1010203" becomes "101동 0203호". Val drops leading zeros, and
                        ' the zero-padded mask puts them back.
                        .Cells(LastRow, 1).Value = Format(Val(Microsoft.VisualBasic.Left(ro("fd_bscode") & "", 7)), "000동 0000호")
                    End If

                    .Cells(LastRow, 2).Value = Trim(ro("fd_suname") & "")
                    .Cells(LastRow, 3).Value = ro("fd_sex") & ""
                    .Cells(LastRow, 4).Value = Trim(ro("fd_age") & "")
                    YsCode = ro("fd_yscode") & ""
                    .Cells(LastRow, 5).Value = ro("fd_etc2") & ""
                    ' Column 5 shows fd_etc2 when it has text. Otherwise it shows the name that
                    ' FrmEMRBesik.YsMyung returns for the row's code.
                    If Trim(.Cells(LastRow, 5).Value) = "" Then .Cells(LastRow, 5).Value = FrmEMRBesik.YsMyung(YsCode)
                    .Cells(LastRow, 5).HorizontalAlignment = CellHorizontalAlignment.Left

                    ' Each meal flag shows a circle only when the value is exactly "1". Any other
                    ' value, including a null, leaves the cell blank.
                    If ro("fd_bchk") & "" = "1" Then
                        .Cells(LastRow, 6).Value = "○"
                    Else
                        .Cells(LastRow, 6).Value = ""
                    End If
                    If ro("fd_lchk") & "" = "1" Then
                        .Cells(LastRow, 7).Value = "○"
                    Else
                        .Cells(LastRow, 7).Value = ""
                    End If
                    If ro("fd_dchk") & "" = "1" Then
                        .Cells(LastRow, 8).Value = "○"
                    Else
                        .Cells(LastRow, 8).Value = ""
                    End If
                    .Cells(LastRow, 9).Value = Trim(ro("fd_yongbup") & "")
                    .Cells(LastRow, 10).Value = YsCode


                    ' The shade flips whenever the first seven characters of fd_bscode change from
                    ' the previous row, so consecutive rows of the same unit share a colour.
                    ' Because xYs starts False, the first row flips to True and is shaded blue.
                    ' The query has no ORDER BY, so the grouping follows whatever order the
                    ' database returns.
                    If Microsoft.VisualBasic.Left(Trim(OldYs), 7) <> Microsoft.VisualBasic.Left(Trim(xBsCode), 7) Then
                        If xYs = True Then
                            xYs = False
                        Else
                            xYs = True
                        End If
                        OldYs = Trim(xBsCode)

                    End If

                    If xYs = True Then
                        .Cells(LastRow, 0, LastRow, .ColumnCount - 1).BackColor = Color.FromArgb(215, 224, 255)
                    Else
                        .Cells(LastRow, 0, LastRow, .ColumnCount - 1).BackColor = Color.White
                    End If
                Next
            End If
        End With

        dt = Nothing

        ' This runs only after the detail rows are written, because the totals are placed below
        ' the last of them.
        ListSumQuery()

    End Sub

    ''' <summary>
    ''' Repeats ListQuery's filters, groups the rows by fd_yscode and sums the three meal flags. It
    ''' then writes one "code : total" entry per group into the rows after the detail listing.
    ''' </summary>
    Private Sub ListSumQuery()
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim StartChart As String
        Dim EndChart As String
        Dim StartYsCode As String
        Dim EndYsCode As String
        Dim StartYmd As String
        Dim EndYmd As String
        Dim StartBsCode As String
        Dim EndBsCode As String
        Dim StartAge As String
        Dim EndAge As String
        Dim StartBr As String
        Dim EndBr As String
        Dim xSex As String
        Dim xSaup As String
        Dim YsCode As String

        xSaup = Microsoft.VisualBasic.Left(cmbSaup.Text, 2)

        StartYmd = Format(StartYmdPicker.Value, "yyyyMMdd")
        EndYmd = Format(EndYmdPicker.Value, "yyyyMMdd")

        Try
            ' The sums have no aliases, so they are read later by position as ro(1) to ro(3).
            SQL = " SELECT fd_yscode, SUM(fd_bchk) , SUM(fd_lchk), SUM(fd_dchk) FROM fd "
            SQL = SQL & "  WHERE fd_saup = '" & xSaup & "' "
            If cmbJogun.Text = "차트" Then
                StartChart = EscapeSql(txtStart.Text)
                EndChart = EscapeSql(txtEnd.Text)
                SQL = SQL & "  AND fd_chart  >= '" & StartChart & "' " & " AND  fd_chart <= '" & EndChart & "'"
            ElseIf cmbJogun.Text = "수진자" Then
                StartChart = EscapeSql(txtStart.Text)
                EndChart = EscapeSql(txtEnd.Text)
                SQL = SQL & " AND fd_suname >= '" & StartChart & "'" & " AND fd_suname <= '" & EndChart & "' "
            End If
            If Trim(Microsoft.VisualBasic.Left(cmbSYs.Text, 8)) <> "전  체" And _
                Trim(Microsoft.VisualBasic.Left(cmbEYs.Text, 8)) <> "전  체" And _
                Trim(Microsoft.VisualBasic.Left(cmbSYs.Text, 8)) <> "" And _
                Trim(Microsoft.VisualBasic.Left(cmbEYs.Text, 8)) <> "" Then
                StartYsCode = Trim(Microsoft.VisualBasic.Left(cmbSYs.Text, 8))
                EndYsCode = Trim(Microsoft.VisualBasic.Left(cmbEYs.Text, 8))
                SQL = SQL & " AND fd_yscode >= '" & StartYsCode & "'" & " AND fd_yscode <= '" & EndYsCode & "' "
            End If

            SQL = SQL & " AND fd_ymd >= '" & StartYmd & "'" & " AND fd_ymd <= '" & EndYmd & "' "

            If Trim(StartDongCombo.Text) <> "전  체" And Trim(EndDongCombo.Text) <> "전  체" And _
                Trim(StartDongCombo.Text) <> "" And Trim(EndDongCombo.Text) <> "" Then
                StartBsCode = Microsoft.VisualBasic.Left(StartDongCombo.Text, 3) & Mid(StartDongCombo.Text, 5, 4) & "00"
                EndBsCode = Microsoft.VisualBasic.Left(EndDongCombo.Text, 3) & Mid(EndDongCombo.Text, 5, 4) & "99"
                SQL = SQL & " AND fd_bscode >= '" & StartBsCode & "'" & " AND fd_bscode <= '" & EndBsCode & "' "
            End If

            If Trim(cmbSNai.Text) <> "전  체" And Trim(cmbENai.Text) <> "전  체" And
                Trim(cmbSNai.Text) <> "" And Trim(cmbENai.Text) <> "" Then
                StartAge = Trim(cmbSNai.Text)
                EndAge = Trim(cmbENai.Text)
                SQL = SQL & " AND fd_age >= '" & StartAge & "'" & " AND fd_age <= '" & EndAge & "' "
            End If

            If Trim(Microsoft.VisualBasic.Left(StartBranchCombo.Text, 5)) <> "전  체" And _
                Trim(Microsoft.VisualBasic.Left(EndBranchCombo.Text, 5)) <> "전  체" And _
                Trim(Microsoft.VisualBasic.Left(StartBranchCombo.Text, 5)) <> "" And _
                Trim(Microsoft.VisualBasic.Left(EndBranchCombo.Text, 5)) <> "" Then
                StartBr = Trim(Microsoft.VisualBasic.Left(StartBranchCombo.Text, 1))
                EndBr = Trim(Microsoft.VisualBasic.Left(EndBranchCombo.Text, 1))
                SQL = SQL & " AND fd_brcode >= '" & StartBr & "'" & " AND fd_brcode <= '" & EndBr & "' "
            End If

            If Trim(SexCombo.Text) <> "전  체" And Trim(SexCombo.Text) <> "" Then
                xSex = Trim(SexCombo.Text)
                SQL = SQL & " AND fd_sex = '" & xSex & "' "
            End If

            ' This block has no outer all/blank guard, unlike ListQuery. The result is the same,
            ' because only these two values add a clause.
            If Trim(OkStatusCombo.Text) = "배  식" Then
                SQL = SQL & " AND (( fd_brcode IN ( '1', '01', '4', '04', '6', '06', '7', '07' ) AND fd_bchk = '1' ) "
                SQL = SQL & " OR ( fd_brcode IN ( '2', '02', '4', '04', '5', '05', '7', '07' ) AND fd_lchk = '1' ) "
                SQL = SQL & " OR ( fd_brcode IN ( '3', '03', '5', '05', '6', '06', '7', '07' ) AND fd_dchk = '1' ))"
            ElseIf Trim(OkStatusCombo.Text) = "미배식" Then


                SQL = SQL & " AND (( fd_brcode IN ( '1', '01', '4', '04', '6', '06', '7', '07' ) AND fd_bchk = '0' ) "
                SQL = SQL & " OR ( fd_brcode IN ( '2', '02', '4', '04', '5', '05', '7', '07' ) AND fd_lchk = '0' ) "
                SQL = SQL & " OR ( fd_brcode IN ( '3', '03', '5', '05', '6', '06', '7', '07' ) AND fd_dchk = '0' ))"
            End If
            SQL = SQL & " GROUP BY fd_yscode "

            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        Dim xYs As Integer = 0
        Dim xRow As Integer = 0
        Dim xCol As Integer
        Dim xLastRow As Integer


        With FdSpread.ActiveSheet

            ' GetLastNonEmptyRow with the Data flag finds the last row ListQuery filled. The
            ' summary starts on the row after it.
            xLastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)


            If dt.Rows.Count > 0 Then

                Dim xMok As Integer
                Dim xNMok As Integer

                ' This is the number of rows needed for four entries per row, rounded up. For
                ' example, 9 codes gives 9 \ 4 = 2 plus a remainder, so 3 rows. Three codes gives
                ' 0, so 1 row.
                xMok = dt.Rows.Count \ 4
                If xMok = 0 Then
                    xNMok = 1
                Else
                    If dt.Rows.Count Mod 4 = 0 Then
                        xNMok = xMok
                    Else
                        xNMok = xMok + 1
                    End If
                End If

                .RowCount = xLastRow + 1 + xNMok

                For Each ro As DataRow In dt.Rows
                    ' xYs cycles 0, 1, 2, 3, which places entries in columns 1, 2, 5 and 7. Each
                    ' time the cycle restarts at 0, xRow is set to the row after the last detail
                    ' row.
                    If xYs = 0 Then
                        xCol = 1
                        xYs = 1
                        xRow = xLastRow + 1
                    ElseIf xYs = 1 Then
                        xCol = 2
                        xYs = 2
                    ElseIf xYs = 2 Then
                        xCol = 5
                        xYs = 3
                    ElseIf xYs = 3 Then
                        xCol = 7
                        xYs = 0
                    End If

                    YsCode = ro(0)
                    ' The cell text is the code, then " : ", then the three sums added through
                    ' Val. For example, sums of 3, 2 and 4 display as "code : 9".
                    .Cells(xRow, xCol).Value = YsCode & " : " &
                                               Val(ro(1)) + Val(ro(2)) + Val(ro(3))

                    .Cells(xRow, xCol).Font = New Font("돋움", 11, FontStyle.Bold)
                    .Cells(xRow, xCol).ForeColor = Color.Blue
                    .Cells(xRow, xCol).HorizontalAlignment = CellHorizontalAlignment.Left
                Next
            End If

        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Fills both age combos with the all option at index 0, followed by the integers 1 to 120.
    ''' Selecting index 0 leaves the age filter off by default.
    ''' </summary>
    Private Sub NaiLoad()

        cmbSNai.Items.Add("전  체")
        cmbENai.Items.Add("전  체")

        Dim i As Integer
        For i = 1 To 120

            cmbSNai.Items.Add(i)
            cmbENai.Items.Add(i)

        Next

        cmbSNai.SelectedIndex = 0
        cmbENai.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Loads codes from yj where ys_hcode is '02', ys_mcode is between '90' and '93', and the
    ''' trimmed ys_jungji is empty, sorted by code. Each combo item is the code directly followed by
    ''' the Korean name. The filters recover the code by taking the first eight characters.
    ''' </summary>
    Private Sub SikLoad()
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim YsCode As String = ""
        Dim YsKor As String = ""

        Try
            SQL = " SELECT ys_code, jk_kormyung FROM yj WHERE ys_hcode = '02' "
            SQL = SQL & " AND ys_mcode >= '90' AND ys_mcode <= '93' "
            SQL = SQL & " AND TRIM(ys_jungji) = '' "
            SQL = SQL & " ORDER BY ys_code ASC "

            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' All four combos are cleared before the row check. If the query returns no rows, they
        ' stay empty with nothing selected, and the filter guards then treat the blank text as no
        ' filter.
        cmbSYs.Items.Clear()
        cmbEYs.Items.Clear()
        StartYsCombo.Items.Clear()
        EndYsCombo.Items.Clear()

        If dt.Rows.Count > 0 Then
            YsCode = "전  체"
            YsKor = ""

            cmbSYs.Items.Add(YsCode & YsKor)
            cmbEYs.Items.Add(YsCode & YsKor)
            StartYsCombo.Items.Add(YsCode & YsKor)
            EndYsCombo.Items.Add(YsCode & YsKor)

            For Each ro As DataRow In dt.Rows
                YsCode = ""
                YsKor = ""
                YsCode = ro(0) & ""
                YsKor = ro(1) & ""

                cmbSYs.Items.Add(YsCode & YsKor)
                cmbEYs.Items.Add(YsCode & YsKor)
                StartYsCombo.Items.Add(YsCode & YsKor)
                EndYsCombo.Items.Add(YsCode & YsKor)

            Next
            ' Index 0 is the all option, so the code filter starts disabled.
            cmbSYs.SelectedIndex = 0
            cmbEYs.SelectedIndex = 0
            StartYsCombo.SelectedIndex = 0
            EndYsCombo.SelectedIndex = 0
        End If
        dt = Nothing

    End Sub

    ''' <summary>
    ''' Exports the sprSum grid, not FdSpread. It runs only when the user's aPrint right is "1" and
    ''' the user confirms, and Cancel stops the export.
    ''' </summary>
    Private Sub SumExcel()
        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("집계를 엑셀파일로 저장하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

        SaveExcel("배식데이타저장", sprSum, True)

    End Sub

End Class
