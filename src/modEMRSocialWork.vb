' Looks up a color value for a department and code from the yscolor table.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Module modEMRSocialWork

    Function YsColorRead(ByVal Jinchal As String, ByVal ysCode As String) As String
        Dim sSql As String
        Dim Dt As DataTable

        sSql = " SELECT yc_color FROM yscolor "
        sSql += vbLf & " WHERE yc_jinchal = '" & MySqlHelper.EscapeString(If(Jinchal, "")) & "' "
        sSql += vbLf & " AND yc_code = '" & MySqlHelper.EscapeString(If(ysCode, "")) & "' "


        Dt = My_SELECT(myCon, sSql, "")
        ' Returns an empty string when there is no match; otherwise the first row's value is
        ' trimmed, with null read as empty.
        If Dt.Rows.Count = 0 Then
            YsColorRead = ""
        Else
            YsColorRead = Trim(Dt.Rows(0)("yc_color") & "")
        End If

        Dt = Nothing

    End Function

End Module
