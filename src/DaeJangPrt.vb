''' <summary>
''' Friend value-type record of string fields plus two Long fields, GdAuto and chAuto. Being a
''' Structure, it is copied whole on assignment.
''' </summary>
Friend Structure DaeJangPrt
    Public Ymd As String
    Public Chart As String
    Public Suname As String
    Public Sex As String
    Public Nai As String
    Public RunYn As String
    Public Hang As String
    Public Haesu As String
    Public Ctime As String
    Public Cuser As String
    Public Chamgo As String
    Public Sign As String
    Public GdAuto As Long
    Public chAuto As Long
    Public Weibgu As String
End Structure
