' Writes one jd row for a patient visit from the given fields, escaping each one and treating null
' as empty text.
Imports cspModCommon
Imports cspModels.Cs2002
Imports MySql.Data.MySqlClient

Public Class JdRepository

    Public Shared Sub Save(id As String, chart As String, yuhyung As String, suname As String, jinchal As String, ymd As String, saup As String, sayu As String, sex As String, nai As String, dtime As String)
        ' REPLACE INTO removes any existing row that collides on a primary or unique key and then
        ' inserts, so saving the same key again overwrites the row instead of failing. ymd fills
        ' both jd_ymd and jd_chymd. jd_check is fixed to '1' and jd_boryu to '0', while jd_jumin
        ' and the trailing extra columns are stored empty.
        Dim sql As String =
            $" REPLACE INTO jd( 
          jd_ymd, jd_time, jd_chart, jd_jinchal, jd_saup, jd_check, 
          jd_suname, jd_jumin, jd_sex, jd_nai, jd_boryu, jd_yuhyung, 
          jd_chymd, jd_sayu, jd_username, jd_er, jd_chojae, jd_gongsang, 
          jd_yewe, jd_etc1, jd_etc2, jd_etc3  
          ) VALUES (
            '{MySqlHelper.EscapeString(If(ymd, String.Empty))}', '{MySqlHelper.EscapeString(If(dtime, String.Empty))}', '{MySqlHelper.EscapeString(If(chart, String.Empty))}', '{MySqlHelper.EscapeString(If(jinchal, String.Empty))}', '{MySqlHelper.EscapeString(If(saup, String.Empty))}', '1',
            '{MySqlHelper.EscapeString(If(suname, String.Empty))}', '', '{MySqlHelper.EscapeString(If(sex, String.Empty))}', '{MySqlHelper.EscapeString(If(nai, String.Empty))}', '0', '{MySqlHelper.EscapeString(If(yuhyung, String.Empty))}',
            '{MySqlHelper.EscapeString(If(ymd, String.Empty))}', '{MySqlHelper.EscapeString(If(sayu, String.Empty))}', '{MySqlHelper.EscapeString(If(id, String.Empty))}', '', '', '', 
             '', '', '', '' 
          ) "

        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

End Class
