' Shows a spreadsheet grid of basic-exam entries for one chart, where entries are loaded, edited
' by mouse and keyboard, and saved. DataLoad clears the sheet and fills it from KcData for the
' given chart. Save checks the stored data before writing. The click and Enter-key handlers fill
' in the date and time cells and move the active cell along a row, wrapping to the next row's date
' column. The change handler recolors edited cells in columns whose tag contains "kc".
Imports cspModCommon

Public Class User기초검사
    Private chart As String
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return Spread.Sheets(0)
        End Get
    End Property
    Private Sub User기초검사_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetColumnHeaderText()
    End Sub
    Public Sub DataLoad(chart As String)
        Spread.SuspendLayout()
        ' Setting the count to zero first drops all existing rows, so each load starts from 100
        ' empty rows with no old values left over.
        Sv.RowCount = 0
        Sv.RowCount = 100
        Me.chart = chart
        If chart <> "" Then
            Dim List = KcData.GetDisplayList(chart)
            KcData.View.SetSheetData(Sv, List, 1)
        End If
        Spread.ResumeLayout()
    End Sub
    Private Sub SetColumnHeaderText()
        ' Element 0 is Nothing so that headers(inx) matches column kc{inx} in the loop below; for
        ' example, column kc1 gets KichoGum0 and kc10 gets KichoGum9.
        Dim headers() As String = {Nothing, _
                                  WSREC.KichoGum0, WSREC.KichoGum1, WSREC.KichoGum2, _
                                  WSREC.KichoGum3, WSREC.KichoGum4, WSREC.KichoGum5, _
                                  WSREC.KichoGum6, WSREC.KichoGum7, WSREC.KichoGum8, WSREC.KichoGum9}
        For inx As Integer = 1 To 10
            Sv.ColumnHeader.Cells(0, Sv.Columns($"kc{inx}").Index).Value = headers(inx)
        Next
    End Sub
    Public Function Save(Chart As String, Yuhyung As String, UserID As String) As Boolean
        Dim s = New KcData.SpreadSave(Sv)
            ' With no edits, Save returns True without writing anything. If DataChanged reports
            ' that the chart was changed elsewhere, the user is warned and False is returned
            ' instead of overwriting.
            If s.DataChange Then
                If s.DataChanged(Chart) Then
                Msg("기초검사 정보가 다른 장소에서 입력이 되었습니다.!! 다시 조회 후 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
                End If
                Return s.Save(Chart, Yuhyung, UserID)
            End If
        Return True 'no change
    End Function

    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles Spread.CellClick
        If Not e.ColumnHeader AndAlso e.Column = Sv.Columns("검사일자").Index Then
            ' Only an empty date cell is auto-filled on click. A date that is already there is
            ' left as it is.
            If Trim(Sv.Cells(e.Row, e.Column).Value) = "" Then
                e.Cancel = True
                Sv.Cells(e.Row, e.Column).Value = Format(Date.Now, "yyyy-MM-dd")
                Sv.Cells(e.Row, Sv.Columns("시간").Index).Value = Date.Now
                ' Moves two columns right of the date column, past the time cell filled above.
                Sv.SetActiveCell(e.Row, e.Column + 2)
            End If
        End If

    End Sub

    Private Sub spr_KeyDown(sender As Object, e As KeyEventArgs) Handles Spread.KeyDown
        KeyEvent(e.KeyCode)
    End Sub

    Private Sub spr_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles Spread.DialogKey
        KeyEvent(e.KeyCode)
    End Sub
    Private Sub KeyEvent(keyCode As Keys)
        Dim row As Integer = Sv.ActiveRowIndex
        Dim col As Integer = Sv.ActiveColumnIndex
        Select Case keyCode
            Case Keys.Enter
                Select Case col
                    Case Sv.Columns("검사일자").Index
                        ' Enter auto-fills the date and time only on the first row. On other rows
                        ' it just moves the cursor.
                        If row = 0 And Trim(Sv.Cells(row, Sv.Columns("검사일자").Index).Text) = "" Then
                            Sv.Cells(row, Sv.Columns("검사일자").Index).Value = Date.Now
                            Sv.Cells(row, Sv.Columns("시간").Index).Value = Date.Now
                        End If
                        Sv.SetActiveCell(row, col + 2)
                    Case Sv.Columns("시간").Index
                        If Sv.Cells(row, Sv.Columns("시간").Index).Text = "" Then
                            Sv.Cells(row, Sv.Columns("시간").Index).Value = Date.Now
                        End If
                    Case Sv.Columns("UserName").Index
                    Case Else
                        ' A blank or UserName header in the next column marks the end of the input
                        ' columns. Enter then wraps to the next row's date column, adding a row
                        ' when needed: at row 99 of 100, RowCount becomes 101.
                        Dim headerText = Trim(Sv.ColumnHeader.Cells(0, col + 1).Value)
                        If headerText = "" Or headerText = "UserName" Then
                            If row + 1 >= Sv.RowCount Then
                                Sv.RowCount += 1
                            End If
                            Sv.SetActiveCell(row + 1, Sv.Columns("검사일자").Index)
                        Else
                            Sv.SetActiveCell(row, col + 1)
                        End If
                End Select
            Case Keys.Delete
                ' Delete hides the row rather than removing it.
                Sv.Rows(row).Visible = False
            Case Keys.Insert
                ' Insert adds a row at the cursor only when the sheet is empty or the current row
                ' already has a date, so blank rows do not pile up.
                If Sv.RowCount = 0 Or Trim(Sv.Cells(row, Sv.Columns("검사일자").Index).Value) <> "" Then
                    Sv.AddRows(row, 1)
                End If

        End Select


    End Sub
    Private Sub spr_Change(sender As Object, e As FarPoint.Win.Spread.ChangeEventArgs) Handles Spread.Change
        Dim s = Spread.ActiveSheet
        Dim row As Integer = s.ActiveRowIndex
        Dim col As Integer = s.ActiveColumnIndex
        Dim Label As String = s.ColumnHeader.Columns(col).Label
        Dim Val As String = Trim(s.Cells(row, col).Value & "")
        ' Only columns tagged "kc" that hold a non-blank value get their display color updated.
        If s.ColumnHeader.Columns(col).Tag.Contains("kc") = False Or Val = "" Then Exit Sub
        KcData.View.SetDisplayFontColorAsOption(s, row, col, Label, Val)
    End Sub
End Class
