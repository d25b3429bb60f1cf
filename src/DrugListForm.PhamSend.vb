' Collects prescription rows from the order grid and drives two outputs: sending grouped
' prescriptions to an external dispensing step, and batch printing of prescriptions and medication
' guides. PhamSendBatch copies the selected records into a per-machine scratch table, groups them
' by chart, date and type, and for each group calls aplLoad to build the drug list before JVMSave
' runs. Setup188 decides whether all groups of one chart are sent as a single combined batch. The
' remaining handlers set row check marks or print flags, load admission dates, open the history
' form and drive the grid's context menu.
Option Strict Off
Option Explicit On


Imports System.Data
Imports CefSharp
Imports CefSharp.Handler
Imports CefSharp.Structs
Imports DevExpress.XtraEditors
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Imports GrapeCity.Win.PluginInputMan

Imports cspCalculateStructure
Imports cspChPrint
Imports cspComPublic
Imports cspDrawPrint
Imports cspModels.cspModels.MedBuyApi
Imports cspControls
Imports miteNo.modEMRYakGuk


Partial Public Class DrugListForm
	Inherits DevExpress.XtraEditors.XtraForm


#Region " 대변인 처방 전송 "

	''' <summary>
	''' With no arguments it sends every patient in ListGdData using the grid records; Chart limits
	''' it to one patient and ListchAuto limits it to specific record ids.
	''' </summary>
	Private Sub PhamSendBatch(Optional ListchAuto As List(Of Integer) = Nothing,
						   Optional ListChR As List(Of chYakgukRecord) = Nothing,
						   Optional Chart As String = "")

		Dim ListGdAuto As New List(Of String)
		If Chart <> "" Then
			ListGdAuto.Add(Chart)
		Else
			If ListGdData IsNot Nothing AndAlso ListGdData.Count <> 0 Then
				For i As Integer = 0 To ListGdData.Count - 1
					ListGdAuto.Add(ListGdData(i).Chart)
				Next i
			End If
		End If

		Dim gdR As New cspModComRecord.modComRecord.gdRecord()
		Dim findTong As Boolean = False
		Dim orgChart As String = "^"
		Dim findCheck As Boolean = False

		If ListChR Is Nothing Then
			ListChR = GetListChR(sprOrder.Sheets(0), False, True)
		End If

		' The scratch table is named after the machine, with hyphens changed to underscores so the
		' name stays a valid identifier, so each workstation fills its own table.
		Dim chPrtTbl As String = "chprtpham" & My.Computer.Name.Replace("-", "_")
		If TempInsert(ListChR, chPrtTbl, False) = False Then Exit Sub

		Select Case modCommon.WSREC.Setup188
			Case "0", "1", "2", "6" '복수병원
				findTong = True
		End Select

		' One row per chart, date and type; gdautos joins every distinct ch_gdauto in that group
		' with commas so aplLoad can query them together.
		Dim myTxt As String = " SELECT GROUP_CONCAT(DISTINCT ch_gdauto) gdautos, chartindex, ch_gdauto, ch_saup, ch_weibgu, ch_chart, ch_yuhyung, gd_suname, "
		myTxt += " ch_jinchal, ch_ymd, gd_time, gd_sex, gd_nai, gd_birthday, gd_bscode, "
		myTxt += " ch_outage, ys_hmcode, ch_etc6, ch_addorder, ch_yuhyung, ch_jinchal, ch_ordernumber, ch_ymd "
		myTxt &= " FROM " & chPrtTbl
		myTxt &= " GROUP BY ch_chart, ch_ymd , ch_yuhyung "

		Dim chTbl As DataTable

		chTbl = modCommon.My_SELECT(myCon, myTxt, "test")

		' When no chart is known the loop still runs once with an empty filter, which selects
		' every row of chTbl.
		For lop As Integer = 0 To IIf(ListGdAuto.Count = 0, 0, ListGdAuto.Count - 1)
			Dim selStr As String = ""
			If ListGdAuto.Count > 0 Then
				selStr = "ch_chart = '" & ListGdAuto(lop) & "' "
			End If
			Dim chrows() As DataRow = chTbl.Select(selStr, "chartindex, ch_ymd, ch_etc6, ch_yuhyung, ch_ordernumber, ch_jinchal, ch_addorder ")
			If chrows.Length = 0 Then Continue For
			For Each rw As DataRow In chrows
				Dim gdAutos As String = ""
				Dim orgSets As String = ""
				Dim orgMyungs As String = ""
				gdR.Chart = Trim(rw("ch_chart") & "")

				' findCheck is per chart: the combine test below runs again each time a new chart
				' starts.
				If orgChart <> gdR.Chart Then
					findCheck = False
				End If
				' When combining is on, only the first group of a chart is processed, because
				' aplLoad then ignores ch_gdauto and already loads all of that chart's rows.
				If findTong = True And orgChart = gdR.Chart Then
				Else
					orgChart = gdR.Chart
					gdAutos = Trim(rw("gdautos") & "")
					gdR.Auto = rw("ch_gdauto")
					gdR.Saup = Trim(rw("ch_saup") & "")
					gdR.Weibgu = Trim(rw("ch_weibgu") & "")
					gdR.Yuhyung = Trim(rw("ch_yuhyung") & "")
					gdR.Jinchal = Trim(rw("ch_jinchal") & "")
					gdR.Ymd = Trim(rw("ch_ymd") & "")

					gdR.Gubun = "01"
					gdR.sebuGubun = "07"
					gdR.Chamgo = ""

					gdR.Time = Trim(rw("gd_time") & "")
					gdR.Suname = Trim(rw("gd_suname") & "")
					gdR.Jumin = modCommon.wjJuminSeek(gdR.Chart, "")
					gdR.Sex = Trim(rw("gd_sex") & "")
					gdR.Nai = Trim(rw("gd_nai") & "")
					gdR.birthDay = Trim(rw("gd_birthday") & "")
					gdR.bsCode = Trim(rw("gd_bscode") & "")

					GetSKcodeMyung(gdR.Saup, gdR.Ymd, gdR.Chart, gdR.Yuhyung, gdR.Weibgu, orgSets, orgMyungs)

					Dim cList() As chList = Nothing

					' For setups "4" and "7" combining is decided per chart: a TongCheck pass sets
					' findTong True only if every grouped drug line shares the same first date and
					' total quantity.
					If findCheck = False Then
						If modCommon.WSREC.Setup188 = "4" Or modCommon.WSREC.Setup188 = "7" Then
							findCheck = True
							findTong = aplLoad(chPrtTbl, gdR, True, cList, ListchAuto, True)
						End If

					End If
					' Records are saved only when the drug list is not empty and setups 143 and
					' 144 both enable it.
					If aplLoad(chPrtTbl, gdR, findTong, cList, ListchAuto, False, Split(gdAutos, ",")) = True Then
						If UCase(modCommon.WSREC.Setup143) = "Y" Then
							Dim smb As String = Trim(modCommon.WSREC.Setup144)
							If smb = "1" Then
								JVMSave(gdR, cList, orgSets, orgMyungs)
							End If
						End If
					End If
				End If
			Next
		Next
	End Sub

	''' <summary>
	''' Builds cList from the scratch table for one chart, or with TongCheck only tests whether the
	''' chart can be combined. Returns True when the query returns rows, even if every row is later
	''' dropped.
	''' </summary>
	Private Function aplLoad(chPrtTbl As String, gdR As cspModComRecord.modComRecord.gdRecord, Tong As Boolean, ByRef cList() As chList,
					  Optional ListChAuto As List(Of Integer) = Nothing, Optional TongCheck As Boolean = False, Optional gdAutoArr As String() = Nothing) As Boolean
		Dim nCount As Integer = -1
		cList = Nothing

		Dim success As Boolean = False
		Dim myTxt As String = " SELECT ch_ilto AS ilto, ch_haesu AS haesu, SUM(ch_chongto) AS chongto, ch_gubun, ch_yscode, ch_myung, ch_ymd, MIN(ch_ymd) minymd, ch_dc, ch_yongbup, ch_chamgo, ch_joje, ch_jyauto, ch_outage, ys_hmcode, ys_etc2, "
		' ycode is the most recent jk_ycode whose jk_ymd is not after the prescription date, or an
		' empty string if there is none.
		myTxt += " IFNULL(( SELECT jk_ycode FROM jk"
		myTxt += " WHERE jk_code = ch_yscode AND jk_ymd <= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(gdR.Ymd) & "'"
		myTxt += " ORDER BY jk_ymd DESC LIMIT 1), '') AS ycode "

		myTxt += " FROM test." & chPrtTbl

		myTxt += " WHERE ch_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(gdR.Chart) & "' "
		myTxt += " AND ch_mcodegubun <> 'M' "
		myTxt += " AND ch_dc <> '1' "      '퇴원처방 제외
		myTxt += " AND ch_outage <> 2 "
		' Without combining, rows are limited to the group's ch_gdauto values, or to gdR.Auto
		' alone when no list is given.
		If Tong = False Then
			'그룹(ch_gdauto 같이임) 
			If gdAutoArr IsNot Nothing AndAlso gdAutoArr.Length > 0 Then
				myTxt += $" AND ch_gdauto in ('{Join(gdAutoArr, "','")}') "
			Else
				myTxt += " AND ch_gdauto = " & gdR.Auto
			End If
		End If

		' An empty ListChAuto adds no ch_auto filter, so every matching row of the chart is
		' loaded.
		If ListChAuto IsNot Nothing AndAlso ListChAuto.Count > 0 Then
			myTxt += " AND ch_auto IN (" & String.Join(",", ListChAuto.ToArray) & ") "
		End If

		' With the checkbox ticked, ch_ordernumber is left out of the grouping, so identical lines
		' from different orders are added into one total.
		myTxt += " GROUP BY ch_pulv, ch_etc6, ch_yscode, ch_ilto, ch_haesu, ch_yongbup " & If(chk처방일구분제거.Checked, "", ", ch_ordernumber")
		myTxt += " ORDER BY ch_ymd, ch_outage DESC, LEFT(ys_hmcode, 2), ch_etc6, ch_addorder, ch_yuhyung, ch_jinchal, ch_ordernumber "

		Dim chTable As DataTable =
				modCommon.My_SELECT(myCon, myTxt, modCommon.WSREC.DBDir)

		' TongCheck leaves cList as Nothing. Each row's key is minymd joined to its total
		' quantity; if two rows give keys that differ, for example totals 6 and 9, the chart
		' cannot be combined.
		If TongCheck Then
			If chTable.Rows.Count > 0 Then
				success = True
				Dim nQr As String = ""
				For Each row As DataRow In chTable.Rows
					Dim orgymd As String = Trim(row("minymd") & "")
					Dim Chongto As Integer = Val(row("chongto") & "")

					Dim nQry As String = orgymd & Chongto
					If nQr <> "" Then
						If nQry <> nQr Then
							success = False : Exit For
						End If
					End If
					nQr = nQry
				Next
			End If
		Else
			If chTable.Rows.Count > 0 Then
				success = True
				For Each row As DataRow In chTable.Rows
					nCount += 1
					ReDim Preserve cList(nCount)
					With cList(nCount)
						.ysCode = Trim(row("ch_yscode") & "")
						.Myung = Trim(row("ch_myung") & "")
						Dim ilto = row("ilto")
						' A non-numeric daily dose becomes 1, and a zero dose count becomes 1 so
						' the division below cannot divide by zero.
						.ilto = If(IsNumeric(ilto), CDbl(ilto), 1)
						.Haesu = row("haesu")
						If .Haesu = 0 Then .Haesu = 1
						.Chongto = row("chongto")
						' A line with a negative dose, count or total is dropped by shrinking the
						' array again; if it was the first line, cList becomes an empty array.
						If .ilto < 0 Or .Haesu < 0 Or .Chongto < 0 Then
							nCount -= 1 : ReDim Preserve cList(nCount)
						Else
							' Dose per administration, e.g. ilto 3 and Haesu 3 give 1.
							.hToyak = .ilto / .Haesu
							.Yongbup = Trim(row("ch_yongbup") & "")
							.Chamgo = Trim(row("ch_chamgo") & "")
							' Only ys_etc2 values 1 or 2 are kept; any other value becomes "0".
							.psyMedi = If(Val(row("ys_etc2") & "") = 1 _
										Or Val(row("ys_etc2") & "") = 2,
										Trim(row("ys_etc2") & ""), "0")
							.yCode = Trim(row("ycode") & "")
							.mIlto = 0 : .lIlto = 0 : .dIlto = 0 : .bIlto = 0
							If Trim(.Yongbup) <> "" Then
								If YongbupSeek(.Yongbup) = False Then
									' A five-digit code that YongbupSeek does not find is split
									' into one digit per time slot, e.g. "01110" gives rIlto 0,
									' mIlto 1, lIlto 1, dIlto 1, bIlto 0, and the text is then
									' cleared.
									If IsNumeric(.Yongbup) And Len(.Yongbup) = 5 Then
										.rIlto = Val(Mid(.Yongbup, 1, 1))
										.mIlto = Val(Mid(.Yongbup, 2, 1))
										.lIlto = Val(Mid(.Yongbup, 3, 1))
										.dIlto = Val(Mid(.Yongbup, 4, 1))
										.bIlto = Val(Mid(.Yongbup, 5, 1))
										.Yongbup = ""
									End If
								End If
							End If
						End If
					End With
				Next
			End If
		End If
		chTable.Dispose()
		Return success
	End Function
#End Region

	Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
		If Trim(yUsrR.aPrint) <> "1" Then
			Msg(yUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
			Exit Sub
		End If
		If Msg("약국 원내처방전을 일괄출력 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Exit Sub
		' Printing stops if there are unsaved changes.
		If _dataCheck.IsChanged() Then Exit Sub
		ButtonEnabled(False)
		YaksaComboSet()

		InAllPrint(False, False, False, False, False)

		ButtonEnabled(True)
	End Sub

	''' <summary>
	''' One handler serves four menu items; the sender's name selects which grid rows are checked
	''' before the medication guide is printed.
	''' </summary>
	Private Sub 복약지도출력_Click(sender As Object, e As EventArgs) Handles 복약지도출력.Click, 복약지도출력퇴원약.Click, 복약지도출력원내.Click, 복약지도출력당일.Click
		If Trim(yUsrR.aPrint) <> "1" Then
			Msg(yUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
			Exit Sub
		End If

		Dim yosok As Integer = 0    ' 0 : 원내,  1 : 원내만,  2 : 퇴원약만
		Dim nowPrint As Boolean = False

		Select Case sender.Name
			Case 복약지도출력원내.Name   '"복약지도출력원내"
				yosok = 1
			Case 복약지도출력퇴원약.Name '"복약지도출력퇴원약"
				yosok = 2
			Case 복약지도출력당일.Name  '"복약지도출력당일" '처방일자
				nowPrint = True
		End Select


		ButtonEnabled(False)
		ListDblClickEvent(True)
		Dim sheet As SheetView = sprOrder.Sheets(0)
		With sheet
			For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
				If TypeOf .Cells(r, 1).Tag Is chYakgukRecord Then
					Dim ycR As chYakgukRecord = .Cells(r, 1).Tag
					' Extra6 = "1" marks discharge medication: case 1 skips those rows, case 2
					' keeps only them, and any other case checks every record row.
					Select Case yosok
						Case 1
							If ycR.Extra6 = "1" Then Continue For
							.Cells(r, 1).Value = True
						Case 2
							If ycR.Extra6 <> "1" Then Continue For
							.Cells(r, 1).Value = True
						Case Else
							.Cells(r, 1).Value = True
					End Select
				End If
			Next
			InAllPrint(False, True, False, False, nowPrint)

			' All check marks are cleared afterwards, so the selection made for this print does
			' not stay in the grid.
			For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
				.Cells(r, 1).Value = False
			Next
		End With
		ButtonEnabled(True)

	End Sub

	''' <summary>
	''' Does nothing unless chkJVM is ticked. Only checked records that are not DcOutage are passed
	''' as ids; if none qualify the list is empty and PhamSendBatch applies no id filter.
	''' </summary>
	Private Sub Send_Pham(nextCheck As Boolean)

		If chkJVM.Checked = True Then
			Dim ListChR As List(Of chYakgukRecord) = GetListChR(sprOrder.Sheets(0), nextCheck, False)
			Dim ListAuto As New List(Of Integer)
			' Grouping by chart keeps each patient's ids together, in the order in which the
			' charts first appear.
			For Each gp As IGrouping(Of String, chYakgukRecord) In ListChR.GroupBy(Function(t) t.Chart)
				For Each value As chYakgukRecord In gp
					If value.MyCheck = "1" And value.DcOutage = False Then
						ListAuto.Add(CInt(value.Auto))
					End If
				Next
			Next
			PhamSendBatch(ListAuto, ListChR, "")
		End If

	End Sub

	''' <summary>
	''' The outpatient and inpatient buttons take priority; otherwise the rule is applied only when
	''' exactly one patient is listed, and with several patients the flags stay as they are.
	''' </summary>
	Private Sub SetPrintWeibgu(ByRef print_in As Boolean, ByRef print_hy As Boolean, ByRef print_dr As Boolean)
		If btnWe.Checked = True Then
			'외래
			SetPrintWeibgu("2", print_in, print_hy, print_dr)
		ElseIf btnIb.Checked = True Then
			'입원
			SetPrintWeibgu("1", print_in, print_hy, print_dr)
		Else
			If ListGdData.Count = 1 Then
				'단독
				Dim gdR As cspModComRecord.modComRecord.gdRecord = ListGdData(0)
				SetPrintWeibgu(gdR.Weibgu, print_in, print_hy, print_dr)
			End If
		End If
	End Sub

	''' <summary>
	''' Combo value "1" suppresses that printout for outpatients and "2" for inpatients. Flags are
	''' only ever cleared here, never set to True.
	''' </summary>
	Private Sub SetPrintWeibgu(weibgu As String, ByRef print_in As Boolean, ByRef print_hy As Boolean, ByRef print_dr As Boolean)
		Dim cmbInPrintValue As Object = csCombo.SelectedValue(cmbPrintWeibgu, 0)
		Dim cmbHyPrintValue As Object = csCombo.SelectedValue(cmbPPrintWeibgu, 0)
		Dim cmbDrPrintValue As Object = csCombo.SelectedValue(cmbDPrintWeibgu, 0)

		Select Case weibgu
			Case "2" '외래
				If cmbInPrintValue = "1" Then print_in = False '입원처방전 : 출력안함
				If cmbHyPrintValue = "1" Then print_hy = False '외래처방전 : 출력안함
				If cmbDrPrintValue = "1" Then print_dr = False '의사보관용 : 출력안함
			Case "1" '입원
				If cmbInPrintValue = "2" Then print_in = False
				If cmbHyPrintValue = "2" Then print_hy = False
				If cmbDrPrintValue = "2" Then print_dr = False
		End Select
	End Sub

	''' <summary>
	''' Uses the latest admission that starts on or before Ymd; without one, both dates are set to
	''' empty strings.
	''' </summary>
	Private Sub itReadPGuide(Chart As String, Ymd As String, ByRef gdpR As gdPrtRecord)
		Dim myTxt As String = "SELECT it_ibymd, it_teymd FROM it "
		myTxt &= " WHERE it_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
		myTxt &= " AND it_ibymd <='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Ymd) & "' "
		myTxt &= " ORDER BY it_ibymd DESC "

		Dim itTbl As DataTable = My_SELECT(myCon, myTxt, WSREC.DBDir)
		If itTbl.Rows.Count > 0 Then
			gdpR.sYmd = Trim(itTbl.Rows(0)("it_ibymd") & "")
			gdpR.eYmd = Trim(itTbl.Rows(0)("it_teymd") & "")
		Else
			gdpR.sYmd = "" : gdpR.eYmd = ""
		End If
		itTbl = Nothing
	End Sub

	Private Sub stabiJoje_Click(sender As Object, e As EventArgs) Handles btnJoje.Click
		Dim yakukHistoryForm As FrmEMRYakGukHistory = New FrmEMRYakGukHistory
		Dim yakukPatientList As List(Of String) = New List(Of String)

		' Adds one "chart(name)" entry per distinct chart, taking the name from that chart's first
		' record.
		For Each gp As IGrouping(Of String, cspModComRecord.modComRecord.gdRecord) In ListGdData.GroupBy(Function(t) t.Chart)
			yakukPatientList.Add(gp.Key & "(" & gp(0).Suname & ")")
		Next

		yakukHistoryForm.YakgukForm = Me

		With yakukHistoryForm
			.dtiSymd.Value = DateInput.Value
			' The history covers 31 days from the input date, and the form is shown without
			' blocking this form.
			.EndDatePicker.Value = DateInput.Value.AddDays(31)
			.dtiJoje.Value = dtiJoje.Value

			.HistoryFirst(yakukPatientList)
			.Show()
		End With
	End Sub

	Private Sub sprOrder_CellClick(sender As Object, e As CellClickEventArgs) Handles sprOrder.CellClick
		AllCheckSeek(sprOrder.Sheets(0), e, 1)
		If sprOrder.ActiveSheetIndex = 0 Then

			With sprOrder.Sheets(0)
				If .RowCount = 0 Then Exit Sub
				If e.ColumnHeader = True Then
					Exit Sub
				ElseIf e.Button = MouseButtons.Right Then
					cspModComSpread.modComSpread.SetActiveCell_RClick(sprOrder, e)
					취소.Visible = True
					' The two extra menu items appear only while Ctrl, Alt and Shift are all held
					' down during the right click.
					If My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.AltKeyDown And My.Computer.Keyboard.ShiftKeyDown Then
						취소조제기록미적용.Visible = True
						조제보고데이터전송.Visible = True
					Else
						취소조제기록미적용.Visible = False
						조제보고데이터전송.Visible = False
					End If
					취소반품.Visible = False
					취소폐기.Visible = False
					반품.Visible = False
					폐기.Visible = False
					기록삭제.Visible = False

					ctmsOrder.Show(Cursor.Position)
				ElseIf e.Button = MouseButtons.Left Then
					' A "그룹" header row flips the checks of the rows below it, up to the next
					' spanned cell, which starts the next group; the new value is the opposite of
					' the first row's current check.
					If TypeOf (.Cells(e.Row, 0).Tag) Is String Then
						If Strings.Left(CStr(.Cells(e.Row, 0).Tag), 2) = "그룹" Then
							Dim skipCheck As Boolean = CBool(Not .Cells(e.Row + 1, 1).Value)
							For rr As Integer = e.Row + 1 To .RowCount - 1
								If .GetSpanCell(rr, 0) IsNot Nothing Then Exit Sub
								.Cells(rr, 1).Value = skipCheck
							Next
						End If
					End If
				End If
			End With
		End If
	End Sub
End Class
