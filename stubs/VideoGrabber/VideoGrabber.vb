' Stand-in for the VideoGrabber capture control (VidGrab.VideoGrabber). No capture device driver
' is rebuilt: no devices are found and previews show an empty picture. A frame asked for is a blank
' placeholder frame, saved to the file and told by OnFrameCaptureCompleted; nothing is recorded.
' The licence string is only kept.

Namespace VidGrab

    ''' <summary>Raised when a captured frame has been saved.</summary>
    Public Class TOnFrameCaptureCompletedEventArgs
        Inherits EventArgs

        Public Sub New(fileName As String)
            Me.FileName = fileName
        End Sub

        Public ReadOnly Property FileName As String
    End Class

    ''' <summary>Raised for every frame that goes through the capture graph.</summary>
    Public Class TOnFrameProgress2EventArgs
        Inherits EventArgs
    End Class

    Partial Public Class VideoGrabber
        Inherits Control

        Private _previewing As Boolean
        Private _status As String = "No capture device"

        Public Event OnFrameCaptureCompleted As EventHandler(Of TOnFrameCaptureCompletedEventArgs)
        Public Event OnFrameProgress2 As EventHandler(Of TOnFrameProgress2EventArgs)

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.Black
            ForeColor = Color.White
            VideoDevice = -1
            VideoInput = -1
        End Sub

        ''' <summary>The video capture devices found, one a line: none here.</summary>
        Public ReadOnly Property VideoDevices As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>The inputs of the current device, one a line: none here.</summary>
        Public ReadOnly Property VideoInputs As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>Starts the preview of VideoDevice; False, as there is no device.</summary>
        Public Function StartPreview() As Boolean
            _previewing = False
            _status = "No capture device (device " & VideoDevice & ", input " & VideoInput & ")"
            Invalidate()
            Return False
        End Function

        ''' <summary>Stops the preview and any recording.</summary>
        Public Sub [Stop]()
            _previewing = False
            _status = "No capture device"
            Invalidate()
        End Sub

        ''' <summary>Captures the current frame to a file: with no device the frame is a blank placeholder of the
        ''' control's size, written as BMP or JPEG; OnFrameCaptureCompleted then tells the file's name.</summary>
        Public Function CaptureFrameTo(dest As TFrameCaptureDest, fileName As String) As Boolean
            Using frame As New Bitmap(Math.Max(1, Width), Math.Max(1, Height)), fs As New IO.FileStream(fileName, IO.FileMode.Create)
                Using g = Graphics.FromImage(frame)
                    g.Clear(BackColor)
                End Using
                frame.Save(fs, If(dest = TFrameCaptureDest.fc_BmpFile, Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Jpeg))
            End Using
            RaiseEvent OnFrameCaptureCompleted(Me, New TOnFrameCaptureCompletedEventArgs(OnDisk(fileName)))
            Return True
        End Function

        ''' <summary>The name of the file as it lies on disk: a Windows name (backslashes, any letter case) is mapped by
        ''' the system when the file is written, and the frame's file is told by the name it got there.</summary>
        Private Shared Function OnDisk(fileName As String) As String
            If IO.Path.DirectorySeparatorChar = "\"c Then Return fileName
            Dim path = If(fileName.StartsWith("/"), "/", "")
            For Each part In fileName.Split("\"c, "/"c).Where(Function(x) x <> "")
                Dim exact = IO.Path.Combine(path, part)
                Dim found = If(IO.File.Exists(exact) OrElse IO.Directory.Exists(exact) OrElse Not IO.Directory.Exists(path), Nothing,
                               IO.Directory.GetFileSystemEntries(path).FirstOrDefault(Function(e) String.Equals(IO.Path.GetFileName(e), part, StringComparison.OrdinalIgnoreCase)))
                path = If(found, exact)
            Next
            Return path
        End Function

        ''' <summary>Switches recording to a new file; False, as nothing is recorded.</summary>
        Public Function RecordToNewFileNow(newFileName As String, startNewFileImmediately As Boolean) As Boolean
            Return False
        End Function

        Public Function StopRecording() As Boolean
            Return False
        End Function

        ''' <summary>Shows a device dialog: there is no device, so the user is told so.</summary>
        Public Function ShowDialog(dialog As TDialog) As Boolean
            MessageBox.Show("No video capture device is available.", "VideoGrabber", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, _status, Font, ClientRectangle, ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

    End Class

End Namespace
