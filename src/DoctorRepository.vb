''' <summary>
''' Doctors (consultation rooms) of the doctor table as valid on a day: registered on or before the
''' day and not stopped before it.
''' </summary>
Public Class DoctorRepository

    Private Class DoctorRow
        Public Property doctor_code As String
        Public Property doctor_myung As String
        Public Property doctor_saup As String
    End Class

    Private Const ValidOnDay As String =
        " doctor_ymd <= @ymd AND (doctor_jungji = '' OR doctor_jungji IS NULL OR doctor_jungji >= @ymd) "

    Private Shared Function Doctors(where As String, param As Object) As List(Of DoctorRow)
        Return cspModCommon.modCommon.DpQuery(Of DoctorRow)(cspModCommon.modCommon.myCon,
            "SELECT doctor_code, doctor_myung, doctor_saup FROM doctor WHERE " & ValidOnDay & where & " ORDER BY doctor_code, doctor_ymd DESC",
            param, cspModCommon.modCommon.WSREC.DBDir).ToList()
    End Function

    ''' <summary>The name of doctor code on ymd, or "" when there is none.</summary>
    Public Shared Function GetDoctorMyung(ymd As String, code As String) As String
        Dim list = Doctors(" AND doctor_code = @code ", New With {.ymd = If(ymd, ""), .code = If(code, "")})
        Return If(list.Count = 0, "", Trim(list(0).doctor_myung & ""))
    End Function

    ''' <summary>Code and name of every doctor valid on ymd, by code.</summary>
    Public Shared Function GetDoctorMyungDict(ymd As String) As Dictionary(Of String, String)
        Dim dict As New Dictionary(Of String, String)
        For Each d In Doctors("", New With {.ymd = If(ymd, "")})
            Dim code As String = Trim(d.doctor_code & "")
            If code <> "" AndAlso Not dict.ContainsKey(code) Then dict.Add(code, Trim(d.doctor_myung & ""))
        Next
        Return dict
    End Function

    ''' <summary>The business (사업자) doctor jinchal works under on ymd, or "" when the doctor is not valid then.</summary>
    Public Shared Function SaupData(ymd As String, jinchal As String) As String
        Dim list = Doctors(" AND doctor_code = @code ", New With {.ymd = If(ymd, ""), .code = If(jinchal, "")})
        Return If(list.Count = 0, "", Trim(list(0).doctor_saup & ""))
    End Function
End Class
