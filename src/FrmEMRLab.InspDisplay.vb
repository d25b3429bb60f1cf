' Loads one patient key's lab orders and results into the sprResult grid, and resets or prepares
' the form around that grid. InspDisp reads order rows from the monthly CHTABLE and writes one row
' per order. For each order that is not a type-M row, it calls InspSubDisp, which writes that
' order's result rows from LATABLE starting on the order's own row. LabMakeCal sets CHTABLE and
' LATABLE, which both display methods read, from a year and a month. LabClear and InjukClear blank
' the grids and the patient header, and LabMenuSetting builds menu buttons from labbase.
Imports miteNo.modEMRLab
Imports cspModCommon
Imports cspModComSpread
Imports DevComponents.DotNetBar
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub InspDisp(ByVal gKey As GdKey, Optional ByVal midCode As String = "", Optional InProcess As Boolean = False, Optional BleedingYn As Boolean = False)
        ' chkList is rebuilt at the end from the final grid, so it holds one checkbox state per
        ' displayed row, in row order.
        chkList.Clear()
        Dim spCell As SheetView = Me.sprResult.ActiveSheet
        Dim rowCount As Integer
        spCell.RowCount = 0

        Dim bcBleedingCheck As Boolean = False
        ' Bleeding filtering applies only when Weibgu is "1", Setup206 is "Y" in any case, and
        ' Setup177 is "P". It then drops orders whose ch_etc3 is '2'.
        bcBleedingCheck = Trim(gKey.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P"

        Dim colorClass As New CodeColorData()

        ' The query keeps only non-cancelled '03' orders for this gdAuto and date, ordered by
        ' ch_dup1. InProcess limits it to ch_chk '1'. A non-empty midCode keeps only J rows;
        ' otherwise J and M rows are both returned.
        Dim l_Rec = ChData.GetList(CHTABLE, $"
            ch_auto, ch_jrauto, ch_jyauto, ch_yscode, ch_myung,
            ch_chk, ch_ilto, ch_haesu, ch_chongto, ch_dup1,
            ch_chamgo, ch_gumymd, ch_username, ch_sutakchk, ch_mcodegubun,
            ch_yongbup ", $"
            AND ch_gubun = '03'
            AND ch_gdauto = {gKey.gdAuto}
            AND ch_ymd = '{gKey.Ymd}'
            AND ch_dc <> '1' 
            {If(InProcess, $"
            AND ch_chk = '1'", String.Empty)}
            {If(midCode <> String.Empty, $"
            AND ch_mcodegubun = 'J'", $"
            AND (ch_mcodegubun = 'J' OR ch_mcodegubun = 'M')")}
            {If(bcBleedingCheck, $"
            AND ch_etc3 <> '2'", String.Empty)}
            ORDER BY ch_dup1 ")
        If l_Rec.Count <> 0 Then
            rowCount = -1
            spCell.RowCount = 9999
            For Each rec As ChModel In l_Rec
                ' The note column shows ch_chamgo, or ch_yongbup when the note is empty.
                Dim ChamgoText = If(rec.chamgo <> String.Empty,
                        rec.chamgo, rec.yongbup)
                If rec.mcodegubun <> "M" Then
                    If Trim(midCode) <> String.Empty Then
                        ' With a midCode filter, an order that GsSeek rejects is skipped before
                        ' rowCount moves, so it uses no grid row. Without a filter, the GsSeek
                        ' result is ignored.
                        If Not GsSeek(rec.yscode, rec.myung, midCode) Then
                            Continue For
                        End If
                    Else
                        GsSeek(rec.yscode, rec.myung, "")
                    End If

                    ' Each non-M order is passed to LaCodeSave before it is displayed, and this
                    ' happens even if it is later removed for having no results.
                    Call LaCodeSave(gKey,
                        rec.auto, gKey.gdAuto, rec.jyauto,
                        rec.dup1, rec.yscode, rec.myung,
                        LATABLE, rec.sutakchk, ChamgoText, rec.username)
                End If
                rowCount += 1
                If rec.mcodegubun = "M" Then
                Else
                    Dim COLCheck As CheckBoxCellType = New CheckBoxCellType

                    ' A checked box shows the 검사완료3 image and an unchecked box shows 검사중3, whether
                    ' or not it is pressed.
                    COLCheck.Picture(CheckBoxPictureIndex.[True]) = My.Resources.검사완료3
                    COLCheck.Picture(CheckBoxPictureIndex.TruePressed) = My.Resources.검사완료3
                    COLCheck.Picture(CheckBoxPictureIndex.[False]) = My.Resources.검사중3
                    COLCheck.Picture(CheckBoxPictureIndex.FalsePressed) = My.Resources.검사중3


                    spCell.Cells(rowCount, 0).CellType = COLCheck
                    If rec.chk = "1" Then
                        spCell.Cells(rowCount, 0).Value = True
                    Else
                        spCell.Cells(rowCount, 0).Value = False
                    End If
                End If
                spCell.Cells(rowCount, 1).Value = rec.yscode
                spCell.Cells(rowCount, 2).Value = rec.myung

                ' A sutakchk of "1" labels the row "위탁" and tints every column from 1 onward.
                If rec.sutakchk = "1" Then
                    spCell.Cells(rowCount, 3).Value = "위탁"
                    spCell.Cells(rowCount, 1, rowCount, spCell.ColumnCount - 1).BackColor = Color.FromArgb(227, 254, 201)
                Else
                    spCell.Cells(rowCount, 3).Value = String.Empty
                End If
                ' Columns 10 to 25 and 33 hold order-level data on this row. Columns 45 to 48
                ' carry the keys that InspSubDisp also writes on each result row.
                spCell.Cells(rowCount, 10).Value = ChamgoText
                spCell.Cells(rowCount, 11).Value = rec.gumymd
                spCell.Cells(rowCount, 22).Value = rec.ilto
                spCell.Cells(rowCount, 23).Value = rec.haesu
                spCell.Cells(rowCount, 24).Value = rec.chongto
                spCell.Cells(rowCount, 25).Value = rec.yongbup
                spCell.Cells(rowCount, 26).Value = rec.dup1
                spCell.Cells(rowCount, 33).Value = rec.username
                spCell.Cells(rowCount, 34).Value = rec.mcodegubun
                spCell.Cells(rowCount, 45).Value = rec.auto
                spCell.Cells(rowCount, 46).Value = gKey.gdAuto
                spCell.Cells(rowCount, 47).Value = rec.jrauto
                spCell.Cells(rowCount, 48).Value = rec.jyauto

                If rec.mcodegubun <> "M" Then
                    ' InspSubDisp receives rowCount ByRef. Its first result row overwrites this
                    ' order row, and rowCount returns at its last result row. For example, an
                    ' order at row 4 with three results fills rows 4 to 6, leaves rowCount at 6,
                    ' and the next order goes to row 7. If there are no results it returns False,
                    ' so this row is cleared and rowCount steps back for the next order to reuse.
                    If InspSubDisp(gKey, rec.auto, rec.jrauto, rec.jyauto, rec.dup1, rec.yscode, rowCount, rec.sutakchk, BleedingYn) = False Then
                        sprResult.ActiveSheet.ClearRange(rowCount, 0, 1, sprResult.ActiveSheet.ColumnCount - 1, False)
                        rowCount -= 1
                    Else
                        ' Only orders that got results receive the code-based color in column 1.
                        spCell.Cells(rowCount, 1).BackColor = colorClass.GetColorFromCode(rec.yscode)
                    End If
                Else
                    ' M rows are tinted across columns 0 to 13, made plain text cells, and fully
                    ' locked against editing.
                    spCell.Cells(rowCount, 0, rowCount, 13).BackColor = Color.FromArgb(255, 224, 192)
                    spCell.Cells(rowCount, 0, rowCount, 13).CellType = New TextCellType
                    spCell.Cells(rowCount, 0, rowCount, spCell.ColumnCount - 1).Locked = True
                End If
            Next
            spCell.RowCount = spCell.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            For i = 0 To spCell.RowCount - 1
                ' Each entry is the CBool of the "검" column for one remaining row.
                chkList.Add(CBool(spCell.Cells(i, spCell.Columns("검").Index).Value))
            Next
        End If

    End Sub
    ''' <summary>
    ''' Writes one grid row per LATABLE result of one order and returns False when there are none.
    ''' </summary>
    Private Function InspSubDisp(ByVal gKey As GdKey, ByVal chAuto As Double, ByVal jrAuto As Double, ByVal jyAuto As Double, ByVal Dup1 As Integer, _
                                 ByVal ysCode As String, ByRef Row As Integer, ByVal Sutak As String, Optional BleedingYn As Boolean = False) As Boolean
        Dim queryText As String = String.Empty
        Dim dr As DataTable = Nothing
        Dim Myung As String
        Dim Danwi As String
        Dim gudang As String
        Dim values As String
        Dim abNormal As String
        Dim auto As Double
        Dim beginymd As String
        Dim finishymd As String
        Dim Rec As String
        Dim bR As Boolean

        Dim linkno As String
        Dim equipno As Integer
        Dim equipcomputer As String
        Dim equiplink As Integer
        Dim Dup As Integer
        Dim midCode As String
        Dim barno As String
        Dim sampletype As String
        Dim labs As String
        Dim bartype As String
        Dim username As String
        Dim etc1 As String
        Dim etc6 As String
        Dim opdate As String
        Dim opuser As String
        Dim etc2 As String
        Dim etc3 As String
        Dim etc4 As String
        Dim etc5 As String
        Dim acdate As String

        Dim l_Rec As LaRec

        Row -= 1

        ' Results are matched on gdAuto and chAuto, exclude cancelled rows, and are ordered by
        ' la_dup. BleedingYn adds la_etc4 = '1'. The key values are concatenated into the SQL
        ' text.
        queryText = " SELECT * FROM " & LATABLE & " "
        queryText &= " WHERE la_gdauto = " & gKey.gdAuto & " "
        queryText &= " AND la_chauto = " & chAuto & " "
        If BleedingYn Then
            queryText &= " AND la_etc4 = '1' "
        End If
        queryText &= " AND la_dc <> '1' "
        queryText &= " ORDER BY la_dup ASC "

        dr = My_SELECT(myCon, queryText, WSREC.DBDir)

        If dr.Rows.Count = 0 Then
            dr = Nothing
            Row += 1
            bR = False
            Return bR
        Else
            bR = True
        End If
        With sprResult.ActiveSheet
            For Each row1 As DataRow In dr.Rows
                auto = row1("la_auto")
                ' Appending String.Empty turns DBNull into an empty string before Trim. la_auto,
                ' la_equipno and la_dup are assigned without that step, and only la_equiplink maps
                ' DBNull to 0.
                midCode = Trim(row1("la_subcode") & String.Empty)
                Myung = Trim(row1("la_submyung") & String.Empty)
                barno = Trim(row1("la_barno") & String.Empty)
                equipno = row1("la_equipno")

                If Not IsDBNull(row1("la_equiplink")) Then
                    equiplink = row1("la_equiplink")
                Else
                    equiplink = 0
                End If

                ' Variables do not follow column names: username comes from la_midcode, opuser
                ' from la_username, and etc2 from la_opuser.
                username = Trim(row1("la_midcode") & String.Empty)
                opuser = Trim(row1("la_username") & String.Empty)
                Dup = row1("la_dup")
                etc6 = Trim(row1("la_chamgo") & String.Empty)
                beginymd = Trim(row1("la_beginymd") & String.Empty)
                finishymd = Trim(row1("la_finishymd") & String.Empty)
                values = Trim(row1("la_values") & String.Empty)
                Danwi = Trim(row1("la_danwi") & String.Empty)
                gudang = Trim(row1("la_jungsang") & String.Empty)
                abNormal = Trim(row1("la_abnormal") & String.Empty)
                equipcomputer = Trim(row1("la_equipcomputer") & String.Empty)
                Rec = Trim(row1("la_chk") & String.Empty)
                linkno = Trim(row1("la_linkno") & String.Empty)
                etc4 = Trim(row1("la_etc4") & String.Empty)
                etc3 = Trim(row1("la_etc3") & String.Empty)
                etc5 = Trim(row1("la_etc5") & String.Empty)

                sampletype = Trim(row1("la_sampletype") & String.Empty)

                labs = Trim(row1("la_labs") & String.Empty)
                bartype = Trim(row1("la_bartype") & String.Empty)
                etc1 = Trim(row1("la_etc1") & String.Empty)
                opdate = Trim(row1("la_opdate") & String.Empty)
                etc2 = Trim(row1("la_opuser") & String.Empty)

                acdate = Trim(row1("la_acdate") & String.Empty)

                ' If la_acdate is blank, la_indate is shown instead.
                If Trim(acdate) = String.Empty Then
                    acdate = Trim(row1("la_indate") & String.Empty)
                End If

                If acdate.Length = 12 Then
                    acdate = acdate & "00"
                End If

                If opdate.Length = 12 Then
                    opdate = opdate & "00"
                End If

                Dim lowHigh As String = String.Empty

                ' Reference ranges are looked up per sub code. The abnormal flag is recomputed
                ' only for numeric values, so a non-numeric result keeps its stored la_abnormal.
                l_Rec = normalRangeCheck(ysCode, midCode, etc5)

                If NumericCheck(values) = True Then
                    abNormal = abNormalCheck(gKey.Nai, gKey.Sex, values, l_Rec.maleHigh, l_Rec.maleLow, l_Rec.femaleHigh, l_Rec.femaleLow, l_Rec.childHigh, l_Rec.childLow, lowHigh)
                End If


                Row += 1
                If Trim(Rec) = "1" Then
                    .Cells(Row, 4).Value = True
                Else
                    .Cells(Row, 4).Value = False
                End If
                .Cells(Row, 5).Value = Myung
                .Cells(Row, 6).Value = sampletype

                .Cells(Row, 7).Value = values

                If Trim(abNormal) = "1" Then
                    ' The font color depends on lowHigh, which is passed into abNormalCheck. It
                    ' starts empty for each row, including non-numeric ones.
                    .Cells(Row, 7).ForeColor = GetLabResultColor(lowHigh)
                End If

                .Cells(Row, 8).Value = Danwi
                .Cells(Row, 9).Value = gudang
                .Cells(Row, 12).Value = midCode
                .Cells(Row, 13).Value = equipno
                .Cells(Row, 14).Value = equiplink
                .Cells(Row, 15).Value = username
                .Cells(Row, 16).Value = l_Rec.maleLow
                .Cells(Row, 17).Value = l_Rec.maleHigh
                .Cells(Row, 18).Value = l_Rec.femaleLow
                .Cells(Row, 19).Value = l_Rec.femaleHigh
                .Cells(Row, 20).Value = l_Rec.childLow
                .Cells(Row, 21).Value = l_Rec.childHigh
                .Cells(Row, 26).Value = Dup1
                .Cells(Row, 27).Value = Dup
                .Cells(Row, 28).Value = vbFormat(acdate, "0000-00-00 00:00:00")
                .Cells(Row, 29).Value = vbFormat(opdate, "0000-00-00 00:00:00")
                .Cells(Row, 30).Value = equipcomputer
                .Cells(Row, 31).Value = abNormal
                .Cells(Row, 32).Value = etc6
                .Cells(Row, 33).Value = opuser
                .Cells(Row, 35).Value = ysCode
                .Cells(Row, 36).Value = labs
                .Cells(Row, 37).Value = barno
                .Cells(Row, 38).Value = linkno
                .Cells(Row, 39).Value = bartype
                .Cells(Row, 40).Value = etc1
                .Cells(Row, 41).Value = Sutak
                .Cells(Row, 42).Value = etc4
                .Cells(Row, 43).Value = etc3
                .Cells(Row, 45).Value = chAuto
                .Cells(Row, 46).Value = gKey.gdAuto
                .Cells(Row, 47).Value = jrAuto
                .Cells(Row, 48).Value = jyAuto
                ' These columns are found by tag name through CellX rather than by fixed index.
                CellX(sprResult.ActiveSheet, Row, "laAuto").Value = auto
                .Cells(Row, 50).Value = opdate
                .Cells(Row, 51).Value = etc2
                .Cells(Row, 52).Value = vbFormat(beginymd, "0000-00-00")
                .Cells(Row, 53).Value = vbFormat(finishymd, "0000-00-00")
                .Cells(Row, 54).Value = vbFormat(acdate, "0000-00-00 00:00:00")
                .Cells(Row, 55).Value = vbFormat(opdate, "0000-00-00 00:00:00")
                ' The loaded result and reference text are also copied into the 이전결과 and 이전참고치
                ' columns.
                CellX(sprResult.ActiveSheet, Row, "이전결과").Value = values
                CellX(sprResult.ActiveSheet, Row, "이전참고치").Value = gudang
                ' The 계산항목 and 사구체여과율계산 columns become Booleans that are True only when the range
                ' record's flag is "1".
                CellX(sprResult.ActiveSheet, Row, "계산항목").Value = Trim(l_Rec.calTarget) = "1"
                CellX(sprResult.ActiveSheet, Row, "사구체여과율계산").Value = Trim(l_Rec.autoCalculate) = "1"
                CellX(sprResult.ActiveSheet, Row, "eGFR 종류").Value = Trim(l_Rec.eGFRType)
                ' Only the first result row shares the order row and has a code in column 1. Later
                ' rows have an empty column 1, so their column-0 checkbox is replaced by an empty
                ' cell.
                If Trim(.Cells(Row, 1).Value) = String.Empty Then
                    .Cells(Row, 0).CellType = New EmptyCellType
                End If
                SetPreferredRowHeightInResult(Row)
            Next
        End With
        dr.Dispose()
        dr = Nothing
        Return bR
    End Function
    ''' <summary>
    ''' Empties the four grids, resets gKey and the patient header, re-enables saving and the result
    ''' grid, and rebuilds the calendar. When ReadList is True it also reloads the list for the
    ''' active LabSpread sheet.
    ''' </summary>
    Private Sub LabClear(Optional ReadList As Boolean = True)
        SetVisibleMMSE()
        ChkChangedCheck()
        GKeyClear(gKey)
        InjukClear()
        Me.cmdSave.Enabled = True
        Me.sprResult.Enabled = True
        With sprResult.ActiveSheet
            .RowCount = 0
        End With
        With sprHistory.ActiveSheet
            .RowCount = 0
        End With
        With sprHistoryResult.ActiveSheet
            .RowCount = 0
        End With
        With sprSK.ActiveSheet
            .RowCount = 0
        End With
        Call Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
        If ReadList = True Then
            Call ListRead(LabSpread.ActiveSheetIndex)
        End If
    End Sub
    ''' <summary>
    ''' Blanks every patient header label and text box, then clears the seven named state entries in
    ''' sprPState.
    ''' </summary>
    Public Sub InjukClear()
        Me.lblChart.Text = String.Empty
        Me.lblYuhyung.Text = String.Empty
        Me.lblSuname.Text = String.Empty
        Me.lblSex.Text = String.Empty
        Me.lblNai.Text = String.Empty
        Me.lblJumin.Text = String.Empty
        Me.lblSaupKiho.Text = String.Empty
        Me.lblSaupMyung.Text = String.Empty
        Me.lblJinchal.Text = String.Empty
        Me.lblJinmyung.Text = String.Empty
        Me.lblByungsil.Text = String.Empty
        Me.txtChamgo.Text = String.Empty
        Me.txtTki.Text = String.Empty
        Me.txtJujung.Text = String.Empty
        Me.txtWardMemo.Text = String.Empty
        Me.txtDayJung.Text = String.Empty
        InfoSet(sprPState.Sheets(0), "환자정보") = ""
        InfoSet(sprPState.Sheets(0), "낙상") = ""
        InfoSet(sprPState.Sheets(0), "욕창") = ""
        InfoSet(sprPState.Sheets(0), "통증") = ""
        InfoSet(sprPState.Sheets(0), "MMSE") = ""
        InfoSet(sprPState.Sheets(0), "GDS") = ""
        InfoSet(sprPState.Sheets(0), "CDR") = ""
    End Sub
    ''' <summary>
    ''' The month is padded with the "00" format, so "3" becomes "03" and the suffix always has a
    ''' two-digit month.
    ''' </summary>
    Private Sub LabMakeCal(ByVal Yy As String, ByVal Mm As String)
        Dim YYMM As String = Trim(Yy) & vbFormat(Trim(Mm), "00")

        CHTABLE = "ch" & YYMM
        LATABLE = "la" & YYMM
        LVTABLE = "lv" & YYMM
        LSTABLE = "ls" & YYMM

        ' The ch and la tables go through TableCreate, while the lv and ls tables go through
        ' TableExist with True.
        TableCreate(myCon, "support", WSREC.DBDir, CHTABLE)
        TableCreate(myCon, "support", WSREC.DBDir, LATABLE)
        TableExist(myCon, "support", WSREC.DBDir, LVTABLE, True)
        TableExist(myCon, "support", WSREC.DBDir, LSTABLE, True)
        Call Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
    End Sub
    ''' <summary>
    ''' Creates one ButtonItem for each enabled labbase row with index 'A' and a non-blank code, in
    ''' code order.
    ''' </summary>
    Private Sub LabMenuSetting()
        Dim dr As DataTable = Nothing
        Dim queryText As String = String.Empty

        Dim lbCode As String
        Dim lbMyung As String

        ' Button indices start at 3. The first button resets the array to size 3, and later ones
        ' grow it with Preserve.
        Dim i As Integer = 3

        Dim _BtnItem(i) As ButtonItem

        Try
            queryText = " SELECT lb_code, lb_myung FROM labbase "
            queryText &= " WHERE lb_index = 'A' "
            queryText &= " AND lb_enable <> '1' "
            queryText &= " ORDER BY lb_code ASC "

            dr = My_SELECT(myCon, queryText, WSREC.DBDir)

            If dr.Rows.Count = 0 Then
                dr = Nothing
                Exit Sub
            End If

            For Each row As DataRow In dr.Rows
                lbCode = Trim(row("lb_code") & String.Empty)
                lbMyung = Trim(row("lb_myung") & String.Empty)
                If Trim(lbCode) <> String.Empty Then
                    If i = 3 Then
                        ReDim _BtnItem(i)
                    Else
                        ReDim Preserve _BtnItem(i)
                    End If
                    _BtnItem(i) = New ButtonItem
                    Call Addbtn(_BtnItem(i), i, lbMyung, lbCode)
                End If
                ' i advances even for blank codes, so a skipped row leaves a Nothing slot and an
                ' index gap. For example, codes A, blank, C get indices 3 and 5.
                i += 1
            Next
        Catch ex As Exception
            ' Exceptions are logged through ErrLog2 and not rethrown, so a failed query or button
            ' add leaves only the buttons made so far.
            ErrLog2(ex.Message, True)
        End Try
        dr = Nothing
    End Sub

End Class
