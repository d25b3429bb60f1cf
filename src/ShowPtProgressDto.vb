''' <summary>
''' Holds ten values as get/set properties, one Long named GdAuto and nine strings, each kept in a
''' private backing field with no checking or conversion.
''' </summary>
Public Class ShowPtProgressDto
    ''' <summary>
    ''' The only numeric property, and it reads as 0 if never assigned.
    ''' </summary>
    Public Property GdAuto() As Long
        Set(ByVal Value As Long)
            _GdAuto = Value
        End Set

        Get
            Return _GdAuto
        End Get
    End Property

    Private _GdAuto As Long
    ''' <summary>
    ''' Each string property reads as Nothing until assigned, so callers should allow for Nothing.
    ''' </summary>
    Public Property Saup() As String
        Set(ByVal Value As String)
            _Saup = Value
        End Set

        Get
            Return _Saup
        End Get
    End Property

    Private _Saup As String
    Public Property Weibgu() As String
        Set(ByVal Value As String)
            _Weibgu = Value
        End Set

        Get
            Return _Weibgu
        End Get
    End Property

    Private _Weibgu As String
    Public Property Chart() As String
        Set(ByVal Value As String)
            _Chart = Value
        End Set

        Get
            Return _Chart
        End Get
    End Property

    Private _Chart As String
    ''' <summary>
    ''' Kept as a string, so any text assigned is stored as is, with no parsing.
    ''' </summary>
    Public Property Ymd() As String
        Set(ByVal Value As String)
            _Ymd = Value
        End Set

        Get
            Return _Ymd
        End Get
    End Property

    Private _Ymd As String
    Public Property Suname() As String
        Set(ByVal Value As String)
            _Suname = Value
        End Set

        Get
            Return _Suname
        End Get
    End Property

    Private _Suname As String
    Public Property Sex() As String
        Set(ByVal Value As String)
            _Sex = Value
        End Set

        Get
            Return _Sex
        End Get
    End Property

    Private _Sex As String
    ''' <summary>
    ''' A string rather than a number, so no range or format is enforced.
    ''' </summary>
    Public Property Nai() As String
        Set(ByVal Value As String)
            _Nai = Value
        End Set

        Get
            Return _Nai
        End Get
    End Property

    Private _Nai As String
    Public Property BsCode() As String
        Set(ByVal Value As String)
            _BsCode = Value
        End Set

        Get
            Return _BsCode
        End Get
    End Property

    Private _BsCode As String
    ''' <summary>
    ''' The last of the ten properties, and like the others it stores its value unchanged.
    ''' </summary>
    Public Property SebuGubun() As String
        Set(ByVal Value As String)
            _SebuGubun = Value
        End Set

        Get
            Return _SebuGubun
        End Get
    End Property

    Private _SebuGubun As String
End Class
