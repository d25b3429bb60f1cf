' Fills the waiting-list spreadsheet tabs from database queries and keeps the related patient
' tables in step with them. GallevelDaegi writes one sheet row per GdModel, storing the model in
' the row's first cell Tag, and colors the row by admission, payment and status flags.
' MuliGallevelCount renames the three sheets with per-state counts. The remaining members toggle
' form controls, compute print page counts from Neyong, create or retire ptlist rows to match each
' order's ilto count, and load the progress history grid.
Imports System.Drawing.Color
Imports cspCalculateStructure.ClassFunc
Imports cspControls.cComFunc

Imports cspModCommon.ClassSpread
Imports cspModCommon.ClassVB
Imports cspModCommon.modCommon
Imports cspChPrint
Imports cspRefInterface
Imports cspVarSetup.clsVar
Imports cspHerbs
Imports cspModCommon
Imports cspModels
Imports DevExpress.XtraEditors.Container
Imports cspDrawPrint.clsDrawPrint
Imports FarPoint.Win.Spread
Imports cspModComRecord
Imports Newtonsoft.Json
Imports System.Net.Http
Imports cspModComSpread.clsComSpread
Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Clears sheet nSheet and refills it from Sql. Each row's column 0 Tag holds its GdModel, and
    ''' the 정액 pass at the end reads it back. Rows are preallocated at 500 and grow by 100 when
    ''' filled. When the query returns nothing, the sheet keeps 500 blank rows and the trim and 정액
    ''' steps are skipped. GijunCode, when not blank, switches which rows are highlighted.
    ''' </summary>
    Public Sub GallevelDaegi(Sql As String, nSheet As Integer, ymd As String, Optional GijunCode As String = "")


        With sprMulri.Sheets(nSheet)
            ' Setting the count to 0 before 500 drops the previous contents, values and colors, so
            ' no stale rows remain from the last load.
            .RowCount = 0
            .RowCount = 500
            Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

            Dim gdList As List(Of GdModel) = GetGdModelListFromDataTable(dt)
            ' The DataTable is disposed once the models are built, so later steps read only from
            ' gdList or the cell Tags.
            dt.Dispose()
            If gdList.Count = 0 Then Exit Sub
            Dim lastIdx = .ColumnCount - 1
            Dim i As Integer = 0
            For Each gd As GdModel In gdList

                If i >= .RowCount Then .RowCount += 100
                .Cells(i, 0).Tag = gd
                .Cells(i, .Columns("차트번호").Index).Value = gd.chart
                .Cells(i, .Columns("유형").Index).Value = gd.yuhyung
                .Cells(i, .Columns("수진자").Index).Value = gd.suname
                .Cells(i, .Columns("성").Index).Value = If(gd.sex = "M", "남", "여")
                .Cells(i, .Columns("나이").Index).Value = gd.nai
                .Cells(i, .Columns("외.입").Index).Value = If(gd.weibgu = "1", "입원", "외래")
                .Cells(i, .Columns("진").Index).Value = gd.jinchal
                .Cells(i, .Columns("병실").Index).Value = CodeUtility.GetBsCodeStr(gd.bscode)
                .Cells(i, .Columns("시간").Index).Value = ""
                If Not gd.time = "" Then
                    ' Unlike the other cells, the time goes to column index 8 directly. Only its
                    ' first four characters are kept and formatted with the 00:00 pattern.
                    .Cells(i, 8).Value = sFormat(Strings.Left(gd.time, 4), "00:00")
                End If
                ' Inpatients (weibgu "1") get a status text and a whole-row background chosen by
                ' techk. Any other techk value leaves both unset.
                If gd.weibgu = "1" Then
                    Select Case gd.techk
                        Case "1"
                            .Cells(i, .Columns("수납여부").Index).Value = "퇴원약"
                            .Cells(i, 0, i, lastIdx).BackColor = Color.FromArgb(255, 192, 192)
                        Case "2"
                            .Cells(i, .Columns("수납여부").Index).Value = "입원환자"
                            .Cells(i, 0, i, lastIdx).BackColor = Color.FromArgb(135, 214, 153)
                        Case "3"
                            .Cells(i, .Columns("수납여부").Index).Value = "퇴원환자"
                            .Cells(i, 0, i, lastIdx).BackColor = Color.FromArgb(223, 202, 145)
                    End Select

                ElseIf gd.weibgu = "2" Then
                    ' For outpatients, the paid state shows in default color (Nothing is
                    ' Color.Empty) or red for unpaid. An erchk of "1" then overrides both the text
                    ' and the color.
                    .Cells(i, .Columns("수납여부").Index).Value = If(gd.snchk = "1", "수납완료", "미수납")
                    .Cells(i, .Columns("수납여부").Index).ForeColor = If(gd.snchk = "1", Nothing, Red)
                    If gd.erchk = "1" Then
                        .Cells(i, .Columns("수납여부").Index).Value = "ER 환자"
                        .Cells(i, .Columns("수납여부").Index).ForeColor = Color.FromArgb(192, 0, 192)
                    End If

                End If

                .Cells(i, .Columns("처방일자").Index).Value = sFormat(gd.ymd, "0000-00-00")
                ' The category shown is gubun and sebugubun joined with no separator.
                .Cells(i, .Columns("구분").Index).Value = gd.gubun & gd.sebugubun
                .Cells(i, .Columns("내원사유").Index).Value = gd.chamgo
                .Cells(i, .Columns("UserName").Index).Value = GetUserIdByName(gd.username)
                .Cells(i, .Columns("gdAuto").Index).Value = gd.auto
                .Cells(i, .Columns("gdAuto").Index).Tag = gd.chart
                .Cells(i, .Columns("사업").Index).Value = gd.saup
                .Cells(i, .Columns("jrAuto").Index).Value = gd.jrauto
                .Cells(i, .Columns("보류").Index).Value = gd.etc3
                ' An etc3 hold value of "1" or "2" recolors the text from column 3 to the last
                ' column. Other values keep the colors already set.
                Select Case gd.etc3
                    Case "1"
                        .Cells(i, 3, i, lastIdx).ForeColor = Color.FromArgb(249, 87, 53)
                    Case "2"
                        .Cells(i, 3, i, lastIdx).ForeColor = Color.FromArgb(128, 0, 0)
                End Select

                If gd.weibgu = "2" Then
                    ' This runs after the row background was set, so for outpatients it replaces
                    ' column 5's background.
                    .Cells(i, 5, i, 5).BackColor = Color.FromArgb(192, 192, 255)
                End If

                If gd.spchk = "1" Then
                    ' Applied later still, the spchk highlight overrides the backgrounds of
                    ' columns 0 to 5, including column 5's outpatient color.
                    .Cells(i, 0, i, 5).BackColor = Color.FromArgb(255, 128, 0)
                End If

                ' With a reference code, rows whose sebugubun differs get blue on columns 0–2. A
                ' chk of 2 or 5 then turns column 0 magenta, overriding that blue. Without a
                ' reference code, chk 2 or 5 or okchk 1 colors columns 0–7 blue.
                If Trim(GijunCode) <> "" Then
                    If gd.sebugubun <> GijunCode Then .Cells(i, 0, i, 2).ForeColor = Color.Blue
                    If gd.chk = "2" Or gd.chk = "5" Then .Cells(i, 0).ForeColor = Color.FromArgb(255, 0, 255)
                Else
                    If gd.chk = "2" Or gd.chk = "5" Or gd.okchk = "1" Then .Cells(i, 0, i, 7).ForeColor = Color.Blue
                End If

                i += 1
            Next

            ' Shrinks the sheet from its preallocated size down to the last row that holds data.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            ' On tabs other than 외래, one 특정기간체크 is built for all the listed charts at ymd. Each
            ' row's 정액 cell is then set from the GdModel kept in that row's column 0 Tag.
            If TabMulri.SelectedTab.Text <> "외래" Then
                Dim arrChart As String() = (From s In gdList Select s.chart).ToArray

                Dim 특정기간Chk As New 특정기간체크(ymd, arrChart)

                For j = 0 To .RowCount - 1
                    Dim gd As GdModel = .Cells(j, 0).Tag
                    특정기간Chk.SetCell(.Cells(j, .Columns("정액").Index), gd.chart, gd.yuhyung)
                Next

            End If

        End With
    End Sub
    ''' <summary>
    ''' Returns the id alone when userNameSeek finds no name, otherwise "id(name)", for example
    ''' "A01" with name "X" gives "A01(X)".
    ''' </summary>
    Private Function GetUserIdByName(id As String) As String
        Dim name = userNameSeek(id)
        Return If(name = "", id, id & "(" & name & ")")
    End Function
    ''' <summary>
    ''' Converts any value with Convert.ToString, which turns Nothing into an empty string. It then
    ''' escapes the result with MySqlHelper.EscapeString so it can sit inside a single-quoted SQL
    ''' literal.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function
    ''' <summary>
    ''' Counts the query's rows per state with DataTable.Select and names sheets 0, 1 and 2
    ''' accordingly. For example, on tab index 1 with 7 waiting rows, sheet 0 becomes "입원대기(7)".
    ''' </summary>
    Private Sub MuliGallevelCount(Sql As String)
        Dim dt As DataTable

        ' The prefix comes from the selected tab index (0 외래, 1 입원, otherwise 전체), and the suffix
        ' from the sheet index (0 대기, 1 진행, otherwise 완료).
        Dim tabSheetName = Function(idx As Integer) As String
                               Dim arr As String = ""
                               Select Case TabMulri.SelectedTabIndex
                                   Case 0
                                       arr = "외래"
                                   Case 1
                                       arr = "입원"
                                   Case Else
                                       arr = "전체"
                               End Select
                               Select Case idx
                                   Case 0
                                       arr = arr & "대기"
                                   Case 1
                                       arr = arr & "진행"
                                   Case Else
                                       arr = arr & "완료"
                               End Select
                               Return arr
                           End Function

        dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        ' With no rows the sheet names are reset to their names without a count.
        If dt.Rows.Count > 0 Then
            For i = 0 To 2
                Dim rows() As DataRow = Nothing
                Select Case i
                    Case 0
                        '2024.10.22 대기 = chk 0 > gd_okchk 0, 1로변경
                        If WSREC.Setup167 <> "Y" Then
                            ' Without Setup167, waiting covers chk 0, 2 and 5. With it, waiting
                            ' covers chk 0 or 5 and also requires okchk 0 or 1.
                            rows = dt.Select(" gd_chk = '0'  or gd_chk ='2' or gd_chk = '5' ")
                        Else
                            rows = dt.Select("(gd_chk = '0'  or gd_chk ='5') AND (gd_okchk ='0' or gd_okchk = '1' ) ")
                        End If

                    Case 1
                        ' The in-progress count exists only under Setup167. Otherwise rows stays
                        ' Nothing and sheet 1 gets its plain name.
                        If WSREC.Setup167 = "Y" Then rows = dt.Select(" gd_chk = '2' AND (gd_okchk ='0' or gd_okchk = '1' ) ")
                    Case 2
                        '2024.10.22 수납 = chk 1 > gd_okchk 2로변경
                        If WSREC.Setup167 <> "Y" Then
                            ' A chk of 5 matches both the waiting and the completed filters, so
                            ' such rows are counted on both sheets.
                            rows = dt.Select("gd_chk ='1'  or gd_chk ='5'")
                        Else
                            rows = dt.Select("(gd_chk = '1'  or gd_chk ='5' ) AND (gd_okchk ='1' or gd_okchk = '2' )")
                        End If
                End Select
                If rows Is Nothing OrElse rows.Length = 0 Then
                    sprMulri.Sheets(i).SheetName = tabSheetName(i)
                Else
                    sprMulri.Sheets(i).SheetName = tabSheetName(i) & "(" & rows.Length & ")"
                End If
            Next
        Else
            For i = 0 To 2
                sprMulri.Sheets(i).SheetName = tabSheetName(i)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Enables or disables the command buttons and the three tab items together. The two exit
    ''' sub-items get opposite states: when the rest are enabled, item 0 is disabled and item 1
    ''' enabled. ChogiLoad("1") runs in both cases.
    ''' </summary>
    Private Sub Logchk(Intrue As Boolean)

        If Intrue Then


            cmdNext.Enabled = True
            cmdSave.Enabled = True
            cmdCancel.Enabled = True
            cmdPrint.Enabled = True

            stiSearch.Enabled = True
            stiMsg.Enabled = True
            stiEtc.Enabled = True
        Else
            cmdNext.Enabled = False
            cmdSave.Enabled = False
            cmdCancel.Enabled = False
            cmdPrint.Enabled = False

            stiSearch.Enabled = False
            stiMsg.Enabled = False
            stiEtc.Enabled = False
        End If

        If Intrue Then
            cmdExit.SubItems(0).Enabled = False
            cmdExit.SubItems(1).Enabled = True
        Else
            cmdExit.SubItems(0).Enabled = True
            cmdExit.SubItems(1).Enabled = False
        End If

        ChogiLoad("1")

    End Sub

    ''' <summary>
    ''' Uses UBound(Neyong) as the item count and rounds up to pages of 13. For example, 27 gives 2
    ''' full pages with remainder 1, so 3 pages; 26 gives exactly 2; 5 gives 1. An upper bound of 0
    ''' yields 0 pages.
    ''' </summary>
    Private Sub PageCount(ByRef Page As Integer)

#Disable Warning BC42016 ' 암시적 변환입니다. 
        Dim i, Temp, Rest As Integer
#Enable Warning BC42016 ' 암시적 변환입니다. 
        Dim RowMax As Integer = 13

        i = UBound(Neyong)

        If i = 0 Then
            Page = 0
            Exit Sub
        End If

        Rest = i Mod RowMax
        Temp = i \ RowMax

        If Temp = 0 Then
            Page = 1
        ElseIf Rest > 0 And Temp >= 1 Then
            Page = Temp + 1
        ElseIf Rest = 0 Then
            Page = Temp
        End If
    End Sub

    ''' <summary>
    ''' Same rounding with 16 rows per page but no zero check, so an upper bound of 0 yields 1 page.
    ''' For example, 33 gives 2 remainder 1, so 3 pages.
    ''' </summary>
    Private Sub PageCount2(ByRef Page As Integer)
#Disable Warning BC42016 ' 암시적 변환입니다. 
        Dim i, Temp, Rest As Integer
#Enable Warning BC42016 ' 암시적 변환입니다. 
        Dim RowMax As Integer = 16

        i = UBound(Neyong)

        Rest = i Mod RowMax
        Temp = i \ RowMax

        If Temp = 0 Then
            Page = 1
        ElseIf Rest > 0 And Temp >= 1 Then
            Page = Temp + 1
        ElseIf Rest = 0 Then
            Page = Temp
        End If
    End Sub

    ''' <summary>
    ''' Blanks the six text fields of entry i in place, leaving the array length unchanged.
    ''' </summary>
    Public Sub PrintClear(i As Integer)
        '2021-03-03 배열 인덱스 유지하고 변경시 깨지 때문에 수정
        With Neyong(i)
            .Chongto = ""
            .Code = ""
            .Haesu = ""
            .Ilto = ""
            .Myung = ""
            .Yongbup = ""
        End With
    End Sub


    Private Sub PTlistInsert(Chart As String, Ymd As String)
        Dim rs01 As DataTable = Nothing
        Dim strSql01 As String = ""
        Dim rs02 As DataTable = Nothing
        Dim strSql02 As String = ""
        Dim i, j As Long
        Dim strSql As String = ""

        ' A blank Ymd is passed to JupYmd with the date picker. TableChk then runs on Ymd before
        ' the monthly table is queried.
        If Trim(Ymd) = "" Then JupYmd(dtpTDBDate, Ymd)

        TableChk(Ymd)
        If Trim(Chart) = "" Then Chart = txtChartNum.Text

        lblJumin.Text = "(" & Format(Val(CurrentRecord.birthDay), "0000-00-00") & ")"

        Try
            ' The order table is chosen by month, "ch" plus the first six characters of Ymd. Rows
            ' are matched on CurrentRecord's fields rather than the Chart argument, limited to
            ' gubun '04' and non-cancelled rows.
            strSql01 = " SELECT a.*, b.gd_cusername FROM ch" & Strings.Left(Ymd, 6) & " a, gd04 b"
            strSql01 = strSql01 & " WHERE a.ch_gdauto = b.gd_auto"

            strSql01 = strSql01 & " AND a.ch_saup = '" & SqlText(CurrentRecord.Saup) & "' "
            strSql01 = strSql01 & " AND a.ch_weibgu = '" & SqlText(CurrentRecord.Weibgu) & "' "
            strSql01 = strSql01 & " AND a.ch_chart = '" & SqlText(CurrentRecord.Chart) & "' "
            strSql01 = strSql01 & " AND a.ch_yuhyung = '" & SqlText(CurrentRecord.Yuhyung) & "' "
            strSql01 = strSql01 & " AND a.ch_jinchal = '" & SqlText(CurrentRecord.Jinchal) & "' "
            strSql01 = strSql01 & " AND a.ch_ymd = '" & SqlText(CurrentRecord.Ymd) & "' "
            strSql01 = strSql01 & " AND a.ch_gubun = '04' "
            strSql01 = strSql01 & " AND a.ch_sebugubun = '" & SqlText(CurrentRecord.SebuGubun) & "' "

            strSql01 = strSql01 & " AND a.ch_dc <> '1' "

            strSql01 = strSql01 & " ORDER BY ch_dup1 ASC, ch_dup ASC "
            rs01 = My_SELECT(myCon, strSql01, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSql01, True)
            Exit Sub
        End Try
        ' With no matching orders, nothing is written to ptlist.
        If rs01.Rows.Count = 0 Then
            rs01 = Nothing
            Exit Sub
        End If

        ' For each order, ch_ilto is the number of live ptlist rows it should have. The existing
        ' rows are compared and extra ones inserted or retired.
        For Each dr01 As DataRow In rs01.Rows
            Dim chAuto As Double = dr01("ch_auto")
            Dim chIlto As Long = Val(Trim(dr01("ch_ilto") & ""))
            Dim chOilto As Long = Val(Trim(dr01("ch_oilto") & ""))

            Dim ysCode As String = Trim(dr01("ch_yscode") & "")

            Dim stime As String = ""
            Dim etime As String = ""
            ' ch_values holds a start time in its first five characters and an end time from
            ' character six. For example, "09:0010:30" gives "0900" and "1030", each appended to
            ' ch_ymd.
            If Trim(dr01("ch_values") & "") <> "" Then
                stime = Trim(dr01("ch_ymd") & "") & Replace(Trim(Strings.Left(dr01("ch_values") & "", 5)), ":", "")
                etime = Trim(dr01("ch_ymd") & "") & Replace(Trim(Mid(dr01("ch_values") & "", 6)), ":", "")
            End If

            Dim plCnt As Long = 0

            Try
                ' Live ptlist rows for this order are fetched in pl_dup order, so the retire step
                ' keeps the lowest dup numbers.
                strSql02 = " SELECT * FROM ptlist "
                strSql02 = strSql02 & " WHERE pl_yscode = '" & SqlText(ysCode) & "' "
                strSql02 = strSql02 & " AND pl_chauto = " & chAuto & " "
                strSql02 = strSql02 & " AND pl_ymd = '" & SqlText(CurrentRecord.Ymd) & "' "

                strSql02 = strSql02 & " AND pl_dc <> '1' "

                strSql02 = strSql02 & " ORDER BY pl_dup ASC "
                rs02 = My_SELECT(myCon, strSql02, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(strSql02, True)
                Exit Sub
            End Try
            ' With no rows yet, pl_dup 1 through ilto are inserted. A NULL pl_auto lets MySQL
            ' assign the auto-increment key.
            If rs02.Rows.Count = 0 Then
                For i = 1 To chIlto
                    Try
                        strSql = " REPLACE INTO ptlist "
                        strSql = strSql & " ( pl_auto, pl_ymd, pl_chauto, pl_psauto, pl_dup, pl_dc, pl_chk, pl_yscode, pl_myung, pl_stime, pl_etime, pl_pchk, pl_progress, pl_progressrtf, "
                        strSql = strSql & " pl_opdate, pl_opuser, pl_opsign, pl_opcert, pl_etc1, pl_etc2, pl_etc3, pl_etc4, pl_etc5 ) "
                        strSql = strSql & " VALUES ( "
                        strSql = strSql & " NULL, '" & SqlText(Trim(dr01("ch_ymd") & "")) & "', " & Trim(dr01("ch_auto")) & ", 0, " & i & ", '0', '0', "
                        strSql = strSql & " '" & SqlText(Trim(dr01("ch_yscode") & "")) & "', '" & SqlText(Trim(dr01("ch_myung") & "")) & "', '" & SqlText(stime) & "', '" & SqlText(etime) & "', '0', '', '', '', "
                        strSql = strSql & " '', '', '', '', '', '', '', '' ) "
                        ' Any failure logs the SQL and leaves the whole method. Rows written
                        ' before the failure stay in place.
                        My_EXECUTE(myCon, strSql, WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(strSql, True)
                        Exit Sub
                    End Try
                Next
            Else
                j = rs02.Rows.Count
                ' With fewer rows than ilto, numbering continues from the current count. For
                ' example, 2 existing rows and ilto 4 insert dup 3 and 4.
                If chIlto > j Then
                    For i = j + 1 To chIlto
                        Try
                            strSql = " REPLACE INTO ptlist "
                            strSql = strSql & " ( pl_auto, pl_ymd, pl_chauto, pl_psauto, pl_dup, pl_dc, pl_chk, pl_yscode, pl_myung, pl_stime, pl_etime, pl_pchk, pl_progress, pl_progressrtf, "
                            strSql = strSql & " pl_opdate, pl_opuser, pl_opsign, pl_opcert, pl_etc1, pl_etc2, pl_etc3, pl_etc4, pl_etc5 ) "
                            strSql = strSql & " VALUES ( "
                            strSql = strSql & " NULL, '" & SqlText(Trim(dr01("ch_ymd") & "")) & "', " & Trim(dr01("ch_auto")) & ", 0, " & i & ", '0', '0', "
                            strSql = strSql & " '" & SqlText(Trim(dr01("ch_yscode") & "")) & "', '" & SqlText(Trim(dr01("ch_myung") & "")) & "', '" & SqlText(stime) & "', '" & SqlText(etime) & "', '0', '', '', '', "
                            strSql = strSql & " '', '', '', '', '', '', '', '' ) "
                            My_EXECUTE(myCon, strSql, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2(strSql, True)
                            Exit Sub
                        End Try
                    Next
                ElseIf chIlto < j Then
                    For Each dr02 As DataRow In rs02.Rows
                        Dim plAuto As Double = dr02("pl_auto")
                        plCnt = plCnt + 1
                        If plCnt > chIlto Then
                            Try
                                strSql = " UPDATE ptlist SET "
                                strSql = strSql & " pl_dc = '1' "
                                strSql = strSql & " WHERE pl_auto = " & plAuto & " "
                                My_EXECUTE(myCon, strSql, WSREC.DBDir)
                            Catch ex As Exception
                                ErrLog2(strSql, True)
                                Exit Sub
                            End Try
                        End If
                    Next
                End If
            End If
            rs02 = Nothing
        Next

        rs01 = Nothing
    End Sub
    ''' <summary>
    ''' 환자의 Progress 기록(계속진료,전과 등) 조회
    ''' </summary>
    ''' <returns>조회개수 0이면 False를 반환</returns>
    Private Function ptProgressHistoryLoad(Chart As String, Ymd As String) As Boolean
        ' The grid is emptied first, so a lookup with no rows leaves it blank and returns False.
        sprProgressHistory.ActiveSheet.RowCount = 0

        Dim result As Boolean

        ' If(x, "") turns a Nothing argument into an empty string before escaping, so the
        ' interpolated query always gets a string.
        Dim safeChart As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Chart, ""))
        Dim safeYmd As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Ymd, ""))

        ' Takes all non-cancelled progress entries for the chart up to and including Ymd, newest
        ' date first, then by pl auto descending.
        Dim sSql = $"
        SELECT * FROM ptprogress 
        WHERE pp_chart = '{safeChart}' 
        AND pp_ymd <= '{safeYmd}' 
        AND pp_dc <> '1' 
        ORDER BY pp_ymd DESC, pp_plauto DESC "
        Dim dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            result = False
        Else

            sprProgressHistory.SuspendLayout()

            Dim Sheet = sprProgressHistory.ActiveSheet
            Dim rowIdx As Integer = -1

            ' Each row is read into a freshly cleared PtProgressRecord. The grid grows one row at
            ' a time, and columns 0–4 get the date, code, name, progress text and auto key.
            For Each dr In dt.Rows
                Dim pg As New PtProgressRecord

                ptProgressRecordClear(pg)
                ptProgressReadFromRs(dr, pg)
                rowIdx += 1
                Sheet.RowCount = rowIdx + 1
                Sheet.Cells(rowIdx, 0).Value = Format(Val(pg.Ymd), "0000-00-00")
                Sheet.Cells(rowIdx, 1).Value = pg.ysCode
                Sheet.Cells(rowIdx, 2).Value = pg.ysMyung
                Sheet.Cells(rowIdx, 3).Value = pg.Progress
                Sheet.Cells(rowIdx, 4).Value = pg.Auto
                ' Each row is sized to 1.1 times its preferred height so the full progress text is
                ' visible.
                Sheet.Rows(rowIdx).Height = Sheet.GetPreferredRowHeight(rowIdx, True, True) * 1.1
            Next

            Sheet = Nothing

            ' Layout is suspended during the fill and resumed once, after all rows are written.
            sprProgressHistory.ResumeLayout()

            dt.Dispose()

            result = True
        End If
        Return result
    End Function

End Class
