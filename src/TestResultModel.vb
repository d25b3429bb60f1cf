Imports System.Runtime.Serialization

''' <summary>
''' DataContract makes serialization opt-in: only members marked DataMember are written, under the
''' camelCase Name given, so the VB property names never appear on the wire.
''' </summary>
<DataContract()>
Public Class TestResultModel
    <DataMember(Name:="sampleNo")>
    Public Property SampleNo As String = ""

    <DataMember(Name:="testCode")>
    Public Property TestCode As String = ""

    <DataMember(Name:="testName")>
    Public Property TestName As String = ""

    <DataMember(Name:="result")>
    Public Property Result As String = ""

    <DataMember(Name:="lowHigh")>
    Public Property LowHigh As String = ""

    <DataMember(Name:="refVal")>
    Public Property RefVal As String = ""

    <DataMember(Name:="unit")>
    Public Property Unit As String = ""

    <DataMember(Name:="textResult")>
    Public Property TextResult As String = ""

    <DataMember(Name:="pathologyResult1")>
    Public Property PathologyResult1 As String = ""

    <DataMember(Name:="pathologyResult2")>
    Public Property PathologyResult2 As String = ""

    <DataMember(Name:="pathologyResult3")>
    Public Property PathologyResult3 As String = ""

    <DataMember(Name:="pathologyResult4")>
    Public Property PathologyResult4 As String = ""

    <DataMember(Name:="reportDate")>
    Public Property ReportDate As String = ""

    <DataMember(Name:="reportImage")>
    Public Property ReportImage As String = ""

    ''' <summary>
    ''' IsImgResult has no initializer and is False unless set or supplied in the data.
    ''' </summary>
    <DataMember(Name:="isImgResult")>
    Public Property IsImgResult As Boolean

    ''' <summary>
    ''' Uses the same wire name smlTestCode as TestInfoModel.SmlTestCode.
    ''' </summary>
    <DataMember(Name:="smlTestCode")>
    Public Property SmlTestCode As String = ""
End Class

''' <summary>
''' Holds one hospital code for a whole list of TestInfoModel entries. The list is created empty, so
''' Add works on a new instance without a null check.
''' </summary>
<DataContract()>
Public Class TestInfoRequest
    <DataMember(Name:="hospitalCode")>
    Public Property HospitalCode As String = ""

    <DataMember(Name:="testInfos")>
    Public Property TestInfos As New List(Of TestInfoModel)
End Class

''' <summary>
''' All five fields, dates included, are plain strings. Their format is whatever the sender
''' supplies, since nothing here parses or checks them.
''' </summary>
<DataContract()>
Public Class TestInfoModel
    <DataMember(Name:="smlRegistDate")>
    Public Property SmlRegistDate As String = ""

    <DataMember(Name:="smlRegistNo")>
    Public Property SmlRegistNo As String = ""

    <DataMember(Name:="smlReportDate")>
    Public Property SmlReportDate As String = ""

    <DataMember(Name:="smlTestCode")>
    Public Property SmlTestCode As String = ""

    <DataMember(Name:="smlTestSubCode")>
    Public Property SmlTestSubCode As String = ""
End Class
