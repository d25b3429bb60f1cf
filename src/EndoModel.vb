''' <summary>
''' One endoscopy patient: the reservation (date, time, doctor room, reason, who booked it) and
''' the reception (date and time) of a chart. Check "0" is waiting, "1" done.
''' </summary>
Public Class EndoModel
    Public Property Auto As Long
    Public Property Ykauto As Long
    Public Property Chart As String
    Public Property Yuhyung As String
    Public Property Suname As String
    Public Property Weibgu As String
    Public Property Jinchal As String
    Public Property Ykymd As String
    Public Property Yktime As String
    Public Property Ykname As String
    Public Property Dymd As String
    Public Property Dtime As String
    Public Property Sayu As String
    Public Property Check As String
    Public Property Username As String
End Class
