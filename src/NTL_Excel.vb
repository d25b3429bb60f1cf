''' <summary>
''' Loads the first worksheet of an Excel file into the spread's active sheet in the constructor.
''' Save_OutLab then turns each row after header row 0 into a record and passes it, with the
''' caller's method string, to modOutLab.TestOutLabSave one row at a time.
''' </summary>
Public Class NTL_Excel
    Private ReadOnly spread As FarPoint.Win.Spread.FpSpread
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return spread.ActiveSheet
        End Get
    End Property

    Public Sub New(spread As FarPoint.Win.Spread.FpSpread, excelFile As String)
        Me.spread = spread
        Sv.OpenExcel(excelFile, 0)
        ' Zero-based last indexes plus 1 give counts: a last data column of 14 yields 15 columns,
        ' which covers column 14 read below.
        Sv.ColumnCount = Sv.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        Sv.RowCount = Sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
    End Sub

    Public Sub Save_OutLab(uMethod As String)
        For r As Integer = 1 To Sv.RowCount - 1
            Dim wk As modOutLab.outLabRecord = GetOutLabRecord(r)
            modOutLab.TestOutLabSave(wk, uMethod, "", "", "", "", "", "", "")
        Next
    End Sub

    Private Function GetOutLabRecord(row As Integer) As modOutLab.outLabRecord
        ' Columns 4 to 6, 8 and 12 are skipped. Column 1 loses its dashes, and column 14 goes
        ' through CDate, so a non-date cell there throws.
        Return New modOutLab.outLabRecord With {
            .chAuto = Val(Sv.Cells(row, 0).Value),             '기타자료01
            .Ymd = Trim(Sv.Cells(row, 1).Value)?.Replace("-", ""), '검체채취일시
            .Suname = Trim(Sv.Cells(row, 2).Value),            '수진자명
            .Chart = Trim(Sv.Cells(row, 3).Value),             '차트번호
            .ysCode = Trim(Sv.Cells(row, 7).Value),            '검사코드
            .ysMyung = Trim(Sv.Cells(row, 9).Value),           '검사명칭
            .Values1 = Trim(Sv.Cells(row, 10).Value),          '결과 숫자+문자 통합
            .Values = Trim(Sv.Cells(row, 11).Value),           '서술형 결과
            .Jungsang = Trim(Sv.Cells(row, 13).Value),         '검사판정
            .Endymd = CDate(Sv.Cells(row, 14).Value).ToString("yyyyMMdd")
        }
    End Function

End Class
