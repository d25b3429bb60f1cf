' Checks, re-flags and writes outlablist rows, taking every value from a SendLab. DataExists
' queries only for a single yoyangKiho value. The other methods build SQL text with escaped values
' and run it through My_EXECUTE.
Imports System.Data.SqlClient
Imports cspModCommon

Public Class OutLabListRepository
    Public Shared Function DataExists(yoyangKiho As String, sl As SendLab)
        '보험번호로 진단을 하는것은 좋지 않으나,
        '일단 네트워크팀에 문의결과 해당 병원(12364665)번호를 확인후.
        '병원전용업로드로 사용할 전용DB Instance라 한다.
        If yoyangKiho <> "12364665" Then Return False

        ' A match needs all five values: date, chAuto, laAuto, barcode number and test code.
        Dim sql = "
SELECT 1 FROM outlablist 
WHERE ol_date = @Ymd
AND ol_no = @ChAuto
AND ol_lano = @LaAuto
AND ol_acptno = @BarNO
AND ol_testcd = @YsCode "

        Return DpQueryFirst(Of Boolean)(myCon, sql, New With {.Ymd = sl.Ymd, .chAuto = sl.chAuto, .laAuto = sl.laAuto, .BarNO = sl.BarNO, .ysCode = sl.ysCode}, "cs2002")
    End Function

    Public Shared Sub UpdateCancelValueTo0(sl As SendLab)
        ' Matches on date, chAuto, barcode number and test code but not laAuto, so it can reach
        ' more rows than DataExists checks.
        Dim sql = $"
UPDATE outlablist SET 
  ol_cancel = '0' 
WHERE ol_date = '{EscapeText(sl.Ymd)}' 
AND ol_no = {sl.chAuto}
AND ol_acptno = '{EscapeText(sl.BarNO)}' 
AND ol_testcd = '{EscapeText(sl.ysCode)}' "

        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    Public Shared Sub Replace(sl As SendLab)
        ' ol_etc holds the date text followed directly by chAuto, and ol_indate holds a 14-digit
        ' timestamp.
        Dim sql As String = $"
REPLACE INTO outlablist(
  ol_date, ol_no, ol_lano, ol_acptno, ol_name, ol_jumin, ol_sex, 
  ol_age, ol_chart, ol_department, ol_doctor, ol_etc, ol_indate, 
  ol_testcd, ol_subcd, ol_testname, ol_tel, update_check 
) VALUES ( 
'{EscapeText(sl.Ymd)}', {sl.chAuto}, '{EscapeText(sl.laAuto)}', '{EscapeText(sl.BarNO)}', '{EscapeText(sl.Suname)}', '{EscapeText(sl.Jumin)}', '{EscapeText(sl.Sex)}', 
'{EscapeText(sl.Nai)}', '{EscapeText(sl.Chart)}', '{EscapeText(sl.Kwamok)}', '{EscapeText(sl.Doctor)}', '{EscapeText(sl.Ymd)}{EscapeText(sl.chAuto)}', 
DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{EscapeText(sl.ysCode)}', '{EscapeText(sl.subCode)}', '{EscapeText(sl.LabMyung)}', '{EscapeText(sl.Tel)}', '1' ) "

        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    Private Shared Function EscapeText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function
End Class
