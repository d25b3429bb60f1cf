' Loads one day's stored chart result rows for the current patient into HistorySheet, and reloads
' the form when a calendar cell is chosen. A double-click or any key press on CalendarSheet clears
' the grids, copies the chosen cell's date into dtpTDBDate and GdInfo.Ymd, re-runs the form's
' other queries, then calls Chquery. Chquery reads the month table named from the first six
' characters of the date. Rows with Chk "0" and code type "J" go to subCodeSeek, which writes one
' sheet row per kgs sub-item, saves those sub-items back to the same month table and reads each
' new row's key through chAutoSeek. Quoted string values in the SQL pass through SqlEsc; shared
' state is GdInfo, hgUsrR and the form's controls.
Imports cspModCommon
Imports cspModComRecord
Imports FarPoint.Win.Spread
Imports VB = Microsoft.VisualBasic

Partial Public Class frmhEMRGumsa
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "CHART 과거기록 FUNCTION..."
    ''' <summary>
    ''' Fills sheet 0 of HistorySheet for the patient key held in GdInfo and the date Ymd. It keeps
    ''' only ch_gubun "03" rows whose ch_dc is not "1", ordered by ch_dup1 then ch_dup. The Chart
    ''' argument is not read; the filter values all come from GdInfo.
    ''' </summary>
    Private Sub Chquery(ByVal Chart As String, ByVal Ymd As String)
        Dim Sql As String
        Dim Rs As DataTable = Nothing

        ' A blank Ymd is handed to JupYmd together with the date picker before the table check and
        ' the query use it.
        If Trim(Ymd) = "" Then Call JupYmd(dtpTDBDate, Ymd)

        hTableChk(Ymd)

        ' With no chart number the sheet is not written at all, though hTableChk has already run.
        If Trim(txtChartNum.Text) = "" Then Exit Sub  ' 챠트번호가 없는 경우

        lblJumin.Text = "( " & Format(Val(GdInfo.birthDay), "0000-00-00") & " )"


        Try
            ' The table name is "hch" plus the first six characters of Ymd, so each month has its
            ' own table.
            Sql = " SELECT * FROM hch" & VB.Left(Ymd, 6)
            Sql &= " WHERE ch_saup = '" & SqlEsc(GdInfo.Saup) & "' "
            Sql &= " AND ch_weibgu = '" & SqlEsc(GdInfo.Weibgu) & "' "
            Sql &= " AND ch_chart = '" & SqlEsc(GdInfo.Chart) & "' "
            Sql &= " AND ch_yuhyung = '" & SqlEsc(GdInfo.Yuhyung) & "' "
            Sql &= " AND ch_jinchal = '" & SqlEsc(GdInfo.Jinchal) & "' "
            Sql &= " AND ch_ymd = '" & SqlEsc(Ymd) & "' "
            Sql &= " AND ch_gubun = '03' "
            Sql &= " AND ch_sebugubun = '" & SqlEsc(GdInfo.SebuGubun) & "' "
            Sql &= " AND ch_dc <> '1' "
            Sql &= " ORDER BY ch_dup1 ASC, ch_dup ASC "
            Rs = My_SELECT(myCon, Sql, WSREC.DBDir)

            ' An empty result leaves the sheet as it was, which is why the calendar handler clears
            ' HistorySheet before calling here.
            If Rs.Rows.Count = 0 Then
                Rs = Nothing
                Exit Sub
            End If

            ' Row starts at 0 and can move ahead by more than one per database row when a group
            ' code is expanded into sub-items.
            Dim Row As Integer
            With HistorySheet.Sheets(0)
                .SetActiveCell(0, 0)
                For Each R As DataRow In Rs.Rows
                    Dim chR As chRecord = New chRecord
                    chR.Auto = R("ch_auto")
                    chR.Dup1 = R("ch_dup1")
                    chR.jyAuto = R("ch_jyauto")
                    chR.Chk = Trim(R("ch_chk") & "")
                    chR.Myung = Trim(R("ch_myung") & "")
                    chR.Ilto = Trim(R("ch_ilto") & "")
                    chR.oIlto = Trim(R("ch_oilto") & "")
                    chR.Haesu = Trim(R("ch_haesu") & "")
                    chR.oHaesu = Trim(R("ch_ohaesu") & "")
                    chR.ysCode = Trim(R("ch_yscode") & "")
                    chR.Values = Trim(R("ch_values") & "")
                    chR.Chamgo = Trim(R("ch_chamgo") & "")
                    chR.Jinchal = Trim(R("ch_jinchal") & "")
                    chR.subCode = Trim(R("ch_subcode") & "")
                    chR.subMyung = Trim(R("ch_submyung") & "")
                    chR.Chongto = Trim(R("ch_chongto") & "")
                    chR.Yongbup = Trim(R("ch_yongbup") & "")
                    chR.oYongbup = Trim(R("ch_oyongbup") & "")
                    chR.sutakChk = Trim(R("ch_sutakchk") & "")
                    chR.Jungsang = Trim(R("ch_jungsang") & "")
                    chR.Username = Trim(R("ch_username") & "")
                    chR.mCodeGubun = Trim(R("ch_mcodegubun") & "")
                    ' Any code type other than "M" or "J" becomes "G". The "M" test is
                    ' case-sensitive but the "J" test is not, so "m" becomes "G" while "j" is kept
                    ' and is then treated as "J" by the UCase tests below.
                    If Trim(chR.mCodeGubun) <> "M" And UCase(chR.mCodeGubun) <> "J" Then chR.mCodeGubun = "G"
                    '--------------------------------------------------------------------------------------

                    '---------------- CHECK
                    If chR.Chk = "1" Then
                        ' Only Chk "1" ticks the box; "0", "2" or anything else leaves it
                        ' unticked.
                        .Cells(Row, 0).Value = True
                    Else
                        .Cells(Row, 0).Value = False
                    End If
                    '--------------- CODE
                    If UCase(chR.mCodeGubun) = "M" Or UCase(chR.mCodeGubun) = "J" Then
                        ' For "G" rows columns 1 to 3 are not written here.
                        .Cells(Row, 1).Value = chR.ysCode
                        .Cells(Row, 2).Value = chR.Yongbup
                        .Cells(Row, 3).Value = chR.Myung
                    End If
                    .Cells(Row, 4).Value = chR.subCode
                    .Cells(Row, 5).Value = chR.subMyung


                    '------------------ 약물인경우 수탁 Flag...
                    If Trim(chR.sutakChk) = "1" Then
                        ' A sutakChk of "1" shows a check mark in column 6; anything else leaves
                        ' the cell blank.
                        .Cells(Row, 6).Value = "√"
                    Else
                        .Cells(Row, 6).Value = ""
                    End If

                    '---------------- VALUE
                    .Cells(Row, 7).Value = chR.Values
                    .Cells(Row, 8).Value = chR.Jungsang
                    .Cells(Row, 9).Value = chR.Chamgo
                    ' Column 10 takes GdInfo.Jinchal rather than the row's ch_jinchal; the query
                    ' filters on that value, so the two match.
                    .Cells(Row, 10).Value = Trim(GdInfo.Jinchal)
                    .Cells(Row, 11).Value = chR.Username

                    '---------------- Hidden 
                    .Cells(Row, 12).Value = chR.Dup1
                    .Cells(Row, 13).Value = chR.mCodeGubun                     ' M, G 구분: DB에서 구한다.
                    ' subCodeSeek fills these same hidden columns, with the newly read key, for
                    ' the rows it adds.
                    .Cells(Row, 14).Value = chR.Auto
                    .Cells(Row, 15).Value = chR.jyAuto

                    ' Columns 22 to 29 keep the current and o-prefixed values side by side, as the
                    ' purple test below compares them.
                    .Cells(Row, 22).Value = chR.ysCode
                    .Cells(Row, 23).Value = chR.Myung
                    .Cells(Row, 24).Value = chR.Ilto
                    .Cells(Row, 25).Value = chR.Haesu
                    .Cells(Row, 26).Value = chR.Chongto
                    .Cells(Row, 27).Value = chR.oYongbup
                    .Cells(Row, 28).Value = chR.oIlto
                    .Cells(Row, 29).Value = chR.oHaesu

                    ' The purple/bold and red colouring below is applied after ColorFont, so it is
                    ' the last styling set on those cells.
                    ColorFont(0, Row, chR.mCodeGubun, 1)

                    ' And binds tighter than Or, so this is three separate tests. A zero oIlto or
                    ' oHaesu, or a blank oYongbup, means there is nothing to compare against. Val
                    ' reads a blank oIlto or oHaesu as zero.
                    If Val(Trim(chR.oIlto)) <> 0 And Trim(chR.Ilto) <> Trim(chR.oIlto) Or _
                            Val(Trim(chR.oHaesu)) <> 0 And Trim(chR.Haesu) <> Trim(chR.oHaesu) Or _
                            Trim(chR.oYongbup) <> "" And (Trim(chR.Yongbup) <> Trim(chR.oYongbup)) Then
                        ' Example: oIlto "3" with Ilto "2" makes the first test true and the whole
                        ' row turns purple and bold. With oIlto blank, Val gives 0 and Ilto is not
                        ' compared at all.
                        .Cells(Row, 0, Row, .ColumnCount - 1).ForeColor = Color.Purple
                        .Cells(Row, 0, Row, .ColumnCount - 1).Font = New Font("돋움", 10, FontStyle.Bold)
                    End If

                    ' An expanded row is rewritten with ch_chk "2", so a later load of the same
                    ' day sends it to the Else branch instead of expanding it again. subCodeSeek
                    ' returns n for rows Row to Row+n-1, so Row moves ahead n-1 here and 1 more
                    ' below. Example: three sub-items move Row from 5 to 8. A return of 0 or 1
                    ' moves Row by one only.
                    If Trim(chR.Chk) = "0" And UCase(chR.mCodeGubun) = "J" Then            ' JEARYO SUBCODE
                        Dim subCount As Integer = subCodeSeek(chR, Row, 0)
                        If subCount > 1 Then Row += subCount - 1
                    Else
                        Dim kgsR As kgsRecord = New kgsRecord
                        ' kgsJungsangSeek fills kgsR from the code and sub-code; its ranges go to
                        ' columns 16 to 21 and also feed the abnormal check.
                        Call kgsJungsangSeek(chR.ysCode, chR.subCode, kgsR)
                        '---------------- 기준치
                        .Cells(Row, 16).Value = kgsR.MaleHigh
                        .Cells(Row, 17).Value = kgsR.MaleLow
                        .Cells(Row, 18).Value = kgsR.FemaleHigh
                        .Cells(Row, 19).Value = kgsR.FemaleLow
                        .Cells(Row, 20).Value = kgsR.ChildHigh
                        .Cells(Row, 21).Value = kgsR.ChildLow
                        '---------------- AbNomal Check 색을 칠한다.
                        If IsNumeric(chR.Values) AndAlso abNormalCheck(GdInfo.Sex, Val(GdInfo.Nai), CDec(chR.Values), kgsR) Then
                            .Cells(Row, 7).ForeColor = Color.Red
                        End If
                    End If

                    Row += 1
                Next
            End With
            Rs = Nothing
        Catch ex As Exception
            Rs = Nothing
            ' Any failure is logged through ErrLog2 and the rows already written stay on the
            ' sheet.
            Call ErrLog2(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Expands group code chR.ysCode into its kgs sub-items in gs_dup order, writing from Row
    ''' downwards. The first sub-item rewrites the existing chart row in place and each later one is
    ''' added as a new row. Example: three kgs rows give one UPDATE plus two inserts, with ch_dup
    ''' values 1, 2 and 3 that all share chR.Dup1. No transaction wraps these writes, so a failure
    ''' part way keeps the rows already written. Returns the number of sub-items written.
    ''' </summary>
    Private Function subCodeSeek(ByVal chR As chRecord, ByVal Row As Integer, Optional ByVal nSheet As Integer = 0) As Integer
        Dim Sql As String
        Dim Rs As DataTable = Nothing
        Dim Cnt As Long
        Dim kAuto As Double
        Dim xSql As String
        ' One kgsR is reused for every kgs row; each field it reads is overwritten on every pass.
        Dim kgsR As kgsRecord = New kgsRecord
        Try
            Sql = " SELECT * FROM kgs "
            Sql &= " WHERE gs_code = '" & SqlEsc(chR.ysCode) & "' "
            Sql &= " ORDER BY gs_dup ASC "
            Rs = My_SELECT(myCon, Sql, WSREC.DBDir)

            ' No sub-items returns 0 without touching the sheet or the database.
            If Rs.Rows.Count <= 0 Then Return 0
            With HistorySheet.Sheets(nSheet)
                For Each R As DataRow In Rs.Rows
                    kgsR.MaleLow = Trim(R("gs_malelow") & "")
                    kgsR.SubCode = Trim(R("gs_subcode") & "")
                    kgsR.SubMyung = Trim(R("gs_submyung") & "")
                    kgsR.Jungsang = Trim(R("gs_jungsang") & "")
                    kgsR.MaleHigh = Trim(R("gs_malehigh") & "")
                    kgsR.ChildLow = Trim(R("gs_childlow") & "")
                    kgsR.FemaleLow = Trim(R("gs_femalelow") & "")
                    kgsR.ChildHigh = Trim(R("gs_childhigh") & "")
                    kgsR.FemaleHigh = Trim(R("gs_femalehigh") & "")
                    ' Cnt is the 1-based sub-item number and is stored as ch_dup, so the first
                    ' sub-item gets 1.
                    Cnt += 1
                    ' Only sheet 0 writes to the database. Any other sheet index only fills
                    ' display cells, with the code columns one place to the right and the range
                    ' columns one place to the left.
                    If nSheet = 0 Then
                        .Cells(Row, 4).Value = kgsR.SubCode
                        .Cells(Row, 5).Value = kgsR.SubMyung
                        .Cells(Row, 8).Value = kgsR.Jungsang
                        .Cells(Row, 12).Value = chR.Dup1
                        .Cells(Row, 16).Value = kgsR.MaleHigh
                        .Cells(Row, 17).Value = kgsR.MaleLow
                        .Cells(Row, 18).Value = kgsR.FemaleHigh
                        .Cells(Row, 19).Value = kgsR.FemaleLow
                        .Cells(Row, 20).Value = kgsR.ChildHigh
                        .Cells(Row, 21).Value = kgsR.ChildLow
                        If Cnt = 1 Then
                            ' The first sub-item takes over the chart row that was read, found by
                            ' ch_auto with chart and date. The table and date come from
                            ' GdInfo.Ymd, not from the Ymd that Chquery was given.
                            xSql = "UPDATE hch" & VB.Left(GdInfo.Ymd, 6) & " SET "
                            xSql &= " ch_chk = '2', "
                            xSql &= " ch_dup = " & Cnt & ", "
                            xSql &= " ch_subcode = '" & SqlEsc(kgsR.SubCode) & "', "
                            xSql &= " ch_submyung = '" & SqlEsc(kgsR.SubMyung) & "', "
                            xSql &= " ch_jungsang = '" & SqlEsc(kgsR.Jungsang) & "' "
                            xSql &= " WHERE ch_auto = " & chR.Auto & " "
                            xSql &= " AND ch_chart = '" & SqlEsc(GdInfo.Chart) & "'"
                            xSql &= " AND ch_ymd = '" & SqlEsc(GdInfo.Ymd) & "'"
                            Call My_EXECUTE(myCon, xSql, WSREC.DBDir)
                        Else
                            ' Each later sub-item becomes a new row that copies the patient key
                            ' from GdInfo and the order fields from chR. It has ch_chk "2", blank
                            ' values and NULL for ch_auto.
                            xSql = " REPLACE INTO hch" & VB.Left(GdInfo.Ymd, 6) & "("
                            xSql &= " ch_auto    , ch_gdauto     , ch_jrauto    , ch_jyauto  , ch_saup, "
                            xSql &= " ch_weibgu  , ch_chart      , ch_yuhyung   , ch_jinchal , ch_ymd, "
                            xSql &= " ch_gubun   , ch_sebugubun  , ch_jupymd    , ch_dup1    , ch_dup, "
                            xSql &= " ch_yscode  , ch_chk        , ch_myung     , ch_ilto    , ch_chongto, "
                            xSql &= " ch_haesu   , ch_gumymd     , ch_subcode   , ch_submyung, ch_sutakchk,"
                            xSql &= " ch_jungsang, ch_values     , ch_mcodegubun, ch_savechk , ch_yongbup, "
                            xSql &= " ch_chamgo  , ch_username   , ch_dc        , ch_orderday, ch_orderchongto,"
                            xSql &= " ch_oilto   , ch_ohaesu     , ch_ochongto  , ch_oyongbup, ch_osutak, "
                            xSql &= " ch_progress, ch_progressrtf, ch_indate    , ch_acdate  , ch_opdate,"
                            xSql &= " ch_acuser  , ch_opuser     , ch_acsign    , ch_opsign  , ch_accert, "
                            xSql &= " ch_opcert  , ch_etc1       , ch_etc2      , ch_etc3    , ch_etc4,"
                            xSql &= " ch_etc5    , ch_etc6       , ch_etc7      , ch_etc8    , ch_etc9      , ch_etc10"
                            xSql &= " ) VALUES ( "
                            xSql &= " NULL, '" & SqlEsc(GdInfo.Auto) & "', '" & SqlEsc(GdInfo.jrAuto) & "', '" & SqlEsc(chR.jyAuto) & "', '" & SqlEsc(GdInfo.Saup) & "', "
                            xSql &= " '" & SqlEsc(GdInfo.Weibgu) & "', '" & SqlEsc(GdInfo.Chart) & "', '" & SqlEsc(GdInfo.Yuhyung) & "', '" & SqlEsc(GdInfo.Jinchal) & "', '" & SqlEsc(GdInfo.Ymd) & "', "
                            xSql &= " '" & SqlEsc(GdInfo.Gubun) & "', '" & SqlEsc(GdInfo.SebuGubun) & "', '" & SqlEsc(GdInfo.Jupymd) & "', '" & SqlEsc(chR.Dup1) & "', '" & Cnt & "', "
                            xSql &= " '" & SqlEsc(chR.ysCode) & "', '2', '" & SqlEsc(chR.Myung) & "', '" & SqlEsc(chR.Ilto) & "', '" & SqlEsc(chR.Chongto) & "', "
                            xSql &= " '" & SqlEsc(chR.Haesu) & "', '', '" & SqlEsc(kgsR.SubCode) & "', '" & SqlEsc(kgsR.SubMyung) & "', '" & SqlEsc(chR.sutakChk) & "', "
                            xSql &= " '" & SqlEsc(kgsR.Jungsang) & "', ' ', ' ', '0', ' ', "
                            xSql &= " ' ', '" & SqlEsc(hgUsrR.ID) & "', 0, ' ', 0, "
                            xSql &= " 0, 0, 0, ' ', 0, "
                            xSql &= " ' ', ' ',  DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), DATE_FORMAT(Now(), '%Y%m%d%H%i%s'),  DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                            xSql &= " '" & SqlEsc(hgUsrR.ID) & "',  '" & SqlEsc(hgUsrR.ID) & "', Null, Null, ' ', "
                            xSql &= " ' ', ' ', ' ', ' ', ' ', "
                            xSql &= " ' ', ' ', ' ', ' ', ' ', ' ' ) "
                            Call My_EXECUTE(myCon, xSql, WSREC.DBDir)
                            ' The new row's key is read back by matching the full key plus Dup1
                            ' and Cnt; chAutoSeek gives 0 when nothing matches.
                            kAuto = chAutoSeek("hch" & VB.Left(GdInfo.Ymd, 6), GdInfo.Saup, GdInfo.Weibgu, GdInfo.Chart, GdInfo.Yuhyung, GdInfo.Jinchal, _
                                               GdInfo.Ymd, GdInfo.Gubun, GdInfo.SebuGubun, chR.Dup1, Cnt)
                            ' Added rows are marked "G" in column 13 even though the source row
                            ' was "J".
                            .Cells(Row, 13).Value = "G"
                            .Cells(Row, 14).Value = kAuto
                            .Cells(Row, 15).Value = chR.jyAuto

                            .Cells(Row, 22).Value = chR.ysCode
                            .Cells(Row, 23).Value = chR.Myung
                            .Cells(Row, 24).Value = chR.Ilto
                            .Cells(Row, 25).Value = chR.Haesu
                            .Cells(Row, 26).Value = chR.Chongto
                        End If
                    Else
                        .Cells(Row, 5).Value = kgsR.SubCode
                        .Cells(Row, 6).Value = kgsR.SubMyung
                        .Cells(Row, 9).Value = kgsR.Jungsang
                        .Cells(Row, 15).Value = kgsR.MaleHigh
                        .Cells(Row, 16).Value = kgsR.MaleLow
                        .Cells(Row, 17).Value = kgsR.FemaleHigh
                        .Cells(Row, 18).Value = kgsR.FemaleLow
                        .Cells(Row, 19).Value = kgsR.ChildHigh
                        .Cells(Row, 20).Value = kgsR.ChildLow
                    End If
                    Row += 1
                Next
            End With
            Rs = Nothing
        Catch ex As Exception
            Rs = Nothing
            Call ErrLog2(ex.ToString, True)
        End Try
        ' Cnt is returned even after an exception and counts the item that failed. Example: a
        ' failure on the second insert returns 2, so Chquery still skips two rows.
        Return Cnt
    End Function

    ''' <summary>
    ''' Returns ch_auto of the first row that matches every key field plus ch_dup1 and ch_dup and is
    ''' not marked ch_dc "1", or 0 when none match. It has no Try, so errors go to the caller;
    ''' subCodeSeek's Catch handles them there.
    ''' </summary>
    Public Function chAutoSeek(ByVal ChTbl As String, ByVal Saup As String, ByVal Weibgu As String, _
                               ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, _
                               ByVal Ymd As String, ByVal Gubun As String, ByVal SebuGubun As String, _
                               ByVal Dup1 As Integer, ByVal Dup As Integer) As Double

        Dim Sql As String
        Dim Rs As DataTable = Nothing

        Sql = " SELECT ch_auto FROM " & ChTbl & " "
        Sql &= " WHERE ch_saup = '" & SqlEsc(Saup) & "' "
        Sql &= " AND ch_weibgu = '" & SqlEsc(Weibgu) & "' "
        Sql &= " AND ch_chart = '" & SqlEsc(Chart) & "' "
        Sql &= " AND ch_yuhyung = '" & SqlEsc(Yuhyung) & "' "
        Sql &= " AND ch_jinchal = '" & SqlEsc(Jinchal) & "' "
        Sql &= " AND ch_ymd = '" & SqlEsc(Ymd) & "' "
        Sql &= " AND ch_gubun = '" & SqlEsc(Gubun) & "' "
        Sql &= " AND ch_sebugubun = '" & SqlEsc(SebuGubun) & "' "
        Sql &= " AND ch_dup1 = " & Dup1 & " "
        Sql &= " AND ch_dup = " & Dup & " "
        Sql &= " AND ch_dc <> '1' "
        Rs = My_SELECT(myCon, Sql, WSREC.DBDir)
        If Rs.Rows.Count = 0 Then
            chAutoSeek = 0
        Else
            chAutoSeek = Rs.Rows(0).Item("ch_auto")
        End If
        Rs = Nothing
    End Function

    ''' <summary>
    ''' Converts any value to text with Convert.ToString, which gives an empty string for Nothing,
    ''' then escapes it with MySqlHelper.EscapeString for use inside single quotes.
    ''' </summary>
    Private Shared Function SqlEsc(ByVal Value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(Value))
    End Function

#End Region

    Private Sub sprClear(ByVal sprObj As FpSpread)
        Dim I As Integer
        Dim Sv As SheetView
        For I = 0 To sprObj.Sheets.Count - 1
            Sv = sprObj.Sheets(I)
            ' With dataOnly set to False, cell formatting such as the purple and red colouring is
            ' cleared along with the values, across every sheet.
            Sv.ClearRange(0, 0, Sv.RowCount, Sv.ColumnCount, False)
            Sv = Nothing
        Next
    End Sub

    Private Sub sprCal_CellDoubleClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles CalendarSheet.CellDoubleClick
        Dim Chart As String = txtChartNum.Text
        ' Dates sit in odd columns, so a click on an even column moves one column right. Example:
        ' column 4 becomes 5, while column 3 stays 3.
        Dim Column As Integer = IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column)

        e.Cancel = True

        ' A negative row, such as a header click, stops the handler before anything is cleared.
        If e.Row < 0 Then Exit Sub

        Call sprClear(sprSk)
        PatientList1.Clear()

        Call sprClear(HistorySheet)

        With CalendarSheet.Sheets(0)
            With CalendarSheet.Sheets(0)
                e.Cancel = True
                .SetActiveCell(.ActiveRowIndex, Column)
            End With

            With CalendarSheet.Sheets(0)
                ' If the cell's Tag is not a DateTime, the date and GdInfo.Ymd keep their previous
                ' values and everything below reloads for that earlier date.
                If TypeOf (.Cells(.ActiveRowIndex, Column).Tag) Is DateTime = True Then
                    dtpTDBDate.Value = .Cells(.ActiveRowIndex, Column).Tag
                    GdInfo.Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
                End If

            End With

            ' The chart number read on entry is written back after JinryoChkQuery. With no chart
            ' number the calendar is rebuilt with Makecal_Dic instead of recoloured.
            If Chart <> "" Then     ' Chart
                '-------------------
                Call JinryoChkQuery()

                '----------------------------------------
                txtChartNum.Text = Chart
                Call ApplyCalendarColors(dtpTDBDate.Value)

            Else                                   ' 달력
                Call Makecal_Dic(CalendarSheet.Sheets(0), dtpTDBDate.Value)
            End If

            Call InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd03", dtpTDBDate.Value, "")
            Call ListLoad(Nothing)

            Call JinryoChkQuery()

            Call SkQuery(sprSk, GdInfo, GdInfo.Ymd, False)

            ' Chquery runs after SkQuery and before the daily and weekly totals. It returns at
            ' once when txtChartNum is blank.
            Call Chquery(Chart, GdInfo.Ymd)
            '------------------------------------------------------------
            Call Dayjung()
            Call Jujung()


            ' GdInfo.Auto is refreshed last, from the patient list loaded above, for the chart,
            ' Yuhyung and Jinchal in GdInfo.
            GdInfo.Auto = PatientList1.GetGdAuto(Chart, GdInfo.Yuhyung, GdInfo.Jinchal)
        End With
    End Sub

    ''' <summary>
    ''' Every key press, whatever the key, re-runs the double-click handler on the active cell
    ''' through a made-up left-click event, so the full reload follows each key.
    ''' </summary>
    Private Sub sprCal_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CalendarSheet.KeyDown
        Dim SV As SheetView

        With CalendarSheet
            SV = .Sheets(0)
            Call sprCal_CellDoubleClick(sender, New CellClickEventArgs(.GetRootWorkbook(), _
                                        SV.ActiveRowIndex, SV.ActiveColumnIndex, 0, 0, Windows.Forms.MouseButtons.Left, _
                                        False, False))
            SV = Nothing
        End With
    End Sub

End Class
