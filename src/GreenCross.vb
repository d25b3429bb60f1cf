Imports System.CodeDom
Imports System.Runtime.Serialization
Imports System.ComponentModel.DataAnnotations
Imports System.Xml.Serialization
Imports Newtonsoft.Json
''' <summary>
''' This is the request body sent to the lab: account credentials plus the test requests. The
''' DataMember names set the wire field names, which differ in case from the properties.
''' </summary>
<DataContract>
Public Class GCLabsModel
    <DataMember(Name:="account")>
    Property Account As AccountInfo
    <DataMember(Name:="requestlist")>
    Property Requestlist As List(Of LabRequest)
End Class
''' <summary>
''' This is the search request: the same account block plus the search criteria.
''' </summary>
<DataContract>
Public Class GCLabResult
    <DataMember(Name:="account")>
    Property Account As AccountInfo
    <DataMember(Name:="search")>
    Property Search As SearchInfo
End Class
''' <summary>
''' All four credentials default to an empty string, so an AccountInfo that is never filled in still
''' writes each field as "" rather than null. Newtonsoft.Json, imported here, honours DataContract
''' and DataMember names, so the lowercase wire names apply there too.
''' </summary>
<DataContract>
Public Class AccountInfo
    <DataMember(Name:="id")>
    Property Id As String = ""
    <DataMember(Name:="pwd")>
    Property Pwd As String = ""
    <DataMember(Name:="customerCode")>
    Property CustomerCode As String = ""
    <DataMember(Name:="symbol")>
    Property Symbol As String = ""
End Class
''' <summary>
''' None of these properties has an initializer, so any criterion left unset stays Nothing when
''' serialized, unlike the empty-string defaults on the other request types.
''' </summary>
<DataContract>
Public Class SearchInfo
    <DataMember(Name:="startdate")>
    Property StartDate As String
    <DataMember(Name:="enddate")>
    Property EndDate As String
    <DataMember(Name:="downtype")>
    Property DownType As String
    <DataMember(Name:="datetype")>
    Property DateType As String
    <DataMember(Name:="customerNumber")>
    Property CustomerNumber As String
End Class

''' <summary>
''' Every text field starts as "", including Age, which is sent as a string rather than a number.
''' </summary>
<DataContract>
Public Class LabRequest
    <DataMember(Name:="hospitalNumber")>
    Property HospitalNumber As String = ""
    <DataMember(Name:="patientName")>
    Property PatientName As String = ""
    <DataMember(Name:="customerNumber")>
    Property CustomerNumber As String = ""
    <DataMember(Name:="gender")>
    Property Gender As String = ""
    <DataMember(Name:="age")>
    Property Age As String = ""
    <DataMember(Name:="ssn")>
    Property Ssn As String = ""
    <DataMember(Name:="customerItemCode")>
    Property CustomerItemCode As String = ""
    <DataMember(Name:="customerItemName")>
    Property CustomerItemName As String = ""
    <DataMember(Name:="sampleDate")>
    Property SampleDate As String = ""
    <DataMember(Name:="sampleCode")>
    Property SampleCode As String = ""
    <DataMember(Name:="sampleName")>
    Property SampleName As String = ""
    <DataMember(Name:="doctorName")>
    Property DoctorName As String = ""
    <DataMember(Name:="urivol")>
    Property Urivol As String = ""
    <DataMember(Name:="location")>
    Property Location As String = ""
    <DataMember(Name:="place")>
    Property Place As String = ""
    <DataMember(Name:="number")>
    Property Number As String = ""
    <DataMember(Name:="sequence")>
    Property Sequence As String = ""
    ''' <summary>
    ''' CustomerInfo has no initializer, so it stays Nothing unless a CustomInfo is assigned.
    ''' </summary>
    <DataMember(Name:="customerInfo")>
    Property CustomerInfo As CustomInfo
    <DataMember(Name:="customerManagedNumber")>
    Property CustomerManagedNumber As String = ""
    <DataMember(Name:="type")>
    Property Type As String = "" '(I:검사/추가- N-신규)
End Class

<DataContract>
Public Class CustomInfo
    <DataMember(Name:="value1")>
    Property Value1 As String = ""
    <DataMember(Name:="value2")>
    Property Value2 As String = ""
End Class

''' <summary>
''' Objects built through the constructor start with non-null nested DTOs and empty lists.
''' </summary>
Public Class ResponseDto
    ''' <summary>
    ''' These initializers run whenever the object is built through its constructor, so
    ''' Result.Detail and Header.Status are reachable without null checks on such objects.
    ''' </summary>
    <DataMember(Name:="result")>
    Property Result As New ResultDto
    <DataMember(Name:="header")>
    Property Header As New HeaderDto
End Class

Public Class ResultDto
    ''' <summary>
    ''' Success and Error are integer counts that start at 0. The brackets on Error escape the
    ''' Visual Basic keyword, while the wire name stays "error".
    ''' </summary>
    <DataMember(Name:="success")>
    Property Success As Integer = 0
    <DataMember(Name:="error")>
    Property [Error] As Integer = 0
    ''' <summary>
    ''' Detail starts as an empty list, so a loop over it on a constructed object runs zero times
    ''' instead of failing.
    ''' </summary>
    <DataMember(Name:="detail")>
    Property Detail As New List(Of DetailDto)
End Class

Public Class HeaderDto
    <DataMember(Name:="status")>
    Property Status As New StatusDto

End Class

Public Class StatusDto
    ''' <summary>
    ''' The integer 0 is converted to a string here, so Code starts as "0".
    ''' </summary>
    <DataMember(Name:="code")>
    Property Code As String = 0
    <DataMember(Name:="message")>
    Property Message As String = ""
    <DataMember(Name:="count")>
    Property Count As Integer = 0
End Class

Public Class DetailDto
    ''' <summary>
    ''' Each detail pairs a customer number and item code with a message, so a reply can be matched
    ''' back to a single request line by those two values.
    ''' </summary>
    <DataMember(Name:="customerNumber")>
    Property CustomerNumber As String = ""
    <DataMember(Name:="customerItemCode")>
    Property CustomerItemCode As String = ""
    <DataMember(Name:="message")>
    Property Message As String = ""
End Class

''' <summary>
''' This is the lab's reply: a status header plus a list of result details, which starts empty.
''' </summary>
<DataContract>
Public Class GCLabResponse

    ''' <summary>
    ''' Header is created at once, and HeaderDto creates its own StatusDto, so Header.Status.Code
    ''' reads "0" on a new instance.
    ''' </summary>
    <DataMember(Name:="header")>
    Property Header As New HeaderDto
    <DataMember(Name:="result")>
    Property Result As New List(Of LabResultDetail)
End Class
