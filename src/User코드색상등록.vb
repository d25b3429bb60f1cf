Option Explicit On
Option Strict Off

''' <summary>
''' Grid editor that pairs codes with colors. ListLoad must run first, since it wires the code
''' search to the grid and fills it.
''' </summary>
Public Class User코드색상등록
    ''' <summary>
    ''' Today's date as yyyyMMdd, fixed at construction and passed to the code searches.
    ''' </summary>
    Private ReadOnly ymd As String

    Private WithEvents SpreadSearchEvent As cspModCommon.Event_SpreadCodeSearch
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprCode.Sheets(0)
        End Get
    End Property
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ymd = Now.ToString("yyyyMMdd")
    End Sub

    Sub ListLoad()
        SpreadSearchEvent = New cspModCommon.Event_SpreadCodeSearch(sprCode, 0)
        SpreadSearchEvent.SetEvent_YsCode(Sv.Columns("코드").Index, ymd, False, Nothing)

        userYs.SetHCode("09")
        userYs.ListLoad(ymd, False)

        ListLoad_Code()
    End Sub

    Private Sub SetCode(ysCode As String, Optional row As Integer = -1)
        ' A row of -1 means append after the last row holding data, so data in rows 0–4 gives row
        ' 5.
        row = If(row = -1, Sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1, row)
        ' Adds ten rows when the target is past the end, so the cell writes below stay in range.
        If row >= Sv.RowCount Then
            Sv.RowCount += 10
        End If

        Sv.Cells(row, Sv.Columns("코드").Index).Value = ysCode
        Sv.Cells(row, Sv.Columns("명칭").Index).Value = CodeColorData.GetJkKormyung(ysCode)
    End Sub

    Private Sub SpreadSearchEvent_SprKeyEnter(e As cspModCommon.Event_SpreadCodeSearch.DataStruct) Handles SpreadSearchEvent.SprKeyEnter, SpreadSearchEvent.SprComboCloseUp
        SetCode(e.Code, e.sprRow)
    End Sub

    Private Sub userYs_CellDoubleClick(ys As cspControls.UserYsSearch.ysStruct) Handles userYs.CellDoubleClick
        SetCode(ys.Code)
    End Sub

    Public Function Save() As Boolean
        ' Clears every stored entry under this key first, so rows removed from the grid don't
        ' survive the rewrite.
        cspModCommon.clsBaseList.Delete("코드색상등록_검사실")
        Dim codeColorList = GetCodeColorList()
        For Each code In codeColorList
            ' Stores the color as "R,G,B" text (red gives "255,0,0"), with dup as the 1-based
            ' order of kept rows.
            cspModCommon.clsBaseList.Replace("코드색상등록_검사실", code.code, $"{code.color.R},{code.color.G},{code.color.B}", code.dup)
        Next
        ListLoad_Code()
        Return True
    End Function

    Private Sub ListLoad_Code()
        ' Setting zero first clears old cells before the resize to 100.
        Sv.RowCount = 0
        Sv.RowCount = 100

        Dim codeList = CodeColorData.GetList
        If codeList.Count = 0 Then Return
        If codeList.Count > Sv.RowCount Then Sv.RowCount = codeList.Count

        For ii = 0 To codeList.Count - 1
            Dim code = codeList(ii)
            Sv.Cells(ii, Sv.Columns("코드").Index).Value = code.code
            Sv.Cells(ii, Sv.Columns("명칭").Index).Value = CodeColorData.GetJkKormyung(code.code)
            Sv.Cells(ii, Sv.Columns("색상").Index).Value = code.color
        Next
    End Sub

    Private Function GetCodeColorList() As List(Of CodeColorModel)
        Dim codeList As New List(Of CodeColorModel)
        For row = 0 To Sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            Dim data As New CodeColorModel()
            data.code = Trim(Sv.Cells(row, Sv.Columns("코드").Index).Value)
            data.color = CType(Sv.Cells(row, Sv.Columns("색상").Index).Value, Color)
            ' Rows with no color or white are skipped, so Save drops them and dup counts only kept
            ' rows.
            If data.color <> Nothing AndAlso data.color <> Color.White Then
                data.dup = codeList.Count + 1
                codeList.Add(data)
            End If
        Next
        Return codeList
    End Function

    Private Sub sprCode_KeyDown(sender As Object, e As KeyEventArgs) Handles sprCode.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Sv.RowCount = 0 Then Exit Sub
            ' Removes the active row, then appends one so the row count stays the same.
            Sv.RemoveRows(Sv.ActiveRowIndex, 1)
            Sv.RowCount += 1
        End If
    End Sub
End Class
