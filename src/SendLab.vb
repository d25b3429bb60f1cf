''' <summary>
''' One lab item sent to an outside lab: the patient, the order (chart, order and lab keys), the
''' barcode number and the sample. Filled from the upload grid and passed to the lab's upload.
''' </summary>
Public Class SendLab
    Public Property Ymd As String
    Public Property JupYmd As String
    Public Property BarNO As String
    Public Property SampleNO As String
    Public Property gdAuto As Long
    Public Property chAuto As Long
    Public Property laAuto As Long
    Public Property Chart As String
    Public Property Suname As String
    Public Property Jumin As String
    Public Property birthDay As String
    Public Property Sex As String
    Public Property Nai As Integer
    Public Property Tel As String
    Public Property Kwamok As String
    Public Property Doctor As String
    Public Property ByungSil As String
    Public Property yoyangKiho As String
    Public Property hosName As String
    Public Property ysCode As String
    Public Property LabMyung As String
    Public Property subCode As String
    Public Property subMyung As String
    Public Property sampleType As String
    Public Property SampleTypeName As String
    Public Property bloodDate As String
End Class
