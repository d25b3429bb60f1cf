''' <summary>
''' Wraps one print page's Graphics so text and images are placed by proportional coordinates. The
''' constructor can rotate the drawing surface. GetX and GetY scale a 0–210 horizontal or 0–297
''' vertical value onto the page bounds, and the draw methods place output at those scaled points.
''' </summary>
Public Class DrawRotateUtil
    Private font As Drawing.Font = New Drawing.Font("굴림", 10)
    Private ReadOnly g As Drawing.Graphics
    Private ReadOnly width As Integer
    Private ReadOnly height As Integer

    Sub New(e As Drawing.Printing.PrintPageEventArgs, rotate As Integer)
        g = e.Graphics

        Select Case rotate
            Case 180
                ' The origin moves to the bottom-right corner before the 180-degree turn so the
                ' flipped output stays on the page; any rotate value other than 90, 180 or 270
                ' leaves the Graphics untransformed.
                g.TranslateTransform(e.PageBounds.Width, e.PageBounds.Height)
                g.RotateTransform(rotate)

            Case 90
                g.TranslateTransform(e.PageBounds.Width, 0)
                g.RotateTransform(rotate)

            Case 270
                g.TranslateTransform(0, e.PageBounds.Height)
                g.RotateTransform(rotate)
        End Select

        width = e.PageBounds.Width
        height = e.PageBounds.Height
    End Sub

    Public Function GetX(per As Single) As Single
        ' For example, on an 850-unit-wide page GetX(105) = 850 * 0.5 = 425.
        Return width * (per / 210)
    End Function

    Public Function GetY(per As Single) As Single
        Return height * (per / 297)
    End Function

    Public Sub SetFont(font As Drawing.Font)
        ' The previous font is disposed, so the caller gives up ownership of the font passed in.
        Me.font?.Dispose()
        Me.font = font
    End Sub

    Public Sub DrawString(text As String, xPer As Single, yPer As Single, rotate As Boolean, fontSize As Integer)
        Using font As New Drawing.Font(Me.font.FontFamily, fontSize, Me.font.Style)
            g.DrawString(text, font, Drawing.Brushes.Black, New Drawing.PointF(GetX(xPer), GetY(yPer)))
        End Using
    End Sub

    Public Sub DrawImage(image As Drawing.Image, xPer As Single, yPer As Single, Optional widthPer As Single = -1, Optional heightPer As Single = -1)
        Dim x = GetX(xPer)
        Dim y = GetY(yPer)

        ' Scaling happens only when both sizes are positive; otherwise the image is drawn at its
        ' own size.
        If widthPer > 0 AndAlso heightPer > 0 Then
            Dim wid = GetX(widthPer)
            Dim hgt = GetY(heightPer)
            g.DrawImage(image, x, y, wid, hgt)
            Return
        End If

        g.DrawImage(image, x, y)
    End Sub
End Class
