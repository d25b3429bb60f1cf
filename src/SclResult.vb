''' <summary>
''' Holds one result record read with Newtonsoft.Json, where each JsonProperty attribute ties an
''' upper-case JSON key to a property that may have a different name.
''' </summary>
Public Class SclResult
    <Newtonsoft.Json.JsonProperty("HORDDATE")> Public Property HordDate As String = ""
    <Newtonsoft.Json.JsonProperty("HORDNO")> Public Property HordNo As String = ""
    <Newtonsoft.Json.JsonProperty("CHARTNO")> Public Property ChartNo As String = ""
    ''' <summary>
    ''' The JSON key PNAME fills Suname, so renaming the property is harmless but changing the
    ''' attribute text stops this field from being read.
    ''' </summary>
    <Newtonsoft.Json.JsonProperty("PNAME")> Public Property Suname As String = ""
    <Newtonsoft.Json.JsonProperty("AGE")> Public Property Age As String = ""
    <Newtonsoft.Json.JsonProperty("SEX")> Public Property Sex As String = ""
    <Newtonsoft.Json.JsonProperty("HITEMCODE")> Public Property HItemCode As String = ""
    <Newtonsoft.Json.JsonProperty("HITEMNAME")> Public Property HItemName As String = ""
    <Newtonsoft.Json.JsonProperty("OCSKEY")> Public Property OcsKey As String = ""
    ''' <summary>
    ''' RESULT and FRESULT are separate keys, kept as the strings sent with no numeric parsing.
    ''' </summary>
    <Newtonsoft.Json.JsonProperty("RESULT")> Public Property Result As String = ""
    <Newtonsoft.Json.JsonProperty("FRESULT")> Public Property FResult As String = ""
    <Newtonsoft.Json.JsonProperty("UNIT")> Public Property Unit As String = ""
    <Newtonsoft.Json.JsonProperty("KORREF")> Public Property KorRef As String = ""
    <Newtonsoft.Json.JsonProperty("CONFDATE")> Public Property ConfDate As String = ""
    ''' <summary>
    ''' The HGETDATE key is read into BloodYmd and kept as a string, not parsed as a date.
    ''' </summary>
    <Newtonsoft.Json.JsonProperty("HGETDATE")> Public Property BloodYmd As String = ""
End Class

''' <summary>
''' ERROR_CODE is read as an Integer, so a non-numeric value fails the whole read; absent keys leave
''' 0 and an empty message.
''' </summary>
Public Class ApiError
    <Newtonsoft.Json.JsonProperty("ERROR_CODE")> Public Property Code As Integer = 0
    <Newtonsoft.Json.JsonProperty("ERROR_MSG")> Public Property ErrorMsg As String = ""
End Class
