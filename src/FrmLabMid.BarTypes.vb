' Maintains barcode type codes, stored as labbase rows whose lb_index is 'F', and fills the lab
' code grid from kgs rows for one mid code. Save and delete read the code from txtBarType, write
' straight to MySQL through myCon and WSREC.DBDir, then call BarTypeClear and BarTypeLoad in that
' order. That order empties the inputs and rebuilds sprBarType from the table, so the grid always
' shows what the database now holds.
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmLabMid
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub FrmLabMid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Chk = True

        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        Call LabMidLoad()

        ' The caption shows the logged-in user's ID and name inside the bracket pair.
        Me.Text = "검사분류등록【 " + modEMRGallevel.LUsrR.ID + "-" + modEMRGallevel.LUsrR.Name + " 】"

        tabLab.SelectedTabIndex = 0

    End Sub

    Private Sub BarTypeClear()
        txtBarType.Text = ""
        txtBarTypeMyung.Text = ""
        txtInitial.Text = ""
        iiMaesu.Value = 1
        chkAutoEnd.Checked = False
    End Sub

    Private Sub BarTypeDelete()
        Dim SqlText As String = ""
        Dim cCode As String = ""

        ' The code is trimmed and upper-cased before it is matched, so lowercase input deletes the
        ' upper-case row.
        cCode = UCase(Trim(txtBarType.Text))
        If Trim(cCode) = "" Then
            Msg("바코드구분을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("바코드구분을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub


        Try
            SqlText = " DELETE FROM labbase "
            SqlText = SqlText + " WHERE lb_index = 'F' "
            SqlText = SqlText + " AND lb_code = '" & MySqlHelper.EscapeString(cCode) & "' "
            ' On failure the error is logged and the method returns early, so the inputs and grid
            ' keep their values.
            Call My_EXECUTE(myCon, SqlText, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SqlText, True)
            Exit Sub
        End Try
        Call BarTypeClear()
        Call BarTypeLoad()

        txtBarType.Focus()
    End Sub
    Private Sub BarTypeLoad()
        With sprBarType.ActiveSheet
            .RowCount = 0
            ' Only 'F' rows are fetched, in ascending code order, so the grid lists codes in that
            ' order.
            Dim lsLabBase = LabBaseData.GetList($"lb_code, lb_myung, lb_enable, lb_etc1, lb_etc2", $"AND lb_index = 'F' ORDER BY lb_code ASC")

            If lsLabBase.Count = 0 Then
                Exit Sub
            End If
            ' Rows are allocated up front, and the count is cut back to the filled rows after the
            ' loop.
            .RowCount = 999
            Dim i As Integer = -1

            For Each item As LabBaseModel In lsLabBase
                ' Rows with an empty code are skipped and do not take a grid row. For example,
                ' three rows with one empty code leave i at 1, giving RowCount 2.
                If item.code = "" Then
                    Continue For
                End If
                i += 1

                CellX(sprBarType.ActiveSheet, i, "바코드구분").Value = item.code
                CellX(sprBarType.ActiveSheet, i, "바코드구분명칭").Value = item.myung
                CellX(sprBarType.ActiveSheet, i, "자동완료").Value = item.enable
                CellX(sprBarType.ActiveSheet, i, "이니셜").Value = item.etc1
                CellX(sprBarType.ActiveSheet, i, "매수").Value = item.etc2
            Next
            .RowCount = i + 1
        End With
    End Sub

    Private Sub BarTypeSave()
        Dim SqlText As String = ""
        Dim cCode As String = ""

        cCode = Trim(txtBarType.Text)
        If Trim(cCode) = "" Then
            Msg("바코드구분을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' REPLACE INTO overwrites any row that clashes on a unique key, so saving an existing code
        ' updates it. Auto-complete is stored as '1' or '0'. A null initial becomes an empty
        ' string. The count is clamped to 1–99, so 150 is saved as 99.
        SqlText = $"
REPLACE INTO labbase(
 lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, 
 lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, 
 lb_etc3 
)
VALUES ( 
'F', '0', '{MySqlHelper.EscapeString(cCode)}', '0', 0, 
'{MySqlHelper.EscapeString(Trim(txtBarTypeMyung.Text))}', ' ', '{If(chkAutoEnd.Checked, "1", "0")}', '{MySqlHelper.EscapeString(If(txtInitial.Text?.Trim(), ""))}', '{Clamp(iiMaesu.Value, 1, 99)}',
' ' 
) "
        Call My_EXECUTE(myCon, SqlText, WSREC.DBDir)

        Call BarTypeClear()
        Call BarTypeLoad()
        txtBarType.Focus()
    End Sub

    Private Sub LabCodeLoad(ByVal midCode As String)
        Dim SqlText As String = ""
        Dim Table0 As DataTable = Nothing
        Dim i As Integer

        Dim cCode As String
        Dim cSubCode As String
        Dim cSubMyung As String
        Dim nDup As Integer

        With sprLabCode1.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            ' Old rows are removed and a large row count is set before querying. Every failure or
            ' empty result below resets the count to 0.
            .RowCount = 99999
        End With

        Try
            SqlText = " SELECT gs_code, gs_dup, gs_subcode, gs_submyung FROM kgs "
            ' A Nothing midCode is treated as an empty string, so the query still runs.
            SqlText = SqlText + " WHERE gs_midcode = '" + MySqlHelper.EscapeString(If(midCode, "")) + "' "
            SqlText = SqlText + " ORDER BY gs_submyung ASC "

            Table0 = My_SELECT(myCon, SqlText, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SqlText, True)
            sprLabCode1.ActiveSheet.RowCount = 0
            Exit Sub
        End Try

        If Table0.Rows.Count = 0 Then
            Table0 = Nothing
            sprLabCode1.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        i = -1
        With sprLabCode1.ActiveSheet
            For Each itm As DataRow In Table0.Rows
                ' DoEvents lets the form repaint while long results are copied.
                System.Windows.Forms.Application.DoEvents()

                ' Appending "" turns DBNull into an empty string before Trim.
                cCode = Trim(itm.Item("gs_code") & "")
                nDup = CInt(itm.Item("gs_dup"))
                cSubCode = Trim(itm.Item("gs_subcode") & "")
                cSubMyung = Trim(itm.Item("gs_submyung") & "")
                i = i + 1
                ' Columns 0–3 hold sub name, sub code, code and the dup number, in that order.
                .Cells(i, 0).Value = cSubMyung
                .Cells(i, 1).Value = cSubCode
                .Cells(i, 2).Value = cCode
                .Cells(i, 3).Value = nDup
            Next
            .RowCount = i + 1
        End With
        Table0 = Nothing
    End Sub
End Class
