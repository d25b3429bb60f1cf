' Stores a cp header row with REPLACE INTO the yearly table cp plus the first four characters of
' Ymd, then copies it into that year's log table. The log copy is tagged with 'A', the user ID and
' the machine name. Replace returns False with no write when the year table is missing.
Imports ConvenientLib.Utils
Imports ConvenientLib.Utils.DbUtil
Imports ConvenientLib.Utils.SqlUtil
Imports cspModels.Cs2002
Imports cspModels.Cs2002.Helper
Imports MySql.Data.MySqlClient
Imports cspControls
Imports cspModCommon
Public Class CpRepository
    Private Shared Sub CpLogSave(mUsrR As cspVarSetup.clsVarSetup.userRecord, cp As CpModel)
        Dim cpTbl = $"cp{Left(cp.Ymd, 4)}"
        Dim cpLogTbl = $"cp{Left(cp.Ymd, 4)}log"
        Dim fields = GetFieldStr_FromTable(WSREC.DBDir, cpTbl)
        ' The column list is read from the live table. Only rows with cp_yanghan = 'Y' that match
        ' ymd, ibgubun and num are copied.
        Dim sSql = $"
INSERT INTO {cpLogTbl} (
cp_loggubun, cp_loguser, cp_logcomputer, {fields}
) 
SELECT 'A', '{SqlString(mUsrR.ID)}', '{SqlString(My.Computer.Name)}', {fields} 
FROM {cpTbl}  
WHERE cp_yanghan = 'Y' 
AND cp_ymd = '{SqlString(cp.Ymd)}'
AND cp_ibgubun = '{SqlString(cp.Ibgubun)}'
AND cp_num = '{SqlString(cp.Num)}'
AND cp_dc <> '1' "
        My_EXECUTE(myCon, sSql, WSREC.DBDir)
    End Sub

    Public Shared Function Replace(mUsrR As cspVarSetup.clsVarSetup.userRecord, cp As CpModel) As Boolean
        Dim cpTbl = $"cp{Left(cp.Ymd, 4)}"
        If TableManagement.Instance.Exists(WSREC.DBDir, cpTbl) = False Then Return False
        Dim sSql = $"
REPLACE INTO {cpTbl}(
cp_ymd, cp_ibgubun, cp_num, cp_gmgubun, cp_gmcode, cp_gmmyung, 
cp_indate
) VALUES (
'{SqlString(cp.Ymd)}', '{SqlString(cp.Ibgubun)}', '{SqlString(cp.Num)}', '{SqlString(cp.Gmgubun)}', '{SqlString(cp.Gmcode)}', '{SqlString(cp.Gmmyung)}',
DATE_FORMAT(now(), '%Y%m%d%H%i%s')
) "
        My_EXECUTE(myCon, sSql, WSREC.DBDir)
        ' The log runs after the REPLACE so it captures the stored row.
        CpLogSave(mUsrR, cp)
        Return True
    End Function
End Class
