' Reads and writes lab result rows in ls tables, either named by the caller or built per month as
' ls plus yyyyMM. Reads use parameterized DpQuery calls and map each Ls to LsModel through
' AutoMapperConfig. Writes build SQL text with EscapeText-quoted values and run it through
' My_EXECUTE. UpdatePrevData and Replace both key on ls_laauto.
Option Explicit On
Option Strict On

Imports cspModels.Cs2002
Imports cspModCommon

#Region "LsRepository"
Public Class LsRepository
    ''' <summary>
    ''' Returns the listed columns for one ls_laauto, highest ls_auto first; lsTbl is placed into
    ''' the SQL text unchanged.
    ''' </summary>
    Friend Shared Function GetList(lsTbl As String, laAuto As Long) As List(Of LsModel)
        Dim sql As String = $"
SELECT ls_key, ls_time, ls_yscode, ls_subcode, ls_submyung, ls_chk, ls_values, ls_sampletype, ls_danwi, ls_jungsang, ls_username, ls_etc3, ls_etc5 FROM {lsTbl}
WHERE ls_laauto = @LaAuto
ORDER BY ls_auto DESC"

        Return AutoMapperConfig.MapEnumerable(Of Ls, LsModel)(DpQuery(Of Ls)(myCon, sql, New With {.laAuto = laAuto}, "cs2002").ToList).ToList
    End Function

    Friend Shared Function GetAllByDateRange(startDate As Date, endDate As Date, chart As String) As List(Of LsModel)
        ' Months whose ls table does not exist in WSREC.DBDir are skipped, so a range with no
        ' tables gives an empty list.
        Dim months = DateUtils.LoopMonthRange(startDate, endDate)
        Dim lsList = New List(Of LsModel) From {}

        For Each month As Date In months
            Dim lsTbl As String = $"ls{month:yyyyMM}"
            If TableManagement.Instance.Exists(WSREC.DBDir, lsTbl) Then
                ' Characters 21 to 28 of ls_key are compared as yyyyMMdd text, which sorts
                ' correctly because the width is fixed. Rows whose ls_etc5 is empty or NULL are
                ' left out.
                Dim sql = $"
SELECT * FROM {lsTbl}
WHERE MID(ls_key, 21, 8) >= @StartDate
AND MID(ls_key, 21, 8) <= @EndDate
AND ls_etc5 <> '' "
                ' A blank chart drops this filter; otherwise characters 6 to 13 of ls_key must
                ' equal it.
                If Not String.IsNullOrWhiteSpace(chart) Then
                    sql += $"
AND MID(ls_key, 6, 8) = @chart "
                End If

                DpQuery(Of Ls)(myCon, sql, New With {.startDate = startDate.ToString("yyyyMMdd"), .endDate = endDate.ToString("yyyyMMdd"), .chart = chart}, "cs2002"). _
                    ToList. _
                    ForEach(Sub(ls) lsList.Add(AutoMapperConfig.MapSingle(Of Ls, LsModel)(ls)))
            End If
        Next

        Return lsList
    End Function

    Friend Shared Function Exists(lsTbl As String, laAuto As Long) As Boolean
        Dim sql = $"
SELECT 1 FROM {lsTbl}
WHERE ls_laauto = @laAuto "

        Return DpQueryFirst(Of Boolean)(myCon, sql, New With {.laAuto = laAuto}, "cs2002")
    End Function

    Friend Shared Sub UpdatePrevData(lsTbl As String, id As String, laAuto As Long)
        ' Only rows still at gubun 'A' change, so rows already at 'R' keep their first delete
        ' stamp.
        Dim sql = $" 
UPDATE {lsTbl} SET 
  ls_gubun = 'R'
, ls_deletetime = DATE_FORMAT(now(),'%Y%m%d%H%i%s')
, ls_deleteuser = '{EscapeText(id)}' 
WHERE ls_laauto = {laAuto} 
AND ls_gubun = 'A' "

        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    '2020-02-06.한개단위로 처리수행.
    Friend Shared Sub Replace(lsTbl As String, laR As modEMRLab.LaRec, gubun As String)
        ' ls_auto is NULL so the table assigns it, and REPLACE removes an old row only if another
        ' unique key matches. StatCode, Sutak, Tester, blChk and Etc5 fill ls_etc1 to ls_etc5, and
        ' both delete columns start empty.
        Dim sql As String = $" 
REPLACE INTO {lsTbl}(
ls_auto, ls_laauto, ls_key, ls_dup, ls_gubun, ls_time, ls_barno, ls_yscode, ls_subcode, ls_submyung, 
ls_chk, ls_beginymd, ls_finishymd, ls_values, ls_jungsang, ls_chamgo, ls_abnormal, ls_danwi, ls_equipno, ls_equipcomputer,
ls_equiplink, ls_midcode, ls_sampletype, ls_labs, ls_linkno, ls_bartype, ls_username, ls_etc1, ls_etc2, ls_etc3,
ls_etc4, ls_etc5, ls_deletetime, ls_deleteuser 
) VALUES ( 
NULL, {laR.Auto}, '{EscapeText(laR.Key)}', {laR.Dup}, '{EscapeText(gubun)}', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{EscapeText(laR.BarNO)}', '{EscapeText(laR.ysCode)}', '{EscapeText(laR.subCode)}', '{EscapeText(laR.subMyung)}', 
'{EscapeText(laR.Chk)}', '{EscapeText(laR.Beginymd)}', '{EscapeText(laR.Finishymd)}', '{EscapeText(laR.Values)}', '{EscapeText(laR.Jungsang)}', '{EscapeText(laR.Chamgo)}', '{EscapeText(laR.abNormal)}', '{EscapeText(laR.Danwi)}', {laR.equipNO}, '{EscapeText(laR.EquipComputer)}', 
{laR.EquipLink}, '{EscapeText(laR.midCode)}', '{EscapeText(laR.SampleType)}', '{EscapeText(laR.Labs)}', '{EscapeText(laR.LinkNO)}', '{EscapeText(laR.BarType)}', '{EscapeText(laR.USERNAME)}', '{EscapeText(laR.StatCode)}', '{EscapeText(laR.Sutak)}', '{EscapeText(laR.Tester)}', 
'{EscapeText(laR.blChk)}', '{EscapeText(laR.Etc5)}', '', '' ) "

        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string before MySQL escaping, so the result can
    ''' be placed inside single quotes.
    ''' </summary>
    Private Shared Function EscapeText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function
End Class
#End Region
