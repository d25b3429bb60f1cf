' Defines the data-contract types exchanged with an external lab-order service: an order payload
' of a patient and its tests, a response of a status code plus per-test messages, cancel requests
' and replies, and a result query with its reply. Each property carries a DataMember name, so the
' serializer writes camelCase keys whatever the VB property is called. Payloads nest: an outer
' object holds a list of detail objects, such as PatientInfo over TestInfo or ResultResponseModel
' over ResultPatientInfo. Request and response entries repeat the keys orderDate, orderNo, chartNo
' and testCode.
Imports System.Runtime.Serialization

''' <summary>
''' 환자정보, 검사정보 입력 클래스
''' </summary>
<DataContract>
Public Class PatientInfo
    <DataMember(Name:="orderDate")> Public Property OrderDate As String = ""           ' 처방일자
    <DataMember(Name:="orderNo")> Public Property OrderNo As String = ""               ' 처방번호
    <DataMember(Name:="chartNo")> Public Property ChartNo As String = ""               ' 환자번호
    <DataMember(Name:="patientName")> Public Property PatientName As String = ""      ' 환자명
    <DataMember(Name:="birthDate")> Public Property BirthDate As String = ""           ' 생년월일
    <DataMember(Name:="identificationNo")> Public Property IdentificationNo As String = ""    ' 주민등록번호
    <DataMember(Name:="gender")> Public Property Gender As String = ""                    ' 성별
    ''' <summary>
    ''' Integer defaults to 0, and DataMember emits default values unless told otherwise, so an
    ''' unset age is still sent as 0 rather than left out.
    ''' </summary>
    <DataMember(Name:="age")> Public Property Age As Integer                              ' 나이
    <DataMember(Name:="dept")> Public Property Dept As String = ""                    ' 진료과
    <DataMember(Name:="ward")> Public Property Ward As String = ""                    ' 병동
    <DataMember(Name:="doctorName")> Public Property DoctorName As String = ""        ' 처방의
    <DataMember(Name:="sampleDrawDateTime")> Public Property SampleDrawDateTime As String = "" ' 채혈일시
    ''' <summary>
    ''' Unlike the other list properties in this file, this one has no initializer, so a new
    ''' PatientInfo holds Nothing here and callers must assign a list before adding tests.
    ''' </summary>
    <DataMember(Name:="testInfos")> Public Property TestInfos As List(Of TestInfo)    ' 검사 정보, 여러건일 경우 Array 구조로
End Class
<DataContract>
Public Class TestInfo
    <DataMember(Name:="sampleNo")> Public Property SampleNo As String = ""            ' 검체번호
    <DataMember(Name:="testCode")> Public Property TestCode As String = ""            ' 검사코드
    <DataMember(Name:="testName")> Public Property TestName As String = ""            ' 검사명
    <DataMember(Name:="sampleCode")> Public Property SampleCode As String = ""        ' 검체코드
    <DataMember(Name:="sampleName")> Public Property SampleName As String = ""        ' 검체명
    <DataMember(Name:="comment")> Public Property Comment As String = ""              ' 검사 처방 설명
    ''' <summary>
    ''' Sequence is a plain Integer, so tests built without setting it all send 0.
    ''' </summary>
    <DataMember(Name:="sequence")> Public Property Sequence As Integer                ' 검사 순서
    <DataMember(Name:="orderDateTime")> Public Property OrderDateTime As String = ""  ' 처방일시
End Class
<DataContract>
Public Class TestResult
    ''' <summary>
    ''' These properties have no initializers, so any that are never set are serialized as null
    ''' rather than as an empty string.
    ''' </summary>
    <DataMember(Name:="orderDate")> Public Property OrderDate As String             ' 처방일자
    <DataMember(Name:="orderNo")> Public Property OrderNo As String                  ' 처방번호
    <DataMember(Name:="chartNo")> Public Property ChartNo As String                  ' 환자번호
    <DataMember(Name:="patientName")> Public Property PatientName As String          ' 환자명
    ''' <summary>
    ''' sampleNo and testCode reuse the key names of TestInfo, so each message entry can carry the
    ''' same sample and test values that were sent.
    ''' </summary>
    <DataMember(Name:="sampleNo")> Public Property SampleNo As String
    <DataMember(Name:="testCode")> Public Property TestCode As String
    <DataMember(Name:="message")> Public Property Message As String                      '메시지
End Class
<DataContract>
Public Class ApiResponse
    <DataMember(Name:="statusCode")> Public Property StatusCode As Integer      ' 결과상태코드 (0:정상, 2:실패)
    ''' <summary>
    ''' The VB name is plural but the wire key is "message", the same key each TestResult uses for
    ''' its own text one level down.
    ''' </summary>
    <DataMember(Name:="message")> Public Property Messages As List(Of TestResult)         '메시지
End Class
<DataContract>
Public Class CancelOrderModel
    <DataMember(Name:="hospitalCode")> Public Property HospitalCode As String = ""
    ''' <summary>
    ''' DataContractSerializer builds objects without running constructors or field initializers, so
    ''' after deserialization a list absent from the input stays Nothing despite this New List.
    ''' </summary>
    <DataMember(Name:="cancelOrders")> Public Property CancelOrders As List(Of CancelOrderDetail) = New List(Of CancelOrderDetail)()
End Class

<DataContract>
Public Class CancelOrderDetail
    <DataMember(Name:="orderDate")> Public Property OrderDate As String = ""
    <DataMember(Name:="orderNo")> Public Property OrderNo As String = ""
    <DataMember(Name:="chartNo")> Public Property ChartNo As String = ""
    <DataMember(Name:="patientName")> Public Property PatientName As String = ""
    <DataMember(Name:="testCode")> Public Property TestCode As String = ""
End Class
<DataContract>
Public Class CancelResponseModel
    <DataMember(Name:="statusCode")> Public Property StatusCode As Integer
    ''' <summary>
    ''' The status code is an Integer while the per-order details go in the "message" list, so
    ''' callers read both to tell whether the cancel as a whole and each order succeeded.
    ''' </summary>
    <DataMember(Name:="message")> Public Property Message As List(Of CancelResponseDetail) = New List(Of CancelResponseDetail)()
End Class

<DataContract>
Public Class CancelResponseDetail
    <DataMember(Name:="orderDate")> Public Property OrderDate As String = ""
    <DataMember(Name:="orderNo")> Public Property OrderNo As String = ""
    <DataMember(Name:="chartNo")> Public Property ChartNo As String = ""
    <DataMember(Name:="patientName")> Public Property PatientName As String = ""
    <DataMember(Name:="testCode")> Public Property TestCode As String = ""
    <DataMember(Name:="message")> Public Property Message As String = ""
End Class


<DataContract>
Public Class ResultRequestModel
    <DataMember(Name:="hospitalCode")> Public Property HospitalCode As String = ""
    ''' <summary>
    ''' The begin and end dates are plain strings, and no format or range is checked here; whatever
    ''' text is set is sent as is.
    ''' </summary>
    <DataMember(Name:="resultBeginDate")> Public Property ResultBeginDate As String = ""
    <DataMember(Name:="resultEndDate")> Public Property ResultEndDate As String = ""
    <DataMember(Name:="resultState")> Public Property ResultState As String = ""
End Class

<DataContract>
Public Class ResultResponseModel
    <DataMember(Name:="hospitalCode")> Public Property HospitalCode As String = ""
    <DataMember(Name:="hospitalName")> Public Property HospitalName As String = ""
    <DataMember(Name:="patientInfos")> Public Property PatientInfos As List(Of ResultPatientInfo) = New List(Of ResultPatientInfo)()
End Class

<DataContract>
Public Class ResultPatientInfo
    ''' <summary>
    ''' Registration fields are strings; Age is the only numeric member of this class.
    ''' </summary>
    <DataMember(Name:="registDate")> Public Property RegistDate As String = ""
    <DataMember(Name:="registNo")> Public Property RegistNo As String = ""
    <DataMember(Name:="patientName")> Public Property PatientName As String = ""
    <DataMember(Name:="gender")> Public Property Gender As String = ""
    <DataMember(Name:="age")> Public Property Age As Integer
    <DataMember(Name:="chartNo")> Public Property ChartNo As String = ""
    <DataMember(Name:="dept")> Public Property Dept As String = ""
    <DataMember(Name:="ward")> Public Property Ward As String = ""
    <DataMember(Name:="smlRegistDate")> Public Property SmlRegistDate As String = ""
    <DataMember(Name:="smlRegistNo")> Public Property SmlRegistNo As String = ""
    ''' <summary>
    ''' The initializer gives a newly built object an empty list, but a deserialized one without a
    ''' "results" key keeps Nothing, as with the other lists.
    ''' </summary>
    <DataMember(Name:="results")> Public Property Results As List(Of TestResultModel) = New List(Of TestResultModel)()
End Class
