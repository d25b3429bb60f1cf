' Stand-in for the maker's form print controller cspChPrint.SPrint.Controller (SprPrintController,
' eSprPrint): collects the records of a form (surgery record) and prints them as a titled list of
' field: value lines through System.Drawing.Printing. Written from the calls in src/, not from the
' original.
Imports System.Drawing.Printing
Imports System.Reflection

Namespace cspChPrint.SPrint.Controller

    ''' <summary>The forms the controller can print.</summary>
    Public Enum eSprPrint
        수술기록 = 0
    End Enum

    ''' <summary>The records added for printing.</summary>
    Public Class SprPrintValues
        Friend ReadOnly Items As New List(Of Object)

        ''' <summary>Adds a surgery record: the operation and its sub record (OperationModel, OperationSubModel).</summary>
        Public Sub 수술기록OPRecord(op As Object, os As Object)
            Items.Add(op)
            Items.Add(os)
        End Sub

        ''' <summary>Adds a past surgery record: the operation and its surgery text (Operation, Sot).</summary>
        Public Sub 수술기록PrevOPRecord(op As Object, sot As Object)
            Items.Add(op)
            Items.Add(sot)
        End Sub
    End Class

    Public Class SprPrintController
        Private ReadOnly _kind As eSprPrint
        Private ReadOnly _values As New SprPrintValues()

        Public Sub New(kind As eSprPrint)
            _kind = kind
        End Sub

        Public ReadOnly Property AddValues As SprPrintValues
            Get
                Return _values
            End Get
        End Property

        ''' <summary>The printed lines: every public field and property of every added record (a list's items
        ''' joined, a picture's bytes left out).</summary>
        Friend Function Lines() As List(Of String)
            Dim res As New List(Of String)
            For Each o In _values.Items
                If o Is Nothing Then Continue For
                For Each m In o.GetType().GetMembers(BindingFlags.Public Or BindingFlags.Instance)
                    Dim v As Object = Nothing
                    If TypeOf m Is FieldInfo Then
                        v = DirectCast(m, FieldInfo).GetValue(o)
                    ElseIf TypeOf m Is PropertyInfo AndAlso DirectCast(m, PropertyInfo).CanRead AndAlso
                           DirectCast(m, PropertyInfo).GetIndexParameters().Length = 0 Then
                        v = DirectCast(m, PropertyInfo).GetValue(o, Nothing)
                    Else
                        Continue For
                    End If
                    If TypeOf v Is Byte() Then Continue For
                    If TypeOf v Is IEnumerable(Of Object) Then v = String.Join(", ", DirectCast(v, IEnumerable(Of Object)))
                    Dim s = If(v Is Nothing, "", v.ToString())
                    If s.Trim() <> "" Then res.Add(m.Name & " : " & s)
                Next
                res.Add("")
            Next
            Return res
        End Function

        ''' <summary>Prints the form on the default printer.</summary>
        Public Sub PrintAll()
            Dim lines = Me.Lines()
            Dim pos As Integer = 0
            Try
                Using doc As New PrintDocument()
                    doc.DocumentName = _kind.ToString()
                    AddHandler doc.PrintPage,
                        Sub(sender As Object, e As PrintPageEventArgs)
                            Dim y As Single = e.MarginBounds.Top
                            Dim onPrinter = cspDrawPrint.PageText.OnPrinter(e)
                            Using tf As New Font("돋움", 16, FontStyle.Bold), f As New Font("돋움", 10)
                                If pos = 0 Then
                                    cspDrawPrint.PageText.DrawString(e.Graphics, onPrinter, _kind.ToString(), tf, Brushes.Black, New RectangleF(e.MarginBounds.Left, y, 0, 0))
                                    y += tf.GetHeight(e.Graphics) * 2
                                End If
                                Do While pos < lines.Count AndAlso y + f.GetHeight(e.Graphics) < e.MarginBounds.Bottom
                                    Dim r As New RectangleF(e.MarginBounds.Left, y, e.MarginBounds.Width, e.MarginBounds.Bottom - y)
                                    Dim sz = e.Graphics.MeasureString(lines(pos), f, CInt(r.Width))
                                    If sz.Height > r.Height AndAlso y > e.MarginBounds.Top Then Exit Do
                                    cspDrawPrint.PageText.DrawString(e.Graphics, onPrinter, lines(pos), f, Brushes.Black, r)
                                    y += Math.Max(sz.Height, f.GetHeight(e.Graphics))
                                    pos += 1
                                Loop
                            End Using
                            e.HasMorePages = pos < lines.Count
                        End Sub
                    doc.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show("출력 오류 : " & ex.Message, "출력", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub
    End Class

End Namespace
