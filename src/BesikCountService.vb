''' <summary>
''' 영양실 > 급여 현황 보고 관련 서비스 클래스( 양식별 환자수 산출용 )
''' </summary>
Public Class BesikCountService

    ''' <summary>
    ''' 양식별 환자수 산출 에 사용될 
    ''' 사업장, 년월일, 차트번호에 해당하는 '식사', '경관식이' 리스트 가져오기
    ''' </summary>
    ''' <param name="saup">사업장</param>
    ''' <param name="symd">조회 시작년월일</param>
    ''' <param name="eymd">조회 종료년월일</param>
    ''' <param name="chart">차트번호</param>
    ''' <param name="wards">병동인자 반환을 위한 array( controller 에서 전달 받음 )</param>
    ''' <param name="sort">정렬순서</param>
    ''' <returns></returns>
    Function GetViewList(saup As String, symd As String, eymd As String, chart As String, wards As String(), sort As 영양실.Controller.ViewSort) As List(Of cspModCommon.BesikListModel)

        Dim retVal = BesikCountRepository.GetBlListUsedByBesikCount(saup, symd, eymd, chart)

        Dim bshf As New cspModCommon.BshData.Find
        bshf.SetCodeArray((From x In retVal Select chartNo = x.chart).ToArray)

        bshf.SetFromQuery("bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode")

        ' The lambda sets bscode on the fetched objects themselves and returns them.
        retVal = retVal.Select(Function(x)
                                   bshf.SetData()
                                   x.bscode = bshf.GetModel(x.chart, x.ymd).bscode
                                   Return x
                               End Function).ToList.FindAll(
                        Function(x)
                            ' Unknown codes pass through unchanged and Nothing equals "", so only
                            ' records with no current insurance row or a blank type are dropped;
                            ' this runs one query per record.
                            Return YuhyungSeek(x.chart, x.ymd) <> ""
                        End Function).ToList

        If wards IsNot Nothing AndAlso (wards.Count > 0) Then
            ' Wards are matched against the first three characters of the diet code; a Nothing or
            ' empty array keeps every ward.
            retVal = retVal.FindAll(Function(x) wards.Contains(Left(x.bscode, 3)))
        End If

        Select Case sort
            Case 영양실.Controller.ViewSort.chart
                ' LINQ ordering is stable, so records equal on all keys keep their fetch order.
                retVal = (From x In retVal
                          Order By x.chart, x.ymd, Left(x.bscode, 7)
                          Select x).ToList
            Case 영양실.Controller.ViewSort.bscode
                retVal = (From x In retVal
                          Order By x.bscode, x.ymd, x.chart
                          Select x).ToList
            ' Any other sort value orders by date first.
            Case Else
                retVal = (From x In retVal
                          Order By x.ymd, x.bscode, x.chart
                          Select x).ToList
        End Select

        Return retVal

    End Function


    ''' <summary>
    ''' 차트 환자 유형 추출하는 함수
    ''' </summary>
    ''' <param name="Chart">차트번호</param>
    ''' <param name="Ymd">기준년월일</param>
    ''' <param name="YuhyungName">유형명 반환 인자</param>
    ''' <returns>유형 코드</returns>
    Private Function YuhyungSeek(Chart As String, Ymd As String, Optional ByRef YuhyungName As String = Nothing) As String
        Dim retVal As String
        Dim strYuhyung As String = BesikCountRepository.GetYuhyung(Chart, Ymd)
        ' The name argument is only cleared here and never filled.
        YuhyungName = ""

        Select Case strYuhyung
            Case "04" : retVal = "건강보험"
            Case "05" : retVal = "의료급여"
            Case "06" : retVal = "일반"
            Case "07" : retVal = "자보"
            Case "08" : retVal = "산재"
            Case "09" : retVal = "보험100%"
            Case Else : retVal = strYuhyung
        End Select

        Return retVal

    End Function

End Class
