''' <summary>
''' Carries an error reply as three values, an integer status code, a string error code and a
''' message, each a plain get/set property over a private field.
''' </summary>
Public Class ErrorResponseDto
    Public Property StatusCode() As Integer
        Set(ByVal Value As Integer)
            _StatusCode = Value
        End Set

        Get
            Return _StatusCode
        End Get
    End Property

    ''' <summary>
    ''' Reads as 0 until assigned, while the two string fields read as Nothing.
    ''' </summary>
    Private _StatusCode As Integer
    Public Property ErrorCode() As String
        Set(ByVal Value As String)
            _ErrorCode = Value
        End Set

        Get
            Return _ErrorCode
        End Get
    End Property

    Private _ErrorCode As String
    Public Property ErrorMessage() As String
        Set(ByVal Value As String)
            _ErrorMessage = Value
        End Set

        Get
            Return _ErrorMessage
        End Get
    End Property

    Private _ErrorMessage As String

End Class
