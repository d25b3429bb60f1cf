' Shows breport records in the sprSo grid and hands the one the user picks back through fields.
' Pandok queries the table, fills the grid and reports whether any rows came back. Right-clicking
' header 0, 1 or 2 places txtCode over that header and records which search to run. Enter in
' txtCode calls Pandok with the matching search kind. Double-clicking a row copies its cells into
' Gd and BR and disposes the form. An unfiltered Pandok call must come first, because it stores
' the month that later serial searches use.
Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win.Spread

Public Class FrmBangSo

    ''' <summary>
    ''' Filled from the chosen row in sprSo_CellDoubleClick, just before the form disposes itself.
    ''' </summary>
    Friend Gd As GdStruct

    Private Sub FrmBangSo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        sprSo.Tag = "-f"
        modComSpread.SpreadSetCursor(Me)

    End Sub

    ''' <summary>
    ''' Header column the search box was last opened over (0 serial, 1 chart, 2 name).
    ''' txtCode_KeyDown reads it to choose the search, and it also becomes the active-cell column
    ''' after a hit.
    ''' </summary>
    Private txtGubunIndex As Integer = 0

    ' The month the opening form asked for (the first Pandok); the serial search stays in it.
    Private PanYm As String = ""

    ''' <summary>
    ''' Returns False when the query throws or finds no rows, and True once the grid is filled. An
    ''' empty Gubun lists rows whose bre_dc is not '1', newest bre_num first. 연번호 keeps bre_num
    ''' values whose first six characters equal Ym and that are at or above Code. 차트번호 is a range
    ''' start, so "00000120" lists charts from 00000120 upward. 수진자명 matches Code anywhere in the
    ''' name.
    ''' </summary>
    Public Function Pandok(ByVal Ym As String, Optional ByVal Gubun As String = "", Optional ByVal Code As String = "") As Boolean

        Dim Dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim i As Integer
        Dim oldGubun As String = ""

        ' Only the unfiltered load records the month; txtCode_KeyDown passes PanYm back in on
        ' every search.
        If Gubun = "" Then PanYm = Ym

        Try

            ' Backslashes are doubled before quotes so the text can sit inside single-quoted
            ' literals, e.g. O'Neil becomes O''Neil.
            Dim SafeCode As String = Replace(Replace(Code, "\", "\\"), "'", "''")
            Dim EscapedYm As String = Replace(Replace(Ym, "\", "\\"), "'", "''")

            SQL = " SELECT *, " & modCommon.Decryptsql("bre_jumin", "jumin") & " FROM breport "
            If Gubun = "" Then
                SQL = SQL & " WHERE bre_dc <> '1' "
                SQL = SQL & " ORDER BY bre_num DESC "

            ElseIf Gubun = "연번호" Then
                SQL = SQL & " WHERE LEFT(bre_num,6) = '" & EscapedYm & "'  "
                SQL = SQL & " AND bre_num >= '" & SafeCode & "'  "
                SQL = SQL & " AND bre_num >= '" & SafeCode & "'  "
                SQL = SQL & " AND bre_dc <> '1' "
                SQL = SQL & " ORDER BY bre_num ASC "

            ElseIf Gubun = "차트번호" Then
                SQL = SQL & " WHERE bre_chart >= '" & SafeCode & "'  "
                SQL = SQL & " AND bre_dc <> '1' "
                SQL = SQL & " ORDER BY bre_chart ASC "

            ElseIf Gubun = "수진자명" Then
                SQL = SQL & " WHERE bre_suname LIKE '%" & SafeCode & "%' "
                SQL = SQL & " AND bre_dc <> '1' "
                SQL = SQL & " ORDER BY bre_num ASC "

            End If
            ' Every branch shares this cap of 1000 rows.
            SQL = SQL & " LIMIT 1000  "
            Dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        Catch ex As Exception

            ' On failure the SQL is logged and the grid is left as it was.
            modCommon.ErrLog2(SQL, True)
            Return False

        End Try

        ' With no rows the grid is emptied so earlier results do not linger. The False result
        ' keeps txtKeyDown from moving focus to the grid.
        If Dt.Rows.Count = 0 Then
            Dt = Nothing
            If sprSo.ActiveSheet.RowCount > 0 Then sprSo.ActiveSheet.RemoveRows(0, sprSo.ActiveSheet.RowCount)
            Return False
        End If

        Pandok = True

        i = 0

        With sprSo.ActiveSheet
            .RowCount = 0
            .RowCount = Dt.Rows.Count
            For Each r As DataRow In Dt.Rows

                ' A row whose bre_num equals the previous row's is skipped. i advances only for
                ' written rows, so unused rows stay blank at the end.
                If oldGubun <> r.Item("bre_num") & "" Then

                    .Cells(i, 0).Value = r.Item("bre_num") & ""
                    .Cells(i, 1).Value = r.Item("bre_chart") & ""
                    .Cells(i, 2).Value = r.Item("bre_suname") & ""
                    .Cells(i, 3).Value = r.Item("bre_saup") & ""
                    .Cells(i, 4).Value = r.Item("bre_yuhyung") & ""
                    .Cells(i, 5).Value = r.Item("bre_weibgu") & ""
                    If Not String.IsNullOrEmpty(r.Item("bre_jinchal") & "") Then
                        .Cells(i, 6).Value = r.Item("bre_jinchal") & ""
                    End If
                    ' Only the last two characters of bre_gubun are shown.
                    .Cells(i, 7).Value = Strings.Right(r.Item("bre_gubun") & "", 2)
                    .Cells(i, 8).Value = r.Item("jumin") & ""
                    .Cells(i, 9).Value = r.Item("bre_ymd") & ""
                    .Cells(i, 10).Value = r.Item("bre_balhangymd") & ""
                    .Cells(i, 11).Value = Format(Val(wjBirthSeek(Trim(r.Item("bre_chart") & ""), "", "")), "0000-00-00")
                    .Cells(i, 12).Value = r.Item("bre_post") & ""
                    .Cells(i, 13).Value = r.Item("bre_juso") & ""
                    .Cells(i, 14).Value = r.Item("bre_meonheo") & ""
                    .Cells(i, 15).Value = r.Item("bre_docname") & ""
                    .Cells(i, 16).Value = r.Item("bre_tel") & ""
                    .Cells(i, 17).Value = r.Item("bre_etc1") & ""


                    i = i + 1

                    oldGubun = r.Item("bre_num") & ""
                End If
            Next
            ' Trims the blank rows left by skipped duplicates. For example, 5 rows with 2
            ' duplicates give i = 3, last data row 2, so RowCount becomes 3.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With

        Dt = Nothing

    End Function

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        Me.Dispose()

    End Sub

    Private Sub sprSo_CellClick(sender As Object, e As CellClickEventArgs) Handles sprSo.CellClick

        ' Only a right-click on a column header goes further.
        If e.Button <> MouseButtons.Right Or Not e.ColumnHeader Then Exit Sub

        Select Case e.Column
            Case 0
                ' Each case sizes and places the box over its own header. Case 2 also switches the
                ' IME to Hangul for name entry.
                modComSpread.SprHeader_Ctrl(sprSo, 0, txtCode, 0, -1)
                txtGubunIndex = 0
                txtCode.Location = New Point(6, 86)
                txtCode.Size = New Size(101, 25)
                txtCode.Text = ""
                txtCode.Focus()
            Case 1
                modComSpread.SprHeader_Ctrl(sprSo, 1, txtCode, 0, -1)
                txtGubunIndex = 1
                txtCode.Location = New Point(106, 86)
                txtCode.Size = New Size(81, 25)
                txtCode.Text = ""
                txtCode.Focus()
            Case 2
                modComSpread.SprHeader_Ctrl(sprSo, 2, txtCode, 0, -1)
                txtGubunIndex = 2
                txtCode.Location = New Point(186, 86)
                txtCode.Size = New Size(81, 25)
                txtCode.ImeMode = ImeMode.Hangul
                txtCode.Text = ""
                txtCode.Focus()

        End Select
        ' The box is shown for any right-clicked header. Other columns do not move it or change
        ' txtGubunIndex.
        txtCode.Visible = True
    End Sub

    Private Sub sprSo_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSo.CellDoubleClick

        With sprSo.ActiveSheet

            ' Header clicks report a negative row and are ignored.
            If e.Row < 0 Then Exit Sub
            ' Columns are read back in the same positions Pandok wrote them. Column 17, filled
            ' from bre_etc1, goes to BR.ChalYmd.
            BR.Num = .GetText(e.Row, 0)
            Gd.Chart = .GetText(e.Row, 1)
            Gd.Suname = .GetText(e.Row, 2)
            Gd.Saup = .GetText(e.Row, 3)
            Gd.Yuhyung = .GetText(e.Row, 4)
            Gd.Weibgu = .GetText(e.Row, 5)
            Gd.Jinchal = .GetText(e.Row, 6)
            Gd.SebuGubun = .GetText(e.Row, 7)
            Gd.Jumin = .GetText(e.Row, 8)
            Gd.Ymd = .GetText(e.Row, 9)
            BR.BalhangYmd = .GetText(e.Row, 10)
            Gd.birthDay = Replace(.GetText(e.Row, 11), "-", "")
            Gd.Post = .GetText(e.Row, 12)
            Gd.Juso = .GetText(e.Row, 13)
            BR.Meonheo = .GetText(e.Row, 14)
            BR.DocName = .GetText(e.Row, 15)
            Gd.Tel = .GetText(e.Row, 16)
            BR.ChalYmd = .GetText(e.Row, 17)
        End With

        Me.Dispose()

    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown

        Dim Ym As String = PanYm
        Dim Code As String = txtCode.Text

        ' With an empty box, any key just returns, so no search runs.
        If Code = "" Then
            txtCode.Focus()
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Then

            Select Case txtGubunIndex

                Case 0
                    If Not Pandok(Ym, "연번호", Code) Then Exit Sub

                Case 1
                    ' The chart number is padded to eight digits and written back to the box, e.g.
                    ' "123" becomes "00000123".
                    Code = Format(Val(txtCode.Text), "00000000")
                    txtCode.Text = Code
                    If Not Pandok(Ym, "차트번호", Code) Then Exit Sub

                Case 2
                    ' Jumping to out on a miss ends the handler just as Exit Sub does in the other
                    ' cases.
                    If Not Pandok(Ym, "수진자명", Code) Then GoTo out

            End Select
            ' After a hit, the first result row in the searched column becomes active.
            sprSo.ActiveSheet.SetActiveCell(0, txtGubunIndex)
            sprSo.Focus()
        End If
out:
    End Sub
End Class
