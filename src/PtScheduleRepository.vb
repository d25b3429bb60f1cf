' Marks later, unchecked ptschedule rows as discontinued for one ioAuto and a set of iolAuto
' values, stamping the user and the time.
Imports cspModCommon

Public Class PtScheduleRepository
    Public Shared Sub UpdateDcExceededYmd(userId As String, ymd As String, ioAuto As Long, iolAuto As IEnumerable(Of Integer))
        ' iolAuto is joined into the IN list, e.g. {3, 7} becomes IN (3,7). ps_ymd is compared as
        ' text.
        Dim sql = $"
UPDATE ptschedule SET
  ps_dc = '1'
, ps_dcuser = '{EscapeText(userId)}'
, ps_dcdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s')
WHERE ps_ioauto = {ioAuto}
AND ps_iolauto IN ({String.Join(",", iolAuto)})
AND ps_ymd > '{EscapeText(ymd)}'
AND ps_chk = '0'
AND ps_dc <> '1' "
        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    Private Shared Function EscapeText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

End Class
