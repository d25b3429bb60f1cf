' Formats the leading digits of a jumin number for display, and looks up age and sex for a chart.
Imports miteNo.modEMRGallevel
Imports cspModCommon.modCommon

Public Class StringUtils
    Public Shared Function FormatJuminNumber(jumin As String) As String
        ' Only the first seven characters are kept: "9001011234567" becomes 9001011 and formats as
        ' "900101-1******"; non-numeric text returns "".
        jumin = Left(jumin, 7)

        If (Int64.TryParse(jumin, Nothing)) Then
            Return String.Format("{0:000000-0******}", CLng(jumin))
        Else
            Return ""
        End If
    End Function

    Public Shared Function GetAgeWithSex(chart As String) As (age As String, sex As String)
        Dim birth = wjBirthSeek(chart, "", "")
        Dim nowTime = Microsoft.VisualBasic.Now

        ' A blank birth value returns two empty strings without calling the age or sex lookups.
        If Not String.IsNullOrWhiteSpace(birth) Then
            Dim age = CStr(AgeCalculate2(CStr(nowTime), birth))
            Dim sex = sexSeek(wjJuminSeek(chart, ""))

            Return (age, sex)
        Else
            Return ("", "")
        End If
    End Function
End Class
