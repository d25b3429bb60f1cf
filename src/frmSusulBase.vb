''' <summary>
''' Base lists of the operating room screens (operationbase): gubun "A" rooms, "B" positions,
''' "C" anaesthesia, as the callers pass it. Rows are edited in the grid and saved together.
''' </summary>
Public Class frmSusulBase
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' One row of operationbase. The property names match the selected column names, and the same
    ''' type carries the grid rows into the inserts on save.
    ''' </summary>
    Private Class BaseRow
        Public Property ob_code As String
        Public Property ob_name As String
        Public Property ob_myung As String
    End Class

    ''' <summary>
    ''' This is fixed when the form is built. Every load and every save reads or replaces only the
    ''' rows of this gubun.
    ''' </summary>
    Private ReadOnly _gubun As String
    Private ReadOnly pnlButtons As New Panel()
    Private ReadOnly btnAdd As New Button()
    Private ReadOnly btnDelete As New Button()
    Private ReadOnly btnSave As New Button()
    Private ReadOnly btnClose As New Button()
    Private ReadOnly sprBase As New FarPoint.Win.Spread.FpSpread()

    Public Sub New(gubun As String)
        _gubun = gubun
        Me.Text = "수술실 기초자료"
        Me.Name = "frmSusulBase"
        Me.Size = New System.Drawing.Size(480, 520)
        Me.StartPosition = FormStartPosition.CenterParent

        pnlButtons.Dock = DockStyle.Bottom
        pnlButtons.Height = 36
        btnAdd.Text = "추가" : btnAdd.Location = New System.Drawing.Point(8, 6)
        btnDelete.Text = "삭제" : btnDelete.Location = New System.Drawing.Point(88, 6)
        btnSave.Text = "저장" : btnSave.Location = New System.Drawing.Point(228, 6)
        btnClose.Text = "닫기" : btnClose.Location = New System.Drawing.Point(308, 6)
        pnlButtons.Controls.AddRange({btnAdd, btnDelete, btnSave, btnClose})

        Dim sv As New FarPoint.Win.Spread.SheetView()
        sv.SheetName = "기초"
        sv.ColumnCount = 3
        sv.RowCount = 0
        sv.ColumnHeader.Cells(0, 0).Value = "코드"
        sv.ColumnHeader.Cells(0, 1).Value = "명칭"
        sv.ColumnHeader.Cells(0, 2).Value = "약칭"
        sv.Columns(0).Width = 70
        sv.Columns(1).Width = 220
        sv.Columns(2).Width = 120
        sprBase.Sheets.Add(sv)
        sprBase.Dock = DockStyle.Fill
        ' sprBase is added before pnlButtons, so WinForms docks the button panel to the bottom
        ' first and the grid fills the space that is left.
        Me.Controls.Add(sprBase)
        Me.Controls.Add(pnlButtons)

        ' A new row starts empty with its code cell active. If its code is still blank at save
        ' time, the row is skipped rather than saved.
        AddHandler btnAdd.Click, Sub()
                                     sv.RowCount += 1
                                     sv.SetActiveCell(sv.RowCount - 1, 0)
                                 End Sub
        ' Removing a row only changes the grid. The database keeps the row until btnSave_Click
        ' rewrites the whole gubun.
        AddHandler btnDelete.Click, Sub()
                                        If sv.RowCount > 0 AndAlso sv.ActiveRowIndex >= 0 Then sv.RemoveRows(sv.ActiveRowIndex, 1)
                                    End Sub
        AddHandler btnSave.Click, AddressOf btnSave_Click
        AddHandler btnClose.Click, Sub() Me.Close()
        ListLoad()
    End Sub

    Private Sub ListLoad()
        Dim sv As FarPoint.Win.Spread.SheetView = sprBase.Sheets(0)
        Dim rows As List(Of BaseRow)
        ' Any exception here, from table creation or from the query, leaves the grid with zero
        ' rows instead of showing an error.
        Try
            cspModCommon.modCommon.TableCreate(cspModCommon.modCommon.myCon, "", cspModCommon.modCommon.WSREC.DBDir, "operationbase")
            rows = cspModCommon.modCommon.DpQuery(Of BaseRow)(cspModCommon.modCommon.myCon,
                "SELECT ob_code, ob_name, ob_myung FROM operationbase WHERE ob_gubun = @gubun ORDER BY ob_code",
                New With {.gubun = _gubun}, cspModCommon.modCommon.WSREC.DBDir).ToList()
        Catch ex As Exception
            rows = New List(Of BaseRow)
        End Try
        sv.RowCount = rows.Count
        For r As Integer = 0 To rows.Count - 1
            ' Column 1, headed 명칭, takes ob_myung, and column 2, headed 약칭, takes ob_name.
            ' btnSave_Click reads them back in the same pairing.
            sv.Cells(r, 0).Value = rows(r).ob_code
            sv.Cells(r, 1).Value = rows(r).ob_myung
            sv.Cells(r, 2).Value = rows(r).ob_name
        Next
    End Sub

    ''' <summary>Replaces the whole list of this gubun with the grid's rows (a row without a code is left out).</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Dim sv As FarPoint.Win.Spread.SheetView = sprBase.Sheets(0)
        Dim rows As New List(Of BaseRow)
        Dim codes As New HashSet(Of String)
        For r As Integer = 0 To sv.RowCount - 1
            ' Codes are trimmed before the duplicate check, so " A1" and "A1" count as the same
            ' code and stop the save.
            Dim code As String = Trim(sv.Cells(r, 0).Value & "")
            If code = "" Then Continue For
            If Not codes.Add(code) Then
                cspModCommon.modCommon.Msg($"코드 {code}가 중복되었습니다.!!")
                ' A duplicate ends the save before the database is touched, so nothing is deleted.
                Return
            End If
            rows.Add(New BaseRow With {.ob_code = code, .ob_myung = Trim(sv.Cells(r, 1).Value & ""), .ob_name = Trim(sv.Cells(r, 2).Value & "")})
        Next
        Dim con = cspModCommon.modCommon.myCon
        Dim db As String = cspModCommon.modCommon.WSREC.DBDir
        ' The delete and all the inserts run inside one Transaction call on myCon. If no row has a
        ' code, this removes every row of the gubun.
        Dim ok = cspModCommon.modCommon.Transaction(con,
            Sub()
                cspModCommon.modCommon.DpExecute(con, "DELETE FROM operationbase WHERE ob_gubun = @gubun", New With {.gubun = _gubun}, db)
                For Each row In rows
                    cspModCommon.modCommon.DpExecute(con, "INSERT INTO operationbase (ob_gubun, ob_code, ob_name, ob_myung) VALUES (@gubun, @code, @name, @myung)",
                        New With {.gubun = _gubun, .code = row.ob_code, .name = row.ob_name, .myung = row.ob_myung}, db)
                Next
            End Sub)
        ' Only a True result reloads the grid. Otherwise the grid keeps the unsaved edits.
        If ok Then ListLoad()
    End Sub
End Class
