' Turns rows of a summary table into count sheets on a FarPoint spread, and fills the ward pickers
' from the bsbase table. displayOfCode and displayOfCount each read the active sheet index. Each
' builds a GROUP BY query over _summaryTableName with an optional caller-supplied WHERE fragment,
' then walks the ordered rows once. A subtotal row is written whenever the leading key changes,
' and a grand-total row at the end. Group breaks are found only by comparing a row with the one
' before it, so both methods depend on the ORDER BY clause keeping equal keys together.
Imports cspModCommon
Imports miteNo.영양실.Controller

Partial Public Class FrmNewBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IBesikCount

    ''' <summary>
    ''' Fills chkCmbWard with every bsbase station whose bsb_index is '0', in station order; each
    ''' item shows the code and name joined by a space and carries the bare code in a one-element
    ''' array as its value.
    ''' </summary>
    Private Sub ByungDongSetting()
        Dim aVar As List(Of String) = New List(Of String) From {""}

        chkCmbWard.Items.Clear()

        Dim strSql As String = " SELECT bsb_station, bsb_stationname FROM bsbase "
        strSql += " WHERE bsb_index = '0' "
        strSql += " ORDER BY bsb_station "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, strSql, modCommon.WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            For Each dr As DataRow In dt.Rows
                ' Appending "" turns a DBNull field into an empty string before Trim, so a missing
                ' code or name gives an empty piece instead of an exception.
                Dim fs_byung As String = Trim(dr("bsb_station") & "")
                Dim fs_byungname As String = Trim(dr("bsb_stationname") & "")

                chkCmbWard.Items.Add(fs_byung & Space(1) & fs_byungname, {fs_byung})

            Next
        End If

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Offers the same station list as combo cells in sprWard: the sheet is cut to zero rows, then
    ''' set to two rows in which every cell gets one shared ComboBoxCellType instance.
    ''' </summary>
    Private Sub ByungDongSetting_back()
        ' The list starts with an empty entry, so the blank choice comes first in every combo.
        Dim aVar As List(Of String) = New List(Of String) From {""}

        sprWard.Sheets(0).RowCount = 0

        Dim strSql As String = " SELECT bsb_station, bsb_stationname FROM bsbase "
        strSql += " WHERE bsb_index = '0' "
        strSql += " ORDER BY bsb_station "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, strSql, modCommon.WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            For Each dr As DataRow In dt.Rows
                Dim fs_byung As String = Trim(dr("bsb_station") & "")
                Dim fs_byungname As String = Trim(dr("bsb_stationname") & "")

                ' Entries take the form "code | name", unlike the space-joined text used for
                ' chkCmbWard.
                aVar.Add(fs_byung & " | " & fs_byungname)

            Next
        End If

        Dim sprComboCell As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        If aVar.Count > 0 Then
            sprComboCell.Items = aVar.ToArray
        End If
        With sprWard.Sheets(0)
            .RowCount = 2
            For columnIndex As Integer = 0 To .ColumnCount - 1
                For i As Integer = 0 To .RowCount - 1
                    .Cells(i, columnIndex).CellType = sprComboCell
                Next
            Next
        End With

    End Sub

    ' ============================================================================================
    ' ============================================================================================
    Private Sub countRecordClear(ByRef countR As foodCountRecord)

        ' Resets a foodCountRecord for reuse: gcR is dropped and recreated with bounds 0 to 9, Ymd
        ' is emptied, and slots 1 to 9 have all six counters zeroed while slot 0 is left to the
        ' ReDim. Callers use slots 1 to 8 per fs_lgubun and slot 9 as the row total.
        countR.gcR = Nothing
        ReDim Preserve countR.gcR(9)
        countR.Ymd = ""
        For i As Integer = 1 To 9
            countR.gcR(i).countEnd = 0
            countR.gcR(i).countNotEnd = 0
            countR.gcR(i).countTotal = 0
            countR.gcR(i).personEnd = 0
            countR.gcR(i).personNotEnd = 0
            countR.gcR(i).personTotal = 0
        Next
    End Sub

    ' ============================================================================================
    ' ============================================================================================
    Private Sub displayOfCode(ByVal hStr As String)
        ' Builds the per-key meal count sheet: each fsinx key gets a label row and one row per
        ' distinct name, prefixed "[보호자]" when fs_boho is "1". Counts go into columns 2 to 9 by
        ' fs_bld and fs_chk, with row totals in columns 10 and 11. Each key closes with a subtotal
        ' row from bd, and the sheet ends with a grand total from td, both written through
        ' rowInsert.
        Dim i As Integer
        Dim j As Integer
        Dim bd As foodCount, td As foodCount
        Dim dt As DataTable = Nothing
        Dim cmdSt As String = ""
        Dim hCnt As Integer
        Dim pCnt As Integer

        Dim trimBohoja As String
        Dim trimName As String
        Dim trimBunmer As String
        Dim trimChulgun As String

        Dim trimOnlyName As String

        Dim countColumn As Integer
        Dim oldPerson As String = ""
        Dim sameName As String = ""
        Dim totalPerson As Integer

        totalPerson = 0

        Dim nowPageIndex As Integer
        Dim withGroup As Boolean

        nowPageIndex = sprListCount.ActiveSheetIndex
        ' When chk중복표시 is checked, the key label is repeated on every name row rather than only on
        ' the first row of each key.
        withGroup = chk중복표시.Checked

        ' Clearing comes before the query, so an unsupported sheet, a failed query or an empty
        ' result all leave the sheet with no rows.
        sprListCount.Sheets(nowPageIndex).RowCount = 0
        Bar.Value = 0

        Try
            ' The active sheet picks the column aliased as fsinx: fs_ymd on sheet 0,
            ' fs_yuhyungname on sheet 1, fs_bscodename on sheet 2.
            Select Case nowPageIndex
                Case 0
                    cmdSt = " SELECT fs_ymd AS fsinx, fs_name, fs_bld, fs_chk, fs_boho, COUNT(*) AS cnt FROM `" & _summaryTableName & "` "
                Case 1
                    cmdSt = " SELECT fs_yuhyungname AS fsinx, fs_name, fs_bld, fs_chk, fs_boho, COUNT(*) AS cnt FROM `" & _summaryTableName & "` "
                Case 2
                    cmdSt = " SELECT fs_bscodename AS fsinx, fs_name, fs_bld, fs_chk, fs_boho, COUNT(*) AS cnt FROM `" & _summaryTableName & "` "
                Case Else
                    Exit Sub
            End Select


            If Trim(hStr) <> "" Then
                ' hStr is inserted as given inside parentheses; a blank string means no WHERE
                ' clause.
                cmdSt += " WHERE ( " & hStr & " ) "
            End If

            cmdSt += " GROUP BY fsinx, fs_boho, fs_name, fs_gubun, fs_bld, fs_chk "
            ' fs_gubun is grouped but not selected, so one name can return several rows with the
            ' same fs_bld and fs_chk; this ordering keeps them adjacent and they add into the same
            ' cells.
            cmdSt += " ORDER BY fsinx, fs_boho, fs_name, fs_bld, fs_chk DESC "

            dt = modCommon.My_SELECT(modCommon.myCon, cmdSt, "test")
        Catch ex As Exception
            ' On any query error the SQL text is passed to ErrLog2 and the method leaves the sheet
            ' empty.
            modCommon.ErrLog2(cmdSt, True)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' 총합
        foodCountClear(td)


        hCnt = dt.Rows.Count

        ' j is the sheet row being written; starting at -1 makes the first key's label row row 0.
        j = -1
        With sprListCount.Sheets(nowPageIndex)

            For Each dr As DataRow In dt.Rows
                Application.DoEvents()

                i += 1
                trimBohoja = If(Trim(dr("fs_boho") & "") = "1", "[보호자]", "")
                trimOnlyName = Trim(dr("FSInx") & "")
                trimName = trimBohoja & Trim(dr("fs_name") & "")
                trimBunmer = Trim(dr("fs_bld") & "")
                trimChulgun = Trim(dr("fs_chk") & "")

                pCnt = 0
                If String.IsNullOrEmpty(dr("cnt")) = False Then
                    pCnt = CInt(dr("cnt"))
                End If

                ' A change of fsinx closes the previous key: if there was one, its bd subtotal
                ' goes on the next row, then another row takes the new key's label and bd and
                ' sameName restart. The sheet grows by 100 rows whenever j reaches RowCount.
                If Trim(oldPerson) <> Trim(trimOnlyName) Then
                    If Trim(oldPerson) <> "" Then
                        j += 1
                        If .RowCount <= j Then .RowCount += 100
                        rowInsert("일 합 계 ======>", Color.Blue, j, bd)
                    End If
                    j += 1
                    If .RowCount <= j Then .RowCount += 100

                    If nowPageIndex = 0 Then
                        ' On sheet 0 the key is a numeric date string such as 12345678, which Val
                        ' and the mask "0000-00-00" show as 1234-56-78.
                        .Cells(j, 0).Value = Format(Val(trimOnlyName), "0000-00-00")
                    Else
                        .Cells(j, 0).Value = trimOnlyName
                    End If
                    foodCountClear(bd)
                    oldPerson = Trim(trimOnlyName)
                    sameName = ""
                End If

                ' The first name of a key shares the label row; each further name moves to a new
                ' row.
                If Trim(sameName) <> Trim(trimName) Then
                    If Trim(sameName) <> "" Then
                        j += 1
                        If .RowCount <= j Then .RowCount += 100
                    End If
                    If withGroup = True Then
                        If nowPageIndex = 0 Then
                            .Cells(j, 0).Value = Format(Val(trimOnlyName), "0000-00-00")
                        Else
                            .Cells(j, 0).Value = trimOnlyName
                        End If
                    End If
                    .Cells(j, 1).Value = Trim(trimName)
                    sameName = Trim(trimName)
                End If

                ' fs_bld "1" to "4" picks a column pair: the even column 2, 4, 6 or 8 when fs_chk
                ' is "1", else the odd column just after it. For example, fs_bld "2" gives column
                ' 4 with fs_chk "1" and column 5 otherwise. pCnt also goes into that fs_bld's
                ' field and the matching t field in both bd and td. Any other fs_bld adds nothing
                ' to bd or td, and totalPerson keeps the previous row's value.
                Select Case Trim(trimBunmer)
                    Case "1"
                        totalPerson = 3
                        If Trim(trimChulgun) = "1" Then
                            totalPerson = 2

                            td.bEnd += pCnt
                            td.tEnd += pCnt

                            bd.bEnd += pCnt
                            bd.tEnd += pCnt
                        Else
                            td.bNotEnd += pCnt
                            td.tNotEnd += pCnt

                            bd.bNotEnd += pCnt
                            bd.tNotEnd += pCnt
                        End If
                    Case "2"
                        totalPerson = 5
                        If Trim(trimChulgun) = "1" Then
                            totalPerson = 4

                            td.lEnd += pCnt
                            td.tEnd += pCnt

                            bd.lEnd += pCnt
                            bd.tEnd += pCnt
                        Else
                            td.lNotEnd += pCnt
                            td.tNotEnd += pCnt

                            bd.lNotEnd += pCnt
                            bd.tNotEnd += pCnt
                        End If
                    Case "3"
                        totalPerson = 7
                        If Trim(trimChulgun) = "1" Then
                            totalPerson = 6

                            td.dEnd += pCnt
                            td.tEnd += pCnt

                            bd.dEnd += pCnt
                            bd.tEnd += pCnt
                        Else
                            td.dNotEnd += pCnt
                            td.tNotEnd += pCnt

                            bd.dNotEnd += pCnt
                            bd.tNotEnd += pCnt
                        End If
                    Case "4"
                        totalPerson = 9
                        If Trim(trimChulgun) = "1" Then
                            totalPerson = 8

                            td.kEnd += pCnt
                            td.tEnd += pCnt

                            bd.kEnd += pCnt
                            bd.tEnd += pCnt
                        Else
                            td.kNotEnd += pCnt
                            td.tNotEnd += pCnt

                            bd.kNotEnd += pCnt
                            bd.tNotEnd += pCnt
                        End If
                End Select

                ' The row-total column follows parity: even columns also add into column 10 and
                ' odd ones into column 11, so column 10 sums the fs_chk "1" counts across fs_bld
                ' and column 11 the rest.
                countColumn = 10
                If totalPerson Mod 2 <> 0 Then
                    countColumn = countColumn + 1
                End If

                ' Cells hold formatted text, so a cell is added to only while its value is numeric
                ' and otherwise starts from pCnt. The mask "###,###,###" shows 1234 as 1,234 and
                ' renders 0 as an empty string.
                If IsNumeric(.Cells(j, totalPerson).Value) Then
                    .Cells(j, totalPerson).Value = Format(Val(.Cells(j, totalPerson).Value + pCnt), "###,###,###")
                Else
                    .Cells(j, totalPerson).Value = Format(Val(pCnt), "###,###,###")
                End If
                If IsNumeric(.Cells(j, countColumn).Value) Then
                    .Cells(j, countColumn).Value = Format(Val(.Cells(j, countColumn).Value + pCnt), "###,###,###")
                Else
                    .Cells(j, countColumn).Value = Format(Val(pCnt), "###,###,###")
                End If

                ' Progress is the share of rows handled; for example, row 3 of 8 gives CInt(37.5)
                ' = 38.
                Bar.Value = CInt(i / hCnt * 100)

            Next

            ' After the loop, the last key's subtotal and the grand total take two more rows, and
            ' RowCount is cut to end at the grand total, dropping unused rows left over from the
            ' 100-row growth.
            j += 1
            .RowCount = j + 1

            rowInsert("일 합 계 ======>", Color.Blue, j, bd)

            j += 1
            .RowCount = j + 1
            rowInsert("총 합 계 =====>", Color.Red, j, td)

        End With
        dt = Nothing


    End Sub

    ' ============================================================================================
    ' ============================================================================================
    Private Sub displayOfCount(ByVal hStr As String)
        ' Builds the day-by-day count sheet. Rows are grouped by fs_ymd, fs_chart, fs_lgubun and
        ' fs_chk. For each day, dCount records the summed cnt and the number of distinct chart and
        ' fs_lgubun pairs, per fs_lgubun 1 to 8 and across all of them in slot 9, split by whether
        ' fs_chk is "1". spreadCountInsert writes one row per day, then a final row for tCount,
        ' the running total labelled "합계" and flagged True.
        Dim i As Integer
        Dim dt As DataTable = Nothing
        Dim cmdSt As String = ""
        Dim hCnt As Integer

        Dim dCount As foodCountRecord = Nothing
        Dim tCount As foodCountRecord = Nothing

        Dim trimOnlyName As String
        Dim trimName As String
        Dim trimGubun As Integer
        Dim trimPerson As String
        Dim trimChulgun As String

        Dim oldPerson As String = ""
        Dim samePerson As String = ""

        Dim nowPageIndex As Integer
        Dim j As Integer

        nowPageIndex = sprListCount.ActiveSheetIndex

        sprListCount.Sheets(nowPageIndex).RowCount = 0
        Bar.Value = 0

        Try
            cmdSt = " SELECT fs_ymd, fs_chart, fs_lgubun, fs_lgubunname, fs_chk, COUNT(*) AS cnt FROM `" & _summaryTableName & "` "
            If Trim(hStr) <> "" Then
                cmdSt += " WHERE ( " & hStr & " ) "
            End If
            cmdSt += " GROUP BY fs_ymd, fs_chart, fs_lgubun, fs_chk "
            cmdSt += " ORDER BY fs_ymd, fs_chart, fs_lgubun, fs_chk "

            dt = modCommon.My_SELECT(modCommon.myCon, cmdSt, "test")
        Catch ex As Exception
            modCommon.ErrLog2(cmdSt, True)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' 총합
        countRecordClear(tCount)
        tCount.Ymd = "합계"

        hCnt = dt.Rows.Count

        j = -1


        For Each dr As DataRow In dt.Rows
            Application.DoEvents()

            i += 1
            trimOnlyName = Trim(dr("fs_ymd") & "")
            trimName = Trim(dr("fs_chart") & "")
            ' A blank or non-numeric fs_lgubun becomes 0 through Val. Any value outside 1 to 8
            ' skips the row entirely, though the row still advances the progress bar.
            trimGubun = CInt(Val(Trim(dr("fs_lgubun") & "")))
            trimChulgun = Trim(dr("fs_chk") & "")
            Dim trimCount As Integer = CInt(dr("cnt"))

            If Not (trimGubun < 1 Or trimGubun > 8) Then
                ' A new day flushes the previous day's record to the next row and restarts dCount,
                ' showing the date as displayOfCode does, e.g. 12345678 as 1234-56-78.
                If Trim(oldPerson) <> Trim(trimOnlyName) Then
                    If Trim(oldPerson) <> "" Then
                        j += 1
                        spreadCountInsert(j, dCount, False)
                    End If
                    countRecordClear(dCount)

                    dCount.Ymd = Format(Val(trimOnlyName), "0000-00-00")
                    oldPerson = Trim(trimOnlyName)
                    samePerson = ""
                End If

                ' The person key joins chart and fs_lgubun, e.g. chart A100 with fs_lgubun 3 gives
                ' A1003. Rows are ordered by chart then fs_lgubun, so each pair is counted once
                ' per day in its slot and in slot 9. The row that sorts first by fs_chk decides
                ' personEnd or personNotEnd, and tCount counts a pair again on each day it
                ' appears.
                trimPerson = Trim(trimName) & trimGubun
                If Trim(samePerson) <> Trim(trimPerson) Then
                    If Trim(trimChulgun) = "1" Then
                        dCount.gcR(trimGubun).personEnd += 1
                    Else
                        dCount.gcR(trimGubun).personNotEnd += 1
                    End If
                    dCount.gcR(trimGubun).personTotal += 1

                    If Trim(trimChulgun) = "1" Then
                        dCount.gcR(9).personEnd += 1
                    Else
                        dCount.gcR(9).personNotEnd += 1
                    End If
                    dCount.gcR(9).personTotal += 1


                    If Trim(trimChulgun) = "1" Then
                        tCount.gcR(trimGubun).personEnd += 1
                    Else
                        tCount.gcR(trimGubun).personNotEnd += 1
                    End If
                    tCount.gcR(trimGubun).personTotal += 1

                    If Trim(trimChulgun) = "1" Then
                        tCount.gcR(9).personEnd += 1
                    Else
                        tCount.gcR(9).personNotEnd += 1
                    End If
                    tCount.gcR(9).personTotal += 1

                    samePerson = Trim(trimPerson)
                End If

                ' cnt is added whether or not the person was new, so countTotal sums summary rows
                ' while personTotal counts pairs.
                If Trim(trimChulgun) = "1" Then
                    dCount.gcR(trimGubun).countEnd += trimCount
                Else
                    dCount.gcR(trimGubun).countNotEnd += trimCount
                End If
                dCount.gcR(trimGubun).countTotal += trimCount

                If Trim(trimChulgun) = "1" Then
                    dCount.gcR(9).countEnd += trimCount
                Else
                    dCount.gcR(9).countNotEnd += trimCount
                End If
                dCount.gcR(9).countTotal += trimCount

                If Trim(trimChulgun) = "1" Then
                    tCount.gcR(trimGubun).countEnd += trimCount
                Else
                    tCount.gcR(trimGubun).countNotEnd += trimCount
                End If
                tCount.gcR(trimGubun).countTotal += trimCount

                If Trim(trimChulgun) = "1" Then
                    tCount.gcR(9).countEnd += trimCount
                Else
                    tCount.gcR(9).countNotEnd += trimCount
                End If
                tCount.gcR(9).countTotal += trimCount
            End If

            Bar.Value = CInt(i / hCnt * 100)

        Next

        ' The last day is flushed after the loop, then tCount goes on the following row.
        j += 1
        spreadCountInsert(j, dCount, False)

        j += 1
        spreadCountInsert(j, tCount, True)
        dt = Nothing

    End Sub


    ' ============================================================================================
    ' ============================================================================================
    Public Function gubunNameSeek(ByVal Gubun As String) As String

        ' Maps a trimmed code "01" to "08" to its display name and returns an empty string for
        ' anything else, including "1" without the leading zero.
        Dim hStr As String

        Select Case Trim(Gubun)
            Case "01" : hStr = "일반식"
            Case "02" : hStr = "치료식"
            Case "03" : hStr = "산모식"
            Case "04" : hStr = "완제품"
            Case "05" : hStr = "멸균식"
            Case "06" : hStr = "분유"
            Case "07" : hStr = "보호자식대"
            Case "08" : hStr = "기타"
            Case Else : hStr = ""
        End Select

        Return hStr

    End Function

End Class
