' Puts a CefSharp ChromiumWebBrowser into a parent control, but InitWebBrowser does so only for
' listed yoyangKiho values and for codes the YKihoUtils checks match. Init calls FileDownload,
' makes a 1x1 browser when the caller has none, and adds it to the parent. SetChromiumWebBrowser
' sets the download folder, adds the browser, docks it and brings it to the front.
Imports CefSharp.WinForms
Public Class ChromiumWebBrowserGallevel
    ''' <summary>
    ''' ByRef lets a browser created here flow back to the caller's variable, while an existing
    ''' browser is reused rather than replaced.
    ''' </summary>
    Private Shared Sub Init(ByRef cWeb As ChromiumWebBrowser, parentControl As Control)
        ' Runs on every call, even when cWeb already exists.
        cspModCommon.CsChromiumWebBrowser.FileDownload()

        If cWeb Is Nothing Then
            '초기 사이즈 불필요 dock.fill
            'cWeb.size.width가 0 이면 가끔 webbrowser사이즈 자동으로 조절되어 크게 보임.
            cWeb = New ChromiumWebBrowser With {.Size = New Drawing.Size(1, 1)}
        End If
        parentControl.Controls.Add(cWeb)
    End Sub

    Public Shared Sub InitWebBrowser(ByRef cWeb As ChromiumWebBrowser, parentControl As Control, yoyangKiho As String)

        ' Codes not listed, and not matched below, leave cWeb exactly as passed, which may still
        ' be Nothing.
        Select Case yoyangKiho
            Case "11365200", "34354255", "41303059", "36335347"
                Init(cWeb, parentControl)
            Case "12320871", "31379010", "41355709" 'EMR전용 브라우저 추가
                Init(cWeb, parentControl)
        End Select
        '******공통
        '씨젠
        If YKihoUtils.Is씨젠(yoyangKiho) = True Then
            Init(cWeb, parentControl)
        End If

        'SCL
        If YKihoUtils.IsSCL(yoyangKiho) = True Then
            Init(cWeb, parentControl)
        End If
    End Sub

    ''' <summary>
    ''' cWeb is taken ByVal and used at once, so it must already exist.
    ''' </summary>
    Public Shared Sub SetChromiumWebBrowser(cWeb As ChromiumWebBrowser, parent As Control)
        '다운로드 위치 outlab\download 로 수정
        cWeb.DownloadHandler = New cspModCommon.CsChromiumWebBrowser.DownLoadHandler(IO.Path.Combine(Windows.Forms.Application.StartupPath, "outlab", "download"))
        parent.Controls.Add(cWeb)
        ' Fill docking replaces the 1x1 starting size with the parent's client area.
        cWeb.Dock = DockStyle.Fill
        cWeb.BringToFront()
    End Sub

End Class
