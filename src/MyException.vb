' Defines an exception that carries the failed reply behind it alongside its message. Each
' constructor passes the message to Exception and stores its argument in the one property matching
' that argument's type, leaving the others unset, so a handler finds the payload by checking which
' property holds a value. ApiResponse, EnvelopeResponse and ApiError are auto-implemented, while
' the other four use explicit backing fields.
Imports System.Runtime.CompilerServices
Imports miteNo.BmlModel

Public Class MyException
    Inherits Exception
    Public Property ErrorResponse() As ErrorResponseDto
        Set(ByVal Value As ErrorResponseDto)
            _ErrorResponse = Value
        End Set

        Get
            Return _ErrorResponse
        End Get
    End Property

    Private _ErrorResponse As ErrorResponseDto
    Public Property Response() As ResponseDto
        Set(ByVal Value As ResponseDto)
            _Response = Value
        End Set

        Get
            Return _Response
        End Get
    End Property

    Private _Response As ResponseDto
    Public Property GCLabResponse() As GCLabResponse
        Set(ByVal Value As GCLabResponse)
            _GCLabResponse = Value
        End Set

        Get
            Return _GCLabResponse
        End Get
    End Property

    Private _GCLabResponse As GCLabResponse
    ''' <summary>
    ''' Auto-implemented and assigned only by the constructor that takes an ApiResponse.
    ''' </summary>
    Public Property ApiResponse As ApiResponse

    Public Property StatusChangeResponse() As ResponseStatusChange
        Set(ByVal Value As ResponseStatusChange)
            _StatusChangeResponse = Value
        End Set

        Get
            Return _StatusChangeResponse
        End Get
    End Property

    Private _StatusChangeResponse As ResponseStatusChange

    ''' <summary>
    ''' Set only by the constructor taking a RegistChartOrderResponse.
    ''' </summary>
    Public Property EnvelopeResponse As RegistChartOrderResponse

    Public Property ApiError As ApiError

    'Constructors
    Public Sub New(ByVal err As ApiResponse, ByVal message As String)

        ' The overloads differ only by the type of err, so passing a bare Nothing as err cannot
        ' pick one and fails to compile.
        MyBase.New(message)
        Me.ApiResponse = err
    End Sub

    Public Sub New(ByVal err As ErrorResponseDto, ByVal message As String)

        MyBase.New(message)
        Me.ErrorResponse = err
    End Sub

    Public Sub New(ByVal err As ResponseDto, ByVal message As String)

        MyBase.New(message)
        Me.Response = err
    End Sub

    Public Sub New(ByVal err As GCLabResponse, ByVal message As String)

        MyBase.New(message)
        Me.GCLabResponse = err
    End Sub

    Public Sub New(ByVal err As ResponseStatusChange, ByVal message As String)

        MyBase.New(message)
        Me.StatusChangeResponse = err
    End Sub

    Public Sub New(err As RegistChartOrderResponse, ByVal message As String)

        ' Parameters here lack ByVal, but Visual Basic passes by value by default, so it behaves
        ' like the other constructors.
        MyBase.New(message)
        Me.EnvelopeResponse = err
    End Sub

    Public Sub New(err As ApiError, message As String)
        MyBase.New(message)
        ' Settable after construction, since every property here is public read/write.
        Me.ApiError = err
    End Sub
End Class
