' Base class for automations that drive an embedded Chromium control with a login id and password.
' Derived types implement the download and upload navigation. The constructor subscribes to the
' control's loading-state event so that a private flag tracks whether a page is loading. The
' IsLoadingEnded overloads poll that flag, so derived code can await them between steps.
Imports CefSharp
Imports CefSharp.WinForms
Imports System

Public MustInherit Class ChromeBrowserBase
    Private _isLoading As Boolean

    Protected Property CWeb As ChromiumWebBrowser
    Protected Property Id As String
    Protected Property Pwd As String

    Protected ReadOnly Property Frame As IFrame
        Get
            Return CWeb.GetMainFrame
        End Get
    End Property

    Sub New(cWeb As ChromiumWebBrowser, id As String, pwd As String)
        Me.CWeb = cWeb
        Me.Id = id
        Me.Pwd = pwd

        AddHandler cWeb.LoadingStateChanged, Sub(s As Object, e As LoadingStateChangedEventArgs)
                                                 _isLoading = e.IsLoading
                                             End Sub
    End Sub

    Public MustOverride Function Navigate_Download(ymd As String) As Task

    Public MustOverride Function Navigate_Upload(excelFilePath As String) As Task(Of Boolean)

    Protected Async Function IsLoadingEnded() As Task(Of Boolean)
        Return Await IsLoadingEnded(0)
    End Function

    ''' <summary>
    ''' Waits 100 ms before the first check and then repeats 100 ms waits while the flag is set.
    ''' When loading stops, it adds the extra delay if that delay is positive. It always returns
    ''' True and has no timeout.
    ''' </summary>
    Protected Async Function IsLoadingEnded(millisecondsDelay As Integer) As Task(Of Boolean)
        Do
            Await Task.Delay(100)
        Loop While _isLoading

        If millisecondsDelay > 0 Then
            Await Task.Delay(millisecondsDelay)
        End If

        Return True
    End Function

End Class
