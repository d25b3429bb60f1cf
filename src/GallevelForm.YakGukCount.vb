Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspCalculateStructure.modCalculate
Imports cspCalculateStructure.modCalculateEtc

Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Collects dispensing lines for the conditions in joR into the temp table TblName, which must
    ''' already exist. It runs one header query on the gd table, then one or two detail queries per
    ''' header row. Each detail query's lines go to the temp table as one multi-row REPLACE. A
    ''' cancel seen through DoEvents(50) calls CancelEvent and returns at once. Rows already written
    ''' for earlier headers stay in the temp table.
    ''' </summary>
    Private Sub YakGukGallevelCount(ByVal joR As JogunRecord)
        Dim b As Long
        Dim GD As New GdStruct
        Dim Ds As DataTable = Nothing
        Dim Ds1 As DataTable

        Dim strQuery As String
        Dim S_Bscode As String = ""
        Dim Bscode As String
        Dim YCode As String
        Dim strWeibgu As String

        Dim Dup As Integer
        Dim Dup1 As Integer
        Dim Myung As String
        Dim Ilto As Double
        Dim Chongto As Long
        Dim HCode As String = ""
        Dim MCode As String = ""
        Dim Dc As String

        Dim Process As String
        Dim Spec As String

        Dim strY_Gubun As String
        Dim strC_Gubun As String

        strY_Gubun = ""
        strC_Gubun = ""

        ' Codes come from column 0 of CodeGrid, with blank cells skipped. Backslashes and single
        ' quotes are doubled so each code can sit inside a quoted SQL literal. An empty list means
        ' no code filter, which is how 전체조회 turns a query into a full one.
        Dim Filter_Dc As New List(Of String)
        Dim spr3 As SheetView = CodeGrid.Sheets(0)
        With spr3
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data) Step 1
                Dim sCode As String = Trim(.Cells(i, 0).Value)
                If sCode <> "" Then Filter_Dc.Add(Replace(Replace(sCode, "\", "\\"), "'", "''"))
            Next
        End With
        spr3 = Nothing
        ' DISTINCT keeps one row per header even though the detail tables are read separately for
        ' each row.
        strQuery = " SELECT DISTINCT gd_auto, gd_chart, gd_suname, gd_jinchal, gd_yuhyung, gd_ymd, gd_weibgu "

        ' The bscode column is the bsh_bscode of the latest bsh row for the chart dated on or
        ' before the visit. It is left out when Weibgu is "2", so S_Bscode then stays "" for every
        ' row.
        If joR.Weibgu <> "2" Then
            strQuery += " , " &
                        "(SELECT bsh_bscode FROM " & modCommon.WSREC.DBDir & ".bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1) bscode "
        End If

        ' The header table name is built from Gubun, e.g. Gubun "01" reads gd01.
        strQuery += " FROM gd" & joR.Gubun & " "
        strQuery += " WHERE gd_saup = '" & joR.Saup & "'  "

        ' Any Weibgu other than "1" or "2" leaves both kinds of row in the result.
        If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
            strQuery += " AND gd_weibgu = '" & joR.Weibgu & "'  "
        End If

        ' "00" stands for every Jinchal, so no filter is added.
        If Trim(joR.Jinchal) <> "00" Then
            strQuery += " AND gd_jinchal = '" & joR.Jinchal & "' "
        End If

        ' Both bounds are inclusive string comparisons, so Symd and Eymd must use the same text
        ' format as gd_ymd.
        strQuery += " AND gd_ymd >= '" & joR.Symd & "' "
        strQuery += " AND gd_ymd <= '" & joR.Eymd & "' "

        ' The ward range is checked only for Weibgu "1" rows, on the first three characters of
        ' bscode. Rows of any other Weibgu always pass, and "000" turns the check off. Example:
        ' SBs "101" and EBs "105" keep a bscode "10312", because "103" lies in range.
        If Trim(joR.SBs) <> "000" Then
            strQuery += $"HAVING ((gd_weibgu = '1' AND LEFT(bscode, 3) >= '{joR.SBs}' AND LEFT(bscode ,3) <= '{joR.EBs}') OR gd_weibgu <> '1') "
        End If

        strQuery += " ORDER BY gd_ymd ASC "

        ' With no header rows the method returns before the progress bars are shown.
        Ds = modCommon.My_SELECT(myCon, strQuery, modCommon.WSREC.DBDir)
        If Ds.Rows.Count = 0 Then
            Ds = Nothing
            Exit Sub
        End If

        Bar.Visible = True
        Bar1.Visible = True

        Bar.Value = 0

        ' c is the divisor for the percentage set at the end of each pass.
        Dim c As Long = Ds.Rows.Count

        For Each rRow As DataRow In Ds.Rows
            ' The DoEvents counter is shared with both inner loops, so messages are pumped once
            ' every 50 checks across all three loops.
            If DoEvents(50) = False Then
                CancelEvent()
                Ds = Nothing
                Exit Sub
            End If
            b += 1

            strWeibgu = Trim(rRow("gd_weibgu") & "")
            GD.Chart = Trim(rRow("gd_chart") & "")
            GD.Suname = Trim(rRow("gd_suname") & "")
            GD.Yuhyung = Trim(rRow("gd_yuhyung") & "")
            GD.Jinchal = Trim(rRow("gd_jinchal") & "")
            GD.Ymd = Trim(rRow("gd_ymd") & "")
            GD.Auto = CDbl(rRow("gd_auto"))
            If joR.Weibgu <> "2" Then S_Bscode = Trim(rRow("bscode") & "")

            ' strC_Gubun holds the last header date seen. strY_Gubun, the monthly detail table, is
            ' rebuilt only when the first six characters of the date change. It is "ch" followed
            ' by those six characters. The ascending date order keeps this to one change per new
            ' prefix.
            If Trim(strC_Gubun) <> Trim(GD.Ymd) Then
                If Strings.Left(strC_Gubun, 6) <> Strings.Left(GD.Ymd, 6) Then
                    strY_Gubun = "ch" & Strings.Left(GD.Ymd, 6)
                End If
                strC_Gubun = Trim(GD.Ymd)
            End If

            ' This extra odr read happens only for Gubun "01", Weibgu "1" rows and a Prn other
            ' than "2". Its lines are stored with rech_prn '1'. The ch lines read below for the
            ' same header are stored with '0'.
            If Trim(joR.Gubun) = "01" And strWeibgu = "1" And Trim(joR.Prn) <> "2" Then
                Bar1.Value = 0

                '약국처방전
                strQuery = " SELECT or_code, or_myung, or_dup, or_chongto, or_hcode, or_mcode, or_dc, "

                ' With chkAmp checked, each daily amount is rounded up, e.g. 0.5 becomes 1.
                If chkAmp.Checked = True Then
                    strQuery += " CEILING(or_ilto) AS ch_ilto "
                Else
                    strQuery += " or_ilto AS ch_ilto "
                End If
                ' ycode is the jk_ycode of the latest jk row for the code dated on or before the
                ' order date.
                strQuery += ",(SELECT jk_ycode FROM jk WHERE jk_code = or_code AND jk_ymd <= or_ymd ORDER BY jk_ymd DESC LIMIT 1) ycode "

                strQuery += " FROM odr "

                strQuery += " WHERE or_saup = '" & joR.Saup & "' "
                strQuery += " AND or_chart = '" & SqlText(GD.Chart) & "' "
                strQuery += " AND or_ymd = '" & SqlText(GD.Ymd) & "' "
                strQuery += " AND or_gubun = 'D' "

                ' Every entry was escaped when Filter_Dc was built, so they are joined directly
                ' into the IN list.
                If Filter_Dc.Count > 0 Then
                    strQuery += " AND or_code IN ('" & Join(Filter_Dc.ToArray(), "','") & "') "
                End If

                strQuery += " ORDER BY or_dup ASC "

                Ds1 = modCommon.My_SELECT(myCon, strQuery, modCommon.WSREC.DBDir)
                If Ds1.Rows.Count > 0 Then
                    Dim c1 As Long = Ds1.Rows.Count
                    Dim b1 As Long = 0
                    Dim Query1 As String
                    Dim rChld As List(Of String)

                    rChld = New List(Of String)

                    For Each rRow1 As DataRow In Ds1.Rows

                        If DoEvents(50) = False Then
                            CancelEvent()
                            Ds = Nothing
                            Ds1 = Nothing
                            Exit Sub
                        End If

                        b1 += 1

                        Bscode = Trim(rRow1("or_code") & "")
                        YCode = Trim(rRow1("ycode") & "")
                        Dup = CInt(Trim(rRow1("or_dup") & ""))
                        Myung = Trim(rRow1("or_myung") & "")
                        Ilto = CDbl(rRow1("ch_ilto"))
                        Chongto = CLng(rRow1("or_chongto"))
                        HCode = Trim(rRow1("or_hcode") & "")
                        MCode = Trim(rRow1("or_mcode") & "")
                        ' Only "03" and "04" are kept and any other hcode becomes "". An "04"
                        ' whose mcode is "30", "31" or "32" is stored as "34".
                        If Trim(HCode) <> "03" And Trim(HCode) <> "04" Then HCode = ""
                        If Trim(HCode) = "04" Then
                            If Trim(MCode) = "30" Or Trim(MCode) = "31" Or Trim(MCode) = "32" Then
                                HCode = "34"
                            End If
                        End If
                        Dc = Trim(rRow1("or_dc") & "")

                        ' The 27 values follow the column list of the REPLACE below. or_code goes
                        ' to rech_yscode, the bsh ward code to rech_bscode and YCode to rech_etc1.
                        ' Unused columns get a single space.
                        Query1 = "('" & SqlText(joR.Saup) & "', '" & SqlText(strWeibgu) & "', '" & SqlText(GD.Jinchal) & "', '" & SqlText(GD.Ymd) & "', '" & SqlText(GD.Chart) & "', "
                        Query1 += " '" & SqlText(GD.Suname) & "', '" & SqlText(GD.Yuhyung) & "' ,  '1', '" & SqlText(Bscode) & "', " & Dup & ", "
                        Query1 += " '" & SqlText(S_Bscode) & "', '" & SqlText(Myung) & "', ' ',  " & Ilto & ", " & Chongto & ", "
                        Query1 += " '" & SqlText(HCode) & "', ' ', ' ',  '" & SqlText(Dc) & "', '" & SqlText(YCode) & "', "
                        Query1 += " ' ', ' ', ' ', ' ', ' ', "
                        Query1 += " ' ', ' ' ) "

                        rChld.Add(Query1)

                    Next

                    If rChld.Count > 0 Then

                        ' REPLACE lets a row with an existing key overwrite the earlier one
                        ' instead of failing on a duplicate.
                        Query1 = "  REPLACE INTO " & TblName & " ( "

                        Query1 += " rech_saup  , rech_weibgu , rech_jinchal, rech_ymd   , rech_chart, "
                        Query1 += " rech_suname, rech_yuhyung, rech_prn    , rech_yscode, rech_dup, "
                        Query1 += " rech_bscode, rech_myung  , rech_chk    , rech_ilto  , rech_chongto, "
                        Query1 += " rech_hcode , rech_yongbup, rech_chamgo , rech_dc    , rech_etc1, "
                        Query1 += " rech_etc2  , rech_etc3   , rech_etc4   , rech_etc5  , rech_etc6, "
                        Query1 += " rech_etc7  , rech_etc8 "

                        Query1 += " ) VALUES "

                        'Execute
                        Query1 += Join(rChld.ToArray(), ",")
                        modCommon.My_EXECUTE(myCon, Query1, "test")

                    End If

                End If
                Ds1 = Nothing

            End If

            ' This ch read runs for every header row, whatever the Gubun.
            Bar1.Value = 0

            '처방전
            strQuery = " SELECT ch_auto, ch_dup1, ch_dup, ch_yscode, ch_myung,"
            If chkAmp.Checked = True Then
                strQuery += " SUM(ceiling(ch_ilto)) AS ch_ilto, "
            Else
                strQuery += " SUM(ch_ilto) AS ch_ilto, "
            End If
            strQuery += " ch_haesu, ch_chk, ch_chongto, ch_orderchongto, ch_dc, ch_orderday, ch_etc6, ch_outage, ch_ordernumber "
            strQuery += ",(SELECT jk_ycode FROM jk WHERE jk_code = ch_yscode AND jk_ymd <= ch_ymd ORDER BY jk_ymd DESC LIMIT 1) ycode "
            strQuery += ",(SELECT ys_hmcode FROM ys WHERE ys_code = ch_yscode) hmcode "
            ' The detail table is the monthly one chosen from the header date.
            strQuery += " FROM " & strY_Gubun & " "

            strQuery += " WHERE ch_gdauto = " & GD.Auto
            strQuery += " And ch_saup = '" & joR.Saup & "' "
            ' Discontinued lines are dropped unless they have outage 3 and ch_joje '1'.
            strQuery += " AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = 3 AND ch_joje = '1')) "

            If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
                strQuery += " AND ch_weibgu = '" & SqlText(strWeibgu) & "' "
            End If
            strQuery += " AND ch_chart = '" & SqlText(GD.Chart) & "' "

            ' Orderdays matches lines by order day instead of by prescription date.
            If joR.Orderdays Then
                strQuery += " AND ch_orderday = '" & SqlText(GD.Ymd) & "' "
            Else
                strQuery += " AND ch_ymd = '" & SqlText(GD.Ymd) & "' "
            End If

            strQuery += " AND ch_gubun = '" & joR.Gubun & "' "

            Process = joR.Process

            ' Process "0" keeps ch_chk "0" and "2". Process "1" keeps ch_chk "1", except that
            ' outage 2 lines pass whatever their ch_chk. Any other value adds no filter.
            Select Case Process
                Case "0" '조제완료 포함
                    strQuery += " AND ch_chk IN ('0', '2') "
                Case "1" '미조제만
                    strQuery += " AND CASE WHEN ch_outage <> 2 THEN ch_chk = '1' ELSE 1=1 END"
            End Select

            If Filter_Dc.Count > 0 Then
                strQuery += " AND ch_yscode IN ('" & Join(Filter_Dc.ToArray(), "','") & "') "
            End If
            strQuery += " GROUP BY ch_outage, ch_ordernumber, ch_gubun, ch_sebugubun, ch_saup, ch_weibgu, ch_chart, ch_yuhyung,  ch_jinchal, ch_ymd, ch_yscode, ch_dc, ch_etc6 "
            strQuery += " ORDER BY ch_ordernumber, ch_gubun ASC, ch_sebugubun ASC, ch_dup1 ASC, ch_dup ASC "

            Ds1 = modCommon.My_SELECT(myCon, strQuery, modCommon.WSREC.DBDir)
            If Ds1.Rows.Count > 0 Then
                Dim c1 As Long = Ds1.Rows.Count
                Dim b1 As Long = 0
                Dim Query1 As String
                Dim rChld As List(Of String)

                rChld = New List(Of String)

                For Each RRow1 As DataRow In Ds1.Rows
                    If DoEvents(50) = False Then
                        CancelEvent()
                        Ds = Nothing
                        Ds1 = Nothing
                        Exit Sub
                    End If
                    b1 += 1

                    Dup1 = CInt(RRow1("ch_dup1"))
                    Dc = Trim(RRow1("ch_dc") & "")

                    Bscode = Trim(RRow1("ch_yscode") & "")
                    YCode = Trim(RRow1("ycode") & "")
                    ' hmcode is split by position: characters 1–2 give HCode and 3–4 give MCode.
                    ' For example "0431" gives "04" and "31", which later becomes "34".
                    Dim S_HMCode As String = Trim(RRow1("hmcode") & "")
                    HCode = Strings.Left(S_HMCode, 2)
                    MCode = Mid(S_HMCode, 3, 2)
                    Dup = CInt(RRow1("ch_dup"))
                    Myung = Trim(RRow1("ch_myung") & "")
                    Dim Haesu As Integer = 0 '해수를 사용할경우 해수로 관리
                    If IsNumeric(Trim(RRow1("ch_haesu") & "")) = True Then Haesu = CInt(RRow1("ch_haesu"))
                    ' Chongto falls back to 1 when the stored total is not numeric.
                    Chongto = 1
                    If IsNumeric(Trim(RRow1("ch_chongto") & "")) = True Then Chongto = CLng(RRow1("ch_chongto"))

                    ' With Orderdays set, Ilto is the summed ch_ilto. For Gubun "01" Weibgu "1"
                    ' lines whose ch_etc6 is not "1", it is instead the OrderDaysChogtoSum result.
                    ' Without Orderdays, a non-numeric ch_ilto counts as 1.
                    If joR.Orderdays = True Then 'T=처방차수로 설정된 경우, F=처방일수로 설정된 경우
                        Ilto = CDbl(Trim(RRow1("ch_ilto") & ""))
                        If strWeibgu = "1" And Trim(RRow1("ch_etc6") & "") <> "1" Then
                            If joR.Gubun = "01" Then
                                '차수계산은 5차수= 5일로 계산해준다.
                                Ilto = OrderDaysChogtoSum(strWeibgu, GD.Ymd, GD.Chart, Bscode)
                            End If
                        End If
                    Else
                        Ilto = 1
                        If IsNumeric(Trim(RRow1("ch_ilto") & "")) = True Then
                            Ilto = CDbl(RRow1("ch_ilto"))
                        End If
                    End If

                    Spec = Trim(RRow1("ch_chk") & "") '조제완료구분

                    ' For Gubun "04", Haesu is taken off the amount. Under Process "0" this
                    ' happens only for ch_chk "2" lines whose amount differs from Haesu, e.g. 10
                    ' and 4 give 6. Under Process "1" it always happens, and a zero remainder,
                    ' e.g. 4 and 4, drops the line.
                    If Trim(joR.Gubun) = "04" Then
                        Select Case Trim(joR.Process) '조제완료 포함
                            Case "0"
                                If Trim(Spec) = "2" And Ilto <> Haesu Then
                                    Ilto = Ilto - Haesu
                                End If
                            Case "1" '미조제만
                                Ilto = Ilto - Haesu
                                If Ilto = 0 Then Continue For
                        End Select
                    End If

                    ' The ch branch also keeps hcode "13", which the odr branch blanks.
                    If Trim(HCode) <> "03" And Trim(HCode) <> "04" And Trim(HCode) <> "13" Then HCode = ""
                    If Trim(HCode) = "04" Then
                        If Trim(MCode) = "30" Or Trim(MCode) = "31" Or Trim(MCode) = "32" Then
                            HCode = "34"
                        End If
                    End If

                    ' Outage 2 lines are never written on their own. An outage 1 line has the ilto
                    ' and chongto of every outage 2 line with the same ch_ordernumber in this
                    ' result subtracted. Example: 10 minus a linked 3 stores 7.
                    Dim iochk As Integer = CInt(RRow1("ch_outage"))
                    Select Case iochk
                        Case 2
                        Case Else
                            'ch_outage가 1인 경우 ch_ordernumber로 묶여진 처방전이 있을 경우 차감한다.
                            Dim wn As String = Trim(RRow1("ch_ordernumber") & "")
                            If iochk = 1 Then

                                Dim rr As DataRow() = Ds1.Select("ch_ordernumber = '" & Replace(wn, "'", "''") & "' AND ch_outage = 2 ")
                                If rr.Length > 0 Then
                                    For Each changerow As DataRow In rr
                                        Ilto = Ilto - changerow("ch_ilto")
                                        Chongto = Chongto - changerow("ch_chongto")
                                    Next
                                End If

                            End If

                            Query1 = "('" & SqlText(joR.Saup) & "', '" & SqlText(strWeibgu) & "', '" & SqlText(GD.Jinchal) & "', '" & SqlText(GD.Ymd) & "', '" & SqlText(GD.Chart) & "', "
                            ' Here rech_dup takes ch_dup1 rather than ch_dup, and rech_chk takes
                            ' the dispensing state in Spec.
                            Query1 += " '" & SqlText(GD.Suname) & "', '" & SqlText(GD.Yuhyung) & "', '0', '" & SqlText(Bscode) & "', " & Dup1 & ", "
                            Query1 += " '" & SqlText(S_Bscode) & "', '" & SqlText(Myung) & "', '" & SqlText(Spec) & "', " & Ilto & ", " & Chongto & ", "
                            Query1 += " '" & SqlText(HCode) & "', ' ', ' ',  '" & SqlText(Dc) & "', '" & SqlText(YCode) & "', "
                            Query1 += " ' ', ' ', ' ', ' ', ' ', "
                            Query1 += " ' ', ' ' ) "

                            rChld.Add(Query1)

                    End Select
                Next

                If rChld.Count > 0 Then

                    Query1 = "  REPLACE INTO " & TblName & " ( "

                    Query1 += " rech_saup  , rech_weibgu , rech_jinchal, rech_ymd   , rech_chart, "
                    Query1 += " rech_suname, rech_yuhyung, rech_prn    , rech_yscode, rech_dup, "
                    Query1 += " rech_bscode, rech_myung  , rech_chk    , rech_ilto  , rech_chongto, "
                    Query1 += " rech_hcode , rech_yongbup, rech_chamgo , rech_dc    , rech_etc1, "
                    Query1 += " rech_etc2  , rech_etc3   , rech_etc4   , rech_etc5  , rech_etc6, "
                    Query1 += " rech_etc7  , rech_etc8 "

                    Query1 += " ) VALUES "

                    'Execute
                    Query1 += Join(rChld.ToArray(), ",")
                    ' One statement per header row writes all of that header's ch lines.
                    modCommon.My_EXECUTE(myCon, Query1, "test")
                End If
            End If
            Ds1 = Nothing

            ' The bar shows whole percent of header rows done, e.g. 25 of 200 gives 12.
            Bar.Value = Int((b / c) * 100)
        Next

        Ds = Nothing

        ' The bars are hidden here only after a full pass; a cancel hides them through CancelEvent
        ' instead.
        Bar.Visible = False
        Bar1.Visible = False

    End Sub

End Class
