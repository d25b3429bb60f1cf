' Records a new io_lymd on one instrorder row. It also stamps the server time as yyyyMMddHHmmss in
' io_update and the acting user in io_upuser.
Imports cspModels.Cs2002
Imports cspModCommon
Imports MySql.Data.MySqlClient

Public Class InstrOrderRepository
    Friend Shared Sub UpdateLymd(userId As String, lymd As String, ioAuto As Integer)
        Dim sql As String =
            $" 
UPDATE instrorder SET 
  io_lymd = '{MySqlHelper.EscapeString(If(lymd, String.Empty))}' 
, io_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s')
, io_upuser = '{MySqlHelper.EscapeString(If(userId, String.Empty))}' 
WHERE io_auto = {ioAuto}; "

        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub
End Class
