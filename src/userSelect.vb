' Shows rows of the operationbase table in a grid form, with one sheet for each list kind. Callers
' call DataLoad with "01" or "02". It picks the matching sheet and sets the title, then ListLoad
' fills the active sheet from the query. The exit button hides the form rather than closing it, so
' the same form can be loaded and shown again.
Imports cspModCommon

Public Class userSelect
    Private Sub userSelect_Load(sender As Object, e As EventArgs) Handles Me.Load
        SpreadGrid.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        SpreadGrid.Sheets("수술명").ColumnHeader.Visible = False
        SpreadGrid.Sheets("진단명").ColumnHeader.Visible = False

    End Sub

    Friend Function DataLoad(Gubun As String) As Boolean

        Dim Sheet As String = ""

        Select Case Gubun

            Case "01"
                Sheet = "수술명"
            Case "02"
                Sheet = "진단명"
        End Select
        lblTitle.Text = Sheet
        SpreadGrid.ActiveSheet = SpreadGrid.Sheets(Sheet)

        ' Returns True only when the query found at least one row for this code.
        Return ListLoad(Gubun)
    End Function

    Private Function ListLoad(Gubun As String) As Boolean
        ' Rows are cleared first, so an empty result leaves the sheet blank and returns False.
        SpreadGrid.ActiveSheet.RowCount = 0
        ListLoad = False

        ' Backslashes and single quotes are doubled before the code is pasted into the SQL text.
        Dim safeGubun As String = Replace(Replace(Gubun, "\", "\\"), "'", "''")
        Dim SQL As String = " SELECT * FROM operationbase "
        SQL = SQL + " WHERE ob_gubun = '" + safeGubun + "' "
        SQL += " ORDER BY ob_code "
        Dim dt As DataTable = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            ListLoad = True
            ' Starts at -1 so that the first increment fills row 0.
            Dim RowNo As Integer = -1
            With SpreadGrid.ActiveSheet
                .RowCount = dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    Dim 명칭 As String = dr!ob_myung
                    Dim 소요시간 As String = Trim(dr!ob_time)

                    RowNo += 1

                    Select Case Gubun
                        Case "01"
                            .Cells(RowNo, .Columns("명칭").Index).Value = 명칭

                            소요시간 = Strings.Left(소요시간, 2) + ":" + Mid(소요시간, 3, 2)

                            If IsDate(소요시간) Then

                                .Cells(RowNo, .Columns("소요시간").Index).Text = Format(CDate(소요시간), "HH시간 mm분")
                                .Cells(RowNo, .Columns("소요시간").Index).Tag = 소요시간
                            End If


                        Case "02"
                            .Cells(RowNo, .Columns("명칭").Index).Value = 명칭
                    End Select

                Next
            End With
        End If
        dt.Dispose()
        dt = Nothing

    End Function

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Visible = False
    End Sub
End Class
