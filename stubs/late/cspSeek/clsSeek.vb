' Stand-in for the maker's late-loaded module cspSeek.dll (class clsSeek): the search dialogs of the
' suite over the clinic database: patients (wj), inpatients (it), findings (so), order codes (ys,
' names from jk), and the diagnosis list of a visit (monthly table js<yyyyMM>).

Namespace cspSeek

    ''' <summary>A patient found by PatientSearch.</summary>
    Public Class PatientResult
        Public Property Chart As String = ""
        Public Property SuName As String = ""
        Public Property Yuhyung As String = ""
    End Class

    Public Class clsSeek
        Private Const WjCols As String = "wj_chart, wj_suname, wj_sex, wj_birthday, wj_hptel"

        Private Shared Function WjQuery(keyword As String) As DataTable
            Return LateDb.Query("SELECT " & WjCols & " FROM " & LateDb.Q() & "wj WHERE wj_suname LIKE @k OR wj_chart LIKE @k OR wj_hptel LIKE @k ORDER BY wj_suname, wj_chart LIMIT 500", "@k", keyword & "%")
        End Function

        Private Shared Function PickPatient(mode As String) As DataRow
            Return PickDialog.Pick("수진자 검색 (" & mode & ")", "", AddressOf WjQuery, "wj_chart", "차트번호", "wj_suname", "수진자명", "wj_sex", "성별", "wj_birthday", "생년월일", "wj_hptel", "휴대폰")
        End Function

        ''' <summary>Patient search. result: chart (8 characters), two spaces, then the name; "" when nothing was picked.</summary>
        Public Function InjukSearch(WSREC As Object, myCon As Object, mode As String, ByRef result As String) As Boolean
            LateDb.Init(myCon, WSREC)
            Dim r = PickPatient(mode)
            If r Is Nothing Then
                result = ""
                Return False
            End If
            result = LateDb.Str(r, "wj_chart").PadRight(8) & "  " & LateDb.Str(r, "wj_suname")
            Return True
        End Function

        ''' <summary>Inpatient search (admitted, not discharged). result: name padded to 8 characters, two spaces, then the chart.</summary>
        Public Function IbSearch(WSREC As Object, WKSREC As Object, myCon As Object, saup As String, mode As String, ByRef result As String) As Boolean
            LateDb.Init(myCon, WSREC)
            Dim r = PickDialog.Pick("입원환자 검색 (" & mode & ")", "",
                                    Function(k) LateDb.Query("SELECT it_chart, it_suname, it_ibymd, it_bscode FROM " & LateDb.Q() & "it WHERE (it_dc IS NULL OR it_dc <> '1') AND (it_teymd IS NULL OR it_teymd = '') " &
                                                             "AND (@s = '' OR it_saup = @s) AND (it_suname LIKE @k OR it_chart LIKE @k) ORDER BY it_suname LIMIT 500", "@s", If(saup, ""), "@k", k & "%"),
                                    "it_chart", "차트번호", "it_suname", "수진자명", "it_ibymd", "입원일", "it_bscode", "병실")
            If r Is Nothing Then
                result = ""
                Return False
            End If
            result = LateDb.Str(r, "it_suname").PadRight(8) & "  " & LateDb.Str(r, "it_chart")
            Return True
        End Function

        ''' <summary>Finding search in table so (one so_gubun). code: the chosen so_code ("" when none).</summary>
        Public Function Sosearch(WSREC As Object, myCon As Object, gubun As String, ByRef code As String) As Boolean
            LateDb.Init(myCon, WSREC)
            Dim r = PickDialog.Pick("소견 검색", "",
                                    Function(k) LateDb.Query("SELECT so_code, so_myung FROM " & LateDb.Q() & "so WHERE so_gubun = @g AND (so_code LIKE @k OR so_myung LIKE @m) ORDER BY so_code", "@g", If(gubun, ""), "@k", k & "%", "@m", "%" & k & "%"),
                                    "so_code", "코드", "so_myung", "소견")
            If r Is Nothing Then
                code = ""
                Return False
            End If
            code = LateDb.Str(r, "so_code")
            Return True
        End Function

        ''' <summary>Patient search starting with a keyword; Nothing when none was picked.</summary>
        Public Function PatientSearch(value As String) As Object
            LateDb.Init(Nothing, Nothing)
            Dim r = PickDialog.Pick("수진자 검색", If(value, ""), AddressOf WjQuery, "wj_chart", "차트번호", "wj_suname", "수진자명", "wj_sex", "성별", "wj_birthday", "생년월일", "wj_hptel", "휴대폰")
            If r Is Nothing Then Return Nothing
            Dim chart = LateDb.Str(r, "wj_chart")
            Dim last = LateDb.Query("SELECT gd_yuhyung FROM " & LateDb.Q() & "gd01 WHERE gd_chart = @c AND (gd_dc IS NULL OR gd_dc <> '1') ORDER BY gd_ymd DESC LIMIT 1", "@c", chart)
            Return New PatientResult With {.Chart = chart, .SuName = LateDb.Str(r, "wj_suname"), .Yuhyung = If(last.Rows.Count > 0, LateDb.Str(last.Rows(0), "gd_yuhyung"), "")}
        End Function

        ''' <summary>Order-code search, limited by one ys field given by its caption ("약가구분" = ys_yakgu, "코드구분" = ys_hcode). code: the chosen ys_code.</summary>
        Public Function YsSearch(WSREC As Object, myCon As Object, field As String, value As String, ByRef code As String) As Boolean
            LateDb.Init(myCon, WSREC)
            Dim col As String = ""
            Select Case Trim(If(field, ""))
                Case "약가구분" : col = "ys_yakgu"
                Case "코드구분" : col = "ys_hcode"
            End Select
            Dim ymd = Today.ToString("yyyyMMdd")
            Dim q = LateDb.Q()
            Dim r = PickDialog.Pick("코드 검색", "",
                                    Function(k) LateDb.Query("SELECT * FROM (SELECT ys_code, IFNULL((SELECT jk_kormyung FROM " & q & "jk WHERE jk_code = ys_code AND jk_ymd <= @y ORDER BY jk_ymd DESC LIMIT 1), '') AS ys_myung FROM " & q & "ys " &
                                                             "WHERE (ys_jungji IS NULL OR ys_jungji = '' OR ys_jungji > @y)" & If(col = "", "", " AND " & col & " = @v") & ") x WHERE ys_code LIKE @k OR ys_myung LIKE @m ORDER BY ys_code LIMIT 1000",
                                                             "@y", ymd, "@v", If(value, ""), "@k", k & "%", "@m", "%" & k & "%"),
                                    "ys_code", "코드", "ys_myung", "명칭")
            If r Is Nothing Then
                code = ""
                Return False
            End If
            code = LateDb.Str(r, "ys_code")
            Return True
        End Function

        ''' <summary>The diagnoses of a visit (table js of the visit's month), with the name in js_etc4 (from sk when js_etc4 is empty).</summary>
        Public Function GetDataTable_Sk(ymd As String, saup As String, chart As String, yuhyung As String, weibgu As String) As DataTable
            LateDb.Init(Nothing, Nothing)
            ymd = If(ymd, "")
            If ymd.Length < 6 Then Return New DataTable
            Dim table = "js" & ymd.Substring(0, 6)
            If Not LateDb.TableExists(table) Then Return New DataTable
            Dim q = LateDb.Q()
            Return LateDb.Query("SELECT js_skcode, js_symd, IF(IFNULL(js_etc4, '') <> '', js_etc4, IFNULL((SELECT sk_kormyung FROM " & q & "sk WHERE sk_code = REPLACE(js_skcode, '.', '') AND sk_ymd <= @y ORDER BY sk_ymd DESC LIMIT 1), '')) AS js_etc4, " &
                                "js_part, js_kwamok, js_result, js_sanghae, js_specialcode, js_dup FROM " & q & table &
                                " WHERE js_chart = @c AND js_ymd = @y AND js_saup = @s AND js_yuhyung = @u AND js_weibgu = @w ORDER BY js_dup",
                                "@c", If(chart, ""), "@y", ymd, "@s", If(saup, ""), "@u", If(yuhyung, ""), "@w", If(weibgu, ""))
        End Function
    End Class
End Namespace
