''' <summary>
''' Public value-type record with two Double fields, Auto and jrAuto, and twenty-nine String fields.
''' It has no methods or validation, so any string field stays Nothing until assigned. Being a
''' Structure, it is copied on assignment, and editing a copy leaves the original unchanged.
''' </summary>
Public Structure GdStruct
    Public Auto As Double
    Public jrAuto As Double
    Public Saup As String
    Public Weibgu As String
    Public Chart As String
    Public Yuhyung As String
    Public Jinchal As String
    Public Ymd As String
    Public Gubun As String
    Public SebuGubun As String
    Public Gumymd As String
    Public Chamgo As String
    Public Suname As String
    Public Jumin As String
    Public Tel As String
    Public HpTel As String
    Public bsCode As String
    Public birthDay As String
    Public Sex As String
    Public Nai As String
    Public Post As String
    Public Juso As String
    Public Time As String
    Public spChk As String
    Public snChk As String
    Public TeChk As String
    Public ErChk As String
    Public Jupymd As String
    Public JupTime As String
    Public XrayNO As String
    Public tkiRtf As String
End Structure
