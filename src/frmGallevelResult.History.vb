Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports cspControls
Imports cspModCommon
Imports cspModComRecord
Imports cspModels.Cs2002
Imports cspRefInterface
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Partial Public Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

    ' [수정] 로딩 상태를 파악할 플래그 추가

    ' -------------------------------------------------------------
    ' 직전치료내용을 불러오는 부분 (Select Original Source)
    ' -------------------------------------------------------------
    Private Sub HistoryData(ByVal Chart As String, ByVal Symd As String, ByVal Eymd As String, ByVal sLabs As String, ByVal codeList As List(Of String))
        ' Rebuilds sheet 1 of the lab grid as a matrix: one row per test and reference range, and
        ' one column per result date. The column merge on column 0 is off during the rebuild and
        ' is restored at the end.
        Dim Spr As SheetView = spr_GamsaResult.Sheets(1)
        Spr.SetColumnMerge(0, Model.MergePolicy.None)
        ' Unparseable dates become Date.MinValue, and the month loop below is built from these two
        ' values.
        Dim cmpSymd As Date = modCommon.getDate(Symd, Date.MinValue)
        Dim cmpEymd As Date = modCommon.getDate(Eymd, Date.MinValue)


        Dim datas As New List(Of LabResult)
        ' Each month of the range is read from its own la and ch table pair. A month where either
        ' table is missing is skipped, so its results are absent from the matrix.
        Dim monthList = DateUtils.LoopMonthRange(cmpSymd, cmpEymd)
        Dim cBar As New CsBarController(Bar)
        Bar.Visible = True
        Dim loopIndex As Integer = 0
        Dim totalCount = monthList.Count
        For Each mm In monthList
            loopIndex += 1
            cBar.Progress(loopIndex, totalCount, Nothing)
            ' DoEvents lets the progress bar repaint between monthly queries, and it also lets
            ' other UI events run while loading.
            Application.DoEvents()

            Dim pTableName = $"la{mm:yyyyMM}"
            Dim pTableNameHis = $"ch{mm:yyyyMM}"

            If Not TableManagement.Instance.Exists(WSREC.DBDir, pTableName) OrElse
               Not TableManagement.Instance.Exists(WSREC.DBDir, pTableNameHis) Then Continue For

            Dim collection = LaRepository.GetLaCollectionGallevelResult(
                        pTableNameHis, pTableName, Chart, Symd, Eymd, sLabs, codeList)
            If collection.Any Then
                datas.AddRange(collection)
            End If
        Next

        ' Clears data rows, then resets to four columns, which drops every date column of a
        ' previous call. Columns are found by name afterwards, so the first four must be named
        ' "검사종류", "검사명", "참조치" and "서브코드".
        If Spr.GetLastNonEmptyRow(NonEmptyItemFlag.Data) >= 0 Then Spr.RemoveRows(0, Spr.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)
        Spr.RowCount = 0
        Spr.ColumnCount = 4
        '[검사종류]
        '[검사명]
        '[참조치]
        Dim rowIndex As Integer = 0
        ' Yields the test codes in the order they first appear in datas. Distinct removes a code
        ' that comes back under another SubMyung or Jungsang.
        Dim groupedCodes = From item In datas
                           Group item By Key = $"{item.SubMyung}|{item.YsCode}|{item.Jungsang}" _
                                   Into Group
                           Let code = Group.First.YsCode
                           Select code


        For Each code In groupedCodes.Distinct
            Dim listByCode = datas.FindAll(Function(x) x.YsCode = code)
            ' Within one code, one row is made per SubMyung|Jungsang pair, ordered by the SubCode
            ' of the group's last item. For example, a code with two sub-tests gives two rows.
            Dim groupedList = From item In listByCode
                   Group item By key = $"{item.SubMyung}|{item.Jungsang}" Into Group
                   Order By Group.Last.SubCode
                   Select Group
            For Each g In groupedList
                Dim o = g.First()
                Spr.RowCount += 1
                Spr.Cells(rowIndex, Spr.Columns("검사종류").Index).Value = o.YsCode
                Spr.Cells(rowIndex, Spr.Columns("검사명").Index).Value = o.SubMyung
                ' The tag SubMyung|YsCode|Jungsang is the key that the value loop below matches to
                ' place each result in its row.
                Spr.Cells(rowIndex, Spr.Columns("검사명").Index).Tag = $"{o.SubMyung}|{o.YsCode}|{o.Jungsang}"
                Spr.Cells(rowIndex, Spr.Columns("참조치").Index).Value = o.Jungsang
                Spr.Cells(rowIndex, Spr.Columns("서브코드").Index).Value = o.SubCode
                rowIndex += 1
            Next
        Next

        Dim curYmd = ""
        Dim curRow = 0
        Dim loopRow = 0
        ' Results are walked newest first by the date at characters 21–28 of Key. Equal dates are
        ' therefore adjacent, and each distinct date gets exactly one new column, labelled through
        ' Dtrim.
        For Each item In (From x In datas Select pair = (x, Mid(x.Key, 21, 8)) Order By pair.Item2 Descending)

            Dim labo = item.x
            Dim Ymd = item.Item2
            If loopRow = 0 OrElse curYmd <> Ymd Then
                Spr.AddColumns(Spr.ColumnCount, 1)
                Spr.ColumnHeader.Columns(Spr.ColumnCount - 1).Width = 150
                Spr.ColumnHeader.Columns(Spr.ColumnCount - 1).Label = modCommon.Dtrim(Ymd)
                curYmd = Ymd
            End If
            ' The patient's age at the result date, cut to three characters, feeds the sex- and
            ' age-dependent abnormality check.
            Dim Age = Strings.Left(AgeCalculate(Ymd, ExamInfo.birthDay), 3)

            curRow = Spr.ColumnCount - 1

            Dim gdcode = labo.YsCode
            Dim gdsub = labo.SubCode
            Dim gdval = labo.Values
            Dim searchText = $"{labo.SubMyung}|{labo.YsCode}|{labo.Jungsang}"
            ' Searches rows top-down for the first whose 검사명 tag equals the result's key. The
            ' result is written there and the search stops.
            For i As Integer = 0 To Spr.RowCount - 1
                If CStr(Spr.Cells(i, Spr.Columns("검사명").Index).Tag) = searchText Then
                    Dim exVal As String = Spr.Cells(i, curRow).Value
                    Dim np As String = labo.Abnormal
                    Dim MaxMin As String = labo.Etc5
                    Dim lv As String = ""
                    ' Only numeric values are checked against the normal ranges, which also fills
                    ' lv. Non-numeric values keep the Abnormal flag stored with the result.
                    If IsNumeric(gdval) Then
                        Dim larec = normalRangeCheck(gdcode, gdsub, MaxMin)
                        np = abNormalCheck(Val(Age), ExamInfo.Sex, gdval, larec.maleHigh, larec.maleLow, larec.femaleHigh, larec.femaleLow, larec.childHigh, larec.childLow, lv)
                    End If

                    ' An existing rich-text cell keeps its type; any other cell gets the shared
                    ' text cell type from _gcTextLazy.
                    If TypeOf Spr.Cells(i, curRow).CellType IsNot RichTextCellType Then
                        Spr.Cells(i, curRow).CellType = _gcTextLazy.Value
                    End If
                    ' Tag keeps only the last raw value written to the cell, while Value may hold
                    ' several.
                    Spr.Cells(i, curRow).Tag = gdval

                    ' Several results for the same test on the same date are stacked in one cell,
                    ' separated by line breaks. An abnormal one ("1") colours the whole cell and
                    ' is formatted through GetLabResult with its level lv.
                    If Trim(np) = "1" Then
                        Spr.Cells(i, curRow).ForeColor = GetLabResultColor(lv)
                        Spr.Cells(i, curRow).Value &= If(exVal = "", "", vbCrLf) & GetLabResult(lv, gdval)
                    Else
                        Spr.Cells(i, curRow).Value &= If(exVal = "", "", vbCrLf) & gdval
                    End If
                    ' The row grows to fit stacked values at 1.1 times the preferred height,
                    ' capped at 400. For example, a preferred height of 30 gives 33.
                    Dim valResult As Integer = Spr.GetPreferredRowHeight(i, False, False) * 1.1
                    Spr.Rows(i).Height = modCommon.Clamp(valResult, 0, 400)
                    Exit For
                End If
            Next
            loopRow += 1
        Next
        Spr.SetColumnMerge(0, Model.MergePolicy.Always)
        cBar.Hide()
    End Sub

    Public Function GetKgsListByCode(gsCode As String) As List(Of cspModels.Cs2002.Kgs)
        Dim sqlQuery = "SELECT * FROM cs2002.kgs WHERE gs_code = @gsCode ORDER BY gs_subcode"
        Return DpQuery(Of cspModels.Cs2002.Kgs)(myCon, sqlQuery, New With {gsCode}, "cs2002").ToList
    End Function

    ''' <summary>
    ''' Rebuilds sheet 0 of the X-ray grid. Each distinct gd05 visit of gubun Gubun starts a row,
    ''' and its ch orders fill that row and the rows after it.
    ''' </summary>
    Private Sub xrayResult(ByVal Ymd As String, ByVal Gubun As String)

        Dim strSelect As String
        ' This client setting must be "Y" for the PACS button column to be offered.
        Dim strWeibgu As String = clientSetupRead("0002", "110")
        Dim Spr As SheetView = spr_BangsaResult.Sheets(0)
        Spr.RowCount = 0
        Application.DoEvents()

        strSelect = $"SELECT DISTINCT gd_ymd, gd_gubun, gd_sebugubun, gd_weibgu, gd_bscode
                    FROM gd05 
                    WHERE gd_chart = '{ExamInfo.Chart}' 
                    AND gd_gubun = '{Gubun}' 
                    AND gd_dc <> '1' "
        ' Unless Hanbang is set, the list is limited to ExamInfo.Saup, here and in the ch query
        ' below.
        If Hanbang = False Then
            strSelect += $" AND gd_saup = '{ExamInfo.Saup}' "
        End If

        ' With history unchecked, only visits of Ymd are listed. If the date box shows another
        ' day, it is set to Ymd, with "(*)" added when PandokChk returns True.
        If chk_His.Checked = False Then
            strSelect += $" AND gd_ymd = '{Ymd}' "
            If Ymd <> Replace(com_Ymd.Text, "-", "") Then
                ' _isLoaded is False while com_Ymd.Text changes, so code reading it sees the form
                ' as loading during that change.
                _isLoaded = False
                If PandokChk(ExamInfo.Chart, ExamInfo.Yuhyung, Ymd) Then
                    com_Ymd.Text = Dtrim(Ymd) & "(*)"
                Else
                    com_Ymd.Text = Dtrim(Ymd)
                End If
                _isLoaded = True
            End If
        End If

        strSelect += " ORDER BY gd_ymd DESC, gd_weibgu ASC, gd_gubun ASC "

        ' An empty result leaves 50 blank rows and returns.
        Dim dt = My_SELECT(myCon, strSelect, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each r As DataRow In dt.Rows
                Dim cYmd As String = Trim(r!gd_ymd & "")
                Dim cGubun As String = Trim(r!gd_gubun & "")
                Dim cSebu As String = Trim(r!gd_sebugubun & "")
                Dim cDong As String = Trim(r!gd_bscode & "")
                Dim cWeibgu As String = Trim(r!gd_weibgu & "")

                ' The visit row carries 처방일자 and 외입. The first ch order fills this same row
                ' because no row is added at ih = 0, and later orders get new rows. A visit with
                ' no ch table or no orders keeps only the date and 외입.
                Spr.AddRows(Spr.Rows.Count, 1)
                Dim row As Integer = Spr.Rows.Count - 1

                ' A blue top border marks where each visit begins.
                Spr.Rows(row).Border = New FarPoint.Win.LineBorder(Color.Blue, 1, False, True, False, False)

                Spr.Cells(row, Spr.Columns("처방일자").Index).Value = Dtrim(cYmd)
                Spr.Cells(row, Spr.Columns("외입").Index).Value = If(cWeibgu = "1", "입원", "외래")

                ' The order table is chosen by the month of gd_ymd, and a month without its ch
                ' table adds no order rows.
                Dim pTablename = "ch" & Mid(r!gd_ymd, 1, 6)
                If TableExists(WSREC.DBDir, pTablename) Then
                    strSelect = $"SELECT * FROM {pTablename} 
                            WHERE ch_chart = '{ExamInfo.Chart}' 
                            AND ch_ymd = '{cYmd}' 
                            AND ch_gubun =  '{cGubun}' 
                            AND ch_sebugubun = '{cSebu}' 
                            AND ch_weibgu = '{cWeibgu}'
                            AND ch_dc <> '1' 
                            "
                    If Hanbang = False Then
                        strSelect += $" AND ch_saup = '{ExamInfo.Saup}' "
                    End If

                    strSelect += " ORDER BY ch_ymd DESC, ch_weibgu ASC, ch_yuhyung ASC, ch_jinchal ASC, ch_dup1 ASC, ch_dup ASC "

                    Dim dt1 As DataTable = My_SELECT(myCon, strSelect, WSREC.DBDir)
                    If dt1.Rows.Count > 0 Then
                        For ih As Integer = 0 To dt1.Rows.Count - 1
                            If ih <> 0 Then
                                Spr.AddRows(Spr.Rows.Count, 1)
                            End If

                            row = Spr.Rows.Count - 1
                            Dim rk As DataRow = dt1.Rows(ih)

                            Dim csaup As String = Trim(rk!ch_saup & "")
                            Dim cwib As String = Trim(rk!ch_weibgu & "")
                            Dim cyuh As String = Trim(rk!ch_yuhyung & "")
                            Dim cjin As String = Trim(rk!ch_jinchal & "")
                            Dim chYmd As String = Trim(rk!ch_ymd & "")
                            Dim cauto As Double = CDbl(rk!ch_gdauto)
                            Dim chauto As Double = CDbl(rk!ch_auto)
                            Dim crauto As Double = CDbl(rk!ch_jrauto)
                            Dim cyauto As Double = CDbl(rk!ch_jyauto)
                            Dim cDup As Integer = CInt(rk!ch_dup1)
                            Dim cChk As String = Trim(rk!ch_chk & "")
                            Dim cMcodeGubun As String = Trim(rk!ch_mcodegubun & "")
                            Dim cYscode As String = Trim(rk!ch_yscode & "")
                            Dim csubCode As String = Trim(rk!ch_submyung & "")

                            Spr.Cells(row, Spr.Columns("촬영일자").Index).Value = Dtrim(chYmd)
                            Spr.Cells(row, Spr.Columns("C").Index).Value = (cChk = "1")
                            Spr.Cells(row, Spr.Columns("판").Index).Value = (Trim(rk!ch_savechk & "") = "1")
                            Spr.Cells(row, Spr.Columns("코드").Index).Value = cYscode
                            Spr.Cells(row, Spr.Columns("명칭").Index).Value = Trim(rk!ch_myung & "")
                            Spr.Cells(row, Spr.Columns("일투").Index).Value = Trim(rk!ch_ilto & "")
                            Spr.Cells(row, Spr.Columns("총").Index).Value = Trim(rk!ch_Chongto & "")
                            ' A 10-digit numeric ch_submyung is shown as a completed reading with
                            ' that number.
                            If IsNumeric(csubCode) And Len(csubCode) = 10 Then
                                Spr.Cells(row, Spr.Columns("참고").Index).Value = "판독완료(연번호 :" & csubCode & ")"
                            End If
                            ' The PACS button appears only when Jaboyn is set, the setting is "Y",
                            ' the order is checked, mcodegubun is "M", and ModalitySeek finds a
                            ' modality. One static ButtonCellType is shared by all such cells
                            ' across calls.
                            If WSREC.Jaboyn And UCase(strWeibgu) = "Y" And Trim(cChk) = "1" And UCase(cMcodeGubun) = "M" _
                                And ModalitySeek(cYscode, chYmd) <> "" Then
                                Static _buttonCellCache As New ButtonCellType With {
                                    .Text = "PACS",
                                    .ButtonColor = Color.Red,
                                    .TextColor = Color.White
                                }
                                Spr.Cells(row, Spr.Columns("PACS").Index).CellType = _buttonCellCache
                            End If

                            Spr.Cells(row, Spr.Columns("USER").Index).Value = Trim(rk!ch_username & "")
                            Spr.Cells(row, Spr.Columns("사").Index).Value = Trim(csaup)
                            Spr.Cells(row, Spr.Columns("외").Index).Value = Trim(cwib)
                            Spr.Cells(row, Spr.Columns("유").Index).Value = Trim(cyuh)
                            Spr.Cells(row, Spr.Columns("진").Index).Value = Trim(cjin)
                            Spr.Cells(row, Spr.Columns("일자").Index).Value = Trim(chYmd)
                            Spr.Cells(row, Spr.Columns("구").Index).Value = Trim(cGubun)
                            Spr.Cells(row, Spr.Columns("세").Index).Value = Trim(cSebu)
                            ' These key columns are what BangsaRowRecord reads back by column
                            ' number for the PACS viewer and the reading-room send.
                            Spr.Cells(row, Spr.Columns("gdAuto").Index).Value = cauto
                            Spr.Cells(row, Spr.Columns("chAuto").Index).Value = chauto
                            Spr.Cells(row, Spr.Columns("jrAuto").Index).Value = crauto
                            Spr.Cells(row, Spr.Columns("jyAuto").Index).Value = cyauto
                            Spr.Cells(row, Spr.Columns("Dup").Index).Value = cDup
                            Spr.Cells(row, Spr.Columns("병실").Index).Value = cDong

                            ' Rows with mcodegubun "M" are red from 코드 to the last column, and all
                            ' others are blue.
                            Select Case UCase(cMcodeGubun)
                                Case "M"
                                    Spr.Cells(row, Spr.Columns("코드").Index, row, Spr.ColumnCount - 1).ForeColor = Color.Red
                                Case Else
                                    Spr.Cells(row, Spr.Columns("코드").Index, row, Spr.ColumnCount - 1).ForeColor = Color.Blue
                            End Select
                        Next
                    End If
                End If
            Next
        Else
            Spr.RowCount = 50
            dt.Dispose()
            Exit Sub
        End If

        dt.Dispose()
        Spr = Nothing

    End Sub
End Class
