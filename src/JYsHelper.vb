' Reads every jys row whose jys_gubun matches the given value, ordered by jys_dup, and copies each
' into a JYsModel.JYs in the returned list.
Imports cspModCommon

Public Class JYsHelper
    Public Function JYsList(JGubun As String) As List(Of JYsModel.JYs)
        Dim Result As New List(Of JYsModel.JYs)

        Dim SQL As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim item As JYsModel.JYs
        ' Doubling backslashes and single quotes keeps the value inside the quoted literal, so O'K
        ' becomes O''K; appending "" turns Nothing into an empty string.
        Dim safeGubun As String = Replace(Replace(JGubun & "", "\", "\\"), "'", "''")

        SQL = $"
            SELECT * FROM jys
            WHERE jys_gubun = '{safeGubun}'
            ORDER BY jys_dup "

        dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        ' With no matching rows the list comes back empty, not Nothing.
        If dt.Rows.Count > 0 Then
            For Each dr In dt.Rows
                item = New JYsModel.JYs
                item.Gubun = JGubun
                item.Code = Trim(dr("jys_code") & "")
                item.Myung = Trim(dr("jys_myung") & "")
                item.Category = Trim(dr("jys_gu") & "")
                item.WeCode = Trim(dr("jys_wecode") & "")
                ' A null ilto, haesu or chongto makes these conversions throw.
                item.ilto = CDbl(dr("jys_ilto"))
                item.haesu = CInt(dr("jys_haesu"))
                item.Chongto = CInt(dr("jys_chongto"))
                item.Yongbup = Trim(dr("jys_yongbup") & "")
                item.Chamgo = Trim(dr("jys_chamgo") & "")

                Result.Add(item)
            Next
        End If


        Return Result
    End Function


End Class
