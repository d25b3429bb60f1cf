' Builds meal-count summaries for a date range. foodCount_ reads diet-order rows from besiklist
' and expands each row into one quoted value tuple per meal slot (1 to 4), once for the patient
' diet and once for the guardian diet. It then writes every tuple to the summary table in a single
' REPLACE INTO. ListLoad is the entry point: it checks the view right, the Saup code, the date
' order and the type selection, and calls tmpTableCreate. It then either fills the list sheet or
' runs foodCount_ and hands off to the display routine chosen by the active count sheet. The Saup,
' Symd and Eymd properties re-read the form controls on every access, so validation and querying
' see the same control values only if nothing changes in between.
Imports cspModCommon.modCommon

Partial Public Class FrmNewBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements miteNo.영양실.Controller.IBesikCount

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal by doubling backslashes and single quotes,
    ''' so a'b\ becomes a''b\\. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns False when the select throws (the SQL is logged first) or matches no rows, and True
    ''' otherwise, even if no tuple was produced. WardSql is inserted unquoted, so it must already
    ''' be a quoted comma list such as WardSql_Setting returns.
    ''' </summary>
    Public Function foodCount_(ByVal Saup As String, ByVal Symd As String, ByVal Eymd As String, ByVal sChart As String, Optional ByVal WardSql As String = "", Optional ByVal ChiRyo As Boolean = False) As Boolean
        Dim SQL As String = ""
        Dim Dt As DataTable = Nothing
        Dim fsR As New FoodSumRecord
        Dim Gubun As String = Nothing
        Dim tmpList As New List(Of String)
        ' Per-meal gates (b, l, d, k): each EndEx flag covers the patient code and each NotEndEx
        ' flag covers the guardian code. They start True and are reassigned only when ChiRyo is
        ' True, so in a normal count every meal passes the gate.
        Dim bEndEx As Boolean = True
        Dim bNotEndEx As Boolean = True

        '
        Dim lEndEx As Boolean = True
        Dim lNotEndEx As Boolean = True
        Dim dEndEx As Boolean = True
        Dim dNotEndEx As Boolean = True
        Dim kEndEx As Boolean = True
        Dim kNotEndEx As Boolean = True

        ' Resets the progress bar, which the row loop below advances.
        Bar.Value = 0

        Try
            SQL = " SELECT * FROM besiklist "
            SQL = SQL & " WHERE bl_saup = '" & SqlText(Saup) & "' "
            SQL = SQL & " AND bl_ymd >= '" & SqlText(Symd) & "' "
            SQL = SQL & " AND bl_ymd <= '" & SqlText(Eymd) & "' "
            ' The chart filter is optional; a blank or all-space chart searches every chart.
            If Trim(sChart) <> "" Then
                SQL = SQL & " AND bl_chart = '" & SqlText(sChart) & "' "
            End If
            ' Ward codes are compared with the first three characters of bl_bscode.
            If Trim(WardSql) <> "" Then
                SQL = SQL & " AND LEFT(bl_bscode, 3) IN ( " & WardSql & " ) "
            End If

            ' This keeps rows where at least one meal's patient code starts with 02 or 05. Whether
            ' each individual meal qualifies is decided again inside the loop.
            If ChiRyo = True Then
                SQL = SQL & "AND ( ( LEFT(bl_b_gubun, 2) IN ( '02', '05') ) OR ( LEFT(bl_l_gubun, 2) IN ( '02', '05') ) OR ( LEFT(bl_d_gubun, 2) IN ( '02', '05') ) OR ( LEFT(bl_k_gubun, 2) IN ( '02', '05') ) ) "
            End If

            Dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Return False
        End Try

        ' An empty result set ends the method with False before any progress or insert work.
        If Dt.Rows.Count = 0 Then
            Dt = Nothing
            Return False
        End If

        ' tolCount is greater than zero here, so the percentage below never divides by zero.
        Dim tolCount As Integer = Dt.Rows.Count
        Dim nowCount As Integer = 0

        For Each dRow As DataRow In Dt.Rows
            If ChiRyo = True Then
                Dim fB As String = Trim(CStr(dRow.Item("bl_b_gubun") & ""))
                Dim fL As String = Trim(CStr(dRow.Item("bl_l_gubun") & ""))
                Dim fD As String = Trim(CStr(dRow.Item("bl_d_gubun") & ""))
                Dim fK As String = Trim(CStr(dRow.Item("bl_k_gubun") & ""))
                Dim fBb As String = Trim(CStr(dRow.Item("bl_b_bgubun") & ""))
                Dim fLb As String = Trim(CStr(dRow.Item("bl_l_bgubun") & ""))
                Dim fDb As String = Trim(CStr(dRow.Item("bl_d_bgubun") & ""))
                Dim fKb As String = Trim(CStr(dRow.Item("bl_k_bgubun") & ""))
                '1. 식종확인
                If fB <> "" Then If Strings.Left(fB, 2) <> "02" And Strings.Left(fB, 2) <> "05" Then bEndEx = False Else bEndEx = True Else bEndEx = False
                ' Each flag becomes True only for a non-empty code starting with 02 or 05. For
                ' example, 0512 gives True, while 0301 and an empty code give False. The flags are
                ' recomputed for every row.
                If fL <> "" Then If Strings.Left(fL, 2) <> "02" And Strings.Left(fL, 2) <> "05" Then lEndEx = False Else lEndEx = True Else lEndEx = False
                If fD <> "" Then If Strings.Left(fD, 2) <> "02" And Strings.Left(fD, 2) <> "05" Then dEndEx = False Else dEndEx = True Else dEndEx = False
                If fK <> "" Then If Strings.Left(fK, 2) <> "02" And Strings.Left(fK, 2) <> "05" Then kEndEx = False Else kEndEx = True Else kEndEx = False
                '2. 행선확인
                If fBb <> "" Then If Strings.Left(fBb, 2) <> "02" And Strings.Left(fBb, 2) <> "05" Then bNotEndEx = False Else bNotEndEx = True Else bNotEndEx = False
                ' The same test is applied to the guardian codes, so in ChiRyo mode a guardian
                ' entry is kept only when its own code qualifies.
                If fLb <> "" Then If Strings.Left(fLb, 2) <> "02" And Strings.Left(fLb, 2) <> "05" Then lNotEndEx = False Else lNotEndEx = True Else lNotEndEx = False
                If fDb <> "" Then If Strings.Left(fDb, 2) <> "02" And Strings.Left(fDb, 2) <> "05" Then dNotEndEx = False Else dNotEndEx = True Else dNotEndEx = False
                If fKb <> "" Then If Strings.Left(fKb, 2) <> "02" And Strings.Left(fKb, 2) <> "05" Then kNotEndEx = False Else kNotEndEx = True Else kNotEndEx = False


            End If


            ' One fsR instance is reused for every row and meal. foodSumSave turns it into text at
            ' once, so later overwrites do not change tuples already queued.
            fsR.Saup = Saup
            fsR.Chart = Trim(CStr(dRow.Item("bl_chart") & ""))
            fsR.Ymd = Trim(CStr(dRow.Item("bl_ymd") & ""))
            ' The type comes from yuhyungSeek for this chart and date. A blank type skips the
            ' whole row, but the row still counts toward progress.
            fsR.Yuhyung = yuhyungSeek(fsR.Chart, fsR.Ymd, fsR.YuhyungName)
            fsR.Suname = Trim(CStr(dRow.Item("bl_suname") & ""))
            fsR.bsCode = Trim(CStr(dRow.Item("bl_bscode") & ""))
            ' The ward name is the first character of the code plus a suffix, so 3A1 becomes "3
            ' 병동".
            fsR.bsCodeName = Strings.Left(fsR.bsCode, 1) & " 병동"
            fsR.Sex = Trim(CStr(dRow.Item("bl_sex") & ""))
            fsR.Age = Trim(CStr(dRow.Item("bl_nai") & ""))
            fsR.yCheck = Trim(CStr(dRow.Item("bl_ycheck") & ""))
            If Trim(fsR.Yuhyung) <> "" Then
                If ChiRyo = True Then
                    ' In ChiRyo mode, rows of type 05 jump past all four meals to NextRecord. The
                    ' progress step after it still runs.
                    If Trim(fsR.Yuhyung) = "05" Then GoTo NextRecord
                End If

                ' Meal index 1 to 4 selects the b, l, d or k columns and is the meal slot fs_bld. bN
                ' picks the guardian columns (bgubun, bname) over the patient's (gubun, name).
                Dim foodSearch = Sub(s As Integer, bN As Boolean)
                                     If bN Then
                                         Select Case s
                                             Case 1
                                                 fsR.Gubun = Trim(CStr(dRow.Item("bl_b_bgubun") & "")) : fsR.bName = Trim(CStr(dRow.Item("bl_b_bname") & ""))
                                             Case 2
                                                 fsR.Gubun = Trim(CStr(dRow.Item("bl_l_bgubun") & "")) : fsR.bName = Trim(CStr(dRow.Item("bl_l_bname") & ""))
                                             Case 3
                                                 fsR.Gubun = Trim(CStr(dRow.Item("bl_d_bgubun") & "")) : fsR.bName = Trim(CStr(dRow.Item("bl_d_bname") & ""))
                                             Case 4
                                                 fsR.Gubun = Trim(CStr(dRow.Item("bl_k_bgubun") & "")) : fsR.bName = Trim(CStr(dRow.Item("bl_k_bname") & ""))
                                         End Select
                                     Else
                                         Select Case s
                                             Case 1
                                                 fsR.Gubun = Trim(CStr(dRow.Item("bl_b_gubun") & "")) : fsR.bName = Trim(CStr(dRow.Item("bl_b_name") & ""))
                                             Case 2
                                                 fsR.Gubun = Trim(CStr(dRow.Item("bl_l_gubun") & "")) : fsR.bName = Trim(CStr(dRow.Item("bl_l_name") & ""))
                                             Case 3
                                                 fsR.Gubun = Trim(CStr(dRow.Item("bl_d_gubun") & "")) : fsR.bName = Trim(CStr(dRow.Item("bl_d_name") & ""))
                                             Case 4
                                                 fsR.Gubun = Trim(CStr(dRow.Item("bl_k_gubun") & "")) : fsR.bName = Trim(CStr(dRow.Item("bl_k_name") & ""))
                                         End Select
                                     End If
                                     ' The served flag is the meal's own; the first two digits of the code are
                                     ' the diet kind (01 to 08) that the 식이구분별 sheet counts.
                                     fsR.BLD = CStr(s)
                                     ' Choose is 1-based, so s = 3 reads bl_d_chk.
                                     fsR.Chk = Trim(CStr(dRow.Item(CStr(Choose(s, "bl_b_chk", "bl_l_chk", "bl_d_chk", "bl_k_chk"))) & ""))
                                     ' boho marks the guardian tuple with "1" and the patient
                                     ' tuple with "0".
                                     fsR.boho = If(bN, "1", "0")
                                     fsR.lGubun = Strings.Left(fsR.Gubun, 2)
                                 End Sub

                ' A meal whose cancel flag is "1" contributes neither a patient tuple nor a
                ' guardian tuple. Otherwise the patient tuple needs a non-empty code and a passing
                ' gate.
                If Trim((dRow.Item("bl_b_cancel") & "")) <> "1" Then
                    Gubun = Trim((dRow.Item("bl_b_gubun") & ""))
                    If Trim(Gubun) <> "" And bEndEx Then
                        foodSearch(1, False)
                        Call foodSumSave(fsR, tmpList)
                    End If

                    Gubun = Trim((dRow.Item("bl_b_bgubun") & ""))
                    If Trim(Gubun) <> "" And bNotEndEx Then
                        foodSearch(1, True)
                        ' bName has just been overwritten with the guardian name, so a guardian
                        ' code without a name is not saved.
                        If Trim(fsR.bName) <> "" Then Call foodSumSave(fsR, tmpList)
                    End If
                End If
                If Trim((dRow.Item("bl_l_cancel") & "")) <> "1" Then
                    Gubun = Trim((dRow.Item("bl_l_gubun") & ""))
                    If Trim(Gubun) <> "" And lEndEx Then
                        foodSearch(2, False)
                        Call foodSumSave(fsR, tmpList)
                    End If

                    Gubun = Trim((dRow.Item("bl_l_bgubun") & ""))
                    If Trim(Gubun) <> "" And lNotEndEx Then
                        foodSearch(2, True)
                        If Trim(fsR.bName) <> "" Then Call foodSumSave(fsR, tmpList)
                    End If
                End If
                If Trim((dRow.Item("bl_d_cancel") & "")) <> "1" Then

                    Gubun = Trim((dRow.Item("bl_d_gubun") & ""))
                    If Trim(Gubun) <> "" And dEndEx Then
                        foodSearch(3, False)
                        Call foodSumSave(fsR, tmpList)
                    End If

                    Gubun = Trim((dRow.Item("bl_d_bgubun") & ""))
                    If Trim(Gubun) <> "" And dNotEndEx Then
                        foodSearch(3, True)
                        If Trim(fsR.bName) <> "" Then Call foodSumSave(fsR, tmpList)
                    End If
                End If
                ' The dinner and late blocks follow the same rules as breakfast and lunch.
                If Trim((dRow.Item("bl_K_cancel") & "")) <> "1" Then

                    Gubun = Trim((dRow.Item("bl_k_gubun") & ""))
                    If Trim(Gubun) <> "" And kEndEx Then
                        foodSearch(4, False)
                        Call foodSumSave(fsR, tmpList)
                    End If

                    Gubun = Trim((dRow.Item("bl_k_bgubun") & ""))
                    If Trim(Gubun) <> "" And kNotEndEx Then
                        foodSearch(4, True)
                        If Trim(fsR.bName) <> "" Then Call foodSumSave(fsR, tmpList)
                    End If
                End If

NextRecord:
            End If

            nowCount = nowCount + 1
            ' Progress is a percentage of rows handled: 3 of 8 rows gives 37.5. DoEvents lets the
            ' bar repaint during long loops.
            Bar.Value = (nowCount / tolCount) * 100
            Application.DoEvents()
        Next

        ' All tuples go out in one statement. When the list is empty, nothing is written to the
        ' summary table.
        If tmpList.Count > 0 Then
            Bar.Text = "검색데이터 생성중 입니다. 잠시만 기다려주세요."
            Application.DoEvents()


            ' REPLACE INTO overwrites any existing row with the same key instead of failing. The
            ' table name comes from _summaryTableName and is wrapped in backticks.
            SQL = " REPLACE INTO `" & _summaryTableName & "`("
            SQL = SQL & " fs_saup, fs_chart, fs_ymd, fs_bld, fs_gubun, fs_name, "
            SQL = SQL & " fs_chk, fs_yuhyung, fs_yuhyungname, fs_suname, fs_bscode, fs_bscodename, "
            SQL = SQL & " fs_sex, fs_age, fs_lgubun, fs_lgubunname, fs_boho, fs_ycheck "
            SQL = SQL & " ) VALUES "
            SQL = SQL & Join(tmpList.ToArray, ",")

            ' The result of this call does not change the method's return value.
            My_EXECUTE(myCon, SQL, "test")

            Bar.Text = ""
        End If

        Dt = Nothing


        Return True

    End Function

    ''' <summary>
    ''' Sets the served and unserved counters of all four meals, and both totals, back to zero.
    ''' </summary>
    Private Sub foodCountClear(ByRef foodC As foodCount)

        foodC.bEnd = 0
        foodC.bNotEnd = 0
        foodC.lEnd = 0
        foodC.lNotEnd = 0
        foodC.dEnd = 0
        foodC.dNotEnd = 0
        foodC.kEnd = 0
        foodC.kNotEnd = 0
        foodC.tEnd = 0
        foodC.tNotEnd = 0

    End Sub

    ''' <summary>
    ''' Appends one tuple whose 18 values follow the same order as the column list in foodCount_. A
    ''' column added in one place must be added in the other. Every value, numeric or not, is
    ''' escaped and single-quoted.
    ''' </summary>
    Private Sub foodSumSave(ByVal fsR As FoodSumRecord, ByVal ListQuery As List(Of String))

        Dim Sql As String = ""

        Sql = "( '" & SqlText(fsR.Saup) & "', '" & SqlText(fsR.Chart) & "', '" & SqlText(fsR.Ymd) & "', '" & SqlText(fsR.BLD) & "', '" & SqlText(fsR.Gubun) & "', '" & SqlText(fsR.bName) & "', "
        Sql = Sql & " '" & SqlText(fsR.Chk) & "', '" & SqlText(fsR.Yuhyung) & "', '" & SqlText(fsR.YuhyungName) & "',  '" & SqlText(fsR.Suname) & "', '" & SqlText(fsR.bsCode) & "', "
        Sql = Sql & " '" & SqlText(fsR.bsCodeName) & "', '" & SqlText(fsR.Sex) & "', '" & SqlText(fsR.Age) & "', '" & SqlText(fsR.lGubun) & "', '" & SqlText(fsR.lGubunName) & "', '" & SqlText(fsR.boho) & "' ,'" & SqlText(fsR.yCheck) & "' ) "

        ListQuery.Add(Sql)

    End Sub


    ''' <summary>
    ''' 병동 SQL 만들기
    ''' </summary>
    ''' <history>
    ''' 2022-08-04    병동 체크리스트로 변환
    ''' </history>
    Private Function WardSql_Setting() As String

        ' A checked chkBD means all wards, and the empty string tells foodCount_ to apply no ward
        ' filter.
        If chkBD.CheckState = CheckState.Checked Then
            WardSql_Setting = ""
            Exit Function
        End If

        ' An empty selection also yields no filter rather than a filter that matches nothing.
        Dim wardArr As Object() = chkCmbWard.SelectedValue(0, False)
        If wardArr Is Nothing OrElse wardArr.Count = 0 Then
            WardSql_Setting = ""
            Exit Function
        End If

        ' Selected values A01 and B02 become " 'A01','B02' ", ready for the IN list.
        WardSql_Setting = " '" & Join(wardArr, "','") & "' "
        Exit Function

    End Function

    ''' <summary>
    ''' Builds the same ward list from the cells of sprWard's first sheet, read column by column.
    ''' </summary>
    Private Function WardSql_Setting_back() As String

        Dim tmpTcode As List(Of String) = New List(Of String)
        Dim rowTmp As String()

        If chkBD.CheckState = CheckState.Checked Then
            WardSql_Setting_back = ""
            Exit Function
        End If

        With sprWard.Sheets(0)
            For nCol As Integer = 0 To .ColumnCount - 1
                For nRow As Integer = 0 To .RowCount - 1
                    rowTmp = Split(Trim(.Cells(nRow, nCol).Value), " | ")
                    ' Only cells that split on " | " into exactly two parts contribute, and only
                    ' their first part: "A01 | name" gives A01, while a bare "A01" is ignored.
                    If rowTmp.Length = 2 Then
                        Call tmpTcode.Add(rowTmp(0))
                    End If
                Next
            Next
        End With

        If tmpTcode.Count = 0 Then
            WardSql_Setting_back = ""
            Exit Function
        End If

        WardSql_Setting_back = " '" & Join(tmpTcode.ToArray, "','") & "' "

    End Function
    Private ReadOnly Property Saup() As String
        Get
            ' Takes the first two characters of the combo text. ListLoad rejects the value unless
            ' it is numeric.
            Saup = Strings.Left(cmbSaup.Text, 2)
        End Get
    End Property
    Private ReadOnly Property Symd() As String
        Get
            ' The yyyyMMdd form makes string order match date order, so ListLoad can compare Symd
            ' and Eymd as strings, for example 20240105 > 20231231.
            Symd = Format(dtpSymd.Value, "yyyyMMdd")
        End Get
    End Property
    Private ReadOnly Property Eymd() As String
        Get
            Eymd = Format(dtpEymd.Value, "yyyyMMdd")
        End Get
    End Property
    Private Function ListLoad() As Boolean
        Dim cChart As String = ""
        Dim YuhCheck As Boolean
        Dim cYuh As String = ""

        ' Only an aSelect value of "1" grants the view right.
        If Trim(eUsrR.aSelect) <> "1" Then
            Msg(eUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        If Not IsNumeric(Saup) Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        If Symd > Eymd Then
            Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        Dim WardSql As String = WardSql_Setting()


        If Trim(txtChart.Text) <> "" Then
            ' The chart is zero-padded to eight digits, so 123 becomes 00000123. Text without a
            ' leading number gives Val = 0, which becomes 00000000.
            cChart = Format(Val(txtChart.Text), "00000000")
        End If

        'checkBox로 변환

        If chkAll.Checked = True Then
            YuhCheck = True
        Else
            ' When chkAll is checked, cYuh stays empty and the type check passes without calling
            ' YuhyungSelectCheck.
            YuhCheck = YuhyungSelectCheck(cYuh)
        End If
        If YuhCheck = False Then
            Msg("유형을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim curTab = tabFood.SelectedTabIndex

        ' tmpTableCreate runs before either tab loads its data.
        Call tmpTableCreate("")

        Select Case curTab
            Case 0
                Call ListRead(Saup, Symd, Eymd, cChart, cYuh, WardSql)
                With sprList.ActiveSheet
                    ' Shrinks the sheet to its last row holding data.
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                End With
            Case 1
                ' The return value is not checked, so the display routine runs even when no rows
                ' matched.
                Call foodCount_(Saup, Symd, Eymd, cChart, WardSql, False)

                ' Count sheets 3, 4 and 5 have dedicated display routines; any other sheet is
                ' shown by code.
                Select Case sprListCount.ActiveSheetIndex
                    Case 3
                        Call displayOfCount(cYuh)
                    Case 4
                        Call displayOfName(cYuh)
                    Case 5
                        Call DisplayOfChiryo(sprListCount.ActiveSheetIndex)
                    Case Else
                        Call displayOfCode(cYuh)
                End Select
                With sprListCount.ActiveSheet
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                End With

        End Select

        Return True

    End Function

    ''' <summary>
    ''' Replaces the caller's record with a fresh instance, which resets every field, including gcR.
    ''' </summary>
    Private Sub chiryoRecordClear(ByRef rec As foodChiryoRecord)
        rec = New foodChiryoRecord()
    End Sub

    ''' <summary>
    ''' Grows the sheet when needed and writes the date in column 0. Group nR then fills columns
    ''' 3nR+1 to 3nR+3 with served, not served and total, so group 2 uses columns 7, 8 and 9.
    ''' </summary>
    Private Sub spreadChiryoInsert(ByVal row As Integer, ByVal countR As foodChiryoRecord, ByVal nTab As Integer, nSheet As Integer, Optional ByVal totalTrue As Boolean = False)
        Dim nCol As Integer
        With sprListCount.Sheets(nSheet)
            .RowCount = Math.Max(.RowCount, row + 1)
            .SetValue(row, 0, countR.Ymd)


            For nR As Integer = 0 To 2
                nCol = nR * 3
                .SetValue(row, nCol + 1, countR.gcR(nR).countEnd)
                .SetValue(row, nCol + 2, countR.gcR(nR).countNotEnd)
                .SetValue(row, nCol + 3, countR.gcR(nR).countTotal)
            Next

            If (totalTrue = True) Then
                Dim aStyle As New FarPoint.Win.Spread.StyleInfo()
                aStyle.BackColor = Color.FromArgb(192, 255, 192)
                ' A column index of -1 styles the whole row, which marks a total row in light
                ' green.
                .SetStyleInfo(row, -1, aStyle)
            End If
        End With

    End Sub

End Class
