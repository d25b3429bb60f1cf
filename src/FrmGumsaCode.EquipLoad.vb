' Fills the form's FarPoint sheets for one piece of equipment from the database and handles the
' small editors around them. EquipRtnLoad, EquipInftLoad and EquipSubLoadFromCode each clear their
' sheet, reset it to 999 rows, run one query keyed by the equipment number through My_SELECT, then
' write one sheet row per result row in query order; a failed query is logged with its SQL through
' ErrLog2. The code and name text boxes pass search text to YsCodeLoad, the btnBase buttons append
' tokens to txtFormula, and the TAT region copies Kgs items from sprTAT into sprTatList without
' duplicates.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModels.Cs2002
Partial Public Class FrmGumsaCode
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Shows the eqreturn rows of one equipment in sprReturn: columns 0 and 1 take er_line and
    ''' er_ilyun, column 2 the type letter with its label, and columns 3 to 14 the four col/pos/len
    ''' triples in the order m, n, r, u.
    ''' </summary>
    Private Sub EquipRtnLoad(ByVal equipNO As Integer)
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim i As Integer
        Dim Line As Integer
        Dim Ilyun As Integer
        Dim rGubun As String
        Dim rMcol As Integer
        Dim rMpos As Integer
        Dim rMlen As Integer
        Dim rNcol As Integer
        Dim rNpos As Integer
        Dim rNlen As Integer
        Dim rRcol As Integer
        Dim rRpos As Integer
        Dim rRlen As Integer
        Dim rUcol As Integer
        Dim rUpos As Integer
        Dim rUlen As Integer

        ' Rows are removed and the count set before RtnComboSet runs, because that method gives
        ' the combo type only to rows 0 to RowCount - 1.
        With sprReturn.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 999
        End With

        RtnComboSet()

        Try
            SQL = " SELECT * FROM eqreturn "
            ' equipNO is an Integer, so it is concatenated into the SQL without quotes.
            SQL = SQL & " WHERE er_equipno = " & equipNO & " "
            ' Sorting by line and then ilyun fixes the display order: sheet row i is the i-th
            ' result row.
            SQL = SQL & " ORDER BY er_line ASC, er_ilyun ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ' When the query fails, the sheet stays at 999 empty rows whose column 2 already has
            ' the combo type.
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' No eqreturn rows for this equipment: the cleared sheet is left as it is.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        i = -1

        With sprReturn.ActiveSheet
            For Each dr As DataRow In dt.Rows
                i += 1

                ' CInt throws on a DBNull value in these columns; only er_gubun is guarded,
                ' because DBNull & "" yields an empty string.
                Line = CInt(dr("er_line"))
                Ilyun = CInt(dr("er_ilyun"))
                rGubun = Trim(dr("er_gubun") & "")
                rMcol = CInt(dr("er_mcol"))
                rMpos = CInt(dr("er_mpos"))
                rMlen = CInt(dr("er_mlen"))
                rNcol = CInt(dr("er_ncol"))
                rNpos = CInt(dr("er_npos"))
                rNlen = CInt(dr("er_nlen"))
                rRcol = CInt(dr("er_rcol"))
                rRpos = CInt(dr("er_rpos"))
                rRlen = CInt(dr("er_rlen"))
                rUcol = CInt(dr("er_ucol"))
                rUpos = CInt(dr("er_upos"))
                rUlen = CInt(dr("er_ulen"))

                .Cells(i, 0).Value = Line
                .Cells(i, 1).Value = Ilyun

                ' The letter is written with a label, e.g. "D" becomes "D 날짜"; any letter other
                ' than D, K, P, N, R or T leaves column 2 empty.
                Select Case (Trim(rGubun))
                    Case ("D")
                        .Cells(i, 2).Value = rGubun & " 날짜"
                    Case ("K")
                        .Cells(i, 2).Value = rGubun & " Rack 번호"
                    Case ("P")
                        .Cells(i, 2).Value = rGubun & " Position 번호"
                    Case ("N")
                        .Cells(i, 2).Value = rGubun & " 연결번호"
                    Case ("R")
                        .Cells(i, 2).Value = rGubun & " 리턴값"
                    Case ("T")
                        .Cells(i, 2).Value = rGubun & " 시간"
                End Select

                .Cells(i, 3).Value = rMcol
                .Cells(i, 4).Value = rMpos
                .Cells(i, 5).Value = rMlen
                .Cells(i, 6).Value = rNcol
                .Cells(i, 7).Value = rNpos
                .Cells(i, 8).Value = rNlen
                .Cells(i, 9).Value = rRcol
                .Cells(i, 10).Value = rRpos
                .Cells(i, 11).Value = rRlen
                .Cells(i, 12).Value = rUcol
                .Cells(i, 13).Value = rUpos
                .Cells(i, 14).Value = rUlen
            Next
        End With

        dt = Nothing
    End Sub

    '회신 콤보 생성
    Private Sub RtnComboSet()
        ' Every current row of column 2 gets this one shared combo; the blank first item lets a
        ' user clear the choice, and Editable lets a value outside the list be typed.
        Dim cboCell As New ComboBoxCellType
        With sprReturn.ActiveSheet
            cboCell.Editable = True
            cboCell.Items = {"", "D 날짜", "N 연결번호", "K Rack번호", "P Position 번호", "R 리턴값", "T 시간"}

            For iRow As Integer = 0 To .RowCount - 1
                .Cells(iRow, 2).CellType = cboCell
            Next
        End With
    End Sub

    ''' <summary>
    ''' Shows, in sprInterface, the eqintf rows that match both the equipment number and the
    ''' interface code, ordered by eif_ilyun.
    ''' </summary>
    Private Sub EquipInftLoad(ByVal equipNO As Integer, ByVal IntfCode As String)
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim i As Integer
        Dim Ilyun As Integer
        Dim gubun As String
        Dim iData As String
        Dim oData As String
        Dim Checksum As String

        With sprInterface.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 999
        End With

        Try
            SQL = " SELECT * FROM eqintf "
            SQL = SQL & " WHERE eif_equipno = " & equipNO & " "
            ' Backslashes and single quotes are each doubled before the code is quoted, e.g. O'K\1
            ' becomes 'O''K\\1'.
            SQL = SQL & " AND eif_intfcode = '" & Replace(Replace(IntfCode, "\", "\\"), "'", "''") & "' "
            SQL = SQL & " ORDER BY eif_ilyun ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        i = -1

        With sprInterface.ActiveSheet
            For Each dr As DataRow In dt.Rows
                i += 1

                Ilyun = CInt(dr("eif_ilyun"))
                gubun = Trim(dr("eif_gubun") & "")
                ' RTrim keeps any leading spaces of the data, while gubun and checksum are trimmed
                ' on both sides.
                iData = RTrim(dr("eif_indata") & "")
                oData = RTrim(dr("eif_outdata") & "")
                Checksum = Trim(dr("eif_checksum") & "")

                .Cells(i, 0).Value = Ilyun
                .Cells(i, 1).Value = gubun
                .Cells(i, 2).Value = oData

                ' Column 3 becomes a checked box only for "1"; any other value, including empty,
                ' gives False.
                If Trim(Checksum) = "1" Then
                    .Cells(i, 3).Value = True
                Else
                    .Cells(i, 3).Value = False
                End If
            Next
        End With

        dt = Nothing
    End Sub

    Private Sub txtYscode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYscode.GotFocus
        ' Code entry switches the IME to alphanumeric input, while the name box switches it to
        ' Hangul in txtYsMyung_GotFocus.
        txtYscode.ImeMode = Windows.Forms.ImeMode.Alpha
    End Sub

    Private Sub txtYscode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYscode.KeyDown
        Dim ysCode As String

        Select Case e.KeyCode
            ' On Enter, non-blank text is passed to YsCodeLoad with 1 (the name box passes 2).
            ' Focus then moves to sprLabCode, which raises Leave and so clears and hides this box.
            Case Keys.Enter
                ysCode = Trim(txtYscode.Text)

                If Trim(ysCode) <> "" Then YsCodeLoad(1, ysCode)

                sprLabCode.ActiveSheet.SetActiveCell(0, 0)
                sprLabCode.Focus()
        End Select
    End Sub

    Private Sub txtYscode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYscode.Leave
        ' Runs on any loss of focus, including the move made after Enter, so the box does not
        ' carry old text into the next search.
        txtYscode.Text = ""
        txtYscode.Visible = False
    End Sub

    Private Sub txtYsMyung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYsMyung.GotFocus
        txtYsMyung.ImeMode = Windows.Forms.ImeMode.Hangul
    End Sub

    Private Sub txtYsMyung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYsMyung.KeyDown
        Dim ysMyung As String

        Select Case e.KeyCode
            Case Keys.Enter
                ysMyung = Trim(txtYsMyung.Text)

                ' Same flow as txtYscode_KeyDown, with 2 as the first argument to YsCodeLoad.
                If Trim(ysMyung) <> "" Then YsCodeLoad(2, ysMyung)

                sprLabCode.ActiveSheet.SetActiveCell(0, 0)
                sprLabCode.Focus()
        End Select
    End Sub

    Private Sub txtYsMyung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYsMyung.Leave
        txtYsMyung.Text = ""
        txtYsMyung.Visible = False
    End Sub

    '장비 서브코드 설정에서 검사 콤보 생성
    Private Sub EqRltComboSet(ByVal Row As Integer, ByVal ysCode As String, ByVal subCode As String)
        ' Builds an editable combo from lb_myung of the labbase rows with lb_index 'D', lb_gubun
        ' '0' and the given code and subcode, ordered by lb_dup, and sets it on columns 7 and 8 of
        ' Row in sprEqSub.
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim i As Integer

        Dim cbo As New ComboBoxCellType
        Dim cboTxt() As String
        Try
            SQL = " SELECT * FROM labbase "
            SQL = SQL & " WHERE lb_index = 'D' "
            SQL = SQL & " AND lb_gubun = '0' "
            SQL = SQL & " AND lb_code = '" & Replace(Replace(ysCode, "\", "\\"), "'", "''") & "' "
            SQL = SQL & " AND lb_subcode = '" & Replace(Replace(subCode, "\", "\\"), "'", "''") & "' "
            SQL = SQL & " ORDER BY lb_dup ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' With no matching rows the method returns before any cell type is set, so those two cells
        ' keep their previous type.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' The array starts with one slot and ReDim Preserve grows it to i + 1 slots per row, so
        ' after three rows it holds exactly three names in lb_dup order.
        Erase cboTxt
        ReDim Preserve cboTxt(0)
        i = 0

        With sprEqSub.ActiveSheet
            For Each dr As DataRow In dt.Rows
                ReDim Preserve cboTxt(i)
                cboTxt(i) = Trim(dr("lb_myung") & "")
                i += 1
            Next

            ' Editable lets the user type a value that is not in the list.
            cbo.Editable = True
            cbo.Items = cboTxt

            ' Only the passed row gets this list in columns 7 and 8, so each loaded row keeps the
            ' list of its own test.
            ' Keeps the screen responsive while the rows load one by one.
            Application.DoEvents()

            .Cells(Row, 7).CellType = cbo

            .Cells(Row, 8).CellType = cbo
        End With

        dt = Nothing
    End Sub

    '장비코드로드
    Private Sub EquipSubLoadFromCode(ByVal equipNO As Integer)
        ' Fills sprEqSub with the kgs rows of one equipment, ordered by gs_code and then gs_dup.
        ' Each row gets its column 7 and 8 combos from EqRltComboSet, which runs one extra labbase
        ' query per row.
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim cnt As Integer
        Dim i As Integer
        Dim gsCode As String
        Dim gsSubcode As String
        Dim gsDup As Integer
        Dim gsSubMyung As String
        Dim gsMyungAlter As String
        Dim gsCellColor As String
        Dim gsSampleType As String
        Dim gsDupGrpNo As Integer
        Dim gsCodeKey As String
        Dim gsChulKey As String
        Dim Etc1 As String
        Dim gsMainGrp As String
        Dim gsKeySubCode As String
        Dim gsKeyCode As String
        Dim gsRackUse As String

        With sprEqSub.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 999
        End With

        ' SubComboSet receives the equipment number after the sheet is reset to 999 rows and
        ' before any row is written.
        SubComboSet(equipNO)

        Try
            SQL = " SELECT * FROM kgs "
            SQL = SQL & " WHERE gs_equipno = " & equipNO & " "
            SQL = SQL & " ORDER BY gs_code ASC, gs_dup ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        cnt = 0
        i = -1

        With sprEqSub.ActiveSheet
            For Each dr As DataRow In dt.Rows
                i += 1

                gsCode = Trim(dr("gs_code") & "")
                gsSubcode = Trim(dr("gs_subcode") & "")
                gsDup = CInt(dr("gs_dup"))
                gsSubMyung = Trim(dr("gs_submyung") & "")
                ' These values are fixed rather than read: color "0", group 0, empty keys and
                ' alternative name, and "0" for both key flags, so columns 9 and 10 are not set to
                ' True by this method.
                gsCellColor = "0"
                gsDupGrpNo = 0
                gsSampleType = Trim(dr("gs_sampletype") & "")
                gsCodeKey = ""
                gsChulKey = ""
                gsMyungAlter = ""
                Etc1 = Trim(dr("gs_etc1") & "")
                gsMainGrp = ""
                gsKeySubCode = CStr(0)
                gsKeyCode = CStr(0)
                gsRackUse = ""

                ' An empty gs_etc1 falls back to the sub name, and because gsMainGrp is always
                ' empty at this point it copies Etc1; e.g. etc1 "" and submyung "WBC" put "WBC" in
                ' both columns 2 and 3.
                If Trim(Etc1) = "" Then
                    Etc1 = Trim(gsSubMyung)
                End If

                If Trim(gsMainGrp) = "" Then
                    gsMainGrp = Trim(Etc1)
                End If

                ' Passing i ties the combo to the same sheet row that the values below are written
                ' to.
                EqRltComboSet(i, gsCode, gsSubcode)

                ' cnt runs one ahead of i, so column 0 shows 1, 2, 3 and so on as a sequence
                ' number.
                cnt = cnt + 1
                .Cells(i, 0).Value = cnt

                ' A row without a gs_code shows only its name in column 1.
                If Trim(gsCode) = "" Then
                    .Cells(i, 1).Value = gsSubMyung
                Else
                    ' The name is padded to 60 characters before the comma-joined keys, e.g.
                    ' "WBC", "01", "CBC", 1, "S" gives "WBC" plus 57 spaces then ",01,CBC,1,S".
                    .Cells(i, 1).Value = LSet(gsSubMyung, 60) & "," & gsSubcode & "," & gsCode & "," & CStr(gsDup) & "," & gsSampleType
                End If

                .Cells(i, 2).Value = gsMainGrp
                .Cells(i, 3).Value = Etc1
                .Cells(i, 4).Value = gsCellColor
                .Cells(i, 5).Value = gsDupGrpNo
                .Cells(i, 6).Value = gsCodeKey
                .Cells(i, 7).Value = gsChulKey
                .Cells(i, 8).Value = gsMyungAlter

                If Trim(gsKeySubCode) = "1" Then
                    .Cells(i, 9).Value = True
                End If

                If Trim(gsKeyCode) = "1" Then
                    .Cells(i, 10).Value = True
                End If

                ' Columns 12 to 15 repeat sample type, subcode, code and dup as separate values;
                ' these are the same keys that column 1 joins into one string.
                .Cells(i, 11).Value = Trim(gsRackUse)
                .Cells(i, 12).Value = gsSampleType
                .Cells(i, 13).Value = gsSubcode
                .Cells(i, 14).Value = gsCode
                .Cells(i, 15).Value = gsDup
            Next
        End With

        dt = Nothing
    End Sub

    Private Sub btnBase_Click(sender As Object, e As EventArgs) Handles btnBase.Click
        ' lastFormulaSeek supplies the last token of the formula, and FormulaValidate decides
        ' whether this button's caption may follow it; a rejected press changes nothing.
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase.Text)
        If FormulaValidate(LastChar, value) = True Then
            ' Chr(5) ends each token. VB Trim strips only spaces, so it keeps these separators;
            ' e.g. text "A" & Chr(5) plus caption "+" gives "A" & Chr(5) & "+" & Chr(5).
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase1_Click(sender As Object, e As EventArgs) Handles btnBase1.Click
        ' Same steps as btnBase_Click, using this button's caption.
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase1.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase10_Click(sender As Object, e As EventArgs) Handles btnBase10.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase10.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase11_Click(sender As Object, e As EventArgs) Handles btnBase11.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase11.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase12_Click(sender As Object, e As EventArgs) Handles btnBase12.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase12.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase13_Click(sender As Object, e As EventArgs) Handles btnBase13.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase13.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase14_Click(sender As Object, e As EventArgs) Handles btnBase14.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase14.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase15_Click(sender As Object, e As EventArgs) Handles btnBase15.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase15.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase2_Click(sender As Object, e As EventArgs) Handles btnBase2.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase2.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase3_Click(sender As Object, e As EventArgs) Handles btnBase3.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase3.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase4_Click(sender As Object, e As EventArgs) Handles btnBase4.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase4.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase5_Click(sender As Object, e As EventArgs) Handles btnBase5.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase5.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase6_Click(sender As Object, e As EventArgs) Handles btnBase6.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase6.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase7_Click(sender As Object, e As EventArgs) Handles btnBase7.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase7.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase8_Click(sender As Object, e As EventArgs) Handles btnBase8.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase8.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

    Private Sub btnBase9_Click(sender As Object, e As EventArgs) Handles btnBase9.Click
        Dim LastChar As String = lastFormulaSeek()
        Dim value As String = Trim(Me.btnBase9.Text)
        If FormulaValidate(LastChar, value) = True Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & value & Chr(5)
        End If
    End Sub

#Region "TAT 장비별검사설정109"

    Private Sub sprTAT_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprTAT.CellDoubleClick
        ' Header double-clicks are ignored; a data row's item is sent to the TAT list.
        If e.ColumnHeader Then Return

        SendTATCode(e.Row)
    End Sub

    Private Sub SendTATCode(row As Integer)
        ' The Kgs item for a row is carried in the Tag of its "검사코드" cell. A row without one
        ' clears the TAT entry through TATClear instead of adding anything.
        Dim sheet As SheetView = sprTAT.ActiveSheet
        Dim selItem As Kgs = CType(CellX(sheet, row, sheet.Columns("검사코드").Index).Tag, Kgs)
        If selItem Is Nothing Then
            TATClear()
        Else
            ' -1 tells SetTATspread to append after the last used row of sprTatList.
            If VaildateDupCheck(selItem) Then SetTATspread(selItem, -1)
        End If
    End Sub

    Private Function VaildateDupCheck(target As Kgs)
        ' Returns False as soon as a sprTatList row holds a Kgs with the same Code, Subcode and
        ' Dup, and True otherwise. With an empty list GetLastNonEmptyRow gives -1, so the loop is
        ' skipped and the item is accepted.
        Dim sheet As SheetView = sprTatList.ActiveSheet
        Dim rowCnt As Integer = sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        For row As Integer = 0 To rowCnt
            Dim listItem As Kgs = CType(CellX(sheet, row, sheet.Columns("검사코드").Index).Tag, Kgs)
            ' Rows whose tag is Nothing fail the first test and are skipped, so blank rows between
            ' entries do not end the scan.
            If Not listItem Is Nothing AndAlso target.Code = listItem.Code AndAlso target.Subcode = listItem.Subcode AndAlso target.Dup = listItem.Dup Then
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub SetTATspread(newItem As Kgs, Optional row As Integer = -1)
        ' Writes one Kgs into a sprTatList row by column name, then makes its TAT cell the active
        ' cell for editing.
        Dim sheet As SheetView = sprTatList.ActiveSheet
        ' With -1 the row is the one after the last data row, e.g. data in rows 0 to 2 gives row
        ' 3, and an empty sheet gives 0.
        row = If(row = -1, sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, row)
        ' RowCount grows by one on every call, so a row appended after a completely full sheet
        ' still lies inside it.
        sheet.RowCount += 1

        CellX(sheet, row, "검사코드").Tag = newItem
        CellX(sheet, row, "검사코드").Value = newItem.Code
        CellX(sheet, row, "검사코드명칭").Value = newItem.Myung
        CellX(sheet, row, "서브코드").Value = newItem.Subcode
        CellX(sheet, row, "서브코드명칭").Value = newItem.Submyung
        CellX(sheet, row, "TAT").Value = newItem.Tat
        CellX(sheet, row, "Dup").Value = newItem.Dup
        ' The Dup cell's tag joins code, subcode and dup with no separator, e.g. "CBC", "01", 1
        ' gives "CBC011".
        CellX(sheet, row, "Dup").Tag = $"{newItem.Code & newItem.Subcode & newItem.Dup.ToString()}"
        sheet.SetActiveCell(row, sheet.Columns("TAT").Index)

        FocusOnLastRow(sprTatList, "TAT")
    End Sub

#End Region

End Class
