''' <summary>
''' Holds one jys row's columns as a value-type structure, filled by JYsHelper.JYsList.
''' </summary>
Public Class JYsModel
    Public Structure JYs
        Public Gubun As String
        Public SortOrder As Integer
        Public Code As String
        Public Myung As String
        Public Category As String
        Public WeCode As String
        Public ilto As Double
        Public haesu As Integer
        Public Chongto As Integer
        Public Yongbup As String
        Public Chamgo As String
    End Structure
End Class
