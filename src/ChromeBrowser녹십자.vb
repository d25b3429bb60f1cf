' Automates a lab web portal inside a CefSharp browser. Each public operation first logs in by
' loading the main page, filling the id and password fields and clicking the login button, then
' waits and calls the page's own moveToMenu script. Download writes one date into both date
' pickers, clicks every requestKind element, then clicks search. Upload only opens the batch
' registration menu.
Imports AutoItX3Lib
Imports cspClass
Imports cspModCommon.modCommon
Imports CefSharp.WinForms
Imports CefSharp
Imports Newtonsoft.Json

Public Class ChromeBrowser녹십자
    Inherits ChromeBrowserBase

    Public Sub New(cWeb As ChromiumWebBrowser, id As String, pwd As String)
        MyBase.New(cWeb, id, pwd)
    End Sub

    Public Overrides Async Function Navigate_Download(ymd As String) As Task
        Dim targetDay As DateTime = getDate(ymd, DateTime.MinValue)
        ' Both pickers get this one yyyy-MM-dd value, so the search covers a single day.
        Dim targetDate As String = targetDay.ToString("yyyy-MM-dd")

        Await Me.Login() '로그인
        Await IsLoadingEnded(500)

        Dim jsTemp As JavascriptResponse
        jsTemp = Await Me.Frame?.EvaluateScriptAsync($"moveToMenu('/ResultBatchReceive/ResultBatchReceive', 'WEB0120');")
        Await IsLoadingEnded(500)

        '날짜 설정
        jsTemp = Await Me.Frame?.EvaluateScriptAsync($"document.querySelector('#datepicker1').value = '{targetDate}';")
        jsTemp = Await Me.Frame?.EvaluateScriptAsync($"document.querySelector('#datepicker2').value = '{targetDate}';")

        '결과구분
        jsTemp = Await Me.Frame?.EvaluateScriptAsync($"document.querySelectorAll('[name=requestKind]').forEach((x) => {{x.click()}});")

        Await IsLoadingEnded(500)
        jsTemp = Await Me.Frame?.EvaluateScriptAsync($"document.querySelector('.btn_search').click();")
    End Function


    Public Overrides Async Function Navigate_Upload(excelFilePath As String) As Task(Of Boolean)

        Dim jsTemp As JavascriptResponse

        ' 로그인 먼저
        Await Me.Login()
        Await IsLoadingEnded(500)

        'Request Batch Regist
        jsTemp = Await Me.Frame?.EvaluateScriptAsync($"moveToMenu('/RequestBatchRegist/RequestBatchRegist', 'WEB0119');")

        ' True is returned whatever the menu script returned.
        Return True
    End Function

    Private Async Function Login() As Task
        ' Each operation reloads the main page here, so it starts from a fresh login.
        Await Me.CWeb.LoadUrlAsync("https://www.gclabs.co.kr/main")
        Await IsLoadingEnded()

        Dim js As JavascriptResponse
        ' JsonConvert.ToString quotes and escapes the value as a JavaScript string literal, and a
        ' null Id becomes an empty string, so the script stays valid.
        js = Await Me.Frame?.EvaluateScriptAsync($"document.querySelector('#userid').value = {JsonConvert.ToString(If(Me.Id, String.Empty))};")
        js = Await Me.Frame?.EvaluateScriptAsync($"document.querySelector('#passwd').value = {JsonConvert.ToString(If(Me.Pwd, String.Empty))};")

        js = Await Me.Frame?.EvaluateScriptAsync($"document.querySelector('.btn.btn-green').click();")
    End Function

End Class
