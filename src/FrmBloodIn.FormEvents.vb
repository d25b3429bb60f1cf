' Handles form-level keyboard navigation, initial loading, and lookup of a scanned ABO/Rh barcode.
' Load prepares the grid cursor, fills the grid and combos, and puts the current user's ID in the
' title. ABOTypeSeek turns a barcode into the matching code from the bloodbase table and shows it
' in the ABO/Rh combo.
Imports miteNo.modEMRGallevel
Imports cspModCommon.modCommon
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class FrmBloodIn
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub FrmBloodIn_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Enter, Return and Down send Tab, and Up sends Shift+Tab, so these keys move focus
        ' through the controls.
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter, Keys.Return
                SendKeys.Send("{TAB}")
            Case System.Windows.Forms.Keys.Up
                SendKeys.Send("+{TAB}")
            Case System.Windows.Forms.Keys.Down
                SendKeys.Send("{TAB}")
        End Select

    End Sub

    Private Sub FrmBloodIn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        Call BloodTypeLoad(sprBloodList)
        Call ComboSet()
        Call ComboUser()

        Me.Text = "혈액입고관리【 " & LUsrR.ID & " 】"
    End Sub

    Private Sub ABOTypeSeek(ABOBarcode As String)
        Dim strSQL As String = ""
        Dim DtTmp As DataTable = Nothing
        Dim strTypeCode As String
        Try
            strSQL = " SELECT * FROM bloodbase "
            strSQL = strSQL & " WHERE bb_index = 'D' "
            ' Backslashes and single quotes are doubled so the barcode stays inside the SQL string
            ' literal.
            strSQL = strSQL & " AND bb_type = '" & Replace(Replace(ABOBarcode, "\", "\\"), "'", "''") & "' "
            DtTmp = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ' If the query fails, the SQL is logged and the combo is left unchanged.
            ErrLog2(strSQL, True)
            Exit Sub
        End Try
        ' Only the first matching row is used; when nothing matches, the combo keeps its current
        ' text.
        If DtTmp.Rows.Count > 0 Then
            strTypeCode = Trim(CStr(DtTmp.Rows(0)("bb_code") & ""))
            cmbABORhTyping.Text = Trim(strTypeCode)
        End If
        DtTmp = Nothing
    End Sub

End Class
