' Keeps a table of eye exam codes on one sheet and edits the order lines tied to the selected code
' on a second sheet, then saves them back to the eyeexamorder table. Double-clicking a code loads
' its saved lines and sets G_Code, which later saves and deletes use as their key. Lines come from
' typed or searched codes: a matching mc record is tried first, otherwise drug and fee data from
' the search helper fills the row. Saving deletes every stored line for the code and reinserts the
' non-empty sheet rows in sheet order.
Imports System.ComponentModel
Imports cspModCommon
Imports cspModComSpread

Namespace 검안실.Controller
    Public Class 안과검사처방설정Controller
        Implements INotifyPropertyChanged

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises SprComboCloseUp and SprKeyEnter when a code is picked or entered on the order
        ''' sheet; both handlers below fill that row.
        ''' </summary>
        Private WithEvents SprEvent As Event_SpreadCodeSearch

        Private ReadOnly view As Frm안과검사처방설정

        Private _g_code As String

        ''' <summary>
        ''' The currently selected exam code; PropertyChanged is raised only when the value actually
        ''' changes, so setting the same code twice notifies once.
        ''' </summary>
        Public Property G_Code As String
            Get
                Return _g_code
            End Get
            Set(value As String)
                If _g_code <> value Then
                    _g_code = value
                    OnPropertyChanged(NameOf(G_Code))
                End If
            End Set
        End Property

        Private Sub OnPropertyChanged(propName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propName))
        End Sub

        Public Sub New(view As Frm안과검사처방설정)
            Me.view = view
            ' Binds the search helper to the order sheet's code column, and tells it which columns
            ' hold the code, G and 예 values, using today's date as yyyyMMdd.
            SprEvent = New Event_SpreadCodeSearch(view.sprOrder, SvO.Columns("약수가코드").Index)
            SprEvent.SetEvent_YsCode(SvO.Columns("약수가코드").Index, Format(Date.Now, "yyyyMMdd"), False, Nothing)
            SprEvent.SetEvent_Gu(SvO.Columns("G").Index)
            SprEvent.SetEvent_Yewe(SvO.Columns("예").Index, False)
        End Sub

        Private ReadOnly Property SvC As FarPoint.Win.Spread.SheetView
            Get
                Return view.sprCode.ActiveSheet
            End Get
        End Property

        Private ReadOnly Property SvO As FarPoint.Win.Spread.SheetView
            Get
                Return view.sprOrder.ActiveSheet
            End Get
        End Property

        Public Sub Clear_Controls()
            SvC.RowCount = 0
            SvO.RowCount = 0
            view.tabSearch.SelectedTab = view.tabi약수가
        End Sub

        ''' <summary>
        ''' Codes that already have saved order lines are shown in blue, matched ignoring case; the
        ''' rest keep the default color.
        ''' </summary>
        Public Sub Load_CodeList()
            SvC.RowCount = 0

            Dim codelist = EyeExamCodeData.GetList("eec_code", "ORDER BY eec_code")

            If codelist.Count = 0 Then Exit Sub

            Dim orderCodes = EyeExamOrderData.GetCodeList()

            SvC.RowCount = codelist.Count

            Dim sheetRow As Integer

            For Each model In codelist
                CellX(SvC, sheetRow, "코드").Value = model.code
                CellX(SvC, sheetRow, "코드").ForeColor = If(orderCodes.Contains(model.code, StringComparer.OrdinalIgnoreCase), Color.Blue, Nothing)

                sheetRow += 1
            Next

        End Sub

        Public Sub Load_OrderList(code As String)
            SvO.RowCount = 0
            ' Clears old rows and then gives the sheet 100 blank rows, so there is room for
            ' editing even when the code has no saved lines.
            SvO.RowCount = 100

            ' Ordering by eeo_dup restores lines in the order Save wrote them, since Save numbers
            ' rows 1, 2, 3 in sheet order.
            Dim orderList = EyeExamOrderData.GetList("*", $"AND eeo_code = '{SqlStr(code, 0)}' ORDER BY eeo_dup")

            If orderList.Count = 0 Then Exit Sub

            Dim row As Integer
            For Each model In orderList
                InsertCellToOrderSheet(row, model, model.yscode, model.myung, model.gu, model.wecode, model.ilto, model.haesu, model.chongto, model.yongbup, model.chamgo)
                row += 1
            Next

        End Sub

        Public Sub Load_UserControl()
            Dim nowdate As String = Now.ToString("yyyyMMdd")

            ' Only the list behind the selected search tab is loaded, with today's date.
            Select Case view.tabSearch.SelectedTab.Name
                Case view.tabi약수가.Name
                    view.uYs.ListLoad(nowdate, False)
                Case view.tabi묶음.Name
                    view.uMc.ListLoad(nowdate, False)
            End Select
        End Sub

        Public Function Save_Order() As Boolean
            If G_Code = "" Then
                Msg("코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If

            ' Deleting before inserting makes a save a full replacement; if the sheet has no valid
            ' rows, the code ends up with no stored lines.
            Delete_Order()

            Save()

            Return True
        End Function

        Private Sub Save()
            Dim orderList = GetOrderListFromSheetView()

            If orderList.Count = 0 Then Exit Sub

            Dim row As Integer
            Dim values As New List(Of String)
            ' eeo_dup is the 1-based position among kept rows, so blank rows in the sheet leave no
            ' gaps in the numbering.
            For Each model In orderList
                row += 1
                values.Add($"(
'{SqlStr(model.code, 0)}', {row}, '{SqlStr(model.yscode, 0)}', '{SqlStr(model.myung, 0)}', '{SqlStr(model.gu, 0)}',
'{SqlStr(model.wecode, 0)}', {model.ilto}, {model.haesu}, {SqlStr(CStr(model.chongto), 0)}, '{SqlStr(model.yongbup, 0)}',
'{SqlStr(model.chamgo, 0)}'
)")
            Next

            ' All lines go in one multi-row INSERT built by joining the value tuples with commas.
            Dim Qry = "
INSERT INTO eyeexamorder(
eeo_code, eeo_dup, eeo_yscode, eeo_myung, eeo_gu, 
eeo_wecode, eeo_ilto, eeo_haesu, eeo_chongto, eeo_yongbup, 
eeo_chamgo) VALUES " & Join(values.ToArray(), ",")
            My_EXECUTE(myCon, Qry, WSREC.DBDir)
        End Sub

        Friend Function Delete_Order() As Boolean
            ' Uses the field directly and does nothing without a selected code, returning False so
            ' callers can tell no delete ran.
            If _g_code = "" Then Return False

            Dim Qry As String
            Qry = $"DELETE FROM eyeexamorder WHERE eeo_code = '{SqlStr(_g_code, 0)}'"
            My_EXECUTE(myCon, Qry, WSREC.DBDir)

            Return True
        End Function

        Private Function GetOrderListFromSheetView() As List(Of EyeExamOrderModel)

            Dim value As New List(Of EyeExamOrderModel)

            For row As Integer = 0 To SvO.RowCount - 1
                Dim model = GetOrderModelFromRow(row)

                ' Rows without a code in the 약수가코드 column are skipped, so blank filler rows are
                ' never saved.
                If model.code <> "" AndAlso model.yscode <> "" Then
                    value.Add(model)
                End If
            Next

            Return value
        End Function

        Private Function GetOrderModelFromRow(row As Integer) As EyeExamOrderModel
            If G_Code = "" Then
                Return Nothing
            End If

            Dim model As New EyeExamOrderModel
            model.code = G_Code
            model.yscode = Trim(CellX(SvO, row, "약수가코드").Value)
            model.myung = Trim(CellX(SvO, row, "명칭").Value)
            model.gu = Trim(CellX(SvO, row, "G").Value)
            model.wecode = Trim(CellX(SvO, row, "예").Value)
            model.ilto = CDbl(CellX(SvO, row, "일투").Value)
            model.haesu = CInt(CellX(SvO, row, "D").Value)
            model.chongto = CInt(CellX(SvO, row, "총").Value)
            model.yongbup = Trim(CellX(SvO, row, "용법").Value)
            model.chamgo = Trim(CellX(SvO, row, "참고사항").Value)

            Return model
        End Function


        Public Sub SprCode_CellDoubleClick(e As FarPoint.Win.Spread.CellClickEventArgs)
            If SvC.RowCount = 0 Then Exit Sub

            Dim code = CellX(SvC, e.Row, "코드").Value
            ' The list is loaded before G_Code is set, so the sheet already shows the new code's
            ' lines when PropertyChanged fires.
            Load_OrderList(code)
            G_Code = code
        End Sub

        Private Sub clsysCodeSearchEvent_SprComboCloseUp(e As Event_SpreadCodeSearch.DataStruct) Handles SprEvent.SprComboCloseUp
            InsertCodeToOrderSheet(e.Code, e.sprRow)
        End Sub

        Private Sub clsysCodeSearchEvent_SprKeyEnter(e As Event_SpreadCodeSearch.DataStruct) Handles SprEvent.SprKeyEnter
            InsertCodeToOrderSheet(e.Code, e.sprRow)
        End Sub

        Friend Sub InsertCodeToOrderSheet(code As String, Optional row As Integer = -1)
            ' With no row given, the line is appended just after the last row that holds data.
            If row = -1 Then row = SvO.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            Dim mcdata = GetMcData(code)

            ' An mc match wins over drug and fee lookup; its row gets gu "M" and only code and
            ' name, which also gives it the mc back color.
            If mcdata.code <> "" Then
                InsertCellToOrderSheet(row, , mcdata.code, mcdata.myung, "M")
                Exit Sub
            End If

            Dim ysdata = SprEvent.GetYsData(code, Nothing, "04", False)
            InsertCellToOrderSheet(row, , ysdata.Code, ysdata.Myung, ysdata.Gu, ysdata.Yewe, ysdata.ilto, ysdata.Haesu, ysdata.Chongto, ysdata.Yongbup, ysdata.Chamgo)

        End Sub

        Private Function GetMcData(code As String) As McModel
            Dim whereClause As String = $"
                AND mc_code = '{SqlStr(code, 0)}' 
                AND mc_hmcode <> '97'
                AND (mc_jungji = '' OR mc_jungji > '{Now:yyyyMMdd}') "

            Return McData.GetModel("mc_code, mc_myung", whereClause, False)
        End Function

        Private Sub InsertCellToOrderSheet(row As Integer,
                                           Optional tag As Object = Nothing,
                                           Optional ysCode As String = Nothing,
                                           Optional myung As String = Nothing,
                                           Optional gu As String = Nothing,
                                           Optional yewe As String = Nothing,
                                           Optional ilto As Single = Nothing,
                                           Optional haesu As Integer = Nothing,
                                           Optional chongto As Integer = Nothing,
                                           Optional yongbup As String = Nothing,
                                           Optional chamgo As String = Nothing)
            ' In VB an empty string equals Nothing here, so a blank code writes nothing.
            If ysCode = Nothing Then Exit Sub
            ' Grows the sheet by one row when the target is past its end, e.g. row 100 on a
            ' 100-row sheet gives 101 rows.
            If SvO.RowCount <= row Then SvO.RowCount += 1
            ' Zero numbers show as blank cells: ilto 0 leaves 일투 empty, while 2 shows 2.
            Dim numericOrDefaultCheck = Function(v As Object) If(v = 0, Nothing, v)
            CellX(SvO, row, 0).Tag = tag
            CellX(SvO, row, "약수가코드").Value = ysCode
            CellX(SvO, row, "명칭").Value = myung
            CellX(SvO, row, "G").Value = gu
            CellX(SvO, row, "예").Value = yewe
            CellX(SvO, row, "일투").Value = numericOrDefaultCheck(ilto)
            CellX(SvO, row, "D").Value = numericOrDefaultCheck(haesu)
            CellX(SvO, row, "총").Value = numericOrDefaultCheck(chongto)
            CellX(SvO, row, "용법").Value = yongbup
            CellX(SvO, row, "참고사항").Value = chamgo
            ' Colors the whole row for mc lines (gu "M") and resets it to default for any other
            ' line.
            SvO.Cells(row, 0, row, SvO.ColumnCount - 1).BackColor = If(gu = "M", ClickColor.BackColor_Mc, Nothing)
        End Sub

        Friend Sub AddRows_Order(Optional row As Int32 = -1)
            ' Without an explicit row, a blank row is inserted at the active row, pushing it and
            ' later rows down.
            If row = -1 Then row = SvO.ActiveRowIndex
            SvO.AddRows(row, 1)
        End Sub

        Friend Sub RemoveRows_Order(Optional row As Int32 = -1)
            If row = -1 Then row = SvO.ActiveRowIndex
            SvO.RemoveRows(row, 1)
            ' Adds one row back at the end after removal, so the sheet keeps its row count.
            SvO.RowCount += 1
        End Sub

    End Class

End Namespace
