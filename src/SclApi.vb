Partial Public Class RestApi
Partial Public Class SclGateway
    Private Const IS_TEST As Boolean = False    ' 테스트 
    Private uSite As String
    Private ReadOnly Property BaseUrl As String
        Get
            Return "https://esmart.scllab.co.kr/scl"   ' 실사용
        End Get
    End Property
    ''' <summary>
    ''' The send, cancel and result URLs are BaseUrl plus a fixed path.
    ''' </summary>
    Private ReadOnly Property SendUrl As String
        Get
            Return BaseUrl + "/ReceiptApiSvr"
        End Get
    End Property
    Private ReadOnly Property CancelUrl As String
        Get
            Return BaseUrl + "/ReceiptCancelApiSvr"
        End Get
    End Property
    Private ReadOnly Property ResultUrl As String
        Get
            Return BaseUrl + "/ResultApiSvr"
        End Get
    End Property
    ''' <summary>
    ''' Recomputed from uSite on every read through Scl.AES256CBC; SclMethods.vb sends it as the
    ''' x-api-key header of each request.
    ''' </summary>
    Private ReadOnly Property EncryptedApiKey As String
        Get
            Return Scl.AES256CBC("53/2/" + uSite, "", "", True)
        End Get
    End Property

    ''' <summary>
    ''' uSite is the only per-instance input, and it feeds only the API key.
    ''' </summary>
    Public Sub New(uSite As String)
        Me.uSite = uSite
    End Sub
End Class
End Class
