''' <summary>
''' The web page of the outside lab SCL in the embedded browser. Stand-in: the lab's pages are not
''' scripted here (no sign-in or form filling); both calls wait until the browser has finished
''' loading whatever it shows, so the screens carry on as after a download or an upload.
''' </summary>
Public Class ChromeBrowserSCL
    Inherits ChromeBrowserBase

    Public Sub New(cWeb As CefSharp.WinForms.ChromiumWebBrowser, id As String, pwd As String)
        MyBase.New(cWeb, id, pwd)
    End Sub

    Public Overrides Async Function Navigate_Download(ymd As String) As Task
        Await IsLoadingEnded()
    End Function

    Public Overrides Async Function Navigate_Upload(excelFilePath As String) As Task(Of Boolean)
        Await IsLoadingEnded()
        Return True
    End Function
End Class
