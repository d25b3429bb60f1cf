' Stand-in for FarPoint Spread printing: PrintInfo and its rules, and a printer of a sheet's cells through
' System.Drawing.Printing (headers, texts, grid, page header with /l /c /r /p /pc /n codes, scale-to-width).
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

Namespace FarPoint.Win.Spread

    Public Class PrintMargin
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Property Header As Integer
        Public Property Footer As Integer
        Public Sub New()
        End Sub
        Public Sub New(top As Integer, left As Integer, right As Integer, bottom As Integer, header As Integer, footer As Integer)
            Me.Top = top : Me.Left = left : Me.Right = right : Me.Bottom = bottom : Me.Header = header : Me.Footer = footer
        End Sub
    End Class

    Public MustInherit Class SmartPrintRule
    End Class

    ''' <summary>Shrink from StartFactor down to EndFactor by Interval until the sheet fits.</summary>
    Public Class ScaleRule
        Inherits SmartPrintRule
        Public Property ResetOption As ResetOption
        Public Property StartFactor As Single
        Public Property EndFactor As Single
        Public Property Interval As Single
        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.ResetOption = resetOption : Me.StartFactor = startFactor : Me.EndFactor = endFactor : Me.Interval = interval
        End Sub
    End Class

    ''' <summary>Turn the page to landscape when the sheet does not fit.</summary>
    Public Class LandscapeRule
        Inherits SmartPrintRule
        Public Property ResetOption As ResetOption
        Public Sub New(resetOption As ResetOption)
            Me.ResetOption = resetOption
        End Sub
    End Class

    Public Class SmartPrintRulesCollection
        Inherits List(Of SmartPrintRule)
    End Class

    Public Class NoPrinterPrintInfo
        Public Property Bounds As Rectangle
        Public Property HardMarginX As Single
        Public Property HardMarginY As Single
        Public Property SupportColor As Boolean
    End Class

    Public Class PrintInfo
        Public Property Margin As New PrintMargin(50, 50, 50, 50, 30, 30)
        Public Property SmartPrintRules As New SmartPrintRulesCollection()
        Public Property UseSmartPrint As Boolean
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintPagesTall As Integer = 1
        Public Property UseMax As Boolean = True
        Public Property Header As String
        Public Property Footer As String
        Public Property Orientation As PrintOrientation
        Public Property PrintType As PrintType
        Public Property ShowColor As Boolean = True
        Public Property ShowGrid As Boolean = True
        Public Property ShowBorder As Boolean = True
        Public Property ShowShadows As Boolean
        Public Property ShowPrintDialog As Boolean
        Public Property Centering As Centering
        Public Property ShowColumnHeader As PrintHeader = PrintHeader.Show
        Public Property ShowRowHeader As PrintHeader = PrintHeader.Show
        Public Property ColumnHeader As PrintHeader
            Get
                Return ShowColumnHeader
            End Get
            Set(value As PrintHeader)
                ShowColumnHeader = value
            End Set
        End Property
        Public Property RowHeader As PrintHeader
            Get
                Return ShowRowHeader
            End Get
            Set(value As PrintHeader)
                ShowRowHeader = value
            End Set
        End Property
        Public Property ZoomFactor As Single = 1.0F
        Public Property Preview As Boolean
        Public Property EnhancePreview As Boolean
        Public Property BestFitRows As Boolean
        Public Property BestFitCols As Boolean
        Public Property Printer As String
        Public Property NoPrinterSetting As NoPrinterPrintInfo
        Public Property PageOrder As PrintPageOrder
        Public Property PdfSecurity As Object
    End Class

    ''' <summary>Prints one sheet: paginates rows (and columns when they don't fit) and draws the cells.</summary>
    Friend Class SheetPrinter
        Private ReadOnly sheet As SheetView
        Private ReadOnly info As PrintInfo
        Private ReadOnly font As Font
        Private pages As List(Of Tuple(Of Integer, Integer, Integer, Integer))
        Private pageIndex As Integer
        Private scale As Single = 1
        ' Mono's printer page (libgdiplus on PostScript) shows no TextRenderer text, and places and sizes DrawString text
        ' as if 1/100 inch were a point (lines and clips are right): text on the printer's own page goes through DrawString.
        Friend Shared PrinterPage As Graphics

        ''' <summary>Text in r on the printer page: drawn at 0.72 of the box and of the font's size, clipped to r.</summary>
        Friend Shared Sub DrawString(g As Graphics, text As String, font As Font, color As Color, r As RectangleF, flags As TextFormatFlags)
            Using sf As New StringFormat(StringFormatFlags.NoClip), pf As New Font(font.FontFamily, font.SizeInPoints * 0.72F, font.Style, GraphicsUnit.Point), b As New SolidBrush(color)
                sf.Alignment = If((flags And TextFormatFlags.HorizontalCenter) <> 0, StringAlignment.Center, If((flags And TextFormatFlags.Right) <> 0, StringAlignment.Far, StringAlignment.Near))
                sf.LineAlignment = If((flags And TextFormatFlags.VerticalCenter) <> 0, StringAlignment.Center, If((flags And TextFormatFlags.Bottom) <> 0, StringAlignment.Far, StringAlignment.Near))
                If (flags And TextFormatFlags.SingleLine) <> 0 Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                Dim st = g.Save()
                g.SetClip(r, Drawing2D.CombineMode.Intersect)
                g.DrawString(text, pf, b, New RectangleF(r.X * 0.72F, r.Y * 0.72F, r.Width * 0.72F, r.Height * 0.72F), sf)
                g.Restore(st)
            End Using
        End Sub

        Public Sub New(sheet As SheetView, font As Font)
            Me.sheet = sheet
            Me.info = If(sheet.PrintInfo, New PrintInfo())
            Me.font = font
        End Sub

        Public Sub Print(showDialog As Boolean)
            Using doc As New PrintDocument()
                doc.DocumentName = sheet.SheetName
                If Not String.IsNullOrEmpty(info.Printer) Then doc.PrinterSettings.PrinterName = info.Printer
                If info.Orientation = PrintOrientation.Landscape Then doc.DefaultPageSettings.Landscape = True
                If info.Orientation = PrintOrientation.Portrait Then doc.DefaultPageSettings.Landscape = False
                doc.DefaultPageSettings.Margins = New Margins(info.Margin.Left, info.Margin.Right, info.Margin.Top, info.Margin.Bottom)
                ' smart print: turn the page when the columns don't fit its width upright
                If info.UseSmartPrint AndAlso info.Orientation <> PrintOrientation.Portrait AndAlso info.SmartPrintRules.OfType(Of LandscapeRule)().Any() Then
                    Dim totalW As Integer = 0
                    For c As Integer = 0 To sheet.ColumnCount - 1
                        totalW += sheet.ColAxis.ShownSize(c)
                    Next
                    Try
                        Dim ps = doc.DefaultPageSettings.PaperSize
                        Dim upright As Integer = Math.Min(ps.Width, ps.Height) - info.Margin.Left - info.Margin.Right
                        If totalW > upright Then doc.DefaultPageSettings.Landscape = True
                    Catch ex As InvalidPrinterException
                    End Try
                End If
                If showDialog OrElse info.ShowPrintDialog Then
                    Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                        If dlg.ShowDialog() <> DialogResult.OK Then Return
                    End Using
                End If
                AddHandler doc.BeginPrint, Sub(s, e) pages = Nothing
                AddHandler doc.PrintPage, AddressOf PrintPage
                If info.Preview Then
                    Using pv As New PrintPreviewDialog With {.Document = doc, .Width = 900, .Height = 700}
                        pv.ShowDialog()
                    End Using
                Else
                    doc.Print()
                End If
            End Using
        End Sub

        Private Function HeaderRows() As Integer
            Return If(sheet.ColumnHeader.Visible AndAlso info.ShowColumnHeader <> PrintHeader.Hide, sheet.HeaderRowAxis.Count, 0)
        End Function

        Private Function RowHeaderWidth() As Integer
            If Not sheet.RowHeader.Visible OrElse info.ShowRowHeader = PrintHeader.Hide Then Return 0
            Dim w As Integer = 0
            For c As Integer = 0 To sheet.RowHeaderColAxis.Count - 1
                w += sheet.RowHeaderColAxis.ShownSize(c)
            Next
            Return w
        End Function

        Private Function HeaderHeight() As Single
            Dim h As Single = 0
            For r As Integer = 0 To HeaderRows() - 1
                h += sheet.HeaderRowAxis.ShownSize(r)
            Next
            Return h
        End Function

        Private Function PageHeaderHeight(g As Graphics) As Single
            If String.IsNullOrEmpty(info.Header) Then Return 0
            Dim lines As Integer = Split(info.Header, "/n").Where(Function(s) StripCodes(s, 0, 0).Trim() <> "").Count()
            Return Math.Max(1, lines) * font.GetHeight(g) + 6
        End Function

        Private Sub Paginate(g As Graphics, bounds As Rectangle)
            pages = New List(Of Tuple(Of Integer, Integer, Integer, Integer))
            Dim lastRow As Integer = sheet.RowCount - 1
            Dim totalW As Single = 0
            For c As Integer = 0 To sheet.ColumnCount - 1
                totalW += sheet.ColAxis.ShownSize(c)
            Next
            scale = info.ZoomFactor
            If info.UseSmartPrint AndAlso totalW > 0 Then
                Dim sr = info.SmartPrintRules.OfType(Of ScaleRule)().FirstOrDefault()
                Dim fit As Single = bounds.Width * Math.Max(1, info.SmartPrintPagesWide) / (totalW + RowHeaderWidth())
                If sr IsNot Nothing Then
                    ' Spread tries factors from StartFactor down to EndFactor in steps of
                    ' Interval. This stub instead goes straight to the factor that fits the width,
                    ' held between EndFactor and StartFactor. Interval and ResetOption are not
                    ' read here, and SmartPrintPagesTall plays no part in the scale.
                    scale = Math.Min(sr.StartFactor, Math.Max(sr.EndFactor, fit))
                Else
                    scale = Math.Min(1.0F, fit)
                End If
            End If
            If scale <= 0 Then scale = 1
            Dim availH As Single = bounds.Height / scale - HeaderHeight() - PageHeaderHeight(g) / scale
            Dim availW As Single = bounds.Width / scale - RowHeaderWidth()
            ' column bands
            Dim bands As New List(Of Tuple(Of Integer, Integer))
            Dim c0 As Integer = 0, w As Single = 0
            For c As Integer = 0 To sheet.ColumnCount - 1
                Dim cw As Single = sheet.ColAxis.ShownSize(c)
                If w + cw > availW AndAlso c > c0 Then
                    bands.Add(Tuple.Create(c0, c - 1)) : c0 = c : w = 0
                End If
                w += cw
            Next
            bands.Add(Tuple.Create(c0, Math.Max(c0, sheet.ColumnCount - 1)))
            Dim rowBands As New List(Of Tuple(Of Integer, Integer))
            Dim r0 As Integer = 0, h As Single = 0
            For r As Integer = 0 To lastRow
                Dim rh As Single = sheet.RowAxis.ShownSize(r)
                Dim ax = sheet.RowAxis.Item(r, False)
                If (h + rh > availH AndAlso r > r0) OrElse (ax IsNot Nothing AndAlso ax.PageBreak AndAlso r > r0) Then
                    rowBands.Add(Tuple.Create(r0, r - 1)) : r0 = r : h = 0
                End If
                h += rh
            Next
            rowBands.Add(Tuple.Create(r0, lastRow))
            If info.PageOrder = PrintPageOrder.OverThenDown Then
                For Each rb In rowBands
                    For Each cb In bands
                        pages.Add(Tuple.Create(rb.Item1, rb.Item2, cb.Item1, cb.Item2))
                    Next
                Next
            Else
                For Each cb In bands
                    For Each rb In rowBands
                        pages.Add(Tuple.Create(rb.Item1, rb.Item2, cb.Item1, cb.Item2))
                    Next
                Next
            End If
            pageIndex = 0
        End Sub

        Private Shared Function StripCodes(s As String, page As Integer, pageCount As Integer) As String
            ' Font and colour codes (/fn, /fz, /fb, /fi, /fu, /fk, /f with a number, and /cl) are
            ' only removed here, so header and footer text prints in one font and in black. In
            ' Spread these codes change the look of the text that follows them.
            s = Regex.Replace(s, "/f[nz]""[^""]*""", "")
            s = Regex.Replace(s, "/cl""[^""]*""", "")
            s = Regex.Replace(s, "/f[biuks]\d", "")
            s = Regex.Replace(s, "/f\d", "")
            s = s.Replace("/pc", pageCount.ToString()).Replace("/p", page.ToString())
            s = s.Replace("/dl", Date.Now.ToLongDateString()).Replace("/ds", Date.Now.ToShortDateString()).Replace("/tl", Date.Now.ToLongTimeString()).Replace("/ts", Date.Now.ToShortTimeString())
            s = s.Replace("//", "/")
            Return s
        End Function

        Private Sub DrawPageHeader(g As Graphics, bounds As Rectangle, page As Integer, pageCount As Integer)
            ' The header goes at the top of the margin bounds and the footer just below them;
            ' Margin.Header and Margin.Footer are not used. Spread places the header and footer by
            ' those two margins.
            DrawBand(g, bounds, info.Header, bounds.Top, page, pageCount)
            If Not String.IsNullOrEmpty(info.Footer) Then DrawBand(g, bounds, info.Footer, bounds.Bottom + 4, page, pageCount)
        End Sub

        Private Sub DrawBand(g As Graphics, bounds As Rectangle, text As String, top As Single, page As Integer, pageCount As Integer)
            If String.IsNullOrEmpty(text) Then Return
            Dim y As Single = top
            Dim lh As Single = font.GetHeight(g)
            For Each line In Split(text, "/n")
                Dim parts As New Dictionary(Of Char, String) From {{"l"c, ""}, {"c"c, ""}, {"r"c, ""}}
                Dim cur As Char = "l"c
                Dim i As Integer = 0
                Dim sb As New Text.StringBuilder()
                While i < line.Length
                    If line(i) = "/"c AndAlso i + 1 < line.Length AndAlso "lcr".IndexOf(line(i + 1)) >= 0 AndAlso Not (line(i + 1) = "c"c AndAlso i + 2 < line.Length AndAlso line(i + 2) = "l"c) Then
                        parts(cur) &= sb.ToString() : sb.Clear()
                        cur = line(i + 1) : i += 2
                    Else
                        sb.Append(line(i)) : i += 1
                    End If
                End While
                parts(cur) &= sb.ToString()
                Dim any As Boolean = False
                For Each kv In parts
                    Dim t As String = StripCodes(kv.Value, page, pageCount).TrimEnd()
                    If t.Trim() = "" Then Continue For
                    any = True
                    Dim sz = g.MeasureString(t, font)
                    Dim x As Single = bounds.Left
                    If kv.Key = "c"c Then x = bounds.Left + (bounds.Width - sz.Width) / 2
                    If kv.Key = "r"c Then x = bounds.Right - sz.Width
                    If g Is PrinterPage Then
                        DrawString(g, t, font, Color.Black, New RectangleF(bounds.Left, y, bounds.Width, lh), TextFormatFlags.SingleLine Or If(kv.Key = "c"c, TextFormatFlags.HorizontalCenter, If(kv.Key = "r"c, TextFormatFlags.Right, TextFormatFlags.Left)))
                    Else
                        g.DrawString(t, font, Brushes.Black, x, y)
                    End If
                Next
                If any Then y += lh
            Next
        End Sub

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            Dim g = e.Graphics
            Dim bounds As Rectangle = e.MarginBounds
            If pages Is Nothing Then Paginate(g, bounds)
            If pages.Count = 0 Then e.HasMorePages = False : Return
            PrinterPage = If(Environment.OSVersion.Platform = PlatformID.Unix AndAlso g.DpiX = e.PageSettings.PrinterResolution.X, g, Nothing)
            Dim p = pages(pageIndex)
            DrawPageHeader(g, bounds, pageIndex + 1, pages.Count)
            Dim top As Single = bounds.Top + PageHeaderHeight(g)
            Dim state = g.Save()
            Dim rhw As Integer = RowHeaderWidth()
            Dim totalW As Single = rhw
            For c As Integer = p.Item3 To p.Item4
                totalW += sheet.ColAxis.ShownSize(c)
            Next
            Dim left As Single = bounds.Left
            ' Only horizontal centring is done. Centering.Vertical, and the vertical half of Both,
            ' leave the sheet at the top of the page, where Spread centres it vertically.
            If info.Centering = Centering.Horizontal OrElse info.Centering = Centering.Both Then left = bounds.Left + Math.Max(0, (bounds.Width - totalW * scale) / 2)
            g.TranslateTransform(left, top)
            g.ScaleTransform(scale, scale)
            Dim y As Integer = 0
            For hr As Integer = 0 To HeaderRows() - 1
                Dim h As Integer = sheet.HeaderRowAxis.ShownSize(hr)
                If h = 0 Then Continue For
                If rhw > 0 Then
                    g.FillRectangle(Brushes.Gainsboro, 0, y, rhw, h)
                    g.DrawRectangle(Pens.Gray, 0, y, rhw, h)
                End If
                Dim x As Integer = rhw
                For c As Integer = p.Item3 To p.Item4
                    Dim w As Integer = sheet.ColAxis.ShownSize(c)
                    If w = 0 Then Continue For
                    Dim rc As New Rectangle(x, y, w, h)
                    g.FillRectangle(Brushes.Gainsboro, rc)
                    g.DrawRectangle(Pens.Gray, rc)
                    CellType.BaseCellType.DrawText(g, rc, sheet.ColumnHeaderText(hr, c), Color.Black, If(sheet.EffectiveFont(SheetArea.ColumnHeader, hr, c), font), CellHorizontalAlignment.Center, CellVerticalAlignment.Center, True, False)
                    x += w
                Next
                y += h
            Next
            For r As Integer = p.Item1 To p.Item2
                Dim h As Integer = sheet.RowAxis.ShownSize(r)
                If h = 0 Then Continue For
                If rhw > 0 Then
                    Dim hx As Integer = 0
                    For hc As Integer = 0 To sheet.RowHeaderColAxis.Count - 1
                        Dim hw As Integer = sheet.RowHeaderColAxis.ShownSize(hc)
                        If hw = 0 Then Continue For
                        Dim hrc As New Rectangle(hx, y, hw, h)
                        g.FillRectangle(Brushes.Gainsboro, hrc)
                        g.DrawRectangle(Pens.Gray, hrc)
                        CellType.BaseCellType.DrawText(g, hrc, sheet.RowHeaderText(r, hc), Color.Black, font, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False, False)
                        hx += hw
                    Next
                End If
                Dim x As Integer = rhw
                For c As Integer = p.Item3 To p.Item4
                    Dim w As Integer = sheet.ColAxis.ShownSize(c)
                    If w = 0 Then Continue For
                    Dim rc As New Rectangle(x, y, w, h)
                    Dim sp = sheet.SpanAt(SheetArea.Cells, r, c)
                    If sp IsNot Nothing AndAlso (sp.Row <> r OrElse sp.Column <> c) Then
                        x += w : Continue For
                    End If
                    If sp IsNot Nothing Then
                        Dim sw As Integer = 0, sh As Integer = 0
                        For cc As Integer = c To Math.Min(sp.Column + sp.ColumnCount - 1, p.Item4)
                            sw += sheet.ColAxis.ShownSize(cc)
                        Next
                        For rr As Integer = r To Math.Min(sp.Row + sp.RowCount - 1, p.Item2)
                            sh += sheet.RowAxis.ShownSize(rr)
                        Next
                        rc = New Rectangle(x, y, sw, sh)
                    End If
                    Dim bc As Color = sheet.EffectiveBackColor(SheetArea.Cells, r, c)
                    If info.ShowColor AndAlso Not bc.IsEmpty Then
                        Using b As New SolidBrush(bc)
                            g.FillRectangle(b, rc)
                        End Using
                    End If
                    If info.ShowGrid Then g.DrawRectangle(Pens.LightGray, rc)
                    Dim bd = sheet.EffectiveBorder(SheetArea.Cells, r, c)
                    If bd IsNot Nothing Then bd.Paint(g, rc)
                    Dim fc As Color = If(info.ShowColor, sheet.EffectiveForeColor(SheetArea.Cells, r, c), Color.Black)
                    Dim ct = sheet.FormatterOf(SheetArea.Cells, r, c)
                    Dim bct = TryCast(ct, CellType.BaseCellType)
                    Dim f As Font = If(sheet.EffectiveFont(SheetArea.Cells, r, c), font)
                    If bct IsNot Nothing Then
                        bct.PaintCell(g, rc, sheet.ValueAt(SheetArea.Cells, r, c), sheet.TextAt(SheetArea.Cells, r, c), fc, f, sheet.EffectiveHAlign(SheetArea.Cells, r, c), sheet.EffectiveVAlign(SheetArea.Cells, r, c), False)
                    Else
                        CellType.BaseCellType.DrawText(g, rc, sheet.TextAt(SheetArea.Cells, r, c), fc, f, sheet.EffectiveHAlign(SheetArea.Cells, r, c), sheet.EffectiveVAlign(SheetArea.Cells, r, c), False, False)
                    End If
                    x += w
                Next
                y += h
            Next
            If info.ShowBorder Then g.DrawRectangle(Pens.Black, 0, 0, CInt(totalW), y)
            g.Restore(state)
            PrinterPage = Nothing
            pageIndex += 1
            e.HasMorePages = pageIndex < pages.Count
        End Sub
    End Class

End Namespace
