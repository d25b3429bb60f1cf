' A user control that gathers order rows in a spreadsheet grid and passes them to its host through
' events. Rows come from codes typed into the grid and resolved by the code-search helper, from
' double-clicks in the UserYs and UserMc search panels, or from Insert and Delete keys. ListLoad
' supplies the gubun and date that btnSend_Click stamps on each row and uses to re-check each
' code. On send, each data row whose code still passes YsCheck becomes a JYs, and the array is
' raised in JinryoSendClicked.
Imports FarPoint.Win.Spread
Imports cspModCommon
Public Class userOrderSend
    Public Event JinryoSendClicked(ByVal YsList As JYsModel.JYs())
    Public Event CloseButtonClicked()

    ''' <summary>
    ''' Only this helper, bound to the 코드 column, is held WithEvents. Its close-up and Enter events
    ''' fill a row, and its YsCheck is reused to validate codes.
    ''' </summary>
    Private WithEvents SprCodeSearchEvent As Event_SpreadCodeSearch

    ''' <summary>
    ''' Both fields are set only by ListLoad and read when validating and sending rows.
    ''' </summary>
    Private JGubun As String
    Private ymd As String
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음 초기화 코드를 추가하십시오.
        With sprYsList.Sheets(0)

            Dim IsTong As Boolean = False

            SprCodeSearchEvent = New Event_SpreadCodeSearch()
            SprCodeSearchEvent.Setting(sprYsList, 0, .Columns("코드").Index, Format(Date.Now, "yyyyMMdd"), IsTong, "04")

            ' The G and 예 helpers are kept only in locals, and none of their events are handled in
            ' this class.
            Dim sprCodeSearchGu = New Event_SpreadCodeSearch(Event_SpreadCodeSearch.Kind.약제구분)
            sprCodeSearchGu.Setting(sprYsList, 0, .Columns("G").Index, Format(Date.Now, "yyyyMMdd"), IsTong, "04")

            Dim sprCodeSearchWeCodeWithNull = New Event_SpreadCodeSearch(Event_SpreadCodeSearch.Kind.예약코드)
            sprCodeSearchWeCodeWithNull.Setting(sprYsList, 0, .Columns("예").Index, Format(Date.Now, "yyyyMMdd"), IsTong, "04")
        End With

        ' Leaves the grid with 50 blank rows.
        Me.Clear()
    End Sub
    Public Sub Clear()

        With sprYsList.Sheets(0)
            ' Dropping to zero first discards every existing row and its contents before the 50
            ' fresh rows are created.
            .RowCount = 0
            .RowCount = 50
        End With
    End Sub
    Private Sub clsysCodeSearchEvent_SprComboCloseUp(e As Event_SpreadCodeSearch.DataStruct) Handles SprCodeSearchEvent.SprComboCloseUp
        ' Writes into the row the helper reports rather than appending after the last data row.
        SpreadDataIn(e.sprRow, e.Code, e.Myung, e.Gu, e.Yewe, e.ilto, e.Haesu, e.Chongto, e.Yongbup, e.Chamgo)
    End Sub
    Private Sub clsysCodeSearchEvent_SprKeyEnter(e As Event_SpreadCodeSearch.DataStruct) Handles SprCodeSearchEvent.SprKeyEnter
        SpreadDataIn(e.sprRow, e.Code, e.Myung, e.Gu, e.Yewe, e.ilto, e.Haesu, e.Chongto, e.Yongbup, e.Chamgo)
    End Sub

    Public Sub ListLoad(JGubun As String, Optional Ymd As String = "")
        Me.JGubun = JGubun
        ' An empty date falls back to today in yyyyMMdd form, the same form used elsewhere in this
        ' class.
        If Ymd = "" Then
            Ymd = DateTime.Now.ToString("yyyyMMdd")
        End If

        Me.ymd = Ymd
        UserYs.ListLoad(Ymd, False)
        UserMc.ListLoad(Ymd, False)
    End Sub

    Private Sub userYS_CellDoubleClick(ys As cspControls.UserYsSearch.ysStruct) Handles UserYs.CellDoubleClick
        With sprYsList.Sheets(0)
            Dim sprRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            SprCodeSearchEvent.Setting(sprYsList, 0, .Columns("코드").Index, Format(Date.Now, "yyyyMMdd"), False, "04")

            Dim data = SprCodeSearchEvent.YsCheck(ys.Code, Me.ymd)
            ' YsCheck returning an empty code means the code is not accepted for the stored date,
            ' so nothing is added.
            If data.Code <> "" Then
                SpreadDataIn(-1, ys.Code, ys.Myung, data.Gu, data.Yewe, data.ilto, data.Haesu, data.Chongto, data.Yongbup, data.Chamgo)
            End If
        End With
    End Sub

    Private Sub SpreadDataIn(Row As Integer, ysCode As String, Myung As String,
                                                    Gu As String, WeCode As String, ilto As Double, Haesu As Integer, Chongto As Integer, Yongbup As String,
                                                    Optional Chamgo As String = "")

        With sprYsList.Sheets(0)
            ' A Row of -1 means append after the last row holding data. For example, with data in
            ' rows 0 to 49 of a 50-row sheet, Row becomes 50 and the sheet grows to 100 rows.
            If Row = -1 Then
                Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                If Row >= .RowCount Then
                    .RowCount += 50
                End If
            End If
            .Cells(Row, .Columns("코드").Index).Value = ysCode
            .Cells(Row, .Columns("명칭").Index).Value = Myung
            .Cells(Row, .Columns("G").Index).Value = Gu
            .Cells(Row, .Columns("예").Index).Value = WeCode
            .Cells(Row, .Columns("일투").Index).Value = ilto
            .Cells(Row, .Columns("D").Index).Value = Haesu
            .Cells(Row, .Columns("총").Index).Value = Chongto
            .Cells(Row, .Columns("용법").Index).Value = Yongbup
            .Cells(Row, .Columns("참고사항").Index).Value = Chamgo
        End With
    End Sub

    Private Sub sprYsList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprYsList.KeyDown
        With sprYsList.Sheets(0)
            Select Case e.KeyCode
                Case Keys.Insert
                    Dim nActiveRowIdx As Integer = .ActiveRowIndex
                    ' With no active row, the new row goes in at the top.
                    .AddRows(If(nActiveRowIdx = -1, 0, nActiveRowIdx), 1)
                Case Keys.Delete
                    If .RowCount = 0 Then Exit Select
                    .RemoveRows(.ActiveRowIndex, 1)
            End Select
        End With
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        RaiseEvent CloseButtonClicked()
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click

        Dim Result As New List(Of JYsModel.JYs)

        With sprYsList.Sheets(0)
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim YsModel As New JYsModel.JYs
                YsModel.Gubun = JGubun
                YsModel.Code = Trim(.Cells(i, .Columns("코드").Index).Value)
                If YsModel.Code <> "" Then
                    Dim ysData = SprCodeSearchEvent.YsCheck(YsModel.Code, Me.ymd)
                    If ysData.Code <> "" Then
                        YsModel.Myung = Trim(CStr(.Cells(i, .Columns("명칭").Index).Value))
                        ' Only the first character of the G cell is kept, and a "0" is sent as no
                        ' category.
                        YsModel.Category = Strings.Left(Trim(.Cells(i, .Columns("G").Index).Value), 1)
                        If YsModel.Category = "0" Then YsModel.Category = ""
                        YsModel.WeCode = Trim(.Cells(i, .Columns("예").Index).Value)
                        ' A blank cell converts to 0, which is then sent as 1. The same holds for
                        ' the D and 총 columns.
                        YsModel.ilto = CDbl(.Cells(i, .Columns("일투").Index).Value)
                        If YsModel.ilto = 0 Then YsModel.ilto = 1
                        YsModel.haesu = CInt(.Cells(i, .Columns("D").Index).Value)
                        If YsModel.haesu = 0 Then YsModel.haesu = 1
                        YsModel.Chongto = CInt(.Cells(i, .Columns("총").Index).Value)
                        If YsModel.Chongto = 0 Then YsModel.Chongto = 1
                        YsModel.Yongbup = Trim(.Cells(i, .Columns("용법").Index).Value)
                        YsModel.Chamgo = Trim(.Cells(i, .Columns("참고사항").Index).Value)

                        Result.Add(YsModel)
                    End If
                End If
            Next
        End With
        ' Raised even when no row qualified, giving an empty array.
        RaiseEvent JinryoSendClicked(Result.ToArray)
    End Sub


    Private Sub UserMc_CellDoubleClickGetSubDatas(mcArr() As cspControls.UserMcSearch.mcStruct) Handles UserMc.CellDoubleClickGetSubDatas
        For Each mc In mcArr
            ' Only items whose DataGubun is "약수가" are added, and the others are ignored.
            If mc.DataGubun = "약수가" Then
                SpreadDataInMc(mc)
            End If
        Next
    End Sub

    Private Sub UserMc_CellDoubleClick(mc As cspControls.UserMcSearch.mcStruct) Handles UserMc.CellDoubleClick
        If mc.DataGubun = "약수가" Then
            SpreadDataInMc(mc)
        End If
    End Sub

    Private Sub SpreadDataInMc(mc As cspControls.UserMcSearch.mcStruct)
        ' Always appends through the -1 row index.
        SpreadDataIn(-1, mc.Code, mc.Myung, mc.Gu, mc.weCode, mc.ilto, mc.Haesu, mc.Chongto, mc.Yongbup, mc.Chamgo)
    End Sub

End Class
