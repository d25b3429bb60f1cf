' Reads and updates blwait rows through the Dp helpers on myCon against the WSREC.DBDir database,
' matching on bw_gdauto, bw_key or both. The three Exists overloads select the constant 1 and read
' the first value as a Boolean, so a matching row gives True.
Imports ConvenientLib.Utils.DbUtil
Imports ConvenientLib.Utils.SqlUtil
Imports cspModels.Cs2002
Imports cspModels.Cs2002.Helper
Imports cspControls
Imports cspModCommon
Public Class BlWaitRepository
    Public Shared Function Exists(laKey as String) As Boolean
        Const sSql = "
SELECT 1 FROM blwait
 WHERE bw_key = @LaKey  
"
        Dim parameters = New With {.LaKey = laKey}
        Return DpQueryFirst(Of Boolean )(myCon, sSql, parameters, WSREC.DBDir)
    End Function

    Public Shared Function Exists(gdauto as Long) As Boolean
        Const sSql = "
SELECT 1 FROM blwait
 WHERE bw_gdauto = @Gdauto  
"
        Dim parameters = New With {.Gdauto = gdauto}
        Return DpQueryFirst(Of Boolean )(myCon, sSql, parameters, WSREC.DBDir)
    End Function

    Public Shared Function Exists(gdauto as Long, laKey as String) As Boolean
        Const sSql = "
SELECT 1 FROM blwait
 WHERE bw_gdauto = @Gdauto
AND bw_key = @LaKey  
"
        Dim parameters = New With {.Gdauto = gdauto, .LaKey = laKey}
        Return DpQueryFirst(Of Boolean )(myCon, sSql, parameters, WSREC.DBDir)
    End Function

    Public Shared Function FindByGdAuto(gdauto as Long) As Blwait
        Const sSql = "
SELECT * FROM blwait
 WHERE bw_gdauto = @Gdauto  
"
        Dim parameters = New With {.Gdauto = gdauto}
        ' Returns only the first row for this gdauto, with no ORDER BY deciding which. Find below
        ' returns every row for the same condition.
        Return DpQueryFirst(Of Blwait )(myCon, sSql, parameters, WSREC.DBDir)
    End Function

    Public Shared Function Find(gdauto as Long) As List(Of Blwait)
        Const sSql = "
SELECT * FROM blwait
 WHERE bw_gdauto = @Gdauto  
"
        Dim parameters = New With {.Gdauto = gdauto}
        Return DpQuery(Of Blwait )(myCon, sSql, parameters, WSREC.DBDir)
    End Function

    Public Shared Sub Update(gdAuto As Long, blYmd As String, blTime As String,
             laKey As String, bartype As String)
        Dim sSql = "UPDATE blwait SET 
            bw_beginymd = @BlYmd,
            bw_begintime = @BlTime,
            bw_username = @UserName
            WHERE bw_gdAuto = @GdAuto
            AND bw_key like @LaKey
            AND bw_bartype = @Bartype"
        ' A % is appended to the key for the LIKE match, so laKey "AB" also updates rows keyed
        ' "AB1" or "ABX". bw_username is taken from LUsrR.ID rather than from an argument.
        Dim parameters = New With {.GdAuto = gdAuto, .BlYmd = blYmd, .BlTime = blTime, .LaKey = laKey + "%", .Bartype = bartype, .UserName = LUsrR.ID}
        DpExecute(myCon, sSql, parameters, WSREC.DBDir)
    End Sub

End Class
