' Writes a cj row with REPLACE INTO a yearly table named cj plus the first four characters of Ymd.
' It then copies the matching stored rows into that year's log table, tagged with 'A', the user ID
' and the machine name. Replace returns False without writing anything when the year table is
' missing, and True once both statements have run.
Imports MySql.Data.MySqlClient
Imports ConvenientLib.Utils
Imports ConvenientLib.Utils.DbUtil
Imports ConvenientLib.Utils.SqlUtil
Imports cspModels.Cs2002
Imports cspModels.Cs2002.Helper
Imports cspControls
Imports cspModCommon
Public Class CjRepository
    Private Shared Sub SaveCreateLog(mUsrR As cspVarSetup.clsVarSetup.userRecord, cj As CjModel)
        Dim cjTbl As String = $"cj{Left(cj.Ymd, 4)}"
        Dim cjLogTbl As String = $"cj{Left(cj.Ymd, 4)}log"
        ' The log insert reuses the column list read from the live table. The log table therefore
        ' needs those same columns in addition to its three log columns.
        Dim fields As String = GetFieldStr_FromTable(WSREC.DBDir, cjTbl)

        ' Copies only rows with cj_yanghan = 'Y' that match every key field of cj and are not
        ' canceled.
        Dim sSql As String = $"
INSERT INTO {cjLogTbl} (
cj_loggubun, cj_loguser, cj_logcomputer, {fields})
SELECT 
'A', '{SqlString(mUsrR.ID)}', '{SqlString(My.Computer.Name)}', {fields} 
FROM {cjTbl}  
WHERE cj_yanghan = 'Y' 
AND cj_ymd = '{SqlString(cj.Ymd)}' 
AND cj_num = '{SqlString(cj.Num)}' 
AND cj_gmgubun = '{SqlString(cj.Gmgubun)}'
AND cj_gmcode = '{SqlString(cj.Gmcode)}'
AND cj_dup = {cj.Dup}
AND cj_smcode = '{SqlString(cj.Smcode)}'
AND cj_dc <> '1' "
        My_EXECUTE(myCon, sSql, WSREC.DBDir)
    End Sub

    Public Shared Function Replace(mUsrR As cspVarSetup.clsVarSetup.userRecord, cj As CjModel) As Boolean

        Dim cjTbl As String = $"cj{Left(cj.Ymd, 4)}"
        If TableManagement.Instance.Exists(WSREC.DBDir, cjTbl) = False Then Return False

        ' cj_danwi is always written as a single space and cj_etc5 as fixed text. cj_indate is
        ' stamped by the server as yyyyMMddHHmmss.
        Dim sSql As String = $" 
REPLACE INTO {cjTbl} (
cj_ymd, cj_num, cj_gmgubun, cj_gmcode, cj_dup, cj_smcode,
cj_smmyung, cj_gubun, cj_danwigubun, cj_danwi, cj_su, cj_danga, 
cj_kumak, cj_user, cj_etc1, cj_indate, cj_etc5
) VALUES ( 
'{SqlString(cj.Ymd)}', '{SqlString(cj.Num)}', '{SqlString(cj.Gmgubun)}', '{SqlString(cj.Gmcode)}', {cj.Dup}, '{SqlString(cj.Smcode)}', 
'{SqlString(cj.Smmyung)}', '{SqlString(cj.Gubun)}', '{SqlString(cj.Danwigubun)}', ' ', {cj.Su}, {cj.Danga},  
{cj.Kumak},  '{SqlString(mUsrR.ID)}', '{SqlString(cj.Etc1)}', DATE_FORMAT(now(), '%Y%m%d%H%i%s') , '조제기록'
) "

        My_EXECUTE(myCon, sSql, WSREC.DBDir)
        ' Runs after the REPLACE so that the log copies the row that was just written.
        SaveCreateLog(mUsrR, cj)
        Return True
    End Function


End Class
