Imports Newtonsoft.Json.Linq

Partial Public Class RestApi
Partial Public Class BmlGateway

        ''' <summary>
        ''' Registers one order per SendLab in a single RegistChartOrder envelope and returns the
        ''' Boolean of that call. The whole list first goes through SendCancel, and registration
        ''' starts only after both cancel requests have finished.
        ''' </summary>
        Friend Async Function SendOrders(slList As List(Of SendLab)) As Task(Of Boolean)
            Dim api = New Api

            ' 환자별 데이터 계층화
            Dim itemList = New BmlModel.ItemList
            Await SendCancel(slList)
            For Each sl In slList
                Dim slBml = New BmlModel.LabTransTotalChartOrder
                ' The chart row comes from a monthly table named ch plus the first six characters
                ' of Ymd, so a yyyyMMdd Ymd selects chyyyyMM; its ymd feeds both the order key and
                ' the prescription date.
                Dim ptChModel = cspModCommon.ChData.GetModel($"ch{Left(sl.Ymd, 6)}", "ch_ymd, ch_saup", $"AND ch_auto = {sl.chAuto}")

                slBml.HInstitutionNo = sl.yoyangKiho ' 요양기관번호[9]
                slBml.HName = sl.hosName
                slBml.CSampleBarcodeNo = sl.BarNO
                ' The three-part key ymd^chAuto^laAuto; GetResults splits it back and reads chAuto
                ' and laAuto from positions 1 and 2.
                slBml.HPrescriptionOrderID = $"{ptChModel.ymd}^{sl.chAuto}^{sl.laAuto}"
                slBml.HPrescriptionDate = cspModCommon.modCommon.sFormat(ptChModel.ymd, "0000-00-00")
                slBml.HPatientName = sl.Suname
                slBml.HPatientSex = sl.Sex
                slBml.HPatientAge = sl.Nai
                ' Mid takes six characters starting at the third, so an eight-digit yyyyMMdd
                ' birthday becomes yyMMdd; the second part is sent empty.
                slBml.HPatientJumin01 = Mid(sl.birthDay, 3, 6)
                slBml.HPatientJumin02 = ""
                slBml.HPatientChartNo = sl.Chart
                slBml.HPatientDoctorName = sl.Doctor
                slBml.HDeptCode = ""
                slBml.HDeptName = sl.Kwamok
                slBml.HTestCode = sl.ysCode ' 원내수가코드
                slBml.HTestName = sl.LabMyung ' 원내수가명
                slBml.HSampleCode = sl.subCode ' * 원내검체코드
                ' The sample name is trimmed, passed through HLeft with 80, then trimmed again so
                ' no blank is left at the cut.
                slBml.HSampleName = cspModCommon.modCommon.HLeft(sl.subMyung.Trim(), 80).Trim() ' 원내검체명
                itemList.Orders.Add(slBml)

            Next

            Dim envlp As New BmlModel.SoapEnvelope
            envlp.Header = New BmlModel.SoapHeader With {.AuthenticationHeader = Header}
            envlp.Body = New BmlModel.SoapBody With {.RegistChartOrder = New BmlModel.RegistChartOrder With {.ItemList = itemList}}

            Return Await api.SendRegistChartOrderAsync(BaseUrl, envlp)

        End Function

        ''' <summary>
        ''' Sends two RemoveChartOrderList requests built from the same list, one keyed
        ''' chAuto^laAuto and one keyed ymd^chAuto^laAuto, the two key forms GetResults accepts.
        ''' Both start before either is awaited; True is returned once both complete, without
        ''' reading their results, and an exception from either surfaces through the Await.
        ''' </summary>
        Friend Async Function SendCancel(slList As List(Of SendLab)) As Task(Of Boolean)
            Dim api = New Api

            ' 환자별 데이터 계층화
            Dim itemList = New BmlModel.DelList
            Dim itemList2 = New BmlModel.DelList
            For Each sl In slList

                Dim laBML = New BmlModel.SendCancel
                ' Same monthly table lookup as SendOrders; only ymd is used, for the prescription
                ' date and the three-part key.
                Dim ptChModel = cspModCommon.ChData.GetModel($"ch{Left(sl.Ymd, 6)}", "ch_ymd, ch_indate", $"AND ch_auto = {sl.chAuto}")
                laBML.HInstitutionNo = sl.yoyangKiho ' 요양기관번호[9]
                laBML.HPrescriptionOrderID = $"{sl.chAuto}^{sl.laAuto}"
                laBML.HPrescriptionDate = cspModCommon.modCommon.sFormat(ptChModel.ymd, "0000-00-00")
                laBML.HTestCode = sl.ysCode ' 원내수가코드
                laBML.HSampleCode = sl.subCode ' * 원내검체코드
                itemList.Orders.Add(laBML)
                ' The second entry copies every field of the first except the order key, so the
                ' two lists differ only in key form.
                Dim laBML2 = New BmlModel.SendCancel
                laBML2.HInstitutionNo = laBML.HInstitutionNo
                laBML2.HPrescriptionOrderID = $"{ptChModel.ymd}^{sl.chAuto}^{sl.laAuto}"
                laBML2.HPrescriptionDate = laBML.HPrescriptionDate
                laBML2.HTestCode = laBML.HTestCode
                laBML2.HSampleCode = laBML.HSampleCode
                itemList2.Orders.Add(laBML2)

            Next

            Dim envlp As New BmlModel.SoapEnvelopeCancel
            envlp.Header = New BmlModel.SoapHeader With {.AuthenticationHeader = Header}
            envlp.Body = New BmlModel.SoapBodyCancel With {.RemoveChartOrderList = New BmlModel.RemoveChartOrderList With {.DelList = itemList}}

            Dim envlp2 As New BmlModel.SoapEnvelopeCancel
            envlp2.Header = New BmlModel.SoapHeader With {.AuthenticationHeader = Header}
            envlp2.Body = New BmlModel.SoapBodyCancel With {.RemoveChartOrderList = New BmlModel.RemoveChartOrderList With {.DelList = itemList2}}

            Dim t1 = api.SendRemoveChartOrderListAsync(BaseUrl, envlp)
            Dim t2 = api.SendRemoveChartOrderListAsync(BaseUrl, envlp2)

            Await Task.WhenAll(t1, t2)
            Return True

        End Function

        ''' <summary>
        ''' Fetches results for one institution and maps them to outLabRecord rows filled from the
        ''' local la table. The query window starts 14 days before beginDate, yet only rows dated on
        ''' endDate's day are kept. Returns Nothing when the service gives no rows, but an empty
        ''' list when rows come back and none match, so callers must handle both.
        ''' </summary>
        Friend Async Function GetResults(yKiho As String, beginDate As Date, endDate As Date, sendState? As Boolean) As Task(Of List(Of outLabRecord))
            Dim api = New Api

            Dim query As New BmlModel.SoapEnvelopeOrder With {
                    .Header = New BmlModel.SoapHeader With {.AuthenticationHeader = Header}
                }
            With query
                .Body = New BmlModel.SoapBodyResult With {
                    .GetListChartOrder = New BmlModel.GetListResultResponse With {
                        .Req = New BmlModel.GetListChartOrderResult With {
                            .HInstitutionNo = yKiho,
                            .StartHPrescriptionDate = beginDate.AddDays(-14).ToString("yyyy-MM-dd"),
                            .EndHPrescriptionDate = endDate.ToString("yyyy-MM-dd"),
                            .HIsDownload = sendState
                        }
                    }
                }
            End With

            Dim response = Await api.SendGetListChartOrderAsync(BaseUrl, query)

            ' A missing response, or any missing level from GetListChartResultResponse down,
            ' yields Nothing instead of an exception.
            Dim results = response?.Body.GetListChartResultResponse?.Response?.LabTransTotalChartResults?.ToList()

            If results Is Nothing OrElse results.Count <= 0 Then
                Return Nothing
            End If

            Dim olList = New List(Of outLabRecord)
            For Each olData In results
                ' Both sides are compared as yyyyMMdd, so a row from the day before endDate is
                ' skipped even though it lies inside the queried window.
                If endDate.ToString("yyyyMMdd") <> cspModCommon.modCommon.sFormat(olData.HPrescriptionDate, "yyyyMMdd") Then Continue For
                Dim ol As New outLabRecord
                ' Two parts mean chAuto^laAuto; any other count is read as ymd^chAuto^laAuto, e.g.
                ' d^12^34 gives chAuto 12 and laAuto 34. Val of a non-numeric part is 0.
                Dim splitCheck() As String = Split(olData.HPrescriptionOrderID, "^")
                If splitCheck.Length = 2 Then
                    ol.chAuto = Val(modCommon.get(splitCheck, 0))
                    ol.laAuto = Val(modCommon.get(splitCheck, 1))
                Else
                    ol.chAuto = Val(modCommon.get(splitCheck, 1))
                    ol.laAuto = Val(modCommon.get(splitCheck, 2))
                End If

                ol.Ymd = cspModCommon.modCommon.sFormat(olData.HPrescriptionDate, "yyyyMMdd")
                ol.Chart = olData.HPatientChartNo
                ol.Suname = olData.HPatientName
                ol.JupYmd = cspModCommon.modCommon.sFormat(olData.HPrescriptionDate, "yyyyMMdd")

                Dim isEmptyRes = String.IsNullOrWhiteSpace(olData.CTestResult01)
                Dim isEmptyText = String.IsNullOrWhiteSpace(olData.CTestResultText)
                ' Numeric result and result text are joined with a space when both are present,
                ' e.g. 5.2 and positive give 5.2 positive; a blank one is dropped, and both blank
                ' give an empty string.
                ol.Values =
                        If(isEmptyRes AndAlso isEmptyText,
                           "",
                           If(isEmptyRes,
                              olData.CTestResultText,
                              If(isEmptyText,
                                 olData.CTestResult01,
                                 $"{olData.CTestResult01} {olData.CTestResultText}")))
                ' Only the digits from the first six characters of Ymd are kept to name the
                ' monthly ch and la tables.
                Dim fdymd = New String(Left(ol.Ymd, 6).Where(Function(ch) Char.IsDigit(ch)).ToArray())
                Dim cModel = cspModCommon.ChData.GetModel($"ch{fdymd}", "ch_ymd", $"AND ch_auto = {ol.chAuto}")
                ' The la row must match both laAuto and chAuto and excludes rows whose la_dc is 1;
                ' it supplies dup, codes, sample name, unit and fallback range.
                Dim lModel = cspModCommon.LaData.GetModel($"la{fdymd}", "la_dup, la_yscode, la_subcode, la_submyung, la_danwi, la_jungsang", $"AND la_auto = {ol.laAuto} AND la_chauto = {ol.chAuto} AND la_dc <> '1'")
                ol.ysCode = lModel.yscode
                ol.ysMyung = olData.HTestName
                ol.Dup = lModel.dup
                ol.subCode = lModel.subcode
                ol.subMyung = lModel.submyung
                ol.Danwi = lModel.danwi
                ' The service's reference range wins; the local la_jungsang is used only when it
                ' is null or empty.
                ol.Jungsang = If(String.IsNullOrEmpty(olData.CTestResultRef), lModel.jungsang, olData.CTestResultRef)
                ' Only the flags H and L count as abnormal; any other value, blank included, gives
                ' 0.
                ol.abNormal = If(olData.CTestResultAbn = "H" OrElse olData.CTestResultAbn = "L", "1", "0")
                ' A blank end time gives an empty string; otherwise CDate parses it and the day is
                ' written as yyyyMMdd, and a value CDate can't parse throws out of the whole call.
                ' labRegDate repeats this.
                ol.Endymd = If(String.IsNullOrWhiteSpace(olData.CIsTestEndTime), "", Format(CDate(olData.CIsTestEndTime), "yyyyMMdd"))
                ol.sendState = If(olData.CIsTestEnd, "Y", "N")
                ' key3 and key4 keep the service's test code and institution number; SetResults
                ' reads them back, so its records should come from this method.
                ol.key3 = olData.HTestCode
                ol.key4 = olData.HInstitutionNo
                ol.key5 = ol.Ymd
                ol.labRegDate = If(String.IsNullOrWhiteSpace(olData.CIsTestEndTime), "", Format(CDate(olData.CIsTestEndTime), "yyyyMMdd"))
                olList.Add(ol)
            Next

            Return olList
        End Function


        ''' <summary>
        ''' Marks results as downloaded by sending the flag twice per record, under chAuto^laAuto
        ''' and under Ymd^chAuto^laAuto, mirroring SendCancel. An empty list returns False with no
        ''' request; otherwise True once both concurrent requests finish, without reading their
        ''' results.
        ''' </summary>
        Friend Async Function SetResults(olList As List(Of outLabRecord)) As Task(Of Boolean)
            If olList.Count = 0 Then
                Return False
            End If

            Dim api = New Api
            Dim itemList = New List(Of BmlModel.LabTransTotalChartSetDownload)
            Dim itemList2 = New List(Of BmlModel.LabTransTotalChartSetDownload)
            For Each ol In olList
                Dim setModel = New BmlModel.LabTransTotalChartSetDownload
                setModel.HInstitutionNo = ol.key4
                setModel.HPrescriptionOrderID = $"{ol.chAuto}^{ol.laAuto}"
                ' ol.Ymd is the yyyyMMdd day GetResults produced, reformatted with the same
                ' 0000-00-00 pattern SendOrders uses.
                setModel.HPrescriptionDate = cspModCommon.modCommon.sFormat(ol.Ymd, "0000-00-00")
                setModel.HTestCode = ol.key3 ' 고객측 원내코드
                setModel.HSampleCode = ol.subCode ' 고객측 원내 병원코드
                setModel.HIsDownload = CBool("true")
                itemList.Add(setModel)
                Dim setModel2 = New BmlModel.LabTransTotalChartSetDownload
                setModel2.HInstitutionNo = setModel.HInstitutionNo
                setModel2.HPrescriptionOrderID = $"{ol.Ymd}^{ol.chAuto}^{ol.laAuto}"
                setModel2.HPrescriptionDate = setModel.HPrescriptionDate
                setModel2.HTestCode = setModel.HTestCode
                setModel2.HSampleCode = setModel.HSampleCode
                setModel2.HIsDownload = setModel.HIsDownload
                itemList2.Add(setModel2)
            Next

            Dim envlp = New BmlModel.SoapEnvelopeDownload
            With envlp
                .Header = New BmlModel.SoapHeader With {.AuthenticationHeader = Header}
                .Body = New BmlModel.SoapBodyDownload With {.SetDownloadChartResultList = New BmlModel.SetDownloadChartResultList With {.SetDownList = itemList}}
            End With

            Dim envlp2 = New BmlModel.SoapEnvelopeDownload
            With envlp2
                .Header = New BmlModel.SoapHeader With {.AuthenticationHeader = Header}
                .Body = New BmlModel.SoapBodyDownload With {.SetDownloadChartResultList = New BmlModel.SetDownloadChartResultList With {.SetDownList = itemList2}}
            End With

            Dim t1 = api.SendSetDownloadCenterRegistListAsync(BaseUrl, envlp)
            Dim t2 = api.SendSetDownloadCenterRegistListAsync(BaseUrl, envlp2)

            Await Task.WhenAll(t1, t2)
            Return True

        End Function

    End Class

End Class
