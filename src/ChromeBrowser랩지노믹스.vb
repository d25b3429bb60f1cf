' Drives an embedded Chromium browser through a lab web portal. Each public entry point logs in
' with the stored credentials first, then opens either the download page or the upload page.
' Injected script fills and submits the forms, and every page load is followed by IsLoadingEnded
' before the next step runs.
Imports CefSharp
Imports CefSharp.WinForms
Imports cspCalculateStructure
Imports cspModCommon

Public Class ChromeBrowser랩지노믹스
    Inherits ChromeBrowserBase
    Public Sub New(cWeb As ChromiumWebBrowser, id As String, pwd As String)
        MyBase.New(cWeb, id, pwd)
    End Sub

    ''' <summary>
    ''' Backslashes are escaped first so the ones added later are not doubled; for example, O'Neil
    ''' becomes O\'Neil, which keeps the single-quoted script literal closed, and null becomes
    ''' empty.
    ''' </summary>
    Private Shared Function JsEscape(s As String) As String
        Return If(s, "").Replace("\", "\\").Replace("'", "\'").Replace(vbCr, "\r").Replace(vbLf, "\n")
    End Function

    Private Async Function Login() As Task

        Await CWeb.LoadUrlAsync($"https://www.labgenomics.com/dx/lookup/")
        Await IsLoadingEnded()

        Await Frame?.EvaluateScriptAsync($"document.querySelector('[name=id]').value = '{JsEscape(Id)}';" & vbCrLf &
                          $"document.querySelector('[name=passwd]').value = '{JsEscape(Pwd)}';" & vbCrLf &
                          "document.querySelector('.login_button').click();")

        Await IsLoadingEnded()
    End Function

    Private Async Function NavigateToDownaload(ymd As String) As Task

        Await CWeb.LoadUrlAsync($"https://www.labgenomics.com/dx/lookup/download.php")
        Await IsLoadingEnded()

        ' The same date goes into both range fields, so the search covers one day.
        Await Frame?.EvaluateScriptAsync($"document.querySelector('#srh_prev').value = '{sFormat(ymd, "0000-00-00")}';" & vbCrLf &
                                         $"document.querySelector('#srh_next').value = '{sFormat(ymd, "0000-00-00")}';" & vbCrLf &
                                          "document.querySelector('.btn_b_s').click();")
        Await IsLoadingEnded()
    End Function

    Private Async Function NavigateToUpload(excelFilePath As String) As Task

        Await CWeb.LoadUrlAsync($"https://www.labgenomics.com/dx/lookup/upload.php")
        Await IsLoadingEnded()

        Await Task.Delay(1000)
        Dim btnUpload = Await Frame?.EvaluateScriptAsync($"document.querySelector('#upfile').getBoundingClientRect();")
        Dim CWebScreenPoint = CWeb.PointToScreen(New Point(0, 0))
        With btnUpload.Result
            ' The rectangle is relative to the viewport, so the control's screen origin is added
            ' to reach screen coordinates; x=100, width=40 at origin 200 clicks at 320.
            Dim screenX As Integer = .x + (.width / 2)
            Dim screenY As Integer = .y + (.height / 2)
            Cursor.Position = New Point(screenX + CWebScreenPoint.X, screenY + CWebScreenPoint.Y)
            ' A real OS mouse press and release at that point clicks the file input.
            mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
            mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
        End With


        Await Task.Delay(2000)
        ' After a two-second wait, the page's submit button is clicked by script.
        Dim btnResource = Await Frame?.EvaluateScriptAsync($"document.querySelector('.btn_b_s_in').click();")

    End Function

    ''' <summary>
    ''' Any failure is passed on to the caller.
    ''' </summary>
    Public Overrides Async Function Navigate_Download(ymd As String) As Task

        Await Login()
        Await NavigateToDownaload(ymd)
    End Function

    ''' <summary>
    ''' Unlike Navigate_Download, any exception from login or upload is caught and reported as
    ''' False.
    ''' </summary>
    Public Overrides Async Function Navigate_Upload(excelFilePath As String) As Task(Of Boolean)

        Try
            Await Login()
            Await NavigateToUpload(excelFilePath)
        Catch
            Return False
        End Try
        Return True
    End Function

End Class
