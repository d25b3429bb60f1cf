' Stand-in for the maker's print helper library cspDrawPrint (clsDrawPrint): GDI+ drawing of
' text cells, lines, boxes and pictures on a PrintDocument page laid out as a grid of
' columns x rows (Set_Position). Written from the calls in src/, not from the original.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

' cspChPrint draws its printer-page text through PageText too.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("cspChPrint")>

Namespace cspDrawPrint

    Public Class clsDrawPrint
        Private _g As Graphics
        Private _area As RectangleF
        Private _cols As Single = 100
        Private _rows As Single = 100
        Private _offX As Single
        Private _offY As Single
        Private _font As Drawing.Font = New Drawing.Font("돋움", 9, FontStyle.Regular, GraphicsUnit.Point)
        Private _pen As Drawing.Pen = New Drawing.Pen(Brushes.Black, 1)
        Private _textInPoints As Boolean

        ''' <summary>Lays the page of e out as nCols columns by nRows rows; offX/offY shift
        ''' everything (in 1/100 inch).</summary>
        Public Sub Set_Position(e As PrintPageEventArgs, nCols As Single, nRows As Single,
                                Optional offX As Single = 0, Optional offY As Single = 0)
            _g = e.Graphics
            _textInPoints = PageText.OnPrinter(e)
            _area = New RectangleF(e.PageBounds.X, e.PageBounds.Y, e.PageBounds.Width, e.PageBounds.Height)
            If nCols > 0 Then _cols = nCols
            If nRows > 0 Then _rows = nRows
            _offX = offX
            _offY = offY
        End Sub

        ''' <summary>Sets the font for the following text (same arguments as a Font).</summary>
        Public Sub Font(familyName As String, emSize As Single, Optional style As FontStyle = FontStyle.Regular,
                        Optional unit As GraphicsUnit = GraphicsUnit.Point, Optional gdiCharSet As Byte = 1,
                        Optional gdiVerticalFont As Boolean = False)
            _font = New Drawing.Font(familyName, emSize, style, unit, gdiCharSet, gdiVerticalFont)
        End Sub

        ''' <summary>Sets the pen for the following lines and boxes.</summary>
        Public Sub Pen(brush As Brush, width As Single, Optional dash As DashStyle = DashStyle.Solid,
                       Optional dashPattern As Object = Nothing)
            _pen = New Drawing.Pen(If(brush, Brushes.Black), width)
            _pen.DashStyle = dash
            If dash = DashStyle.Custom AndAlso TypeOf dashPattern Is Single() Then _pen.DashPattern = CType(dashPattern, Single())
        End Sub

        Private Function X(col As Single) As Single
            Return _area.X + _offX + col * _area.Width / _cols
        End Function

        Private Function Y(row As Single) As Single
            Return _area.Y + _offY + row * _area.Height / _rows
        End Function

        Private Function CellRect(x1 As Single, y1 As Single, x2 As Single, y2 As Single) As RectangleF
            Dim l = X(Math.Min(x1, x2)), t = Y(Math.Min(y1, y2))
            Return New RectangleF(l, t, X(Math.Max(x1, x2)) - l, Y(Math.Max(y1, y2)) - t)
        End Function

        ''' <summary>Draws a line (when x1=x2 or y1=y2) or a box from (x1,y1) to (x2,y2) in grid units.</summary>
        Public Sub myDrawBox(x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            If _g Is Nothing Then Exit Sub
            If x1 = x2 OrElse y1 = y2 Then
                _g.DrawLine(_pen, X(x1), Y(y1), X(x2), Y(y2))
            Else
                Dim r = CellRect(x1, y1, x2, y2)
                _g.DrawRectangle(_pen, r.X, r.Y, r.Width, r.Height)
            End If
        End Sub

        ''' <summary>Text in the cell (x1,y1)-(x2,y2). sAlign L/C/R; xGap/yGap shift the text (1/100 inch);
        ''' oBrush is the text colour (black when Nothing); iJustThick: -1 wraps inside the cell, 0 keeps one
        ''' line, 1 shrinks the font until the text fits one line; bBox draws the cell border with the
        ''' current pen; vRatio places the text vertically (0 top, 0.5 middle, 1 bottom).</summary>
        Public Sub myCelText(sText As Object, x1 As Single, y1 As Single, x2 As Single, y2 As Single,
                             Optional sAlign As String = "L", Optional xGap As Single = 0, Optional yGap As Single = 0,
                             Optional oBrush As Brush = Nothing, Optional iJustThick As Integer = -1,
                             Optional bBox As Boolean = False, Optional vRatio As Single = 0.45F)
            DrawCell(sText, CellRect(x1, y1, x2, y2), sAlign, xGap, yGap, oBrush, iJustThick, bBox, vRatio)
        End Sub

        ''' <summary>myCelText with the rows first: (text, y1, y2, x1, x2, ...).</summary>
        Public Sub myCelText_ForVB(sText As Object, y1 As Single, y2 As Single, x1 As Single, x2 As Single,
                                   Optional sAlign As String = "L", Optional xGap As Single = 0, Optional yGap As Single = 0,
                                   Optional oBrush As Brush = Nothing, Optional iJustThick As Integer = -1,
                                   Optional bBox As Boolean = False, Optional vRatio As Single = 0.45F)
            DrawCell(sText, CellRect(x1, y1, x2, y2), sAlign, xGap, yGap, oBrush, iJustThick, bBox, vRatio)
        End Sub

        ''' <summary>Free text in the area (x1,y1)-(x2,y2), not clipped to it.</summary>
        Public Sub myText(sText As Object, x1 As Single, y1 As Single, x2 As Single, y2 As Single,
                          Optional sAlign As String = "L", Optional xGap As Single = 0, Optional yGap As Single = 0,
                          Optional oBrush As Brush = Nothing, Optional iJustThick As Integer = -1,
                          Optional bBox As Boolean = False, Optional vRatio As Single = 0.45F)
            DrawCell(sText, CellRect(x1, y1, x2, y2), sAlign, xGap, yGap, oBrush, iJustThick, bBox, vRatio, False)
        End Sub

        ''' <summary>myText with the rows first: (text, y1, y2, x1, x2, ...).</summary>
        Public Sub myText_ForVB(sText As Object, y1 As Single, y2 As Single, x1 As Single, x2 As Single,
                                Optional sAlign As String = "L", Optional xGap As Single = 0, Optional yGap As Single = 0,
                                Optional oBrush As Brush = Nothing, Optional iJustThick As Integer = -1,
                                Optional bBox As Boolean = False, Optional vRatio As Single = 0.45F)
            DrawCell(sText, CellRect(x1, y1, x2, y2), sAlign, xGap, yGap, oBrush, iJustThick, bBox, vRatio, False)
        End Sub

        Private Sub DrawCell(sText As Object, r As RectangleF, sAlign As String, xGap As Single, yGap As Single,
                             oBrush As Brush, iJustThick As Integer, bBox As Boolean, vRatio As Single,
                             Optional clip As Boolean = True)
            If _g Is Nothing Then Exit Sub
            If bBox Then _g.DrawRectangle(_pen, r.X, r.Y, r.Width, r.Height)
            Dim s As String = If(sText Is Nothing OrElse IsDBNull(sText), "", CStr(sText))
            If s = "" Then Exit Sub
            Using sf As New StringFormat()
                Select Case UCase(Trim(sAlign & ""))
                    Case "C" : sf.Alignment = StringAlignment.Center
                    Case "R" : sf.Alignment = StringAlignment.Far
                    Case Else : sf.Alignment = StringAlignment.Near
                End Select
                If iJustThick >= 0 Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                Dim f = _font
                If iJustThick > 0 Then
                    Do While f.Size > 4 AndAlso _g.MeasureString(s, f, New PointF(0, 0), sf).Width > r.Width
                        f = New Drawing.Font(f.FontFamily, f.Size * 0.9F, f.Style, f.Unit, f.GdiCharSet, f.GdiVerticalFont)
                    Loop
                End If
                Dim sz = _g.MeasureString(s, f, CInt(Math.Max(1, r.Width)), sf)
                Dim top = r.Y + Math.Max(0, r.Height - sz.Height) * vRatio
                Dim layout As New RectangleF(r.X + xGap, top + yGap, r.Width, Math.Max(r.Height, sz.Height))
                Dim old = _g.Clip
                If clip Then _g.SetClip(New RectangleF(r.X, r.Y - 1, r.Width, layout.Bottom - r.Y + 1), CombineMode.Intersect)
                PageText.DrawString(_g, _textInPoints, s, f, If(oBrush, Brushes.Black), layout, sf)
                If clip Then _g.Clip = old
            End Using
        End Sub

        ''' <summary>Draws an image stretched into (x1,y1)-(x2,y2), inset by the given margins (1/100 inch).</summary>
        Public Sub myDrawPic(img As Image, x1 As Single, y1 As Single, x2 As Single, y2 As Single,
                             Optional padLeft As Single = 0, Optional padTop As Single = 0,
                             Optional padRight As Single = 0, Optional padBottom As Single = 0)
            If _g Is Nothing OrElse img Is Nothing Then Exit Sub
            Dim r = CellRect(x1, y1, x2, y2)
            _g.DrawImage(img, r.X + padLeft, r.Y + padTop, Math.Max(1, r.Width - padLeft - padRight),
                         Math.Max(1, r.Height - padTop - padBottom))
        End Sub
    End Class

    ''' <summary>Text on a page of a PrintDocument. On Mono's printer page (libgdiplus on PostScript) DrawString places the
    ''' layout box and sizes the font as if 1/100 inch were a point, while lines and clips are right: there the text is
    ''' drawn at 0.72 of both, not clipped to the box (a caller clips).</summary>
    Friend Module PageText
        ''' <summary>True on the printer's own page (not a preview's) drawn by libgdiplus (Unix).</summary>
        Friend Function OnPrinter(e As PrintPageEventArgs) As Boolean
            Return Environment.OSVersion.Platform = PlatformID.Unix AndAlso e.Graphics.DpiX = e.PageSettings.PrinterResolution.X
        End Function

        Friend Sub DrawString(g As Graphics, onPrinter As Boolean, s As String, f As Drawing.Font, b As Brush, layout As RectangleF,
                              Optional sf As StringFormat = Nothing)
            If Not onPrinter Then
                g.DrawString(s, f, b, layout, sf)
                Exit Sub
            End If
            Using pf As New Drawing.Font(f.FontFamily, f.Size * 0.72F, f.Style, f.Unit), pt As New StringFormat(If(sf, StringFormat.GenericDefault))
                pt.FormatFlags = pt.FormatFlags Or StringFormatFlags.NoClip
                g.DrawString(s, pf, b, New RectangleF(layout.X * 0.72F, layout.Y * 0.72F, layout.Width * 0.72F, layout.Height * 0.72F), pt)
            End Using
        End Sub
    End Module

End Namespace
