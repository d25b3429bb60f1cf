' Builds and runs the queries that list order records for one query day, then fills in their
' check, admission and discharge details. GetChDates picks the dates whose monthly ch tables
' GetGdRecords reads. For each existing table, GetGdRecords builds a filtered SELECT joining gd01,
' that table and ys from the condition-driven fragment properties, joins the per-month queries
' with UNION ALL, and groups the result per chart and yuhyung. UpdateRecordsCompleted then sets
' each record's check flags through ChRepository. Every fragment reads the same _condition and
' _ymd fixed in the constructor, and the two sign methods load stored images for a member id.
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports cspModComRecord.modComRecord
Imports cspModCommon.CommonConst
Imports cspModCommon
Imports cspModels.Cs2002

Public Class YakgukRepository
    Private ReadOnly _condition As IYakukConditions
    Private ReadOnly _ymd As String

    Private ReadOnly Property CommonFromQuery As String
        Get
            ' Shared column list for the inner per-month SELECT and the outer grouped SELECT, so a
            ' column added here must exist in the joined tables for both to work.
            Return "
ch_jgubun, gd_chart, gd_suname, gd_yuhyung, gd_sex, gd_nai, gd_time,
gd_weibgu, gd_gubun, gd_sebugubun, gd_chamgo, gd_auto, 
gd_saup, gd_jrauto, gd_username, gd_dc, gd_chk, 
gd_snchk, gd_erchk, gd_spchk, gd_techk, gd_juptime, gd_joje "
        End Get
    End Property

    Private ReadOnly Property CommonGdSaupQuery As String
        Get
            Return " AND gd_saup IN ('01', '02', '03', '04') "
        End Get
    End Property

    Private ReadOnly Property CommonDCOutQuery As String
        Get
            ' Rows with ch_dc '1' are dropped unless they also have ch_outage '3' and ch_joje '1'.
            ' Every other ch_dc value passes.
            Return " AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = '3' AND ch_joje = '1')) "
        End Get
    End Property

    Private ReadOnly Property CommonWeibguQuery As String
        Get
            ' An empty Weibgu adds no filter. Otherwise the value is bound through @Weibgu rather
            ' than written into the SQL text.
            CommonWeibguQuery = ""
            If _condition.Weibgu <> "" Then
                CommonWeibguQuery = " AND gd_weibgu = @Weibgu "
            End If
            Return CommonWeibguQuery
        End Get
    End Property

    Private ReadOnly Property HavingPickupQuery As String
        Get
            HavingPickupQuery = ""
            ' Applied after the outer GROUP BY. With pickup sending on, a group survives only if
            ' it is weibgu '2' or has at least one ch_etc3 '1' row counted in pickuped_count.
            If modCommon.WSREC.IsPickupSend Then
                HavingPickupQuery = " HAVING gd_weibgu = '2' OR pickuped_count > 0 "
            End If
            Return HavingPickupQuery
        End Get
    End Property

    Private ReadOnly Property CommonDrugQuery As String
        Get
            CommonDrugQuery = ""
            ' Unmatched values add no drug filter. Because ys is LEFT JOINed, '일반' also drops rows
            ' whose ys_etc2 is NULL, since NULL NOT IN yields no match.
            Select Case _condition.마약구분
                Case "일반"
                    CommonDrugQuery = " AND ys_etc2 NOT IN ('1', '2') "
                Case "향정"
                    CommonDrugQuery = " AND ys_etc2 = '1' "
                Case "마약"
                    CommonDrugQuery = " AND ys_etc2 = '2' "
            End Select
            Return CommonDrugQuery
        End Get
    End Property

    Private ReadOnly Property CommonJGubunQuery As String
        Get
            Dim JGubunStr As String
            ' '일반' maps to an empty code, so it filters to ch_jgubun = '' rather than removing the
            ' filter. Any other value returns no clause.
            Select Case _condition.JGubunValue
                Case "수술"
                    JGubunStr = "op"
                Case "투석"
                    JGubunStr = "di"
                Case "일반"
                    JGubunStr = ""
                Case Else
                    Return ""
            End Select
            Return String.Format("
AND ch_jgubun = '{0}'", JGubunStr)
        End Get
    End Property

    Private ReadOnly Property CommonJinchalQuery As String
        Get
            ' With an empty Jinchal the getter ends without Return and yields Nothing, which
            ' String.Format writes as empty text. The same holds for the next two fragments.
            If _condition.Jinchal <> "" Then
                Return " AND gd_jinchal = @Jinchal "
            End If
        End Get
    End Property

    Private ReadOnly Property CommonOrderdayQuery As String
        Get
            If _condition.ViewOrderday Then
                Return " AND ch_orderday = @Ymd "
            End If
        End Get
    End Property

    Private ReadOnly Property CommonOrderdayGroupByQuery As String
        Get
            If _condition.OrderdayGroup Then
                Return " GROUP BY  "
            End If
        End Get
    End Property

    Private ReadOnly Property CommonHCodeQuery As String
        Get
            ' Only the literal codes '03' and '04' are formatted into the SQL, so no other HCode
            ' value reaches the query text.
            Select Case _condition.HCode
                Case "03", "04"
                    Return String.Format(" AND LEFT(ys_hmcode, 2) = '{0}' ", _condition.HCode)
            End Select
        End Get
    End Property

    Private ReadOnly Property CommonYmdQuery As String
        Get
            ' With 조회기간3개월 the query day becomes a lower bound, so later gd_ymd values are
            ' included. Otherwise only an exact day match is used.
            If _condition.조회기간3개월 Then
                Return " AND gd_ymd >= @Ymd"
            End If
            Return " AND gd_ymd = @Ymd"
        End Get
    End Property

    Public Sub New(condition As IYakukConditions, ymd As String)
        _condition = condition
        _ymd = ymd
    End Sub

    Private Function bsbwardCount() As Integer
        Dim SQL As String
        Dim TotalRows As Integer
        SQL = " SELECT Count(*) FROM bsbase WHERE bsb_index = '1' "
        TotalRows = modCommon.DpQueryFirst(Of Integer)(modCommon.myCon, SQL, Nothing, modCommon.WSREC.DBDir)
        If TotalRows > 0 Then
            Return TotalRows
        End If
        Return 0
    End Function

    Private ReadOnly Property CommonStationHavingQuery As String
        Get
            ' Returned as a HAVING clause, which must be the last fragment appended. It can test
            ' the bscode alias from the SELECT list and keeps rows whose first three bscode
            ' characters are a ward of @Station.
            If _condition.Station <> "" Then
                Return " HAVING LEFT(bscode, 3) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @Station) "
            End If
            Return ""
        End Get
    End Property

    Private Function CommonSelectedTabQuery(checkGdDc As Boolean) As String
        CommonSelectedTabQuery = ""
        ' GetChDates passes False because its query has no gd01 join to test gd_dc against. The
        ' 'DC/감량' tab also skips gd_dc because it wants reduced rows (ch_outage > 0).
        If checkGdDc AndAlso _condition.TabPageText <> "DC/감량" Then CommonSelectedTabQuery += " AND gd_dc <> '1' "
        Select Case _condition.TabPageText
            Case "추가오더"
                CommonSelectedTabQuery += " AND (ch_addorder = '1' AND ch_dc <> '1' ) "
            Case "DC/감량"
                CommonSelectedTabQuery += " AND ch_outage > 0 "
        End Select
        Return CommonSelectedTabQuery
    End Function

#Region "UpdateRecordsCompleted"

    ''' <summary>
    ''' 약국 투여체크 및 완료체크가 되어 있는지
    ''' </summary>
    Public Sub UpdateRecordsCompleted(ByRef gdRs As List(Of gdRecord))
        Dim chRepo As New ChRepository
        For idxGd As Integer = 0 To gdRs.Count - 1
            Dim gdD = gdRs(idxGd)
            ' Empty ch date bounds fall back to the query day, so the lookup never gets a blank
            ' range.
            If gdD.chMinYmd = "" Then gdD.chMinYmd = _ymd
            If gdD.chMaxYmd = "" Then gdD.chMaxYmd = _ymd
            ' & "" turns Nothing into empty text before splitting. The comma list comes from
            ' GROUP_CONCAT, and blank entries are removed, so 'a,,b' becomes a and b.
            Dim chItm As (투여체크 As String, 완료체크 As String) = chRepo.GetYakgukCheckedAllByOrderday(gdD.Saup, gdD.Chart, gdD.Weibgu, gdD.Yuhyung, (gdD.Orderday & "").Split(","c).Where(Function(x) x <> "").ToList, gdD.chMinYmd, gdD.chMaxYmd)
            gdD.Chk = chItm.투여체크
            gdD.okChk = chItm.완료체크
            ' Writing back by index keeps the change even if gdRecord is a value type, where gdD
            ' would be a copy.
            gdRs(idxGd) = gdD
        Next
    End Sub

#End Region

    Public Function GetGdRecords(chDates As List(Of Date)) As List(Of gdRecord)
        Dim gdDList As New List(Of gdRecord)
        Dim fromQueries As New List(Of String)

        For Each chDate In chDates
            ' Each date maps to a table named 'ch' plus its yyyyMM. Months without such a table
            ' are skipped.
            Dim chTbl = "ch" & Format(chDate, "yyyyMM")
            If Not modCommon.TableExists(modCommon.WSREC.DBDir, chTbl) Then Continue For

            modCommon.TableCreate(modCommon.myCon, "support", modCommon.WSREC.DBDir, chTbl)

            Dim fromQuery As String
            ' bscode is looked up only for weibgu '1': the newest bsh row for the chart whose
            ' bsh_ymd and bsh_ibymd are on or before gd_ymd. Other rows get ''. Alias a lets the
            ' 작성일기준 subquery refer back to the outer ch row.
            fromQuery = String.Format("
SELECT gd_jinchal, ch_chk, gd_okchk, ch_orderday, gd_ymd, ch_ymd, ch_etc3,
       CASE WHEN gd_weibgu = '1' 
       THEN (SELECT bsh_bscode FROM bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd AND bsh_ibymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1)
       ELSE ''
       END bscode, {0}
FROM gd01 
INNER JOIN {1} a 
ON gd_auto = ch_gdauto AND gd_ymd = ch_ymd AND ch_gubun = '01' 
LEFT JOIN ys
ON ch_yscode = ys_code
WHERE gd_gubun = '01' ", CommonFromQuery, chTbl)

            ' 작성일기준 matches on the ch_indate prefix instead of gd_ymd. It excludes ch_outage 2
            ' rows whose ch_outage 1 partner (same gdauto, jrauto, jyauto) has ch_dc '1'. A
            ' missing partner gives NULL, and NULL <> '1' is not true, so such rows are excluded
            ' as well.
            If _condition.SearchQuery = YakgukSearchQuery.작성일기준 Then
                fromQuery += String.Format("
AND ch_indate LIKE CONCAT(@Ymd, '%')
AND (CASE WHEN ch_outage = 2 
          THEN (SELECT ch_dc FROM {0} 
                WHERE ch_gdauto = a.ch_gdauto 
                AND ch_jrauto = a.ch_jrauto 
                AND ch_jyauto = a.ch_jyauto 
                AND ch_outage = 1) 
          ELSE '0' 
          END ) <> '1' ", chTbl)
            Else
                fromQuery += String.Format("
{0}", CommonYmdQuery)
            End If

            ' The station HAVING fragment is kept last so that every AND condition comes before
            ' it.
            fromQuery += String.Format("
{0}
{1}
{2} 
{3}
{4}
{5}
{6}
{7}
{8}
{9}", CommonGdSaupQuery,
  CommonWeibguQuery,
  CommonDCOutQuery,
  CommonSelectedTabQuery(True),
  CommonJGubunQuery,
  CommonDrugQuery,
  CommonJinchalQuery,
  CommonHCodeQuery,
  CommonOrderdayQuery,
  CommonStationHavingQuery)

            fromQueries.Add(fromQuery)
        Next

        ' When no month table exists, no SQL runs and an empty list returns.
        If fromQueries.Count = 0 Then Return gdDList

        Dim SQL As String
        ' Groups by gd_chart and gd_yuhyung, plus gd_jinchal under 진료실분리 and orderday under
        ' OrderdayGroup. MIN over ch_chk and gd_okchk makes one '0' among '1' rows give '0' for
        ' the group. ORDER BY NULL skips SQL sorting because sorting happens in memory at the end.
        SQL = String.Format("
SELECT GROUP_CONCAT(DISTINCT(gd_jinchal) ORDER BY gd_time) gdjinchal, 
       MIN(ch_ymd) ch_minymd,
       MAX(ch_ymd) ch_maxymd,
       MIN(ch_chk) ch_chk,
       MIN(gd_okchk) gd_okchk,
       SUM(CASE WHEN ch_etc3 = '0'
           THEN 1
           ELSE 0
           END) not_pickuped_count, 
       SUM(CASE WHEN ch_etc3 = '1'
           THEN 1
           ELSE 0
           END) pickuped_count,
       GROUP_CONCAT(DISTINCT(gd_ymd) ORDER BY gd_ymd) gd_ymd,
       {0} orderday, 
       bscode, {1}
FROM ({2}) tbl
GROUP BY gd_chart, gd_yuhyung 
{3}
{4}
{5}
ORDER by NULL
", If(_condition.OrderdayGroup, " ch_orderday ", " GROUP_CONCAT(DISTINCT(ch_orderday)) "), CommonFromQuery,
    String.Join($"{vbCrLf}UNION ALL{vbCrLf}", fromQueries), If(_condition.진료실분리, ", gd_jinchal ", ""),
    If(_condition.OrderdayGroup, ", orderday", ""), HavingPickupQuery)


        ' Each row is read as a RecordData and a VisitRecord that the lambda pairs into a
        ' GdJoinRecord. The parameter object carries all four values any fragment may bind, used
        ' or not.
        Dim gdJRs = DpQuery(Of RecordData, VisitRecord, GdJoinRecord)(modCommon.myCon, SQL, Function(record, gd) New GdJoinRecord With {
                                                         .Record = record,
                                                         .PatientDetail = gd
                                                     }, New With {.Weibgu = _condition.Weibgu, .Jinchal = _condition.Jinchal, .Station = _condition.Station, .Ymd = _ymd},
                                                     "cs2002", "gd_chart").ToList()

        For Each gdJR In gdJRs
            Dim dbRecord = gdJR.ToGdreocrd()
            ' In 작성일기준 mode every record shows the query day as its input date.
            If _condition.SearchQuery = YakgukSearchQuery.작성일기준 Then
                dbRecord.inDate = _ymd
                dbRecord.IndateView = True
            End If
            gdDList.Add(dbRecord)
        Next

        For idxGd As Integer = 0 To gdDList.Count - 1
            Dim gdD = gdDList(idxGd)
            ' Admission and discharge states are fetched one call per record, only for weibgu '1'.
            If gdD.Weibgu = "1" Then
                Dim ibTe = ItRepository.GetIbTeState(gdD.Chart, gdD.Ymd)
                gdD.Ib = ibTe.입원
                gdD.Te = ibTe.퇴원
                gdDList(idxGd) = gdD
            End If
        Next

        ' This filter relies on Te being set in the loop above, so it must run after it.
        If _condition.ViewTewon = True Then
            gdDList = gdDList.FindAll(Function(x) x.teChk = "1" OrElse x.Te = True)
        End If

        ' Weibgu '2' lists sort by time. Others sort by spChk, teChk, bscode, then jupTime.
        If _condition.Weibgu = "2" Then
            Return gdDList.OrderBy(Function(x) x.Time).ToList()
        Else
            Return gdDList.OrderBy(Function(x) x.spChk).ThenBy(Function(x) x.teChk).ThenBy(Function(x) x.bsCode).ThenBy(Function(x) x.jupTime).ToList()
        End If

    End Function

    Public Function GetChDates(chTbl As String) As List(Of Date)
        Dim SQL As String
        ' chTbl is inserted twice: once for the outer alias a and once for the correlated outage
        ' subquery. The same DC, jgubun and tab rules as GetGdRecords apply, but the tab fragment
        ' omits the gd_dc test.
        SQL = String.Format(" 
SELECT ch_ymd FROM {0} a 
WHERE ch_gubun = '01' 
AND ch_indate LIKE CONCAT(@Ymd, '%')
AND (CASE WHEN ch_outage = 2 
     THEN (SELECT ch_dc FROM {1} 
           WHERE ch_gdauto = a.ch_gdauto 
           AND ch_jrauto = a.ch_jrauto 
           AND ch_jyauto = a.ch_jyauto 
           AND ch_outage = 1
     ) ELSE '0' END 
) <> '1'
{2}
{3}
{4}
GROUP BY ch_ymd 
ORDER BY ch_ymd", chTbl, chTbl, CommonDCOutQuery, CommonJGubunQuery, CommonSelectedTabQuery(False))
        Dim ymds = DpQuery(Of String)(myCon, SQL, New With {.Ymd = _ymd}, "cs2002").ToList()
        Dim chDates As New List(Of Date)
        Dim chDate As Date
        ' ?. turns a Nothing result into an empty list. Values that do not parse as yyyyMMdd are
        ' dropped, and chDate is simply overwritten on each parse.
        ymds?.ForEach(Sub(chYmd)
                          If Date.TryParseExact(chYmd, "yyyyMMdd", Nothing, DateTimeStyles.None, chDate) Then
                              chDates.Add(chDate)
                          End If
                      End Sub)
        Return chDates
    End Function

    Public Function DocSignReadID(Id As String) As Image
        Dim SQL As String
        Dim DS As DataTable
        Dim img As Image = Nothing
        Dim StrLog As String
        Dim Jinchal As String

        StrLog = Format(Date.Now, "yyyyMMdd")
        ' A member counts as active when user_jungji is empty or later than today's yyyyMMdd text.
        ' The fixed-width format makes the string comparison follow date order.
        SQL = String.Format(" SELECT user_jinchal FROM member WHERE user_id = '{0}' AND (user_jungji = '' OR user_jungji > '{1}') ",
                            MySqlHelper.EscapeString(If(Id, "")), StrLog)
        DS = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DS.Rows.Count <> 0 Then
            Jinchal = CStr(DS.Rows(0)("user_jinchal"))
        Else
            ' Without an active member there is no jinchal to look up, so Nothing returns.
            Return Nothing
        End If
        DS = Nothing
        ' The member's jinchal is used as the doctor code, with the same activity test on
        ' doctor_jungji. An active doctor without a stored sign also yields Nothing.
        SQL = String.Format(" SELECT doctor_sign FROM doctor WHERE doctor_code = '{0}' AND (doctor_jungji = '' OR doctor_jungji > '{1}') ",
                                   MySqlHelper.EscapeString(If(Jinchal, "")), StrLog)
        DS = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DS.Rows.Count <> 0 Then
            If Not IsDBNull(DS.Rows(0)("doctor_sign")) Then
                img = ImgLoad(DS.Rows(0)("doctor_sign"))
            End If
            Return img
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Uses the same active-member test as DocSignReadID but reads the member's own user_sign. It
    ''' returns Nothing for a missing row or a NULL sign.
    ''' </summary>
    Public Function EMRSignReadID(ID As String) As Image
        Dim SQL As String
        Dim DS As DataTable
        Dim img As Image = Nothing
        Dim StrLog As String

        StrLog = Format(Date.Now, "yyyyMMdd")
        SQL = String.Format(" SELECT user_sign from member WHERE user_id = '{0}' AND (user_jungji = '' or user_jungji > '{1}') ", MySqlHelper.EscapeString(If(ID, "")), StrLog)
        DS = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DS.Rows.Count > 0 Then
            If Not IsDBNull(DS.Rows(0)("user_sign")) Then
                img = ImgLoad(DS.Rows(0)("user_sign"))
            End If
        End If
        Return img
    End Function

End Class
