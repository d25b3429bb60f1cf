' Spread sheet handlers for the patient order form. ccListLoad fills the second sheet of sprSeek
' with grouped codes, and subItemVisible shows or hides a group's rows from its header row.
' Double-clicks on sprSeek either add an order row to sprList through OrdersAdd and codeExistSeek
' or append a code to txtProgress. sprOrder double-clicks read an order into the shared
' _instrOrder and copy it into the header controls. sprList handles key navigation, row deletion
' and bulk end-date changes.
Imports cspModCommon
Imports FarPoint.Win.Spread

Partial Public Class FrmPtOrder
    Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Rebuilds sprSeek sheet 1 as a grouped list. Each new group gets a header row spanning
	''' columns 1-2, and each item row stores its header's row index in column 3. For example,
	''' records A/1, A/2, B/1 give a header at row 0, items at rows 1-2 with column 3 = 0, a header
	''' at row 3 and an item at row 4 with column 3 = 3.
	''' </summary>
	Private Sub ccListLoad()
		Dim MyRecordSet As DataTable = Nothing
		Dim SQL As String = ""
		Dim sBunryu As String = ""
		Dim OldBunryu As String = ""
		Dim sCode As String, sMyung As String
		Dim Row As Integer
		Dim leftRow As Integer
		Dim temp As String
		Dim tCell As New FarPoint.Win.Spread.CellType.TextCellType

		' Cleared first so repeated loads do not append to the previous list.
		With sprSeek.Sheets(1)
			If .RowCount > 0 Then
				.RemoveRows(0, .RowCount)
			End If
			.RowCount = 0
		End With

		Dim Gubun = "06"

        Try
            SQL = " SELECT cc_bunryu, cc_code, cc_myung FROM cc "
            SQL = SQL & " WHERE cc_gubun = '" & Gubun & "' "
            SQL += " ORDER BY cc_bunryu ASC, cc_code ASC "
            MyRecordSet = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            ' On a query failure the SQL is logged and the sheet stays empty.
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try

		If MyRecordSet.Rows.Count = 0 Then
			MyRecordSet = Nothing
			Exit Sub
		End If

		Row = -1
		With sprSeek.Sheets(1)
			For Each MyRecord As DataRow In MyRecordSet.Rows
				sBunryu = Trim(MyRecord("cc_bunryu") & "")
				sCode = Trim(MyRecord("cc_code") & "")
				sMyung = Trim(MyRecord("cc_myung") & "")
				If Trim(sBunryu) = "" Then
					temp = "미등록"
				Else
					temp = ktNameSeek("A6", sBunryu)
				End If

				' A header row is inserted only when the group changes, so each group gets one
				' header because the query orders by cc_bunryu.
				If Trim(OldBunryu) <> Trim(sBunryu) Then
					Row = Row + 1
					.RowCount = Row + 1
					.AddSpanCell(Row, 1, 1, 2)
					.Cells(Row, 1).Value = temp

					OldBunryu = Trim(sBunryu)
					leftRow = Row 'Span
				End If

				Row = Row + 1
				.RowCount = Row + 1

				' Only item rows are switched to a text cell, so header rows keep column 0's own
				' cell type, which sprSeek_ButtonClicked reacts to.
				.Cells(Row, 0).CellType = tCell
				.Cells(Row, 1).Value = Trim(sCode)
				.Cells(Row, 2).Value = Trim(sMyung)
				' This parent header index is what subItemVisible matches on.
				.Cells(Row, 3).Value = leftRow

				'전산기록지 행수에 맞게 행높이 조절
				.SetRowHeight(Row, .GetPreferredRowHeight(Row))
			Next
		End With
		MyRecordSet = Nothing
	End Sub

	Private Sub sprList_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprList.DialogKey
		Dim Row As Integer, Column As Integer
		Dim Result As Double

		With sprList.ActiveSheet
			Row = .ActiveRowIndex
			Column = .ActiveColumnIndex

			' Enter moves through the editable columns: 0→1, 1→2, 2 and 3→4, and 4→column 1 of the
			' next row.
			Select Case e.KeyCode
				Case Keys.Enter
					Select Case Column
						Case 0
							.SetActiveCell(Row, 1)
							sprList.Focus()
						Case 1
							.SetActiveCell(Row, 2)
							sprList.Focus()
						Case 2
							.SetActiveCell(Row, 4)
							sprList.Focus()
						Case 3
							.SetActiveCell(Row, 4)
							sprList.Focus()
						Case 4
							.SetActiveCell(Row + 1, 1)
							sprList.Focus()
					End Select
				Case Keys.Delete
					Result = 0
					' Column 8 holds the row's stored key; a non-numeric value counts as 0,
					' meaning an unsaved row.
					If IsNumeric(.GetText(Row, 8)) Then Result = CDec(.GetText(Row, 8))
					' And does not short-circuit, so ptScheduleProcessCheck is called even when
					' Result is 0.
					If Result > 0 And ptScheduleProcessCheck(_instrOrder.Auto, Result, "") Then
						Msg("처리된 자료가 존재합니다.!! 삭제할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
						Exit Sub
					End If

					' Keyed rows are hidden rather than removed, and codeExistSeek skips hidden
					' rows. Unsaved rows are removed outright.
					If Result > 0 Then
						.Rows(Row).Visible = False
					Else
						.RemoveRows(Row, 1)
					End If
			End Select
		End With
	End Sub

	''' <summary>
	''' Adds an order row unless a visible row already has the same code and date. The start date is
	''' formatted from yyyyMMdd ("20240105" becomes "2024-01-05"), and the end date is left open as
	''' 9999-12-31.
	''' </summary>
	Private Sub OrdersAdd(Ymd As String, Base As String, baseName As String, Etc As String, etcName As String)
		Dim nRow As Integer

		If codeExistSeek(Etc, Ymd) = True Then
			Msg("이미 등록되었습니다.!!", MessageBoxButtons.OK, 1, "")
			Exit Sub
		End If

		With sprList.ActiveSheet
			.RowCount += 1
			' The target row is the one after the last data row, not necessarily the newly added
			' last row.
			nRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
			.Cells(nRow, 0).Value = etcName
			.Cells(nRow, 1).Value = 1
			.Cells(nRow, 3).Value = Format(Val(Ymd), "0000-00-00")
			.Cells(nRow, 4).Value = "9999-12-31"
			.Cells(nRow, 5).Value = Etc
			.Cells(nRow, 6).Value = Base
			.Cells(nRow, 7).Value = baseName
			.SetActiveCell(nRow, 1)
			sprList.Focus()
		End With
	End Sub

	''' <summary>
	''' Compares dash-stripped column 3 against Ymd and column 5 against sCode case-insensitively,
	''' counting only visible rows.
	''' </summary>
	Private Function codeExistSeek(sCode As String, Ymd As String) As Boolean
		Dim Row As Integer
		Dim tmpYmd As String, tmpCode As String
		With sprList.ActiveSheet
			For Row = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
				tmpYmd = Replace(.GetText(Row, 3), "-", "")
				tmpCode = Trim(.GetText(Row, 5))
				If .Rows(Row).Visible And UCase(sCode) = UCase(tmpCode) And Trim(Ymd) = Trim(tmpYmd) Then
					Return True
				End If
			Next
		End With
		Return False
	End Function

	Private Sub subItemVisible(Index As Integer, sRow As Integer, nVisible As Boolean)
		Dim i As Integer, temp As Integer
		With sprSeek.Sheets(Index)
			For i = sRow + 1 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
				temp = -1
				' A non-numeric parent index becomes -1, which never matches a row index, so
				' header rows are never toggled.
				If IsNumeric(.GetText(i, 3)) Then temp = CLng(.GetText(i, 3))
				If temp = sRow Then
					.Rows(i).Visible = nVisible
				End If
			Next
		End With
	End Sub

	Private Sub sprOrder_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprOrder.CellDoubleClick
		Dim oVal As Double

		If e.ColumnHeader = True Then Exit Sub
		If e.Row = -1 Then Exit Sub

		With sprOrder.ActiveSheet
			oVal = 0
			' Column 5 holds the order key; 0 is used when it is not numeric.
			If IsNumeric(.GetText(e.Row, 5)) Then oVal = .GetText(e.Row, 5)
		End With

		InstrOrderReadFromAuto(oVal, _instrOrder, "")

		dtpYmd.Value = Format(Val(_instrOrder.Ymd), "0000-00-00")
		dtpLymd.Value = Format(Val(_instrOrder.Lymd), "0000-00-00")
		txtChart.Text = _instrOrder.Chart
		txtYuhyung.Text = YuhyungNameSeek(_instrOrder.Yuhyung)
		txtSuname.Text = _instrOrder.Suname
		txtSex.Text = _instrOrder.Sex & "/" & _instrOrder.Age
		txtByungsil.Text = ""
		If _instrOrder.bsCode <> "" Then
			' A nine-digit code such as 123456789 displays as 123/4567/89.
			txtByungsil.Text = Format(Val(_instrOrder.bsCode), "000/0000/00")
		End If
		txtProgress.Text = _instrOrder.Progress
		mskSickDate.Text = ""
		If _instrOrder.Etc1 <> "" Then
			mskSickDate.Text = Format(Val(_instrOrder.Etc1), "0000-00-00")
		End If

		' The detail list is loaded only for a stored order (key > 0).
		If _instrOrder.Auto > 0 Then
			InstrOrderListLoad(_instrOrder)
		End If
	End Sub

	Private Sub sprSeek_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprSeek.ButtonClicked
		Dim visible As Boolean
		Dim Index = tabOrder.SelectedPageIndex

		' Only the grouped sheet built by ccListLoad has collapsible groups.
		If Index <> 1 Then Exit Sub

		With sprSeek.Sheets(Index)
			Select Case e.Column
				Case 0
					visible = False
					' An unchecked header shows its group's rows; any other value hides them.
					If .Cells(e.Row, 0).Value = False Then visible = True
					subItemVisible(Index, e.Row, visible)
			End Select
		End With
	End Sub

	Private Sub sprSeek_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSeek.CellDoubleClick
		If e.Row < 0 Then Exit Sub

		Dim Code As String, Base As String, baseName As String
		Dim Etc As String, etcName As String
		Dim Ymd As String

		Dim Index = tabOrder.SelectedPageIndex
		With sprSeek.Sheets(Index)
			Select Case Index
				Case 0
					etcName = Trim(.GetText(e.Row, 2))
					Etc = Trim(.GetText(e.Row, 3))
					Base = Trim(.GetText(e.Row, 4))
					baseName = Trim(.GetText(e.Row, 5))

					If Trim(etcName) = "" Then Exit Sub
					' Orders added from sheet 0 take their start date from dtpDate.
					Ymd = Format(dtpDate.Value, "yyyyMMdd")
					OrdersAdd(Ymd, Base, baseName, Etc, etcName)
				Case 1
					Code = Trim(.GetText(e.Row, 2))
					If Trim(Code) = "" Then Exit Sub
					If Trim(txtProgress.Text) = "" Then
						txtProgress.Text = Code
					Else
						' Codes are appended one per line.
						txtProgress.Text = txtProgress.Text & vbCrLf & Code
					End If
			End Select
		End With
	End Sub

	Private Sub TabPane1_SelectedPageChanged(sender As Object, e As DevExpress.XtraBars.Navigation.SelectedPageChangedEventArgs) Handles tabOrder.SelectedPageChanged
		' Code lists are reloaded only when PtOrderChk is set.
		If PtOrderChk Then codeListLoad()
	End Sub

	Private Sub chkShowAllCodes_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAllCodes.CheckedChanged
		'Inpatient Codes 오더세트 다불러오기
		If PtOrderChk Then
			codeListLoad()
		End If
	End Sub

	Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick

		If e.Button = MouseButtons.Right Then
			With sprList.Sheets(0)
				If e.Column = .Columns("종료일자").Index Then
					Dim date_inputed As DateTime = Nothing
					' Dashes are stripped before parsing. A result equal to the default DateTime,
					' which is also the fallback passed to getDate, means no change is applied.
					date_inputed = getDate(InputBox($"변경할 종료일자를 입력하세요.{vbCrLf} 예)20201231 또는 2020-12-31", "종료일자 일괄변경")?.Replace("-", ""), Date.MinValue)
					If date_inputed <> Nothing Then
						'ActiveSheet Column 선택값에 대해 value 입력
						Dim lastInputRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
						For i As Integer = 0 To lastInputRow
							' Clicking the column header applies the date to every row up to the
							' last data row; otherwise only selected cells in the active column
							' are changed.
							If e.ColumnHeader OrElse .IsSelected(i, .ActiveColumnIndex) Then
								.Cells(i, .Columns("종료일자").Index).Value = date_inputed
							End If
						Next

					End If


				End If
			End With

		End If
	End Sub
End Class
