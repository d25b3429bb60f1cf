' Maintains three code lists in the shared labbase table, told apart by lb_index: 'B' for sample
' types, 'G' for statistics categories and 'C' for units. It also routes the form's shared Cancel,
' Delete and Save buttons to the section on the selected tab. Each section runs the same cycle:
' Load fills its spreadsheet from labbase, a double-click copies a row into the edit fields, and
' Save or Delete writes to the table. After a successful write, Clear then Load run so the grid
' matches the database. The remaining handlers add key navigation, IME switching and
' append-to-field helpers for the edit boxes.
Option Strict Off
Option Explicit On

Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class FrmLabMid
    Inherits DevComponents.DotNetBar.OfficeForm


    '************************************************************************************************
    '****************    샘플타입관리
    '************************************************************************************************
    Private Sub SampleTypeLoad()
        ' Rebuilds the sample type grid from labbase rows with lb_index 'B', putting code in
        ' column 0 and name in column 1.
        Dim SQL As String = ""
        Dim DtTmp As DataTable = Nothing

        Dim i As Int32
        Dim sCode As String
        Dim sMyung As String

        Dim SS As SheetView = sprSample.ActiveSheet

        ' Old rows are removed and 999 blank rows are allocated, so cells can be written by index
        ' before the final row count is known.
        If SS.RowCount > 0 Then SS.RemoveRows(0, SS.RowCount)

        SS.RowCount = 999
        SS = Nothing

        Try
            SQL = " SELECT lb_code, lb_myung FROM labbase "
            SQL = SQL & " WHERE lb_index = 'B' "
            SQL = SQL & " ORDER BY lb_code ASC "

            DtTmp = My_SELECT(myCon, SQL, WSREC.DBDir)


        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' An empty result leaves the grid with zero rows instead of the 999 placeholders.
        If DtTmp.Rows.Count = 0 Then
            DtTmp = Nothing
            sprSample.ActiveSheet.RowCount = 0

            Exit Sub
        End If


        ' i starts at -1 so the first kept row lands at index 0. Rows with a blank code are
        ' skipped, so the grid has no gaps: for codes "A", "", "C" the grid gets rows 0 and 1.
        i = -1
        With sprSample.ActiveSheet
            For Each dr As DataRow In DtTmp.Rows
                sCode = Trim(CStr(dr("lb_code") & ""))
                sMyung = Trim(CStr(dr("lb_myung") & ""))

                If Trim(sCode) <> "" Then
                    i = i + 1
                    .Cells(i, 0).Value = Trim(sCode)
                    .Cells(i, 1).Value = Trim(sMyung)
                End If
            Next

            ' Cuts the 999 placeholders down to the rows actually filled, e.g. i = 1 gives two
            ' rows.
            .RowCount = i + 1
        End With

        DtTmp = Nothing
    End Sub

    Private Sub SampleTypeSave()
        ' Writes the code and name from txtType/txtTypeName as a sample type row, then refreshes
        ' the grid; a blank code is rejected before any SQL runs.
        Dim SQL As String = ""
        Dim sCode As String
        Dim sMyung As String

        sCode = Trim(txtType.Text)

        If Trim(sCode) = "" Then
            Msg("샘플타입을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sMyung = Trim(txtTypeName.Text)


        Try
            '마스터
            SQL = " REPLACE INTO labbase "
            ' The same eleven-column list is used by all three Save routines; only lb_index, code,
            ' name and lb_enable differ.
            SQL = SQL & " ( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 ) "
            SQL = SQL & " VALUES ( "
            ' REPLACE INTO makes Save act as both insert and update: if a row with the same key
            ' already exists, MySQL replaces it. User text goes through MySqlHelper.EscapeString
            ' before it is concatenated into the SQL.
            SQL = SQL & " 'B', '0', '" & MySqlHelper.EscapeString(sCode) & "', '0', 0, '" & MySqlHelper.EscapeString(sMyung) & "', ' ', '0', ' ', ' ', ' ' ) "

            ' On a database error the catch logs the SQL and exits, so the form keeps the entered
            ' values for another try.
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' Clear runs before Load so the edit boxes are empty when the refreshed list appears.
        SampleTypeClear()
        SampleTypeLoad()

        txtType.Focus()
    End Sub

    Private Sub StatClear()
        ' Resets the statistics edit fields, including the checkbox that maps to lb_enable.
        txtStatCode.Text = ""
        txtStatMyung.Text = ""
        chkOrder.Checked = False

    End Sub

    Private Sub StatDelete()
        ' Deletes the statistics category whose code is in txtStatCode after a Yes/No
        ' confirmation; the code is upper-cased before matching.
        Dim SQL As String = ""
        Dim sCode As String

        sCode = UCase(Trim(txtStatCode.Text))

        If Trim(sCode) = "" Then
            Msg("통계구분을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("통계구분을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        Try
            '마스터
            SQL = " DELETE FROM labbase "
            ' Only rows with lb_index 'G' are touched, so a sample type or unit with the same code
            ' is not removed.
            SQL = SQL & " WHERE lb_index = 'G' "
            SQL = SQL & " AND lb_code = '" & MySqlHelper.EscapeString(sCode) & "' "

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        StatClear()
        StatLoad()

        Me.txtStatCode.Focus()

    End Sub

    Private Sub StatLoad()
        ' Rebuilds the statistics grid with code, name and a checkbox column derived from
        ' lb_enable.
        Dim SQL As String = ""
        Dim DtTmp As DataTable = Nothing

        Dim i As Int32

        Dim sCode As String
        Dim sMyung As String
        Dim sEnable As String

        Dim SS As SheetView = sprStat.ActiveSheet

        'Clear
        If SS.RowCount > 0 Then SS.RemoveRows(0, SS.RowCount)

        SS.RowCount = 999
        SS = Nothing

        Try
            SQL = " SELECT lb_code, lb_myung, lb_enable FROM labbase "
            SQL = SQL & " WHERE lb_index = 'G' "
            SQL = SQL & " ORDER BY lb_code ASC "

            DtTmp = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If DtTmp.Rows.Count = 0 Then
            DtTmp = Nothing
            sprStat.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        i = -1
        With sprStat.ActiveSheet
            For Each Dr As DataRow In DtTmp.Rows
                sCode = Trim(CStr(Dr("lb_code") & ""))
                sMyung = Trim(CStr(Dr("lb_myung") & ""))
                sEnable = Trim(CStr(Dr("lb_enable") & ""))

                If Trim(sCode) <> "" Then

                    i = i + 1
                    .Cells(i, 0).Value = Trim(sCode)
                    .Cells(i, 1).Value = Trim(sMyung)

                    ' Only the exact text "1" ticks the checkbox; any other stored value,
                    ' including blank, shows unchecked.
                    If Trim(sEnable) = "1" Then
                        .Cells(i, 2).Value = True
                    Else
                        .Cells(i, 2).Value = False
                    End If
                End If
            Next

            .RowCount = i + 1
        End With

        DtTmp = Nothing
    End Sub

    Private Sub StatSave()
        ' Saves a statistics category, storing the chkOrder state in lb_enable as "1" or "0".
        Dim sql As String = ""
        Dim sCode, sMyung, sEnable As String

        sCode = Trim(txtStatCode.Text)

        If Trim(sCode) = "" Then
            Msg("통계구분을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sMyung = Trim(txtStatMyung.Text)

        ' sEnable can only be "1" or "0", which is why it is concatenated into the SQL without
        ' escaping.
        If chkOrder.Checked = True Then
            sEnable = "1"
        Else
            sEnable = "0"
        End If

        Try
            sql = " REPLACE INTO labbase "
            sql = sql & " ( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 ) "
            sql = sql & " VALUES ( "
            ' Apart from the lb_index value 'G' and the variable lb_enable, the values match
            ' SampleTypeSave.
            sql = sql & " 'G', '0', '" & MySqlHelper.EscapeString(sCode) & "', '0', 0, '" & MySqlHelper.EscapeString(sMyung) & "', ' ', '" & sEnable & "', ' ', ' ', ' ' ) "

            My_EXECUTE(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sql, True)
            Exit Sub
        End Try

        StatClear()
        StatLoad()
        Me.txtStatCode.Focus()

    End Sub

    '************************************************************************************************
    '****************    단위관리
    '************************************************************************************************
    Private Sub UnitClear()
        ' The unit section has a single edit field, so clearing it resets the whole section.
        txtUnit.Text = ""
    End Sub

    Private Sub UnitDelete()
        ' Deletes the unit typed in txtUnit, limited to lb_index 'C' rows, after the user
        ' confirms.
        Dim sql As String = ""
        Dim sCode As String

        sCode = Trim(txtUnit.Text)

        If Trim(sCode) = "" Then
            Msg("단위를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Answering No leaves the database and the field unchanged.
        If Msg("삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Try
            sql = " DELETE FROM labbase "
            sql = sql & " WHERE lb_index = 'C' "
            sql = sql & " AND lb_code =  '" & MySqlHelper.EscapeString(sCode) & "' "
            My_EXECUTE(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sql, True)
            Exit Sub
        End Try

        UnitClear()
        UnitLoad()
    End Sub

    Private Sub UnitLoad()
        ' Units keep only a code, so the grid has a single column filled from lb_code.
        Dim sql As String = ""
        Dim DtTmp As DataTable = Nothing


        Dim i As Int32
        Dim sCode As String

        Dim SS As SheetView = sprUnit.ActiveSheet

        'Clear
        If SS.RowCount > 0 Then SS.RemoveRows(0, SS.RowCount)
        SS.RowCount = 999

        SS = Nothing

        Try
            sql = " SELECT lb_code FROM labbase "
            sql = sql & " WHERE lb_index = 'C' "
            sql = sql & " ORDER BY lb_code ASC "

            DtTmp = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sql, True)
            Exit Sub
        End Try

        If DtTmp.Rows.Count = 0 Then
            DtTmp = Nothing
            sprUnit.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        ' Same compaction as the other loaders: blank codes are skipped and the row count becomes
        ' the number of kept rows.
        i = -1
        For Each Dr As DataRow In DtTmp.Rows
            sCode = Trim(CStr(Dr("lb_code") & ""))

            If Trim(sCode) <> "" Then
                i = i + 1
                sprUnit.ActiveSheet.Cells(i, 0).Value = sCode
            End If
        Next

        sprUnit.ActiveSheet.RowCount = i + 1

        DtTmp = Nothing
    End Sub

    Private Sub UnitSave()
        ' Saves the text in txtUnit as a unit code; lb_myung is written as a single space because
        ' units have no separate name.
        Dim sql As String = ""
        Dim sCode As String

        sCode = Trim(txtUnit.Text)

        If Trim(sCode) = "" Then
            Msg("단위를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Try
            sql = " REPLACE INTO labbase "
            sql = sql & " ( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 ) "
            sql = sql & " VALUES ( "
            ' The unit text is the only user input here and it is escaped; all other values are
            ' fixed.
            sql = sql & " 'C', '0', '" & MySqlHelper.EscapeString(sCode) & "', 0, 0, ' ', ' ', '0', ' ', ' ', ' ' ) "

            My_EXECUTE(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sql, True)
            Exit Sub
        End Try

        UnitClear()
        UnitLoad()
    End Sub

    '************************************************************************************************
    'Control Event
    '************************************************************************************************


    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Tab indices 0–6 drive the Cancel, Delete and Save handlers alike, so reordering the tabs
        ' means updating all three Select Case blocks.
        Select Case tabLab.SelectedTabIndex
            Case 0 '중분류
                MidClear()
                txtMidCode.Focus()
            Case 1 '샘플타입
                SampleTypeClear()
            Case 2 '단위관리
                UnitClear()
            Case 3 '실시간관리
                RltClear()
            Case 4 '수탁기관
                LabsClear()
            Case 5  '바코드구분
                BarTypeClear()
            Case 6  '통계구분
                StatClear()
        End Select

    End Sub
    ''' <summary>
    ''' Checks delete permission first, then runs the Delete routine of the section on the active
    ''' tab.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click

        ' Only an aDelete value of exactly "1" (after trimming) grants the right; any other value,
        ' including blank, blocks the delete.
        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & ControlChars.CrLf & ControlChars.CrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Select Case tabLab.SelectedTabIndex
            Case 0 '중분류
                MidDelete()
            Case 1 '샘플타입
                SampleTypeDelete()
            Case 2 '단위관리
                UnitDelete()
            Case 3 '실시간관리
                RltDelete()
            Case 4 '수탁기관
                LabsDelete()
            Case 5  '바코드구분
                BarTypeDelete()
            Case 6  '통계구분
                StatDelete()
        End Select

    End Sub
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        ' Disposing the form closes it directly, with no prompt about unsaved edits.
        Me.Dispose()
    End Sub
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click

        ' Save is gated the same way by aInsert, so a user may be able to delete but not save, or
        ' the reverse.
        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & ControlChars.CrLf & ControlChars.CrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Select Case tabLab.SelectedTabIndex
            Case 0 '중분류
                MidSave()
            Case 1 '샘플타입
                SampleTypeSave()
            Case 2 '단위관리
                UnitSave()
            Case 3 '실시간관리
                RltSave()
            Case 4 '수탁기관
                LabsSave()
            Case 5  '바코드구분
                BarTypeSave()
            Case 6  '통계구분
                StatSave()
        End Select


    End Sub

    ''' <summary>
    ''' Copies the double-clicked barcode-type row into the edit controls; CellX is given the row
    ''' and a column label rather than a column index.
    ''' </summary>
    Private Sub sprBarType_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBarType.CellDoubleClick
        Dim SS As SheetView = sprBarType.ActiveSheet
        Dim sCode As String

        sCode = Trim(CStr(CellX(SS, eventArgs.Row, "바코드구분").Value))

        If sCode <> "" Then
            txtBarType.Text = sCode
            txtBarTypeMyung.Text = CStr(CellX(SS, eventArgs.Row, "바코드구분명칭").Value)
            txtInitial.Text = CStr(CellX(SS, eventArgs.Row, "이니셜").Value)
            ' Val turns the count cell into a number, which goes through Clamp with bounds 1 and
            ' 99 before CInt, so blank or non-numeric text still gives an integer for iiMaesu.
            iiMaesu.Value = CInt(Clamp(Of Double)(Val(CellX(SS, eventArgs.Row, "매수").Value), 1.0R, 99.0R))
            ' With Option Strict Off the cell value is compared to "1" by late binding; only that
            ' value ticks chkAutoEnd.
            chkAutoEnd.Checked = (CellX(SS, eventArgs.Row, "자동완료").Value = "1")
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking a cell in the character grid appends its text to the unit field, so units
    ''' can be built up piece by piece, e.g. "mg" then "/dL" gives "mg/dL".
    ''' </summary>
    Private Sub sprCharacter_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCharacter.CellDoubleClick
        Dim SS As SheetView = sprCharacter.ActiveSheet
        Dim sUnit As String

        If Trim(SS.GetText(eventArgs.Row, eventArgs.Column)) <> "" Then
            sUnit = Trim(txtUnit.Text)
            sUnit = sUnit & Trim(SS.GetText(eventArgs.Row, eventArgs.Column))
            txtUnit.Text = sUnit
        End If

        SS = Nothing
    End Sub

    ''' <summary>
    ''' Passes the code in column 0 of the clicked row to LabCodeLoad; blank rows are ignored.
    ''' </summary>
    Private Sub sprLabCode0_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLabCode0.CellDoubleClick
        Dim LabCode As String

        LabCode = Trim(sprLabCode0.ActiveSheet.GetText(eventArgs.Row, 0))

        If Trim(LabCode) <> "" Then
            LabCodeLoad(LabCode)
        End If
    End Sub

    ''' <summary>
    ''' Loads the real-time master for the clicked row, or clears the real-time fields when the
    ''' row's first column is blank.
    ''' </summary>
    Private Sub sprLabCode1_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLabCode1.CellDoubleClick
        Dim SS As SheetView = sprLabCode1.ActiveSheet
        Dim sGubun As String
        Dim sCode, sRltType As String

        If Trim(SS.GetText(eventArgs.Row, 0)) <> "" Then
            '선택한 Row의 검사코드
            sRltType = Trim(SS.GetText(eventArgs.Row, 0))
            ' Columns are read as 0 = type, 1 = category, 2 = code, but LabRltSeek receives them
            ' in the order code, category, type.
            sCode = Trim(SS.GetText(eventArgs.Row, 2))
            sGubun = Trim(SS.GetText(eventArgs.Row, 1))

            '실시간 마스터
            LabRltSeek(sCode, sGubun, sRltType)
        Else
            RltClear()
        End If

        SS = Nothing

    End Sub
    ''' <summary>
    ''' Copies the clicked middle-category row into the edit fields, with columns 2 and 3 driving
    ''' chkEnable and chkViewer.
    ''' </summary>
    Private Sub sprLabMid_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLabMid.CellDoubleClick
        Dim SS As SheetView = sprLabMid.ActiveSheet
        Dim sCode, sMyung, sEnable, sViewer As String

        ' A row index of -1 is not a data row, so nothing is copied.
        If eventArgs.Row = -1 Then Exit Sub

        sCode = Trim(SS.GetText(eventArgs.Row, 0))

        If Trim(sCode) <> "" Then

            sMyung = Trim(SS.GetText(eventArgs.Row, 1))
            sEnable = "0"

            ' Column 2 is read as a checkbox value; any value other than True leaves sEnable at
            ' "0".
            If SS.Cells(eventArgs.Row, 2).Value = True Then
                sEnable = "1"
            End If

            sViewer = "0"

            If SS.Cells(eventArgs.Row, 3).Value = True Then
                sViewer = "1"
            End If

            txtMidCode.Text = sCode
            txtMyung.Text = sMyung

            If Trim(sEnable) = "1" Then
                chkEnable.Checked = True
            Else
                chkEnable.Checked = False
            End If

            If Trim(sViewer) = "1" Then
                chkViewer.Checked = True
            Else
                chkViewer.Checked = False
            End If
        End If

        SS = Nothing
    End Sub

    ''' <summary>
    ''' Insert adds a blank row above the active row and Delete removes the active row; the database
    ''' changes only when the section is saved.
    ''' </summary>
    Private Sub sprLabRlt0_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles sprLabRlt0.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim SS As SheetView = sprLabRlt0.ActiveSheet

        Select Case KeyCode
            Case System.Windows.Forms.Keys.Insert
                SS.AddRows(SS.ActiveRowIndex, 1)
            Case System.Windows.Forms.Keys.Delete
                SS.RemoveRows(SS.ActiveRowIndex, 1)
        End Select

        SS = Nothing
    End Sub

    ''' <summary>
    ''' Same Insert/Delete row editing as sprLabRlt0, applied to the second real-time grid.
    ''' </summary>
    Private Sub sprLabRlt1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles sprLabRlt1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim SS As SheetView = sprLabRlt1.ActiveSheet

        Select Case KeyCode
            Case System.Windows.Forms.Keys.Insert
                SS.AddRows(SS.ActiveRowIndex, 1)
            Case System.Windows.Forms.Keys.Delete
                SS.RemoveRows(SS.ActiveRowIndex, 1)
        End Select


        SS = Nothing
    End Sub

    ''' <summary>
    ''' Copies the clicked contract-lab row into the edit fields: code, name and the numeric value
    ''' in column 2.
    ''' </summary>
    Private Sub sprLabs_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLabs.CellDoubleClick
        Dim SS As SheetView = sprLabs.ActiveSheet
        Dim sCode As String
        Dim sMyung As String
        Dim iTAT As Int32

        If eventArgs.Row = -1 Then Exit Sub


        sCode = Trim(SS.GetText(eventArgs.Row, 0))
        If Trim(sCode) <> "" Then
            sMyung = Trim(SS.GetText(eventArgs.Row, 1))
            ' Val returns 0 for blank or non-numeric text, so sedtTAT is set to 0 rather than
            ' raising an error.
            iTAT = CInt(Val(Trim(SS.GetText(eventArgs.Row, 2))))

            txtLabs.Text = sCode
            txtLabsName.Text = sMyung
            sedtTAT.Value = CDec(iTAT)
        End If

        SS = Nothing
    End Sub

    ''' <summary>
    ''' Puts the clicked sample type into the edit boxes so Save updates it through REPLACE INTO.
    ''' </summary>
    Private Sub sprSample_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSample.CellDoubleClick
        Dim SS As SheetView = sprSample.ActiveSheet

        Dim sCode, sMyung As String

        If eventArgs.Row = -1 Then Exit Sub

        sCode = Trim(SS.GetText(eventArgs.Row, 0))

        If Trim(sCode) <> "" Then

            sMyung = Trim(SS.GetText(eventArgs.Row, 1))

            txtType.Text = sCode
            txtTypeName.Text = sMyung
        End If

        SS = Nothing
    End Sub

    ''' <summary>
    ''' Reverse of StatLoad: the checkbox in column 2 becomes chkOrder, so the edit fields match
    ''' what Save would write.
    ''' </summary>
    Private Sub sprStat_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprStat.CellDoubleClick
        Dim SS As SheetView = sprStat.ActiveSheet
        Dim sCode, sMyung, sEnable As String

        If eventArgs.Row = -1 Then Exit Sub

        sCode = Trim(SS.GetText(eventArgs.Row, 0))

        If Trim(sCode) <> "" Then

            sMyung = Trim(SS.GetText(eventArgs.Row, 1))

            If SS.Cells(eventArgs.Row, 2).Value = True Then
                sEnable = "1"
            Else
                sEnable = "0"
            End If

            txtStatCode.Text = sCode
            txtStatMyung.Text = sMyung

            If Trim(sEnable) = "1" Then
                chkOrder.Checked = True
            Else
                chkOrder.Checked = False
            End If
        End If

        SS = Nothing
    End Sub

    ''' <summary>
    ''' Copies the clicked unit into txtUnit so it can be deleted or saved again.
    ''' </summary>
    Private Sub sprUnit_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprUnit.CellDoubleClick
        Dim SS As SheetView = sprUnit.ActiveSheet
        txtUnit.Text = Trim(SS.GetText(eventArgs.Row, 0))
        SS = Nothing
    End Sub

    ''' <summary>
    ''' Selects the whole text on entry so typing replaces it, and switches the IME to alphanumeric
    ''' input for code entry.
    ''' </summary>
    Private Sub txtBarType_GotFocus(sender As Object, e As EventArgs) Handles txtBarType.GotFocus
        With txtBarType
            .SelectionStart = 0
            .SelectionLength = Len(txtBarType.Text)
            .ImeMode = System.Windows.Forms.ImeMode.Alpha
        End With
    End Sub

    Private Sub txtBarType_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarType.KeyDown
        '바코드순서

        Select Case e.KeyCode
            ' Key codes 13, 38 and 40 are Enter, Up and Down: Enter and Down send Tab to move
            ' forward, Up sends Shift+Tab to move back.
            Case 13 : SendKeys.Send("{TAB}")
            Case 38 : SendKeys.Send("+{TAB}")
            Case 40 : SendKeys.Send("{TAB}")
        End Select
    End Sub


    ''' <summary>
    ''' Selects all text on focus; the IME mode is left unchanged because the name field may hold
    ''' Korean text.
    ''' </summary>
    Private Sub txtBarTypeMyung_GotFocus(sender As Object, e As EventArgs) Handles txtBarTypeMyung.GotFocus
        With Me.txtBarTypeMyung
            .SelectionStart = 0
            .SelectionLength = Len(txtBarTypeMyung.Text)
        End With
    End Sub

    ''' <summary>
    ''' Same Enter/Up/Down focus movement as txtBarType.
    ''' </summary>
    Private Sub txtBarTypeMyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarTypeMyung.KeyDown
        '바코드순서

        Select Case e.KeyCode
            Case 13 : SendKeys.Send("{TAB}")
            Case 38 : SendKeys.Send("+{TAB}")
            Case 40 : SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Selects the contents and switches to alphanumeric IME input, as for the barcode type code.
    ''' </summary>
    Private Sub txtLabs_GotFocus(sender As Object, e As EventArgs) Handles txtLabs.GotFocus
        With txtLabs
            .SelectionStart = 0
            .SelectionLength = Len(txtLabs.Text)
            .ImeMode = System.Windows.Forms.ImeMode.Alpha
        End With
    End Sub
    ''' <summary>
    ''' Enter and Down move focus forward, Up moves it back, matching the other edit boxes.
    ''' </summary>
    Private Sub txtLabs_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLabs.KeyDown

        Select Case e.KeyCode
            Case 13 : SendKeys.Send("{TAB}")
            Case 38 : SendKeys.Send("+{TAB}")
            Case 40 : SendKeys.Send("{TAB}")
        End Select
    End Sub


    ''' <summary>
    ''' The lab name field switches the IME to Hangul, unlike the code fields, which use Alpha.
    ''' </summary>
    Private Sub txtLabsName_GotFocus(sender As Object, e As EventArgs) Handles txtLabsName.GotFocus
        With txtLabsName
            .SelectionStart = 0
            .SelectionLength = Len(txtLabsName.Text)
            .ImeMode = System.Windows.Forms.ImeMode.Hangul
        End With
    End Sub

End Class
