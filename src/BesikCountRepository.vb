''' <summary>
''' 영양실 > 급여 현황 보고 관련 data 액세스 클래스
''' </summary>
Public Class BesikCountRepository
    ''' <summary>
    ''' 급여 현황 보고 => 영양실 급여 현황 -> 양식별 환자수 산출 에 사용되는
    ''' 사업장, 년월일, 차트번호에 해당하는 '식사', '경관식이'리스트 반환
    ''' </summary>
    ''' <param name="saup">사업장</param>
    ''' <param name="symd">조회 시작년월일</param>
    ''' <param name="eymd">조회 종료년월일</param>
    ''' <param name="chart">차트번호</param>
    ''' <returns>식사 및 경관식이 리스트</returns>
    Public Shared Function GetBlListUsedByBesikCount(saup As String, symd As String, eymd As String, Optional chart As String = Nothing) As List(Of cspModCommon.BesikListModel)

        ' Dates are compared as text, so this inclusive range holds only when symd and eymd use
        ' the stored fixed-width, year-first format.
        Dim strwhere As String = $"
AND bl_saup = '{SqlText(saup)}' 
AND bl_ymd >= '{SqlText(symd)}'
AND bl_ymd <= '{SqlText(eymd)}'"

        ' In VB a Nothing chart equals "", so either value returns every patient at the site.
        If chart <> "" Then
            strwhere &= $" 
AND bl_chart = '{SqlText(chart)}' "
        End If

        Return cspModCommon.BesikListData.GetList("*", strwhere)

    End Function

    Public Shared Function GetYuhyung(chart As String, ymd As String) As String

        Dim retVal As String = Nothing

        ' Picks the insurance row in force on ymd: started by then and not yet ended, where an
        ' empty end date means open.
        Dim strSql As String = $"
SELECT ch_yuhyung FROM ich 
WHERE ch_chart = '{SqlText(chart)}' 
AND ch_ibymd <= '{SqlText(ymd)}' 
AND ch_startymd <= '{SqlText(ymd)}' 
AND ( ch_endymd = '' OR ch_endymd >= '{SqlText(ymd)}' ) 
AND ch_jabo < '1' "

        Dim dt As DataTable = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, strSql, cspModCommon.modCommon.WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            ' Appending "" turns DBNull into an empty string; with no matching row the result
            ' stays Nothing.
            retVal = Trim(dt.Rows(0).Item("ch_yuhyung") & "")
        End If

        dt.Dispose()

        Return retVal

    End Function

    ''' <summary>
    ''' SQL 문자열 리터럴에 넣을 값의 특수문자 처리
    ''' </summary>
    ''' <param name="value">원본 값</param>
    ''' <returns>처리된 값</returns>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        ' MySQL reads a backslash inside quotes as an escape by default, so backslashes are
        ' doubled as well as single quotes.
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function


End Class
