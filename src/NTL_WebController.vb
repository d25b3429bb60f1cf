''' <summary>
''' Drives a WebBrowser through the lab center site: open the login page, fill in id and password,
''' click login, then go to the upload or download page. Each navigation and the login click are
''' followed by Loading, because the next step reads elements from the page just loaded. Show_Upload
''' returns True only when a file was picked. The one-argument constructor leaves id and pwd
''' Nothing.
''' </summary>
Public Class NTL_WebController
    ReadOnly web As WebBrowser
    ReadOnly id As String
    ReadOnly pwd As String

    Public Sub New(web As WebBrowser)
        Me.web = web
    End Sub

    Public Sub New(web As WebBrowser, id As String, pwd As String)
        Me.New(web)
        Me.id = id
        Me.pwd = pwd
    End Sub


    Friend Function Show_Upload() As Boolean
        Load() 'ntl.labcenter.kr 접속
        ' Login waits for the page after clicking before the next navigation starts.
        Login()

        NavigateUpLoadUri()
        If FindExcelFile() Then
            FileUpload()
            Return True
        End If
        Return False
    End Function

    Friend Function Show_Download() As Boolean
        Load() 'ntl.labcenter.kr 접속
        Login()

        NavigateDownloadUri()
        Return True
    End Function

    Private Sub Load()
        web.Navigate("https://ntl.labcenter.kr/webclient/MemberLogin.aspx")
        Loading()
    End Sub

    Private Sub Login()
        Dim txtId = web.Document.GetElementById("txtMemberID_I")
        Dim txtPwd = web.Document.GetElementById("txtMemberPassword_I")
        Dim btnLogin = web.Document.GetElementById("btnLogin")
        txtId.SetAttribute("value", id)
        txtPwd.SetAttribute("value", pwd)
        btnLogin.InvokeMember("click")
        Loading()
    End Sub

    Private Sub NavigateUpLoadUri()
        web.Url = New Uri("https://ntl.labcenter.kr/webclient/LabRegUpload.aspx")
        Loading()
    End Sub

    Private Function FindExcelFile() As Boolean
        Dim uploadControl1 = web.Document.GetElementById("uploadControl1")
        uploadControl1.InvokeMember("click")
        Dim msg = uploadControl1.GetAttribute("value")
        ' Clicking the input opens the file picker. An empty or Nothing value, as after
        ' cancelling, gives False, so the upload button is not clicked.
        Return msg?.Trim <> ""
    End Function

    Private Sub FileUpload()
        Dim btnUpload = web.Document.GetElementById("btnUpload")
        btnUpload.InvokeMember("click")
    End Sub

    Private Sub NavigateDownloadUri()
        web.Url = New Uri("https://ntl.labcenter.kr/webclient/LabRegDownload.aspx")
        Loading()
    End Sub

    Private Sub Loading()
        Do
            ' DoEvents lets the control process the navigation while this UI-thread loop waits for
            ' it, and the extra second afterwards blocks the UI.
            Application.DoEvents()
        Loop While Not (web.ReadyState = WebBrowserReadyState.Complete And Not web.IsBusy)
        Threading.Thread.Sleep(1000)
    End Sub

End Class
