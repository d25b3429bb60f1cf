Imports Newtonsoft.Json.Linq

Partial Public Class RestApi
    ''' <summary>
    ''' Holds the three endpoint addresses used by Post for order registration, result retrieval and
    ''' result-state updates.
    ''' </summary>
    Public Class 랩지노믹스
        Private Const URL_REGISTORDER As String = "http://interface.labgenomics.com/api/RegistOrder"
        Private Const URL_GETRESULT As String = "http://interface.labgenomics.com/api/GetResult"
        Private Const URL_SETRESULT As String = "http://interface.labgenomics.com/api/SetResultState"

        ''' <summary>
        ''' Keeps the login credentials for the life of the instance. Every request below sends them
        ''' as LoginID and LoginPW.
        ''' </summary>
        Public Class Post
            Private ReadOnly id As String
            Private ReadOnly pwd As String

            ''' <summary>
            ''' The password is encrypted with CsCrypto, keyed by id &amp; "Interface", only when
            ''' both id and pwd are non-empty. Otherwise it is stored exactly as given.
            ''' </summary>
            Friend Sub New(id As String, pwd As String)
                If id <> "" AndAlso pwd <> "" Then
                    Dim ks = New cspModCommon.CsCrypto
                    pwd = ks.Encrypt(pwd, id & "Interface")
                End If

                Me.id = id
                Me.pwd = pwd
            End Sub

            ''' <summary>
            ''' Groups the rows by patient and date and posts them all in one RegistOrder request.
            ''' It returns False only when CsHttp.Post returns "err"; any other response text counts
            ''' as success.
            ''' </summary>
            Friend Function SendOrders(slList As List(Of SendLab)) As Boolean
                Dim pis = MakeJArray(GetJObjects_PatientInfos(slList))

                Dim jo = New Newtonsoft.Json.Linq.JObject
                jo.Add("LoginID", id)
                jo.Add("LoginPW", pwd)
                jo.Add("PatientInfos", pis)

                Dim payload = jo.ToString()
                Dim response = New cspModCommon.CsHttp().Post(URL_REGISTORDER, payload)
                Return If(response = "err", False, True)
            End Function
            Private Function GetJObjects_PatientInfos(slList As List(Of SendLab)) As JObject()
                ' Grouping on both Chart and Ymd means one chart with rows on two different Ymd
                ' values yields two PatientInfos objects.
                Dim llst = (From s As SendLab In slList
                            Group s By Chart = s.Chart, Ymd = s.Ymd Into data = Group).ToList()

                Dim jos = New List(Of JObject)
                For Each g In llst
                    jos.Add(GetJObject_PatientInfos(g.data.ToList()))
                Next

                Return jos.ToArray()
            End Function
            Private Function GetJObject_PatientInfos(slList As List(Of SendLab)) As JObject
                ' Group By never produces an empty group, so slList(0) exists, and all
                ' patient-level fields are taken from that first row.
                Dim first = slList(0)

                ' 검사일
                Dim gdModel = cspModCommon.GdData.GetModel("gd03", "gd_acdate", $"AND gd_auto = {first.gdAuto}")
                ' The date and time from gd03 are concatenated. Only an exact 14-character result
                ' is parsed with getDate; anything else, including Nothing (where the nullable
                ' comparison counts as false), falls back to the current time.
                Dim rdDt As String = gdModel.jupymd & gdModel.juptime
                Dim dt = "yyyy-MM-dd HH:mm:ss"
                rdDt = If(rdDt?.Length = 14, modCommon.getDate(rdDt).ToString(dt), DateTime.Now.ToString(dt))

                ' Tests
                Dim ts = MakeJArray(GetJObjects_Tests(slList))

                ' Val turns a non-numeric Nai into 0, so Age is then sent as 0.
                Dim jo = New JObject From {
                    {"OrderDate", modCommon.getDate(first.Ymd).ToString("yyyy-MM-dd")},
                    {"OrderNo", first.gdAuto.ToString()},
                    {"ChartNo", first.Chart},
                    {"PatientName", first.Suname},
                    {"PatientRegNo", first.Jumin},
                    {"Age", CInt(Val(first.Nai))},
                    {"Gender", first.Sex},
                    {"Dept", first.Kwamok},
                    {"Ward", first.ByungSil},
                    {"DoctorName", first.Doctor},
                    {"SampleDrawDate", rdDt},
                    {"Tests", ts}
                }
                Return jo
            End Function
            Private Function GetJObjects_Tests(slList As List(Of SendLab)) As JObject()
                Dim newLst = New List(Of JObject)
                For Each sl In slList
                    newLst.Add(GetJObject_Tests(sl))
                Next
                Return newLst.ToArray()
            End Function
            Private Function GetJObject_Tests(sl As SendLab) As JObject
                ' SampleNo uses the same chAuto^laAuto caret key that GetResults later splits on
                ' CompSpcNo.
                Return New JObject From {
                    {"SampleNo", $"{sl.chAuto}^{sl.laAuto}"},
                    {"TestCode", sl.ysCode},
                    {"TestName", sl.LabMyung},
                    {"SampleCode", ""},
                    {"SampleName", ""}
                }
            End Function
            ''' <summary>
            ''' Posts the date range as yyyy-MM-dd together with sendState. On "err" it returns an
            ''' empty list; otherwise it parses the PatientInfo array from the response.
            ''' </summary>
            Friend Function GetResults(beginDate As Date, endDate As Date, Optional sendState As String = "N") As List(Of modOutLab.outLabRecord)
                Dim olList = New List(Of modOutLab.outLabRecord)

                Dim jo = New Newtonsoft.Json.Linq.JObject
                jo.Add("LoginID", id)
                jo.Add("LoginPW", pwd)
                jo.Add("BeginDate", beginDate.ToString("yyyy-MM-dd"))
                jo.Add("EndDate", endDate.ToString("yyyy-MM-dd"))
                jo.Add("SendState", sendState)

                Dim payload = jo.ToString()
                Dim response = New cspModCommon.CsHttp().Post(URL_GETRESULT, payload)
                If response = "err" Then
                    Return olList
                End If

                Dim tokenList = JObject.Parse(response)
                Dim pis = tokenList.SelectToken("PatientInfo")
                ' A missing or empty PatientInfo token leaves the list empty.
                If pis IsNot Nothing AndAlso pis.Count > 0 Then
                    For Each jobj As JObject In pis
                        Dim ol = New modOutLab.outLabRecord
                        ol.labRegDate = jobj.SelectToken("LabRegDate").ToString()
                        ol.labRegNo = Val(jobj.SelectToken("LabRegNo")?.ToString())
                        ' Dashes are stripped, so a yyyy-MM-dd order date becomes yyyyMMdd, which
                        ' is the form the month lookup below expects.
                        ol.Ymd = jobj.SelectToken("CompOrderDate").ToString()?.Replace("-", "")
                        ol.gdAuto = Val(jobj.SelectToken("CompOrderNo")?.ToString())
                        ol.Chart = jobj.SelectToken("ChartNo")?.ToString()
                        ol.Suname = jobj.SelectToken("PatientName")?.ToString()
                        For Each rst As JObject In jobj.SelectToken("TestResults")
                            ol.labTestCode = rst.SelectToken("TestCode")?.ToString()
                            ' CompSpcNo carries the chAuto^laAuto key sent as SampleNo, and
                            ' splitting it restores both values.
                            Dim chKey() = Split(rst.SelectToken("CompSpcNo")?.ToString(), "^")
                            ol.chAuto = Val(modCommon.[get](Of String)(chKey, 0))
                            ol.laAuto = Val(modCommon.[get](Of String)(chKey, 1))
                            ol.ysCode = rst.SelectToken("CompTestCode")?.ToString()
                            ' The month table suffix is the first six characters of Ymd with any
                            ' non-digits dropped.
                            ol.ysMyung = ChData.GetModel($"ch{New String(Left(ol.Ymd, 6).Where(Function(ch) Char.IsDigit(ch)).ToArray())}", "ch_myung", $"AND ch_auto = {ol.chAuto}").myung
                            ' Numeric and text results are joined with a newline, and blank parts
                            ' are skipped: "5.2" with an empty text gives just "5.2". A missing
                            ' token is skipped too, because Not applied to the Nothing comparison
                            ' result tests as false.
                            Dim lstVal = New List(Of String)
                            Dim val1 = rst.SelectToken("TestResult")?.ToString()
                            If Not (val1?.Trim() = "") Then lstVal.Add(val1)
                            val1 = rst.SelectToken("TestResultText")?.ToString()
                            If Not (val1?.Trim() = "") Then lstVal.Add(val1)
                            ol.Values = Join(lstVal.ToArray(), vbNewLine)
                            ol.abNormal = rst.SelectToken("TestResultAbn")?.ToString()
                            ' TestResultAbn H or L becomes "1", and everything else becomes "0".
                            ol.abNormal = If(ol.abNormal = "H" Or ol.abNormal = "L", "1", "0")
                            ol.Jungsang = rst.SelectToken("TestReferValue")?.ToString()
                            ol.Danwi = rst.SelectToken("TestRefUnit")?.ToString()
                            ' CDate parses the lab's start and end timestamps, which are then
                            ' re-emitted as yyyyMMddHHmmss.
                            ol.JupYmd = CDate(rst.SelectToken("TestStartTime")?.ToString()).ToString("yyyyMMddHHmmss")
                            ol.Endymd = CDate(rst.SelectToken("TestEndTime")?.ToString()).ToString("yyyyMMddHHmmss")
                            ol.sendState = rst.SelectToken("SendState")?.ToString()
                            olList.Add(ol)
                        Next

                    Next
                End If

                Return olList
            End Function
            ''' <summary>
            ''' Marks every listed test with ResultState "Y" in one request. It returns False only
            ''' when the post returns "err".
            ''' </summary>
            Friend Function SetResults(olList As List(Of modOutLab.outLabRecord)) As Boolean
                Dim jo = New Newtonsoft.Json.Linq.JObject
                jo.Add("LoginID", id)
                jo.Add("LoginPW", pwd)
                jo.Add("ResultState", "Y")
                jo.Add("SetResultStateTestInfos", GetJArray_SetResultStateTestInfos(olList))

                Dim payload = jo.ToString()
                Dim response = New cspModCommon.CsHttp().Post(URL_SETRESULT, payload)
                Return If(response = "err", False, True)
            End Function
            ''' <summary>
            ''' Each record contributes key1 as LabRegDate, key2 converted with CInt as LabRegNo,
            ''' and key3 as TestCode, so the caller must have filled those keys.
            ''' </summary>
            Friend Function GetJArray_SetResultStateTestInfos(olList As List(Of modOutLab.outLabRecord)) As Newtonsoft.Json.Linq.JArray

                Dim lstJoStList As New List(Of JObject)
                For Each ol As outLabRecord In olList
                    Dim jo = New JObject
                    jo.Add("LabRegDate", ol.key1)
                    jo.Add("LabRegNo", CInt(ol.key2))
                    jo.Add("TestCode", ol.key3)
                    lstJoStList.Add(jo)
                Next

                Return MakeJArray(lstJoStList.ToArray())
            End Function
            ''' <summary>
            ''' ParamArray lets callers pass an existing JObject array directly. Elements are added
            ''' in their array order.
            ''' </summary>
            Private Function MakeJArray(ParamArray jObjArr As JObject()) As Newtonsoft.Json.Linq.JArray
                Dim jArr = New Newtonsoft.Json.Linq.JArray
                For Each jo As JObject In jObjArr
                    jArr.Add(jo)
                Next
                Return jArr
            End Function
        End Class
    End Class

End Class
