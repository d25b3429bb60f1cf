' Reloads the patient list for a chart and date, and saves or clears the screen layout under one
' fixed key. Reloading reopens the matching patient through the list's double-click handler, or
' empties the X-ray list when no row matches.
Option Strict On
Option Explicit On

Imports FarPoint.Win.Spread
Imports cspCalculateStructure
Imports cspModCommon

Partial Public Class FrmBangJupsu
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Save and clear both use this key, so they act on the same stored layout.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "FrmBangJupsuLayoutKey20241119"

    Friend Sub AutoJupsuReLoading(ByVal Chart As String, ByVal Ymd As String)
        Dim SS1 As SheetView = Me.sprList.ActiveSheet
        ' Nothing happens unless the chart and date match gKey and the X-ray list still has rows.
        If gKey.Chart <> Chart Or gKey.Ymd <> Ymd Or Me.sprXrayList.Sheets(0).RowCount = 0 Then
            Exit Sub
        End If

        '2016-05-12추가:다른차트의 X-RAY가 남아있을수 있음
        Dim nSheet As Integer = sprList.ActiveSheetIndex
        Dim iTab As Integer = tabList.SelectedTabIndex
        ' The list is refreshed for the current sheet and tab before rows are searched.
        Call JupsuListLoad(nSheet, iTab, 0, 0)

        Dim ChaNo As String
        For i As Integer = 0 To SS1.RowCount - 1
            ChaNo = Trim(CStr(SS1.Cells(i, SS1.Columns("차트번호").Index).Value))
            If Chart = ChaNo Then
                '화자 선택
                Call sprList_CellDoubleClick(sprList, New FarPoint.Win.Spread.CellClickEventArgs(Me.sprList.GetRootWorkbook(), i, 0, 0, 0, MouseButtons.Left, False, False))
                Exit Sub
            End If
        Next
        ' This is reached only when no row matched.
        Me.sprXrayList.Sheets(0).RowCount = 0

        SS1 = Nothing
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' Saving runs as a deferred lambda after the three named sheets are handled.
        PreprocessingSaveLayout(sprList, {"접수대기", "처리대기", "처리완료"}, Sub() SaveLayout(Me, LAYOUT_KEY))
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

End Class
