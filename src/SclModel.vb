Imports Newtonsoft.Json

''' <summary>
''' Newtonsoft maps each property to the upper-case key in its JsonProperty attribute, so renaming a
''' property does not change the JSON. TotalCnt is not computed from PatientList, so whoever fills
''' the list must set it.
''' </summary>
Public Class SclModel
    <JsonProperty("TOTAL_CNT")>
    Public Property TotalCnt As Integer = 0
    <JsonProperty("PATIENT_LIST")>
    Public Property PatientList As New List(Of SclPatient)
End Class
''' <summary>
''' Same shape as SclModel, but each entry carries only the four keys that name an order line: date,
''' number, item code and OCS key.
''' </summary>
Public Class SclCancelModel
    <JsonProperty("TOTAL_CNT")>
    Public Property TotalCnt As Integer = 0
    <JsonProperty("PATIENT_LIST")>
    Public Property PatientList As New List(Of SclPatientCancel)
End Class

''' <summary>
''' PatientList has no initializer here, unlike the other list models. It stays Nothing when the
''' JSON lacks PATIENT_LIST.
''' </summary>
Public Class SclResultResponse
    <JsonProperty("TOTAL_CNT")>
    Public Property TotalCount As Integer
    <JsonProperty("PATIENT_LIST")>
    Public Property PatientList As List(Of SclResult)
End Class
''' <summary>
''' Every value is a string, Age included. Age defaults to "0" and Sex to "M", so a patient built
''' without them still serializes those values rather than empty strings.
''' </summary>
Public Class SclPatient
    <JsonProperty("HORDDATE")>
    Public Property Ymd As String = ""
    <JsonProperty("HORDNO")>
    Public Property Seq As String = ""
    <JsonProperty("CHARTNO")>
    Public Property ChartNo As String = ""
    <JsonProperty("PNAME")>
    Public Property SuName As String = ""
    <JsonProperty("AGE")>
    Public Property Age As String = "0"
    <JsonProperty("SEX")>
    Public Property Sex As String = "M"
    <JsonProperty("HITEMCODE")>
    Public Property YsCode As String = ""
    <JsonProperty("HITEMNAME")>
    Public Property YsMyung As String = ""
    <JsonProperty("OCSKEY")>
    Public Property OcsKey As String = ""
    <JsonProperty("PEOPID")>
    Public Property Jumin As String = ""
    <JsonProperty("HGETDATE")>
    Public Property BloodYmd As String = ""
End Class

''' <summary>
''' Each field keeps its zero or empty default when the JSON omits it. An ErrorCode of 0 therefore
''' also results from a response with no ERROR_CODE key.
''' </summary>
Public Class SclResponse
    <JsonProperty("TOTAL_CNT")>
    Public Property TotalCnt As Integer = 0
    <JsonProperty("SUCC_CNT")>
    Public Property SuccCnt As Integer = 0
    <JsonProperty("ERROR_CODE")>
    Public Property ErrorCode As Integer = 0
    <JsonProperty("ERROR_MSG")>
    Public Property ErrorMsg As String = ""
End Class

Public Class SclPatientCancel
    <JsonProperty("HORDDATE")>
    Public Property HordDate As String = ""
    <JsonProperty("HORDNO")>
    Public Property HordNo As String = ""
    <JsonProperty("HITEMCODE")>
    Public Property HitemCode As String = ""
    <JsonProperty("OCSKEY")>
    Public Property OcsKey As String = ""
End Class
''' <summary>
''' Unlike the other models, keys are lower-case snake case and the date range is held as integers,
''' not strings.
''' </summary>
Public Class SclPatientRequest
    <JsonProperty("result_kind")>
    Public Property ResultKind As Integer
    <JsonProperty("date_kind")>
    Public Property DateKind As Integer
    <JsonProperty("date_from")>
    Public Property DateFrom As Integer
    <JsonProperty("date_to")>
    Public Property DateTo As Integer
    <JsonProperty("send_kind")>
    Public Property SendKind As Integer
End Class
