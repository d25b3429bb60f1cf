' Reads hgd01 entries for one ward type, a date range and optional chart and station filters, and
' copies them into the header table named by _apTable and the line table named by _aplTable. The
' single DataAdd method drives the flow and reuses one apRecord for every source row, so header
' fields, the Auto key looked up after the header step and the aplR line array all pass from the
' header step to the line step. TmpTableCreate runs before any query. A row whose monthly hch
' table is missing skips straight to the progress update, and so does one with no lines when
' TangjePrt_Form is not "7".
Imports MySql.Data.MySqlClient
Imports cspModCommon.modCommon


Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns False at once when no hgd01 row matches, otherwise True after every row has been
    ''' handled or skipped.
    ''' </summary>
    Private Function DataAdd(ByVal Weibgu As String, pGuR As PrintGubunRecord) As Boolean
        DataAdd = False

        Dim myInt As Integer
        Dim SqlTxt As String = ""
        Dim DT As DataTable = Nothing
        Dim dt1 As DataTable = Nothing
        Dim fAdd As New apRecord

        Dim TempOld As String = ""
        Dim tabName As String = ""

        ' Nothing becomes an empty string before escaping, so every string value goes into the SQL
        ' quoted, even when it is Nothing.
        Dim sqlEsc As Func(Of String, String) = Function(s As String) MySqlHelper.EscapeString(If(s, ""))

        TmpTableCreate("1")

        lblInfo.Text = "" : Bar.Value = 0

        ' In any of these cases the end date is set to the start date, so only sYmd is queried.
        If Trim(Weibgu) = "2" Or pGuR.OneDay = 1 Or UCase(WSREC.Setup117) = "Y" Or UCase(WSREC.WeekChurbang) <> "Y" Then pGuR.eYmd = pGuR.sYmd

        SqlTxt = " SELECT * FROM hgd01 "
        SqlTxt = SqlTxt & " WHERE gd_weibgu = '" & sqlEsc(Weibgu) & "' "
        SqlTxt = SqlTxt & " AND gd_ymd >= '" & sqlEsc(pGuR.sYmd) & "' "
        SqlTxt = SqlTxt & " AND gd_ymd <= '" & sqlEsc(pGuR.eYmd) & "' "
        ' With AddChart "1" the filter takes Chart and every chart after it; otherwise it matches
        ' Chart exactly.
        If Trim(pGuR.OneChart) = 1 And Trim(pGuR.Chart) <> "" Then
            If Trim(pGuR.AddChart) = "1" Then
                SqlTxt = SqlTxt & " AND gd_chart >= '" & sqlEsc(pGuR.Chart) & "' "
            Else
                SqlTxt = SqlTxt & " AND gd_chart = '" & sqlEsc(pGuR.Chart) & "' "
            End If
        End If

        ' Rows with gd_okchk '2' are left out unless finished entries are requested.
        If pGuR.InFinished = False Then SqlTxt = SqlTxt & " AND gd_okchk <> '2' "

        ' Station length picks the column: three characters are matched against the first three of
        ' gd_bscode, with "000" meaning no filter; other lengths match gd_jinchal, with "00"
        ' meaning no filter.
        If Len(pGuR.Station) = 3 Then
            If Trim(pGuR.Station) <> "000" Then
                SqlTxt = SqlTxt & " AND LEFT(gd_bscode, 3) = '" & sqlEsc(pGuR.Station) & "' "
            End If
        Else
            If Trim(pGuR.Station) <> "00" Then
                SqlTxt = SqlTxt & " AND gd_jinchal = '" & sqlEsc(pGuR.Station) & "' "
            End If
        End If

        ' gd_ymd comes first in the sort, so rows of one month arrive together and the month-table
        ' check below runs once per run of a month.
        SqlTxt = SqlTxt & " ORDER BY gd_ymd, gd_chart, gd_saup, gd_yuhyung, gd_jinchal, gd_sebugubun, gd_dc "
        DT = My_SELECT(myCon, SqlTxt, WSREC.DBDir)

        If DT.Rows.Count = 0 Then
            DT = Nothing : Return False
        Else
            Dim myCnt As Integer = DT.Rows.Count
            For Each dlo As DataRow In DT.Rows
                ' myInt counts rows, including skipped ones, for the progress text and bar.
                myInt = myInt + 1
                ' Lets the label and bar repaint during the long loop.
                Application.DoEvents()

                ' fAdd is the same object on every pass, so fields not set here keep values from
                ' the previous row.
                apRSet(dlo, fAdd)

                ' TempOld changes only when the month table exists, so for a missing month the
                ' check repeats for each of its rows and each one is skipped.
                If Trim(TempOld) <> Strings.Left(fAdd.Symd, 6) Then
                    tabName = "hch" & Strings.Left(fAdd.Symd, 6)
                    If TableExist(myCon, "hsupport", WSREC.DBDir, tabName, False) = False Then GoTo printContinue
                    TempOld = Strings.Left(fAdd.Symd, 6)
                End If

                ' The header is looked up by its six key columns and inserted only when absent, so
                ' running this again adds no duplicate header.
                SqlTxt = " SELECT * FROM " & _apTable
                SqlTxt = SqlTxt & " WHERE ap_saup = '" & sqlEsc(fAdd.Saup) & "' "
                SqlTxt = SqlTxt & " AND ap_weibgu = '" & sqlEsc(fAdd.Weibgu) & "' "
                SqlTxt = SqlTxt & " AND ap_chart = '" & sqlEsc(fAdd.Chart) & "' "
                SqlTxt = SqlTxt & " AND ap_symd = '" & sqlEsc(fAdd.Symd) & "' "
                SqlTxt = SqlTxt & " AND ap_sebugubun = '" & sqlEsc(fAdd.sebuGubun) & "' "
                SqlTxt = SqlTxt & " AND ap_dc ='" & sqlEsc(fAdd.Dc) & "' "

                dt1 = My_SELECT(myCon, SqlTxt, "test")

                If dt1.Rows.Count = 0 Then
                    SqlTxt = " REPLACE INTO " & _apTable & " VALUES ( "
                    SqlTxt = SqlTxt & " NULL, '" & sqlEsc(fAdd.Saup) & "', '" & sqlEsc(fAdd.Weibgu) & "', '" & sqlEsc(fAdd.Chart) & "', '" & sqlEsc(fAdd.Yuhyung) & "', '" & sqlEsc(fAdd.Jinchal) & "', '" & sqlEsc(fAdd.sebuGubun) & "', '" & sqlEsc(fAdd.Symd) & "', "
                    SqlTxt = SqlTxt & " '" & sqlEsc(fAdd.Eymd) & "', '" & sqlEsc(fAdd.Chk) & "', '" & sqlEsc(fAdd.Dc) & "', '" & sqlEsc(fAdd.inTime) & "', '" & sqlEsc(fAdd.Suname) & "', "
                    SqlTxt = SqlTxt & " '" & sqlEsc(fAdd.Jumin) & "', '" & sqlEsc(fAdd.Sex) & "', '" & sqlEsc(fAdd.Nai) & "', '" & sqlEsc(fAdd.bsCode) & "', '" & sqlEsc(fAdd.Post) & "', '" & sqlEsc(fAdd.Juso) & "', "
                    SqlTxt = SqlTxt & " '" & sqlEsc(fAdd.SkCode) & "', '" & sqlEsc(fAdd.SkMyung) & "', '" & sqlEsc(fAdd.JinMyung) & "', '" & sqlEsc(fAdd.Kwamok) & "', '" & sqlEsc(fAdd.Kwamyung) & "', "
                    SqlTxt = SqlTxt & " '" & sqlEsc(fAdd.USERNAME) & "', " & fAdd.gdAuto & ", " & fAdd.jrAuto & ", '1' ) "

                    My_EXECUTE(myCon, SqlTxt, "test")
                End If

                ' Auto is read back whether the header was just inserted or already there; it
                ' becomes the first column of each line row below.
                fAdd.Auto = apAutoSeek(_apTable, fAdd.Saup, fAdd.Weibgu, fAdd.Chart, Strings.Left(fAdd.Symd, 8), fAdd.sebuGubun, fAdd.Dc)

                ' When the form is "7", the lines are not reloaded and the loop below works on
                ' whatever aplR already holds.
                If WSREC.TangjePrt_Form <> "7" Then
                    SqlTxt = " SELECT * FROM " & tabName
                    SqlTxt = SqlTxt & " WHERE ch_gdauto = " & fAdd.gdAuto & " "
                    SqlTxt = SqlTxt & " AND ch_saup = '" & sqlEsc(fAdd.Saup) & "'  "
                    SqlTxt = SqlTxt & " AND ch_chart = '" & sqlEsc(fAdd.Chart) & "' "
                    SqlTxt = SqlTxt & " AND ch_ymd = '" & sqlEsc(fAdd.Symd) & "' "
                    SqlTxt = SqlTxt & " AND ch_sebugubun = '" & sqlEsc(fAdd.sebuGubun) & "' "
                    SqlTxt = SqlTxt & " AND ch_weibgu = '" & sqlEsc(fAdd.Weibgu) & "'  "
                    SqlTxt = SqlTxt & " AND ch_gubun = '01' "
                    ' The jinchal filter applies only in the shorter-station mode, matching the
                    ' gd_jinchal filter on the header query.
                    If Len(pGuR.Station) < 3 And Trim(pGuR.Station) <> "00" Then SqlTxt = SqlTxt & " AND ch_jinchal = '" & sqlEsc(fAdd.Jinchal) & "' "
                    If pGuR.InFinished = False Then SqlTxt = SqlTxt & " AND ch_chk <> '1' "
                    ' With inOrderDay set, only lines ordered on the start date are taken.
                    If pGuR.inOrderDay = True Then SqlTxt = SqlTxt & " AND ch_orderday = '" & sqlEsc(pGuR.sYmd) & "' "
                    SqlTxt = SqlTxt & " ORDER  BY  ch_dup1  ASC   "

                    dt1 = My_SELECT(myCon, SqlTxt, WSREC.DBDir)

                    If dt1.Rows.Count > 0 Then
                        Dim dCnt As Integer = 0
                        For Each ao As DataRow In dt1.Rows
                            ' The array grows by one element per line, in ch_dup1 order.
                            ReDim Preserve fAdd.aplR(dCnt)

                            With fAdd.aplR(dCnt)
                                .apAuto = 0

                                ' Dup is the 1-based position of the line, so the third line gets
                                ' 3.
                                .Dup = dCnt + 1
                                .Chk = Trim(ao("ch_chk") & "")
                                ' A check value of "2" is stored as "0".
                                If .Chk = "2" Then
                                    .Chk = "0"
                                End If

                                .ysCode = Trim(ao("ch_yscode") & "")

                                .ysMyung = GetStr(Trim(ao("ch_myung") & ""), 0)
                                .Ilto = Val(Trim(ao("ch_ilto") & ""))
                                .Haesu = Val(Trim(ao("ch_haesu") & ""))
                                .Chongto = Val(Trim(ao("ch_chongto") & ""))

                                .Symd = fAdd.Symd
                                .Eymd = fAdd.Eymd

                                .Yongbup = GetStr(Trim(ao("ch_yongbup") & ""), 0)
                                .Chamgo = GetStr(Trim(ao("ch_chamgo") & ""), 0)

                                .chAuto = ao("ch_auto")
                                .jyAuto = ao("ch_jyauto")

                                .Dc = Trim(ao("ch_dc") & "")
                                .MCodegubun = Trim(ao("ch_mcodegubun") & "")

                                ' The original value is kept only when it is nonzero and differs
                                ' from the current one; for example ch_oIlto "0", or "3" with
                                ' ch_ilto "3", both give oIlto equal to ch_ilto.
                                If Val(Trim(ao("ch_oIlto") & "")) <> 0 And Trim(ao("ch_oIlto") & "") <> Trim(ao("ch_ilto") & "") Then
                                    .oIlto = Trim(ao("ch_oIlto") & "")
                                Else
                                    .oIlto = Trim(ao("ch_ilto") & "")
                                End If

                                If Val(Trim(ao("ch_ohaesu") & "")) <> 0 And Trim(ao("ch_ohaesu") & "") <> Trim(ao("ch_haesu") & "") Then
                                    .oHaesu = Trim(ao("ch_ohaesu") & "")
                                Else
                                    .oHaesu = Trim(ao("ch_haesu") & "")
                                End If

                                ' For the method text the test is non-empty rather than nonzero.
                                If (Trim(ao("ch_oyongbup") & "") <> "" And (Trim(ao("ch_oyongbup") & "") <> Trim(ao("ch_yongbup") & ""))) Then
                                    .oYongbup = Trim(ao("ch_oyongbup") & "")
                                Else
                                    .oYongbup = Trim(ao("ch_yongbup") & "")
                                End If

                                .Joje = Trim(ao("ch_etc1") & "")
                                .Pickuped = Trim(ao("ch_etc3") & "")
                            End With

                            dCnt += 1

                        Next
                    Else
                        GoTo printContinue
                    End If
                End If

                ' Lines with an empty ysCode are skipped.
                For i As Integer = 0 To UBound(fAdd.aplR)
                    With fAdd.aplR(i)
                        If .ysCode <> "" Then
                            SqlTxt = " SELECT * FROM " & _aplTable
                            SqlTxt = SqlTxt & " WHERE apl_chart = '" & sqlEsc(fAdd.Chart) & "' "
                            SqlTxt = SqlTxt & " AND apl_yscode = '" & sqlEsc(.ysCode) & "' "
                            SqlTxt = SqlTxt & " AND apl_chauto = " & .chAuto & " "
                            SqlTxt = SqlTxt & " AND apl_jyauto = " & .jyAuto & " "

                            dt1 = My_SELECT(myCon, SqlTxt, "test")

                            ' A line is written only when _aplTable holds no row with the same
                            ' chart, code, chAuto and jyAuto.
                            If dt1.Rows.Count <= 0 Then
                                ' tAdd stays 0 when the original and current dose, count and
                                ' method match.
                                Dim tAdd As Integer = 0

                                ' When any of them changed, a row with the original values, tAdd 1
                                ' and an empty note is written first.
                                If .oIlto <> .Ilto Or .oHaesu <> .Haesu Or .oYongbup <> .Yongbup Then
                                    tAdd = 1

                                    SqlTxt = " REPLACE INTO " & _aplTable & " VALUES ( "
                                    SqlTxt = SqlTxt & " " & fAdd.Auto & ", " & .Dup & ", '" & tAdd & "', '" & sqlEsc(fAdd.Chart) & "', '" & sqlEsc(.Chk) & "', '" & sqlEsc(.Dc) & "', "
                                    SqlTxt = SqlTxt & " '" & sqlEsc(.ysCode) & "', '" & sqlEsc(.ysMyung) & "', " & .oIlto & ", " & .oHaesu & ", " & .Chongto & ", "
                                    SqlTxt = SqlTxt & " '" & sqlEsc(.Symd) & "', '" & sqlEsc(.Eymd) & "', '" & sqlEsc(.oYongbup) & "', '', "
                                    SqlTxt = SqlTxt & " '" & sqlEsc(.hCode) & "', " & .chAuto & ", " & .jyAuto & ", '" & sqlEsc(.Joje) & "', '1', '" & sqlEsc(.Pickuped) & "', "
                                    SqlTxt = SqlTxt & " ' ', '" & sqlEsc(.jyEtc12) & "', '" & sqlEsc(.MCodegubun) & "' ) "

                                    My_EXECUTE(myCon, SqlTxt, "test")

                                    ' And binds tighter than Or, so Chk 1 with Joje "3" or Chk 0
                                    ' with Joje "1" gives 3; Chk 1 with Joje "1" gives 2.
                                    If .Chk = 1 And .Joje = "3" Or .Chk = 0 And .Joje = "1" Then
                                        tAdd = 3
                                    Else
                                        tAdd = 2
                                    End If
                                End If

                                ' The row with the current values is always written, flagged with
                                ' tAdd 0, 2 or 3.
                                SqlTxt = " REPLACE INTO " & _aplTable & " VALUES ( "
                                SqlTxt = SqlTxt & " " & fAdd.Auto & ", " & .Dup & ", '" & tAdd & "', '" & sqlEsc(fAdd.Chart) & "', '" & sqlEsc(.Chk) & "', '" & sqlEsc(.Dc) & "', "
                                SqlTxt = SqlTxt & " '" & sqlEsc(.ysCode) & "', '" & sqlEsc(.ysMyung) & "', " & .Ilto & ", " & .Haesu & ", " & .Chongto & ", "
                                SqlTxt = SqlTxt & " '" & sqlEsc(.Symd) & "', '" & sqlEsc(.Eymd) & "', '" & sqlEsc(.Yongbup) & "', '" & sqlEsc(.Chamgo) & "', "
                                SqlTxt = SqlTxt & " '" & sqlEsc(.hCode) & "', " & .chAuto & ", " & .jyAuto & ", '" & sqlEsc(.Joje) & "', '1', '" & sqlEsc(.Pickuped) & "', "
                                SqlTxt = SqlTxt & " ' ', '" & sqlEsc(.jyEtc12) & "', '" & sqlEsc(.MCodegubun) & "' ) "

                                My_EXECUTE(myCon, SqlTxt, "test")
                            End If
                        End If
                    End With
                Next


printContinue:
                ' Shows the row count and patient, with the first eight characters of Symd
                ' formatted as year, month and day through the Format mask.
                lblInfo.Text = "데이터 검색중...(" & myInt & "/" & myCnt & ")" & " ==> " & fAdd.Suname & "(" & fAdd.Chart & ") " & Format(Val(Strings.Left(fAdd.Symd, 8)), "0000년 00월 00일")
                ' For example row 3 of 8 gives Int(37.5) = 37 percent.
                Bar.Value = Int(myInt / myCnt * 100)

            Next
            ' Drops the table references once all rows are done.
            DT = Nothing : dt1 = Nothing

            Return True
        End If
    End Function
End Class
