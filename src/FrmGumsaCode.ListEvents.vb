' Implements the form's grid and tab handlers and the loaders that fill its code lists from the
' database. A click on a code grid or Enter in the code box takes a code and passes it to
' LabCodeSeek; when that returns False, the code goes to YsCodeSeek. Tab changes on sTabCode reset
' the matching panel. Tab changes on sTabLab pick which code grids are shown, then fill sprMidCode
' through SeekMidLoad and the lab-code list through LabCodeLoad. GetKgsModels turns the edited
' sub-code grid, together with the header fields, into models. The tab handlers do nothing until
' FormLoadChk is set.
Imports cspModCommon
Imports cspModComSpread
Imports cspModels.Cs2002
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread

Partial Public Class FrmGumsaCode
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Builds one KgsModel per sprSubCode row that has a sub-code. Header values (name, sample
    ''' type, labs, bar type, stat) are read once and copied into every model. Dup numbers the kept
    ''' rows from 1 in grid order, so rows with sub-codes "A", "", "B" give Dup 1 and 2.
    ''' </summary>
    Private Function GetKgsModels(ysCode As String, midCode As String) As List(Of KgsModel)

        Dim sp1 = sprSubCode.ActiveSheet
        Dim myung = modCommon.GetStr(Trim(txtMyung.Text), 0)

        ' Keeps the text before the first colon, trimmed, so a combo showing "01 : Serum" yields
        ' "01". Text with no colon is returned whole.
        Dim getString = Function(cmb As ComboBoxEx) Split(cmb.Text, ":")(0)?.Trim()
        Dim sampletype As String = getString(cmbSampleType)
        Dim labs As String = getString(cmbLabs)
        Dim bartype As String = getString(cmbBarType)
        Dim statcode As String = getString(cmbStat)
        Dim id = 1
        Dim kgsModels As New List(Of KgsModel)()
        ' Walks up to the last row holding data. Blank rows in between are dropped by the sub-code
        ' check below and do not use up a Dup number.
        For row = 0 To sp1.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim kgsModel As New KgsModel()

            kgsModel.Subcode = Trim(modComSpread.CellX(sp1, row, "서브코드").Value)

            If kgsModel.Subcode = "" Then Continue For
            kgsModel.Submyung = modCommon.GetStr(modComSpread.CellX(sp1, row, "서브검사명칭").Value, 0)
            kgsModel.Etc1 = modCommon.GetStr(modComSpread.CellX(sp1, row, "연결명칭").Value, 0)
            ' Val gives 0 for empty or non-numeric cell text, so a missing equipment or link
            ' number is stored as 0.
            kgsModel.Equipno = Val(modComSpread.CellX(sp1, row, "연결장비").Value)
            kgsModel.Link = Val(modComSpread.CellX(sp1, row, "Link").Value)

            kgsModel.Danwi = Trim(modComSpread.CellX(sp1, row, "단위").Value)
            kgsModel.Jungsang = modCommon.GetStr(modComSpread.CellX(sp1, row, "참고치").Value, 0)

            kgsModel.Malelow = Trim(modComSpread.CellX(sp1, row, "남(최저)").Value)
            kgsModel.Malehigh = Trim(modComSpread.CellX(sp1, row, "남(최고)").Value)

            kgsModel.Femalelow = Trim(modComSpread.CellX(sp1, row, "여(최저)").Value)
            kgsModel.Femalehigh = Trim(modComSpread.CellX(sp1, row, "여(최고)").Value)

            kgsModel.Childlow = Trim(modComSpread.CellX(sp1, row, "소아(최저)").Value)
            kgsModel.Childhigh = Trim(modComSpread.CellX(sp1, row, "소아(최고)").Value)

            kgsModel.Chamgo = modCommon.GetStr(Trim(modComSpread.CellX(sp1, row, "Memo").Value), 0)

            kgsModel.Etc2 = modCommon.GetStr(Trim(modComSpread.CellX(sp1, row, "기본값").Value), 0)
            kgsModel.TAT = Val(Trim(modComSpread.CellX(sp1, row, "TAT").Value))

            kgsModel.calTarget = If(CBool(modComSpread.CellX(sp1, row, "계산항목").Value), "1", "0")
            kgsModel.autoCalculate = If(CBool(modComSpread.CellX(sp1, row, "사구체여과율계산").Value), "1", "0")
            ' Only the first character of the eGFR type cell is kept. It is compared as a string,
            ' so anything outside "1" to "3", including an empty cell, becomes "0".
            kgsModel.eGFRType = Strings.Left(modComSpread.CellX(sp1, row, "eGFR 종류").Value, 1)
            If Trim(kgsModel.eGFRType) < "1" Or Trim(kgsModel.eGFRType) > "3" Then kgsModel.eGFRType = "0"
            ' Packs the three flags into one string. For example, calc target checked, auto
            ' calculate unchecked and eGFR type "2" give "102".
            kgsModel.Etc3 = kgsModel.calTarget & kgsModel.autoCalculate & kgsModel.eGFRType

            kgsModel.Code = ysCode
            kgsModel.Dup = id
            id = id + 1
            kgsModel.Midcode = midCode
            kgsModel.Myung = myung
            kgsModel.Sampletype = sampletype
            kgsModel.Labs = labs
            kgsModel.Bartype = bartype
            kgsModel.Statcode = statcode
            kgsModel.Username = LUsrR.ID
            kgsModels.Add(kgsModel)
        Next

        Return kgsModels
    End Function

    ''' <summary>
    ''' A left click on a data row of the first code tab looks that row's code up. A non-left click
    ''' on a column header opens the search box for column 0 (code) or column 1 (name) over that
    ''' header.
    ''' </summary>
    Private Sub sprLabCode_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLabCode.CellClick
        '/* 이벤트 진입 구간 */

        If e.Button = MouseButtons.Left Then '/* Left Button */

            ' A left click on the header arrives with Row -1 and stops here, so header search
            ' boxes open only from the non-left branch.
            If e.Row = -1 Or sTabCode.SelectedTabIndex <> 0 Then Exit Sub
            Dim newMiddleCode As String = Trim(sprLabCode.ActiveSheet.GetText(e.Row, 0))
            If Trim(newMiddleCode) = "" Then Return
            If LabCodeSeek(newMiddleCode) = False Then
                Call YsCodeSeek(newMiddleCode, False)
            End If

        ElseIf e.ColumnHeader = True Then
            Select Case e.Column
                Case 0
                    modComSpread.SprHeader_Ctrl(sprLabCode, e.Column, txtYscode, 0, -1)
                    txtYscode.Visible = True
                    txtYscode.Text = ""
                    txtYscode.Focus()

                Case 1
                    modComSpread.SprHeader_Ctrl(sprLabCode, e.Column, txtYsMyung, 0, -1)
                    txtYsMyung.Visible = True
                    txtYsMyung.Text = ""
                    txtYsMyung.Focus()

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Passes the selected lab tab and the clicked row's code to LabCodeLoad. Row 0, written by
    ''' SeekMidLoad, holds an empty code labelled "전체", so clicking it passes "".
    ''' </summary>
    Private Sub sprMidCode_CellClick(sender As Object, e As CellClickEventArgs) Handles sprMidCode.CellClick
        Dim Index = sTabLab.SelectedTabIndex
        Dim newMiddleCode = Trim(sprMidCode.ActiveSheet.Cells(e.Row, 0).Value)


        Call LabCodeLoad(Index, newMiddleCode)
    End Sub

    Private Sub sprSubCode_Change(sender As Object, e As ChangeEventArgs) Handles sprSubCode.Change
        With sprSubCode.ActiveSheet
            ' After an edit in column 6, the row is resized to fit its content.
            If e.Column = 6 Then
                .SetRowHeight(e.Row, .GetPreferredRowHeight(e.Row))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Delete removes the active row only while column 0 is active. Insert adds a row at the active
    ''' position. Return in column 6 grows the row to its preferred height plus 10.
    ''' </summary>
    Private Sub sprSubCode_KeyDown(sender As Object, e As KeyEventArgs) Handles sprSubCode.KeyDown
        Dim row As Integer
        Dim col As Integer
        With sprSubCode.ActiveSheet
            row = .ActiveRowIndex
            col = .ActiveColumnIndex
            Select Case e.KeyCode
                Case Keys.Delete
                    If col = 0 Then
                        .RemoveRows(row, 1)
                    End If
                Case Keys.Insert
                    .AddRows(row, 1)
                Case Keys.Return
                    If col = 6 Then
                        Dim fakeMargin = 10
                        .SetRowHeight(row, .GetPreferredRowHeight(row) + fakeMargin)
                    End If
            End Select
        End With
    End Sub

    Private Sub sprYsLabCode_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYsLabCode.CellClick
        '/* 이벤트 진입 구간 */
        If sTabCode.SelectedTabIndex <> 0 Then Exit Sub
        ' A right click on a header opens the code or name search box over that column, brought to
        ' the front so it is not hidden by the grid. Any other header click ends the handler at
        ' the next check.
        If e.ColumnHeader = True And e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnHeader = True Then
                Select Case e.Column
                    Case 0
                        modComSpread.SprHeader_Ctrl(sprYsLabCode, e.Column, txtYscode, 0, -1)
                        txtYscode.Visible = True
                        txtYscode.Text = ""
                        txtYscode.BringToFront()
                        txtYscode.Focus()

                    Case 1
                        modComSpread.SprHeader_Ctrl(sprYsLabCode, e.Column, txtYsMyung, 0, -1)
                        txtYsMyung.Visible = True
                        txtYsMyung.Text = ""
                        txtYsMyung.BringToFront()
                        txtYsMyung.Focus()

                End Select
            End If
            Exit Sub
        End If
        If e.ColumnHeader = True Then Exit Sub

        With sprYsLabCode.ActiveSheet
            ' Guards against clicks on an empty grid before reading column 0.
            If .RowCount = 0 Then Exit Sub

            Dim newYsCode As String = Trim(.Cells(e.Row, 0).Value)
            If Trim(newYsCode) = "" Then Exit Sub
            If LabCodeSeek(newYsCode) = False Then
                Call YsCodeSeek(newYsCode, False)
            End If
        End With
    End Sub

    Private Sub sTabCode_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles sTabCode.SelectedTabChanged
        ' Tab switches made before FormLoadChk is set are ignored, so no panel is cleared while
        ' the form is still loading.
        If Not FormLoadChk Then Exit Sub

        Select Case sTabCode.SelectedTabIndex
            Case 0
                '/* 검사항목 정보 */
                Clear()

            Case 1
                '/* 장비항목 정보 */
                EqClear()

            Case 2
                '/* 장비리턴항목 정보 */
                RvClear()
                ' Legend of the letter codes used for equipment return formats, shown only on this
                ' tab.
                lblReturn.Text =
                        " D-날짜 N-연결번호 K-Rack번호 P-Position번호 R-리턴값 " & vbCrLf &
                        " T-시간 ( M-검사코드(명칭),  N-정상여부, V-결과값, U-단위 ) "

            Case 3
                '/* 화면유지 ;결과항목 정보 */
                IFClear()

            Case 4
                '/* 엑셀시트 연결 처리 */
                EFClear()

            Case 5
                User코드색상등록1.ListLoad()
            Case 6 'TAT
                TATListLoad()

        End Select
    End Sub

    ''' <summary>
    ''' Reads every Kgs record, keeps the list in _kgsList and refills the TAT grid from it after
    ''' TATClear.
    ''' </summary>
    Private Sub TATListLoad()
        Dim kgsList As List(Of Kgs) = KgsRepository.Find()
        _kgsList = kgsList
        Call TATClear()
        TATSpread(kgsList)
    End Sub

    ''' <summary>
    ''' Writes one row per Kgs. The code cell's Tag keeps the whole record. The Dup cell's Tag keeps
    ''' code, sub-code and Dup joined, so "A01", "B" and 2 give "A01B2". The refill is bracketed by
    ''' FixRows(True) and FixRows(False) on a Remember tied to the Dup column.
    ''' </summary>
    Private Sub TATSpread(kgsList As List(Of Kgs))
        With sprTAT.ActiveSheet()
            Dim remember As New clsSpread.Remember(sprTAT.ActiveSheet, .Columns("Dup").Index, True)
            remember.FixRows(True)
            ' Starts at -1 because it is increased before each row is written, so the first record
            ' lands in row 0.
            Dim id As Integer = -1
            .RowCount = 0
            For Each kgs As Kgs In kgsList
                id += 1
                .RowCount += 1
                CellX(sprTAT.ActiveSheet, id, "검사코드").Tag = kgs
                CellX(sprTAT.ActiveSheet, id, "검사코드").Value = kgs.Code
                CellX(sprTAT.ActiveSheet, id, "검사코드명칭").Value = kgs.Myung
                CellX(sprTAT.ActiveSheet, id, "서브코드").Value = kgs.Subcode
                CellX(sprTAT.ActiveSheet, id, "서브코드명칭").Value = kgs.Submyung
                CellX(sprTAT.ActiveSheet, id, "TAT").Value = kgs.Tat
                CellX(sprTAT.ActiveSheet, id, "Dup").Value = kgs.Dup
                CellX(sprTAT.ActiveSheet, id, "Dup").Tag = String.Format("{0}", kgs.Code + kgs.Subcode + kgs.Dup.ToString)

            Next
            remember.FixRows(False)
        End With
    End Sub

    ''' <summary>
    ''' Refills sprList with the link number and link name of each checked eqvalue row for one
    ''' equipment, in link order. A query error is logged and leaves the list empty.
    ''' </summary>
    Private Sub evCodeLoad(ByVal equipNO As Integer)

        Dim sqlCmd As String
        Dim rs As DataTable = Nothing
        Dim newLinkNo As String
        Dim newLinkName As String
        Dim k As Integer

        sqlCmd = ""
        With sprList.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With
        Try
            sqlCmd = " SELECT * FROM eqvalue "
            ' equipNO is an Integer, so only a number is placed into the WHERE text.
            sqlCmd = sqlCmd & " WHERE ev_equipno = " & equipNO & " "
            sqlCmd = sqlCmd + " AND ev_check = '1' "
            sqlCmd = sqlCmd + " ORDER BY ev_link ASC "

            rs = modCommon.My_SELECT(modCommon.myCon, sqlCmd, modCommon.WSREC.DBDir)
        Catch ex As Exception
            Call modCommon.ErrLog2(sqlCmd, True)
            Exit Sub
        End Try

        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        End If

        k = -1

        With sprList.ActiveSheet
            For Each row As DataRow In rs.Rows
                newLinkNo = row.Item("ev_link")
                ' Appending "" turns a database null into an empty string before Trim.
                newLinkName = Trim(row.Item("ev_etc1") & "")

                k = k + 1
                .RowCount = k + 1
                .Cells(k, 0).Value = newLinkNo
                .Cells(k, 1).Value = newLinkName
            Next row
        End With

        rs = Nothing
    End Sub

    Private Sub stabLab_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles sTabLab.SelectedTabChanged
        '/* 이벤트 진입 구간 */

        If Not FormLoadChk Then Exit Sub

        Dim Index = sTabLab.SelectedTabIndex

        ' Tab 4 shows only sprYsLabCode and loads it through YsCodeLoad. DoEvents lets the
        ' visibility change repaint before that load runs.
        If Index = 4 Then
            '/* x4 ( 외래 ) */
            sprYsLabCode.Visible = True
            sprLabCode.Visible = False
            sprMidCode.Visible = False
            Splitter1.Visible = False
            Application.DoEvents()
            Call YsCodeLoad(0, "")
        Else
            '/* X1 x2 x3 */
            sprLabCode.Visible = True
            sprMidCode.Visible = True
            Splitter1.Visible = True
            sprYsLabCode.Visible = False

            ' Fills sprMidCode first, because the code used below is read from its row 0.
            Call SeekMidLoad(Index)

            Dim newMiddleCode As String = Trim(sprMidCode.ActiveSheet.Cells(0, 0).Value)
            ' Row 1 is blank when SeekMidLoad found no codes. Otherwise row 0 is its "전체" row with
            ' an empty code, so LabCodeLoad normally receives "".
            If Trim(sprMidCode.ActiveSheet.Cells(1, 0).Value) = "" Then Exit Sub

            Call LabCodeLoad(Index, newMiddleCode)

        End If

    End Sub

    '/* 이벤트 종료 구간 */
    Private Sub txtCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.GotFocus
        ' Selects the first 8 characters, so typing replaces a code of up to that length.
        txtCode.SelectionStart = 0
        txtCode.SelectionLength = 8
    End Sub

    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Return
                Dim newYsCode As String = Trim(txtCode.Text)
                If Trim(newYsCode) = "" Then
                    Return
                End If

                ' On a LabCodeSeek miss, YsCodeSeek is called with True and Tab moves focus on. On
                ' a hit, focus goes to the sub-code grid for editing.
                If LabCodeSeek(newYsCode) = False Then
                    Call YsCodeSeek(newYsCode, True)
                    SendKeys.Send("{TAB}")
                Else
                    Dim ssheet = sprSubCode.ActiveSheet
                    sprSubCode.Focus()
                End If
            ' Up and Down act as Shift+Tab and Tab to move between input fields.
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub


    Private Sub txtCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.Leave
        Dim newCode As String = Trim(txtCode.Text)
        ' Codes are upper-cased unless they read as numbers, so "ab1" becomes "AB1" while "0123"
        ' stays unchanged.
        If Not IsNumeric(newCode) Then
            newCode = UCase(newCode)
        End If
        txtCode.Text = newCode
    End Sub

    Private Sub txtMyung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMyung.GotFocus
        txtMyung.SelectionStart = 0
        ' Selects the whole name so typing replaces it.
        txtMyung.SelectionLength = Len(txtMyung.Text)
    End Sub

    Private Sub txtMyung_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtMyung.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Return
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Refills a DevExpress combo with index 'A' labbase codes. Each item shows "code name" and
    ''' carries the code as its value. With isEmpty set, a blank item comes first. A query error is
    ''' logged, leaving only the items added so far.
    ''' </summary>
    Private Sub ComboboxKinds(combobox As DevExpress.XtraEditors.ComboBoxEdit, Optional isEmpty As Boolean = False)
        Dim sqlCmd As String = ""
        combobox.Properties.Items.Clear()
        Dim dictB As New Dictionary(Of String, String)()
        If isEmpty Then
            combobox.AddItem("", "")
        End If
        Try
            sqlCmd = " " & vbCrLf &
                "      SELECT lb_code, lb_myung FROM labbase " & vbCrLf &
                "      WHERE lb_index = 'A' " & vbCrLf &
                "      ORDER BY lb_code ASC "

            ' Reads through DpQuery straight into Labbase objects on the "cs2002" connection, not
            ' into a DataTable.
            Dim rs = modCommon.DpQuery(Of Labbase)(modCommon.myCon, sqlCmd, Nothing, "cs2002").ToList()


            rs?.ForEach(Sub(row)
                            combobox.AddItem($"{row.Code} {row.Myung}", row.Code)
                        End Sub)

        Catch ex As Exception
            Call modCommon.ErrLog2(sqlCmd, True)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Refills cmbMidCode with index 'A' labbase entries as plain text. A query error or an empty
    ''' result leaves the combo cleared.
    ''' </summary>
    Private Sub MidCodeLoad()

        Dim newMidCode As String
        Dim newMidName As String
        Dim sqlCmd As String = ""
        Dim rs As DataTable = Nothing
        cmbMidCode.Items.Clear()

        Try
            sqlCmd = " SELECT * FROM labbase "
            sqlCmd = sqlCmd & " WHERE lb_index = 'A' "
            sqlCmd = sqlCmd + " ORDER BY lb_code ASC "

            rs = modCommon.My_SELECT(modCommon.myCon, sqlCmd, modCommon.WSREC.DBDir)
        Catch ex As Exception
            Call modCommon.ErrLog2(sqlCmd, True)
            Exit Sub
        End Try

        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        End If

        For Each row As DataRow In rs.Rows
            Application.DoEvents()
            newMidCode = Trim(row.Item("lb_code") & "")
            newMidName = Trim(row.Item("lb_myung") & "")
            ' LSet pads or cuts the code to 3 characters so names line up. "A1" becomes "A1 " and
            ' "ABCD" becomes "ABC" before the space and name are added.
            cmbMidCode.Items.Add(LSet(newMidCode, 3) & " " & newMidName)
        Next row

        rs = Nothing
    End Sub

    ''' <summary>
    ''' Fills sprMidCode for a lab tab. Index 3 lists equipment, while 0, 1 and 2 list labbase
    ''' entries of index A, B and E. Both queries alias their columns to col1 and col2 so one loop
    ''' reads either table.
    ''' </summary>
    Private Sub SeekMidLoad(ByVal Index As Integer)
        Dim sqlCmd As String
        Dim rs As DataTable = Nothing
        Dim newCode As String
        Dim newMyung As String
        Dim i As Integer

        sqlCmd = ""

        With sprMidCode.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            ' Allocates 500 rows before filling. The count is cut to the rows actually written at
            ' the end.
            .RowCount = 500
        End With

        Try
            If Index = 3 Then
                sqlCmd = " SELECT eq_no AS col1, eq_name AS col2 FROM equipment "
                sqlCmd = sqlCmd + " ORDER BY eq_no ASC "
            Else
                sqlCmd = " SELECT lb_code AS col1, lb_myung AS col2 FROM labbase "
                Select Case Index
                    Case 0 'A
                        sqlCmd = sqlCmd & " WHERE lb_index = 'A' "
                    Case 1 'B
                        sqlCmd = sqlCmd & " WHERE lb_index = 'B' "
                    Case 2 'E
                        sqlCmd = sqlCmd & " WHERE lb_index = 'E' "
                End Select
                sqlCmd = sqlCmd + " ORDER BY lb_code ASC "
            End If
            rs = modCommon.My_SELECT(modCommon.myCon, sqlCmd, modCommon.WSREC.DBDir)
        Catch ex As Exception
            Call modCommon.ErrLog2(sqlCmd, True)
            Exit Sub
        End Try

        ' On an empty result this returns before the "전체" row is written, which is the blank row 1
        ' that stabLab_SelectedTabChanged checks for.
        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        End If

        With sprMidCode.ActiveSheet
            i = -1

            ' Row 0 is always an empty code labelled "전체", and the table's rows follow from row 1.
            i = i + 1
            .Cells(i, 0).Value = ""
            .Cells(i, 1).Value = "전체"

            For Each row As DataRow In rs.Rows
                Application.DoEvents()
                newCode = Trim(row.Item("col1") & "")
                newMyung = Trim(row.Item("col2") & "")
                i = i + 1
                .Cells(i, 0).Value = newCode
                .Cells(i, 1).Value = newMyung
            Next row

            ' Trims the preallocated rows to the "전체" row plus one per record, so 12 records leave
            ' 13 rows.
            .RowCount = i + 1
        End With

        rs = Nothing
    End Sub
End Class
