' Lists a patient's past lab visits in the sprHistory grid and, for a chosen visit, rebuilds its
' orders and their sub-item results in sprHistoryResult. HisListLoad writes one row per visit from
' gd03, putting the parts of the visit key in columns 0 to 7. HisInspSeek reads those columns back
' into a GdKey, turning display labels back into codes, and passes it to HisInsp. HisInsp reads
' the month tables ch plus yyyymm and la plus yyyymm and writes one row per order. For each order
' not marked M, it calls HisInSubDisp, which writes that order's results through the shared ByRef
' row index. Both grids are sized to 99999 rows first and cut back to the rows actually used.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' 과거 기록을 찾아온다.
    ''' </summary>
    ''' <param name="HKey">현재 차트의 기본키</param>
    ''' <remarks></remarks>
    Private Sub HisInsp(ByVal HKey As GdKey)

        Dim strSQL As String = String.Empty
        Dim DtUse As DataTable = Nothing
        Dim Row As Integer

        Dim hYmd As String
        Dim hJin As String
        Dim hGudan As String
        Dim hSgub As String
        Dim hChamgo As String

        Dim hMcodegubun As String

        Dim j As Integer
        Dim HisTable As String

        Dim hYongb As String
        Dim hSutak As String

        Dim LaTbl As String
        Dim dChAuto As Double

        With Me.sprHistoryResult.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 99999
        End With

        ' The first six characters of Ymd (year and month) pick the month table, so orders are
        ' looked up only in the table for the visit's month.
        HisTable = "ch" & Strings.Left(HKey.Ymd, 6)

        If TableExist(myCon, "support", WSREC.DBDir, HisTable, False) = False Then
            Me.sprHistoryResult.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        LaTbl = "la" & Strings.Left(HKey.Ymd, 6)

        ' The la table of the same month must exist as well, because HisInSubDisp reads each
        ' order's results from it.
        If TableExist(myCon, "support", WSREC.DBDir, LaTbl, False) = False Then
            Me.sprHistoryResult.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        Try
            ' Selects the visit's orders by gdAuto, ch_gubun '03', the same day, and mcodegubun J
            ' or M. gdAuto is concatenated as a number, and Ymd is escaped.
            strSQL = " SELECT * FROM " & HisTable & " "
            strSQL = strSQL + " WHERE ch_gdauto = " & HKey.gdAuto & " "
            strSQL = strSQL + " AND ch_gubun = '03' "
            strSQL = strSQL + " AND ch_ymd = '" & MySqlHelper.EscapeString(If(HKey.Ymd, String.Empty)) & "' "
            strSQL = strSQL + " AND ( ch_mcodegubun = 'J' OR ch_mcodegubun = 'M' ) "

            ' This extra limit applies only to Weibgu "1" (inpatient, as HisInspSeek maps it) when
            ' both setup flags match. It keeps only rows whose ch_etc1 is empty or '1'.
            If Trim(HKey.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                strSQL = strSQL + " AND ch_etc1 IN ( '', '1' ) "
            End If

            strSQL = strSQL & " AND ch_dc <> '1' "

            ' The text returned by cls열람.MakeQuery, built from the ch_ymd column, LUsrR, the chart
            ' and Weibgu, is inserted between the last condition and ORDER BY.
            strSQL = strSQL & cls열람.MakeQuery("ch_ymd", LUsrR, HKey.Chart, HKey.Weibgu)

            ' Orders come sorted by ch_dup1 and then ch_dup. ch_dup1 goes into column 12 and is
            ' passed down as Dup1, so each result row carries its parent order's value.
            strSQL = strSQL + " ORDER BY ch_dup1 ASC, ch_dup ASC "

            DtUse = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ' A failed query is logged with its SQL, and the grid is left empty.
            ErrLog2(strSQL, True)
            Me.sprHistoryResult.ActiveSheet.RowCount = 0
            Exit Sub
        End Try

        If DtUse.Rows.Count = 0 Then
            sprHistoryResult.ActiveSheet.RowCount = 0
            DtUse = Nothing
            Exit Sub
        End If

        With Me.sprHistoryResult.ActiveSheet
            ' Row starts at -1 and is raised before each write, so the first order lands on row 0.
            Row = -1
            For Each DtRow As DataRow In DtUse.Rows
                dChAuto = DtRow("ch_auto")
                hYmd = Trim(DtRow("ch_yscode") & String.Empty)
                hSgub = Trim(DtRow("ch_myung") & String.Empty)
                j = CInt(DtRow("ch_dup1"))

                hChamgo = Trim(DtRow("ch_chamgo") & String.Empty)

                hJin = Trim(DtRow("ch_gumymd") & String.Empty)
                hGudan = Trim(DtRow("ch_username") & String.Empty)
                hSutak = Trim(DtRow("ch_sutakchk") & String.Empty)
                hMcodegubun = Trim(DtRow("ch_mcodegubun") & String.Empty)
                hYongb = Trim(DtRow("ch_yongbup") & String.Empty)

                If UCase(Trim(hMcodegubun)) <> "M" Then
                    GsSeek(hYmd, hSgub, "")
                End If

                Row += 1
                .Cells(Row, 0).Value = hYmd
                .Cells(Row, 1).Value = hSgub
                .Cells(Row, 7).Value = hChamgo
                ' A ch_sutakchk of "1" shows 위탁 in column 8 and shades every column of that row
                ' light green.
                If Trim(hSutak) = "1" Then
                    .Cells(Row, 8).Value = "위탁"
                    .Cells(Row, 0, Row, .ColumnCount - 1).BackColor = Color.FromArgb(227, 254, 201)
                Else
                    .Cells(Row, 8).Value = String.Empty
                End If
                ' ch_gumymd is shown through the 0000-00-00 pattern.
                .Cells(Row, 9).Value = (vbFormat(hJin, "0000-00-00"))
                .Cells(Row, 10).Value = hYongb
                .Cells(Row, 12).Value = j
                .Cells(Row, 14).Value = hGudan

                ' M orders are painted orange over columns 0 to 13 and get no result rows. Other
                ' orders call HisInSubDisp, which can move Row forward past the rows it adds.
                If UCase(Trim(hMcodegubun)) = "M" Then
                    .Cells(Row, 0, Row, 13).ForeColor = Color.FromArgb(255, 128, 0)
                Else
                    HisInSubDisp(HKey, dChAuto, j, hYmd, Row, LaTbl)
                End If
            Next
            ' Because Row was advanced ByRef by HisInSubDisp, Row + 1 counts order rows and result
            ' rows together.
            .RowCount = Row + 1
        End With

        DtUse = Nothing

    End Sub

    ''' <summary>
    ''' 전체과거 항목을 선택할 경우 실행
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <remarks></remarks>
    Private Sub HisInspSeek(ByVal Row As Integer)

        Dim TmpKey As New GdKey

        ' A cleared key means any field not set below keeps the value GKeyClear gives it.
        GKeyClear(TmpKey)

        With Me.sprHistory.ActiveSheet
            ' Rebuilds yyyymmdd from the grid's yyyy-mm-dd text by taking characters 1 to 4, 6 to
            ' 7 and 9 to 10, dropping the dashes that HisListLoad added. An empty cell gives an
            ' empty Ymd, and nothing is loaded.
            TmpKey.Ymd = Strings.Left(Trim(.GetText(Row, 0)), 4) + Mid(Trim(.GetText(Row, 0)), 6, 2) + Mid(Trim(.GetText(Row, 0)), 9, 2)

            If Trim(TmpKey.Ymd) <> "" Then
                ' The chart comes from the form-level gKey, not from the grid.
                TmpKey.Chart = gKey.Chart

                ' Only 입원 maps to "1". HisListLoad writes 외래 for every other value, which maps
                ' back to "2".
                If Trim(.GetText(Row, 1)) = "입원" Then
                    TmpKey.Weibgu = "1"
                Else
                    TmpKey.Weibgu = "2"
                End If

                TmpKey.Jinchal = Trim(.GetText(Row, 2))

                Dim TmpResult As String = Trim(.GetText(Row, 3))
                ' Reverses HisListLoad's code-to-label mapping. A label not listed leaves Yuhyung
                ' as GKeyClear set it.
                Select Case TmpResult
                    Case "보험"
                        TmpKey.Yuhyung = "04"
                    Case "의료급여"
                        TmpKey.Yuhyung = "05"
                    Case "일반"
                        TmpKey.Yuhyung = "06"
                    Case "자보"
                        TmpKey.Yuhyung = "07"
                    Case "산재"
                        TmpKey.Yuhyung = "08"
                    Case "보험100%"
                        TmpKey.Yuhyung = "09"
                End Select

                TmpKey.Saup = Trim(.GetText(Row, 4))
                TmpKey.Gubun = Trim(.GetText(Row, 5))
                TmpKey.SebuGubun = Trim(.GetText(Row, 6))
                ' Column 7 holds gd_auto. Text that is not numeric gives 0, which HisInsp then
                ' uses in its ch_gdauto condition.
                If IsNumeric(.GetText(Row, 7)) = True Then
                    TmpKey.gdAuto = CDbl(.GetText(Row, 7))
                Else
                    TmpKey.gdAuto = 0
                End If

                HisInsp(TmpKey)

            End If
        End With
    End Sub

    ''' <summary>
    ''' 과거 세부 항목을 선택했을 경우 뿌려준다.
    ''' </summary>
    ''' <param name="HKey"></param>
    ''' <param name="chAuto"></param>
    ''' <param name="Dup1"></param>
    ''' <param name="ysCode"></param>
    ''' <param name="Row"></param>
    ''' <param name="laTbl">해당년월의 검사항목 테이블</param>
    ''' <remarks></remarks>
    Private Sub HisInSubDisp(ByVal HKey As GdKey, ByVal chAuto As Double, ByVal Dup1 As Integer, ByVal ysCode As String, ByRef Row As Integer, ByVal laTbl As String)

        Dim strSQL As String = String.Empty
        Dim DtIn As DataTable = Nothing
        Dim TmpResult As String = String.Empty

        Dim HKeyInfo As String


        HKeyInfo = Trim(HKey.Saup) & "," _
            & Trim(HKey.Weibgu) & "," _
            & Trim(HKey.Chart) & "," _
            & Trim(HKey.Yuhyung) & "," _
            & Trim(HKey.Jinchal) & "," _
            & Trim(HKey.Ymd) & "," _
            & Trim(HKey.Gubun) & "," _
            & Trim(HKey.SebuGubun) & "," _
            & Dup1

        Try
            ' Reads the results of one order, matched by visit gdAuto and order chAuto, skipping
            ' la_dc '1', in la_dup order.
            strSQL = " SELECT * FROM " & laTbl & " "
            strSQL = strSQL + " WHERE la_gdauto = " & HKey.gdAuto & " "
            strSQL = strSQL & " AND la_chauto = " & chAuto & " "
            strSQL = strSQL + " AND la_dc <> '1' "

            strSQL = strSQL + " ORDER BY la_dup ASC "

            DtIn = My_SELECT(myCon, strSQL, WSREC.DBDir)

        Catch ex As Exception
            ' On error, Row is returned unchanged, so the order row is shown with no results.
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        If DtIn.Rows.Count = 0 Then
            DtIn = Nothing
            Exit Sub
        End If

        ' Row is stepped back because the loop raises it before each write, so the first result
        ' shares the order's own row. For example, an order on row 4 with three results fills rows
        ' 4, 5 and 6. Row comes back as 6, and the caller's next order goes to row 7.
        Row = Row - 1
        With Me.sprHistoryResult.ActiveSheet
            For Each DtRow As DataRow In DtIn.Rows
                Dim dup As Integer = DtRow("la_dup")
                Dim subcode As String = Trim(DtRow("la_subcode") & String.Empty)
                Dim submyung As String = Trim(DtRow("la_submyung") & String.Empty)
                Dim jungsang As String = Trim(DtRow("la_jungsang") & String.Empty)
                Dim values As String = Trim(DtRow("la_values") & String.Empty)
                Dim danwi As String = Trim(DtRow("la_danwi") & String.Empty)
                Dim sampletype As String = Trim(DtRow("la_sampletype") & String.Empty)
                Dim abnormal As String = Trim(DtRow("la_abnormal") & String.Empty)

                Dim etc5 As String = Trim(DtRow("la_etc5") & String.Empty)
                Dim arrow As String = String.Empty

                ' For numeric values, abnormal is worked out again from the normal ranges of
                ' ysCode, subcode and etc5, using the form-level gKey age and sex rather than
                ' HKey. Non-numeric values keep the stored la_abnormal, and arrow stays empty.
                Dim rec As LaRec = normalRangeCheck(ysCode, subcode, etc5)
                If IsNumeric(values) = True Then
                    abnormal = abNormalCheck(gKey.Nai, gKey.Sex, values, rec.maleHigh, rec.maleLow, rec.femaleHigh, rec.femaleLow, rec.childHigh, rec.childLow, arrow)
                End If

                Row = Row + 1
                .Cells(Row, 2).Value = submyung
                .Cells(Row, 3).Value = sampletype
                .Cells(Row, 4).Value = values
                ' An abnormal "1" colors the value red for ▲ and blue for ▼. Any other arrow,
                ' including an empty one, also gives red.
                If Trim(abnormal) = "1" Then
                    Select Case Trim(arrow)
                        Case "▲"
                            .Cells(Row, 4).ForeColor = Color.Red
                        Case "▼"
                            .Cells(Row, 4).ForeColor = Color.Blue
                        Case Else
                            .Cells(Row, 4).ForeColor = Color.Red
                    End Select
                End If

                .Cells(Row, 5).Value = jungsang
                .Cells(Row, 6).Value = danwi

                .Cells(Row, 11).Value = subcode
                ' Dup1 is written to column 12 again on the shared first row, with the same value
                ' the caller wrote there.
                .Cells(Row, 12).Value = Dup1
                .Cells(Row, 13).Value = dup

                ' The height is fitted only after every cell of the row is filled, so it matches
                ' the final content.
                .SetRowHeight(Row, CInt(.GetPreferredRowHeight(Row)))
            Next
        End With

        DtIn = Nothing

    End Sub

    ''' <summary>
    ''' Acts on sprResult, not on the history grids. The preferred height is limited by Clamp to
    ''' between 0 and 300, so one long cell cannot make a row taller than 300.
    ''' </summary>
    Private Sub SetPreferredRowHeightInResult(ByVal row As Integer)
        Dim sheet As FarPoint.Win.Spread.SheetView = sprResult.ActiveSheet
        sheet.Rows(row).Height = Clamp(Of Single)(sheet.GetPreferredRowHeight(row, False, False), 0.0F, 300.0F)
    End Sub

    ''' <summary>
    ''' 과거 기본정보 리스트 로딩
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function HisListLoad(ByVal gKey As GdKey) As Boolean

        Dim strSQL As String = String.Empty
        Dim DtUse As DataTable = Nothing

        Dim hSaup As String
        Dim hYmd As String
        Dim hJin As String
        Dim hGudan As String
        Dim hYuh As String
        Dim hGubun As String
        Dim hSgub As String
        Dim dAuto As Double
        Dim Row As Integer = -1

        Me.sprHistory.ActiveSheet.RowCount = 99999

        Try
            ' Lists confirmed visits (gd_chk '1', gd_dc not '1') of this chart and gubun, newest
            ' date first, then by saup and time. DISTINCT applies to the columns selected.
            strSQL = " SELECT DISTINCT gd_auto, gd_ymd, gd_saup, gd_weibgu, gd_jinchal, gd_yuhyung, gd_gubun, gd_sebugubun, gd_time FROM gd03 "
            ' gKey here is the parameter, which hides the form-level gKey that HisInspSeek and
            ' HisInSubDisp read.
            strSQL = strSQL + " WHERE gd_chart = '" & MySqlHelper.EscapeString(If(gKey.Chart, String.Empty)) & "' "
            strSQL = strSQL + " AND gd_gubun = '" & MySqlHelper.EscapeString(If(gKey.Gubun, String.Empty)) & "' "

            strSQL = strSQL + " AND gd_chk = '1' "
            strSQL = strSQL + " AND gd_dc <> '1' "

            strSQL = strSQL + " ORDER BY gd_ymd DESC, gd_saup ASC, gd_time ASC "

            DtUse = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Me.sprHistory.ActiveSheet.RowCount = 0
            Return False
        End Try

        ' With no visits, both grids are emptied and False is returned. On a query error only
        ' sprHistory is cleared. True means at least one row was written.
        If DtUse.Rows.Count = 0 Then
            sprHistory.ActiveSheet.RowCount = 0
            sprHistoryResult.ActiveSheet.RowCount = 0
            DtUse = Nothing
            Return False
        End If

        With Me.sprHistory.ActiveSheet
            For Each DtRow As DataRow In DtUse.Rows

                dAuto = DtRow("gd_auto")
                hSaup = Trim(DtRow("gd_saup") & String.Empty)
                hYmd = Trim(DtRow("gd_ymd") & String.Empty)
                hJin = Trim(DtRow("gd_weibgu") & String.Empty)
                hGudan = Trim(DtRow("gd_jinchal") & String.Empty)
                hYuh = Trim(DtRow("gd_yuhyung") & String.Empty)
                hGubun = Trim(DtRow("gd_gubun") & String.Empty)
                hSgub = Trim(DtRow("gd_sebugubun") & String.Empty)

                Row = Row + 1
                ' The stored yyyymmdd is shown as yyyy-mm-dd, and HisInspSeek depends on this
                ' layout when it reads the character positions back.
                .Cells(Row, 0).Value = (vbFormat(hYmd, "0000-00-00"))

                If Trim(hJin) = "1" Then
                    .Cells(Row, 1).Value = "입원"
                Else
                    .Cells(Row, 1).Value = "외래"
                End If

                .Cells(Row, 2).Value = hGudan
                ' The labels written here are the same set HisInspSeek turns back into Yuhyung
                ' codes.
                Select Case Trim(hYuh)
                    Case "04"
                        .Cells(Row, 3).Value = "보험"
                    Case "05"
                        .Cells(Row, 3).Value = "의료급여"
                    Case "06"
                        .Cells(Row, 3).Value = "일반"
                    Case "07"
                        .Cells(Row, 3).Value = "자보"
                    Case "08"
                        .Cells(Row, 3).Value = "산재"
                    Case "09"
                        .Cells(Row, 3).Value = "보험100%"
                End Select

                .Cells(Row, 4).Value = hSaup
                .Cells(Row, 5).Value = hGubun
                .Cells(Row, 6).Value = hSgub
                ' gd_auto is kept in column 7 so that HisInspSeek can rebuild the key from it.
                .Cells(Row, 7).Value = dAuto
            Next
            .RowCount = Row + 1
        End With

        DtUse = Nothing

        Return True

    End Function


End Class
