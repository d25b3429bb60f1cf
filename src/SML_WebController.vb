' Drives a ChromiumWebBrowser through a lab web portal by loading pages and running scripts in its
' frame. Each public entry point logs in first, then either sets a start date and clicks the
' matching export button, or opens an upload dialog and sends the listed files. Fixed delays stand
' in for waiting on page state. One step uses a real OS mouse click that briefly moves the user's
' cursor.
Imports AutoItX3Lib
Imports System.Net.Http
Imports Newtonsoft.Json
Imports CefSharp
Imports CefSharp.WinForms
Imports cspModCommon.modCommon


Public Class SML_WebController

    Inherits ChromeBrowserBase

    Public Sub New(cWeb As ChromiumWebBrowser, id As String, pwd As String)
        MyBase.New(cWeb, id, pwd)
    End Sub
    ''' <summary>
    ''' Presses and releases the left button wherever the cursor is, since both position arguments
    ''' are zero.
    ''' </summary>
    Private Sub RaiseMouseClick()
        mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
        mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
    End Sub


    Public Overloads Overrides Async Function Navigate_Download(ymd As String) As Task
        Await Login()
        Await Download(ymd)
    End Function
    Public Overloads Overrides Async Function Navigate_Upload(excelFilePath As String) As Task(Of Boolean)
        Await Login()
        Return Await Upload()
    End Function

    Private Shadows Async Function Login() As Task
        Await CWeb.LoadUrlAsync("https://lab.smlab.co.kr/smllab/login")
        ' SerializeObject turns the value into a quoted, escaped JavaScript string literal.
        Await Frame.EvaluateScriptAsync($"document.getElementById('awcucd').value = {JsonConvert.SerializeObject(Id)}")
        Await Frame.EvaluateScriptAsync($"document.getElementById('awpass').value = {JsonConvert.SerializeObject(Pwd)}")
        Await Frame.EvaluateScriptAsync("document.getElementById('btnLogin').click()")
        ' Gives the login a fixed 500 ms before the next page is loaded.
        Await Task.Delay(500)
    End Function
    Private Shadows Async Function Download(ymd As String) As Task
        Await CWeb.LoadUrlAsync("https://lab.smlab.co.kr/smllab/webDown/webDownList")
        Await Frame.EvaluateScriptAsync($"document.getElementById('periodStaDt').value = {JsonConvert.SerializeObject(CStr(sFormat(ymd, "0000-00-00")))}")
        Await Task.Delay(500)
        ' Clicks every element whose text matches, not just the first one.
        Await Frame.EvaluateScriptAsync($"
const excelDownload = () => {{
    let hc = document.getElementsByClassName('ck-btn btn_search')
    for (let i = 0; i < hc.length; i++){{
        let innerText = hc[i].text
        if (innerText == '엑셀 다운로드'){{
            hc[i].click()
        }}
    }}
}}
excelDownload()")
    End Function
    Private Shadows Async Function Upload() As Task(Of Boolean)
        Await CWeb.LoadUrlAsync("https://lab.smlab.co.kr/smllab/register/registerList")
        Await Task.Delay(500)
        Await Frame.EvaluateScriptAsync($"
const callSend = () => {{
    let hc = document.getElementsByClassName('ck-btn')
    for (let i = 0; i < hc.length; i++){{
        let innerText = hc[i].text;
        if (innerText == '전송하기'){{
            hc[i].click()
        }}
    }}
}}")
        Await Frame.EvaluateScriptAsync($"openUpDownModal()")
        ' Clicks at (200, 200) from the browser's top-left corner while the modal is open.
        Await CWebMouseClick()
        Await Frame.EvaluateScriptAsync($"document.getElementById('uploadBtn').click()")
        Dim resp = Await Frame.EvaluateScriptAsync($"document.getElementsByClassName('file_list')[0].innerText")
        ' A null result becomes Nothing, which VB compares as equal to "", so it returns False.
        If resp.Result?.ToString()?.Trim() <> "" Then
            Await Task.Delay(1000)
            Await Frame.EvaluateScriptAsync($"callSend()")
            Return True
        Else
            Return False
        End If
    End Function


    Private Shadows Async Function CWebMouseClick() As Task
        Await Task.Delay(200)
        Dim nowPos As Point = Windows.Forms.Cursor.Position
        Dim pos = Me.CWeb.PointToScreen(New Point(0, 0))
        Windows.Forms.Cursor.Position = New Point(pos.X + 200, pos.Y + 200)
        RaiseMouseClick()
        Windows.Forms.Cursor.Position = nowPos
        Await Task.Delay(200)
    End Function
End Class
