' Stand-in for CefSharp.WinForms.ChromiumWebBrowser (a Chromium-based browser control). No browser
' engine is rebuilt: this plain control keeps the address it is sent to, raises the loading
' events callers wait for, shows the address, and runs no page script (every script gets an
' empty response).
Imports System.Threading.Tasks
Imports CefSharp

Namespace CefSharp.WinForms

    Public Class ChromiumWebBrowser
        Inherits Control

        Private _address As String = ""
        Private ReadOnly _mainFrame As New MainFrame()

        ''' <summary>Raised with IsLoading True when a load starts and False when it ends.</summary>
        Public Event LoadingStateChanged As EventHandler(Of LoadingStateChangedEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.White
        End Sub

        ''' <summary>The address last sent to the browser.</summary>
        Public ReadOnly Property Address As String
            Get
                Return _address
            End Get
        End Property

        ''' <summary>The object that handles downloads. This browser downloads nothing, so the
        ''' handler is only kept (any handler object is taken).</summary>
        Public Property DownloadHandler As Object

        ''' <summary>Starts loading url: keeps the address and raises the loading events.</summary>
        Public Sub Load(url As String)
            SetAddress(url)
            OnLoadingStateChanged(New LoadingStateChangedEventArgs(True))
            OnLoadingStateChanged(New LoadingStateChangedEventArgs(False))
        End Sub

        ''' <summary>Loads url and completes when the load has ended.</summary>
        Public Async Function LoadUrlAsync(url As String) As Task
            SetAddress(url)
            OnLoadingStateChanged(New LoadingStateChangedEventArgs(True))
            Await Task.Yield()
            OnLoadingStateChanged(New LoadingStateChangedEventArgs(False))
        End Function

        Public Function GetMainFrame() As IFrame
            Return _mainFrame
        End Function

        Protected Overridable Sub OnLoadingStateChanged(e As LoadingStateChangedEventArgs)
            RaiseEvent LoadingStateChanged(Me, e)
        End Sub

        Private Sub SetAddress(url As String)
            _address = If(url, "")
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim text As String = "No web browser engine is available here." & vbCrLf & _address
            TextRenderer.DrawText(e.Graphics, text, Font, ClientRectangle, ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        ' The page frame: it runs no script and answers every script with an empty result.
        Private NotInheritable Class MainFrame
            Implements IFrame

            Public Function EvaluateScriptAsync(script As String) As Task(Of JavascriptResponse) Implements IFrame.EvaluateScriptAsync
                Return Task.FromResult(New JavascriptResponse())
            End Function
        End Class

    End Class

End Namespace
