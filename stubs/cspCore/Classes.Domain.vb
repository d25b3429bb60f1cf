' Stands in for the maker's shared library cspModCommon: the hospital-domain helper classes
' (inpatient stays and beds, record closing, patient info, doctor signs, acting records ...).
' Written from the callers in src/.
Imports System.Text
Imports cspVarSetup

Namespace cspModCommon

    ''' <summary>Inpatient stays (table it) and beds (table bsh).</summary>
    Public NotInheritable Class CodeUtility

        ''' <summary>One inpatient stay.</summary>
        Public Class Itch
            Public Property chart As String = ""
            Public Property ibYmd As String = ""
            Public Property teYmd As String = ""
            Public Property fymd As String = ""
            ''' <summary>The first day of the stay (the same as ibYmd).</summary>
            Public Property startYmd As String
                Get
                    Return ibYmd
                End Get
                Set(value As String)
                    ibYmd = value
                End Set
            End Property
            Public Property yuhyung As String = ""
            Public Property birthDay As String = ""
            Public Property bsCode As String = ""
            Public Property jinchal As String = ""
            Public Property saup As String = ""
            Public Property gubun As String = ""
            Public Property auto As Long
        End Class

        Private Shared Function StayWhere(chart As String, ymd As String) As String
            Dim d = SqlStr(Left(NumFormat(ymd), 8))
            Return $"AND it_chart = '{SqlStr(chart)}' AND it_ibymd <= '{d}' AND (it_teymd = '' OR it_teymd IS NULL OR it_teymd >= '{d}') ORDER BY it_ibymd DESC"
        End Function

        Private Shared Function ToItch(m As ItModel) As Itch
            Return New Itch With {.chart = m.chart, .ibYmd = m.ibymd, .teYmd = m.teymd, .fymd = m.fymd, .yuhyung = "",
                                  .bsCode = m.bscode, .jinchal = m.jinchal, .saup = m.saup, .gubun = m.gubun, .auto = m.auto, .birthDay = ""}
        End Function

        ''' <summary>The stay of patient <paramref name="chart"/> that covers <paramref name="ymd"/> (an empty Itch when none).</summary>
        Public Shared Function GetIbwonData(chart As String, ymd As String, Optional columns As String = "*") As Itch
            Dim cols = If(String.IsNullOrWhiteSpace(columns) OrElse columns.Trim() = "*", "*", columns & ", it_chart")
            Return ToItch(TableFirst(Of ItModel)("it", cols, StayWhere(chart, ymd)))
        End Function

        ''' <summary>Every stay of <paramref name="chart"/> that covers <paramref name="ymd"/>.</summary>
        Public Shared Function GetIbwonList(ymd As String, chart As String, Optional columns As String = "*") As List(Of Itch)
            Dim cols = If(String.IsNullOrWhiteSpace(columns) OrElse columns.Trim() = "*", "*", columns & ", it_chart")
            Return TableRows(Of ItModel)("it", cols, StayWhere(chart, ymd)).Select(AddressOf ToItch).ToList()
        End Function

        ''' <summary>True when <paramref name="chart"/> is an inpatient on <paramref name="ymd"/>; the stay's dates go to
        ''' <paramref name="ibYmd"/>/<paramref name="teYmd"/>.</summary>
        Public Shared Function IbwonExists(chart As String, ymd As String, Optional ByRef ibYmd As String = "", Optional ByRef teYmd As String = "") As Boolean
            Dim it = GetIbwonData(chart, ymd, "it_ibymd, it_teymd")
            ibYmd = it.ibYmd
            teYmd = it.teYmd
            Return it.ibYmd <> ""
        End Function

        ''' <summary>The first and last day of the stay of <paramref name="chart"/> on <paramref name="ymd"/>.</summary>
        Public Shared Function GetSEymd(chart As String, ymd As String, Optional unused As String = "") As Itch
            Return GetIbwonData(chart, ymd, "it_ibymd, it_teymd, it_fymd")
        End Function

        ''' <summary>Column <paramref name="column"/> of the bed row (bsh) of <paramref name="chart"/> valid on <paramref name="ymd"/>.</summary>
        Public Shared Function getBshData(chart As String, ymd As String, column As String, Optional unused As String = "") As String
            Dim d = SqlStr(Left(NumFormat(ymd), 8))
            Dim dt = My_SELECT(myCon, $"SELECT {column} FROM bsh WHERE bsh_chart = '{SqlStr(chart)}' AND bsh_ymd <= '{d}' ORDER BY bsh_ymd DESC LIMIT 1", WSREC.DBDir)
            Return If(dt.Rows.Count = 0, "", TrimStr(dt.Rows(0)(0)))
        End Function

        ''' <summary>The bed code of <paramref name="chart"/> on <paramref name="ymd"/> (bed history, else the stay).</summary>
        Public Shared Function GetBsCode(chart As String, ymd As String, Optional unused As String = "") As String
            Dim b = getBshData(chart, ymd, "bsh_bscode")
            If b <> "" Then Return b
            Return GetIbwonData(chart, ymd, "it_bscode").bsCode
        End Function

        ''' <summary>A bed code for display: ward-room.</summary>
        Public Shared Function GetBsCodeStr(bsCode As Object) As String
            Dim ward = Bstrim(bsCode, 0), room = Bstrim(bsCode, 1)
            Return If(room = "", ward, ward & "-" & room)
        End Function

        ''' <summary>A bed code for display as the lists show it (ward-room).</summary>
        Public Shared Function GetBsCodeStr_Setting(bsCode As Object) As String
            Return GetBsCodeStr(bsCode)
        End Function

        ''' <summary>The wards of nursing station <paramref name="station"/> (table bsbase, index 2).</summary>
        Public Shared Function getWards(station As String) As List(Of String)
            Return SelectP("SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @p0 ORDER BY bsb_ward", WSREC.DBDir, If(station, "")).
                Rows.Cast(Of DataRow)().Select(Function(r) TrimStr(r(0))).ToList()
        End Function
    End Class

    ''' <summary>Closing of records (table pstatus): a closed chart/day may not be changed.</summary>
    Public NotInheritable Class PStatusData

        Private Shared Function ClosedRow(saup As String, chart As String, weibgu As String, ymd As String) As DataRow
            Dim dt = SelectP("SELECT pst_status, pst_user, pst_date FROM pstatus WHERE pst_saup = @p0 AND pst_chart = @p1 AND pst_weibgu = @p2 " &
                             "AND pst_ymd = @p3 AND pst_status <> '' AND pst_status <> '0' LIMIT 1", WSREC.DBDir,
                             If(saup, ""), If(chart, ""), If(weibgu, ""), Left(NumFormat(If(ymd, "")), 8))
            Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
        End Function

        Private Shared Function StatusText(r As DataRow) As String
            Dim s = TrimStr(r("pst_status"))
            Return If(s = "2", "청구 마감된 기록입니다.", "작성 완료된 기록입니다.") & $" ({TrimStr(r("pst_user"))} {sFormat(Left(TrimStr(r("pst_date")), 8), "0000-00-00")})"
        End Function

        ''' <summary>(True, why) when the record of the chart/day is closed; (False, "") when it may be changed.</summary>
        Public Shared Function Checking(usr As clsVarSetup.userRecord, saup As String, chart As String, weibgu As String, ymd As String) As Tuple(Of Boolean, String)
            Try
                Dim r = ClosedRow(saup, chart, weibgu, ymd)
                If r Is Nothing Then Return Tuple.Create(False, "")
                Return Tuple.Create(True, StatusText(r))
            Catch ex As Exception
                ErrLog2("PStatusData.Checking: " & ex.Message)
                Return Tuple.Create(False, "")
            End Try
        End Function

        ''' <summary>Why the record may not be changed ("" when it may); an inpatient record is checked on its admission day.</summary>
        Public Shared Function GetCheckMsg(usr As clsVarSetup.userRecord, saup As String, chart As String, weibgu As String, ymd As String, Optional ibYmd As String = "") As String
            Dim d = If(weibgu = "1" AndAlso Not String.IsNullOrEmpty(ibYmd), ibYmd, ymd)
            Return Checking(usr, saup, chart, weibgu, d).Item2
        End Function

        ''' <summary>Like GetCheckMsg, and shows the reason when there is one.</summary>
        Public Shared Function ShowCheckMsg(usr As clsVarSetup.userRecord, saup As String, chart As String, weibgu As String, ymd As String) As String
            Dim m = GetCheckMsg(usr, saup, chart, weibgu, ymd)
            If m <> "" Then Msg(m & vbCrLf & "수정할 수 없습니다.", MessageBoxButtons.OK, 2, "")
            Return m
        End Function

        ''' <summary>The closed records of a date range, read once for a list.</summary>
        Public Class Complete
            Private ReadOnly _closed As New HashSet(Of String)

            Public Sub New(usr As clsVarSetup.userRecord, symd As String, Optional eymd As String = Nothing)
                Try
                    Dim e = If(eymd, symd)
                    For Each r As DataRow In SelectP("SELECT pst_saup, pst_chart, pst_ymd FROM pstatus WHERE pst_ymd BETWEEN @p0 AND @p1 " &
                                                     "AND pst_status <> '' AND pst_status <> '0'", WSREC.DBDir, If(symd, ""), If(e, "")).Rows
                        _closed.Add($"{TrimStr(r(0))}|{TrimStr(r(1))}|{TrimStr(r(2))}")
                    Next
                Catch ex As Exception
                    ErrLog2("PStatusData.Complete: " & ex.Message)
                End Try
            End Sub

            Public Function IsComplete(chart As String, ymd As String, saup As String) As Boolean
                Return _closed.Contains($"{saup}|{chart}|{Left(NumFormat(If(ymd, "")), 8)}")
            End Function
        End Class
    End Class

    ''' <summary>Patient information of a visit.</summary>
    Public NotInheritable Class clsWj
        Public Structure WjStruct
            Public saup As String
            Public suName As String
            Public yuhyung As String
            Public jinchal As String
            Public sex As String
            Public age As String
            Public weibgu As String
        End Structure

        ''' <summary>Name, sex and age (patient table) and the 사업장, type, doctor and in/out of the visit of <paramref name="ymd"/>
        ''' (the latest visit up to that day in gd01).</summary>
        Public Shared Function GetChartInfoModel(chart As String, ymd As String) As WjStruct
            Dim r As New WjStruct With {.saup = "", .suName = "", .yuhyung = "", .jinchal = "", .sex = "", .age = "", .weibgu = ""}
            Try
                Dim wj = WjData.GetModel(chart, "wj_suname, wj_sex, wj_birthday")
                r.suName = wj.suname : r.sex = wj.sex
                r.age = AgeCalculate2(ymd, wj.birthday).ToString()
                Dim gd = GdData.GetModel("gd01", "gd_saup, gd_yuhyung, gd_jinchal, gd_weibgu", $"AND gd_chart = '{SqlStr(chart)}' AND gd_ymd <= '{SqlStr(ymd)}' ORDER BY gd_ymd DESC")
                r.saup = gd.saup : r.yuhyung = gd.yuhyung : r.jinchal = gd.jinchal : r.weibgu = gd.weibgu
            Catch ex As Exception
                ErrLog2("clsWj.GetChartInfoModel: " & ex.Message)
            End Try
            Return r
        End Function
    End Class

    ''' <summary>Base codes (table cc grouping) and doctors' data.</summary>
    Public NotInheritable Class clsKicho
        ''' <summary>The name of a group level of the cc code tree: level 0 = bunryu, 1 = etc2 under it, 2 = etc3 under both.</summary>
        Public Shared Function getGroupBaseName(gubun As String, level As Integer, code As String, parent1 As String, parent2 As String, Optional unused As String = "") As String
            Try
                Dim dt As DataTable
                Select Case level
                    Case 0
                        dt = SelectP("SELECT cc_myung FROM cc WHERE cc_gubun = @p0 AND cc_bunryu = @p1 AND cc_code = '00' LIMIT 1", WSREC.DBDir, gubun, If(code, ""))
                    Case 1
                        dt = SelectP("SELECT cc_myung FROM cc WHERE cc_gubun = @p0 AND cc_bunryu = @p1 AND cc_etc2 = @p2 AND cc_code = '00' LIMIT 1", WSREC.DBDir, gubun, If(parent1, ""), If(code, ""))
                    Case Else
                        dt = SelectP("SELECT cc_myung FROM cc WHERE cc_gubun = @p0 AND cc_bunryu = @p1 AND cc_etc2 = @p2 AND cc_etc3 = @p3 AND cc_code = '00' LIMIT 1", WSREC.DBDir, gubun, If(parent1, ""), If(parent2, ""), If(code, ""))
                End Select
                Return If(dt.Rows.Count = 0, If(code, ""), TrimStr(dt.Rows(0)(0)))
            Catch ex As Exception
                ErrLog2("clsKicho.getGroupBaseName: " & ex.Message)
                Return If(code, "")
            End Try
        End Function

        ''' <summary>The sign image of doctor <paramref name="jinchal"/> valid on <paramref name="ymd"/>.</summary>
        Public Shared Function getDoctorSign(jinchal As String, ymd As String) As Image
            Dim dt = SelectP("SELECT doctor_sign FROM doctor WHERE doctor_code = @p0 AND doctor_ymd <= @p1 ORDER BY doctor_ymd DESC LIMIT 1", WSREC.DBDir, If(jinchal, ""), If(ymd, ""))
            Return If(dt.Rows.Count = 0, Nothing, ImgLoad(dt.Rows(0)(0)))
        End Function

        ''' <summary>The doctor row (the columns named) of doctor <paramref name="jinchal"/> valid on <paramref name="ymd"/>.</summary>
        Public Shared Function GetDoctorInfo(jinchal As String, ymd As String, ParamArray columns As String()) As DoctorModel
            Dim cols = If(columns Is Nothing OrElse columns.Length = 0, "*", String.Join(", ", columns))
            Return DoctorData.GetModel(cols, DoctorData.GetWhereSql_InDoctor(ymd, jinchal))
        End Function
    End Class

    ''' <summary>Medical information sent to the drug-information service.</summary>
    Namespace Models
        ''' <summary>One drug of an order.</summary>
        Public Class DrugOrder
            Public Property Code As String = ""
            Public Property Name As String = ""
            Public Property Dose As String = ""
            Public Property Count As String = ""
            Public Property Days As String = ""
            Public Property Usage As String = ""
        End Class

        ''' <summary>A patient and his drugs, as the query string of the drug-information page.</summary>
        Public Class CsMediInfo
            Public Property Key As String = ""
            Public Property YKiho As String = ""
            Public Property Chart As String = ""
            Public Property Suname As String = ""
            Public Property Birthday As String = ""
            Public Property Age As String = ""
            Public Property Sex As String = ""
            Public Property Department As String = ""
            Public Property DoctorName As String = ""
            Public Property HospitalName As String = ""
            Public Property Ward As String = ""
            Public Property OrderDate As String = ""
            Public Property Orders As List(Of DrugOrder) = New List(Of DrugOrder)

            ''' <summary>name=value pairs joined by &amp;, values URL-encoded; Orders as JSON.</summary>
            Public ReadOnly Property ToUrlEncodedString As String
                Get
                    Dim pairs As New List(Of String)
                    For Each p In Me.GetType().GetProperties()
                        If p.Name = "ToUrlEncodedString" Then Continue For
                        Dim v = p.GetValue(Me, Nothing)
                        Dim s = If(TypeOf v Is String OrElse v Is Nothing, If(CStr(v), ""), Newtonsoft.Json.JsonConvert.SerializeObject(v))
                        pairs.Add(Uri.EscapeDataString(p.Name) & "=" & Uri.EscapeDataString(s))
                    Next
                    Return String.Join("&", pairs)
                End Get
            End Property
        End Class
    End Namespace

End Namespace
