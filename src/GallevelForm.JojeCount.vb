' Gathers drug dispensing lines for a date range into the working table named by TblName, then
' lists them on the fifth sheet of sprList. JojeAdd sets the order of work. JogunSearch fills the
' JogunRecord filter. JojeCount reads pham headers and their yearly phamsub detail tables and
' writes one REPLACE row per matching detail line. DataDisplayJoje reads that table back, grouped
' and summed, into the grid with a total row and per-code summaries. Long loops call DoEvents(50)
' and stop through CancelEvent when it returns False, while Bar and Bar1 show progress.
Imports cspCalculateStructure.Jahango
Imports cspModCommon.modCommon
Imports cspModComRecord.ComRecord
Imports cspModComSpread.ComSpread
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread

Imports MySql.Data.MySqlClient
Imports System.Data.OleDb


Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal. Nothing becomes an empty
    ''' string, so callers never concatenate a null. It adds no quotes; each caller writes them
    ''' around the result.
    ''' </summary>
    Private Shared Function SqlStr(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' 불합 건 찾아 증투약 건수 조제
    ''' </summary>
    ''' <param name="joR"></param>
    Private Sub JojeCount(joR As JogunRecord)

        ' Works on two levels: each pham header whose pham_jojeymd lies in joR.Symd..joR.Eymd is
        ' matched to its detail lines, and every detail line that passes the filters becomes one
        ' row in TblName. Bar tracks headers and Bar1 tracks the detail lines of the current
        ' table. A cancel from DoEvents leaves the rows written so far in place.
        Dim SQL As String

        Dim dt As DataTable = Nothing
        Dim pham_symd As String         '// 투약시작일
        Dim pham_eymd As String         '// 투약종료일
        Dim pham_auto As Double         '// 처방내역 참조번호
        Dim i As Integer
        Dim tbl As String

        Dim jojeYmd As String
        Dim sGubun As String
        Dim ngubun As String
        Dim ilsu As String
        Dim jin_auto As String

        Dim YsCodes As List(Of String)

        '// 대상 약품 리스트
        YsCodes = New List(Of String)
        ' Drug codes come from column 0 of the first CodeGrid sheet, and blank cells are skipped.
        ' An empty list later means no drug-code filter at all, not zero matches.
        With CodeGrid.Sheets(0)
            For ix As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim code As String = Trim(.Cells(ix, 0).Value)
                If code <> "" Then
                    YsCodes.Add(code)
                End If
            Next
        End With

        '// 조제일 기간 내 처방 대상
        SQL = " SELECT * FROM pham "
        ' Dates are compared as strings, so the inclusive range holds only while both sides share
        ' the same fixed-width digit form.
        SQL = SQL & " WHERE pham_jojeymd >='" & SqlStr(joR.Symd) & "' "
        SQL = SQL & " AND pham_jojeymd <= '" & SqlStr(joR.Eymd) & "' "
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            Bar.Visible = True
            Bar1.Visible = True
            Bar.Value = 0
            Dim maxRow As Long = dt.Rows.Count
            Dim nowRow As Long = 0

            For Each dr As DataRow In dt.Rows
                If DoEvents(50) = False Then
                    CancelEvent()
                    dt = Nothing
                    Exit Sub
                End If
                ' pham_auto is a Double and is later written unquoted into the detail query, so a
                ' blank or non-numeric value fails the conversion here.
                pham_auto = Trim(dr.Item("pham_auto") & "")
                pham_symd = Trim(dr.Item("pham_symd") & "")                        '// 투약시작일
                pham_eymd = Trim(dr.Item("pham_eymd") & "")


                ' Detail lines are split across per-year tables. The loop reads the table for the
                ' start year Y, then phamsub(Y+1), so a course running into the next year is
                ' covered. If the table for Y is missing, Exit For also skips Y+1.
                For i = Strings.Left(pham_symd, 4) To Strings.Left(pham_symd, 4) + 1
                    '// 처방내역 테이블별 증투약 작성
                    tbl = "phamsub" & i
                    If TableExist(myCon, "pham", WSREC.DBDir, tbl, False) = False Then Exit For

                    SQL = " SELECT * FROM " & tbl
                    SQL = SQL & " WHERE pl_phamauto = " & pham_auto
                    SQL = SQL & " AND  pl_saup = '" & SqlStr(joR.Saup) & "' "
                    SQL = SQL & " AND (pl_ymd >= '" & SqlStr(pham_symd) & "' "
                    SQL = SQL & "   OR pl_ymd <='" & SqlStr(pham_eymd) & "') "
                    ' ifnull maps a NULL pl_chk to '0', so those rows pass instead of dropping out
                    ' through SQL's null comparison.
                    SQL = SQL & " AND ifnull(pl_chk,'0') <> '1' "
                    '// 삭제된 건 제외
                    SQL = SQL & " AND pl_chetc7 <> '2' "
                    '// 수가-----------------------------
                    If Trim(joR.SBs) <> "000" Then
                        ' "000" in joR.SBs means no fee-code filter. Otherwise the first three
                        ' characters of pl_bscode must fall between joR.SBs and joR.EBs inclusive,
                        ' compared as text.
                        SQL = SQL & " AND ( Left(pl_bscode,3) >= '" & SqlStr(Trim(joR.SBs)) & "' "
                        SQL = SQL & " AND LEFT(pl_bscode,3) <= '" & SqlStr(Trim(joR.EBs)) & "' "
                        SQL = SQL & " )"
                    End If
                    '//-----------------------------------
                    '// 소속그룹
                    If Trim(joR.Jinchal) <> "00" Then
                        ' "00" keeps every group; any other value must equal pl_jinchal exactly.
                        SQL = SQL & " AND pl_jinchal = '" & SqlStr(joR.Jinchal) & "' "
                    End If
                    '// 대상 약품
                    If YsCodes.Count > 0 Then
                        ' Each code is escaped separately and joined with "','", so codes A and B
                        ' produce IN ('A','B').
                        SQL = SQL & " AND pl_yscode IN ('" & Join(YsCodes.ConvertAll(Function(c) SqlStr(c)).ToArray, "','") & "') "
                    End If
                    '// 외래, 입원
                    If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
                        ' Only "1" or "2" narrows the result to one of the two values; any other
                        ' Weibgu keeps both. The value goes in unescaped, which is reached only
                        ' when it is one of those two literals.
                        SQL = SQL & " AND pl_weibgu = '" & joR.Weibgu & "' "
                    End If
                    SQL = SQL & " AND pl_del <> 'D' "

                    Dim dt2 As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                    If dt2.Rows.Count > 0 Then
                        Bar1.Value = 0
                        Dim maxRow2 As Long = dt2.Rows.Count
                        Dim nowRow2 As Long = 0

                        For Each dr2 As DataRow In dt2.Rows
                            If DoEvents(50) = False Then
                                CancelEvent()
                                dt = Nothing
                                dt2 = Nothing
                                Exit Sub
                            End If
                            '// 구분
                            ngubun = Trim(dr2.Item("pl_weibgu") & "")
                            '// 약품 코드
                            sGubun = Trim(dr2.Item("pl_yscode") & "")
                            '// 투약일
                            jojeYmd = Trim(dr2.Item("pl_ymd") & "")
                            '// 대체여부 체크
                            sGubun = yCodeSeek(sGubun, jojeYmd, "", "", "")
                            '// 증/퇴 체크 증,퇴원일자
                            jin_auto = ""
                            '//입원
                            If Trim(dr2.Item("pl_gubun") & "") = "2" Or Trim(dr2.Item("pl_gubun") & "") = "4" Then
                                ' For pl_gubun 2 or 4 the date in pl_dcjojeymd is used. Otherwise,
                                ' or when that date is blank, the parent header's pham_jojeymd is
                                ' used, and the result becomes rech_ymd.
                                jin_auto = Trim(dr2.Item("pl_dcjojeymd") & "")
                            End If
                            '// 증퇴원일자가 없으면 불합원처방 증투약 처방
                            If Trim(jin_auto) = "" Then
                                jin_auto = Trim(dr.Item("pham_jojeymd") & "")
                            End If
                            '// 처방수량
                            ilsu = Trim(dr2.Item("pl_ilto") & "")
                            ' With chkAmp checked, the quantity becomes a whole number through
                            ' Visual Basic's banker's rounding, and zero is raised to 1. So "0.3"
                            ' becomes 1 and "2.5" becomes 2. Unchecked, the raw text is written
                            ' unquoted as rech_ilto.
                            If chkAmp.Checked = True Then
                                ilsu = CType(ilsu, Integer)
                                If ilsu = 0 Then
                                    ilsu = 1
                                End If
                            End If

                            '// rech 테이블 insert
                            SQL = "  REPLACE INTO " & TblName & " ( "
                            ' REPLACE INTO first deletes any row that shares a primary or unique
                            ' key with the new one. Rerunning the same range therefore overwrites
                            ' such rows instead of duplicating them, provided TblName has such a
                            ' key.
                            SQL = SQL & " rech_saup  , rech_weibgu , rech_jinchal, rech_ymd   , rech_chart, "
                            SQL = SQL & " rech_suname, rech_yuhyung, rech_prn    , rech_yscode, rech_dup, "
                            SQL = SQL & " rech_bscode, rech_myung  , rech_chk    , rech_ilto  , rech_chongto, "
                            SQL = SQL & " rech_hcode , rech_yongbup, rech_chamgo , rech_dc    , rech_etc1, "
                            SQL = SQL & " rech_etc2  , rech_etc3   , rech_etc4   , rech_etc5  , rech_etc6, "
                            SQL = SQL & " rech_etc7  , rech_etc8 "
                            SQL = SQL & " ) VALUES ( "
                            SQL = SQL & " '" & SqlStr(joR.Saup) & "', '" & SqlStr(ngubun) & "', '" & SqlStr(Trim(dr2.Item("pl_jinchal") & "")) & "',  '" & SqlStr(jin_auto) & "', '" & SqlStr(Trim(dr2.Item("pl_chart") & "")) & "' , "
                            ' rech_prn is always '1', and rech_dup carries the detail row's
                            ' pl_auto unquoted.
                            SQL = SQL & " '" & SqlStr(Trim(dr2.Item("pl_suname") & "")) & "' ,'" & SqlStr(Trim(dr2.Item("pl_yuhyung") & "")) & "' ,  '1', '" & SqlStr(Trim(dr2.Item("pl_yscode") & "")) & "', " & Trim(dr2.Item("pl_auto") & "") & ", "
                            SQL = SQL & " '" & SqlStr(Trim(dr2.Item("pl_bscode") & "")) & "', '" & SqlStr(Trim(dr2.Item("pl_ysmyung") & "")) & "', ' ',  " & ilsu & ",  " & Trim(dr2.Item("pl_chongto") & "") & ", "
                            ' rech_etc1 receives the code that yCodeSeek returns for the line's
                            ' drug and date. DataDisplayJoje later groups and summarizes by this
                            ' value.
                            SQL = SQL & " " & Trim(dr2.Item("pl_chongto") & "") & ", '" & SqlStr(Trim(dr2.Item("pl_hcode") & "")) & "', ' ',  '" & SqlStr(Trim(dr2.Item("pl_dc") & "")) & "', '" & SqlStr(sGubun) & "', "
                            ' Val turns pl_gubun and pl_dcgubun into numbers before quoting, so
                            ' "02" is stored as '2' and a blank as '0'. DataDisplayJoje classifies
                            ' lines by rech_etc3 and filters by rech_etc4 in this form.
                            SQL = SQL & "  '" & SqlStr(Trim(dr2.Item("pl_ymd") & "")) & "', '" & Val(Trim(dr2.Item("pl_gubun") & "")) & "', '" & Val(Trim(dr2.Item("pl_dcgubun") & "")) & "', ' ', ' ', ' ', ' ' ) "
                            My_EXECUTE(myCon, SQL, "test")

                            '// Bar
                            nowRow2 += 1
                            ' The percentage is computed as a Double and converted on assignment;
                            ' for example, 3 of 8 lines gives 37.5.
                            Bar1.Value = nowRow2 / maxRow2 * 100
                        Next

                        dt2 = Nothing
                    End If
                Next

                '// Bar
                nowRow += 1
                Bar.Value = nowRow / maxRow * 100
            Next
        End If
        dt = Nothing
        ' The bars are hidden only on normal completion, because the cancel paths above return
        ' before reaching this.
        Bar.Visible = False
        Bar1.Visible = False
    End Sub

    ''' <summary>
    ''' 조제건수
    ''' </summary>
    ''' <param name="joR"></param>
    Private Sub DataDisplayJoje(joR As JogunRecord)

        ' Builds the fifth sprList sheet from TblName in two passes. The first lists detail rows
        ' grouped by date, chart and code; the second calls SumDisplay per rech_etc1 group. Only
        ' rows whose drug passes HyangCheck are shown or summed. Any exception is logged through
        ' ErrLog2, and the bar is hidden afterwards.
        Dim rr As rechRecord = Nothing

        Dim SQL As String
        Dim dt As DataTable = Nothing

        Dim row As Integer
        Dim maxRow As Integer
        Dim ix As Integer
        Dim dr As DataRow
        Dim gubun As String
        '// 처방 내역리스트 탭 스프레드 표시
        Dim jcode As String = ""
        Dim bscode As String = ""
        Dim jchart As String = ""
        ' sumNum totals every displayed quantity. sumGabae, sumJaego and sumDC split that total by
        ' return, disposal, and DC or unlabelled lines.
        Dim sumNum As Double = 0.0
        Dim sumJaego As Double = 0.0
        Dim sumGabae As Double = 0.0
        Dim sumDC As Double = 0.0
        Dim pSpr As SheetView
        Dim cSpr As SheetView
        '// 조제건수 스프레드 클리어
        sprList.Sheets(4).RowCount = 0
        SprColWidth(sprList, 4, {9, 7, 8, 4, 4, 3, 8, 48.5, 8})

        Try

            ' Rows with rech_etc4 or rech_etc3 equal to '1' are left out. somo sums rech_ilto
            ' times rech_chongto within each group, so rows of 2 × 1.5 and 1 × 3 give 6.
            SQL = " SELECT rech_ymd, rech_etc2, rech_chart, rech_suname, rech_bscode, rech_yuhyung, rech_hcode, rech_etc1, rech_yscode, rech_myung, rech_etc3, SUM(rech_ilto * rech_chongto) AS somo, rech_dc FROM  " & TblName
            SQL = SQL & " WHERE rech_saup = '" & SqlStr(joR.Saup) & "' "
            SQL = SQL & " AND rech_etc4 <> '1' "
            SQL = SQL & " AND rech_etc3 <>'1' "
            '// 삭제건 제외
            SQL = SQL & " GROUP BY  rech_chart, rech_yscode, rech_bscode, rech_yuhyung, rech_hcode, rech_etc1, rech_ymd, rech_etc4, rech_etc3 "
            SQL = SQL & " ORDER BY rech_ymd ASC, rech_chart ASC, rech_etc2 ASC, rech_yscode ASC, rech_bscode ASC, rech_yuhyung ASC, rech_hcode ASC, rech_etc1 ASC "
            dt = My_SELECT(myCon, SQL, "test")

            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            Bar.Visible = True
            pSpr = sprList.Sheets(4)
            Bar.Value = 0

            maxRow = dt.Rows.Count
            ' RowCount starts at the full result size, but only rows that pass HyangCheck take a
            ' line.
            pSpr.RowCount = maxRow

            ix = 0
            row = -1

            For Each dr In dt.Rows
                If DoEvents(50) = False Then
                    CancelEvent()
                    dt = Nothing
                    Exit Sub
                End If

                rr.Ymd = Trim(dr.Item("rech_ymd") & "")
                rr.Etc2 = Trim(dr.Item("rech_etc2") & "")
                rr.Chart = Trim(dr.Item("rech_chart") & "")
                rr.SuName = Trim(dr.Item("rech_suname") & "")
                rr.BsCode = Trim(dr.Item("rech_bscode") & "")
                rr.Yuhyung = Trim(dr.Item("rech_yuhyung") & "")
                rr.hCode = Trim(dr.Item("rech_hcode") & "")
                rr.Etc1 = Trim(dr.Item("rech_etc1") & "")
                rr.YsCode = Trim(dr.Item("rech_yscode") & "")
                rr.Myung = Trim(dr.Item("rech_myung") & "")
                rr.Etc3 = Trim(dr.Item("rech_etc3") & "")
                rr.Somo = dr.Item("somo")
                rr.DC = Trim(dr.Item("rech_dc") & "")

                rr.BsCode = Strings.Left(rr.BsCode, 3)
                '// 구분
                If HyangCheck(rr.YsCode, "") Then
                    If rr.DC = "1" Then
                        Select Case rr.Etc3
                            Case "2", "4"
                                gubun = "반품"
                            Case "3", "5"
                                gubun = "폐기"
                            Case Else
                                gubun = "대기"
                        End Select
                    Else
                        Select Case rr.Etc3
                            Case "2"
                                gubun = "반품"
                            Case "3"
                                gubun = "폐기"
                            Case Else
                                gubun = ""
                        End Select
                    End If

                    row += 1
                    '// pSpr 날짜
                    If Trim(jcode) & Trim(jchart) <> rr.Ymd & rr.Chart Then
                        '// 날짜가 변경되면
                        If Trim(jcode) <> rr.Ymd Then
                            ' Val drops separators and Format inserts hyphens, so an eight-digit
                            ' value shows as four, two and two digits joined by hyphens.
                            pSpr.Cells(row, 0).Value = Format(Val(rr.Ymd), "0000-00-00")
                        End If
                        pSpr.Cells(row, 1).Value = rr.Chart
                        pSpr.Cells(row, 2).Value = rr.SuName
                        pSpr.Cells(row, 3).Value = rr.Yuhyung

                        jcode = rr.Ymd
                        jchart = rr.Chart
                    End If

                    ' The three-character fee prefix is shown only when it differs from the last
                    ' one shown, independent of the date-chart grouping.
                    If Trim(bscode) <> rr.BsCode Then
                        pSpr.Cells(row, 4).Value = rr.BsCode
                        bscode = rr.BsCode
                    End If

                    '// pSpr 행 표시
                    Select Case gubun
                        ' Returns and waiting lines are red, disposals blue and unlabelled lines
                        ' black, from column 1 to the last column. Waiting lines display "DC".
                        Case "반품"
                            pSpr.Cells(row, 5).Value = gubun
                            pSpr.Cells(row, 1, row, pSpr.ColumnCount - 1).ForeColor = Color.Red
                            sumGabae += rr.Somo
                        Case "폐기"
                            pSpr.Cells(row, 5).Value = gubun
                            pSpr.Cells(row, 1, row, pSpr.ColumnCount - 1).ForeColor = Color.Blue
                            sumJaego += rr.Somo
                        Case "대기"
                            pSpr.Cells(row, 5).Value = "DC"
                            pSpr.Cells(row, 1, row, pSpr.ColumnCount - 1).ForeColor = Color.Red
                            sumDC += rr.Somo
                        Case ""
                            pSpr.Cells(row, 5).Value = ""
                            pSpr.Cells(row, 1, row, pSpr.ColumnCount - 1).ForeColor = Color.Black
                            sumDC += rr.Somo
                    End Select

                    pSpr.Cells(row, 6).Value = rr.Etc1
                    pSpr.Cells(row, 7).Value = rr.Myung
                    ' "#,##0.0###" keeps one to four decimals, so 1234.5 shows as 1,234.5 and 2 as
                    ' 2.0.
                    pSpr.Cells(row, 8).Value = Format(rr.Somo, "#,##0.0###")

                    sumNum += rr.Somo
                End If

                ix += 1
                Bar.Value = Int(ix / maxRow * 100)
            Next
            dt = Nothing

            ' The second pass groups only by rech_etc1, with the same exclusions. Each group whose
            ' drug passes HyangCheck triggers SumDisplay for modes "1" and "2".
            SQL = " SELECT rech_ymd,  rech_etc1, rech_yscode, rech_myung, SUM(rech_ilto * rech_chongto) AS somo, rech_dc,  rech_etc3, rech_etc4 FROM  " & TblName
            SQL = SQL & " WHERE rech_saup = '" & SqlStr(joR.Saup) & "' "
            SQL = SQL & " AND rech_etc4 <> '1' "
            SQL = SQL & " AND rech_etc3 <>'1' "
            SQL = SQL & " GROUP BY  rech_etc1"
            SQL = SQL & " ORDER BY  rech_etc1 ASC, rech_dc, rech_etc4 "
            dt = My_SELECT(myCon, SQL, "test")

            ' If this query is empty, the method exits before the total row is added and before
            ' the bar is hidden.
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            cSpr = sprList.Sheets(4)
            ' The total row goes just below the last displayed line. Setting RowCount to row + 1
            ' creates it and drops the unused rows allocated from the first result size.
            row += 1
            cSpr.RowCount = row + 1
            '// cSpr
            cSpr.Cells(row, 0).Value = "합 계 =====>"
            cSpr.Cells(row, 8).Value = Format(sumNum, "#,##0.0###")
            ' SumColor styles the total row, which holds the label in column 0 and the total of
            ' all displayed quantities in column 8.
            SumColor(sprList.Sheets(4), row)

            For Each dr In dt.Rows
                If DoEvents(50) = False Then
                    CancelEvent()
                    dt = Nothing
                    Exit Sub
                End If

                rr.Ymd = Trim(dr.Item("rech_ymd") & "")
                rr.Etc1 = Trim(dr.Item("rech_etc1") & "")
                rr.YsCode = Trim(dr.Item("rech_yscode") & "")
                rr.Myung = Trim(dr.Item("rech_myung") & "")
                rr.Somo = dr.Item("somo")
                rr.DC = Trim(dr.Item("rech_dc") & "")
                rr.Etc3 = Trim(dr.Item("rech_etc3") & "")
                rr.Etc4 = Trim(dr.Item("rech_etc4") & "")


                If HyangCheck(rr.YsCode, "") Then
                    SumDisplay("1", joR.Saup, joR.Weibgu, rr.Etc1, rr.DC)
                    SumDisplay("2", joR.Saup, joR.Weibgu, rr.Etc1, rr.DC)
                End If

                Bar.Value = Int(ix / maxRow * 100)
            Next
            dt = Nothing
            pSpr = Nothing
        Catch ee As Exception
            dt = Nothing
            ErrLog2(ee.ToString, True)
        End Try

        Bar.Visible = False
    End Sub

    ''' <summary>
    ''' 조건에 맞는 증투약 건수 조제
    ''' </summary>
    Private Sub JojeAdd()
        ' Nothing runs unless JogunSearch succeeds. Controls stay disabled while JojeCount fills
        ' TblName and DataDisplayJoje reads it back, so the two calls must keep this order.
        ' DataDisplayJoje runs even after JojeCount is cancelled and shows whatever rows were
        ' written.
        Dim joR As JogunRecord

        joR = Nothing
        If JogunSearch(joR, False) = False Then Exit Sub
        EnabledSetting(False, 1)

        '//불합 건에 대한 증투약 건
        Call JojeCount(joR)
        '//조제건수 화면 display
        Call DataDisplayJoje(joR)
        EnabledSetting(True, 1)
    End Sub

    ''' <summary>
    ''' Both ward combos share this Enter handler, which passes the combo that raised the event to
    ''' ComboSet.
    ''' </summary>
    Private Sub cmbBs_Enter(sender As Object, e As EventArgs) Handles EndWardCombo.Enter,
        StartWardCombo.Enter
        ComboSet(sender)
    End Sub

End Class
