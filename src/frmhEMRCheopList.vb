' Shows a sheet of prescription records filtered by a date range, a chart number and the
' optInfinished1 option, and sends the rows the user ticks to a print routine. FirstSetting fills
' the filters and calls ListLoad, and the search button calls ListLoad again. Each record takes
' one row whose column 0 Tag holds the record object, followed by a caption row and one row per
' list entry. Printing and the header click both use that Tag to tell record rows from the detail
' rows under them.
Imports cspModCommon
Imports cspModComSpread

Public Class frmhEMRCheopList
    Private Sub frmhEMRCheopList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
        txtChartEvent_Set(txtChart)
    End Sub

    ''' <summary>
    ''' Dates arrive as digit strings: Val then the "0000-00-00" format splits eight digits into
    ''' year, month and day. Empty text gives 0000-00-00, and 12345678 gives 1234-56-78; IsDate
    ''' rejects both, so the picker falls back to today.
    ''' </summary>
    Friend Sub FirstSetting(sYmd As String, eYmd As String, Chart As String, InFinished As Boolean)
        If IsDate(Format(Val(sYmd), "0000-00-00")) = True Then
            dtiSymd.Value = Format(Val(sYmd), "0000-00-00")
        Else
            dtiSymd.Value = Date.Now
        End If
        If IsDate(Format(Val(eYmd), "0000-00-00")) = True Then
            dtiEymd.Value = Format(Val(eYmd), "0000-00-00")
        Else
            dtiEymd.Value = Date.Now
        End If
        txtChart.Text = Chart
        optInfinished1.Checked = InFinished
        Call ListLoad()
    End Sub

    Private Sub ListLoad()
        ' Keeps at most the last 8 characters. A numeric value is zero-padded to 8 digits, so
        ' "123" becomes "00000123"; text that is not numeric is passed on unchanged.
        Dim strChart As String = Strings.Right(Trim(txtChart.Text), 8)

        If IsNumeric(strChart) = True Then strChart = Format(Val(strChart), "00000000")
        ' Clearing first means an empty SQL string or an empty result leaves the sheet blank
        ' instead of showing the previous search.
        Me.sprList.Sheets(0).RowCount = 0

        Dim strSql = frmhEMRTangjeAllPrint.CheopSql(Format(dtiSymd.Value, "yyyyMMdd"), Format(dtiEymd.Value, "yyyyMMdd"), strChart, optInfinished1.Checked)
        If strSql <> "" Then
            Dim dt As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            Dim cEJ As New clsEMRGallevel

            ' CurR starts at -1 and is raised before every write. Rows are added 100 at a time
            ' whenever CurR reaches RowCount, and the spare rows are trimmed once the loop ends.
            Dim CurR As Integer = -1
            With Me.sprList.Sheets(0)
                For Each ItemDr As DataRow In dt.Rows

                    Dim cheopR = cEJ.CheopDataReadFromDR(ItemDr)
                    ' Records whose list is Nothing or empty get no rows at all.
                    If Not cheopR.cheopList Is Nothing AndAlso cheopR.cheopList.Count <> 0 Then
                        CurR = CurR + 1
                        If .RowCount <= CurR Then .RowCount += 100
                        ' The record object stored here is what btnPrint_Click collects and what
                        ' the header toggle looks for.
                        .Cells(CurR, 0).Tag = cheopR
                        .Cells(CurR, .Columns("차트번호").Index).Value = cheopR.Chart
                        .Cells(CurR, .Columns("수진자명").Index).Value = cheopR.Suname
                        ' Shows the room code followed by the name jinchalMyungSeek returns for
                        ' that code and the prescription date.
                        .Cells(CurR, .Columns("진료실").Index).Value = cheopR.Jinchal & " " & jinchalMyungSeek(cheopR.Jinchal, cheopR.Ymd, "")
                        .Cells(CurR, .Columns("처방일자").Index).Value = cheopR.Ymd
                        .Cells(CurR, .Columns("처방명").Index).Value = cheopR.Myung
                        .Cells(CurR, .Columns("횟수").Index).Value = cheopR.Haesu
                        .Cells(CurR, .Columns("총투").Index).Value = cheopR.Chongto
                        .Cells(CurR, .Columns("첩").Index).Value = cheopR.Cheop
                        .Cells(CurR, .Columns("팩").Index).Value = cheopR.Pack
                        .Cells(CurR, .Columns("CC").Index).Value = cheopR.CC
                        .Cells(CurR, .Columns("지시사항").Index).Value = cheopR.OrderChamgo
                        CurR = CurR + 1
                        If .RowCount <= CurR Then .RowCount += 100

                        ' Caption row for the entries below. Column 0 becomes a plain text cell,
                        ' so this row does not carry the column's own cell type, and its Tag stays
                        ' empty.
                        .Cells(CurR, 0).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                        .Cells(CurR, .Columns("처방일자").Index).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                        .Cells(CurR, .Columns("처방일자").Index).Value = "▶"
                        .Cells(CurR, .Columns("처방일자").Index).ForeColor = Color.Green
                        .Cells(CurR, .Columns("처방일자").Index).Font = New Font("돋움", 8)
                        .Cells(CurR, .Columns("처방명").Index).Value = "악제명"
                        .Cells(CurR, .Columns("횟수").Index).Value = "용량"
                        .Cells(CurR, .Columns("총투").Index).Value = "단위"
                        .Cells(CurR, .Columns("처방명").Index, CurR, .Columns("총투").Index).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                        .Cells(CurR, .Columns("처방명").Index, CurR, .ColumnCount - 1).BackColor = Color.LightSteelBlue

                        ' One row per list entry, with its name, volume and unit placed under the
                        ' name, count and total columns.
                        For j = 0 To cheopR.cheopList.Count - 1
                            Dim cheopList As cspCalculateStructure.clsCalculateStructure.hCheopDataListRecord = cheopR.cheopList(j)
                            CurR = CurR + 1
                            If .RowCount <= CurR Then .RowCount += 100
                            .Cells(CurR, 0).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                            .Cells(CurR, .Columns("처방일자").Index).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                            .Cells(CurR, .Columns("처방일자").Index).Value = "▶"
                            .Cells(CurR, .Columns("처방일자").Index).ForeColor = Color.Green
                            .Cells(CurR, .Columns("처방일자").Index).Font = New Font("돋움", 8)
                            .Cells(CurR, .Columns("처방명").Index).Value = cheopList.Yakjae
                            .Cells(CurR, .Columns("횟수").Index).Value = cheopList.Volumn
                            .Cells(CurR, .Columns("총투").Index).Value = cheopList.Danwi
                            .Cells(CurR, .Columns("총투").Index).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left

                            ' This background differs from the caption row's, which marks the
                            ' entry rows.
                            .Cells(CurR, .Columns("처방명").Index, CurR, .ColumnCount - 1).BackColor = Color.FromArgb(&HF1, &HF5, &HD6)
                        Next

                    End If
                Next

                ' Cuts off the unused rows left over from growing the sheet in steps of 100.
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            End With

        End If

    End Sub


    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        With sprList.Sheets(0)

            Dim plist As New List(Of cspCalculateStructure.clsCalculateStructure.hCheopDataRecord)

            ' Only ticked rows whose Tag is a record are kept. Caption and entry rows have no Tag,
            ' so they are skipped. The list may be empty when it is passed on.
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If .Cells(i, 0).Value = True Then
                    If TypeOf .Cells(i, 0).Tag Is cspCalculateStructure.clsCalculateStructure.hCheopDataRecord Then
                        plist.Add(.Cells(i, 0).Tag)
                    End If
                End If
            Next

            frmhEMRTangJe.CheopPrintByStructure(plist)

        End With

    End Sub

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick

        With sprList.Sheets(0)
            ' Acts only on left clicks in the column header when the sheet has rows.
            If e.ColumnHeader = False Or .RowCount = 0 Then Exit Sub

            If e.Button = Windows.Forms.MouseButtons.Left Then

                ' The header Tag holds the current state. Before the click, "1" means every record
                ' row is ticked, so this click clears them and resets the Tag. Any other value
                ' ticks every record row and stores "1". Clicks therefore alternate between
                ' tick-all and clear-all.
                Dim sGbn As String = Trim(.ColumnHeader.Cells(0, 0).Tag)
                If sGbn = "1" Then
                    .ColumnHeader.Cells(0, 0).Tag = ""
                Else
                    .ColumnHeader.Cells(0, 0).Tag = "1"
                End If

                For i = 0 To .RowCount - 1
                    If TypeOf .Cells(i, 0).Tag Is cspCalculateStructure.clsCalculateStructure.hCheopDataRecord Then
                        .Cells(i, 0).Value = IIf(sGbn = "1", False, True)
                    End If
                Next
            End If

        End With

    End Sub
End Class
