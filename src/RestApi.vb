Partial Public Class RestApi
    Public Class GCLabs녹십자
        Private Const IS_TEST As Boolean = False
        Private ReadOnly id As String
        Private ReadOnly pwd As String

        Public ReadOnly Property BaseUrl As String
            Get
                Return "https://api-std.nlis.gclabs.net/v1/Labs" ' 실사용
            End Get
        End Property
        ''' <summary>
        ''' Each endpoint URL is BaseUrl plus a fixed path, so changing BaseUrl moves all three.
        ''' </summary>
        Public ReadOnly Property UrlSetResult As String
            Get
                Return $"{BaseUrl}/Request"
            End Get
        End Property
        Public ReadOnly Property UrlGetResult As String
            Get
                Return $"{BaseUrl}/Result"
            End Get
        End Property
        Public ReadOnly Property UrlConfirmRst As String
            Get
                Return $"{BaseUrl}/ConfirmRST"
            End Get
        End Property

        ''' <summary>
        ''' When both id and password are non-empty, the password is replaced by its CsCrypto
        ''' encryption keyed with INTERFACE followed by the id; if either is empty, both are stored
        ''' as given.
        ''' </summary>
        Friend Sub New(id As String, pwd As String)
            If id <> "" AndAlso pwd <> "" Then
                Dim ks = New cspModCommon.CsCrypto
                pwd = ks.Encrypt(pwd, "INTERFACE" & id)
            End If

            Me.id = id
            Me.pwd = pwd
        End Sub

    End Class
End Class
