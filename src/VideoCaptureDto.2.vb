''' <summary>
''' Values passed to video capture. Ymd holds the reservation date.
''' </summary>
Public Class VideoCaptureDto
    Public Property Saup As String
    Public Property Chart As String
    Public Property Weibgu As String
    Public Property Yuhyung As String
    Public Property Jinchal As String
    Public Property Ymd As String
End Class
