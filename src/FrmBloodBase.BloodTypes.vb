' Maintains the reference rows in the shared bloodbase table that belong to three groups: blood
' types, ABO/Rh typings and blood codes. The bb_index letter 'A', 'D' or 'E' keeps each group
' apart. Each group has its own Clear, Save and Delete routines, and the first two groups also
' have a Load routine that refills a Spread grid. Every Save or Delete builds one SQL string with
' values passed through SqlEscape and runs it through My_EXECUTE on myCon and WSREC.DBDir. After a
' successful write the routine clears the inputs, reloads the group's grid where one exists and
' returns focus to the code box.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmBloodBase
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Sets up the form in order: Spread cursor, the BaseChk flag, combo contents, then the
    ''' blood-type grid. It then opens the first tab and shows LUsrR.ID in the title.
    ''' </summary>
    Private Sub FrmBloodBase_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        modComSpread.SpreadSetCursor(Me)

        BaseChk = True

        ComboSet()

        BloodTypeLoad()

        sTabLab.SelectedTabIndex = 0

        Me.Text = "혈액관리기초등록【 " & LUsrR.ID & " 】"

    End Sub

    ''' <summary>
    ''' Returns "" for Nothing, otherwise doubles each backslash and each single quote so the value
    ''' can sit inside a quoted SQL literal. For example, O'B\1 becomes O''B\\1.
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

#Region "혈액종류등록함수"

    Private Sub BloodTypeClear()
        txtBloodType.Text = "" : txtTypeMyung.Text = "" : txtTypeBarcode.Text = ""
        cmbTypeUnit.Text = "" : cmbTypeDanwi.Text = ""

    End Sub

    ''' <summary>
    ''' Code and barcode are trimmed and upper-cased and must both be non-blank. Name, unit and unit
    ''' label may be blank.
    ''' </summary>
    Private Sub BloodTypeSave()

        Dim strSQL As String = ""
        Dim strTypeCode As String
        Dim strTypeMyung As String
        Dim strTypeBarcode As String
        Dim strTypeUnit As String
        Dim strTypeDanwi As String

        strTypeCode = UCase(Trim(txtBloodType.Text))
        If Trim(strTypeCode) = "" Then
            Msg("검사분류코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        strTypeBarcode = UCase(Trim(txtTypeBarcode.Text))
        If Trim(strTypeBarcode) = "" Then
            Msg("검사분류 바코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        strTypeMyung = Trim(txtTypeMyung.Text)
        strTypeUnit = Trim(cmbTypeUnit.Text)
        strTypeDanwi = Trim(cmbTypeDanwi.Text)

        ' REPLACE INTO fills all nine columns by position, so the value order must match the
        ' table's column order. A row that collides on the table's key is overwritten instead of
        ' duplicated. The barcode goes in the fourth slot, where 'E' rows store their blood type.
        Try
            strSQL = " REPLACE INTO bloodbase VALUES ( "
            strSQL += " 'A', '" & SqlEscape(strTypeCode) & "', '" & SqlEscape(strTypeMyung) & "', "
            strSQL += " '" & SqlEscape(strTypeBarcode) & "', '" & SqlEscape(strTypeUnit) & "', "
            strSQL += " '" & SqlEscape(strTypeDanwi) & "', ' ', ' ', ' ' ) "

            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        BloodTypeClear()
        BloodTypeLoad()

        txtBloodType.Focus()

    End Sub

    ''' <summary>
    ''' The code is upper-cased the same way as in BloodTypeSave, so the delete matches codes stored
    ''' by that routine. Any answer other than No on the confirmation proceeds with the delete.
    ''' </summary>
    Private Sub BloodTypeDelete()

        Dim strSQL As String = ""
        Dim strTypeCode As String

        strTypeCode = UCase(Trim(txtBloodType.Text))
        If Trim(strTypeCode) = "" Then
            Msg("혈액종류를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        If Msg("혈액종류를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = System.Windows.Forms.DialogResult.No Then Exit Sub

        Try
            strSQL = " DELETE FROM bloodbase "
            strSQL += " WHERE bb_index = 'A' "
            strSQL += " AND bb_code = '" & SqlEscape(strTypeCode) & "' "

            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        BloodTypeClear()
        BloodTypeLoad()

        txtBloodType.Focus()

    End Sub

    ''' <summary>
    ''' Rebuilds the blood-type grid from every 'A' row, sorted by code. The sheet is emptied and
    ''' then pre-sized to 9999 rows so that cells can be written by index. It is shrunk to the rows
    ''' actually used at the end.
    ''' </summary>
    Private Sub BloodTypeLoad()
        Dim strSQL As String = ""
        Dim dt As DataTable = Nothing
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim intP As Integer

        Dim strYsCode, strYsMyung, strBloodType As String
        Dim strUnit, strDanwi As String

        sp = sprBloodType.ActiveSheet

        If sp.RowCount > 0 Then sp.RemoveRows(0, sp.RowCount)
        sp.RowCount = 9999

        sp = Nothing

        ' Starting at -1 makes the first kept row land in grid row 0.
        intP = -1

        Try
            strSQL = " SELECT bb_code, bb_myung, bb_type, bb_unit, bb_danwi FROM bloodbase "
            strSQL += " WHERE bb_index = 'A' "
            strSQL += " ORDER BY bb_code ASC "

            dt = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try


        ' With no rows the grid is left at zero rows and no cells are written.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            sprBloodType.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        With sprBloodType.ActiveSheet
            For Each Row As DataRow In dt.Rows
                strYsCode = Trim(CStr(Row("bb_code") & ""))
                strYsMyung = Trim(CStr(Row("bb_myung") & ""))
                strBloodType = Trim(CStr(Row("bb_type") & ""))
                strUnit = Trim(CStr(Row("bb_unit") & ""))
                strDanwi = Trim(CStr(Row("bb_danwi") & ""))

                ' Rows with a blank code are skipped without using a grid row. For example, three
                ' rows with the middle code blank leave intP at 1, so RowCount becomes 2.
                If Trim(strYsCode) <> "" Then
                    intP = intP + 1

                    .Cells(intP, 0).Value = strYsCode
                    .Cells(intP, 1).Value = strYsMyung
                    .Cells(intP, 2).Value = strBloodType
                    .Cells(intP, 3).Value = strUnit
                    .Cells(intP, 4).Value = strDanwi

                End If
            Next

            dt = Nothing

            ' Cuts the 9999 pre-sized rows back to the filled count.
            .RowCount = intP + 1

        End With

    End Sub

#End Region


#Region "ABO Rh판정 함수"

    Private Sub ABORhTypingClear()
        txtABORhTyping.Text = "" : txtABOBarcode.Text = ""
    End Sub

    ''' <summary>
    ''' Unlike the blood-type routines, the typing code and barcode are stored as typed, with no
    ''' upper-casing, and the barcode may be blank. Unused positions are filled with blank literals.
    ''' The fifth slot holds two spaces rather than one.
    ''' </summary>
    Private Sub ABORhTypingSave()

        Dim strSQL As String = ""
        Dim strTypeCode As String
        Dim strTypeBarcode As String

        strTypeCode = Trim(txtABORhTyping.Text)
        If Trim(strTypeCode) = "" Then
            Msg("혈액형을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        strTypeBarcode = Trim(txtABOBarcode.Text)

        Try
            strSQL = " REPLACE INTO bloodbase VALUES ( "
            strSQL += " 'D', '" & SqlEscape(strTypeCode) & "', ' ', "
            strSQL += " '" & SqlEscape(strTypeBarcode) & "', '  ', ' ', ' ', ' ', ' ' ) "

            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        ABORhTypingClear()
        ABORhTypingLoad()

        txtABORhTyping.Focus()

    End Sub

    ''' <summary>
    ''' Matches the code exactly as typed, which fits ABORhTypingSave because that routine also does
    ''' not upper-case.
    ''' </summary>
    Private Sub ABORhTypingDelete()

        Dim strSQL As String = ""
        Dim strTypeCode As String

        strTypeCode = Trim(txtABORhTyping.Text)
        If Trim(strTypeCode) = "" Then
            Msg("혈액형을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        If Msg("혈액형을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = System.Windows.Forms.DialogResult.No Then Exit Sub

        Try
            strSQL = " DELETE FROM bloodbase "
            strSQL += " WHERE bb_index = 'D' "
            strSQL += " AND bb_code =  '" & SqlEscape(strTypeCode) & "' "

            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        ABORhTypingClear()
        ABORhTypingLoad()

        txtABORhTyping.Focus()

    End Sub

    ''' <summary>
    ''' Follows the same pattern as BloodTypeLoad: the grid is pre-sized to 999 rows, filled only
    ''' from rows with non-blank codes, then cut back. It shows only the code and the
    ''' fourth-position value read through bb_type.
    ''' </summary>
    Private Sub ABORhTypingLoad()
        Dim strSQL As String = ""
        Dim dt As DataTable = Nothing
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim intP As Integer

        Dim strYsCode, strYsMyung As String

        sp = sprABORhTyping.ActiveSheet

        If sp.RowCount > 0 Then sp.RemoveRows(0, sp.RowCount)
        sp.RowCount = 999

        sp = Nothing

        Try
            strSQL = " SELECT bb_code, bb_type FROM bloodbase "
            strSQL += " WHERE bb_index = 'D' "
            strSQL += " ORDER BY bb_code ASC "

            dt = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try


        If dt.Rows.Count = 0 Then
            dt = Nothing
            sprABORhTyping.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        ' intP is set only after the empty-result exit, but the end result matches BloodTypeLoad.
        intP = -1

        With sprABORhTyping.ActiveSheet
            For Each Row As DataRow In dt.Rows
                strYsCode = Trim(CStr(Row("bb_code") & ""))

                If Trim(strYsCode) <> "" Then
                    strYsMyung = Trim(CStr(Row("bb_type") & ""))

                    intP = intP + 1

                    .Cells(intP, 0).Value = strYsCode
                    .Cells(intP, 1).Value = strYsMyung

                End If
            Next

            .RowCount = intP + 1

        End With

        dt = Nothing

    End Sub

#End Region

#Region "혈액코드등록 함수"
    Private Sub BloodCodeClear()
        txtYsCode.Text = "" : txtYsMyung.Text = "" : cmbBloodType.Text = ""
        cmbUnit.Text = "" : cmbDanwi.Text = ""

    End Sub

    ''' <summary>
    ''' Looks up one 'E' row by code and shows it in the inputs. If the row exists, its stored name
    ''' replaces the ysMyung argument. If no row is found, the argument name is kept and the type,
    ''' unit and unit label stay blank.
    ''' </summary>
    Private Sub BloodCodeSeek(ByVal ysCode As String, ByVal ysMyung As String)
        Dim strSQL As String = ""

        Dim dt As DataTable = Nothing

        BloodCodeClear()

        Dim strType, strUnit, strDanwi As String
        strType = "" : strUnit = "" : strDanwi = ""

        Try
            strSQL = " SELECT * FROM bloodbase "
            strSQL += " WHERE bb_index = 'E' "
            strSQL += " AND bb_code = '" & SqlEscape(ysCode) & "' "
            strSQL += " ORDER BY bb_code ASC "

            dt = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ysMyung = Trim(CStr(.Item("bb_myung") & ""))
                strType = Trim(CStr(.Item("bb_type") & ""))
                strUnit = Trim(CStr(.Item("bb_unit") & ""))
                strDanwi = Trim(CStr(.Item("bb_danwi") & ""))

            End With
        End If

        dt = Nothing

        txtYsCode.Text = Trim(ysCode)
        txtYsMyung.Text = Trim(ysMyung)
        ' The type combo shows the code padded or cut to exactly 10 characters, then a space, then
        ' the matching 'A' name. For example, RBC becomes "RBC" plus 7 spaces, a space, then the
        ' name. BloodCodeSave relies on this fixed width to read the code back.
        cmbBloodType.Text = LSet(strType, 10) & " " & BloodBaseNameSeek("A", Trim(strType))
        cmbUnit.Text = Trim(strUnit)
        cmbDanwi.Text = Trim(strDanwi)

    End Sub

    ''' <summary>
    ''' Unlike the other Save routines, no grid is reloaded afterwards. The inputs are only cleared
    ''' and focus returns to the code box.
    ''' </summary>
    Private Sub BloodCodeSave()
        Dim strSQL As String = ""
        Dim strYsCode, strYsMyung, strBloodType As String
        Dim strUnit, strDanwi As String

        strYsCode = Trim(txtYsCode.Text)
        If Trim(strYsCode) = "" Then
            Msg("혈액코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        strYsMyung = Trim(txtYsMyung.Text)

        ' Takes the first 10 characters of the combo text, which holds the code from the layout
        ' built in BloodCodeSeek. Spaces that pad a code shorter than 10 characters are stored
        ' with it, and a code longer than 10 is cut.
        strBloodType = Microsoft.VisualBasic.Left(Trim(cmbBloodType.Text), 10)

        strUnit = Trim(cmbUnit.Text)
        strDanwi = Trim(cmbDanwi.Text)

        Try
            strSQL = " REPLACE INTO bloodbase VALUES ( "
            strSQL += " 'E', '" & SqlEscape(strYsCode) & "', '" & SqlEscape(strYsMyung) & "', "
            strSQL += " '" & SqlEscape(strBloodType) & "', '" & SqlEscape(strUnit) & "', '" & SqlEscape(strDanwi) & "', ' ', ' ', ' ' ) "

            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        BloodCodeClear()

        txtYsCode.Focus()

    End Sub

    ''' <summary>
    ''' Deletes the 'E' row whose code exactly matches the trimmed input, after a Yes/No
    ''' confirmation. As with the save, no grid is refreshed afterwards.
    ''' </summary>
    Private Sub BloodCodeDelete()
        Dim strSQL As String = ""
        Dim strYsCode As String

        strYsCode = Trim(txtYsCode.Text)
        If Trim(strYsCode) = "" Then
            Msg("혈액코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        If Msg("혈액코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = System.Windows.Forms.DialogResult.No Then Exit Sub

        Try
            strSQL = " DELETE FROM bloodbase "
            strSQL += " WHERE bb_index = 'E' "
            strSQL += " AND bb_code =  '" & SqlEscape(strYsCode) & "' "

            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        BloodCodeClear()

        txtYsCode.Focus()

    End Sub

#End Region

End Class
