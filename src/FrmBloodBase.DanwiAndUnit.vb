' Maintains a lookup table, bloodbase, in which the bb_index column splits rows into categories:
' 'A' feeds the blood-type combo, and 'B' and 'C' hold plain codes edited on tabs 1 and 2. Each
' category's Save and Delete methods run one statement and then call Clear and Load, so the grid
' always shows what the database now holds. ysCodeLoad fills a separate grid from the yj table.
' The tab strip's selected index picks which category the shared Save, Delete and Cancel buttons
' act on, and changing tabs reloads that tab's grid.
Imports cspModCommon

Partial Public Class FrmBloodBase
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills the combo boxes from the three bloodbase categories in a fixed order. A failed query
    ''' logs the SQL and returns at once, so any combos after it stay cleared and empty. A category
    ''' with no rows also leaves its combos empty, without even the blank first item.
    ''' </summary>
    Private Sub ComboSet()
        Dim sqlstr As String = ""
        Dim dttemp As DataTable = Nothing
        Dim Cnt As Integer = 0
        Dim OrderCode As String
        Dim OrderMyung As String
        Dim ExecuteCode As String


        '혈액형
        cmbBloodType.Items.Clear()

        ' Each query result replaces dttemp, so dttemp only ever holds the current category's
        ' rows.
        Try
            sqlstr = " SELECT bb_code, bb_myung FROM bloodbase "
            sqlstr = sqlstr & " WHERE bb_index = 'A' "

            dttemp = My_SELECT(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            Exit Sub
        End Try

        If dttemp.Rows.Count > 0 Then
            Dim row As DataRow

            ' The leading " " item gives the combo a blank choice, and it comes ahead of the real
            ' codes.
            cmbBloodType.Items.Add(" ")
            For Each row In dttemp.Rows
                OrderCode = Trim(row("bb_code") & "")
                ' LSet pads the code with spaces, or cuts it, to exactly 10 characters, so every
                ' name starts at the same column. For example, code "A" with name "AB" becomes "A"
                ' plus 9 spaces, then a space, then "AB".
                cmbBloodType.Items.Add(LSet(OrderCode, 10) & " " & Trim(row("bb_myung") & ""))
            Next
        End If

        dttemp = Nothing

        '용량 단위
        cmbUnit.Items.Clear()
        cmbTypeUnit.Items.Clear()
        Try
            sqlstr = " SELECT bb_code, bb_myung FROM bloodbase "
            sqlstr = sqlstr & " WHERE bb_index = 'B' "

            dttemp = My_SELECT(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            Exit Sub
        End Try

        If dttemp.Rows.Count > 0 Then
            Dim row As DataRow

            ' Only cmbUnit gets the blank first item; cmbTypeUnit receives just the 'B' codes.
            cmbUnit.Items.Add(" ")
            For Each row In dttemp.Rows
                OrderCode = Trim(row("bb_code") & "")
                cmbUnit.Items.Add(Trim(OrderCode))
                cmbTypeUnit.Items.Add(Trim(OrderCode))
            Next
        End If

        dttemp = Nothing

        '단위 
        cmbDanwi.Items.Clear()
        cmbTypeDanwi.Items.Clear()
        Try
            sqlstr = " SELECT bb_code, bb_myung FROM bloodbase "
            sqlstr = sqlstr & " WHERE bb_index = 'C' "

            dttemp = My_SELECT(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            Exit Sub
        End Try

        If dttemp.Rows.Count > 0 Then
            Dim row As DataRow

            ' As with the 'B' codes, only cmbDanwi gets the blank entry, while cmbTypeDanwi lists
            ' only the codes themselves.
            cmbDanwi.Items.Add(" ")
            For Each row In dttemp.Rows
                OrderCode = Trim(row("bb_code") & "")
                cmbDanwi.Items.Add(Trim(OrderCode))
                cmbTypeDanwi.Items.Add(Trim(OrderCode))
            Next
        End If

        dttemp = Nothing

    End Sub

    '단위
    Private Sub DanwiClear()

        txtDanwi.Text = ""

    End Sub

    ''' <summary>
    ''' Deletes the 'C' row whose bb_code equals the trimmed text box value, after a Yes/No
    ''' confirmation. Empty input stops with a message before the confirmation is shown.
    ''' </summary>
    Private Sub DanwiDelete()

        Dim sqlstr As String = ""
        Dim Lbb_myung As String

        Lbb_myung = Trim(txtDanwi.Text)

        If Trim(Lbb_myung) = "" Then
            Dim reply As DialogResult

            Msg("단위를 입력하세요.!!", MessageBoxButtons.OK, 1, "")

            Exit Sub

        End If

        Dim r As DialogResult = Msg("단위를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "")
        ' Only an explicit No cancels; any other result carries on to the delete.
        If r = DialogResult.No Then Exit Sub

        Try

            sqlstr = " DELETE FROM bloodbase "
            sqlstr = sqlstr & " WHERE bb_index = 'C' "
            ' Backslashes are doubled first and then single quotes, so that a value such as O'B
            ' stays inside the quoted literal as O''B.
            sqlstr = sqlstr & " AND bb_code =  '" & Replace(Replace(Lbb_myung, "\", "\\"), "'", "''") & "' "

            My_EXECUTE(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            ' On failure the text box keeps its value and the grid is not reloaded.
            Exit Sub
        End Try

        ' The clear-then-reload pair refreshes the grid from the table, so a deleted code vanishes
        ' from the list.
        DanwiClear()
        DanwiLoad()

        txtDanwi.Focus()

    End Sub
    ''' <summary>
    ''' Rebuilds sprDanwi from the 'C' rows, sorted by code. The sheet is first emptied and then
    ''' given 999 rows so that cells can be written by index. Afterwards it is cut back to the
    ''' number of rows actually filled.
    ''' </summary>
    Private Sub DanwiLoad()

        Dim sqlstr As String = ""
        Dim dttemp As DataTable = Nothing
        Dim Cnt As Integer = 0
        Dim OrderMyung As String

        With sprDanwi.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 999
        End With

        Try
            sqlstr = " SELECT bb_code FROM bloodbase "
            sqlstr = sqlstr & " WHERE bb_index = 'C' "
            sqlstr = sqlstr & " ORDER BY bb_code ASC "

            dttemp = My_SELECT(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            ' If the query fails, the sheet is left with its 999 empty rows.
            Exit Sub
        End Try

        If dttemp.Rows.Count = 0 Then
            dttemp = Nothing
            sprDanwi.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        ' Cnt starts at -1 so that the first kept code lands in row 0. It ends as the index of the
        ' last written row.
        Cnt = -1
        With sprDanwi.ActiveSheet
            For Each row As DataRow In dttemp.Rows
                OrderMyung = Trim(row("bb_code") & "")
                ' Codes that are blank after trimming are skipped and take no row. So the grid can
                ' have fewer rows than the query returned.
                If Trim(OrderMyung) = "" Then
                Else
                    Cnt = Cnt + 1
                    .Cells(Cnt, 0).Value = OrderMyung
                End If
            Next
            ' For example, three codes where one is blank leave Cnt at 1, so RowCount becomes 2.
            .RowCount = Cnt + 1
        End With

        dttemp = Nothing

    End Sub

    ''' <summary>
    ''' Writes the text box value as a 'C' row. REPLACE INTO inserts the row, or first deletes any
    ''' row that clashes with it on a primary or unique key. Saving the same code twice therefore
    ''' does not raise an error when such a key exists.
    ''' </summary>
    Private Sub DanwiSave()

        Dim sqlstr As String = ""
        Dim Lbb_myung As String

        Lbb_myung = Trim(txtDanwi.Text)

        If Trim(Lbb_myung) = "" Then
            Dim reply As DialogResult

            Msg("단위를 입력하세요.!!", MessageBoxButtons.OK, 1, "")

            Exit Sub

        End If

        Try
            sqlstr = " REPLACE INTO bloodbase VALUES ( "
            ' The values are positional: category letter, code, and then filler spaces for the
            ' other seven columns. Their number and order must match the bloodbase column list.
            sqlstr = sqlstr & " 'C', '" & Replace(Replace(Lbb_myung, "\", "\\"), "'", "''") & "', ' ', "
            sqlstr = sqlstr & " ' ', '  ', ' ', ' ', ' ', ' ' ) "

            My_EXECUTE(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            Exit Sub
        End Try

        DanwiClear()
        DanwiLoad()

        txtDanwi.Focus()

    End Sub

    '용량
    Private Sub UnitClear()

        txtUnit.Text = ""

    End Sub

    ''' <summary>
    ''' Deletes the 'B' row matching the text box value. It uses the same confirm, escape, delete
    ''' and reload sequence as DanwiDelete, with 'B' in place of 'C'.
    ''' </summary>
    Private Sub UnitDelete()

        Dim sqlstr As String = ""
        Dim Lbb_myung As String

        Lbb_myung = Trim(txtUnit.Text)

        If Trim(Lbb_myung) = "" Then
            Dim reply As DialogResult

            Msg("용량을 입력하세요.!!", MessageBoxButtons.OK, 1, "")

            Exit Sub

        End If

        Dim r As DialogResult = Msg("용량을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "")
        If r = DialogResult.No Then Exit Sub

        Try

            sqlstr = " DELETE FROM bloodbase "
            sqlstr = sqlstr & " WHERE bb_index = 'B' "
            sqlstr = sqlstr & " AND bb_code =  '" & Replace(Replace(Lbb_myung, "\", "\\"), "'", "''") & "' "

            My_EXECUTE(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            Exit Sub
        End Try

        UnitClear()
        UnitLoad()

        txtUnit.Focus()

    End Sub
    ''' <summary>
    ''' Rebuilds sprUnit from the 'B' rows, sorted by code. It uses the same 999-row pre-size,
    ''' blank-code skip and final trim as DanwiLoad.
    ''' </summary>
    Private Sub UnitLoad()

        Dim sqlstr As String = ""
        Dim dttemp As DataTable = Nothing
        Dim Cnt As Integer = 0
        Dim OrderMyung As String

        With sprUnit.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 999
        End With

        Try
            sqlstr = " SELECT bb_code FROM bloodbase "
            sqlstr = sqlstr & " WHERE bb_index = 'B' "
            sqlstr = sqlstr & " ORDER BY bb_code ASC "

            dttemp = My_SELECT(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            Exit Sub
        End Try

        If dttemp.Rows.Count = 0 Then
            dttemp = Nothing
            sprUnit.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        Cnt = -1
        With sprUnit.ActiveSheet
            For Each row As DataRow In dttemp.Rows
                OrderMyung = Trim(row("bb_code") & "")
                If Trim(OrderMyung) = "" Then
                Else
                    Cnt = Cnt + 1
                    .Cells(Cnt, 0).Value = OrderMyung
                End If
            Next
            .RowCount = Cnt + 1
        End With

        dttemp = Nothing

    End Sub

    ''' <summary>
    ''' Saves the text box value as a 'B' row through REPLACE INTO, with the same positional filler
    ''' values as DanwiSave.
    ''' </summary>
    Private Sub UnitSave()

        Dim sqlstr As String = ""
        Dim Lbb_myung As String

        Lbb_myung = Trim(txtUnit.Text)

        If Trim(Lbb_myung) = "" Then
            Dim reply As DialogResult

            Msg("용량을 입력하세요.!!", MessageBoxButtons.OK, 1, "")

            Exit Sub

        End If

        Try
            sqlstr = " REPLACE INTO bloodbase VALUES ( "
            sqlstr = sqlstr & " 'B', '" & Replace(Replace(Lbb_myung, "\", "\\"), "'", "''") & "', ' ', "
            sqlstr = sqlstr & " ' ', '  ', ' ', ' ', ' ', ' ' ) "

            My_EXECUTE(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            Exit Sub
        End Try

        UnitClear()
        UnitLoad()

        txtUnit.Focus()

    End Sub
   ''' <summary>
   ''' Fills sprYsCode with code and Korean name pairs from yj, limited to fixed ys_hcode, ys_mcode
   ''' and ys_yakgu values. LabSeek 0 lists all matching rows by code. LabSeek 1 starts at codes
   ''' greater than or equal to Code. LabSeek 2 keeps names containing Code and sorts them by name.
   ''' </summary>
   Private Sub ysCodeLoad(Optional ByVal LabSeek As Integer = 0, Optional ByVal Code As String = "")
        Dim sqlstr As String = ""
        Dim dttemp As DataTable = Nothing
        Dim Cnt As Integer = 0
        Dim JubsuCode As String
        Dim JubsuMyung As String

        With sprYsCode.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            ' The pre-size here is 9999 rows, not 999, and is trimmed the same way after filling.
            .RowCount = 9999
        End With

        Try
            sqlstr = " SELECT ys_code , jk_kormyung FROM yj "
            sqlstr = sqlstr & " WHERE ys_hcode = '08' "
            sqlstr = sqlstr & " AND ( ys_mcode = '30' OR ys_mcode = '31' OR ys_mcode = '32' )"
            sqlstr = sqlstr & " AND ( ys_yakgu = '1' OR ys_yakgu = '2' )"
            ' A row passes if ys_jungji is empty or later than today. Both sides are 8-digit
            ' yyyyMMdd strings, so comparing them as text gives the same order as comparing the
            ' dates.
            sqlstr = sqlstr & " AND ( ys_jungji = '' OR ys_jungji > '" & Format(Date.Now, "yyyyMMdd") & "' ) "
            If LabSeek = 2 Then
                ' Only backslashes and quotes are escaped, so any % or _ typed into Code still
                ' works as a LIKE wildcard.
                sqlstr = sqlstr & " AND jk_kormyung LIKE '%" & Replace(Replace(Code, "\", "\\"), "'", "''") & "%' "
                sqlstr = sqlstr & " ORDER BY jk_kormyung ASC "
            Else
                If LabSeek = 1 Then
                    ' This is a text comparison, so "10" counts as lower than "9".
                    sqlstr = sqlstr & " AND ys_code >= '" & Replace(Replace(Code, "\", "\\"), "'", "''") & "' "
                End If
                sqlstr = sqlstr & " ORDER BY ys_code ASC "
            End If

            dttemp = My_SELECT(myCon, sqlstr, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sqlstr, True)
            Exit Sub
        End Try

        If dttemp.Rows.Count = 0 Then
            dttemp = Nothing
            sprYsCode.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        Cnt = -1
        With sprYsCode.ActiveSheet
            For Each row As DataRow In dttemp.Rows
                ' DoEvents lets the form handle pending messages on every row. Other event
                ' handlers can therefore run while the grid is still being filled.
                System.Windows.Forms.Application.DoEvents()
                JubsuCode = Trim(row("ys_code") & "")
                JubsuMyung = Trim(row("jk_kormyung") & "")

                ' Unlike the 'B' and 'C' loaders, every returned row gets a grid row, even when
                ' its code is blank.
                Cnt = Cnt + 1
                .Cells(Cnt, 0).Value = JubsuCode
                .Cells(Cnt, 1).Value = JubsuMyung
            Next
            .RowCount = Cnt + 1
        End With

        dttemp = Nothing

    End Sub

    '혈액형
    Private Sub cmbBloodType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBloodType.GotFocus
        ' Selecting all the text on focus means the next keystroke replaces the whole value.
        cmbBloodType.SelectionStart = 0
        cmbBloodType.SelectionLength = Len(cmbBloodType.Text)
    End Sub

    ''' <summary>
    ''' Enter and Down send Tab to move focus forward, and Up sends Shift+Tab to move it back. The
    ''' key event itself is not marked handled.
    ''' </summary>
    Private Sub cmbBloodType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbBloodType.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter '엔터키눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
            Case Windows.Forms.Keys.Up '윗방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("+{TAB}")
            Case Windows.Forms.Keys.Down '아랫방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub

    '단위
    Private Sub cmbDanwi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDanwi.GotFocus
        cmbDanwi.SelectionStart = 0
        cmbDanwi.SelectionLength = Len(cmbDanwi.Text)
    End Sub

    Private Sub cmbDanwi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDanwi.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter '엔터키눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
            Case Windows.Forms.Keys.Up '윗방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("+{TAB}")
            Case Windows.Forms.Keys.Down '아랫방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub

    '용량
    Private Sub cmbUnit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnit.GotFocus
        cmbUnit.SelectionStart = 0
        cmbUnit.SelectionLength = Len(cmbUnit.Text)
    End Sub

    Private Sub cmbUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUnit.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter '엔터키눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
            Case Windows.Forms.Keys.Up '윗방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("+{TAB}")
            Case Windows.Forms.Keys.Down '아랫방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub
    ''' <summary>
    ''' Clears the input fields of whichever tab is selected, based on its index from 0 to 4, and
    ''' puts focus back on that tab's first text box.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Select Case sTabLab.SelectedTabIndex
            Case 0
                BloodTypeClear()
                txtBloodType.Focus()

            Case 1
                UnitClear()
                txtUnit.Focus()

            Case 2
                DanwiClear()
                txtDanwi.Focus()

            Case 3
                ABORhTypingClear()
                txtABORhTyping.Focus()

            Case 4
                BloodCodeClear()
                txtYsCode.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' A user whose aDelete value, after trimming, is not "1" is stopped here, before any
    ''' tab-specific delete runs.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf _
                & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Select Case sTabLab.SelectedTabIndex
            Case 0
                BloodTypeDelete()
                txtBloodType.Focus()

            Case 1
                UnitDelete()
                txtUnit.Focus()

            Case 2
                DanwiDelete()
                txtDanwi.Focus()


            Case 3
                ABORhTypingDelete()
                txtABORhTyping.Focus()


            Case 4
                BloodCodeDelete()
                txtYsCode.Focus()


        End Select
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' This works like cmdDelete_Click but checks aInsert, and it sends the selected tab's index to
    ''' that tab's Save method.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf _
                & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Select Case sTabLab.SelectedTabIndex
            Case 0
                BloodTypeSave()
                txtBloodType.Focus()

            Case 1
                UnitSave()
                txtUnit.Focus()


            Case 2
                DanwiSave()
                txtDanwi.Focus()


            Case 3
                ABORhTypingSave()
                txtABORhTyping.Focus()


            Case 4
                BloodCodeSave()
                txtYsCode.Focus()

        End Select
    End Sub

    Private Sub sprABORhTyping_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprABORhTyping.CellDoubleClick

        ' Row -1 means a click on the column header, which holds no data.
        If e.Row = -1 Then Exit Sub

        Dim cellCode As String
        Dim cellMyung As String

        With sprABORhTyping.ActiveSheet
            cellCode = Trim(.GetText(e.Row, 0))
            ' A row with an empty code column, such as a spare row, leaves the text boxes
            ' unchanged.
            If Trim(cellCode) = "" Then Exit Sub

            cellMyung = Trim(.GetText(e.Row, 1))

            txtABORhTyping.Text = cellCode
            txtABOBarcode.Text = cellMyung

        End With

    End Sub

    ''' <summary>
    ''' Copies the clicked row's five columns back into the edit controls. Columns 3 and 4 are set
    ''' as combo Text, so the value shows even when it is not one of the combo's items.
    ''' </summary>
    Private Sub sprBloodType_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBloodType.CellDoubleClick

        If e.Row = -1 Then Exit Sub

        Dim cellCode As String
        Dim cellMyung As String
        Dim cellBarcode As String
        Dim cellUnit As String
        Dim cellDanwi As String

        With sprBloodType.ActiveSheet
            cellCode = Trim(.GetText(e.Row, 0))
            If Trim(cellCode) = "" Then Exit Sub

            cellMyung = Trim(.GetText(e.Row, 1))
            cellBarcode = Trim(.GetText(e.Row, 2))

            cellUnit = Trim(.GetText(e.Row, 3))
            cellDanwi = Trim(.GetText(e.Row, 4))

            txtTypeBarcode.Text = cellBarcode

            txtBloodType.Text = cellCode
            txtTypeMyung.Text = cellMyung
            cmbTypeUnit.Text = cellUnit
            cmbTypeDanwi.Text = cellDanwi

        End With

    End Sub

    ''' <summary>
    ''' Appends the clicked cell's text to the end of txtDanwi, so a code can be built up one
    ''' clicked cell at a time. Empty cells add nothing.
    ''' </summary>
    Private Sub sprCharacter_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCharacter.CellDoubleClick
        Dim cell As String
        With sprCharacter.ActiveSheet
            If Trim(.GetText(e.Row, e.Column)) <> "" Then
                cell = Trim(txtDanwi.Text)
                cell &= Trim(.GetText(e.Row, e.Column))
                txtDanwi.Text = cell
            End If
        End With
    End Sub


    ''' <summary>
    ''' This handler checks neither for the header row nor for a blank cell, so clicking a blank
    ''' cell clears txtDanwi.
    ''' </summary>
    Private Sub sprDanwi_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDanwi.CellDoubleClick

        With sprDanwi.ActiveSheet
            txtDanwi.Text = Trim(.GetText(e.Row, 0))
        End With
    End Sub

    Private Sub sprUnit_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprUnit.CellDoubleClick

        If e.Row = -1 Then Exit Sub

        Dim cellMyung As String

        cellMyung = Trim(sprUnit.ActiveSheet.GetText(e.Row, 0))
        If Trim(cellMyung) = "" Then Exit Sub

        txtUnit.Text = cellMyung

    End Sub


    ''' <summary>
    ''' A single click, not a double click, sends the row's code and name to BloodCodeSeek.
    ''' </summary>
    Private Sub sprYsCode_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYsCode.CellClick

        If e.Row = -1 Then Exit Sub

        Dim cellCode As String
        Dim cellMyung As String

        With sprYsCode.ActiveSheet
            cellCode = Trim(.GetText(e.Row, 0))
            If Trim(cellCode) = "" Then Exit Sub

            cellMyung = Trim(.GetText(e.Row, 1))
            BloodCodeSeek(cellCode, cellMyung)

        End With

    End Sub

    Private Sub sTabLab_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles sTabLab.SelectedTabChanged

        ' While BaseChk is False, changing tabs neither clears nor reloads any tab.
        If BaseChk = False Then
            Exit Sub
        End If

        Select Case sTabLab.SelectedTabIndex
            Case 0

                BloodTypeClear()
                BloodTypeLoad()
                Exit Sub

            Case 1
                UnitClear()
                UnitLoad()
                Exit Sub

            Case 2
                DanwiClear()
                DanwiLoad()
                Exit Sub

            Case 3
                ABORhTypingClear()
                ABORhTypingLoad()
                Exit Sub

            Case 4
                BloodCodeClear()
                ' Tab 4 always opens with the full, unfiltered code list.
                ysCodeLoad(0, "")

        End Select

    End Sub

    Private Sub txtABOBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtABOBarcode.GotFocus
        txtABOBarcode.SelectionStart = 0
        txtABOBarcode.SelectionLength = Len(txtABOBarcode.Text)
        ' ImeMode.Alpha switches the input method to alphanumeric on focus, so codes are not typed
        ' as Hangul.
        txtABOBarcode.ImeMode = Windows.Forms.ImeMode.Alpha
    End Sub

    Private Sub txtABOBarcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtABOBarcode.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter '엔터키눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
            Case Windows.Forms.Keys.Up '윗방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("+{TAB}")
            Case Windows.Forms.Keys.Down '아랫방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtABORhTyping_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtABORhTyping.GotFocus
        txtABORhTyping.SelectionStart = 0
        txtABORhTyping.SelectionLength = Len(txtABORhTyping.Text)
        txtABORhTyping.ImeMode = Windows.Forms.ImeMode.Alpha
    End Sub

    Private Sub txtABORhTyping_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtABORhTyping.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter '엔터키눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
            Case Windows.Forms.Keys.Up '윗방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("+{TAB}")
            Case Windows.Forms.Keys.Down '아랫방향키를눌렀을경우
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtABORhTyping_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtABORhTyping.Leave
        ' On leaving the box, the value is trimmed and upper-cased, so "ab " is stored as "AB".
        txtABORhTyping.Text = UCase(Trim(txtABORhTyping.Text))
    End Sub

    Private Sub txtBloodType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBloodType.GotFocus
        txtBloodType.SelectionStart = 0
        txtBloodType.SelectionLength = Len(txtBloodType.Text)
        txtBloodType.ImeMode = Windows.Forms.ImeMode.Alpha
    End Sub

End Class
