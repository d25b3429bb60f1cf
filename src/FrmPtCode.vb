' Maintains a table of treatment codes (ptcodelist) through a form with three tabs: two show a
' list of labbase groups beside the codes filed under the selected group, and the third lists yj
' items with a computed price. Clicking a row in either code grid, or pressing Enter in txtCode,
' fills the edit fields. It tries ptcodelist first and falls back to yj for just the code and
' name. Save writes the fields back with REPLACE INTO, and Delete removes the row by code. Both
' then clear the fields, and every database failure is passed to ErrLog2 and ends the operation.
Imports cspCalculateStructure.clsCalculate
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports miteNo.modEMRGallevel
Imports miteNo.modEMRMulri

Public Class FrmPtCode
    ''' <summary>
    ''' Set by Load so that tab-change events raised before the form has finished loading do not
    ''' trigger grid loads.
    ''' </summary>
    Dim ptCodeChk As Boolean = False

    ''' <summary>
    ''' Lets Enter and Down move to the next control and Up to the previous one by sending Tab or
    ''' Shift+Tab when the form receives the key.
    ''' </summary>
    Private Sub FrmPtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter, Windows.Forms.Keys.Down : SendKeys.Send("{TAB}") : Exit Sub
            Case Windows.Forms.Keys.Up : SendKeys.Send("+{TAB}") : Exit Sub
        End Select

    End Sub

    Private Sub FrmPtCode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ptCodeChk = True

        ' The combo is given group kind "0" and the base grid the kind-0 labbase rows, matching
        ' tab 0, which Load selects.
        sprBase.Tag = "-f"
        Call SpreadSetCursor(Me)
        tabLab.SelectedTabIndex = 0
        baseComboSet(cmbBase, "0")
        Call BaseCodeLoad("0")
        Me.Text = "물리치료코드등록【 " & mUsrR.ID & "-" & mUsrR.Name & " 】"

    End Sub

    ''' <summary>
    ''' Handles the drop-down of both combos, so opening either one refills cmbBase1 with kind-"1"
    ''' entries filtered by the code in cmbBase. The first ten characters of cmbBase hold the code,
    ''' because ptCodeSeek pads it with LSet to ten before appending the name.
    ''' </summary>
    Private Sub cmbBase_DropDown(sender As Object, e As EventArgs) Handles cmbBase.DropDown, cmbBase1.DropDown
        Dim vCode As String
        vCode = Microsoft.VisualBasic.Left(cmbBase.Text, 10)
        If Trim(vCode) = "" Then Exit Sub
        baseComboSet(cmbBase1, "1", vCode)
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Clear()
        txtCode.Focus()
    End Sub

    ''' <summary>
    ''' The permission check and confirmation come before the empty-code check, so a user can
    ''' confirm and only then be told no code was entered. On a database error the fields are kept
    ''' so the entry can still be seen.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim vCode As String
        Dim SQL As String = ""

        If Trim(mUsrR.aDelete) <> "1" Then
            Call Msg(mUsrR.Name + "님은 `삭제`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        If Msg("삭제하시겠습니까", MessageBoxButtons.YesNo) = vbNo Then
            txtCode.Focus()
            Exit Sub
        End If

        vCode = Trim(txtCode.Text)

        If Trim(vCode) = "" Then
            Call Msg("삭제할 코드를 입력하세요.!!!")
            txtCode.Focus()
            Exit Sub
        End If


        Try
            SQL = " DELETE FROM ptcodelist "
            SQL = SQL & " WHERE pcl_code= '" & SqlText(vCode) & "' "

            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(SQL)
            Exit Sub
        End Try

        Call Clear()
        txtCode.Focus()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Disposing the form closes it; no save is attempted.
        Me.Dispose()

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        PtCodeSave()
    End Sub

    ''' <summary>
    ''' Reads and validates the edit fields, then writes one ptcodelist row. Any validation miss
    ''' shows a message, moves focus to the offending control and writes nothing.
    ''' </summary>
    Private Sub PtCodeSave()
        Dim vCode As String
        Dim vName As String
        Dim vBase As String
        Dim vBaseetc As String
        Dim vTerm As Long
        Dim vPsPerTime As Long
        Dim SQL As String = ""

        If Trim(mUsrR.aInsert) <> "1" Then
            Call Msg(mUsrR.Name + "님은 `입력`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        vCode = Trim(txtCode.Text)

        If Trim(vCode) = "" Then
            Call Msg("저장할 코드를 입력하세요.!!")
            txtCode.Focus()
            Exit Sub
        End If

        vName = Trim(txtName.Text)

        ' The combo text is "code padded to 10" plus the name, so Left 10 recovers the code part,
        ' still padded. For example "A1" loaded by ptCodeSeek yields "A1" followed by eight
        ' spaces. The Trim check only rejects a blank selection.
        vBase = Microsoft.VisualBasic.Left(cmbBase.Text, 10)

        If Trim(vBase) = "" Then
            Call Msg("분류 코드를 선택하세요.!!")
            cmbBase.Focus()
            Exit Sub
        End If

        vBaseetc = Microsoft.VisualBasic.Left(cmbBase1.Text, 10)

        If Trim(vBaseetc) = "" Then
            Call Msg("종류 코드를 선택하세요.!!")
            cmbBase1.Focus()
            Exit Sub
        End If

        vTerm = 0
        ' Non-numeric or empty text leaves 0. Numeric text goes through Decimal into a Long, so a
        ' fractional entry is rounded to a whole number.
        If IsNumeric(txtTerm.Text) Then
            vTerm = CDec(txtTerm.Text)
        End If

        vPsPerTime = 0
        If IsNumeric(txtPsPerTime.Text) Then
            vPsPerTime = CDec(txtPsPerTime.Text)
        End If
        ' Always written as 0; no control feeds this column.
        Dim vPsPerTerm As Long = 0

        ' Matches txtCode_Leave, so alphabetic codes are stored upper-cased whether or not the
        ' text box lost focus first.
        If IsNumeric(vCode) = False Then vCode = UCase(vCode)


        Try
            ' REPLACE INTO lets one statement insert a new code or overwrite a row that collides
            ' with it on a unique key, so saving an existing code updates it. The pcl_etc columns
            ' are written as empty strings.
            SQL = " REPLACE INTO ptcodelist "
            SQL = SQL & " ( pcl_code, pcl_base, pcl_baseetc, pcl_name, pcl_term, pcl_pspertime, pcl_psperterm, pcl_username, pcl_etc1, pcl_etc2, pcl_etc3 ) "
            SQL = SQL & " VALUES ( "
            SQL = SQL & " '" & SqlText(vCode) & "', '" & SqlText(vBase) & "', '" & SqlText(vBaseetc) & "', '" & SqlText(vName) & "', " & vTerm & ", " & vPsPerTime & ", " & vPsPerTerm & ", '" & SqlText(mUsrR.ID) & "', '', '', '' ) "

            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(SQL)
            Exit Sub
        End Try

        Call Clear()
        txtCode.Focus()

    End Sub

    Private Sub sprPtCode_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprPtCode.CellClick
        Dim vCode As String

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Row -1 is the column header, which carries no code.
            If e.Row = -1 Then Exit Sub

            vCode = Trim(sprPtCode.ActiveSheet.GetText(e.Row, 0))
            If Trim(vCode) = "" Then Exit Sub

            ' A code absent from ptcodelist may still exist in yj; YsCodeSeek then fills only code
            ' and name, leaving the other fields cleared by ptCodeSeek.
            If ptCodeSeek(vCode) = False Then
                Call YsCodeSeek(vCode)
            End If

        End If

    End Sub

    Private Sub sprYsPtCode_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYsPtCode.CellClick
        Dim vCode As String

        ' A right-click on the code or name header opens a search box over that header. A
        ' right-click anywhere else does nothing. Any other button on a data row loads that row
        ' into the edit fields.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            If e.ColumnHeader = True Then
                Select Case e.Column
                    Case 0
                        ' SprHeader_Ctrl places the overlay text box for the clicked header. Its
                        ' Enter handler runs the search, and its Leave handler hides it again.
                        Call SprHeader_Ctrl(sprYsPtCode, e.Column, txtYsCode)
                        txtYsCode.Visible = True
                        txtYsCode.BringToFront()
                        txtYsCode.Text = ""
                        txtYsCode.Focus()

                    Case 1
                        Call SprHeader_Ctrl(sprYsPtCode, e.Column, txtYsMyung)
                        txtYsMyung.Visible = True
                        txtYsMyung.BringToFront()
                        txtYsMyung.Text = ""
                        txtYsMyung.Focus()

                End Select
            End If

            Exit Sub
        Else

            If e.Row = -1 Then Exit Sub

            vCode = Trim(sprYsPtCode.ActiveSheet.GetText(e.Row, 0))
            If Trim(vCode) = "" Then Exit Sub

            If ptCodeSeek(vCode) = False Then
                Call YsCodeSeek(vCode)
            End If

        End If

    End Sub

    Private Sub sprBase_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBase.CellClick
        Dim vCode As String
        Dim vIndex As Integer

        If e.Row = -1 Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Tab 0 filters codes by pcl_base and tab 1 by pcl_baseetc. Clicking the leading
            ' blank-code row lists every code because ptCodeLoad drops the WHERE clause for an
            ' empty code.
            vIndex = tabLab.SelectedTabIndex
            vCode = Trim(sprBase.ActiveSheet.GetText(e.Row, 0))

            Call ptCodeLoad(vIndex, vCode)
        End If

    End Sub

    Private Sub txtCode_GotFocus(sender As Object, e As EventArgs) Handles txtCode.GotFocus
        txtCode.SelectionStart = 0
        ' Selects up to the first eight characters so a typed code replaces the existing one.
        txtCode.SelectionLength = 8
    End Sub

    Private Sub txtCode_Leave(sender As Object, e As EventArgs) Handles txtCode.Leave
        Dim vCode As String

        vCode = Trim(txtCode.Text)

        If IsNumeric(vCode) = False Then vCode = UCase(vCode)

        txtCode.Text = vCode

    End Sub

    Private Sub txtName_GotFocus(sender As Object, e As EventArgs) Handles txtName.GotFocus
        txtName.SelectionStart = 0
        txtName.SelectionLength = Len(txtName.Text)
    End Sub

    ''' <summary>
    ''' Fills sprBase with labbase rows of the given kind, ordered by code, preceded by one row with
    ''' an empty code. That first row acts as the list-everything entry for ptCodeLoad. On a query
    ''' error or no rows the grid is left empty.
    ''' </summary>
    Private Sub BaseCodeLoad(Index As Integer)
        Dim mySQL As String = ""
        Dim dt As DataTable = Nothing
        Dim vCode As String
        Dim vMyung As String
        Dim i As Integer
        With sprBase.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        Try
            mySQL = " SELECT lb_code AS col1, lb_myung AS col2 FROM labbase "
            mySQL = mySQL & " WHERE lb_index = '" & Index & "' "
            mySQL = mySQL & " ORDER BY lb_code ASC "

            dt = My_SELECT(myCon, mySQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(mySQL)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        i = -1
        With sprBase.ActiveSheet
            i = i + 1 : .RowCount = i + 1

            ' Leading row with an empty code; selecting it (or the tab change that auto-selects
            ' row 0) lists all codes.
            .Cells(i, 0).Value = ""
            .Cells(i, 1).Value = "전체"

            For Each ROW As DataRow In dt.Rows
                Application.DoEvents()

                vCode = Trim(ROW.Item("col1") & "")
                vMyung = Trim(ROW.Item("Col2") & "")

                i = i + 1 : .RowCount = i + 1

                .Cells(i, 0).Value = vCode
                .Cells(i, 1).Value = vMyung

            Next

        End With

        dt = Nothing

    End Sub

    ''' <summary>
    ''' LabSeek 0 lists every active yj item by code, 1 lists codes at or after Code (so the grid
    ''' starts at the typed code), and 2 lists names containing Code ordered by name.
    ''' </summary>
    Private Sub YsCodeLoad(Optional LabSeek As Integer = 0, Optional Code As String = "")
        Dim mySQL As String = ""
        Dim dt As DataTable = Nothing
        Dim i As Integer
        Dim vCode As String
        Dim vMyung As String
        Dim vYakgu As String
        Dim vDanga As Double
        Dim vMasterdanga As Double
        Dim vSaup As String
        Dim vYyyymmdd As String

        With sprYsPtCode.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            ' Rows are preallocated here and trimmed to the filled count at the end; the early
            ' exits below clear them before returning.
            .RowCount = 99999
        End With

        vYyyymmdd = Format(Date.Now, "yyyyMMdd")
        ' The base value is looked up once for today's date and reused for every row whose price
        ' must be converted.
        vSaup = clsCalcModule.getBaseSaup(vYyyymmdd)
        vMasterdanga = clsCalcModule.getJumdanga(vSaup, vYyyymmdd, "04", 0#, False)

        Try
            mySQL = " SELECT ys_code, jk_kormyung, ys_yakgu, jk_bodanga FROM yj "
            mySQL = mySQL & " WHERE ys_hcode = '06' "
            mySQL = mySQL & " AND jk_bogasan = '2' "
            ' An item is active when ys_jungji is empty or later than today. The yyyyMMdd strings
            ' compare in date order, so a plain string comparison works.
            mySQL = mySQL & " AND ( ys_jungji = '' OR ys_jungji > '" & Format(Date.Now, "yyyyMMdd") & "' ) "

            If LabSeek = 2 Then
                mySQL = mySQL & " AND jk_kormyung LIKE '%" & SqlText(Code) & "%' "
                mySQL = mySQL & " ORDER BY jk_kormyung ASC "
            Else
                If LabSeek = 1 Then mySQL = mySQL & " AND ys_code >= '" & SqlText(Code) & "' "
                mySQL = mySQL & " ORDER BY ys_code ASC "
            End If

            dt = My_SELECT(myCon, mySQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(mySQL)
            sprYsPtCode.ActiveSheet.RowCount = 0
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            sprYsPtCode.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        i = -1

        ' The calculator is loaded by reflection and called late-bound, so JumsuDangGaesan is
        ' resolved at run time.
        Dim jcDll As Object = DllReflection("cspCalculate.dll", "clsCalculate")

        With sprYsPtCode.ActiveSheet

            For Each ROW As DataRow In dt.Rows
                Application.DoEvents()

                vCode = Trim(ROW.Item("ys_code") & "")
                vMyung = Trim(ROW.Item("jk_kormyung") & "")
                vYakgu = Trim(ROW.Item("ys_yakgu") & "")

                If IsNumeric(ROW.Item("jk_bodanga") & "") Then
                    vDanga = CDbl(ROW.Item("jk_bodanga"))
                Else
                    vDanga = 0
                End If

                ' Only items with ys_yakgu "1" or "2" have their stored jk_bodanga converted
                ' through the calculator with today's base value. Others show the stored amount as
                ' is, and a non-numeric amount shows as 0.
                If Trim(ROW.Item("ys_yakgu") & "") = "1" Or Trim(ROW.Item("ys_yakgu") & "") = "2" Then
                    vDanga = jcDll.JumsuDangGaesan(vYyyymmdd, vDanga, vMasterdanga)
                End If

                i = i + 1

                .Cells(i, 0).Value = vCode
                .Cells(i, 1).Value = vMyung
                .Cells(i, 2).Value = Format(Val(vDanga), "###,###,###")

            Next

            ' Trims the 99999 preallocated rows down to the number actually filled; i is the last
            ' filled index, so i + 1 rows remain.
            .RowCount = i + 1
        End With

        dt = Nothing
        jcDll = Nothing

    End Sub

    ''' <summary>
    ''' Index 0 filters by pcl_base and 1 by pcl_baseetc. An empty Code, or any other Index, lists
    ''' every row ordered by pcl_code. The grid is emptied first so a failed or empty query leaves
    ''' it blank.
    ''' </summary>
    Private Sub ptCodeLoad(Index As Integer, Code As String)
        Dim mySQL As String = ""
        Dim dt As DataTable = Nothing
        Dim i As Long
        Dim vCode As String
        Dim vName As String
        Dim vBase As String
        Dim vBaseetc As String

        With sprPtCode.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        Try
            mySQL = " SELECT * FROM ptcodelist "

            If Trim(Code) <> "" Then
                Select Case Index
                    Case 0
                        mySQL = mySQL & " WHERE pcl_base = '" & SqlText(Code) & "' "

                    Case 1
                        mySQL = mySQL & " WHERE pcl_baseetc = '" & SqlText(Code) & "' "
                End Select
            End If

            mySQL = mySQL & " ORDER BY pcl_code ASC "

            dt = My_SELECT(myCon, mySQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(mySQL)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        i = -1
        With sprPtCode.ActiveSheet

            For Each ROW As DataRow In dt.Rows
                Application.DoEvents()

                vCode = Trim(ROW.Item("pcl_code") & "")
                vName = Trim(ROW.Item("pcl_name") & "")

                vBase = Trim(ROW.Item("pcl_base") & "")
                vBaseetc = Trim(ROW.Item("pcl_baseetc") & "")

                i = i + 1 : .RowCount = i + 1

                .Cells(i, 0).Value = vCode
                .Cells(i, 1).Value = vName
                .Cells(i, 2).Value = vBase
                .Cells(i, 3).Value = vBaseetc

            Next

            .RowCount = i + 1
        End With

        dt = Nothing

    End Sub

    ''' <summary>
    ''' Returns True only when ptcodelist holds the code, after copying its fields into the edit
    ''' controls. The fields are cleared first, so on a miss they are already blank for YsCodeSeek.
    ''' </summary>
    Private Function ptCodeSeek(pclCode As String) As Boolean

        Dim mySQL As String = ""
        Dim dt As DataTable = Nothing
        Dim vRtn As Boolean

        Call Clear()

        Try
            mySQL = " SELECT * FROM ptcodelist "
            mySQL = mySQL & " WHERE pcl_code = '" & SqlText(pclCode) & "' "

            dt = My_SELECT(myCon, mySQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(mySQL)
            vRtn = False
            Return vRtn
        End Try

        If dt.Rows.Count = 0 Then
            vRtn = False
            dt = Nothing
            Return vRtn
        End If

        vRtn = True

        Dim vName As String = Trim(dt.Rows(0).Item("pcl_name") & "")
        Dim vBase As String = Trim(dt.Rows(0).Item("pcl_base") & "")
        Dim vBaseetc As String = Trim(dt.Rows(0).Item("pcl_baseetc") & "")
        Dim vTerm As Long = dt.Rows(0).Item("pcl_term")
        Dim vPsPerTime As Long = dt.Rows(0).Item("pcl_pspertime")

        dt = Nothing

        txtCode.Text = pclCode
        txtName.Text = vName
        ' Rebuilds the combo text in the "code padded to ten, then name" form that PtCodeSave and
        ' the drop-down handler cut back with Left 10. cmbBase uses a space before the name and
        ' cmbBase1 uses " : ".
        cmbBase.Text = LSet(vBase, 10) + " " + baseNameSeek("0", Trim(vBase))
        cmbBase1.Text = LSet(vBaseetc, 10) + " : " + baseNameSeek("1", Trim(vBaseetc))
        txtTerm.Text = vTerm
        txtPsPerTime.Text = vPsPerTime

        Return vRtn

    End Function

    ''' <summary>
    ''' Fills only code and name from yj; the group fields stay empty, so a save still needs both
    ''' combos chosen.
    ''' </summary>
    Private Sub YsCodeSeek(ysCode As String)

        Dim mySQL As String = ""
        Dim dt As DataTable = Nothing
        Dim vMyung As String

        Try
            mySQL = " SELECT jk_kormyung FROM yj "
            mySQL = mySQL & " WHERE ys_code = '" & SqlText(ysCode) & "' "

            dt = My_SELECT(myCon, mySQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(mySQL)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        vMyung = Trim(dt.Rows(0).Item("jk_kormyung") & "")

        dt = Nothing

        txtCode.Text = ysCode
        txtName.Text = vMyung

    End Sub

    Private Sub Clear()
        txtCode.Text = ""
        txtName.Text = ""
        cmbBase.Text = ""
        cmbBase1.Text = ""
        txtTerm.Text = ""
        txtPsPerTime.Text = ""

    End Sub

    ''' <summary>
    ''' Sends a backspace whenever the text is non-numeric, undoing the character just typed before
    ''' the caret. txtPsPerTime has no such guard and relies on PtCodeSave turning non-numeric text
    ''' into 0.
    ''' </summary>
    Private Sub txtTerm_TextChanged(sender As Object, e As EventArgs) Handles txtTerm.TextChanged
        '   문자열이면 BS
        If txtTerm.Text <> "" AndAlso Not IsNumeric(txtTerm.Text) Then
            SendKeys.Send("{BS}")
        End If

    End Sub

    Private Sub txtTerm_GotFocus(sender As Object, e As EventArgs) Handles txtTerm.GotFocus
        txtTerm.SelectionStart = 0
        txtTerm.SelectionLength = Len(txtTerm.Text)

    End Sub

    ''' <summary>
    ''' The code search box switches to alphabetic input and the name search box to Hangul, to suit
    ''' what each one searches.
    ''' </summary>
    Private Sub txtYscode_GotFocus(sender As Object, e As EventArgs) Handles txtYsCode.GotFocus
        txtYsCode.ImeMode = ImeMode.Alpha


    End Sub

    Private Sub txtYscode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYsCode.KeyDown
        Dim vCode As String

        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                vCode = Trim(txtYsCode.Text)

                ' A blank entry keeps the current grid contents. Moving focus to the grid makes
                ' the Leave handler clear and hide this box.
                If Trim(vCode) <> "" Then Call YsCodeLoad(1, vCode)

                sprYsPtCode.ActiveSheet.SetActiveCell(0, 0)
                sprYsPtCode.Focus()
        End Select

    End Sub

    Private Sub txtYscode_Leave(sender As Object, e As EventArgs) Handles txtYsCode.Leave
        txtYsCode.Text = ""
        txtYsCode.Visible = False
    End Sub

    Private Sub txtYsMyung_GotFocus(sender As Object, e As EventArgs) Handles txtYsMyung.GotFocus
        txtYsMyung.ImeMode = ImeMode.Hangul

    End Sub

    Private Sub txtYsMyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYsMyung.KeyDown
        Dim vName As String

        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                vName = Trim(txtYsMyung.Text)

                ' Searches by name fragment (LabSeek 2), then hands focus to the grid so the
                ' overlay box hides itself.
                If Trim(vName) <> "" Then Call YsCodeLoad(2, vName)

                sprYsPtCode.ActiveSheet.SetActiveCell(0, 0)
                sprYsPtCode.Focus()
        End Select
    End Sub

    Private Sub txtYsMyung_Leave(sender As Object, e As EventArgs) Handles txtYsMyung.Leave
        txtYsMyung.Text = ""
        txtYsMyung.Visible = False
    End Sub

    ''' <summary>
    ''' Tab 2 swaps in the yj grid and loads all of it. Other tabs reload the group list for that
    ''' tab's kind and then list codes for group row 0. That row is the blank-code entry, so the
    ''' code grid shows all codes.
    ''' </summary>
    Private Sub tabLab_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabLab.SelectedTabChanged
        If ptCodeChk = False Then Exit Sub

        Dim vIndex As Integer = tabLab.SelectedTabIndex

        Select Case vIndex
            Case 2
                sprYsPtCode.Visible = True
                sprBase.Visible = False
                sprPtCode.Visible = False
                Splitter1.Visible = False
                ' Lets the visibility change paint before the possibly long load starts.
                Application.DoEvents()

                YsCodeLoad()

            Case Else
                sprYsPtCode.Visible = False
                sprBase.Visible = True
                sprPtCode.Visible = True
                Splitter1.Visible = True
                Application.DoEvents()

                Call BaseCodeLoad(vIndex)


                With sprBase.ActiveSheet
                    If .RowCount = 0 Then Exit Sub

                    Dim vCode As String = Trim(.GetText(0, 0))
                    Call ptCodeLoad(vIndex, vCode)
                End With

        End Select

    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Dim vCode As String
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                vCode = Trim(txtCode.Text)

                If Trim(vCode) <> "" Then
                    ' Looks the code up in ptcodelist, then in yj, and moves on to the name field
                    ' whether or not either lookup found it.
                    If ptCodeSeek(vCode) = False Then
                        Call YsCodeSeek(vCode)
                    End If
                End If

                txtName.Focus()
        End Select
    End Sub

    Private Sub txt_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown, cmbBase.KeyDown, cmbBase1.KeyDown, txtTerm.KeyDown, txtPsPerTime.KeyDown

        If e.KeyCode = Windows.Forms.Keys.Enter Then

            ' Enter walks the fields in entry order and ends on the Save button. sender is matched
            ' by control name through late binding.
            Select Case sender.Name
                Case txtName.Name : cmbBase.Focus()
                Case cmbBase.Name : cmbBase1.Focus()
                Case cmbBase1.Name : txtTerm.Focus()
                Case txtTerm.Name : txtPsPerTime.Focus()
                Case txtPsPerTime.Name : cmdSave.Focus()

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Doubles each backslash, then each single quote, so the value can sit inside a quoted SQL
    ''' literal. For example O'B\x becomes O''B\\x.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Class
