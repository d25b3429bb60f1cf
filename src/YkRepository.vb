' Reads and writes yk rows for a chart and a yk day through shared methods on the common
' connection. Save, GetAuto and IsExist work only with yk_gubun '3' rows. UpdateReservation
' cancels matching rows by flagging them rather than removing them. Delete logs its condition
' through CsLog, then removes every row for the chart and day whatever its gubun.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Public Class YkRepository
    ''' <summary>
    ''' Cs2002 예약 Cancel
    ''' </summary>
    Public Shared Sub UpdateReservation(chart As String, Ymd As String, Jinchal As String)

        Dim SQL As String
        ' Only rows not already cancelled are changed, so a repeat call keeps the first cancel
        ' user and time. The database stamps the time as yyyyMMddHHmmss text.
        SQL = "UPDATE  yk SET 
          yk_canceluser = @UserName, 
          yk_dc = '1', 
          yk_canceldate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'),
          yk_cancelcert = ''
          WHERE yk_chart = @Chart
          AND  yk_ykymd = @Ymd
          AND  yk_jinchal = @Jinchal
          AND  yk_dc <>  '1'  "
        DpExecute(myCon, SQL, New With {.UserName = If(USERNAME, ""), .Chart = If(chart, ""), .Ymd = If(Ymd, ""), .Jinchal = If(Jinchal, "")}, WSREC.DBDir)
    End Sub

    Public Shared Function IsExist(chart As String, ymd As String) As Boolean
        Dim SQL As String
        SQL = " SELECT 1 FROM yk
        WHERE yk_chart = @Chart
        AND yk_ykymd = @ymd
        AND yk_gubun = '3'
       "
        ' The query returns a row only when a gubun '3' entry exists for that chart and day.
        Return DpQueryFirst(Of Boolean)(myCon, SQL, New With {.chart = chart, .ymd = ymd}, "cs2002")
    End Function

    Public Shared Function GetAuto(chart As String, yuhyung As String, ykymd As String, ytime As String) As Long
        Dim SQL As String
        SQL = " SELECT yk_auto FROM yk
        WHERE yk_chart = @Chart
        AND yk_yuhyung = @Yuhyung
        AND yk_gubun = '3'
        AND yk_ykymd = @Ykymd
        AND yk_yktime = @Ytime "
        ' Matches one gubun '3' entry by chart, yuhyung, day and time, and returns its yk_auto.
        Return DpQueryFirst(Of Long)(myCon, SQL, New With {.chart = chart, .yuhyung = yuhyung, .ykymd = ykymd, .ytime = ytime}, "cs2002")
    End Function

    Public Shared Sub Save(
                           id As String, ykAuto As String, chart As String, yuhyung As String, ykymd As String,
                ytime As String, suname As String, ymd As String, dTime As String,
                jinchal As String, sayu As String)
        Dim SQL As String
        ' REPLACE INTO removes any existing row with the same primary or unique key, such as a
        ' matching yk_auto, and inserts this one. Every unlisted field is therefore reset to the
        ' fixed literals here, and suname fills both yk_suname and yk_ykname.
        SQL = " REPLACE INTO yk( 
          yk_auto, yk_gubun, yk_chart, yk_yuhyung, yk_ykymd, yk_yktime,
          yk_suname, yk_jumin, yk_dymd, yk_dtime, yk_jinchal, yk_ykname,
          yk_sayucode, yk_sayu, yk_check, yk_username, yk_sayugubun, yk_etc1,
          yk_etc2, yk_etc3, yk_dc, yk_canceldate, yk_dcdate, yk_canceluser, 
          yk_dcuser, yk_incert, yk_cancelcert, yk_dccert, yk_etc4, yk_etc5, 
          yk_etc6, yk_etc7, yk_etc8, yk_etc9, yk_etc10 
          ) VALUES(
          @YkAuto, '3', @Chart, @Yuhyung, @Ykymd, @Ytime,
          @Suname, '', @Ymd, @DTime, @Jinchal, @Ykname,
          '1', @Sayu, '0', @Id,'', '',
          '', '', '0', '', '', '',
          '', '', '', '', '', '',
          '', '', '', '', '' 
          ) "
        ' Left keeps only the first four characters of dTime, so '093015' is stored as '0930'.
        DpExecute(myCon, SQL, New With {.YkAuto = If(ykAuto, ""), .Chart = If(chart, ""), .Yuhyung = If(yuhyung, ""),
            .Ykymd = If(ykymd, ""), .Ytime = If(ytime, ""), .Suname = If(suname, ""), .Ymd = If(ymd, ""),
            .DTime = Left(dTime, 4), .Jinchal = If(jinchal, ""), .Ykname = If(suname, ""), .Sayu = If(sayu, ""),
            .Id = If(id, "")}, WSREC.DBDir)
    End Sub

    Public Shared Sub Delete(chart As String, ymd As String)
        ' The escaped condition is logged before the delete, so the log entry exists even if the
        ' DELETE then fails.
        CsLog.Save(WSREC.DBDir, "yk", SaveLogKind.DELETE, mUsrR.ID, String.Format("AND yk_chart = '{0}' AND yk_ykymd = '{1}' ", MySqlHelper.EscapeString(If(chart, "")), MySqlHelper.EscapeString(If(ymd, ""))))
        Dim SQL As String
        SQL = "DELETE FROM yk WHERE yk_chart = @Chart AND yk_ykymd = @Ymd "
        DpExecute(myCon, SQL, New With {.chart = chart, .ymd = ymd}, "cs2002")
    End Sub
End Class
