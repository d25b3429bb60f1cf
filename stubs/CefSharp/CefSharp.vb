' Stand-in for the CefSharp browser library (namespace CefSharp): the types the outside-lab portal
' code uses around ChromiumWebBrowser. No browser engine is built in, so no page script is run.

Namespace CefSharp

    ''' <summary>Stand-in for the result of a script run in a frame.</summary>
    Public Class JavascriptResponse
        ''' <summary>The value the script returned; always Nothing here, as no script is run.</summary>
        Public Property Result As Object
    End Class

    ''' <summary>Stand-in for a page frame of the browser.</summary>
    Public Interface IFrame
        Function EvaluateScriptAsync(script As String) As Threading.Tasks.Task(Of JavascriptResponse)
    End Interface

    ''' <summary>Raised when the browser starts or stops loading a page.</summary>
    Public Class LoadingStateChangedEventArgs
        Inherits EventArgs

        Public Sub New(isLoading As Boolean)
            Me.IsLoading = isLoading
        End Sub

        Public ReadOnly Property IsLoading As Boolean
    End Class

End Namespace
