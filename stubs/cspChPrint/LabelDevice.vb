' Stand-in for a thermal label printer device's SDK (a device: connect, label set-up, device fonts,
' blocks, images and print; and the small label class TscPrint of the diet labels). The label is drawn
' through System.Drawing.Printing on the named Windows printer, one page per label copy; a printer that
' is not installed is reported as not connected (ConnectPrinter/TscPrint.Print return False).
' Coordinates and sizes are printer dots at 203 dpi (8 dots per mm). Density, speed, sensor and tear
' settings have no effect on a page printer. Written from the calls in src/, not from the device's SDK.
Imports System.Drawing.Printing

Namespace cspChPrint

    Public Module LabelDevice
        Friend Const Dpi As Single = 203

        Private _printer As String
        Private _connected As Boolean
        Private _paper As New Size(812, 400)
        Private ReadOnly _items As New List(Of Action(Of Graphics))

        ''' <summary>The folder of the running program (where the device library would sit).</summary>
        Public ReadOnly Property APPPATH As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        ''' <summary>Opens the printer printerName; False when no such printer is installed.</summary>
        Public Function ConnectPrinter(printerName As String) As Boolean
            _connected = PrinterInstalled(printerName)
            _printer = If(_connected, printerName.Trim(), Nothing)
            Return _connected
        End Function

        Public Sub DisconnectPrinter()
            _connected = False
            _printer = Nothing
        End Sub

        ''' <summary>Starts a label job.</summary>
        Public Sub StartLabel()
            _items.Clear()
        End Sub

        ''' <summary>Ends the label job.</summary>
        Public Sub EndLabel()
            _items.Clear()
        End Sub

        ''' <summary>Printer set-up (density 0-14, speed 1-3, orientation, gap sensor, sensor type, tear):
        ''' kept for the call, no effect on a page printer.</summary>
        Public Sub SetConfigOfPrinter(density As Integer, speed As Integer, orientation As Integer, gapSensor As Boolean,
                                      sensorType As Integer, tear As Boolean)
        End Sub

        ''' <summary>Label size in dots (width 200-812, height); offset, gap, distances and alignment are not used.</summary>
        Public Sub SetPaper(offset As Integer, gap As Integer, width As Integer, height As Integer, sDist As Integer,
                            gDist As Integer, align As Integer)
            _paper = New Size(Math.Max(1, width), Math.Max(1, height))
        End Sub

        ''' <summary>Empties the label buffer.</summary>
        Public Sub ClearBuffer()
            _items.Clear()
        End Sub

        ''' <summary>Text at (x, y) in device font fontNo (99 small, 100 normal, 102 large), scaled by
        ''' hMul/vMul, rotated by rotation * 90 degrees.</summary>
        Public Sub PrintDeviceFont(x As Integer, y As Integer, fontNo As Integer, hMul As Integer, vMul As Integer,
                                   rotation As Integer, bold As Boolean, text As String)
            Dim h As Single = Math.Max(8, (fontNo - 96) * 6) * Math.Max(1, vMul)
            Dim sx As Single = CSng(Math.Max(1, hMul)) / Math.Max(1, vMul)
            Dim s As String = text & ""
            _items.Add(Sub(g)
                           Dim st = g.Save()
                           g.TranslateTransform(x, y)
                           g.RotateTransform(90 * (rotation Mod 4))
                           g.ScaleTransform(sx, 1)
                           Using f As New Font("굴림", h, If(bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.World)
                               g.DrawString(s, f, Brushes.Black, 0, 0)
                           End Using
                           g.Restore(st)
                       End Sub)
        End Sub

        ''' <summary>A filled black block (x1, y1)-(x2, y2), used for lines.</summary>
        Public Sub PrintBlock(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer, mode As Integer, thickness As Integer)
            Dim r As New Rectangle(Math.Min(x1, x2), Math.Min(y1, y2), Math.Max(1, Math.Abs(x2 - x1)), Math.Max(1, Math.Abs(y2 - y1)))
            _items.Add(Sub(g) g.FillRectangle(Brushes.Black, r))
        End Sub

        ''' <summary>A Code 39 barcode of data at (x, y), height dots tall, 2 dots a narrow bar.</summary>
        Public Sub PrintBarcode(x As Integer, y As Integer, height As Integer, data As String)
            Dim d As String = data & ""
            Dim w As Single = (d.Length + 2) * 16 * 2
            _items.Add(Sub(g) Code39.Draw(g, d, New RectangleF(x, y, w, height)))
        End Sub

        ''' <summary>The image file path drawn at (x, y) in a width x height box; the file is read at once
        ''' (callers delete it right after). Dithering and compression are not used.</summary>
        Public Sub PrintImageLibWithSize_x86(x As Integer, y As Integer, width As Integer, height As Integer, path As String,
                                             dither As Integer, compress As Boolean)
            Dim img As Image
            Using ms As New IO.MemoryStream(IO.File.ReadAllBytes(path))
                Using src As Image = Image.FromStream(ms)
                    img = New Bitmap(src)
                End Using
            End Using
            _items.Add(Sub(g) g.DrawImage(img, New Rectangle(x, y, width, height)))
        End Sub

        ''' <summary>Prints the buffered label (sets x copies pages) on the connected printer.</summary>
        Public Sub Prints(sets As Integer, copies As Integer)
            If Not _connected Then Exit Sub
            Dim items = _items.ToList()
            PrintPages(_printer, _paper, Math.Max(1, sets) * Math.Max(1, copies), Sub(g) items.ForEach(Sub(a) a(g)))
        End Sub

        Friend Function PrinterInstalled(printerName As String) As Boolean
            If (printerName & "").Trim() = "" Then Return False
            Try
                For Each p As String In PrinterSettings.InstalledPrinters
                    If String.Equals(p, printerName.Trim(), StringComparison.OrdinalIgnoreCase) Then Return True
                Next
            Catch
            End Try
            Return False
        End Function

        ''' <summary>Prints pages copies of one label of paperDots size; draw paints it in dots.</summary>
        Friend Function PrintPages(printerName As String, paperDots As Size, pages As Integer, draw As Action(Of Graphics)) As Boolean
            Dim n As Integer = 0
            Try
                Using doc As New PrintDocument()
                    doc.PrinterSettings.PrinterName = printerName
                    If Not doc.PrinterSettings.IsValid Then Return False
                    doc.DocumentName = "label"
                    doc.DefaultPageSettings.PaperSize = New PaperSize("Label", CInt(paperDots.Width * 100 / Dpi), CInt(paperDots.Height * 100 / Dpi))
                    doc.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
                    doc.OriginAtMargins = True
                    AddHandler doc.PrintPage,
                        Sub(sender As Object, e As PrintPageEventArgs)
                            ' Dots to points: Mono's printer page places DrawString text in points whatever the page unit.
                            e.Graphics.PageUnit = GraphicsUnit.Point
                            e.Graphics.ScaleTransform(72 / Dpi, 72 / Dpi)
                            draw(e.Graphics)
                            n += 1
                            e.HasMorePages = n < pages
                        End Sub
                    doc.Print()
                End Using
                Return True
            Catch ex As Exception
                MessageBox.Show("라벨 출력 오류 : " & ex.Message, "라벨", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        End Function

        ''' <summary>A label of a given size (mm) on a printer: texts added at dot positions, printed one
        ''' label per Print call.</summary>
        Public Class TscPrint
            Implements IDisposable

            Private ReadOnly _printerName As String
            Private ReadOnly _sizeMm As Size
            Private _fontHeight As Integer = 24
            Private _fontStyle As FontStyle = FontStyle.Regular
            Private ReadOnly _texts As New List(Of Action(Of Graphics))

            Public Sub New(printerName As String, labelSizeMm As Size)
                _printerName = printerName
                _sizeMm = labelSizeMm
            End Sub

            Public Sub SetDefaultFontHeight(height As Integer)
                _fontHeight = height
            End Sub

            Public Sub SetDefaultFontStyle(style As FontStyle)
                _fontStyle = style
            End Sub

            ''' <summary>Text at (x, y) dots; height overrides the default font height when above 0.</summary>
            Public Sub AddText(x As Integer, y As Integer, text As String, Optional height As Integer = 0)
                Dim h As Single = If(height > 0, height, _fontHeight)
                Dim st As FontStyle = _fontStyle
                Dim s As String = text & ""
                _texts.Add(Sub(g)
                               Using f As New Font("굴림", h, st, GraphicsUnit.World)
                                   g.DrawString(s, f, Brushes.Black, x, y)
                               End Using
                           End Sub)
            End Sub

            ''' <summary>Prints the texts added since the last Print as one label; False when the printer
            ''' is not installed or printing failed.</summary>
            Public Function Print() As Boolean
                Dim items = _texts.ToList()
                _texts.Clear()
                If Not PrinterInstalled(_printerName) Then Return False
                Return PrintPages(_printerName.Trim(), New Size(_sizeMm.Width * 8, _sizeMm.Height * 8), 1, Sub(g) items.ForEach(Sub(a) a(g)))
            End Function

            Public Sub Dispose() Implements IDisposable.Dispose
                _texts.Clear()
            End Sub
        End Class
    End Module

End Namespace
