''' <summary>
''' Optional patient fields for ShowVideoCapture; unset ones are passed as empty strings.
''' </summary>
Public Class VideoCaptureDto
    Public Property Chart As String
    Public Property Saup As String
    Public Property Weibgu As String
    Public Property Yuhyung As String
    Public Property Jinchal As String
    Public Property Ymd As String

End Class
