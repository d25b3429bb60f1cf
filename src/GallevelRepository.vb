' Loads signature images for a user ID from the member and doctor tables, turning the stored bytes
' into an Image with ImgLoad. DocSignReadID goes through the member's user_jinchal code to that
' doctor's sign. EMRSignReadID reads the member's own user_sign. Both ignore rows whose stop date
' is set and not later than today.
Imports cspModCommon
Imports cspVarSetup
Imports cspModels.Cs2002
Imports MySql.Data.MySqlClient

Public Class GallevelRepository

    Public Shared Function DocSignReadID(Id As String) As Image
        Dim ImageData As Image = Nothing
        Dim jGedrDir = ""
        Dim rs As DataTable

        ' Stop dates are compared as yyyyMMdd text, which sorts in the same order as the dates
        ' themselves; an empty stop date counts as active.
        Dim toDay = Format(Date.Now, "yyyyMMdd")

        Dim sql = $" SELECT user_jinchal FROM member WHERE user_id = '{MySqlHelper.EscapeString(If(Id, String.Empty))}' AND (user_jungji = '' OR user_jungji > '{toDay}') "
        rs = My_SELECT(myCon, sql, WSREC.DBDir)

        '담당의코드 가져오기
        If rs.Rows.Count <> 0 Then
            jGedrDir = CStr(rs.Rows(0)("user_jinchal"))
        Else
            ' Without an active member row there is no doctor code to look up.
            Return Nothing
        End If
        rs = Nothing

        '의사 도장 이미지 가져오기
        sql = $" SELECT doctor_sign FROM doctor WHERE doctor_code = '{MySqlHelper.EscapeString(If(jGedrDir, String.Empty))}' AND (doctor_jungji = '' OR doctor_jungji > '{toDay}') "
        rs = My_SELECT(myCon, sql, WSREC.DBDir)

        If rs.Rows.Count <> 0 Then
            ' A matching doctor whose sign is null still returns Nothing, because ImageData keeps
            ' its initial value.
            If IsDBNull(rs.Rows(0)("doctor_sign")) = False Then
                ImageData = ImgLoad(CType(rs.Rows(0)("doctor_sign"), Byte()))
            End If
            Return ImageData
        Else
            Return Nothing
        End If


    End Function

    Public Shared Function EMRSignReadID(ID As String) As Image
        Dim ImageData As Image = Nothing
        Dim rs As DataTable
        Dim toDay = Format(Date.Now, "yyyyMMdd")

        Dim sql = $" SELECT user_sign from member WHERE user_id = '{MySqlHelper.EscapeString(If(ID, String.Empty))}' AND (user_jungji = '' or user_jungji > '{toDay}') "
        rs = My_SELECT(myCon, sql, WSREC.DBDir)
        If rs.Rows.Count > 0 Then
            If IsDBNull(rs.Rows(0)("user_sign")) = False Then
                ImageData = ImgLoad(CType(rs.Rows(0)("user_sign"), Byte()))
            End If
        End If

        ' Nothing when the member is missing, stopped, or has no stored sign.
        Return ImageData
    End Function

End Class
