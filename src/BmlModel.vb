' Defines the XmlSerializer shapes for SOAP exchanges with a lab web service: sending chart
' orders, cancelling them, querying results, and setting a download flag on results. Each request
' envelope pairs the shared SoapHeader, which carries chart name and credentials, with a body
' specific to one operation. Reply envelopes map only a Body, whose response element sits in the
' tempuri.org namespace. A caller fills a request graph and serializes it, then deserializes the
' reply text into the matching reply envelope to read an integer result code or result rows, plus
' errorMsg.
Imports System.ComponentModel.DataAnnotations
Imports System.Xml.Serialization

Public Class BmlModel


#Region "주문전송 Soap"

    ''' <summary>
    ''' Root of an order-send request. XmlRoot places Envelope in the SOAP 1.1 envelope namespace,
    ''' but only when the serializer is built for this type as the root.
    ''' </summary>
    <XmlRoot("Envelope", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
    Public Class SoapEnvelope
        <XmlElement("Header")>
        Public Property Header As SoapHeader
        <XmlElement("Body")>
        Public Property Body As SoapBody
    End Class

    ''' <summary>
    ''' Shared by all four request envelopes. AuthenticationHeader is qualified with tempuri.org,
    ''' and ChartName, UserID and UserPW are written inside it.
    ''' </summary>
    Public Class SoapHeader
        <XmlElement("AuthenticationHeader", Namespace:="http://tempuri.org/")>
        Public Property AuthenticationHeader As AuthenticationHeader
    End Class
    Public Class AuthenticationHeader
        <XmlElement("ChartName")>
        Public Property ChartName As String
        <XmlElement("UserID")>
        Public Property UserID As String
        <XmlElement("UserPW")>
        Public Property UserPW As String
    End Class

    ' 주문 전송 후 response
    <XmlRoot("Envelope", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
    Public Class ReSoapEnvelope
        ''' <summary>
        ''' Body is mapped with an explicit envelope namespace because deserialization matches both
        ''' local name and namespace. A Body in any other namespace is skipped as unknown, and this
        ''' property stays Nothing.
        ''' </summary>
        <XmlElement("Body", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
        Public Property Body As ReSoapBody
    End Class
    Public Class ReSoapBody
        <XmlElement("RegistChartOrderResponse", Namespace:="http://tempuri.org/")>
        Public Property Response As RegistChartOrderResponse
    End Class

    ''' <summary>
    ''' RegistChartOrderResult is read as Integer. Non-numeric text makes Deserialize throw, and an
    ''' absent element leaves it at 0.
    ''' </summary>
    Public Class RegistChartOrderResponse
        <XmlElement("RegistChartOrderResult")>
        Public Property RegistChartOrderResult As Integer
        <XmlElement("errorMsg")>
        Public Property ErrorMsg As String
    End Class


    Public Class SoapBody
        <XmlElement("RegistChartOrder", Namespace:="http://tempuri.org/")>
        Public Property RegistChartOrder As RegistChartOrder
    End Class

    ''' <summary>
    ''' This XmlRoot name only applies when RegistChartOrder is serialized on its own. Nested in
    ''' SoapBody, the name and namespace come from the property's XmlElement.
    ''' </summary>
    <XmlRoot("RegistChartOrder", Namespace:="http://tempuri.org/")>
    Public Class RegistChartOrder
        <XmlElement("itemList")>
        Public Property ItemList As ItemList
        ''' <summary>
        ''' Starts as an empty string, so an empty errorMsg element is always written instead of
        ''' being omitted.
        ''' </summary>
        <XmlElement("errorMsg")>
        Public Property ErrorMessage As String = String.Empty
    End Class

    ''' <summary>
    ''' The XmlRoot here is ignored when nested. The element is written as itemList, named by
    ''' RegistChartOrder's property attribute.
    ''' </summary>
    <XmlRoot("RegistChartOrder")>
    Public Class ItemList
        ''' <summary>
        ''' XmlElement on a List writes each order as a repeated LabTransTotalChartOrder element
        ''' directly inside itemList, with no extra wrapper. An empty list yields an empty itemList
        ''' element.
        ''' </summary>
        <XmlElement("LabTransTotalChartOrder")>
        Public Property Orders As New List(Of LabTransTotalChartOrder)
    End Class

    ''' <summary>
    ''' Every field is a string defaulting to empty, so unset fields still appear as empty elements.
    ''' Each order therefore always carries the full set of element names.
    ''' </summary>
    Public Class LabTransTotalChartOrder
        <XmlElement("HInstitutionNo")>
        Public Property HInstitutionNo As String = ""
        <XmlElement("HName")>
        Public Property HName As String = ""
        <XmlElement("CSampleBarcodeNo")>
        Public Property CSampleBarcodeNo As String = ""
        <XmlElement("HPrescriptionOrderID")>
        Public Property HPrescriptionOrderID As String = ""
        <XmlElement("HPrescriptionDate")>
        Public Property HPrescriptionDate As String = ""
        <XmlElement("HPatientName")>
        Public Property HPatientName As String = ""
        <XmlElement("HPatientSex")>
        Public Property HPatientSex As String = ""
        <XmlElement("HPatientAge")>
        Public Property HPatientAge As String = ""
        <XmlElement("HPatientJumin01")>
        Public Property HPatientJumin01 As String = ""
        <XmlElement("HPatientJumin02")>
        Public Property HPatientJumin02 As String = ""
        <XmlElement("HPatientChartNo")>
        Public Property HPatientChartNo As String = ""
        <XmlElement("HPatientDoctorName")>
        Public Property HPatientDoctorName As String = ""
        <XmlElement("HDeptCode")>
        Public Property HDeptCode As String = ""
        <XmlElement("HDeptName")>
        Public Property HDeptName As String = ""
        <XmlElement("HTestCode")>
        Public Property HTestCode As String = ""
        <XmlElement("HTestName")>
        Public Property HTestName As String = ""
        <XmlElement("HSampleCode")>
        Public Property HSampleCode As String = ""
        <XmlElement("HSampleName")>
        Public Property HSampleName As String = ""
        <XmlElement("ErrorMessage")>
        Public Property ErrorMessage As String = ""
    End Class
#End Region

#Region "주문취소 Soap"
    ''' <summary>
    ''' The cancel request reuses the same SoapHeader credentials as order sending and changes only
    ''' the body.
    ''' </summary>
    <XmlRoot("Envelope", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
    Public Class SoapEnvelopeCancel
        <XmlElement("Header")>
        Public Property Header As SoapHeader
        <XmlElement("Body")>
        Public Property Body As SoapBodyCancel
    End Class

    Public Class SoapBodyCancel
        <XmlElement("RemoveChartOrderList", Namespace:="http://tempuri.org/")>
        Public Property RemoveChartOrderList As RemoveChartOrderList
    End Class

    ''' <summary>
    ''' As with RegistChartOrder, the XmlRoot name applies only at root level. Nested under
    ''' SoapBodyCancel, the element is written as RemoveChartOrderList.
    ''' </summary>
    <XmlRoot("RemoveChartOrder", Namespace:="http://tempuri.org/")>
    Public Class RemoveChartOrderList
        <XmlElement("delList")>
        Public Property DelList As DelList
        <XmlElement("errorMsg")>
        Public Property ErrorMessage As String = String.Empty
    End Class

    <XmlRoot("RemoveChartOrderList")>
    Public Class DelList
        ''' <summary>
        ''' Cancel rows use the same LabTransTotalChartOrder element name as sent orders. They carry
        ''' only the five key fields plus ErrorMessage.
        ''' </summary>
        <XmlElement("LabTransTotalChartOrder")>
        Public Property Orders As New List(Of SendCancel)
    End Class

    Public Class SendCancel
        <XmlElement("HInstitutionNo")>
        Public Property HInstitutionNo As String = ""
        <XmlElement("HPrescriptionOrderID")>
        Public Property HPrescriptionOrderID As String = ""
        <XmlElement("HPrescriptionDate")>
        Public Property HPrescriptionDate As String = ""
        <XmlElement("HTestCode")>
        Public Property HTestCode As String = ""
        <XmlElement("HSampleCode")>
        Public Property HSampleCode As String = ""
        <XmlElement("ErrorMessage")>
        Public Property ErrorMessage As String = ""
    End Class
#End Region

#Region "결과회신 GetList"
    ''' <summary>
    ''' The result query uses the same header, with a body that wraps the filter criteria.
    ''' </summary>
    <XmlRoot("Envelope", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
    Public Class SoapEnvelopeOrder
        <XmlElement("Header")>
        Public Property Header As SoapHeader
        <XmlElement("Body")>
        Public Property Body As SoapBodyResult
    End Class
    ''' <summary>
    ''' The property name differs from the element. The body element is GetListChartResult, and its
    ''' req child holds the filters.
    ''' </summary>
    Public Class SoapBodyResult
        <XmlElement("GetListChartResult", Namespace:="http://tempuri.org/")>
        Public Property GetListChartOrder As GetListResultResponse
    End Class
    Public Class GetListResultResponse
        <XmlElement("req")>
        Public Property Req As GetListChartOrderResult
    End Class
    ''' <summary>
    ''' Filter strings default to empty and so are always sent. HIsDownload is nullable and is sent
    ''' only when set.
    ''' </summary>
    Public Class GetListChartOrderResult
        <XmlElement("HInstitutionNo")>
        Public Property HInstitutionNo As String = ""
        <XmlElement("StartHPrescriptionDate")>
        Public Property StartHPrescriptionDate As String = ""
        <XmlElement("EndHPrescriptionDate")>
        Public Property EndHPrescriptionDate As String = ""
        <XmlElement("CSampleBarcodeNo")>
        Public Property CSampleBarcodeNo As String = ""
        <XmlElement("HPrescriptionOrderID")>
        Public Property HPrescriptionOrderID As String = ""
        <XmlElement("HPatientName")>
        Public Property HPatientName As String = ""
        <XmlElement("HIsDownload")>
        Public Property HIsDownload As Boolean?
        ''' <summary>
        ''' XmlSerializer consults this ShouldSerialize method before writing HIsDownload. Returning
        ''' False when the value is Nothing drops the element entirely, while True or False values
        ''' are written normally.
        ''' </summary>
        Public Function ShouldSerializeHIsDownload() As Boolean
            Return HIsDownload.HasValue
        End Function
    End Class
    ''' <summary>
    ''' Reply to the result query. Rows are reached through Body, then GetListChartResultResponse,
    ''' then Response.
    ''' </summary>
    <XmlRoot("Envelope", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
    Public Class SoapEnvelopeResult
        <XmlElement("Body", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
        Public Property Body As SoapBodyResultResponse
    End Class
    Public Class SoapBodyResultResponse
        <XmlElement("GetListChartResultResponse", Namespace:="http://tempuri.org/")>
        Public Property GetListChartResultResponse As GetListChartResultResponse
    End Class
    ''' <summary>
    ''' Rows come from GetListChartResultResult, and any service message comes from the sibling
    ''' errorMsg element.
    ''' </summary>
    Public Class GetListChartResultResponse
        <XmlElement("GetListChartResultResult")>
        Public Property Response As GetListResponse
        <XmlElement("errorMsg")>
        Public Property ErrorMessage As String
    End Class
    Public Class GetListResponse
        ''' <summary>
        ''' This list has no initializer, so it stays Nothing when the reply holds no
        ''' LabTransTotalChartResult element. Check for Nothing before iterating.
        ''' </summary>
        <XmlElement("LabTransTotalChartResult")>
        Public Property LabTransTotalChartResults As List(Of LabTransTotalChartResult)
    End Class
    ''' <summary>
    ''' COrderResultUniqueID, HPatientAge and CLabRegNo are parsed into Guid and Integer. Text that
    ''' does not fit those types makes Deserialize throw, and an absent element leaves the type's
    ''' default. HPatientAge is a String in sent orders but an Integer here.
    ''' </summary>
    <XmlRoot("LabTransTotalChartResult")>
    Public Class LabTransTotalChartResult
        <XmlElement("COrderResultUniqueID")>
        Public Property COrderResultUniqueID As Guid
        <XmlElement("CChartName")>
        Public Property CChartName As String = ""
        <XmlElement("HInstitutionNo")>
        Public Property HInstitutionNo As String = ""
        <XmlElement("HName")>
        Public Property HName As String = ""
        <XmlElement("CSampleBarcodeNo")>
        Public Property CSampleBarcodeNo As String = ""
        <XmlElement("HPrescriptionOrderID")>
        Public Property HPrescriptionOrderID As String = ""
        <XmlElement("HPrescriptionDate")>
        Public Property HPrescriptionDate As String = ""
        <XmlElement("HPatientName")>
        Public Property HPatientName As String = ""
        <XmlElement("HPatientSex")>
        Public Property HPatientSex As String = ""
        <XmlElement("HPatientAge")>
        Public Property HPatientAge As Integer
        <XmlElement("HPatientJumin01")>
        Public Property HPatientJumin01 As String = ""
        <XmlElement("HPatientJumin02")>
        Public Property HPatientJumin02 As String = ""
        <XmlElement("HPatientChartNo")>
        Public Property HPatientChartNo As String = ""
        <XmlElement("HPatientSampleGetTime")>
        Public Property HPatientSampleGetTime As String = ""
        <XmlElement("HPatientDoctorName")>
        Public Property HPatientDoctorName As String = ""
        <XmlElement("HDeptCode")>
        Public Property HDeptCode As String = ""
        <XmlElement("HDeptName")>
        Public Property HDeptName As String = ""

        <XmlElement("HTestCode")>
        Public Property HTestCode As String = ""
        <XmlElement("HTestName")>
        Public Property HTestName As String = ""
        <XmlElement("HSampleCode")>
        Public Property HSampleCode As String = ""
        <XmlElement("HSampleName")>
        Public Property HSampleName As String = ""
        <XmlElement("HUploadTime")>
        Public Property HUploadTime As String = ""
        <XmlElement("CLabRegDate")>
        Public Property CLabRegDate As String = ""
        <XmlElement("CLabRegNo")>
        Public Property CLabRegNo As Integer
        <XmlElement("CCompCode")>
        Public Property CCompCode As String = ""
        <XmlElement("CLogOrderCode")>
        Public Property CLogOrderCode As String = ""
        <XmlElement("CLogTestCode")>
        Public Property CLogTestCode As String = ""
        <XmlElement("CLogTestSubCode")>
        Public Property CLogTestSubCode As String = ""
        <XmlElement("CIsRegistOrder")>
        Public Property CIsRegistOrder As String = ""
        <XmlElement("CIsRegistOrderTime")>
        Public Property CIsRegistOrderTime As String = ""
        <XmlElement("CRegistMemberID")>
        Public Property CRegistMemberID As String = ""
        <XmlElement("CTestResult01")>
        Public Property CTestResult01 As String = ""
        <XmlElement("CTestResult02")>
        Public Property CTestResult02 As String = ""
        <XmlElement("CTestResultText")>
        Public Property CTestResultText As String = ""
        <XmlElement("CTestResultAbn")>
        Public Property CTestResultAbn As String = ""
        <XmlElement("CTestResultRef")>
        Public Property CTestResultRef As String = ""
        <XmlElement("CDoctorName")>
        Public Property CDoctorName As String = ""
        <XmlElement("CTestResultReportURL")>
        Public Property CTestResultReportURL As String = ""
        ''' <summary>
        ''' CIsTestEnd and HIsDownload are nullable, so an absent or xsi:nil element reads as
        ''' Nothing rather than False.
        ''' </summary>
        <XmlElement("CIsTestEnd")>
        Public Property CIsTestEnd As Boolean?

        <XmlElement("CIsTestEndTime")>
        Public Property CIsTestEndTime As String = ""
        <XmlElement("HIsDownload")>
        Public Property HIsDownload As Boolean?
        <XmlElement("HIsDownloadTime")>
        Public Property HIsDownloadTime As String = ""
    End Class
#End Region

#Region "다운로드 완료 Soap"
    ''' <summary>
    ''' The download-flag request, again reusing SoapHeader for credentials.
    ''' </summary>
    <XmlRoot("Envelope", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
    Public Class SoapEnvelopeDownload
        <XmlElement("Header")>
        Public Property Header As SoapHeader
        <XmlElement("Body")>
        Public Property Body As SoapBodyDownload
    End Class

    Public Class SoapBodyDownload
        <XmlElement("SetDownloadChartResultList", Namespace:="http://tempuri.org/")>
        Public Property SetDownloadChartResultList As SetDownloadChartResultList
    End Class

    ''' <summary>
    ''' Unlike the order and cancel lists, XmlArray with XmlArrayItem wraps the rows in one
    ''' setDownList element, with one LabTransTotalChartSetDownload element per row. The list has no
    ''' initializer, so a Nothing list leaves setDownList out.
    ''' </summary>
    Public Class SetDownloadChartResultList
        <XmlArray("setDownList")>
        <XmlArrayItem("LabTransTotalChartSetDownload")>
        Public Property SetDownList As List(Of LabTransTotalChartSetDownload)

        <XmlElement("errorMsg")>
        Public Property ErrorMsg As String
    End Class


    ''' <summary>
    ''' These strings have no defaults, so any left as Nothing are omitted from the request rather
    ''' than sent empty.
    ''' </summary>
    Public Class LabTransTotalChartSetDownload
        <XmlElement("HInstitutionNo")>
        Public Property HInstitutionNo As String
        <XmlElement("HPrescriptionOrderID")>
        Public Property HPrescriptionOrderID As String
        <XmlElement("HPrescriptionDate")>
        Public Property HPrescriptionDate As String
        <XmlElement("HTestCode")>
        Public Property HTestCode As String
        <XmlElement("HSampleCode")>
        Public Property HSampleCode As String
        ''' <summary>
        ''' This class has no ShouldSerialize method, so a Nothing value here is written as an
        ''' element marked xsi:nil instead of being left out, unlike HIsDownload in the result
        ''' query.
        ''' </summary>
        <XmlElement("HIsDownload")>
        Public Property HIsDownload As Boolean?
        <XmlElement("ErrorMessage")>
        Public Property ErrorMessage As String
    End Class
#End Region

#Region "다운로드 완료 ReSoap"
    ''' <summary>
    ''' Reply to the download-flag request. As with ReSoapEnvelope, only Body is mapped, so any
    ''' reply header is skipped.
    ''' </summary>
    <XmlRoot("Envelope", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
    Public Class ReSoapEnvelopeDownload
        <XmlElement("Body", Namespace:="http://schemas.xmlsoap.org/soap/envelope/")>
        Public Property Body As ReSoapBodyDownload
    End Class

    Public Class ReSoapBodyDownload
        <XmlElement("SetDownloadChartResultListResponse", Namespace:="http://tempuri.org/")>
        Public Property Response As SetDownloadChartResultListResponse
    End Class
    Public Class SetDownloadChartResultListResponse
        ''' <summary>
        ''' Holds the integer from SetDownloadChartResultListResult, parsed under the same Integer
        ''' rules as the order reply.
        ''' </summary>
        <XmlElement("SetDownloadChartResultListResult")>
        Public Property RegistChartOrderResult As Integer
        ''' <summary>
        ''' Starts empty, so it reads as an empty string rather than Nothing when the reply has no
        ''' errorMsg element.
        ''' </summary>
        <XmlElement("errorMsg")>
        Public Property ErrorMsg As String = ""
    End Class
#End Region

End Class
