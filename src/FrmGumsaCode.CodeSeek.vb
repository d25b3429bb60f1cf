' Loads lab test code definitions and equipment result mappings from the database into the form's
' text boxes, combos and FarPoint spread sheets, and resets those controls. LabCodeSeek and
' YsCodeSeek fill the code header and the sub-code grid from the kgs and yj tables. EquipSubLoad
' resets the equipment grid, has SubComboSet attach a shared combo list to its second column, and
' then writes one row per eqvalue record. The Clear routines blank the header fields or rebuild
' the grids. Every query embeds its key in the SQL text, doubling backslashes and single quotes in
' string values.
Imports System.Net.Http
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.Editors.ComboItem
Imports cspModCommon

Partial Public Class FrmGumsaCode
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns True once at least one kgs row exists for ysCode, and False when the query throws or
    ''' finds nothing. On success the header comes from the first row and the grid gets one row per
    ''' kgs row.
    ''' </summary>
    Private Function LabCodeSeek(ysCode As String) As Boolean

        Dim strSQL As String = ""
        Dim DtTemp As DataTable = Nothing
        Dim LstRow As Integer
        Dim subCode As String = ""
        Dim subMyung As String = ""
        Dim eCode As String = ""
        Dim eMyung As String = ""
        Dim linkWith As Integer
        Dim referNote As String = ""
        Dim maleHigh As String = ""
        Dim maleLow As String = ""
        Dim femaleHigh As String = ""
        Dim femaleLow As String = ""
        Dim childHigh As String = ""
        Dim childLow As String = ""
        Dim eqipNo As Integer
        Dim danwi As String = ""
        Dim chamgo As String = ""
        Dim iTems As String = ""
        Dim labs As String = ""
        Dim barType As String = ""
        Dim statCode As String = ""
        Dim etc1 As String = ""
        Dim sTat As Integer
        Dim calcChk As String
        Dim egfrChk As String
        Dim egfrType As String

        With sprSubCode.ActiveSheet

            If .RowCount > 0 Then
                ' The last argument makes ClearRange clear cell data only, so the sheet keeps its
                ' row count and formatting.
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With

        ' Only these three header fields are reset here, so txtCode, cmbLabs, cmbBarType and
        ' cmbStat keep their earlier text when the lookup returns False.
        cmbMidCode.Text = ""
        txtMyung.Text = ""
        cmbSampleType.Text = ""

        Try
            'kgs 테이블에서 첫번째 데이타(중복번호) 값을 찾아온다 
            strSQL = " SELECT * FROM kgs "
            ' Doubling backslashes and quotes keeps the code inside the SQL string literal, so an
            ' input of O'K is sent as O''K.
            strSQL += " WHERE gs_code = '" & Replace(Replace(ysCode, "\", "\\"), "'", "''") & "' "
            strSQL += " ORDER BY gs_dup ASC "

            DtTemp = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ' Any exception from the query is logged with its SQL text and reported as False.
            ErrLog2(strSQL, True)

            Return False
        End Try

        If DtTemp.Rows.Count = 0 Then
            DtTemp = Nothing
            Return False
        End If

        LabCodeSeek = True

        ' Because of ORDER BY gs_dup, the header fields come from the row with the lowest
        ' duplicate number.
        With DtTemp.Rows(0)

            subCode = Trim(.Item("gs_midcode") & "")
            subMyung = Trim(.Item("gs_myung") & "")
            iTems = Trim(.Item("gs_sampletype") & "")
            labs = Trim(.Item("gs_labs") & "")
            barType = Trim(.Item("gs_bartype") & "")
            statCode = Trim(.Item("gs_statcode") & "")

            txtCode.Text = ysCode
            txtMyung.Text = subMyung

            ' LSet pads or cuts the mid code to exactly 3 characters, so "AB" becomes "AB " before
            ' the separator space and the name. Each combo shows a code followed by the text
            ' LabBaseNameSeek returns for that code under the given letter.
            cmbMidCode.Text = LSet(subCode, 3) & " " & LabBaseNameSeek("A", Trim(subCode))
            cmbSampleType.Text = iTems & " : " & LabBaseNameSeek("B", Trim(iTems))
            cmbLabs.Text = labs & " : " & LabBaseNameSeek("E", Trim(labs))
            cmbBarType.Text = barType & " : " & LabBaseNameSeek("F", Trim(barType))
            cmbStat.Text = statCode & " : " & LabBaseNameSeek("G", Trim(statCode))

        End With

        ' Starting at -1 and incrementing before use puts the first kgs row in grid row 0, keeping
        ' grid rows in query order.
        LstRow = -1

        With sprSubCode.ActiveSheet

            For Each TmpRow As DataRow In DtTemp.Rows

                System.Windows.Forms.Application.DoEvents()

                LstRow = LstRow + 1

                eCode = Trim(TmpRow.Item("gs_subcode") & "")
                eMyung = Trim(TmpRow.Item("gs_submyung") & "")

                ' A null or blank gs_link is shown as 0. gs_equipno and gs_tat below are assigned
                ' without this check, so those columns must hold numbers.
                If String.IsNullOrEmpty(TmpRow.Item("gs_link") & "") Then
                    linkWith = 0
                Else
                    linkWith = TmpRow.Item("gs_link")
                End If

                referNote = Trim(TmpRow.Item("gs_jungsang") & "")
                maleHigh = Trim(TmpRow.Item("gs_malehigh") & "")
                maleLow = Trim(TmpRow.Item("gs_malelow") & "")
                femaleHigh = Trim(TmpRow.Item("gs_femalehigh") & "")
                femaleLow = Trim(TmpRow.Item("gs_femalelow") & "")
                childHigh = Trim(TmpRow.Item("gs_childhigh") & "")
                childLow = Trim(TmpRow.Item("gs_childlow") & "")
                eqipNo = TmpRow.Item("gs_equipno")
                danwi = Trim(TmpRow.Item("gs_danwi") & "")
                chamgo = Trim(TmpRow.Item("gs_chamgo") & "")
                etc1 = Trim(TmpRow.Item("gs_etc1") & "")
                sTat = TmpRow.Item("gs_tat")

                Dim etc3 As String = Trim(TmpRow.Item("gs_etc3") & "")

                ' gs_etc3 packs three flag characters: position 1 marks a calculated item,
                ' position 2 turns on eGFR calculation and position 3 picks the eGFR type, 1 to 3.
                ' Any other character becomes "0", and Left and Mid return "" on short strings,
                ' which also falls to "0".
                calcChk = Strings.Left(etc3, 1)
                If Trim(calcChk) <> "1" Then calcChk = "0"

                egfrChk = Mid(etc3, 2, 1)
                If Trim(egfrChk) <> "1" Then egfrChk = "0"

                egfrType = Mid(etc3, 3, 1)
                If Trim(egfrType) < "1" Or Trim(egfrType) > "3" Then egfrType = "0"

                ' An eGFR type counts only when eGFR is switched on. For "013" the type is 3, but
                ' for "003" the type is forced to "0".
                If Trim(egfrChk) <> "1" Then egfrType = "0"

                ' Cells are found by column name, so these strings must match the sheet's column
                ' definitions exactly.
                .Cells(LstRow, .Columns("서브코드").Index).Value = eCode
                .Cells(LstRow, .Columns("서브검사명칭").Index).Value = eMyung
                .Cells(LstRow, .Columns("연결명칭").Index).Value = etc1
                .Cells(LstRow, .Columns("연결장비").Index).Value = ""

                ' Equipment number 0 means no linked equipment. Otherwise the number is formatted
                ' with "00" and followed by the equipment name, so 5 shows as "05 " plus the name.
                If eqipNo = 0 Then
                    .Cells(LstRow, .Columns("연결장비").Index).Value = ""
                Else
                    .Cells(LstRow, .Columns("연결장비").Index).Value = vbFormat(CStr(eqipNo), "00") & " " & EquipNameSeek(eqipNo)
                End If

                .Cells(LstRow, .Columns("Link").Index).Value = linkWith
                .Cells(LstRow, .Columns("단위").Index).Value = danwi
                .Cells(LstRow, .Columns("참고치").Index).Value = referNote
                .Cells(LstRow, .Columns("남(최저)").Index).Value = maleLow
                .Cells(LstRow, .Columns("남(최고)").Index).Value = maleHigh
                .Cells(LstRow, .Columns("여(최저)").Index).Value = femaleLow
                .Cells(LstRow, .Columns("여(최고)").Index).Value = femaleHigh
                .Cells(LstRow, .Columns("소아(최저)").Index).Value = childLow
                .Cells(LstRow, .Columns("소아(최고)").Index).Value = childHigh
                .Cells(LstRow, .Columns("Memo").Index).Value = chamgo
                .Cells(LstRow, .Columns("TAT").Index).Value = sTat
                ' The two check columns receive Booleans, True only when the flag character was
                ' "1".
                .Cells(LstRow, .Columns("계산항목").Index).Value = (Trim(calcChk) = "1")
                .Cells(LstRow, .Columns("사구체여과율계산").Index).Value = (Trim(egfrChk) = "1")
                .Cells(LstRow, .Columns("eGFR 종류").Index).Value = egfrType & " " & eGFRTypeNameSeek(egfrType)

            Next

        End With

        DtTemp = Nothing

    End Function

    ''' <summary>
    ''' Fills the header from the yj table: the Korean name and the first three characters of
    ''' ys_bunryu as the mid code. Sub-code grid data is cleared on every call, and the other header
    ''' fields are reset only when callClear is True.
    ''' </summary>
    Private Sub YsCodeSeek(ysCode As String, Optional callClear As Boolean = False)
        If callClear Then Clear()

        Dim strSQL As String = ""
        Dim myTable As DataTable = Nothing

        Dim myMyung As String
        Dim midCode As String
        With sprSubCode.ActiveSheet
            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With

        Try
            strSQL = " SELECT jk_kormyung, LEFT(ys_bunryu, 3) AS midcode FROM yj "
            strSQL += " WHERE ys_code = '" & Replace(Replace(ysCode, "\", "\\"), "'", "''") & "' "
            myTable = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Return
        End Try

        ' txtCode is set before the row check, so the entered code stays visible even when no yj
        ' row matches.
        txtCode.Text = ysCode

        If myTable.Rows.Count = 0 Then
            myTable = Nothing
            Return
        End If

        With myTable.Rows(0)
            myMyung = Trim(.Item("jk_kormyung") & "")
            ' The query aliases the column as midcode. DataTable column lookup by name ignores
            ' case, so "midCode" still finds it.
            midCode = Trim(.Item("midCode") & "")

        End With

        myTable = Nothing

        ' Unlike LabCodeSeek, the mid code is not padded to 3 characters here.
        cmbMidCode.Text = midCode & " " & LabBaseNameSeek("A", midCode)
        txtMyung.Text = myMyung

    End Sub

    ''' <summary>
    ''' Resets every header field and clears the sub-code grid's data while keeping its rows.
    ''' </summary>
    Private Sub Clear()

        txtCode.Text = ""
        cmbMidCode.Text = ""
        txtMyung.Text = ""


        With sprSubCode.ActiveSheet
            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With

        cmbSampleType.Text = ""
        cmbLabs.Text = ""
        cmbBarType.Text = ""
        cmbStat.Text = ""

    End Sub

    Private Sub EqClear()

        cmbEquip.Text = ""

        ' Removes all rows and adds 999 new empty ones, so nothing from the previous equipment
        ' stays in the grid.
        With sprEqSub.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If

            .RowCount = 999
        End With

    End Sub

    Private Sub RvClear()

        cmbEquip1.Text = ""

        ' Rebuilds the return grid the same way: all rows removed, then 999 empty rows.
        With sprReturn.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If

            .RowCount = 999
        End With

    End Sub

    Private Sub IFClear()

        cmbIntfCode.Text = ""

        ' Rebuilds the interface grid the same way: all rows removed, then 999 empty rows.
        With sprInterface.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If

            .RowCount = 999
        End With

    End Sub

    Private Sub EFClear()

        cmbCode.Text = ""
        txtFormula.Text = ""

    End Sub

    Private Sub TATClear()

        txtTATCode.Text = ""
        ' Unlike the other grids, the TAT list is left with no rows at all.
        sprTatList.ActiveSheet.RowCount = 0

    End Sub

    ''' <summary>
    ''' The grid is reset to 999 rows before SubComboSet runs, because that routine assigns the
    ''' combo cell type to every current row. The eqvalue rows for the equipment, ordered by
    ''' ev_link, then fill grid rows from 0 onward.
    ''' </summary>
    Private Sub EquipSubLoad(equipNO As Integer)

        Dim strSQL As String = ""
        Dim SubTable As DataTable = Nothing

        Dim LstRow As Integer
        Dim eCode As String
        Dim eDup As Integer

        Dim tmpCode, tmpDup As String
        Dim oFormat As String
        Dim oDigit, linkOK As Integer
        Dim sampleType, smustSee, posValue, negValue, yValue, zValue As String
        Dim valueChk, fValueChk As String
        Dim rangE As String

        With sprEqSub.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 999
        End With

        SubComboSet(equipNO)


        Try
            strSQL = " SELECT * FROM eqvalue "
            ' equipNO is an Integer, so it is placed in the SQL without quotes.
            strSQL += " WHERE ev_equipno = " & equipNO & " "
            strSQL += " ORDER BY ev_link ASC "

            SubTable = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)

            Return
        End Try

        ' With no eqvalue rows, the grid stays empty but keeps the combo cell type in column 1.
        If SubTable.Rows.Count = 0 Then

            SubTable = Nothing
            Return

        End If

        LstRow = -1

        With sprEqSub.ActiveSheet

            For Each TmpRow As DataRow In SubTable.Rows


                LstRow = LstRow + 1

                linkOK = TmpRow.Item("ev_link")
                tmpCode = Trim(TmpRow.Item("ev_code") & "")
                tmpDup = Trim(TmpRow.Item("ev_subcode") & "")
                eDup = TmpRow.Item("ev_dup")
                eCode = Trim(TmpRow.Item("ev_submyung") & "")

                oFormat = Trim(TmpRow.Item("ev_format") & "")

                ' A blank ev_format is stored as "0".
                If Trim(oFormat) = "" Then oFormat = "0"

                oDigit = TmpRow.Item("ev_digit")
                sampleType = Trim(TmpRow.Item("ev_sampletype") & "")
                smustSee = Trim(TmpRow.Item("ev_limitvalue") & "")
                posValue = Trim(TmpRow.Item("ev_posvalue") & "")
                negValue = Trim(TmpRow.Item("ev_negvalue") & "")
                yValue = Trim(TmpRow.Item("ev_etc1") & "")
                zValue = Trim(TmpRow.Item("ev_etc2") & "")
                valueChk = Trim(TmpRow.Item("ev_check") & "")
                fValueChk = Trim(TmpRow.Item("ev_fcheck") & "")
                rangE = Trim(TmpRow.Item("ev_formula") & "")

                ' Display names fall back in a chain: yValue falls back to the sub-name and zValue
                ' to yValue. If both are blank and the sub-name is "GLU", columns 2 and 3 both
                ' show "GLU".
                If Trim(yValue) = "" Then yValue = Trim(eCode)
                If Trim(zValue) = "" Then zValue = Trim(yValue)


                ' EqRltComboSet is called for each row, with its index and keys, before that row's
                ' cells are written.
                Call EqRltComboSet(LstRow, tmpCode, tmpDup)

                .Cells(LstRow, 0).Value = linkOK
                ' Rows without an ev_code show only the sub-name. Rows with one show the sub-name
                ' padded to 60 characters, then subcode, code, dup and sample type separated by
                ' commas.
                If Trim(tmpCode) = "" Then

                    .Cells(LstRow, 1).Value = eCode

                Else

                    ' This text uses the same layout as the entries SubComboSet builds, so the
                    ' value matches an item in the column's combo list.
                    .Cells(LstRow, 1).Value = LSet(eCode, 60) & "," & tmpDup & "," & tmpCode & "," & eDup & "," & sampleType
                End If
                .Cells(LstRow, 2).Value = zValue
                .Cells(LstRow, 3).Value = yValue
                .Cells(LstRow, 4).Value = oFormat
                .Cells(LstRow, 5).Value = oDigit
                .Cells(LstRow, 6).Value = smustSee
                .Cells(LstRow, 7).Value = posValue
                .Cells(LstRow, 8).Value = negValue

                ' Only a "1" sets a checkbox. Other values leave the cell as it was on the freshly
                ' created row.
                If Trim(valueChk) = "1" Then .Cells(LstRow, 9).Value = True
                If Trim(fValueChk) = "1" Then .Cells(LstRow, 10).Value = True

                .Cells(LstRow, 11).Value = Trim(rangE)

                ' Columns 12 to 15 hold the raw keys separately, so they can be read without
                ' splitting the column 1 text.
                .Cells(LstRow, 12).Value = sampleType
                .Cells(LstRow, 13).Value = tmpDup
                .Cells(LstRow, 14).Value = tmpCode
                .Cells(LstRow, 15).Value = eDup

            Next


        End With

        SubTable = Nothing

    End Sub

    ''' <summary>
    ''' Builds one editable ComboBoxCellType listing every kgs sub-item linked to the equipment,
    ''' sorted by sub-name, and assigns that same instance to column 1 of every current grid row.
    ''' When the query fails or finds no rows, column 1 keeps its existing cell types.
    ''' </summary>
    Private Sub SubComboSet(equipNO As Integer)

        Dim strSQL As String = ""
        Dim DtTemp As DataTable = Nothing

        Dim LstRow As Integer = 0
        Dim sCode, eCode As String
        Dim eDup As Integer

        Dim subMyung As String = ""
        Dim stype As String
        Dim sampletype As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim SubItems As String()

        Try
            strSQL = " SELECT gs_code, gs_dup, gs_subcode, gs_submyung, gs_sampletype FROM kgs "
            strSQL += " WHERE gs_equipno = " & equipNO & " "
            strSQL += " ORDER BY gs_submyung ASC "

            DtTemp = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)

            Return
        End Try

        If DtTemp.Rows.Count = 0 Then
            DtTemp = Nothing
            Return
        End If

        Dim tmpSql As Integer = DtTemp.Rows.Count

        SubItems = Nothing
        ' The array grows by one slot per row, and LstRow starts at 0, so three kgs rows give
        ' entries at indices 0 to 2.
        ReDim Preserve SubItems(0)

        With sprEqSub.ActiveSheet

            For Each TmpRow As DataRow In DtTemp.Rows

                sCode = Trim(TmpRow.Item("gs_code") & "")
                eCode = Trim(TmpRow.Item("gs_subcode") & "")
                eDup = TmpRow.Item("gs_dup")
                subMyung = Trim(TmpRow.Item("gs_submyung") & "")
                stype = Trim(TmpRow.Item("gs_sampletype") & "")

                ReDim Preserve SubItems(LstRow)
                ' Each entry is the sub-name padded to 60 characters, then subcode, code, dup and
                ' sample type, separated by commas.
                SubItems(LstRow) = LSet(subMyung, 60) & "," & eCode & "," & sCode & "," & eDup & "," & stype

                LstRow = LstRow + 1
            Next

            ' Editable lets a cell hold text that is not in the list.
            sampletype.Editable = True
            sampletype.Items = SubItems

            ' Covers every row that exists now, which is the 999 rows EquipSubLoad creates.
            ' DoEvents runs once per row while this loop works.
            For i As Integer = 0 To .RowCount - 1
                System.Windows.Forms.Application.DoEvents()
                .Cells(i, 1).CellType = sampletype
            Next
        End With

        DtTemp = Nothing

    End Sub
End Class
