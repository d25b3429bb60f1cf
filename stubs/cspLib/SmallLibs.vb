' Stand-ins for small parts of the maker's libraries that src/ uses members of: cspLogs.Exceptions
' (ExceptionLogService), cspHerbs (HerbsRxPubPrint).
' Written from the calls in src/, not from the originals.
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Threading.Tasks

Namespace cspLogs.Exceptions

    ''' <summary>Writes exceptions to the error log (Log\Error_yyyyMMdd.log under the application folder).</summary>
    Public Class ExceptionLogService
        Private Shared ReadOnly _lock As New Object

        Public Function LoggingErrorAsync(ex As Exception) As Task
            Return Task.Run(Sub() Write(ex))
        End Function

        Public Sub LoggingError(ex As Exception)
            Write(ex)
        End Sub

        Private Shared Sub Write(ex As Exception)
            If ex Is Nothing Then Exit Sub
            Try
                Dim dir = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Log")
                IO.Directory.CreateDirectory(dir)
                SyncLock _lock
                    IO.File.AppendAllText(IO.Path.Combine(dir, "Error_" & Date.Now.ToString("yyyyMMdd") & ".log"),
                                          Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & ex.ToString() & Environment.NewLine)
                End SyncLock
            Catch
            End Try
        End Sub
    End Class

End Namespace

Namespace cspHerbs

    ''' <summary>Prints a herbal prescription model (HerbsRxModel) as a list of its fields and its
    ''' ingredient lines on the default printer (a plain stand-in of the prescription form). A print
    ''' error is shown when showError, otherwise thrown.</summary>
    Public Class HerbsRxPubPrint
        Implements IDisposable

        Private ReadOnly _model As Object
        Private ReadOnly _showError As Boolean

        Public Sub New(model As Object, Optional showError As Boolean = True)
            _model = model
            _showError = showError
        End Sub

        Private Shared Function Describe(o As Object) As List(Of String)
            Dim res As New List(Of String)
            If o Is Nothing Then Return res
            For Each m In o.GetType().GetMembers(BindingFlags.Public Or BindingFlags.Instance)
                Dim v As Object
                If TypeOf m Is FieldInfo Then
                    v = DirectCast(m, FieldInfo).GetValue(o)
                ElseIf TypeOf m Is PropertyInfo AndAlso DirectCast(m, PropertyInfo).GetIndexParameters().Length = 0 Then
                    v = DirectCast(m, PropertyInfo).GetValue(o, Nothing)
                Else
                    Continue For
                End If
                If TypeOf v Is IEnumerable AndAlso Not TypeOf v Is String Then
                    For Each item In DirectCast(v, IEnumerable)
                        res.Add("  - " & String.Join(", ", Describe(item)))
                    Next
                ElseIf v IsNot Nothing AndAlso v.ToString().Trim() <> "" Then
                    res.Add(m.Name & " : " & v.ToString())
                End If
            Next
            Return res
        End Function

        Public Sub Print()
            Dim lines = Describe(_model)
            Dim pos As Integer = 0
            Try
                Using doc As New PrintDocument()
                    doc.DocumentName = "첩약처방전"
                    AddHandler doc.PrintPage,
                        Sub(sender As Object, e As PrintPageEventArgs)
                            Dim y As Single = e.MarginBounds.Top
                            Dim onPrinter = cspDrawPrint.PageText.OnPrinter(e)
                            Using tf As New Font("돋움", 16, FontStyle.Bold), f As New Font("돋움", 10)
                                If pos = 0 Then
                                    cspDrawPrint.PageText.DrawString(e.Graphics, onPrinter, "첩약처방전", tf, Brushes.Black, New RectangleF(e.MarginBounds.Left, y, 0, 0))
                                    y += tf.GetHeight(e.Graphics) * 2
                                End If
                                Do While pos < lines.Count AndAlso y + f.GetHeight(e.Graphics) < e.MarginBounds.Bottom
                                    cspDrawPrint.PageText.DrawString(e.Graphics, onPrinter, lines(pos), f, Brushes.Black, New RectangleF(e.MarginBounds.Left, y, 0, 0))
                                    y += f.GetHeight(e.Graphics)
                                    pos += 1
                                Loop
                            End Using
                            e.HasMorePages = pos < lines.Count
                        End Sub
                    doc.Print()
                End Using
            Catch ex As Exception
                If Not _showError Then Throw
                MessageBox.Show("출력 오류 : " & ex.Message, "출력", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
