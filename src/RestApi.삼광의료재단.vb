Imports Newtonsoft.Json.Linq

Partial Public Class RestApi

    Partial Public Class 삼광의료재단
        Private Const IS_TEST As Boolean = False
        Private ReadOnly id As String
        Private ReadOnly pwd As String

        Public ReadOnly Property BaseUrl As String
            Get
                Return "https://interface.smlab.co.kr"
            End Get
        End Property

        ''' <summary>
        ''' All five endpoint properties append a fixed path to BaseUrl: one for login, one each for
        ''' sending and cancelling orders, one for results and one for result state, so changing
        ''' BaseUrl moves them all.
        ''' </summary>
        Public ReadOnly Property UrlLoginToken As String
            Get
                Return $"{BaseUrl}/authentication/login"
            End Get
        End Property

        Public ReadOnly Property UrlSendOrder As String
            Get
                Return $"{BaseUrl}/ocs/integrationInterface/orders"
            End Get
        End Property

        Public ReadOnly Property UrlCancelOrders As String
            Get
                Return $"{BaseUrl}/ocs/integrationInterface/cancelorders"
            End Get
        End Property

        Public ReadOnly Property UrlGetResult As String
            Get
                Return $"{BaseUrl}/ocs/integrationInterface/results"
            End Get
        End Property

        Public ReadOnly Property UrlResultState As String
            Get
                Return $"{BaseUrl}/ocs/integrationInterface/resultstate"
            End Get
        End Property

        ''' <summary>
        ''' Stores id and password exactly as given; unlike the constructor in RestApi.vb, the
        ''' password is not encrypted here.
        ''' </summary>
        Friend Sub New(id As String, pwd As String)
            Me.id = id
            Me.pwd = pwd
        End Sub

    End Class
End Class
