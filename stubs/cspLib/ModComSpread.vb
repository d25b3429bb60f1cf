' Stand-in for the maker's grid helper library cspModComSpread (modComSpread, clsSpreadPrint):
' small helpers over the FarPoint Spread stand-in (cell lookup by column name, header sort,
' check-all, tree nodes, Excel save, print; FrmSpreadSearch's search kinds). Written from the calls in src/, not from the original.
Imports System.Runtime.CompilerServices
Imports FarPoint.Win.Spread

Namespace cspModComSpread

    Public Module modComSpread

        ''' <summary>Column index of col: an index as is, or the column found by its name (Columns("name"), tag, or header label without its spaces).
        ''' -1 when not found.</summary>
        Private Function ColIndex(sheet As SheetView, col As Object) As Integer
            If col Is Nothing Then Return -1
            If TypeOf col Is String Then
                Dim s = CStr(col)
                Try
                    Dim c = sheet.Columns(s)
                    If c IsNot Nothing Then Return c.Index
                Catch
                End Try
                For i = 0 To sheet.ColumnCount - 1
                    If CStr(sheet.Columns(i).Tag & "") = s OrElse Replace(CStr(sheet.Columns(i).Label & ""), " ", "") = s Then Return i
                Next
                If IsNumeric(s) Then Return CInt(s)
                Return -1
            End If
            Return CInt(col)
        End Function

        ''' <summary>The cell in row at column col (index or column name).</summary>
        <Extension>
        Public Function CellX(sheet As SheetView, row As Integer, col As Object) As Cell
            Dim c = ColIndex(sheet, col)
            If c < 0 Then Throw New ArgumentException("column not found: " & CStr(col))
            Return sheet.Cells(row, c)
        End Function

        ''' <summary>The cell range from (row1, col1) to (row2, col2); columns by index or name.</summary>
        <Extension>
        Public Function CellX(sheet As SheetView, row1 As Integer, col1 As Object, row2 As Integer, col2 As Object) As Cell
            Dim c1 = ColIndex(sheet, col1), c2 = ColIndex(sheet, col2)
            If c1 < 0 OrElse c2 < 0 Then Throw New ArgumentException("column not found")
            Return sheet.Cells(Math.Min(row1, row2), Math.Min(c1, c2), Math.Max(row1, row2), Math.Max(c1, c2))
        End Function

        ''' <summary>The first cell whose Tag equals key (Nothing when none).</summary>
        <Extension>
        Public Function CellX(sheet As SheetView, key As Object) As Cell
            If key Is Nothing Then Return Nothing
            For r = 0 To sheet.RowCount - 1
                For c = 0 To sheet.ColumnCount - 1
                    Dim t = sheet.Cells(r, c).Tag
                    If t IsNot Nothing AndAlso Object.Equals(CStr(t), CStr(key)) Then Return sheet.Cells(r, c)
                Next
            Next
            Return Nothing
        End Function

        ''' <summary>Gives every grid on the form (and its child controls) the normal arrow cursor.</summary>
        Public Sub SpreadSetCursor(frm As Control)
            If frm Is Nothing Then Exit Sub
            For Each c As Control In frm.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Default
                If c.HasChildren Then SpreadSetCursor(c)
            Next
        End Sub

        ''' <summary>Asks for a file name (default sName.xls) and saves the grid as an Excel file.
        ''' bHeader also writes the column headers.</summary>
        Public Sub SaveExcel(sName As String, spread As FpSpread, Optional bHeader As Boolean = False)
            If spread Is Nothing Then Exit Sub
            Using dlg As New SaveFileDialog()
                dlg.Filter = "Excel (*.xls)|*.xls|All files (*.*)|*.*"
                dlg.FileName = sName & ".xls"
                dlg.OverwritePrompt = True
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                If bHeader Then
                    spread.SaveExcel(dlg.FileName, FarPoint.Excel.ExcelSaveFlags.SaveCustomColumnHeaders)
                Else
                    spread.SaveExcel(dlg.FileName)
                End If
            End Using
        End Sub

        Private ReadOnly _sortState As New System.Runtime.CompilerServices.ConditionalWeakTable(Of SheetView, Dictionary(Of Integer, Boolean))

        ''' <summary>A click on a column header sorts the active sheet by that column, ascending first
        ''' and then alternating.</summary>
        Public Sub SpreadSort(spread As FpSpread, e As CellClickEventArgs)
            If spread Is Nothing OrElse e Is Nothing OrElse Not e.ColumnHeader Then Exit Sub
            Dim sheet = spread.ActiveSheet
            If sheet Is Nothing OrElse e.Column < 0 OrElse e.Column >= sheet.ColumnCount Then Exit Sub
            Dim st = _sortState.GetOrCreateValue(sheet)
            Dim asc As Boolean = True
            If st.ContainsKey(e.Column) Then asc = Not st(e.Column)
            st.Clear()
            st(e.Column) = asc
            sheet.SortRows(e.Column, asc, True)
        End Sub

        ''' <summary>Same as SpreadSort.</summary>
        Public Sub SprSort(spread As FpSpread, e As CellClickEventArgs)
            SpreadSort(spread, e)
        End Sub

        ''' <summary>Sets the chosen borders of the range (row1,col1)-(row2,col2); a missing side is a thin black line.</summary>
        Public Sub BorderSet(sheet As SheetView, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer,
                             side As FarPoint.Win.ComplexBorderSide, bLeft As Boolean, bTop As Boolean,
                             bRight As Boolean, bBottom As Boolean)
            If sheet Is Nothing Then Exit Sub
            Dim s = If(side, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, Color.Black))
            Dim none As New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None)
            Dim r1 = Math.Max(0, Math.Min(row1, row2)), r2 = Math.Min(sheet.RowCount - 1, Math.Max(row1, row2))
            Dim c1 = Math.Max(0, Math.Min(col1, col2)), c2 = Math.Min(sheet.ColumnCount - 1, Math.Max(col1, col2))
            For r = r1 To r2
                For c = c1 To c2
                    sheet.Cells(r, c).Border = New FarPoint.Win.ComplexBorder(If(bLeft, s, none), If(bTop, s, none),
                                                                              If(bRight, s, none), If(bBottom, s, none))
                Next
            Next
        End Sub

        ''' <summary>A right click on a data cell makes it the active cell.</summary>
        Public Sub SetActiveCell_RClick(spread As FpSpread, e As CellClickEventArgs)
            If spread Is Nothing OrElse e Is Nothing Then Exit Sub
            If e.Button <> MouseButtons.Right OrElse e.ColumnHeader OrElse e.RowHeader Then Exit Sub
            If e.Row < 0 OrElse e.Column < 0 Then Exit Sub
            spread.ActiveSheet.SetActiveCell(e.Row, e.Column)
        End Sub

        ''' <summary>A click on the header of a check box column ticks every visible row, or clears them
        ''' all when they are already ticked.</summary>
        Public Sub CheckAll_SpreadHeader(spread As FpSpread, e As CellClickEventArgs)
            If spread Is Nothing OrElse e Is Nothing OrElse Not e.ColumnHeader Then Exit Sub
            Dim sheet = spread.ActiveSheet
            If sheet Is Nothing OrElse e.Column < 0 OrElse e.Column >= sheet.ColumnCount Then Exit Sub
            If sheet.RowCount = 0 Then Exit Sub
            If Not IsCheckColumn(sheet, e.Column) Then Exit Sub
            Dim allOn As Boolean = True
            For r = 0 To sheet.RowCount - 1
                If Not sheet.Rows(r).Visible Then Continue For
                If Not IsTrue(sheet.Cells(r, e.Column).Value) Then allOn = False : Exit For
            Next
            For r = 0 To sheet.RowCount - 1
                If Not sheet.Rows(r).Visible Then Continue For
                sheet.Cells(r, e.Column).Value = Not allOn
            Next
        End Sub

        Private Function IsCheckColumn(sheet As SheetView, col As Integer) As Boolean
            If TypeOf sheet.Columns(col).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then Return True
            For r = 0 To sheet.RowCount - 1
                If TypeOf sheet.Cells(r, col).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then Return True
            Next
            Return False
        End Function

        Private Function IsTrue(v As Object) As Boolean
            If v Is Nothing OrElse IsDBNull(v) Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            Dim s = CStr(v).Trim()
            Return s = "1" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when the sheet has a block selection (more than one cell).</summary>
        Public Function IsBlockedSpread(spread As FpSpread, sheetIndex As Integer) As Boolean
            If spread Is Nothing Then Return False
            Dim sheet = spread.Sheets(sheetIndex)
            If sheet Is Nothing Then Return False
            Dim sel = sheet.GetSelections()
            If sel Is Nothing Then Return False
            For Each rg In sel
                If rg Is Nothing Then Continue For
                If rg.RowCount > 1 OrElse rg.ColumnCount > 1 OrElse rg.RowCount = -1 OrElse rg.ColumnCount = -1 Then Return True
            Next
            Return False
        End Function

        ''' <summary>Places ctl (a search box) over the header of column col, shifted by xAdj/yAdj, and shows it.</summary>
        Public Sub SprHeader_Ctrl(spread As FpSpread, col As Integer, ctl As Control,
                                  Optional xAdj As Integer = 0, Optional yAdj As Integer = 0)
            If spread Is Nothing OrElse ctl Is Nothing Then Exit Sub
            Dim sheet = spread.ActiveSheet
            If sheet Is Nothing OrElse col < 0 OrElse col >= sheet.ColumnCount Then Exit Sub
            Dim x As Single = 0
            For i = 0 To col - 1
                If sheet.Columns(i).Visible Then x += sheet.Columns(i).Width
            Next
            Dim p As Point = spread.PointToScreen(New Point(CInt(x) + xAdj, yAdj))
            If ctl.Parent IsNot Nothing Then p = ctl.Parent.PointToClient(p)
            ctl.Location = p
            ctl.Width = Math.Max(20, CInt(sheet.Columns(col).Width))
            ctl.Visible = True
            ctl.BringToFront()
        End Sub

        ''' <summary>Moves the active row one place up (bUp) or down, with its values and tags.</summary>
        Public Sub SpreadRow_UPandDown(sheet As SheetView, bUp As Boolean)
            If sheet Is Nothing Then Exit Sub
            Dim r = sheet.ActiveRowIndex
            Dim t = If(bUp, r - 1, r + 1)
            If r < 0 OrElse t < 0 OrElse t >= sheet.RowCount OrElse r >= sheet.RowCount Then Exit Sub
            For c = 0 To sheet.ColumnCount - 1
                Dim a = sheet.Cells(r, c), b = sheet.Cells(t, c)
                Dim v = a.Value, tg = a.Tag
                a.Value = b.Value : a.Tag = b.Tag
                b.Value = v : b.Tag = tg
            Next
            Dim rt = sheet.Rows(r).Tag
            sheet.Rows(r).Tag = sheet.Rows(t).Tag
            sheet.Rows(t).Tag = rt
            sheet.SetActiveCell(t, Math.Max(0, sheet.ActiveColumnIndex))
        End Sub

        ''' <summary>Finds text in column col of the active sheet: the first row whose cell text starts with
        ''' it (equals it when wholeMatch), searching after the active row when fromNext. The row found
        ''' becomes active and is shown; returns it, or -1.</summary>
        Public Function SpreadSeek(spread As FpSpread, col As Integer, text As String, Optional wholeMatch As Boolean = False,
                                   Optional fromNext As Boolean = False) As Integer
            If spread Is Nothing OrElse spread.ActiveSheet Is Nothing Then Return -1
            Dim sheet = spread.ActiveSheet
            Dim want = Trim(text & "")
            For r = If(fromNext, Math.Max(0, sheet.ActiveRowIndex + 1), 0) To sheet.RowCount - 1
                Dim t = Trim(sheet.GetText(r, col) & "")
                If If(wholeMatch, t = want, t.StartsWith(want, StringComparison.CurrentCultureIgnoreCase)) Then
                    sheet.SetActiveCell(r, col)
                    spread.ShowRow(0, r, VerticalPosition.Center)
                    Return r
                End If
            Next
            Return -1
        End Function

        ''' <summary>Prints the active sheet of spread: sTitle centred as a title, sSubTitle under it on the
        ''' left and the page number on the right.</summary>
        Public Sub PrtSet(spread As FpSpread, sTitle As String, sSubTitle As String)
            If spread Is Nothing OrElse spread.ActiveSheet Is Nothing Then Exit Sub
            spread.ActiveSheet.PrintInfo.Header = "/c" & clsSpreadPrint.TitleFont & sTitle & " /n /n" &
                "/l" & clsSpreadPrint.HeaderFont & sSubTitle & "/r" & clsSpreadPrint.HeaderFont & "Page : /p /n"
            spread.PrintSheet(spread.ActiveSheetIndex)
        End Sub

        Private ReadOnly _savedWidths As New ConditionalWeakTable(Of FpSpread, List(Of Single()))

        ''' <summary>Around a print: True keeps the column widths of every sheet, False puts the kept
        ''' widths back.</summary>
        Public Sub set_PrtWidth(spread As FpSpread, bSave As Boolean)
            If spread Is Nothing Then Exit Sub
            If bSave Then
                Dim all As New List(Of Single())
                For s = 0 To spread.Sheets.Count - 1
                    Dim sv = spread.Sheets(s)
                    Dim w(sv.ColumnCount - 1) As Single
                    For c = 0 To sv.ColumnCount - 1
                        w(c) = sv.Columns(c).Width
                    Next
                    all.Add(w)
                Next
                _savedWidths.Remove(spread)
                _savedWidths.Add(spread, all)
            Else
                Dim all As List(Of Single()) = Nothing
                If Not _savedWidths.TryGetValue(spread, all) Then Exit Sub
                For s = 0 To Math.Min(all.Count, spread.Sheets.Count) - 1
                    Dim sv = spread.Sheets(s)
                    For c = 0 To Math.Min(all(s).Length, sv.ColumnCount) - 1
                        sv.Columns(c).Width = all(s)(c)
                    Next
                Next
                _savedWidths.Remove(spread)
            End If
        End Sub

#Region "tree nodes in a grid"
        Private Class NodeInfo
            Public Key As String
            Public Col As Integer
            Public Expanded As Boolean = True
            Public Text As String
            Public Plus As Image
            Public Minus As Image
        End Class

        Private Class NodeSheet
            Public Nodes As New Dictionary(Of Integer, NodeInfo)
            Public Children As New Dictionary(Of Integer, String)
        End Class

        Private ReadOnly _nodes As New ConditionalWeakTable(Of SheetView, NodeSheet)

        ''' <summary>Makes cell (row, col) a node button labelled sText that opens/closes the rows made
        ''' with sNode_SubCreate for the same key.</summary>
        Public Sub sNode_Create(sheet As SheetView, row As Integer, col As Integer, sKey As Object, sText As String,
                                imgPlus As Image, imgMinus As Image, Optional imgSize As Object = Nothing)
            If sheet Is Nothing Then Exit Sub
            Dim ns = _nodes.GetOrCreateValue(sheet)
            Dim n As New NodeInfo With {.Key = CStr(sKey & ""), .Col = col, .Text = sText, .Plus = imgPlus, .Minus = imgMinus}
            ns.Nodes(row) = n
            Dim bt As New FarPoint.Win.Spread.CellType.ButtonCellType()
            bt.Text = NodeText(n)
            sheet.Cells(row, col).CellType = bt
        End Sub

        Private Function NodeText(n As NodeInfo) As String
            Return If(n.Expanded, "－ ", "＋ ") & n.Text
        End Function

        ''' <summary>Marks row as a child row of the node sParentKey; writes sMark into cell (row, col) in colour.</summary>
        Public Sub sNode_SubCreate(sheet As SheetView, row As Integer, col As Integer, sParentKey As Object,
                                   Optional sMark As String = "", Optional markColor As Object = Nothing)
            If sheet Is Nothing Then Exit Sub
            Dim ns = _nodes.GetOrCreateValue(sheet)
            ns.Children(row) = CStr(sParentKey & "")
            If sMark <> "" Then
                sheet.Cells(row, col).Value = sMark
                If TypeOf markColor Is Color Then sheet.Cells(row, col).ForeColor = CType(markColor, Color)
            End If
        End Sub

        ''' <summary>Closes every node from startRow on whose button sits in one of nodeCols.</summary>
        Public Sub sNode_HideMode(sheet As SheetView, startRow As Integer, nodeCols As Integer())
            If sheet Is Nothing Then Exit Sub
            Dim ns As NodeSheet = Nothing
            If Not _nodes.TryGetValue(sheet, ns) Then Exit Sub
            For Each kv In ns.Nodes.ToList()
                If kv.Key < startRow Then Continue For
                If nodeCols IsNot Nothing AndAlso nodeCols.Length > 0 AndAlso Not nodeCols.Contains(kv.Value.Col) Then Continue For
                SetExpanded(sheet, ns, kv.Key, False)
            Next
        End Sub

        Private Sub SetExpanded(sheet As SheetView, ns As NodeSheet, row As Integer, expanded As Boolean)
            Dim n = ns.Nodes(row)
            n.Expanded = expanded
            If row < sheet.RowCount Then
                Dim bt As New FarPoint.Win.Spread.CellType.ButtonCellType()
                bt.Text = NodeText(n)
                sheet.Cells(row, n.Col).CellType = bt
            End If
            For Each ch In ns.Children
                If ch.Value <> n.Key OrElse ch.Key >= sheet.RowCount Then Continue For
                sheet.Rows(ch.Key).Visible = expanded
                ' closing a node also closes the nodes below it
                If Not expanded AndAlso ns.Nodes.ContainsKey(ch.Key) AndAlso ch.Key <> row Then SetExpanded(sheet, ns, ch.Key, False)
            Next
        End Sub

        ''' <summary>ButtonClicked handler: opens or closes the node whose button was clicked.</summary>
        Public Sub sNode_ButtonClickedEvent(sender As Object, e As EditorNotifyEventArgs)
            Dim spread = TryCast(sender, FpSpread)
            If spread Is Nothing OrElse e Is Nothing Then Exit Sub
            Dim sheet = spread.ActiveSheet
            Dim ns As NodeSheet = Nothing
            If sheet Is Nothing OrElse Not _nodes.TryGetValue(sheet, ns) Then Exit Sub
            If Not ns.Nodes.ContainsKey(e.Row) OrElse ns.Nodes(e.Row).Col <> e.Column Then Exit Sub
            SetExpanded(sheet, ns, e.Row, Not ns.Nodes(e.Row).Expanded)
        End Sub
#End Region

    End Module

    ''' <summary>Chart of statistics shown with a grid sheet. Plain stand-in of the chart engine: it keeps
    ''' the series kind, the plot area names and the (category, value, series) points, and switches the
    ''' sheet's headers; it draws no chart.</summary>
    Public Class SpreadGraphController
        Public Enum KindOfSeries
            Bar
            Line
            ClusterBar
            Point
            Area
        End Enum

        Public Class SeriesPoint
            Public Property Category As String
            Public Property Value As Double
            Public Property Series As String
        End Class

        Private ReadOnly _sheet As SheetView

        Public ReadOnly Property Sheet As SheetView
            Get
                Return _sheet
            End Get
        End Property
        Public Property Kind As KindOfSeries = KindOfSeries.Bar
        Public Property XAxisName As String = ""
        Public Property YAxisName As String = ""
        Public ReadOnly Property Points As New List(Of SeriesPoint)
        Public Property ChartShown As Boolean

        Public Sub New(sheet As SheetView)
            _sheet = sheet
        End Sub

        Public Sub SetSeries(kind As KindOfSeries)
            Me.Kind = kind
        End Sub

        ''' <summary>Adds one point of series sSeries at category sCategory.</summary>
        Public Sub YSeriesAdd(sCategory As Object, value As Object, sSeries As Object)
            Points.Add(New SeriesPoint With {.Category = CStr(sCategory & ""), .Value = Val(value & ""), .Series = CStr(sSeries & "")})
        End Sub

        Public Sub YPlotAreaAdd(xName As String, yName As String)
            XAxisName = xName
            YAxisName = yName
        End Sub

        Public Sub ChartAdd()
            ChartShown = True
        End Sub

        Public Sub Clear()
            Points.Clear()
            ChartShown = False
        End Sub

        ''' <summary>Shows or hides the sheet's column and row headers.</summary>
        Public Sub SetSheetHeaderVisible(bVisible As Boolean)
            If _sheet Is Nothing Then Exit Sub
            _sheet.ColumnHeader.Visible = bVisible
            _sheet.RowHeader.Visible = bVisible
        End Sub
    End Class

    ''' <summary>Grid printing with a title, left/right sub titles and a page footer, through the
    ''' grid's own PrintSheet.</summary>
    Public Class clsSpreadPrint
        ''' <summary>Print header font codes for a title line.</summary>
        Public Shared ReadOnly Property TitleFont As String
            Get
                Return "/fn""돋움"" /fz""16"" /fb1 "
            End Get
        End Property

        ''' <summary>Print header font codes for a normal header/footer line.</summary>
        Public Shared ReadOnly Property HeaderFont As String
            Get
                Return "/fn""돋움"" /fz""9"" /fb0 "
            End Get
        End Property

        ''' <summary>Prints sheet sheetIndex with the given header and footer (print codes); the column
        ''' and row header choices are kept as the sheet has them unless given.</summary>
        Public Shared Sub SpreadPrint(spread As FpSpread, sheetIndex As Integer, sHeader As String, sFooter As String,
                                      Optional bShowDialog As Boolean = False, Optional colHeader As PrintHeader? = Nothing,
                                      Optional rowHeader As PrintHeader? = Nothing)
            If spread Is Nothing Then Exit Sub
            Dim sheet = spread.Sheets(sheetIndex)
            Dim pi = sheet.PrintInfo
            pi.Header = sHeader
            pi.Footer = sFooter
            pi.ShowPrintDialog = bShowDialog
            If colHeader.HasValue Then pi.ColumnHeader = colHeader.Value
            If rowHeader.HasValue Then pi.RowHeader = rowHeader.Value
            spread.PrintSheet(sheetIndex)
        End Sub

        Private Shared Function Compose(sTitle As String, sLeft As String, sRight As String) As String
            Dim h = "/c" & TitleFont & sTitle & " /n /n"
            If (sLeft & sRight) <> "" Then h &= "/l" & HeaderFont & sLeft & "/r" & HeaderFont & sRight & " /n"
            Return h
        End Function

        ''' <summary>Title centred, sLeft/sRight under it, sPage as the footer.</summary>
        Public Shared Sub SpreadEasyPrint(spread As FpSpread, sheetIndex As Integer, sTitle As String, sLeft As String,
                                          sRight As String, sPage As String, bLandscape As Boolean,
                                          colHeader As PrintHeader, rowHeader As PrintHeader, bShowDialog As Boolean)
            EasyPrint(spread, sheetIndex, sTitle, sLeft, sRight, sPage,
                      If(bLandscape, PrintOrientation.Landscape, PrintOrientation.Portrait), colHeader, rowHeader, bShowDialog, False)
        End Sub

        ''' <summary>SpreadEasyPrint with the print dialog choice first.</summary>
        Public Shared Sub SpreadEasyPrint(spread As FpSpread, sheetIndex As Integer, sTitle As String, bShowDialog As Boolean,
                                          sLeft As String, sRight As String, sPage As String, bLandscape As Boolean,
                                          colHeader As PrintHeader, rowHeader As PrintHeader, bSmart As Boolean)
            EasyPrint(spread, sheetIndex, sTitle, sLeft, sRight, sPage,
                      If(bLandscape, PrintOrientation.Landscape, PrintOrientation.Portrait), colHeader, rowHeader, bShowDialog, bSmart)
        End Sub

        Public Shared Sub EasyPrint(spread As FpSpread, sheetIndex As Integer, sTitle As String, sLeft As String,
                                    sRight As String, sPage As String, orientation As PrintOrientation,
                                    colHeader As PrintHeader, rowHeader As PrintHeader, bShowDialog As Boolean,
                                    bSmart As Boolean)
            If spread Is Nothing Then Exit Sub
            Dim sheet = spread.Sheets(sheetIndex)
            Dim pi = sheet.PrintInfo
            pi.Header = Compose(sTitle, sLeft, sRight)
            pi.Footer = "/c" & HeaderFont & sPage
            pi.Orientation = orientation
            pi.ColumnHeader = colHeader
            pi.RowHeader = rowHeader
            pi.ShowPrintDialog = bShowDialog
            pi.UseSmartPrint = bSmart
            spread.PrintSheet(sheetIndex)
        End Sub
    End Class

    ''' <summary>The column search window of a grid; SelectInfo names what a search looks at.</summary>
    Public Class FrmSpreadSearch
        Inherits Form

        Public Enum SelectInfo
            ''' <summary>The text of the cells.</summary>
            SearchText
        End Enum
    End Class

End Namespace
