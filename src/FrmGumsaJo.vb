' Searches exam records, shows them in a FarPoint grid, and hands the chosen row back through
' GumsaData. A caller first runs ChRead or GDRead, which checks that a matching row exists and, on
' success, saves the date, table prefix and search mode that DataQuery reuses. A non-left click on
' a column header places txtChart over that header and sets txtGubunIndex; Enter in the box clears
' the grid and runs DataQuery with the matching search kind. DataQuery fills one grid row per
' record and adds phone, address and the decrypted ID number from the wj table. Double-click or
' Enter on a row copies its cells into GumsaData and disposes the form, while Exit or a user close
' blanks GumsaData.Chart.
Imports cspModCommon
Imports cspModComSpread

Public Class FrmGumsaJo
    Private rSpl As String
    Private jYmd As String
    Private gdTbName As String
    Private chuGubun As String
    ''' <summary>
    ''' Which header opened the search box: 0 prescription date, 1 date, 2 name, 3 chart.
    ''' txtChart_KeyDown turns it into a DataQuery search kind, and it is also the column made
    ''' active after a search.
    ''' </summary>
    Private txtGubunIndex As Integer = 1
    ''' <summary>
    ''' Paging cursor taken from the last filled grid row: the chart in column 3 or the name in
    ''' column 2.
    ''' </summary>
    Private nextdata As String
    Friend GumsaData As GdStruct

    Private Sub FrmGumsaJo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Only a close started by the user blanks the chart; other close reasons keep whatever was
        ' copied in.
        If e.CloseReason = CloseReason.UserClosing Then
            GumsaData.Chart = ""
        End If
        Me.Dispose()
    End Sub

    Private Sub FrmGumsaJo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
        sprChSearch.Tag = "-f"

        ' A title starting with 미 hides the box at load; the same test blocks the column-1 header
        ' search.
        If Strings.Left(pnlTitle.Text, 1) = "미" Then
            txtChart.Visible = False
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        GumsaData.Chart = ""
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a single-quoted SQL literal,
    ''' for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Existence probe: the table name is tbName joined to Gubun ("gd" and "01" give gd01), and
    ''' LIMIT 1 keeps it to one row. Ymd is not used in the query; it is only saved as the default
    ''' date for DataQuery. Returns False when there is no row or when the query fails, after
    ''' logging.
    ''' </summary>
    Public Function ChRead(ByVal Gubun As String, ByVal Ymd As String, Optional tbName As String = "gd") As Boolean
        Dim SqlChSearchR As String = ""

        Try
            SqlChSearchR = " SELECT gd_ymd "
            SqlChSearchR = SqlChSearchR & " FROM " & tbName & Gubun & " "
            SqlChSearchR = SqlChSearchR & " WHERE gd_gubun = '" & SqlText(Gubun) & "' "
            SqlChSearchR = SqlChSearchR & " AND gd_chk <> '0' "
            SqlChSearchR = SqlChSearchR & " AND gd_dc <> '1' "
            SqlChSearchR = SqlChSearchR & " LIMIT 1 "
            If My_SELECT(myCon, SqlChSearchR, WSREC.DBDir).Rows.Count = 0 Then
                Return False
            Else
                jYmd = Ymd
                gdTbName = tbName
                chuGubun = "기록조회"
                Return True
            End If

        Catch myerr As Exception
            Call ErrLog2(myerr.Message, True)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same probe as ChRead but with the unexamined filter, and it saves mode 미검사조회.
    ''' </summary>
    Public Function GDRead(ByVal Gubun As String, ByVal Ymd As String, Optional tbName As String = "gd") As Boolean
        Dim SqlChSearchR As String = ""
        Try
            SqlChSearchR = " SELECT gd_ymd "
            SqlChSearchR = SqlChSearchR & " FROM " & tbName & Gubun & " "
            SqlChSearchR = SqlChSearchR & " WHERE gd_gubun= '" & SqlText(Gubun) & "' "
            ' String comparison: "01" to "03" are below "04" and get the OR filter on gd_okchk;
            ' "04" and up, including "10" because '1' sorts after '0', only need gd_chk <> '1'.
            If Trim(Gubun) < "04" Then
                SqlChSearchR = SqlChSearchR & " AND ( gd_chk <> '1' OR gd_okchk <> '2' ) "
            Else
                SqlChSearchR = SqlChSearchR & " AND gd_chk <> '1' "
            End If
            SqlChSearchR = SqlChSearchR & " AND gd_dc <> '1' "
            SqlChSearchR = SqlChSearchR & " LIMIT 1 "

            If My_SELECT(myCon, SqlChSearchR, WSREC.DBDir).Rows.Count = 0 Then
                Return False
            Else
                jYmd = Ymd
                gdTbName = tbName
                chuGubun = "미검사조회"
                Return True
            End If

        Catch myerr As Exception
            Call ErrLog2(myerr.Message, True)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Gubun here is the search kind. The table and group filter come from GumsaData.Gubun and from
    ''' gdTbName, which ChRead or GDRead set, so one of them must succeed first. There is no
    ''' declared return type, so the result is an Object: True once rows are written, False when
    ''' there are none or when the 500-row cap is hit.
    ''' </summary>
    Public Function DataQuery(ByVal Gubun As String)
        Dim SqlChSearch As String = ""
        Dim dt As System.Data.DataTable = Nothing
        Dim Sqlwj As String = ""
        Dim dtwj As New DataTable
        Dim vChart As String
        Dim chartno As Integer
        Dim iLoc As Integer
        Dim vTel As String = ""
        Dim vPost As String = ""
        Dim vJuso As String = ""
        Dim tempjumin As String = ""

        ' Any mode other than 기록조회, including an unset one, takes the unexamined branch, and that
        ' branch also selects gd_cymd.
        If chuGubun = "기록조회" Then
            SqlChSearch = " SELECT gd_ymd, gd_suname, gd_chart, gd_yuhyung, gd_gubun, gd_jupymd, gd_sebugubun, gd_jinchal, gd_weibgu, gd_saup, gd_chamgo, gd_nai "
            SqlChSearch = SqlChSearch & " FROM " & gdTbName & GumsaData.Gubun & " "
            SqlChSearch = SqlChSearch & " WHERE gd_gubun = '" & SqlText(GumsaData.Gubun) & "' "
            SqlChSearch = SqlChSearch & " AND gd_chk <> '0' "
            SqlChSearch = SqlChSearch & " AND gd_dc <> '1' "
        Else
            SqlChSearch = " SELECT gd_ymd, gd_cymd, gd_suname, gd_chart, gd_yuhyung, gd_gubun, gd_jupymd, gd_sebugubun, gd_jinchal, gd_weibgu, gd_saup, gd_chamgo, gd_nai "
            SqlChSearch = SqlChSearch & " FROM " & gdTbName & GumsaData.Gubun & " "
            SqlChSearch = SqlChSearch & " WHERE gd_gubun= '" & SqlText(GumsaData.Gubun) & "' "
            If Trim(GumsaData.Gubun) < "04" Then
                SqlChSearch = SqlChSearch & " AND ( gd_chk <> '1' OR gd_okchk <> '2' ) "
            Else
                SqlChSearch = SqlChSearch & " AND gd_chk <> '1' "
            End If
            SqlChSearch = SqlChSearch & " AND gd_dc <> '1' "
        End If

        vChart = txtChart.Text

        ' 처방날짜 matches the box exactly or lists everything. 날짜 uses the box as a lower bound and
        ' falls back to the saved jYmd. 차트 and 수진자명 continue after the cursor in nextdata.
        Select Case Gubun
            Case "처방날짜"
                If Trim(vChart) <> "" Then
                    SqlChSearch = SqlChSearch & " AND gd_ymd = '" & SqlText(vChart) & "' "
                End If
                SqlChSearch = SqlChSearch & " ORDER BY gd_ymd ASC"
            Case "날짜"
                If Trim(vChart) <> "" Then
                    SqlChSearch = SqlChSearch & " AND gd_ymd >= '" & SqlText(vChart) & "' "

                Else
                    vChart = jYmd
                    SqlChSearch = SqlChSearch & " AND gd_ymd = '" & SqlText(vChart) & "' "

                End If
                SqlChSearch = SqlChSearch & " ORDER BY gd_chart ASC "
            Case "차트"
                With sprChSearch.ActiveSheet
                    ' Returns -1 on an empty sheet, so writing starts at row 0. Otherwise writing
                    ' starts at the last filled row itself and overwrites it. txtChart_KeyDown
                    ' clears the grid first, so on that path the cursor is empty.
                    iLoc = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    If iLoc > -1 Then
                        nextdata = .GetText(iLoc, 3)
                        chartno = iLoc
                    Else
                        nextdata = ""
                        chartno = 0
                    End If
                End With
                If Trim(vChart) = "" Then
                    If nextdata <> "" Then
                        SqlChSearch = SqlChSearch & " AND gd_chart > '" & SqlText(nextdata) & "' "
                    End If
                Else
                    If nextdata = "" Then
                        ' With no cursor, the typed chart is a lower bound: "00001234" lists
                        ' charts from 00001234 upward.
                        SqlChSearch = SqlChSearch & " AND gd_chart >= '" & SqlText(vChart) & "' "

                    Else
                        SqlChSearch = SqlChSearch & " AND gd_chart > '" & SqlText(nextdata) & "' "
                    End If
                End If
                SqlChSearch = SqlChSearch & " ORDER BY gd_chart ASC, gd_ymd DESC "
            Case "수진자명"
                With sprChSearch.ActiveSheet
                    iLoc = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    If iLoc > -1 Then
                        nextdata = .GetText(iLoc, 2)
                        chartno = iLoc
                    Else
                        nextdata = ""
                        chartno = 0
                    End If
                    If Trim(vChart) = "" Then
                        If nextdata <> "" Then
                            SqlChSearch = SqlChSearch & " AND gd_suname > '" & SqlText(nextdata) & "' "
                        End If
                    Else
                        If nextdata = "" Then
                            ' Prefix match on the name; with a cursor, only names after the last
                            ' shown one are listed.
                            SqlChSearch = SqlChSearch & " AND gd_suname LIKE '" & SqlText(vChart) & "%' "

                        Else
                            SqlChSearch = SqlChSearch & " AND gd_suname LIKE '" & SqlText(vChart) & "%' AND gd_suname > '" & SqlText(nextdata) & "' "

                        End If
                    End If
                End With
                SqlChSearch = SqlChSearch & " ORDER BY gd_ymd DESC "
        End Select

        dt = My_SELECT(myCon, SqlChSearch, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        Else
            DataQuery = True
            With sprChSearch.ActiveSheet
                ' Grid columns: 0 date, 1 receipt date, 2 name, 3 chart, 4 type name, 5 group plus
                ' sub-group, 6 ID number, 7 jinchal, 8 to 10 phone, postcode and address, 11 to 14
                ' extra fields, 15 raw type code. GumsaData is overwritten for each row; the
                ' double-click handler rereads the grid.
                For Each row As DataRow In dt.Rows
                    .Cells(chartno, 0).Value = row("gd_ymd") & ""
                    .Cells(chartno, 1).Value = Trim(row("gd_jupymd") & "")
                    .Cells(chartno, 3).Value = Trim(row("gd_chart") & "")
                    vChart = Trim(row("gd_chart") & "")
                    GumsaData.Chart = vChart

                    ' Reset for each record so a chart with no wj row does not inherit the
                    ' previous patient's phone, address or number.
                    tempjumin = ""
                    vTel = ""
                    vPost = ""
                    vJuso = ""
                    dtwj = New DataTable
                    Try
                        ' The jumin column goes through Decryptsql inside the SQL and DecryptValue
                        ' afterwards with that row's wj_enctype. On a failure the SQL text is
                        ' logged and the function ends, keeping the rows already written and
                        ' returning the True set above.
                        Sqlwj = " SELECT wj_tel, wj_post, wj_bunji, wj_juso, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype FROM wj "
                        Sqlwj = Sqlwj & " WHERE wj_chart = '" & SqlText(GumsaData.Chart) & "' "
                        dtwj = My_SELECT(myCon, Sqlwj, WSREC.DBDir)
                    Catch myerr As Exception
                        Call ErrLog2(Sqlwj, True)
                        Exit Function
                    End Try

                    If dtwj.Rows.Count > 0 Then
                        GumsaData.Tel = Trim(dtwj.Rows(0).Item("wj_tel") & "")
                        GumsaData.Post = Trim(dtwj.Rows(0).Item("wj_post") & "")
                        vTel = Trim(GumsaData.Tel)
                        vPost = Trim(GumsaData.Post)
                        GumsaData.Juso = Trim(dtwj.Rows(0).Item("wj_juso") & "")
                        vJuso = GumsaData.Juso
                        tempjumin = DecryptValue(Trim(dtwj.Rows(0).Item("wj_jumin") & ""), Trim(dtwj.Rows(0).Item("wj_enctype") & ""))
                    End If
                    ' An empty name leaves the cell as it was.
                    If Not String.IsNullOrEmpty(row("gd_suname") & "") Then
                        .Cells(chartno, 2).Value = Trim(row("gd_suname") & "")
                        GumsaData.Suname = .GetText(chartno, 2)
                    End If

                    ' Val drops leading zeros, and the mask puts them back. For example,
                    ' "0123451234567" becomes "012345-1234567". An empty value stays empty, so a
                    ' patient without a number is not read as the seventh digit 0.
                    .Cells(chartno, 6).Value = If(Trim(tempjumin) = "", "", Format(Val(tempjumin), "000000-0000000"))
                    GumsaData.Jumin = Trim(tempjumin)
                    ' Group and sub-group are joined, for example "01" and "02" give "0102". The
                    ' double-click splits them back with Left 2 and Right 2.
                    .Cells(chartno, 5).Value = Trim(row("gd_gubun") & "") + Trim(row("gd_sebugubun") & "")
                    ' Column 4 shows the name CodeMyungSeek finds for the 유형 code; the raw code
                    ' goes to column 15 for the double-click.
                    .Cells(chartno, 4).Value = CodeMyungSeek("유형", Trim(row("gd_yuhyung") & ""), False, "", False)
                    .Cells(chartno, 7).Value = Trim(row("gd_jinchal") & "")
                    .Cells(chartno, 8).Value = vTel
                    .Cells(chartno, 9).Value = vPost
                    .Cells(chartno, 10).Value = vJuso
                    .Cells(chartno, 11).Value = Trim(row("gd_weibgu") & "")
                    .Cells(chartno, 12).Value = Trim(row("gd_saup") & "")
                    .Cells(chartno, 13).Value = Trim(row("gd_chamgo") & "")
                    .Cells(chartno, 14).Value = Trim(row("gd_nai") & "")

                    .Cells(chartno, 15).Value = Trim(row("gd_yuhyung") & "")
                    chartno = chartno + 1
                    ' Cap on displayed rows: starting from row 0, the 500th record sets RowCount
                    ' to 500 and returns False even though rows are shown.
                    If chartno = 500 Then
                        .RowCount = chartno
                        dt = Nothing
                        Return False
                    End If
                    If dt.Rows.Count = 0 Then
                        dt = Nothing
                        .RowCount = chartno - 1
                        Return False
                    End If
                Next
            End With
            ' After a full loop the result stays True, and RowCount keeps the 30000 set by
            ' ChClear.
            dt = Nothing
        End If
    End Function
    Private Sub SprChSearch_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprChSearch.CellClick
        Dim strHeader As String

        ' Any left click hides the box, so header searches open only on other mouse buttons.
        If e.Button = MouseButtons.Left Then
            txtChart.Visible = False
            Exit Sub
        End If

        If e.ColumnHeader = True Then
            ' The header caption becomes the box watermark for columns 0, 1 and 3. Column 2
            ' switches the IME to Hangul and keeps the previous MaxLength and watermark.
            strHeader = Trim(CStr(Me.sprChSearch.Sheets(0).ColumnHeader.Cells(0, e.Column).Value))
            Select Case e.Column
                Case 0
                    SprHeader_Ctrl(sprChSearch, 0, txtChart, 0, -1)
                    txtGubunIndex = 0
                    txtChart.MaxLength = 8
                    txtChart.Visible = True
                    txtChart.WatermarkText = strHeader
                    txtChart.Text = ""

                    txtChart.Focus()
                Case 1
                    If Strings.Left(pnlTitle.Text, 1) = "미" Then
                        txtChart.Visible = False
                        Exit Sub
                    End If
                    SprHeader_Ctrl(sprChSearch, 1, txtChart, 0, -1)
                    txtGubunIndex = 1
                    txtChart.MaxLength = 8
                    txtChart.Visible = True
                    txtChart.WatermarkText = strHeader
                    txtChart.Text = ""

                    txtChart.Focus()
                Case 2
                    SprHeader_Ctrl(sprChSearch, 2, txtChart, 0, -1)
                    txtGubunIndex = 2
                    txtChart.ImeMode = Windows.Forms.ImeMode.Hangul
                    txtChart.Visible = True
                    txtChart.Text = ""

                    txtChart.Focus()

                Case 3
                    SprHeader_Ctrl(sprChSearch, 3, txtChart, 0, -1)
                    txtGubunIndex = 3
                    txtChart.MaxLength = 8
                    txtChart.Visible = True
                    txtChart.WatermarkText = strHeader
                    txtChart.Text = ""

                    txtChart.Focus()

            End Select
        End If
    End Sub
    Private Sub SprChSearch_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprChSearch.CellDoubleClick
        Dim gubun As String

        ' A negative row (a header) cancels the pick. Rows with an empty chart cell are ignored
        ' and the form stays open.
        If e.Row < 0 Then
            GumsaData.Chart = ""
            Exit Sub
        End If

        With sprChSearch.ActiveSheet
            If Trim(.GetText(e.Row, 3)) <> "" Then

                GumsaData.Ymd = .GetText(e.Row, 0)
                GumsaData.Gumymd = .GetText(e.Row, 1)
                GumsaData.Suname = .GetText(e.Row, 2)
                GumsaData.Chart = .GetText(e.Row, 3)
                GumsaData.Yuhyung = .GetText(e.Row, 15)
                GumsaData.Gubun = Strings.Left(.GetText(e.Row, 5), 2)
                GumsaData.SebuGubun = Strings.Right(.GetText(e.Row, 5), 2)
                ' Drops the mask hyphen: "012345-1234567" gives "012345" plus "1234567".
                GumsaData.Jumin = Strings.Left(.GetText(e.Row, 6), 6) + Strings.Right(.GetText(e.Row, 6), 7)
                GumsaData.Jinchal = .GetText(e.Row, 7)
                GumsaData.Tel = .GetText(e.Row, 8)
                GumsaData.Post = .GetText(e.Row, 9)
                GumsaData.Juso = .GetText(e.Row, 10)
                GumsaData.Weibgu = .GetText(e.Row, 11)
                GumsaData.Saup = .GetText(e.Row, 12)
                GumsaData.Chamgo = .GetText(e.Row, 13)

                ' The seventh digit picks the sex: 2, 4, 6, 8 or 0 give F, and other digits give
                ' M. An empty number yields "" from Mid, so it becomes M.
                gubun = Mid(GumsaData.Jumin, 7, 1)

                If gubun = "2" OrElse gubun = "4" OrElse gubun = "6" OrElse gubun = "8" OrElse gubun = "0" Then
                    GumsaData.Sex = "F"
                Else
                    GumsaData.Sex = "M"
                End If

                ' The form closes with GumsaData holding the chosen row.
                Me.Dispose()
            End If
        End With
    End Sub
    Private Sub SprChSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles sprChSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            With sprChSearch.Sheets(0)
                ' Enter reuses the double-click path on the active row; the mouse button passed is
                ' not read there.
                SprChSearch_CellDoubleClick(sender, New FarPoint.Win.Spread.CellClickEventArgs(sprChSearch.GetRootWorkbook(), .ActiveRowIndex, .ActiveColumnIndex, 0, 0, MouseButtons.Left, False, False))
            End With
        End If
    End Sub

    ''' <summary>
    ''' Removes all rows, then restores 30000 empty rows so DataQuery can write by index. A sheet
    ''' that already has zero rows is left at zero.
    ''' </summary>
    Private Sub ChClear()
        With Me.sprChSearch.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
                .RowCount = 30000
            End If
        End With
    End Sub
    Private Sub txtChart_GotFocus(sender As Object, e As EventArgs) Handles txtChart.GotFocus
        ' Selects the whole text so typing replaces the previous search.
        txtChart.SelectionStart = 0
        txtChart.SelectionLength = Len(txtChart.Text)
    End Sub
    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown
        If e.KeyCode = Keys.Enter Then
            ChClear()
            Select Case txtGubunIndex
                Case 0
                    Call DataQuery("처방날짜")
                Case 1
                    Call DataQuery("날짜")
                Case 2
                    Call DataQuery("수진자명")
                Case 3
                    ' Pads to 8 digits: "1234" becomes "00001234". An empty box gives Val 0, so it
                    ' becomes "00000000" and lists every chart from the lowest.
                    txtChart.Text = Format(Val(txtChart.Text), "00000000")

                    Call DataQuery("차트")
            End Select

            ' If anything was found, the grid gets focus with row 0 active in the searched column;
            ' otherwise the box text is reselected for another try.
            With sprChSearch.Sheets(0)
                If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) > -1 Then
                    sprChSearch.Focus()
                    .SetActiveCell(0, txtGubunIndex)
                Else
                    txtChart.Focus()
                    txtChart.SelectAll()
                End If
            End With
        End If
    End Sub

End Class
