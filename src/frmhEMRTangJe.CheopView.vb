' Fills and prints the two prescription grids of this form, and handles its patient-list, layout
' and settings events. CheopDataView and CheopDataViewSibeom each show their own grid in pnlCheop
' and hide the other one. Each writes header values into tagged cells, adds one row per herb below
' the row tagged "시작Header", and stores its source record in the sheet Tag. The print button
' handlers read that Tag back, so a view method must have run before its print button is used.
' Double-clicking a patient resets the form, copies the selected GdStruct into GdState, and runs
' the chart queries that read it.
Imports cspCalculateStructure.clsCalculateStructure
Imports miteNo.modEMRGallevel
Imports cspModCommon.modCommon
Imports cspControls
Imports cspModCommon
Imports cspHerbs
Imports FarPoint.Win.Spread
Imports cspModels

Partial Public Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns False without touching the form when cdR.Auto is 0. Otherwise it shows sprCheop,
    ''' fills it and returns True. InfoSet_ writes into the cell that carries the given tag.
    ''' </summary>
    Private Function CheopDataView(cdR As hCheopDataRecord) As Boolean
        CheopDataView = False
        If cdR.Auto = 0 Then Exit Function
        Me.pnlCheop.Visible = True
        Me.sprCheop.Visible = True
        Me.sprCheop.Dock = DockStyle.Fill
        Me.sprCheopSibeom.Visible = False

        With sprCheop.Sheets(0)
            InfoSet_(sprCheop.Sheets(0), "처방명칭", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = cdR.Myung
            InfoSet_(sprCheop.Sheets(0), "횟수", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(cdR.Haesu)
            InfoSet_(sprCheop.Sheets(0), "첩", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(cdR.Cheop)
            InfoSet_(sprCheop.Sheets(0), "팩", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(cdR.Pack)
            InfoSet_(sprCheop.Sheets(0), "CC", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(cdR.CC)
            InfoSet_(sprCheop.Sheets(0), "총투", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(cdR.Chongto)
            ' 총량 is cleared here and filled after the herb loop, once the sum is known.
            InfoSet_(sprCheop.Sheets(0), "총량", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = ""
            InfoSet_(sprCheop.Sheets(0), "지시사항", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = cdR.OrderChamgo


            Dim totalVal As Decimal = 0
            ' Herb rows start on the row directly below the cell tagged "시작Header".
            Dim rowIndex As Integer = sprCheop.Sheets(0).GetCellFromTag(Nothing, "시작Header").Row.Index + 1

            sprCheop.Sheets(0).RowCount = rowIndex + 1
            ' The final row count is the header offset plus one row per herb, so rows left over
            ' from a longer earlier list are dropped.
            sprCheop.Sheets(0).RowCount = cdR.cheopList.Count + rowIndex
            For i As Integer = 0 To cdR.cheopList.Count - 1
                Dim cr As hCheopDataListRecord = cdR.cheopList(i)
                sprCheop.Sheets(0).Cells(rowIndex, sprCheop.Sheets(0).Columns("약제명").Index).Value = cr.Dup & ". " & cr.Yakjae
                sprCheop.Sheets(0).Cells(rowIndex, sprCheop.Sheets(0).Columns("약제명").Index).HorizontalAlignment = CellHorizontalAlignment.Left
                ' The herb name is spanned across five columns of its row.
                sprCheop.Sheets(0).AddSpanCell(rowIndex, sprCheop.Sheets(0).Columns("약제명").Index, 1, 5)
                sprCheop.Sheets(0).Cells(rowIndex, sprCheop.Sheets(0).Columns("용량").Index).Value = cr.Volumn & "g"
                ' The per-herb total is the dose times the cheop count. For example, 4g with Cheop
                ' 20 gives "80g".
                sprCheop.Sheets(0).Cells(rowIndex, sprCheop.Sheets(0).Columns("계").Index).Value = (cr.Volumn * cdR.Cheop) & "g"
                sprCheop.Sheets(0).Cells(rowIndex, sprCheop.Sheets(0).Columns("용량").Index, rowIndex, sprCheop.Sheets(0).Columns("계").Index).HorizontalAlignment = CellHorizontalAlignment.Right

                totalVal += cr.Volumn
                rowIndex += 1
            Next
            ' Doses are summed first and multiplied once. For example, 4g and 6g with Cheop 20
            ' give 10 × 20, shown as "200g" in 총량.
            totalVal *= cdR.Cheop
            InfoSet_(sprCheop.Sheets(0), "총량", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = totalVal & "g"
            ' The record kept here is what sprCheop_ButtonClicked passes to CheopLoad.
            sprCheop.Sheets(0).Tag = cdR
        End With
        CheopDataView = True
    End Function
    Private Sub sprCheop_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) _
        Handles sprCheop.ButtonClicked
        Try
            ' The question is asked for any button in the sheet, but printing follows only from
            ' the cell tagged "처방전출력".
            If Msg("탕약처방전을 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Return
            If Trim(sprCheop.Sheets(0).Cells(e.Row, e.Column).Tag) = "처방전출력" Then
                Dim cheop As New clsEMRGallevel
                cheop.CheopLoad(Nothing, 0, sprCheop.Sheets(0).Tag, True)
            End If
        Catch ex As Exception
            ' Any exception from loading or printing ends here with a message and is not rethrown.
            Msg("탕약처방전 출력에 오류가 발생하였습니다..", MessageBoxButtons.OK, 1, "")
        End Try
    End Sub
    '탕약처방 지시사항 툴팁 보여주기
    Private Sub sprCheop_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprCheop.TextTipFetch
        Dim _cell As Cell = sprCheop.Sheets(0).GetCellFromTag(Nothing, "지시사항")
        ' The tip is given only on the row holding the 지시사항 cell, in any column of that row.
        If e.Row <> _cell.Row.Index Then Exit Sub
        Dim currentText = _cell.Value?.ToString()?.Trim()
        ' A Nothing value makes currentText Nothing, which VB's = treats as equal to "". An empty
        ' note and a missing note both show no tip.
        If currentText = "" Then Exit Sub

        e.ShowTip = True
        e.TipText = currentText
    End Sub

    ''' <summary>
    ''' Works like CheopDataView but for a HerbsRxModel. It returns False when Auto is 0; otherwise
    ''' it shows sprCheopSibeom, hides sprCheop, fills the grid and totals, and returns True.
    ''' </summary>
    Private Function CheopDataViewSibeom(rx As HerbsRxModel) As Boolean
        CheopDataViewSibeom = False
        If rx.Auto = 0 Then Exit Function
        Me.pnlCheop.Visible = True
        Me.sprCheopSibeom.Visible = True
        Me.sprCheopSibeom.Dock = DockStyle.Fill
        Me.sprCheop.Visible = False
        With sprCheopSibeom.Sheets(0)
            'My Self Rx data load
            InfoSet_(sprCheopSibeom.Sheets(0), "처방명칭", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = HerbsPresRepository.GetName(rx.Code, rx.Ymd) & vbCrLf & rx.Code
            InfoSet_(sprCheopSibeom.Sheets(0), "1회투약량", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = "1" '1일투여량 오류 수정 2019.12.05
            InfoSet_(sprCheopSibeom.Sheets(0), "1일투여횟수", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(rx.Pack)
            InfoSet_(sprCheopSibeom.Sheets(0), "총투약일수", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(rx.Chongto)
            InfoSet_(sprCheopSibeom.Sheets(0), "1일복용팩수", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(rx.Pack)
            InfoSet_(sprCheopSibeom.Sheets(0), "팩당용량", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = CStr(rx.Packcc) & "(cc)"
            ' The final output is Packs × Packcc. For example, 30 packs of 120cc give 3600.
            InfoSet_(sprCheopSibeom.Sheets(0), "최종산출량", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = rx.Packs * rx.Packcc
            '한약사
            If rx.Pr_doctype = "5" Then '한약사체크일경우 
                ' The combo list is built before the name is written, so the name goes into a cell
                ' that already offers the list.
                Call SetHanYaksaItemsInComboCelltype()
                InfoSet_(sprCheopSibeom.Sheets(0), "한약사", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = rx.Pr_name
            End If
            Dim totalVal As Decimal = 0
            Dim rowIndex As Integer = sprCheopSibeom.Sheets(0).GetCellFromTag(Nothing, "시작Header").Row.Index + 1
            '값 출력
            sprCheopSibeom.Sheets(0).RowCount = rowIndex + 1
            sprCheopSibeom.Sheets(0).RowCount = rx.Rxls.Count + rowIndex
            Dim rxl As HerbsRxlModel
            ' Sorting by Code and then Gagam puts all lines of one code next to each other, which
            ' TotalListMerge needs because it compares neighbouring rows. The sorted list also
            ' replaces rx.Rxls, which is stored in the Tag for printing.
            rx.Rxls = rx.Rxls.OrderBy(Function(x) x.Code).ThenBy(Function(x) x.Gagam).ToList
            For i As Integer = 0 To rx.Rxls.Count - 1
                rxl = rx.Rxls(i)
                'org code3자리 -> 본원코드
                Dim sungbunValue As String = HerbsMedRepository.GetSungbunName(rxl.Sungbun)
                sprCheopSibeom.Sheets(0).Cells(rowIndex, sprCheopSibeom.Sheets(0).Columns("약제명").Index).Value = sungbunValue & " " & rxl.Code
                sprCheopSibeom.Sheets(0).Cells(rowIndex, sprCheopSibeom.Sheets(0).Columns("약제명").Index).Tag = rxl.Code
                sprCheopSibeom.Sheets(0).Cells(rowIndex, sprCheopSibeom.Sheets(0).Columns("약제명").Index).HorizontalAlignment = CellHorizontalAlignment.Left
                sprCheopSibeom.Sheets(0).AddSpanCell(rowIndex, sprCheopSibeom.Sheets(0).Columns("약제명").Index, 1, 3)

                sprCheopSibeom.Sheets(0).Cells(rowIndex, sprCheopSibeom.Sheets(0).Columns("일투").Index).Value = rxl.Amount
                ' The daily count is fixed at "2", and 계 doubles Amount to match.
                sprCheopSibeom.Sheets(0).Cells(rowIndex, sprCheopSibeom.Sheets(0).Columns("일투횟수").Index).Value = "2"
                sprCheopSibeom.Sheets(0).Cells(rowIndex, sprCheopSibeom.Sheets(0).Columns("계").Index).Value = (rxl.Amount * 2) & "g"
                sprCheopSibeom.Sheets(0).Cells(rowIndex, sprCheopSibeom.Sheets(0).Columns("가감").Index).Value = ConvertHerbsUtils.GagamToTextBase(rxl.Gagam)
                sprCheopSibeom.Sheets(0).Cells(rowIndex, sprCheopSibeom.Sheets(0).Columns("일투").Index, rowIndex, sprCheopSibeom.Sheets(0).Columns("총투일수").Index).HorizontalAlignment = CellHorizontalAlignment.Right

                ' M and N add to the sum, O and P subtract from it, and any other value adds.
                Select Case rxl.Gagam
                    Case "M" : totalVal += rxl.Amount '가
                    Case "N" : totalVal += rxl.Amount '가
                    Case "O" : totalVal -= rxl.Amount '삭
                    Case "P" : totalVal -= rxl.Amount '제
                    Case Else : totalVal += rxl.Amount
                End Select

                rowIndex += 1
            Next
            ' For example, a 4g base line plus a 2g line marked O give 2. With Pack 3 and Chongto
            ' 10 the result is "60g".
            InfoSet_(sprCheopSibeom.Sheets(0), "총계", CellHorizontalAlignment.Left, CellVerticalAlignment.Center) = (totalVal * rx.Pack * rx.Chongto) & "g"
            sprCheopSibeom.Sheets(0).Tag = rx
            Dim rtl As Integer
            ' rtl is again the first herb row, and rowIndex now points one past the last herb row.
            rtl = sprCheopSibeom.Sheets(0).GetCellFromTag(Nothing, "시작Header").Row.Index + 1
            ' Per-code totals are written before merging, so the spans cover cells that are
            ' already filled.
            Call TotalCheopdataSibeom(rtl, rowIndex, rx.Rxls)
            CheopDataViewSibeom = True

            'total간단ver
            Call TotalListMerge(rtl, rowIndex)
        End With
    End Function
    '한약사 셀타입 콤보박스 옵션 값 설정
    Private Sub SetHanYaksaItemsInComboCelltype()
        ' Offers the names found in herbsroom for doctype '5', sorted by name, as the choices of
        ' the 한약사 cell.
        Dim _cell As Cell = sprCheopSibeom.Sheets(0).GetCellFromTag(Nothing, "한약사")
        Dim query As String
        query = vbCrLf & "SELECT hr_pr_name FROM herbsroom WHERE hr_pr_doctype = '5' AND hr_pr_name <> '' ORDER BY hr_pr_name "
        Dim dt As DataTable = My_SELECT(myCon, query, WSREC.DBDir)
        ' With no rows returned, the cell keeps its current cell type.
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If
        Dim lst As New List(Of String)
        ' The leading empty item lets the user clear the choice.
        lst.Add("")
        For Each itm As DataRow In dt.Rows
            lst.Add(Trim(itm.Item("hr_pr_name") & ""))
        Next
        Dim cb As New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        cb.Items = lst.ToArray()
        _cell.CellType = cb
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' rowCount is an exclusive end row, not a count. Each row's 약제명 text is compared with the row
    ''' before it; when the two match and are not empty, the 총계 cell of the earlier row is spanned
    ''' over both rows.
    ''' </summary>
    Private Sub TotalListMerge(row As Integer, rowCount As Integer)
        If rowCount <= 1 Then Return

        With sprCheopSibeom.Sheets(0)
            Dim beforeText As String = ""
            For rowIndex = row To rowCount - 1
                Dim currentText As String = Trim(.Cells(row, .Columns("약제명").Index).Value & "")
                ' For example, two adjacent rows that both read "X 101" get one two-row span
                ' starting at the first of them.
                If beforeText = currentText And beforeText <> "" Then
                    .AddSpanCell(row - 1, .Columns("총계").Index, 2, 1)
                End If
                beforeText = currentText
                row += 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' For each row from row to rowCount-1, writes the total of all lines that share that row's
    ''' code, taken from the 약제명 Tag. Every row of one code therefore shows the same figure.
    ''' </summary>
    Private Sub TotalCheopdataSibeom(row As Integer, rowCount As Integer, rxls As List(Of HerbsRxlModel))
        With sprCheopSibeom.Sheets(0)
            For i As Integer = row To rowCount - 1
                Dim code As String = .Cells(row, .Columns("약제명").Index).Tag
                Dim total As Double = GetTotalCheopdataSibeom(code, rxls)
                .Cells(row, .Columns("총계").Index).Value = total & "g"
                row += 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sums Amount × 2 over every line with this code, adding M, N and any other value and
    ''' subtracting O and P. For example, a 4g base line and a 1g M line give 10. An empty code
    ''' returns 0.
    ''' </summary>
    Private Function GetTotalCheopdataSibeom(code As String, rxls As List(Of HerbsRxlModel)) As Double
        If code = "" Then Return 0
        Dim total = 0.0
        For Each item In rxls
            If item.Code <> code Then Continue For
            Select Case item.Gagam
                Case "M" : total += item.Amount * 2   '가
                Case "N" : total += item.Amount * 2   '가
                Case "O" : total -= item.Amount * 2     '삭
                Case "P" : total -= item.Amount * 2     '제
                Case Else : total += item.Amount * 2
            End Select
        Next
        Return total
    End Function

    Private Sub sprCheopSibeom_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) _
    Handles sprCheopSibeom.ButtonClicked
        Try
            If Msg("첩약처방전을 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Return

            ' DirectCast fails when the Tag does not hold a HerbsRxModel, that is, before
            ' CheopDataViewSibeom has filled the sheet. The Catch below then shows the error
            ' message.
            Dim param = DirectCast(sprCheopSibeom.Sheets(0).Tag, HerbsRxModel)

            Dim _cellPerson As Cell = sprCheopSibeom.Sheets(0).GetCellFromTag(Nothing, "한약사")
            Dim _cellTotal As Cell = sprCheopSibeom.Sheets(0).GetCellFromTag(Nothing, "총계")

            ' Values edited in the grid are written into the model before printing: the chosen 한약사
            ' goes to Pr_name and the 총계 text goes to Etc2. This changes the same object that is
            ' held in the Tag.
            param.Pr_name = _cellPerson.Value?.ToString()?.Trim()
            param.Etc2 = _cellTotal.Value?.ToString()?.Trim()

            ' Using disposes the print object once Print returns or throws.
            Using rxPubPrint As New HerbsRxPubPrint(param, True)
                rxPubPrint.Print()
            End Using
        Catch ex As Exception
            Msg("첩약처방전 출력에 오류가 발생하였습니다..", MessageBoxButtons.OK, 1, "")
        End Try
    End Sub
    '첩약처방 지시사항 툴팁 보여주기
    Private Sub sprCheopSibeom_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprCheopSibeom.TextTipFetch
        Dim _cell As Cell = sprCheopSibeom.Sheets(0).GetCellFromTag(Nothing, "지시사항")
        If e.Row <> _cell.Row.Index Then Exit Sub
        Dim currentText = _cell.Value?.ToString()?.Trim()
        If currentText = "" Then Exit Sub

        e.ShowTip = True
        e.TipText = currentText
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        ' Opens the viewer for the chart, date and weibgu currently held in GdState.
        Call cls열람.EMRViewerLoad(htUsrR, Me.GdState.Chart, Nothing, False, Nothing, GdState.Ymd, Nothing, GdState.Weibgu)
    End Sub

    ''' <summary>
    ''' Print records made only of string fields. DGallevelPrint carries its DneyongPrint lines in
    ''' Dneyo.
    ''' </summary>
    Public Structure DGallevelPrint
        Dim Chart As String, Yuhyung As String, Suname As String, Sex As String, Nai As String, Ymd As String, nYmd As String
        Dim Kwamok As String, Jumin As String, Bscode As String, Byungmyung As String, Juso As String, Gduser As String
        Dim Dneyo() As DneyongPrint
    End Structure

    Public Structure DneyongPrint
        Dim Code As String, Myung As String, Ilto As String, Chongto As String, Haesu As String, Yongbup As String, Ymd As String
    End Structure
    Private Sub PatientList1_ActiveSheetChanged(index As Integer) Handles PatientList1.ActiveSheetChanged
        ' The FormLoadChk guard ignores events raised before the form has finished loading.
        If FormLoadChk = False Then Return
        ' cmdNext is enabled only while the first sheet is active.
        cmdNext.Enabled = (index = 0)
    End Sub

    Private Sub PatientList1_SelectedTabChanged_GetWeibgu(weibgu As String) Handles PatientList1.SelectedTabChanged_GetWeibgu
        If FormLoadChk = False Then Return
        Call SetVisibleControls()
    End Sub
    Private Sub MemoDisplay()
        ' The memo is keyed by "hgd01", the chart and the selected date as yyyyMMdd.
        BtnPastMemo1.Init("hgd01", GdState.Chart, Format(dtpTDBDate.Value, "yyyyMMdd"), txtMemo, Nothing)
    End Sub

    ''' <summary>
    ''' Stops unless the form is loaded and AuthChk allows access. Init(True) runs before GdState is
    ''' replaced, and every later step reads the new GdState.
    ''' </summary>
    Private Sub PatientList1_CellDoubleClicked_GetData(selectedModel As GdModel, selectedGd As GdStruct) Handles PatientList1.CellDoubleClicked_GetData
        If FormLoadChk = False Then Return
        If Not AuthChk(htUsrR, "탕제실", "s", True) Then Return
        Call Init(True)
        GdState = selectedGd
        Me.txtChartNum.Text = GdState.Chart
        Me.cmbYuhyung.Text = GdState.Yuhyung & " " & CodeMyungSeek("유형", GdState.Yuhyung, False, "", False)
        Me.txtSuname.Text = GdState.Suname
        Me.txtSex.Text = GdState.Sex
        Me.txtNai.Text = GdState.Nai
        ' Gumymd is set to the visit date before the queries below run.
        GdState.Gumymd = GdState.Ymd
        Me.cmbJinchal.Text = GdState.Jinchal & " " & jinchalMyungSeek(GdState.Jinchal, GdState.Ymd, "")
        Me.txtTel.Text = GdState.Tel
        Me.txtHpTel.Text = GdState.HpTel
        Me.txtJuso.Text = GdState.Juso
        Me.ltxtBsCode.Text = CodeUtility.GetBsCodeStr(GdState.bsCode)
        Call TkiSetting(txtTki, GdState.Chamgo, GdState.tkiRtf)
        Call Me.MemoDisplay()
        Call JinryoChkQuery()
        Call SkQuery(sprSk, GdState, GdState.Ymd, True)
        ' The remaining loads run only when ChQuery returns True.
        If ChQuery(GdState.Chart, GdState.Ymd) Then
            Call Dayjung()
            Call Jujung(GdState.Chart, Me.txtJujung, txtWardMemo, True, True)
            Call MarkCalendarDays(GdState.Chart, dtpTDBDate.Value)

            ' Patients with Weibgu "2" skip the patient status load.
            If GdState.Weibgu <> "2" Then
                Call It_PatientStatus(Me.sprPState.Sheets(0), GdState.Chart, GdState.Ymd)
            End If

            With Me.HistorySheet.Sheets(0)
                Me.HistorySheet.ActiveSheetIndex = 0
                Call .SetActiveCell(0, 0)
                Me.HistorySheet.ShowCell(0, 0, .ActiveRowIndex, .ActiveColumnIndex, VerticalPosition.Center, HorizontalPosition.Center)
            End With
            Call cls열람.EMRViewerLoad(htUsrR, GdState.Chart, Nothing, True, Nothing, GdState.Ymd, Nothing, GdState.Weibgu)
            Call modCommon.PopUp_WjBunryu(GdState.Chart, GdState.Ymd)
            ' CheckedClaim receives cmdSave and cmdNext along with the visit keys, so it can act
            ' on those two buttons.
            Call CheckedClaim(New List(Of Control) From {Me.cmdSave, Me.cmdNext}, htUsrR, GdState.Ymd, GdState.Chart, GdState.Saup, GdState.Weibgu)
        End If
    End Sub

    Private Sub btn첩약처방리스트_Click(sender As Object, e As EventArgs) Handles btn첩약처방리스트.Click
        Dim h As New clsHerbs
        Call h.ShowHerbsRxList(htUsrR, dtpTDBDate.Value.ToString("yyyyMMdd"), CallPlace.진료실)
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        Me.flyPnlSetting.ShowBeakForm()
    End Sub

    Private Sub defaultWeibControl_CheckedChanged(weibgu As Integer) Handles defaultWeibControl.CheckedChanged
        If Me.FormLoadChk = False Then Exit Sub
        ' The chosen weibgu is saved as a string setting. The guard keeps values raised during
        ' loading from being stored.
        SettingUtils.TangjeDefaultWeibgu = CStr(weibgu)
    End Sub


    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        Call modCommon.SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        Call modCommon.ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub sprCal_Resize(sender As Object, e As EventArgs) Handles CalendarSheet.Resize
        ' The calendar layout is recomputed on every resize of CalendarSheet.
        Call modEMRGallevel.CalendarResize(CalendarSheet, 65, 35)

    End Sub
End Class
