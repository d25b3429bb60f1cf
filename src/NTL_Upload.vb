Imports FarPoint.Win.Spread
Imports cspModCommon

Public Class NTL_Upload
    Private ReadOnly slList As List(Of SendLab)
    Private ReadOnly Property Sv As SheetView
        Get
            Return FpSpread1.Sheets(0)
        End Get
    End Property

    Public Sub New(slList As List(Of SendLab))
        InitializeComponent()
        Me.slList = slList
    End Sub

    Public Sub SaveExcel(ymd As String, yoyangKiho As String)
        Dim dir = $"{Application.StartupPath}\OutLab\upload"
        ' The HHmmss suffix keeps saves for the same date and code apart unless they fall within
        ' one second.
        Dim excelFile = $"{ymd}({yoyangKiho})_{Now:HHmmss}.xls"
        Dim savePath = IO.Path.Combine(dir, excelFile)
        IO.Directory.CreateDirectory(dir)

        ' Setting the count to 0 first drops rows left from an earlier save before resizing to the
        ' list.
        Sv.Rows.Count = 0
        Sv.Rows.Count = slList.Count
        For i As Integer = 0 To slList.Count - 1
            With slList(i)
                Sv.Cells(i, Sv.Columns("기타자료01").Index).Value = .chAuto '기타자료01
                ' Val plus the 0000-00-00 pattern inserts dashes, so 12345678 becomes 1234-56-78;
                ' NTL_Excel strips them again when reading.
                Sv.Cells(i, Sv.Columns("검체채취일시").Index).Value = $"{Val(.Ymd):0000-00-00}" '검체채취일시
                Sv.Cells(i, Sv.Columns("수진자명").Index).Value = .Suname
                Sv.Cells(i, Sv.Columns("차트번호").Index).Value = .Chart
                Sv.Cells(i, Sv.Columns("성별").Index).Value = .Sex
                Sv.Cells(i, Sv.Columns("나이").Index).Value = .Nai
                Sv.Cells(i, Sv.Columns("주민번호").Index).Value = sFormat(Strings.Left(.Jumin, 7), "000000-0******")
                Sv.Cells(i, Sv.Columns("검사코드").Index).Value = .ysCode '검사코드
                Sv.Cells(i, Sv.Columns("검사명칭").Index).Value = .LabMyung '검사명칭
            End With
        Next
        FpSpread1.SaveExcel(savePath)
    End Sub
End Class
