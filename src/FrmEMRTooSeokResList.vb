' Shows the dsschedule rows for one center, one piece of equipment and one day in a grid, and lets
' the user delete a row from a right-click menu. Load fills the grid. A right-click stores the
' row's record in the menu item's Tag. The menu click asks for confirmation, deletes by ds_auto
' and refills the grid.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Public Class FrmEMRTooSeokResList

    ''' <summary>
    ''' Center, Equipment and tDate must be set before the form loads, because Load builds the query
    ''' from them at once.
    ''' </summary>
    Friend Center As String
    Friend Equipment As String
    Friend tDate As Date

    Private Sub FrmEMRTooSeokResList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
        ResDisplay()
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles backslashes and single quotes so a value stays inside its quoted SQL literal;
        ' for example, O'Neil becomes O''Neil.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Private Sub ResDisplay()
        sprList.Sheets(0).RowCount = 0

        Dim SqlStr As String
        SqlStr = " SELECT * FROM dsschedule "
        SqlStr &= " WHERE ds_center = '" & SqlText(Center) & "' "
        SqlStr &= " AND ds_equipment = '" & SqlText(Equipment) & "' "
        ' A row matches when its start or its end falls between 00:00:00 and 23:59:59 of tDate. A
        ' booking running from the day before to the day after matches neither test.
        SqlStr &= " AND ((ds_stime >= '" & Format(tDate, "yyyy-MM-dd 00:00:00") & "' "
        SqlStr &= "        AND ds_stime <= '" & Format(tDate, "yyyy-MM-dd 23:59:59") & "' ) "
        SqlStr &= "       OR  (ds_etime  >= '" & Format(tDate, "yyyy-MM-dd 00:00:00") & "' "
        SqlStr &= "        AND ds_etime <= '" & Format(tDate, "yyyy-MM-dd 23:59:59") & "' )) "
        SqlStr &= " ORDER BY ds_stime "

        ' i starts at 0 and is the grid row index, advancing once for each DataRow.
        Dim i As Integer
        Dim dt As DataTable

        dt = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            With sprList.Sheets(0)
                .RowCount = dt.Rows.Count

                For Each dr As DataRow In dt.Rows
                    Dim tR As New FrmEMRTooSeok.DSScheduleRecord

                    tR.sTime = CDate(dr!ds_stime)
                    tR.eTime = CDate(dr!ds_etime)
                    tR.Suname = CStr(dr!ds_suname)

                    tR.Auto = CInt(dr!ds_auto)

                    ' The record is kept in column 0's Tag so the right-click handler can find it.
                    .Cells(i, 0).Tag = tR

                    .Cells(i, 0).Value = Format(tR.sTime, "yyyy-MM-dd")
                    .Cells(i, 1).Value = Format(tR.sTime, "HH:mm")
                    .Cells(i, 2).Value = Format(tR.eTime, "HH:mm")
                    .Cells(i, 3).Value = tR.Suname
                    .Cells(i, 4).Value = dr!ds_operatorname
                    .Cells(i, 5).Value = dr!ds_centername
                    .Cells(i, 6).Value = dr!ds_equipmentname

                    i += 1
                Next
            End With
        End If


        dt = Nothing
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        With sprList.Sheets(0)
            .SetActiveCell(e.Row, e.Column)

            ' Rows without a record in column 0 get no menu.
            If Not TypeOf .Cells(e.Row, 0).Tag Is FrmEMRTooSeok.DSScheduleRecord Then Exit Sub

            예약취소.Tag = CType(.Cells(e.Row, 0).Tag, FrmEMRTooSeok.DSScheduleRecord)
            ScheduleContextMenu.Show(System.Windows.Forms.Cursor.Position)
        End With
    End Sub

    Private Sub 예약취소_Click(sender As Object, e As EventArgs) Handles 예약취소.Click
        ' sender is the menu item, whose Tag the right-click handler has just set.
        Dim ttR As FrmEMRTooSeok.DSScheduleRecord = CType(sender.Tag, FrmEMRTooSeok.DSScheduleRecord)

        If Msg(ttR.Suname & "님의 [" & Format(ttR.sTime, "yyyy-MM-dd") & "] 예약을 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Dim SqlStr As String = " DELETE FROM dsschedule WHERE ds_auto = " & ttR.Auto
        My_EXECUTE(myCon, SqlStr, WSREC.DBDir)


        ' Reloads the grid so the deleted row disappears.
        ResDisplay()
    End Sub
End Class
