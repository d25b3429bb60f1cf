' Print-settings and list-selection handlers for the ward print form. Check boxes are loaded from
' My.MySettings and clsBaseList "JW" keys. Every clsBaseList check box writes its key straight
' away when toggled, while the chart-print flag is written only by the save button. The batch
' button gathers the checked patient rows into ListGdData and then runs chQuery. Most handlers do
' nothing until FormLoadchk is True.
Imports cspChPrint
Imports cspLogs
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspModels
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Data.OleDb
Imports cspRefInterface

Partial Public Class FrmEMRWardPrint
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "#.Form Variable"

#End Region

    Private Sub btnBatch_Click(sender As Object, e As EventArgs) Handles btnBatch.Click
        ' ListGdData is rebuilt from scratch on each click, so earlier selections never carry
        ' over.
        ListGdData.Clear()
        With sprList.ActiveSheet
            ' GetLastNonEmptyRow returns -1 on an empty sheet, so the loop is skipped and the
            ' empty-selection message below is shown.
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' A row counts only if its column-0 check box is ticked and the cell's Tag holds a
                ' gdRecord. Checked rows without such a Tag are silently skipped.
                If .Cells(i, 0).Value = True AndAlso TypeOf .Cells(i, 0).Tag Is gdRecord Then
                    ListGdData.Add(.Cells(i, 0).Tag)
                End If
            Next
        End With

        If ListGdData.Count = 0 Then
            Call Msg("환자를 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Call chQuery()

    End Sub


    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        ' Only a right-click on a column header opens sorting and search. Other clicks go straight
        ' to AllCheckSeek.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.ColumnHeader Then
            With sprList.ActiveSheet
                ' Column 0 holds the selection check boxes, so it is never sorted. The search
                ' popup is still shown for it.
                If e.Column > 0 Then
                    .SortRows(e.Column, True, False)
                End If
                SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
            End With
        End If

        Call AllCheckSeek(sprList.Sheets(0), e, 0)

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub sprOrder_CellClick(sender As Object, e As CellClickEventArgs) Handles sprOrder.CellClick
        ' This passes 1 where sprList passes 0, giving a different third argument to the same
        ' AllCheckSeek helper.
        Call AllCheckSeek(sprOrder.Sheets(0), e, 1)
    End Sub


    Private Sub SettingLoad()
        Dim MySet As My.MySettings = New My.MySettings

        ' Only the chart-print flag comes from per-user My.MySettings. The other boxes reflect
        ' whether a key exists in clsBaseList under "JW".
        chkChartPrint.Checked = MySet.Hyang_ChartPrint 'CHK Value

        chkPrintSetting_Changeilto.Checked = clsBaseList.Exists("JW", "y_changeilto_drug")
        chkPrintSetting_ShowToyak.Checked = clsBaseList.Exists("JW", "y_showtoyak_drug")
        chkPrintSetting_ToyakiltoShow.Checked = clsBaseList.Exists("JW", "y_toyakiltoshow_drug")
        chkAmpDisposal.Checked = clsBaseList.Exists("JW", "y_ampdisposal")
        chk조제전후.Checked = clsBaseList.Exists("JW", "y_조제전후")
    End Sub

    Private Sub SettingSave()
        Dim MySet As My.MySettings = New My.MySettings

        ' Only chkChartPrint is written here. The clsBaseList options need no save, because their
        ' CheckedChanged handlers write them straight away.
        MySet.Hyang_ChartPrint = chkChartPrint.Checked 'chk Value

        MySet.Save()
        MsgBox("저장되었습니다.")
    End Sub

    Private Sub btnBatchCntSave_Click(sender As Object, e As EventArgs) Handles btnBatchCntSave.Click
        Call SettingSave()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call chQuery()

    End Sub

    Private Sub chkYakPrint_CheckedChanged(sender As Object, e As EventArgs) Handles chkYakPrint.CheckedChanged
        ' While FormLoadchk is False, setting Checked in code does not update the sort option's
        ' state.
        If FormLoadchk = False Then Return
        If chkYakPrint.Checked = True Then
            chkYakPrint_Sort.Enabled = True
        Else
            chkYakPrint_Sort.Enabled = False
            ' Clearing the sort box as well keeps a disabled sort option from staying in effect.
            chkYakPrint_Sort.Checked = False
        End If
    End Sub

    Private Sub chkPrintSetting_ToyakiltoShow_CheckedChanged(sender As Object, e As EventArgs)
        ' While FormLoadchk is False, setting Checked in code does not add or delete the
        ' clsBaseList key. Each of these handlers maps checked to Replace and unchecked to Delete,
        ' so key presence is the stored setting.
        If FormLoadchk = False Then Return
        If chkPrintSetting_ToyakiltoShow.Checked = True Then
            clsBaseList.Replace("JW", "y_toyakiltoshow_drug")
        Else
            clsBaseList.Delete("JW", "y_toyakiltoshow_drug")
        End If
    End Sub

    Private Sub chkPrintSetting_Changeilto_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintSetting_Changeilto.CheckedChanged
        If FormLoadchk = False Then Return
        If chkPrintSetting_Changeilto.Checked = True Then
            clsBaseList.Replace("JW", "y_changeilto_drug")
        Else
            clsBaseList.Delete("JW", "y_changeilto_drug")
        End If
    End Sub

    Private Sub chkAmpDisposal_CheckedChanged(sender As Object, e As EventArgs)
        If FormLoadchk = False Then Return
        If chkAmpDisposal.Checked = True Then
            clsBaseList.Replace("JW", "y_ampdisposal", "마약/향정출력 앰플 폐기량 표시 설정")
        Else
            clsBaseList.Delete("JW", "y_ampdisposal")
        End If
    End Sub

    Private Sub chkPrintSetting_ShowToyak_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintSetting_ShowToyak.CheckedChanged
        If FormLoadchk = False Then Return
        If chkPrintSetting_ShowToyak.Checked = True Then
            clsBaseList.Replace("JW", "y_showtoyak_drug")
        Else
            clsBaseList.Delete("JW", "y_showtoyak_drug")
        End If
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs)
        modComSpread.SaveExcel("마약_향정_출력", sprOrder, True)
    End Sub

    Private Sub btnListPrint_Click(sender As Object, e As EventArgs)
        Dim TitleFont As String = clsSpreadPrint.TitleFont
        Dim HeaderFont As String = clsSpreadPrint.HeaderFont
        Dim s1 As SheetView = sprOrder.Sheets(0)

        ' The columns from "금기구분" to the last column are hidden only for printing and are made
        ' visible again right after. Any column order change could hide the wrong range.
        s1.Columns(s1.Columns("금기구분").Index, s1.ColumnCount - 1).Visible = False
        clsSpreadPrint.SpreadPrint(sprOrder, sprOrder.ActiveSheetIndex,
            $"/c{TitleFont}약국원내 일괄출력 리스트 /n /n ", "/r page:/p", True,
            FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Show)

        s1.Columns(s1.Columns("금기구분").Index, s1.ColumnCount - 1).Visible = True
        s1 = Nothing
    End Sub

    Private Sub chk조제전후_CheckedChanged(sender As Object, e As EventArgs)
        If FormLoadchk = False Then Return
        Call SetBaseListSetting(chk조제전후, "JW", "y_조제전후")
    End Sub

    ''' <summary>
    ''' Toggling a radio group raises this for both the unchecked and the checked button. The
    ''' Checked test makes only the newly selected one reload the list.
    ''' </summary>
    Private Sub optBase_CheckedChanged(sender As Object, e As EventArgs)
        If FormLoadchk = False Then Return
        Dim b1 As RadioButton = sender
        If b1.Checked = True Then
            ' Both chkInj and ChkActingTime are set True only when optActing is the selected
            ' button. Any other option clears both before Init and ListLoad run.
            Dim chked As Boolean = b1.Name = optActing.Name
            chkInj.Checked = chked
            ChkActingTime.Checked = chked
            Call Init()
            Call ListLoad("")
        End If
    End Sub
End Class
