' Stand-in for the maker's label/barcode print library cspChPrint (clsBarcode, YakgukBarcodeRecord,
' YakgukPrintBarcodeArgs): pharmacy and QC barcode labels printed through System.Drawing.Printing on
' the named printer, the barcode drawn as Code 39. Written from the calls in src/, not from the
' original. Loaded by file name too: DllRef("cspChPrint.dll", "clsBarcode").
Imports System.Drawing.Printing

Namespace cspChPrint

    ''' <summary>One drug line of a pharmacy barcode label.</summary>
    Public Class YakgukBarcodeRecord
        Public Property YsMyung As String
        Public Property Ymd As String
        Public Property Ilto As Object
        Public Property Haesu As Object
        Public Property Chongto As Object
        Public Property Yongbup As String
        Public Property HCode As String
    End Class

    ''' <summary>A pharmacy label job: patient header, printer, copies and the drug lines.</summary>
    Public Class YakgukPrintBarcodeArgs
        Public Property Chart As String
        Public Property Suname As String
        Public Property Sex As String
        Public Property Age As Object
        Public Property Ymd As String
        Public Property BsCode As String
        Public Property Jinchal As String
        Public Property PrinterName As String
        Public Property Weibgu As String
        Public Property Maesu As Integer = 1
        Public Property Records As List(Of YakgukBarcodeRecord)
        ''' <summary>Print method ("1" = one label per drug line).</summary>
        Public Property PMethod As String
        ''' <summary>"Y" adds the usage (Yongbup) line to each label.</summary>
        Public Property PMethodSub As String
    End Class

    Public Class clsBarcode

        ''' <summary>Prints one label per drug line (Maesu copies each) on args.PrinterName: patient line,
        ''' drug name, dose and a Code 39 barcode of chart and date.</summary>
        Public Sub YakgukBarcode(args As YakgukPrintBarcodeArgs)
            If args Is Nothing OrElse args.Records Is Nothing OrElse args.Records.Count = 0 Then Exit Sub
            Dim pages As New List(Of String())
            For Each r In args.Records
                Dim lines As New List(Of String) From {
                    $"{args.Chart} {args.Suname} ({args.Sex}/{args.Age}) {args.BsCode}",
                    $"{r.YsMyung}",
                    $"{r.Ilto} x {r.Haesu} x {r.Chongto}일  {FormatYmd(r.Ymd)}"}
                If UCase(args.PMethodSub & "") = "Y" AndAlso (r.Yongbup & "") <> "" Then lines.Add(r.Yongbup)
                For i = 1 To Math.Max(1, args.Maesu)
                    pages.Add(lines.ToArray())
                Next
            Next
            LabelPrinter.Print(args.PrinterName, pages, Function(p) (args.Chart & "").Trim() & (args.Ymd & "").Trim())
        End Sub

        ''' <summary>Prints a QC sample label: the barcode of qcData with midName under it, on printer printerName.</summary>
        Public Sub QcBarcodePrint(pMethod As Object, printerName As String, qcData As String, midName As String)
            Dim pages As New List(Of String()) From {New String() {"QC " & midName, qcData}}
            LabelPrinter.Print(printerName, pages, Function(p) qcData)
        End Sub

        Private Shared Function FormatYmd(ymd As String) As String
            Dim s = (ymd & "").Trim()
            If s.Length = 8 AndAlso IsNumeric(s) Then Return s.Substring(0, 4) & "-" & s.Substring(4, 2) & "-" & s.Substring(6, 2)
            Return s
        End Function
    End Class

    ''' <summary>Prints label pages (text lines and a barcode) on a printer by name.</summary>
    Friend Module LabelPrinter
        Public Sub Print(printerName As String, pages As List(Of String()), barcodeOf As Func(Of String(), String))
            If pages Is Nothing OrElse pages.Count = 0 Then Exit Sub
            Dim idx As Integer = 0
            Try
                Using doc As New PrintDocument()
                    If (printerName & "").Trim() <> "" Then
                        doc.PrinterSettings.PrinterName = printerName.Trim()
                        If Not doc.PrinterSettings.IsValid Then doc.PrinterSettings = New PrinterSettings()
                    End If
                    doc.DocumentName = "label"
                    AddHandler doc.PrintPage,
                        Sub(sender As Object, e As PrintPageEventArgs)
                            Dim lines = pages(idx)
                            Dim g = e.Graphics
                            Dim y As Single = e.MarginBounds.Top
                            Dim x As Single = e.MarginBounds.Left
                            Dim onPrinter = cspDrawPrint.PageText.OnPrinter(e)
                            Using f As New Font("돋움", 9, FontStyle.Regular)
                                For Each l In lines
                                    cspDrawPrint.PageText.DrawString(g, onPrinter, l, f, Brushes.Black, New RectangleF(x, y, 0, 0))
                                    y += f.GetHeight(g) + 2
                                Next
                            End Using
                            Dim code = barcodeOf(lines)
                            If code <> "" Then Code39.Draw(g, code, New RectangleF(x, y + 4, Math.Min(e.MarginBounds.Width, 300), 40))
                            idx += 1
                            e.HasMorePages = idx < pages.Count
                        End Sub
                    doc.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show("바코드 출력 오류 : " & ex.Message, "바코드", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub
    End Module

    ''' <summary>Code 39 bar pattern drawing (public symbology: each character is 9 elements, 3 of them wide).</summary>
    Friend Module Code39
        ' For each character: 9 elements, bar/space alternating from a bar; 1 = wide, 0 = narrow.
        Private ReadOnly Patterns As New Dictionary(Of Char, String) From {
            {"0"c, "000110100"}, {"1"c, "100100001"}, {"2"c, "001100001"}, {"3"c, "101100000"},
            {"4"c, "000110001"}, {"5"c, "100110000"}, {"6"c, "001110000"}, {"7"c, "000100101"},
            {"8"c, "100100100"}, {"9"c, "001100100"}, {"A"c, "100001001"}, {"B"c, "001001001"},
            {"C"c, "101001000"}, {"D"c, "000011001"}, {"E"c, "100011000"}, {"F"c, "001011000"},
            {"G"c, "000001101"}, {"H"c, "100001100"}, {"I"c, "001001100"}, {"J"c, "000011100"},
            {"K"c, "100000011"}, {"L"c, "001000011"}, {"M"c, "101000010"}, {"N"c, "000010011"},
            {"O"c, "100010010"}, {"P"c, "001010010"}, {"Q"c, "000000111"}, {"R"c, "100000110"},
            {"S"c, "001000110"}, {"T"c, "000010110"}, {"U"c, "110000001"}, {"V"c, "011000001"},
            {"W"c, "111000000"}, {"X"c, "010010001"}, {"Y"c, "110010000"}, {"Z"c, "011010000"},
            {"-"c, "010000101"}, {"."c, "110000100"}, {" "c, "011000100"}, {"$"c, "010101000"},
            {"/"c, "010100010"}, {"+"c, "010001010"}, {"%"c, "000101010"}, {"*"c, "010010100"}}

        Public Sub Draw(g As Graphics, data As String, r As RectangleF)
            Dim text = "*" & New String(UCase(data).Where(Function(c) Patterns.ContainsKey(c) AndAlso c <> "*"c).ToArray()) & "*"
            ' each character: 6 narrow + 3 wide (wide = 3 narrow) = 15 units, plus 1 unit gap
            Dim units = text.Length * 16 - 1
            Dim w As Single = r.Width / units
            Dim x As Single = r.X
            For Each ch In text
                Dim p = Patterns(ch)
                For i = 0 To 8
                    Dim ew As Single = If(p(i) = "1"c, 3 * w, w)
                    If i Mod 2 = 0 Then g.FillRectangle(Brushes.Black, x, r.Y, ew, r.Height)
                    x += ew
                Next
                x += w
            Next
        End Sub
    End Module

End Namespace
