' Defines serializable data-contract classes whose DataMember names fix the key each property is
' read from and written to. LabResultDetail is the largest record and nests DoctorInfo, CustomInfo
' and ImageInfo, which in turn holds a list of ImageDetail. StatusChangeDto pairs an Account with
' a Search, and ResponseStatusChange pairs a HeaderDto with a Body. Nearly every property is
' initialized to an empty string or a new nested object, so a freshly constructed instance
' serializes with blank values rather than nulls.
Imports System.Runtime.Serialization
<DataContract>
Public Class LabResultDetail
    <DataMember(Name:="customerId")>
    Public Property CustomerId As String = ""

    <DataMember(Name:="requestNumber")>
    Public Property RequestNumber As String = ""

    <DataMember(Name:="itemCode")>
    Public Property ItemCode As String = ""

    <DataMember(Name:="requestDate")>
    Public Property RequestDate As String = ""

    <DataMember(Name:="hospitalNumber")>
    Public Property HospitalNumber As String = ""

    <DataMember(Name:="patientName")>
    Public Property PatientName As String = ""

    <DataMember(Name:="customerNumber")>
    Public Property CustomerNumber As String = ""

    ''' <summary>
    ''' Initialized so callers can set nested fields on a new instance without first checking for
    ''' Nothing.
    ''' </summary>
    <DataMember(Name:="customInfo")>
    Public Property CustomInfo As CustomInfo = New CustomInfo()

    <DataMember(Name:="gender")>
    Public Property Gender As String = ""

    <DataMember(Name:="age")>
    Public Property Age As String = ""

    <DataMember(Name:="ssn")>
    Public Property Ssn As String = ""

    <DataMember(Name:="location")>
    Public Property Location As String = ""

    <DataMember(Name:="customerItemCode")>
    Public Property CustomerItemCode As String = ""

    <DataMember(Name:="customerItemName")>
    Public Property CustomerItemName As String = ""

    <DataMember(Name:="customerSampleCode")>
    Public Property CustomerSampleCode As String = ""

    <DataMember(Name:="customerSampleName")>
    Public Property CustomerSampleName As String = ""

    <DataMember(Name:="customerManagedNumber")>
    Public Property CustomerManagedNumber As String = ""

    <DataMember(Name:="resultType")>
    Public Property ResultType As String = ""

    <DataMember(Name:="labResult")>
    Public Property LabResult As String = ""

    ''' <summary>
    ''' The key is spelled "shortlabResult" with a lowercase l, unlike the property name, so it must
    ''' be kept as it is.
    ''' </summary>
    <DataMember(Name:="shortlabResult")>
    Public Property ShortLabResult As String = ""

    <DataMember(Name:="htmlLabResult")>
    Public Property HtmlLabResult As String = ""

    <DataMember(Name:="reference")>
    Public Property Reference As String = ""

    <DataMember(Name:="lowref")>
    Public Property LowRef As String = ""

    <DataMember(Name:="highref")>
    Public Property HighRef As String = ""

    <DataMember(Name:="unit")>
    Public Property Unit As String = ""

    <DataMember(Name:="judge")>
    Public Property Judge As String = ""

    <DataMember(Name:="pathologyNumber")>
    Public Property PathologyNumber As String = ""

    <DataMember(Name:="doctorInfo")>
    Public Property DoctorInfo As DoctorInfo = New DoctorInfo()

    <DataMember(Name:="inspectionDate")>
    Public Property InspectionDate As String = ""

    <DataMember(Name:="inspectionTime")>
    Public Property InspectionTime As String = ""

    ''' <summary>
    ''' The key is "imageUrl", but the value is an object with its own url and a list of ImageDetail
    ''' entries rather than a plain string.
    ''' </summary>
    <DataMember(Name:="imageUrl")>
    Public Property ImageUrl As ImageInfo = New ImageInfo()

    ''' <summary>
    ''' The flag fields ending in YN are plain strings, so their values are not checked against any
    ''' fixed set here.
    ''' </summary>
    <DataMember(Name:="imgYN")>
    Public Property ImgYN As String = ""

    <DataMember(Name:="prtYN")>
    Public Property PrtYN As String = ""

    <DataMember(Name:="imageGenerationYN")>
    Public Property ImageGenerationYN As String = ""

    <DataMember(Name:="sampleDate")>
    Public Property SampleDate As String = ""

    <DataMember(Name:="lab_gubn")>
    Public Property LabGubn As String = ""

    <DataMember(Name:="memo")>
    Public Property Memo As String = ""

    <DataMember(Name:="labDetailYN")>
    Public Property LabDetailYN As String = ""
End Class


<DataContract>
Public Class DoctorInfo
    <DataMember(Name:="info")>
    Public Property Info As String = ""

    <DataMember(Name:="name")>
    Public Property Name As String = ""

    <DataMember(Name:="medicalLicense")>
    Public Property MedicalLicense As String = ""

    <DataMember(Name:="specialistLicense")>
    Public Property SpecialistLicense As String = ""
End Class

<DataContract>
Public Class ImageInfo
    <DataMember(Name:="url")>
    Public Property Url As String = ""

    <DataMember(Name:="value")>
    Public Property Value As List(Of ImageDetail) = New List(Of ImageDetail)
End Class
<DataContract>
Public Class ImageDetail
    <DataMember(Name:="requestNumber")>
    Public Property RequestNumber As String = ""

    <DataMember(Name:="itemCode")>
    Public Property ItemCode As String = ""

    <DataMember(Name:="seqNo")>
    Public Property SeqNo As String = ""
End Class

<DataContract>
Public Class Search
    <DataMember(Name:="requestNumber")>
    Public Property RequestNumber As String = ""

    <DataMember(Name:="itemCode")>
    Public Property ItemCode As String = ""

    <DataMember(Name:="result")>
    Public Property Result As String = ""
End Class

<DataContract>
Public Class StatusChangeDto
    <DataMember(Name:="account")>
    Public Property Account As Account = New Account()

    <DataMember(Name:="search")>
    Public Property Search As Search = New Search()
End Class

<DataContract>
Public Class Account
    <DataMember(Name:="id")>
    Public Property Id As String = ""

    <DataMember(Name:="pwd")>
    Public Property Pwd As String = ""

    <DataMember(Name:="customerCode")>
    Public Property CustomerCode As String = ""
End Class

<DataContract>
Public Class Body
    <DataMember(Name:="requestNumber")>
    Public Property RequestNumber As String = ""

    <DataMember(Name:="itemCode")>
    Public Property ItemCode As String = ""

    <DataMember(Name:="result")>
    Public Property Result As String = ""
End Class
<DataContract>
Public Class ResponseStatusChange
    <DataMember(Name:="header")>
    Public Property Header As HeaderDto = New HeaderDto()

    <DataMember(Name:="body")>
    Public Property Body As Body = New Body()
End Class

Public Class SamwangModel
End Class

<DataContract>
Public Class CachedToken
    <DataMember(Name:="AccessToken")>
    Public Property Token As String = ""

    ''' <summary>
    ''' Has no DataMember, so under the opt-in DataContract rules it is left out of the serialized
    ''' form and must be set in code.
    ''' </summary>
    Public Property ExpiryTime As Date
End Class

<DataContract>
Public Class Info
    <DataMember(Name:="id")>
    Public Property Id As String = ""

    <DataMember(Name:="password")>
    Public Property Pwd As String = ""

End Class

<DataContract>
Public Class PatientRequest
    <DataMember(Name:="institutionNo")>
    Public Property InstitutionNo As String = ""

    <DataMember(Name:="hospitalCode")>
    Public Property HospitalCode As String = ""

    ''' <summary>
    ''' Unlike the other collections, this list has no initializer and is Nothing on a new instance,
    ''' so it must be assigned before items are added.
    ''' </summary>
    <DataMember(Name:="patientInfos")>
    Public Property PatientInfos As List(Of PatientInfo)
End Class
