Namespace 영양실.Model
''' <summary>
''' As a Structure, each assignment or ByVal pass copies every field, and fields declared with Dim
''' here are Public.
''' </summary>
Public Structure blRecord
    Dim Chk As String
    Dim Gubun As String
    Dim Name As String
    Dim bGubun As String
    Dim bName As String
    Dim Calory As String
    Dim User As String
    Dim uDate As String
    Dim Memo As String
    Dim Changed As String
    Dim prevChange As String
    Dim prevChk As String
    ''' <summary>
    ''' Auto is the only Integer field; all the other fields are String, so they default to Nothing
    ''' rather than zero.
    ''' </summary>
    Dim Auto As Integer
    Dim Ymd As String
    Dim Saup As String
    Dim BsCode As String
    Dim Chart As String
    Dim Suname As String
    Dim Sex As String
    Dim Nai As String
    Dim timeGubun As String
    Dim Jinchal As String

End Structure
End Namespace
