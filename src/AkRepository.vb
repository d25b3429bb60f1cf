' Updates the ak table by replacing the access number and link number on all rows that carry a
' given old access number.
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient


Public Class AkRepository

    ''' <summary>
    ''' ak테이블의 accessnumber, linknumber를 업데이트 한다.
    ''' </summary>
    ''' <param name="oldAccessNum"></param>
    ''' <param name="newAccessNum"></param>
    ''' <param name="newLinkNo"></param>
    Public Shared Sub UpdateAccessNLinkNumber(oldAccessNum As String, newAccessNum As String, newLinkNo As String)
        ' Each value is escaped and inlined; Nothing becomes an empty string, so a Nothing old
        ' number targets rows whose access number is empty.
        Dim strSql = $"
UPDATE ak SET 
  ak_accessnumber = '{MySqlHelper.EscapeString(If(newAccessNum, ""))}'
, ak_linknumber = '{MySqlHelper.EscapeString(If(newLinkNo, ""))}' 
WHERE ak_accessnumber = '{MySqlHelper.EscapeString(If(oldAccessNum, ""))}' "
        My_EXECUTE(myCon,
                   strSql, WSREC.DBDir)

    End Sub

End Class
