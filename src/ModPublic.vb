''' <summary>
''' Computes GetDanga in two steps: jyGuSeek resolves an item value from the visit fields and
''' ysCode, then codeDangaSeek uses that value with saup, ymd, yuhyung and ysCode to return the
''' Double.
''' </summary>
Public Module ModPublic
    ''' <summary>
    ''' 처방화면에서만 변환
    ''' </summary>
    Public Function GetDanga(saup As String, ymd As String, chart As String,
                             yuhyung As String, jinchal As String,
                             weibgu As String, ysCode As String) As Double
        Dim icHangmog As String = jyGuSeek(saup, ymd, 0, ysCode,
                                           chart, yuhyung, jinchal, weibgu, False)
        Return codeDangaSeek(saup, ymd, yuhyung, ysCode, icHangmog, False)
    End Function
End Module
