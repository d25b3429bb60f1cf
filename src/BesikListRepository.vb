' Sets per-column flags on one besiklist row found by bl_auto. The gubun string is spliced into
' the column names to choose which group of columns is written. Both methods run a single UPDATE
' through DpExecute on the shared myCon connection.
Imports ConvenientLib.Utils.DbUtil
Imports ConvenientLib.Utils.SqlUtil
Imports miteNo.영양실.Model
Imports cspModels.Cs2002
Imports cspModels.Cs2002.Helper
Imports MySql.Data.MySqlClient
Imports cspControls
Imports cspModCommon
Public Class BesikListRepository

    Public Shared Sub OnUpdateChanged(blR As blRecord, blAuto As Double, gubun As String, tabIndex As Integer, userId As String)
        Dim sSql As String = " UPDATE besiklist SET "
        sSql += $" bl_{gubun}_chk = @Chk, "
        sSql += $" bl_{gubun}_user = @UserId, "
        sSql += $" bl_{gubun}_date = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
        ' The two etc columns are offset by tabIndex. For example, tabIndex 0 resets bl_etc1 to
        ' '0' and clears bl_etc5, while tabIndex 2 does the same to bl_etc3 and bl_etc7.
        sSql += $" bl_etc{tabIndex + 1} = '0', " '// 2017.08.21
        sSql += $" bl_etc{tabIndex + 5} = '' " '// 2017.08.21
        sSql += $" WHERE bl_auto = {blAuto} "
        DpExecute(myCon, sSql, New With {.Chk = blR.Chk, .UserId = userId})
    End Sub

    Public Shared Sub UpdateCheckedChanged(blAuto As Double, gubun As String, userId As String)
        Dim sSql As String = " UPDATE besiklist SET "
        sSql += $" bl_{gubun}_user = @UserId "
        sSql += $" WHERE bl_auto = {blAuto} "
        ' The user is filled only while it is still blank, so repeated calls keep the first user
        ' recorded.
        sSql += $" AND bl_{gubun}_user = '' "
        DpExecute(myCon, sSql, New With {.UserId = userId})
    End Sub

End Class
