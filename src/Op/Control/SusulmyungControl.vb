' A grid-backed list of names, kept in the "수술명" column of the first sheet with one name per row.
' Reading Text joins the filled rows with CRLF. Writing Text appends each line that is not already
' present, ignoring case, then turns blue every row whose name has detail entries for the current
' OpAuto. Clicking a name cell offers a combo of unused base names, unless detail entries lock it,
' and Delete removes a row unless detail entries exist. Kind selects which OpController instance
' supplies OpAuto and the user.
Imports System.ComponentModel
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports miteNo.Op.Controller
Imports miteNo.Op.Sub.Controller


Namespace Op.Control
Public Class SusulmyungControl
    Inherits UserControl

    Private _selectionMode As Boolean = False

    Private ReadOnly Property Sv As SheetView
        Get
            Return FpSpread1.Sheets(0)
        End Get
    End Property

    <DefaultValue(0)> _
    Public Property Kind As OpNameControlKind = OpNameControlKind.수술실

    Public Property ButtonVisible As Boolean
        Get
            Return Sv.Columns("서식").Visible
        End Get
        Set
            Sv.Columns("서식").Visible = Value
            SetColumnWidth()
        End Set
    End Property

    <DefaultValue(False)> _
    Public Property ColumnHeaderVisible As Boolean
        Get
            Return Sv.ColumnHeader.Visible
        End Get
        Set
            Sv.ColumnHeader.Visible = Value
        End Set
    End Property

    <DefaultValue(False)> _
    Public Property SelectionMode As Boolean
        Get
            Return _selectionMode
        End Get
        Set
            _selectionMode = Value
        End Set
    End Property

    Private ReadOnly Property OpCtr As OpController
        Get
            ' 수술예약 uses SecondaryInstance; every other Kind value uses Instance.
            Return If(Kind = OpNameControlKind.수술예약,
                OpController.SecondaryInstance,
                OpController.Instance)
        End Get
    End Property

    Public Overrides Property Text As String
        Get
            Return Join(GetOpNameList().ToArray(), vbCrLf) & ""
        End Get
        Set(value As String)

            ' A Nothing value wipes the grid. Any other value appends to the existing rows without
            ' clearing them first.
            If value Is Nothing Then
                Clear()
                Return
            End If

            ' Removing CR before splitting on LF makes both CRLF and LF work, so "A" CRLF "B"
            ' becomes "A" and "B".
            Dim list = Split(value.Replace(vbCr, Nothing), vbLf)

            For Each s In list
                Add(s)
            Next

            SubExistsSetColor()
        End Set
    End Property

    Private Sub SubExistsSetColor()
        Dim opAuto = OpCtr.OpAuto

        ' With OpAuto 0 the method returns early, and no row is recolored.
        If opAuto = 0 Then Return

        OperationSubData.GetList("os_opname", $"AND os_opauto = {opAuto}")
        Dim subList = OpSubController.GetOpNameListInTable(opAuto)

        With Sv
            ' Rows are only ever turned blue here, never reset, so a color set earlier stays until
            ' the rows are cleared.
            For row = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim opName As String = .Cells(row, Sv.Columns("수술명").Index).Value
                If subList.Contains(opName) Then
                    .Rows(row).ForeColor = Color.Blue
                End If
            Next
        End With
    End Sub

    Private Sub Add(text As String)
        If Not SusulmyungExists(text) Then
            ' The new name goes one row past the last row holding data, so names fill the grid
            ' from the top.
            Dim rowIdx As Integer = Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            Sv.Cells(rowIdx, Sv.Columns("수술명").Index).Value = text
        End If
    End Sub

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        Sv.ColumnHeader.Visible = False
        SetColumnWidth()
        Clear()
    End Sub

    Private Sub SetColumnWidth()
        ' Whatever the name column does not need is subtracted from the spread width. For example,
        ' 300 − 17 (scroll bar) − 40 (row header) − 60 (visible "서식") gives 183, so the name
        ' column becomes 181.
        Dim updateWidth = CInt(FpSpread1.Width -
                         FpSpread1.VerticalScrollBar.Width -
                         Sv.RowHeader.Columns(0).Width -
                         If(Sv.Columns("서식").Visible,
                            Sv.Columns("서식").Width,
                            0.0F))

        ' On a very small control the width is left unchanged rather than set to zero or below.
        If updateWidth > 2 Then
            Sv.Columns("수술명").Width = updateWidth - 2
        End If
    End Sub

    Private Sub SusulmyungControl_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        SetColumnWidth()
    End Sub

    Private Function SusulmyungExists(susulmyung As String) As Boolean
        ' Both sides are lowercased, so "Abc" matches an existing "abc" and is not added again.
        Return GetOpNameList().Exists(Function(x) x?.ToLower = susulmyung?.ToLower)
    End Function

    Public Function GetOpNameList() As List(Of String)
        Dim list As New List(Of String)
        With Sv
            For row = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim opName As String = .Cells(row, Sv.Columns("수술명").Index).Value
                ' Empty cells are skipped. The result therefore holds the filled rows in grid
                ' order, with gaps closed up.
                If opName <> "" Then
                    list.Add(opName)
                End If
            Next
        End With
        Return list
    End Function

    Public Sub Clear()
        ' Setting the count to 0 discards every row and its contents. Setting it to 30 then gives
        ' 30 empty rows.
        Sv.RowCount = 0
        Sv.RowCount = 30
    End Sub

    Private Function OpNameDataExists(row As Integer) As Boolean
        Dim list = OpSubController.GetOpNameListInTable(OpCtr.OpAuto)

        Dim opName = GetOpName(row)

        Return list.Contains(opName)
    End Function

    Private Sub FpSpread1_KeyDown(sender As Object, e As KeyEventArgs) Handles FpSpread1.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                Dim row = Sv.ActiveRowIndex

                ' A name with detail entries cannot be removed until those entries are deleted.
                If OpNameDataExists(row) Then
                    modCommon.Msg("수술 세부정보가 등록되어있습니다. 해당 정보를 삭제 후 진행해 주세요.!!", MessageBoxButtons.OK, 1, "")
                    Return
                End If

                Sv.RemoveRows(row, 1)
                ' One row is added back after the removal, so the grid keeps its row count.
                Sv.RowCount += 1
        End Select
    End Sub

    Private Function GetOpName(row As Integer) As String
        Return Sv.Cells(row, Sv.Columns("수술명").Index).Value
    End Function

    Private Sub FpSpread1_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles FpSpread1.ButtonClicked
        Dim opName = GetOpName(e.Row)

        ' Clicking the button on an empty row does nothing. Otherwise a detail form opens with the
        ' chosen controller's user and OpAuto.
        If opName <> "" Then
            Dim frm = New OpSub(OpCtr.mUsrR, OpCtr.OpAuto)
            frm.FormLoad(opName)
        End If
    End Sub

    Private Sub SetComboInSpread(row As Integer)

        Dim cell = Sv.Cells(row, Sv.Columns("수술명").Index)

        ' A name with detail entries is locked as plain text, so it cannot be swapped out in the
        ' combo.
        If OpNameDataExists(row) Then
            cell.CellType = Nothing
            cell.Locked = True
            Return
        End If

        Dim baseSusulList = GetBaseOpNameList()
        ' Names already listed are dropped from the choices so none can be picked twice.
        ' Matching ignores case, as SusulmyungExists does.
        GetOpNameList().ForEach(Sub(e) baseSusulList.RemoveAll(Function(b) b?.ToLower = e?.ToLower))

        ' When every base name is already listed, the cell is left as it was and no combo is
        ' attached.
        If baseSusulList.Count = 0 Then Return

        ' The blank first item lets the user pick nothing.
        baseSusulList.Insert(0, "")

        cell.Locked = False

        Dim ctComboBox As New FarPoint.Win.Spread.CellType.ComboBoxCellType With {
                .Editable = False
            }

        ctComboBox.Items = baseSusulList.ToArray
        cell.CellType = ctComboBox
    End Sub

    Private Function GetBaseOpNameList() As List(Of String)
        Dim list = OperationBaseData.GetList("ob_myung", "AND ob_gubun = '01' ORDER BY ob_code ")
        Return list.Select(Function(x) x.myung).ToList()
    End Function

    Private Sub FpSpread1_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles FpSpread1.CellClick
        ' This guard avoids building a combo when the sheet has no rows.
        If Sv.RowCount = 0 Then Return

        If e.Column = Sv.Columns("수술명").Index Then
            SetComboInSpread(e.Row)
        End If
    End Sub

    Private Sub FpSpread1_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles FpSpread1.ComboCloseUp
        Dim cell = Sv.Cells(e.Row, e.Column)
        ' After a choice the cell is locked and turned back to plain text. The picked value stays
        ' in the cell, and the cell can only change again through another click.
        cell.Locked = True
        cell.CellType = Nothing
    End Sub
End Class
End Namespace
