' Defines the shapes of query results that join chart, lab and visit data, and turns a joined
' visit row into the gdRecord type from cspModComRecord. GdJoinRecord pairs a RecordData row with
' a VisitRecord, and ToGdreocrd copies fields from both into one gdRecord, converting signature
' bytes to Base64 text. RecordData maps several properties to column names that differ from the
' property names, and it splits its comma-separated OrderDay into a list each time that list is
' read.
Imports System.ComponentModel.DataAnnotations.Schema

''' <summary>
''' Adds a Laymd string, mapped to the column "laymd", to the inherited lab result fields, so one
''' query row can carry both.
''' </summary>
Public Class CustomLa
    Inherits cspModels.Cs2002.LabResult

    <Column("laymd")>
    Public Property Laymd() As String

End Class

Public Class ChLaJoin
    Public Property ChartRecord As cspModels.Cs2002.ChartRecord
    Public Property LaList As List(Of cspModels.Cs2002.LabResult)
End Class

Public Class GdJoinRecord
    Public Property Record As RecordData
    Public Property PatientDetail As cspModels.Cs2002.VisitRecord

    ''' <summary>
    ''' Both PatientDetail and Record must be set before the call, because the first two assignments
    ''' read PatientDetail.Chk and Record.ChartCheck and either one being Nothing throws a
    ''' NullReferenceException. Every RecordData property except OrderDays is copied, and the
    ''' remaining values come from PatientDetail.
    ''' </summary>
    Function ToGdreocrd() As cspModComRecord.modComRecord.gdRecord
        Dim GdRec As cspModComRecord.modComRecord.gdRecord = Nothing
        GdRec.Chk = Me.PatientDetail.Chk
        GdRec.chChk = Me.Record.ChartCheck
        GdRec.okChk = Me.Record.PatientOkCheck
        GdRec.Jinchal = Me.Record.GdJinchal
        GdRec.bsCode = Me.Record.Bscode
        GdRec.Orderday = Me.Record.OrderDay
        GdRec.chJGubun = Me.Record.ChJGubun
        GdRec.chMinYmd = Me.Record.ChMinYmd
        GdRec.chMaxYmd = Me.Record.ChMaxYmd
        GdRec.Ymd = Me.Record.PatientDate
        GdRec.NotPickupedCount = Me.Record.NotPickupedCount
        GdRec.PickupedCount = Me.Record.PickedUpedCount
        GdRec.Auto = Me.PatientDetail.Auto
        GdRec.jrAuto = Me.PatientDetail.Jrauto
        GdRec.Saup = Me.PatientDetail.Saup
        GdRec.Weibgu = Me.PatientDetail.Weibgu
        GdRec.Chart = Me.PatientDetail.Chart
        GdRec.Yuhyung = Me.PatientDetail.Yuhyung
        GdRec.Time = Me.PatientDetail.Time
        GdRec.Gubun = Me.PatientDetail.Gubun
        GdRec.sebuGubun = Me.PatientDetail.SebuGubun
        GdRec.Jupymd = Me.PatientDetail.Jupymd
        GdRec.jupTime = Me.PatientDetail.Juptime
        GdRec.jupChk = Me.PatientDetail.Jupchk
        GdRec.Cymd = Me.PatientDetail.Cymd
        GdRec.cTime = Me.PatientDetail.Ctime
        GdRec.Suname = Me.PatientDetail.Suname
        GdRec.Jumin = Me.PatientDetail.Jumin
        GdRec.birthDay = Me.PatientDetail.Birthday
        GdRec.Sex = Me.PatientDetail.Sex
        GdRec.Nai = Me.PatientDetail.Nai
        GdRec.erChk = Me.PatientDetail.Erchk
        GdRec.spChk = Me.PatientDetail.Spchk
        GdRec.snChk = Me.PatientDetail.Snchk
        GdRec.teChk = Me.PatientDetail.Techk
        GdRec.Chamgo = Me.PatientDetail.Chamgo
        GdRec.jinryoChk = Me.PatientDetail.Jinryochk
        GdRec.Username = Me.PatientDetail.Username
        GdRec.jUsername = Me.PatientDetail.Jusername
        GdRec.cUsername = Me.PatientDetail.Cusername
        GdRec.Etc1 = Me.PatientDetail.Etc1
        GdRec.Etc2 = Me.PatientDetail.Etc2
        GdRec.Etc3 = Me.PatientDetail.Etc3
        GdRec.Etc4 = Me.PatientDetail.Etc4
        GdRec.Etc5 = Me.PatientDetail.Etc5
        GdRec.Dc = Me.PatientDetail.Dc
        GdRec.Progress = Me.PatientDetail.Progress
        GdRec.progressRtf = Me.PatientDetail.Progressrtf
        GdRec.inDate = Me.PatientDetail.Indate
        GdRec.acDate = Me.PatientDetail.Acdate
        GdRec.opDate = Me.PatientDetail.Opdate
        GdRec.acUser = Me.PatientDetail.Acuser
        GdRec.opUser = Me.PatientDetail.Opuser
        ' Signatures are byte arrays stored as Base64 text, so the bytes 1, 2, 3 become "AQID". A
        ' missing signature becomes an empty string rather than Nothing.
        GdRec.acSign = If(Me.PatientDetail?.Acsign IsNot Nothing, Convert.ToBase64String(Me.PatientDetail.Acsign), String.Empty)
        GdRec.opSign = If(Me.PatientDetail?.Opsign IsNot Nothing, Convert.ToBase64String(Me.PatientDetail.Opsign), String.Empty)
        GdRec.acCert = Me.PatientDetail.Accert
        GdRec.opCert = Me.PatientDetail.Opcert
        GdRec.Etc6 = Me.PatientDetail.Etc6
        GdRec.Etc7 = Me.PatientDetail.Etc7
        GdRec.Etc8 = Me.PatientDetail.Etc8
        GdRec.Etc9 = Me.PatientDetail.Etc9
        GdRec.Etc10 = Me.PatientDetail.Etc10
        GdRec.durSend = Me.PatientDetail.Dursend
        GdRec.Etc11 = Me.PatientDetail.Etc11
        GdRec.Etc12 = Me.PatientDetail.Etc12
        GdRec.Etc13 = Me.PatientDetail.Etc13
        GdRec.Etc14 = Me.PatientDetail.Etc14
        GdRec.Etc15 = Me.PatientDetail.Etc15
        GdRec.Joje = Me.PatientDetail.Joje
        GdRec.yakGubun = Me.PatientDetail.Yakgubun
        GdRec.orderGubun = Me.PatientDetail.Ordergubun
        ' IndateView and ListInDate have no source field. They start as False and as a new empty
        ' list, so each returned record owns its own list.
        GdRec.IndateView = False
        GdRec.ListInDate = New List(Of String)
        Return GdRec

    End Function
End Class

''' <summary>
''' A property with a Column attribute binds to that column name instead of its own name: ChartCheck
''' reads ch_chk, PatientOkCheck reads gd_okchk, PickedUpedCount reads pickuped_count and
''' PatientDate reads gd_ymd.
''' </summary>
Public Class RecordData
    Public Property GdJinchal As String
    Public Property ChMinYmd As String
    Public Property ChMaxYmd As String
    <Column("ch_chk")>
    Public Property ChartCheck As String
    <Column("gd_okchk")>
    Public Property PatientOkCheck As String
    Public Property NotPickupedCount As String
    <Column("pickuped_count")>
    Public Property PickedUpedCount As String
    <Column("gd_ymd")>
    Public Property PatientDate As String
    Public Property OrderDay As String
    Public Property Bscode As String
    Public Property ChJGubun As String

    ''' <summary>
    ''' A new list is built on every read, so changing the list does not change OrderDay. Empty
    ''' entries are dropped: "1,,3," splits into "1", "", "3", "" and yields "1" and "3". A Nothing
    ''' or empty OrderDay yields an empty list.
    ''' </summary>
    Public ReadOnly Property OrderDays As List(Of String)
        Get
            If OrderDay Is Nothing Then
                Return New List(Of String)
            Else
                Return OrderDay.Split(",").ToList.FindAll(New Predicate(Of String)(Function(x) Not String.IsNullOrEmpty(x)))
            End If
        End Get
    End Property
End Class
