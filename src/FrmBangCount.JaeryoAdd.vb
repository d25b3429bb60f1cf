' Keeps per-visit item tallies in the xraycount table, shows them grouped in ListSpread, and fills
' the form's lookup lists from the kt and mc tables. JaeryoAdd picks item rows for a code from
' exammc or mce joined with yj. For each item it either inserts a new xraycount row or adds to the
' existing count, keyed by jinchal, chart, yuhyung, ymd and item code. ListDisplay later reads
' those tallies back, grouped and summed. Caller text is passed through SqlEsc before it is
' spliced into SQL. A failed query is logged with ErrLog2 and the routine returns.
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon

Partial Public Class FrmBangCount
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a '...' literal,
    ''' e.g. O'Ne\x becomes O''Ne\\x. Appending "" turns Nothing into an empty string before Replace
    ''' runs.
    ''' </summary>
    Private Function SqlEsc(ByVal Value As String) As String
        Return Replace(Replace(Value & "", "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Adds one visit's item counts to xraycount. Jinchal "99" reads its items from exammc by
    ''' mcCode; any other Jinchal reads mce under index A or C. The patient fields given here are
    ''' copied into each newly inserted row.
    ''' </summary>
    Private Sub JaeryoAdd(ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, ByVal mcCode As String,
                              ByVal Suname As String, ByVal Sex As String, ByVal Nai As String, ByVal XrayNO As String, ByVal Buwi As String,
                              ByVal Jangbi As String, ByVal SebuJangbi As String, ByVal JinchalMyung As String)
        Dim SQL As String = ""
        Dim Dt As DataTable = Nothing
        Dim tSQL As String = ""
        Dim TDt As DataTable = Nothing
        Dim tSQLs As String = ""
        Dim mcJinchal As String
        Dim ysCode As String
        Dim ysKensa As String
        Dim ysIlto As Single
        Dim ysChongto As Integer
        Dim ysYakgu As String
        Dim ysCount As Long

        ' In this branch the xraycount key is fixed to '99', and the last inserted column is the
        ' literal '검진' instead of JinchalMyung.
        If Trim(Jinchal) = "99" Then
            Try
                ' Only items whose ys_yakgu is 3 or 8 and whose jk_bogasan is not 2 are counted,
                ' taken in em_dup order.
                SQL = " SELECT * FROM exammc, yj "
                SQL += " WHERE em_yscode = ys_code "
                SQL += " AND ( ys_yakgu = '3' OR ys_yakgu = '8' ) "
                SQL += " AND jk_bogasan <> '2' "
                SQL += " AND em_mccode= '" & SqlEsc(mcCode) & "' "
                SQL += " ORDER BY em_dup ASC "
                Dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            Catch ex As Exception
                ' Leaving on error keeps any xraycount rows already written by earlier loop
                ' passes.
                Call ErrLog2(SQL, True)
                Exit Sub
            End Try
            If Dt.Rows.Count > 0 Then
                For Each dr As DataRow In Dt.Rows
                    ysCode = Trim(dr("em_yscode") & "")
                    ysKensa = Trim(dr("jk_kormyung") & "")
                    ' Both values convert implicitly with no numeric check, unlike the mce branch.
                    ' ilto 2 and chongto 3 give ysCount 6. Because ysIlto is a Single, ilto 0.5
                    ' with chongto 3 gives 1.5, which rounds to even and stores 2 in the Long.
                    ysIlto = dr("em_ilto")
                    ysChongto = dr("em_chongto")
                    ysYakgu = Trim(dr("ys_yakgu") & "")
                    ysCount = ysIlto * ysChongto
                    Try
                        ' Finds an existing tally row for the same five key values. Whether it
                        ' exists decides between insert and increment below.
                        tSQL = " SELECT * FROM xraycount "
                        tSQL += " WHERE xc_jinchal = '99' "
                        tSQL += " AND xc_chart = '" & SqlEsc(Chart) & "' "
                        tSQL += " AND xc_yuhyung = '" & SqlEsc(Yuhyung) & "' "
                        tSQL += " AND xc_ymd = '" & SqlEsc(Ymd) & "' "
                        tSQL += " AND xc_code = '" & SqlEsc(ysCode) & "' "
                        TDt = My_SELECT(myCon, tSQL, "test")
                    Catch ex As Exception
                        Call ErrLog2(tSQL, True)
                        Exit Sub
                    End Try
                    If TDt.Rows.Count = 0 Then
                        Try
                            ' VALUES is positional, so the list must follow the table's column
                            ' order. ysCount goes in unquoted as a number.
                            tSQLs = " REPLACE INTO xraycount VALUES ( "
                            tSQLs += " '99', '" & SqlEsc(Chart) & "', '" & SqlEsc(Yuhyung) & "', '" & SqlEsc(Ymd) & "', '" & SqlEsc(ysCode) & "', '1', '" & SqlEsc(ysKensa) & "', "
                            tSQLs += " '" & SqlEsc(Suname) & "', '" & SqlEsc(Sex) & "', '" & SqlEsc(Nai) & "', '" & SqlEsc(XrayNO) & "', ' ', '99', '" & SqlEsc(Buwi) & "', "
                            tSQLs += " '" & SqlEsc(Jangbi) & "', '" & SqlEsc(SebuJangbi) & "', '" & SqlEsc(ysYakgu) & "', " & ysCount & ", '검진' ) "
                            My_EXECUTE(myCon, tSQLs, "test")
                        Catch ex As Exception
                            Call ErrLog2(tSQLs, True)
                            Exit Sub
                        End Try
                    Else
                        Try
                            ' Adds this item's count to the stored one, so recording the same
                            ' visit and item twice doubles its tally.
                            tSQLs = " UPDATE xraycount SET "
                            tSQLs += " xc_count = xc_count + " & ysCount & " "
                            tSQLs += " WHERE xc_jinchal = '99' "
                            tSQLs += " AND xc_chart = '" & SqlEsc(Chart) & "' "
                            tSQLs += " AND xc_yuhyung = '" & SqlEsc(Yuhyung) & "' "
                            tSQLs += " AND xc_ymd = '" & SqlEsc(Ymd) & "' "
                            tSQLs += " AND xc_code = '" & SqlEsc(ysCode) & "' "
                            My_EXECUTE(myCon, tSQLs, "test")
                        Catch ex As Exception
                            Call ErrLog2(tSQLs, True)
                            Exit Sub
                        End Try
                    End If
                    TDt = Nothing
                Next
            End If
            Dt = Nothing
        Else
            ' Index A is the default. The C lookup runs only when Val(Nai) is below 8. A blank or
            ' non-numeric Nai gives Val 0, so it is checked too. C is used only if mcCode has at
            ' least one C row in mce.
            mcJinchal = "A"
            If Val(Nai) < 8 Then
                Try
                    SQL = " SELECT * FROM mce "
                    SQL += " WHERE mce_code= '" & SqlEsc(mcCode) & "' "
                    SQL += " AND mce_index = 'C' "
                    Dt = My_SELECT(myCon, SQL, WSREC.DBDir)
                Catch ex As Exception
                    Call ErrLog2(SQL, True)
                    Exit Sub
                End Try
                If Dt.Rows.Count = 0 Then
                    mcJinchal = "A"
                Else
                    mcJinchal = "C"
                End If
                Dt = Nothing
            End If
            Try
                SQL = " SELECT * FROM mce, yj "
                SQL += " WHERE mce_yscode = ys_code "
                SQL += " AND ( ys_yakgu = '3' OR ys_yakgu = '8' ) "
                SQL += " AND jk_bogasan <> '2' "
                SQL += " AND mce_code= '" & SqlEsc(mcCode) & "' "
                ' mcJinchal can only be "A" or "C" at this point, so it is spliced in without
                ' escaping.
                SQL += " AND mce_index = '" & mcJinchal & "' "
                SQL += " ORDER BY mce_index ASC, mce_dup ASC "
                Dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            Catch ex As Exception
                Call ErrLog2(SQL, True)
                Exit Sub
            End Try
            If Dt.Rows.Count > 0 Then
                For Each dr As DataRow In Dt.Rows
                    ysCode = Trim(dr("mce_yscode") & "")
                    ysKensa = Trim(dr("jk_kormyung") & "")
                    ' A blank or non-numeric mce_ilto or mce_chongto counts as 1. For example,
                    ' blank ilto with chongto 4 gives ysCount 4.
                    If IsNumeric(Trim(dr("mce_ilto") & "")) = True Then
                        ysIlto = Trim(dr("mce_ilto") & "")
                    Else
                        ysIlto = 1
                    End If
                    If IsNumeric(Trim(dr("mce_chongto") & "")) = True Then
                        ysChongto = Trim(dr("mce_chongto") & "")
                    Else
                        ysChongto = 1
                    End If
                    ysYakgu = Trim(dr("ys_yakgu") & "")
                    ysCount = ysIlto * ysChongto
                    Try
                        tSQL = " SELECT * FROM xraycount "
                        ' Unlike the "99" branch, the key uses the caller's Jinchal, and new rows
                        ' carry JinchalMyung as their last column.
                        tSQL += " WHERE xc_jinchal = '" & SqlEsc(Jinchal) & "' "
                        tSQL += " AND xc_chart = '" & SqlEsc(Chart) & "' "
                        tSQL += " AND xc_yuhyung = '" & SqlEsc(Yuhyung) & "' "
                        tSQL += " AND xc_ymd = '" & SqlEsc(Ymd) & "' "
                        tSQL += " AND xc_code = '" & SqlEsc(ysCode) & "' "
                        TDt = My_SELECT(myCon, tSQL, "test")
                    Catch ex As Exception
                        Call ErrLog2(tSQL, True)
                        Exit Sub
                    End Try
                    If TDt.Rows.Count = 0 Then
                        Try
                            tSQLs = " REPLACE INTO xraycount VALUES ( "
                            tSQLs += " '" & SqlEsc(Jinchal) & "', '" & SqlEsc(Chart) & "', '" & SqlEsc(Yuhyung) & "', '" & SqlEsc(Ymd) & "', "
                            tSQLs += " '" & SqlEsc(ysCode) & "', '1', '" & SqlEsc(ysKensa) & "', '" & SqlEsc(Suname) & "', '" & SqlEsc(Sex) & "', "
                            tSQLs += " '" & SqlEsc(Nai) & "', '" & SqlEsc(XrayNO) & "', ' ', '99', '" & SqlEsc(Buwi) & "', '" & SqlEsc(Jangbi) & "', "
                            tSQLs += " '" & SqlEsc(SebuJangbi) & "', '" & SqlEsc(ysYakgu) & "', " & ysCount & ", '" & SqlEsc(JinchalMyung) & "' ) "
                            My_EXECUTE(myCon, tSQLs, "test")
                        Catch ex As Exception
                            Call ErrLog2(tSQLs, True)
                            Exit Sub
                        End Try
                    Else
                        Try
                            tSQLs = " UPDATE xraycount SET "
                            tSQLs += " xc_count = xc_count + " & ysCount & " "
                            tSQLs += " WHERE xc_jinchal = '" & SqlEsc(Jinchal) & "' "
                            tSQLs += " AND xc_chart = '" & SqlEsc(Chart) & "' "
                            tSQLs += " AND xc_yuhyung = '" & SqlEsc(Yuhyung) & "' "
                            tSQLs += " AND xc_ymd = '" & SqlEsc(Ymd) & "' "
                            tSQLs += " AND xc_code = '" & SqlEsc(ysCode) & "' "
                            My_EXECUTE(myCon, tSQLs, "test")
                        Catch ex As Exception
                            Call ErrLog2(tSQLs, True)
                            Exit Sub
                        End Try
                    End If
                    TDt = Nothing
                Next
            End If
            Dt = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Clears cmbJangbi first, so repeat calls don't duplicate items. It then lists kt codes
    ''' starting with 44, leaving out subcode 00. Each item is the two-character subcode, a space
    ''' and the name: code 4412 shows as "12 " plus its kt_myung. If the query fails, the combo
    ''' stays empty.
    ''' </summary>
    Private Sub JangbiLoad()
        Dim mcDt As DataTable = Nothing
        Dim mcSQL As String = ""
        cmbJangbi.Items.Clear()
        Try
            mcSQL = " SELECT kt_code, kt_myung FROM kt "
            mcSQL += " WHERE LEFT(kt_code, 2) = '44' "
            mcSQL += " AND MID(kt_code, 3, 2) <> '00' "
            mcSQL += " ORDER BY kt_code ASC "
            mcDt = My_SELECT(myCon, mcSQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(mcSQL, True)
            Exit Sub
        End Try
        If mcDt.Rows.Count > 0 Then
            With cmbJangbi.Items
                For Each dr As DataRow In mcDt.Rows
                    .Add(Mid(dr("kt_code") & "", 3, 2) & " " & Trim(dr("kt_myung") & ""))
                Next
            End With
        End If
        mcDt = Nothing
    End Sub

    ''' <summary>
    ''' Reverse of JangbiLoad: takes the two-character subcode and returns the first matching
    ''' kt_myung. It returns "" when nothing matches or the query fails.
    ''' </summary>
    Private Function JangbiQuery(ByVal Code As String) As String
        Dim mcDt As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT kt_myung FROM kt  "
            SQL += "  WHERE LEFT(kt_code, 2) = '44' "
            SQL += "  AND MID(kt_code, 3, 2) = '" & SqlEsc(Code) & "' "
            mcDt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(SQL, True)
            Return ""
        End Try
        If mcDt.Rows.Count = 0 Then
            JangbiQuery = ""
        Else
            JangbiQuery = mcDt.Rows(0)(0) & ""
        End If
        mcDt = Nothing
    End Function

    ''' <summary>
    ''' Rebuilds ListSpread from xraycount. Rows with xc_index '1' are skipped, and counts are
    ''' summed per date, jinchal, item code and chart. The sorted result then becomes one sheet row
    ''' per date/jinchal/chart run. Each row sums its counts into column 7 and lists item names in
    ''' column 8, and a total row closes the sheet.
    ''' </summary>
    Private Sub ListDisplay()
        Dim mcDt As DataTable = Nothing
        Dim SQL As String = ""
        Dim xaJinchal As String
        Dim xaCode As String
        Dim xaMyung As String
        Dim xaYmd As String
        Dim xaChart As String
        Dim xaSuname As String
        Dim xaSex As String
        Dim xaNai As String
        Dim xaXrayNo As String
        Dim xaYongbup As String
        Dim xaJinchalMyung As String
        Dim xaCount As Long
        Dim TotCount As Long
        Dim OrgYmd As String = ""
        Dim OrgChart As String = ""
        Dim xcRow As Long
        Dim buStr As String = ""

        With ListSpread.Sheets(0)
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
        End With
        Try
            SQL = " SELECT xc_jinchal, xc_code, xc_myung, xc_ymd, xc_chart, xc_suname, xc_sex, xc_nai, "
            SQL += " xc_xrayno, xc_yongbup, xc_jinchalmyung, SUM(xc_count) AS cnt "
            SQL += " FROM xraycount "
            SQL += " WHERE xc_index <> '1' "
            SQL += " GROUP BY xc_ymd, xc_jinchal, xc_code, xc_chart "
            SQL += " ORDER BY xc_ymd ASC, xc_jinchal ASC, xc_chart ASC, xc_index ASC, xc_code ASC "
            mcDt = My_SELECT(myCon, SQL, "test")
        Catch ex As Exception
            Call ErrLog2(SQL, True)
            Exit Sub
        End Try
        If mcDt.Rows.Count = 0 Then
            mcDt = Nothing
            Exit Sub
        End If
        ' Starts at -1 so the first date break advances to row 0.
        xcRow = -1
        With ListSpread.Sheets(0)
            TotCount = 0
            For Each dr As DataRow In mcDt.Rows
                System.Windows.Forms.Application.DoEvents()
                ' With chkJinchal unchecked, jinchal is blanked, so no jinchal break ever fires
                ' and column 1 stays empty. Adjacent rows for the same chart then merge even when
                ' their jinchal differs.
                If chkJinchal.Checked = True Then
                    xaJinchal = Trim(dr("xc_jinchal") & "")
                    xaJinchalMyung = Trim(dr("xc_jinchalmyung") & "")
                Else
                    xaJinchal = ""
                    xaJinchalMyung = ""
                End If
                xaCode = Trim(dr("xc_code") & "")
                xaMyung = Trim(dr("xc_myung") & "")
                xaYmd = Trim(dr("xc_ymd") & "")
                xaChart = Trim(dr("xc_chart") & "")
                xaSuname = Trim(dr("xc_suname") & "")
                xaSex = Trim(dr("xc_sex") & "")
                ' Stored as the text of Val, so a blank age shows as "0".
                xaNai = Val(Trim(dr("xc_nai") & ""))
                xaXrayNo = Trim(dr("xc_xrayno") & "")
                xaYongbup = Trim(dr("xc_yongbup") & "")
                xaCount = dr("Cnt")
                ' A new date starts a new row and formats the date, e.g. 12345678 becomes
                ' "1234-56-78". Resetting buStr and OrgChart makes the jinchal and chart blocks
                ' below write onto this same row instead of adding more.
                If Trim(OrgYmd) <> Trim(xaYmd) Then
                    xcRow = xcRow + 1
                    .RowCount = xcRow + 1
                    .Cells(xcRow, 0).Value = Format(Val(xaYmd), "0000-00-00")
                    OrgYmd = Trim(xaYmd)
                    buStr = ""
                    OrgChart = ""
                End If
                ' A new row is added only when an earlier jinchal already used this date. The
                ' first jinchal shares the date row.
                If Trim(buStr) <> Trim(xaJinchal) Then
                    If Trim(buStr) <> "" Then
                        xcRow = xcRow + 1
                        .RowCount = xcRow + 1
                    End If
                    .Cells(xcRow, 1).Value = Trim(xaJinchalMyung)
                    buStr = Trim(xaJinchal)
                    OrgChart = ""
                End If
                ' Same pattern for the chart: the first chart after a date or jinchal break reuses
                ' that row. Later charts each get a new row carrying the patient details.
                If Trim(OrgChart) <> Trim(xaChart) Then
                    If Trim(OrgChart) <> "" Then
                        xcRow = xcRow + 1
                        .RowCount = xcRow + 1
                    End If
                    .Cells(xcRow, 2).Value = Trim(xaChart)
                    .Cells(xcRow, 3).Value = Trim(xaXrayNo)
                    .Cells(xcRow, 4).Value = Trim(xaSuname)
                    .Cells(xcRow, 5).Value = Trim(xaSex)
                    .Cells(xcRow, 6).Value = Trim(xaNai)
                    OrgChart = Trim(xaChart)
                End If
                ' Column 7 sums every item placed on the row, e.g. counts 2 and 3 show 5. An empty
                ' cell starts from this item's count.
                If IsNumeric(.Cells(xcRow, 7).Value) = True Then
                    .Cells(xcRow, 7).Value = CLng(.Cells(xcRow, 7).Value) + xaCount
                Else
                    .Cells(xcRow, 7).Value = xaCount
                End If
                ' Column 8 joins yongbup and myung for each item, separated by ", ".
                If Trim(.Cells(xcRow, 8).Value) = "" Then
                    .Cells(xcRow, 8).Value = xaYongbup & xaMyung
                Else
                    .Cells(xcRow, 8).Value = .Cells(xcRow, 8).Value & ", " & xaYongbup & xaMyung
                End If
                ' Sets the row 5% taller than its preferred height to fit the growing item list.
                .SetRowHeight(xcRow, .GetPreferredRowHeight(xcRow) * 1.05)
                TotCount = TotCount + xaCount
            Next
        End With
        mcDt = Nothing
        With ListSpread.Sheets(0)
            ' The total row is added only when something was counted. It is formatted with
            ' separators, e.g. 12345 shows as "12,345". The last non-empty row, which is this
            ' total row, is then shaded light green across all columns.
            If TotCount > 0 Then
                xcRow = xcRow + 1
                .RowCount = xcRow + 1
                .Cells(xcRow, 1).Value = " 합계 ==>"
                .Cells(xcRow, 7).Value = Format(Val(TotCount), "###,###,###")
                .Cells(.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data), 0, .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data), .ColumnCount - 1).BackColor = Color.FromArgb(192, 255, 192)
            End If
        End With

    End Sub
    ''' <summary>
    ''' The Static list lives for the form instance, so kt is queried only while the list is empty.
    ''' If the query finds nothing, "05" is added, so the list is never empty afterwards and the
    ''' query never runs again. Callers get the cached instance itself, so changing it changes later
    ''' results. No Try is used here, so a failure in My_SELECT reaches the caller.
    ''' </summary>
    Private Function GetSebuList() As List(Of String)
        Static oSebuList As New List(Of String)

        If oSebuList.Count = 0 Then
            Dim sql As String = "
        SELECT MID(kt_code, 3, 2) sebu FROM kt
        WHERE kt_code LIKE '19%'
        AND MID(kt_code, 3, 2) <> '00'
        AND kt_kita = '05'"

            Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    oSebuList.Add(Trim(dr("sebu") & ""))
                Next
            End If
            dt.Dispose()

        End If

        If oSebuList.Count = 0 Then
            oSebuList.Add("05")
        End If

        Return oSebuList

    End Function
    ''' <summary>
    ''' Fills ChartSpread with mc rows filtered by sebu code, search text and jinchal. It returns
    ''' True only when at least one row was found. With chkAll checked, it returns False right after
    ''' clearing the sheet.
    ''' </summary>
    Private Function McDataLoad(ByVal Gubun As String, ByVal Code As String) As Boolean
        ' 정보 로딩
        ChartSpread.ActiveSheet.RowCount = 0

        If chkAll.Checked = True Then
            Return False
        End If

        Dim dt As DataTable = Nothing
        Dim sql As String = ""

        ' Only the first two characters of the combo text are used. Text that reads as zero or not
        ' a number, such as "00", means no single code is chosen, and the cached sebu list is used
        ' instead.
        Dim sCode As String = Strings.Left(cmbGubun.Text, 2)
        If Val(sCode) <= 0 Then
            sCode = ""
        End If

        ' The jinchal filter follows the same rule: a zero or non-numeric prefix drops the filter.
        Dim sJinchal As String = Strings.Left(cmbJinchal.Text, 2)
        If Val(sJinchal) <= 0 Then
            sJinchal = ""
        End If

        Dim sebuList As List(Of String)

        If sCode = "" Then
            sebuList = GetSebuList()
        Else
            sebuList = New List(Of String)
            sebuList.Add(SqlEsc(sCode))
        End If

        McDataLoad = False

        ' Join builds the IN list, e.g. a list of 05 and 07 gives IN ('05','07'). mc_hmcode is
        ' matched on its first two characters.
        sql = $"
            SELECT DISTINCT mc_code, mc_myung, mc_etc2, mc_etc3 FROM mc 
            WHERE LEFT(mc_hmcode, 2) IN ('{Join(sebuList.ToArray(), "','")}') "
        ' "코드" matches mc_code by prefix and "명칭" matches mc_myung by substring. Any other Gubun
        ' adds no text filter. A % or _ in Code keeps its LIKE meaning, because SqlEsc leaves
        ' those characters alone.
        If Gubun = "코드" Then
            sql += " AND mc_code LIKE '" & SqlEsc(Code) & "%' "
        ElseIf Gubun = "명칭" Then
            sql += " AND mc_myung LIKE '%" & SqlEsc(Code) & "%' "
        End If

        If sJinchal <> "" Then
            sql += $" AND mc_jinchal = '{SqlEsc(sJinchal)}'"
        End If

        sql += " ORDER BY mc_code ASC "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        Dim ii As Integer = 0
        With ChartSpread.ActiveSheet
            If dt.Rows.Count > 0 Then
                McDataLoad = True
                ' RowCount is set once, then cells are filled by position. Columns 0 to 3 follow
                ' the SELECT order: code, name, etc2, etc3.
                .RowCount = dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    .Cells(ii, 0).Value = dr(0) & ""
                    .Cells(ii, 1).Value = dr(1) & ""
                    .Cells(ii, 2).Value = dr(2) & ""
                    .Cells(ii, 3).Value = dr(3) & ""
                    ii = ii + 1
                Next
            End If
        End With
        dt = Nothing
    End Function

End Class
