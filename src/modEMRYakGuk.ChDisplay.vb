' Fills a FarPoint spread sheet with order records from a DataTable, grouping them into
' collapsible tree rows, and copies a parent row's checkbox to the rows under it. chDisplay
' filters and sorts the table, then walks it one group at a time and writes one row per record.
' For records whose OutAge is 1 or 3, it inserts child rows for related DataTable rows, and for
' OutAge 1 it writes a net-total summary back onto the parent. The "out_" plus order-number string
' that chDisplay stores in a parent's column-1 Tag is what SprSub_ButtonClicked later splits to
' decide which following rows to update. ChobingMeonheoSeek is a separate lookup of two strings
' from the dp table.
Imports cspModCommon
Imports cspModComSpread

Partial Module modEMRYakGuk


    ''' <summary>
    ''' Rows are written from i% onward, where i% is 0 after a clear or the row just below the last
    ''' data row, and j always holds the next free row. Gubun "02" selects a layout with raw dose
    ''' columns; any other value selects the layout with adjustment child rows.
    ''' </summary>
    Friend Sub chDisplay(ByVal Spread As FarPoint.Win.Spread.FpSpread, ByVal nSheet As Integer,
                         ByVal dT As DataTable, ByVal Batch As Boolean,
                         Optional ByVal sClear As Boolean = True,
                         Optional ByVal WardPrint As Boolean = False,
                         Optional ByVal ActingTime As Boolean = False,
                         Optional ByVal Gubun As String = "01",
                         Optional ByVal ShowChartHeader As Boolean = True,
                         Optional ByVal pStatus As cspModCommon.PStatusData.Complete = Nothing,
                         Optional ByVal orderdayGroup As Boolean = False)

        ' StepNo% restarts at each new chart in batch mode and is handed to DisplayTreeHeader;
        ' NodeKa% is the running number shown in the row header.
        Dim StepNo%, NodeKa%

        Dim Sheet = Spread.Sheets(nSheet)

        ' Starts as "_" so the first record's chart normally compares unequal and gets a header.
        Dim tmpChart As String = "_"

        Dim i% = 0

        If sClear Then
            i% = 0

            Sheet.RowCount = 0

            ' A cleared sheet with no data stays empty; in append mode an empty table falls
            ' through and only trims RowCount to j.
            If dT.Rows.Count = 0 Then
                Return
            End If

        Else
            ' Appending continues after the last row holding data, so rows already on the sheet
            ' are kept.
            i% = Sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        End If

        ConvertDataTableData(dT)


        Dim j% = i%

        ' Gubun "02" keeps non-DC rows plus DC rows flagged ch_joje. Otherwise only non-DC rows
        ' with ch_outage below 2 and rows with ch_outage 3 reach the top level, so non-DC
        ' ch_outage 2 rows appear only as children. Ward printing also admits DC rows whose
        ' ch_joje is 0, and only the non-ward sort starts with gd_bscode.
        Dim xRows = If(Gubun = "02", dT.Select(" (ch_dc <> '1' OR (ch_dc = '1' AND ch_joje = '1')) ",
                                               "ch_etc6, ch_yuhyung, ch_ordernumber, ch_jinchal, ch_addorder, ch_ymd "),
                         If(WardPrint,
                            dT.Select(" ((ch_dc <> '1' AND ch_outage < 2) OR ch_outage = 3 OR (ch_dc = '1' AND ch_joje = 0)) ",
                                      "ch_chart, ch_etc6, ch_yuhyung, ch_ordernumber, ch_jinchal, ch_addorder, ch_ymd "),
                            dT.Select(" ((ch_dc <> '1' AND ch_outage < 2) OR ch_outage = 3) ",
                                      "gd_bscode, ch_chart, ch_etc6, ch_yuhyung, ch_ordernumber, ch_jinchal, ch_addorder, ch_ymd ")))

        ' n is also advanced inside the body, so each pass handles one whole group rather than one
        ' row.
        For n As Integer = 0 To xRows.Count - 1

            Dim row = xRows(n)

            Dim orderNumber2 = row("ch_ordernumber") & row("ch_chart")

            ' Item1 of the tuple is the group of records drawn together under one tree header; the
            ' whole tuple goes to DisplayTreeHeader.
            Dim OrderTuple = GetOrderTuple(n, orderNumber2, xRows, dT)
            Dim allRecords = OrderTuple.Item1
            ' Built from the current row only and used just for the chart comparison and the chart
            ' header.
            Dim OneRecord As New chYakgukRecord(row)

            'batch단위 차트번호 헤더 표시

            If Batch Then
                If ShowChartHeader Then
                    ' A chart header is inserted whenever the chart differs from the previous
                    ' group's, and both counters restart for it.
                    If tmpChart <> OneRecord.Chart Then
                        StepNo% = 0
                        NodeKa% = 0
                        tmpChart = OneRecord.Chart

                        DisplayHeader(Sheet, OneRecord, orderdayGroup, j)
                    End If
                End If
            End If


            DisplayTreeHeader(Sheet, OrderTuple, WardPrint, StepNo%, j)

            ' A positive StepNo% restarts row numbering for this group; otherwise numbering runs
            ' on across groups of the same chart.
            If StepNo% > 0 Then
                NodeKa% = 0
            End If

            For Each OneOrder As chYakgukRecord In allRecords

                With Spread.Sheets(nSheet)

                    NodeKa% = NodeKa% + 1

                    '--------------------------------------------------------------------------
                    If j >= .RowCount Then
                        ' Rows are added in blocks of 100 rather than one at a time; the surplus
                        ' is cut off by the final RowCount assignment.
                        .RowCount += 100
                    End If
                    '--------------------------------------------------------------------------

                    If allRecords.Count > 1 Then
                        ' Members are marked as sub-nodes only when the group has more than one
                        ' record.
                        sNode_SubCreate(Spread.Sheets(nSheet), j, 0, OneOrder.orderNumber, "┗", Color.Gray)
                    End If

                    .RowHeader.Cells(j, 0).Value = NodeKa%

                    ' Colouring covers column 3 to the last column by the upper-cased code type;
                    ' cell colours and fonts assigned further down come later and take precedence.
                    ColorFont(Spread.Sheets(nSheet), j, 3, .ColumnCount - 1, UCase(OneOrder.mCodeGubun))

                    ' Column 1 is the selection checkbox: ward printing preselects every row,
                    ' otherwise rows start unselected.
                    If WardPrint Then
                        .Cells(j, 1).Value = True
                    Else
                        .Cells(j, 1).Value = False
                    End If


                    ' A record reported by IsLockDataUnPickuped gets a locked, silver, unchecked
                    ' box, overriding the ward-print preselection.
                    If IsLockDataUnPickuped(OneOrder) Then
                        .Cells(j, 1).BackColor = Color.Silver
                        .Cells(j, 1).Locked = True
                        .Cells(j, 1).Value = False
                    End If

                    .Cells(j, 2).CellType = New FarPoint.Win.Spread.CellType.ImageCellType() With {.Style = FarPoint.Win.RenderStyle.Stretch} '체크
                    ' The check image appears only when Check is "1"; otherwise the cell is empty.
                    .Cells(j, 2).Value = IIf(OneOrder.Check = "1", My.Resources.Check_Hoon, Nothing)

                    If WardPrint And OneOrder.JyExtra12 = "1" Then
                        .Cells(j, 6).BackColor = Color.LightGray
                    End If
                    If OneOrder.AddOrder = "1" Then
                        .Cells(j, 3).Value = "ADD"
                        .Cells(j, 3).ForeColor = Color.FromArgb(255, 128, 0)
                        .Cells(j, 3).Font = New Font("돋움", 10, FontStyle.Bold)
                    End If

                    ' Tested after ADD, so a record that is both an added order and Extra7 "2"
                    ' shows 착오.
                    If OneOrder.Extra7 = "2" Then
                        .Cells(j, 3).Value = "착오"
                        .Cells(j, 3).ForeColor = Color.Red
                        .Cells(j, 3).Font = New Font("돋움", 10, FontStyle.Bold)
                    End If

                    Select Case OneOrder.psyMedi
                        Case "1" : .Cells(j, 3).BackColor = Color.FromArgb(192, 255, 255)        '하늘색
                        Case "2" : .Cells(j, 3).BackColor = Color.FromArgb(192, 192, 255)        '보라색
                    End Select


                    If OneOrder.Discount = "1" Then
                        .Cells(j, 4).Value = "DC"
                        .Cells(j, 4).ForeColor = Color.Red
                        .Cells(j, 4).Font = New Font("돋움", 10, FontStyle.Bold)
                    End If


                    .Cells(j, 5).Value = OneOrder.ysCode

                    If OneOrder.HCode = "04" Then
                        .Cells(j, 5).BackColor = Color.FromArgb(255, 255, 192)     '$FFFFC0
                    End If

                    ' Tested after HCode "04", so this colour wins when both apply.
                    If OneOrder.Extra6 = "1" Then
                        .Cells(j, 5).BackColor = Color.FromArgb(255, 192, 192)     '$FFC0C0
                    End If

                    .Cells(j, 6).Value = OneOrder.Myung

                    ' JGubun "op" or "di" decides the colour of columns 0 to 2 first; the
                    ' packaging colour is used only for other JGubun values.
                    If OneOrder.JGubun = "op" Then
                        .Cells(j, 0, j, 2).BackColor = ClickColor.SusulOrder
                    ElseIf OneOrder.JGubun = "di" Then
                        .Cells(j, 0, j, 2).BackColor = ClickColor.ToosukOrder
                    Else
                        If OneOrder.Pojang = "1" Then
                            .Cells(j, 0, j, 2).BackColor = ClickColor.PojangColor
                        End If
                    End If

                    ' A time is appended only when mdTime has exactly four characters, e.g. "0930"
                    ' gives Val 930 and " (09:30)"; any other length adds nothing.
                    .Cells(j, 7).Value = Format(Val(OneOrder.Date), "0000/00/00") & IIf(Len(OneOrder.mdTime) = 4, Format(Val(OneOrder.mdTime), " (00:00)"), "")

                    .Cells(j, 8).Value = OneOrder.subCode

                    .Cells(j, 15).Value = OneOrder.Yongbup
                    .Cells(j, 16).Value = OneOrder.Chamgo

                    .Cells(j, 17).Value = OneOrder.Extra4
                    .Cells(j, 18).Value = OneOrder.Extra5


                    .Cells(j, 19).Value = OneOrder.Username


                    .Cells(j, 20).Value = OneOrder.Auto : .Cells(j, 21).Value = OneOrder.jyAuto
                    .Cells(j, 22).Value = OneOrder.Extra1 : .Cells(j, 23).Value = OneOrder.Extra3

                    ' Sheets where no "OpUser" column is found skip the operator value.
                    Dim cellOG = .Columns("OpUser")

                    If cellOG IsNot Nothing Then
                        .Cells(j, cellOG.Index).Value = OneOrder.opUser
                    End If

                    ' Column 24 shows a label only for Extra7 "1" and "2"; other values leave it
                    ' empty.
                    Select Case OneOrder.Extra7
                        Case "1" : .Cells(j, 24).Value = "D/C처방"
                        Case "2" : .Cells(j, 24).Value = "착오처방"
                    End Select

                    .Cells(j, 25).Value = OneOrder.Saup
                    .Cells(j, 26).Value = Format(Val(OneOrder.orderDay), "0000-00-00")
                    .Cells(j, 27).Value = Format(Val(OneOrder.inDate), "0000-00-00 00:00:00")

                    ' A record that pStatus reports complete for its chart, date and Saup has the
                    ' whole row locked and shown in dark red; without pStatus no row is locked
                    ' here.
                    If pStatus IsNot Nothing Then
                        If pStatus.IsComplete(OneOrder.Chart, OneOrder.Date, OneOrder.Saup) Then
                            With .Cells(j, 0, j, .ColumnCount - 1)
                                .Locked = True
                                .ForeColor = Color.DarkRed
                            End With
                        End If
                    End If

                    ' In the "02" layout the record itself is kept in the checkbox cell's Tag.
                    If Gubun = "02" Then
                        .Cells(j, 1).Tag = OneOrder
                        If OneOrder.Haesu Then
                            ' Daily dose divided by count, rounded to four places, only for a
                            ' non-zero Haesu; e.g. Ilto 3 and Haesu 2 give 1.5.
                            .Cells(j, 11).Value = Math.Round(OneOrder.Ilto / OneOrder.Haesu, 4)
                        End If
                        .Cells(j, 12).Value = OneOrder.Ilto
                        .Cells(j, 13).Value = OneOrder.Haesu
                        .Cells(j, 14).Value = OneOrder.Chongto

                        ' Highlighting needs all three original values to be positive; each
                        ' differing column turns bold purple and adds a "before → after" line.
                        If OneOrder.oIlto > 0 And OneOrder.OriginalDoseCount > 0 And OneOrder.oChongto > 0 Then
                            Dim msg$ = ""
                            '12,13,14
                            If OneOrder.oIlto <> OneOrder.Ilto Then
                                .Cells(j, 12).Font = New Font("돋움", 9, FontStyle.Bold)
                                .Cells(j, 12).ForeColor = Color.Purple
                                msg = msg & vbCrLf & "일투: " & OneOrder.oIlto & " → " & OneOrder.Ilto
                            End If
                            If OneOrder.OriginalDoseCount <> OneOrder.Haesu Then
                                .Cells(j, 13).Font = New Font("돋움", 9, FontStyle.Bold)
                                .Cells(j, 13).ForeColor = Color.Purple
                                msg = msg & vbCrLf & "횟수: " & OneOrder.OriginalDoseCount & " → " & OneOrder.Haesu
                            End If
                            If OneOrder.oChongto <> OneOrder.Chongto Then
                                .Cells(j, 14).Font = New Font("돋움", 9, FontStyle.Bold)
                                .Cells(j, 14).ForeColor = Color.Purple
                                msg = msg & vbCrLf & "총투: " & OneOrder.oChongto & " → " & OneOrder.Chongto
                            End If

                            ' Stored even when nothing differs, in which case it is empty; each
                            ' entry begins with a line break, so a non-empty message starts with
                            ' one.
                            .Cells(j, 2).Tag = msg
                        End If

                    Else

                        ' For OutAge 1 the current row becomes the parent summary, and the related
                        ' rows are listed beneath it.
                        If OneOrder.OutAge = 1 Then

                            ' Holds the parent row, because j moves on as children are added and
                            ' the totals are written back here afterwards.
                            Dim DataLine = j

                            ' bd sums the net daily dose, count and total over the children, and
                            ' Item4 notes any unchecked child. OldIlto keeps the last original
                            ' row's daily dose and total for the arrow.
                            Dim bd As (Decimal, Integer, Integer, Boolean) = (Nothing, Nothing, Nothing, False)
                            Dim OldIlto As (Decimal, Integer, Integer) = (Nothing, Nothing, Nothing)


                            ' Children are all rows of the same gdauto/jrauto/jyauto combination
                            ' with ch_outage 1 or 2, in ch_auto order, so originals and
                            ' adjustments are listed together.
                            Dim drs = dT.Select(" ch_outage >= 1 AND ch_outage < 3 AND ch_gdauto = " & OneOrder.gdAuto & " AND ch_jrauto = " & OneOrder.jrAuto & " AND ch_jyauto = " & OneOrder.jyAuto, " ch_auto ")

                            Dim xChk As Boolean = True

                            For z = 0 To UBound(drs)

                                Dim AddOrder = New chYakgukRecord(drs(z))

                                j = j + 1

                                '---------------------------------------------------------------------------------------------------------------
                                If j >= .RowCount Then
                                    .RowCount += 100
                                End If
                                '-----------------------------------------------------------------------------------------------------------------

                                .Cells(j, 1).Tag = AddOrder

                                .Cells(j, 0).Value = "┗"
                                .Cells(j, 0).ForeColor = Color.Gray


                                sNode_SubCreate(Spread.Sheets(nSheet), j, 10, OneOrder.orderNumber & OneOrder.Date, "┗", Color.Gray)

                                ' A child is preselected unless the sheet is not for ward printing
                                ' and the child is already checked.
                                .Cells(j, 1).Value = IIf((Not WardPrint) And AddOrder.Check = "1", False, True)


                                Dim F_Function As ValueFunc(Of Decimal, Object)

                                ' Originals add to the totals and adjustments subtract. E.g. an
                                ' original Ilto of 3 with an adjustment of 1 nets 3 - 1 = 2, while
                                ' an adjustment of -1 nets 3 + 1 = 4.
                                If AddOrder.OutAge = 1 Then '원처방

                                    .Cells(j, 10).Value = "원처방"
                                    .Cells(j, 10, j, 14).ForeColor = Color.Green

                                    bd.Item1 += AddOrder.Ilto
                                    bd.Item2 += AddOrder.Haesu
                                    bd.Item3 += AddOrder.Chongto

                                    OldIlto.Item1 = AddOrder.Ilto
                                    OldIlto.Item3 = AddOrder.Chongto

                                Else '증감량
                                    ' A negative adjustment raises the net when subtracted, so it
                                    ' is labelled 증량 in blue; anything else is 감량 in red.
                                    If AddOrder.Ilto < 0 OrElse AddOrder.Chongto < 0 Then
                                        .Cells(j, 10).Value = "증량"
                                        .Cells(j, 10, j, 14).ForeColor = Color.Blue

                                    Else
                                        .Cells(j, 10).Value = "감량"
                                        .Cells(j, 10, j, 14).ForeColor = Color.Red

                                    End If

                                    bd.Item1 -= AddOrder.Ilto
                                    bd.Item2 -= AddOrder.Haesu
                                    bd.Item3 -= AddOrder.Chongto

                                End If

                                ' One unchecked child clears the parent's check image and later
                                ' forces the whole block to be selected.
                                If AddOrder.Check <> "1" Then
                                    bd.Item4 = True
                                    xChk = False
                                End If

                                .Cells(j, 2).CellType = New FarPoint.Win.Spread.CellType.ImageCellType() With {.Style = FarPoint.Win.RenderStyle.Stretch} '체크
                                .Cells(j, 2).Value = IIf(AddOrder.Check = "1", My.Resources.Check_Hoon, Nothing)


                                .Cells(j, 10, j, 14).Font = New Font("돋움", 10, FontStyle.Bold)


                                ' Children show absolute amounts, and a zero leaves the cell
                                ' blank.
                                F_Function = Function(v As Decimal) If(v <> 0, CObj(Math.Abs(v)), "")

                                .Cells(j, 12).Value = F_Function(AddOrder.Ilto)
                                .Cells(j, 13).Value = F_Function(AddOrder.Haesu)
                                .Cells(j, 14).Value = F_Function(AddOrder.Chongto)

                            Next z

                            ' The parent gets its expandable plus/minus node only after all its
                            ' children exist.
                            sNode_Create(Spread.Sheets(nSheet), DataLine, 10, allRecords(0).orderNumber & OneOrder.Date, "", My.Resources.plus_Hoon, My.Resources.minus_Hoon)

                            ' With ward printing or any unchecked child, the parent and every
                            ' child row are selected.
                            If WardPrint Or bd.Item4 Then
                                For zz As Integer = DataLine To j
                                    .Cells(zz, 1).Value = True '감량포함 처방체크 추가
                                Next
                            End If


                            ' SprSub_ButtonClicked splits this tag to find the rows that belong to
                            ' this parent.
                            .Cells(DataLine, 1).Tag = "out_" & OneOrder.orderNumber
                            ' The parent shows the check image only when every child was checked.
                            .Cells(DataLine, 2).Value = IIf(xChk, My.Resources.Check_Hoon, Nothing)


                            ' A net daily dose or total above the last original shows ↑, anything
                            ' else, including no change, shows ↓; e.g. 3 against a net of 2 gives
                            ' ↓, and 3 against 4 gives ↑.
                            If OldIlto.Item1 < bd.Item1 OrElse OldIlto.Item3 < bd.Item3 Then

                                .Cells(DataLine, 9).Value = "↑"
                                .Cells(DataLine, 9).ForeColor = Color.Blue
                                .Cells(DataLine, 9).Font = New Font("돋움", 10, FontStyle.Bold)
                            Else
                                .Cells(DataLine, 9).Value = "↓"
                                .Cells(DataLine, 9).ForeColor = Color.Red
                                .Cells(DataLine, 9).Font = New Font("돋움", 10, FontStyle.Bold)
                            End If

                            ' GetToyak runs only for a non-zero net count.
                            If bd.Item2 Then
                                .Cells(DataLine, 11).Value = GetToyak(bd.Item1, bd.Item2)
                            End If

                            .Cells(DataLine, 12).Value = bd.Item1
                            .Cells(DataLine, 13).Value = bd.Item2
                            ' Column 14 comes from the net total, not from the record's own
                            ' Chongto.
                            .Cells(DataLine, 14).Value = GetChongtoAndDays(OneOrder, bd.Item3)


                        Else

                            ' A record without adjustments shows its own values and keeps itself
                            ' as the checkbox Tag.
                            If OneOrder.Haesu Then
                                .Cells(j, 11).Value = GetToyak(OneOrder.Ilto, OneOrder.Haesu)
                            End If

                            .Cells(j, 12).Value = OneOrder.Ilto
                            .Cells(j, 13).Value = OneOrder.Haesu
                            .Cells(j, 14).Value = GetChongtoAndDays(OneOrder, OneOrder.Chongto)
                            .Cells(j, 1).Tag = OneOrder


                        End If

                        ' On non-ward sheets an OutAge 3 record lists, as 감량 children, the
                        ' unchecked ch_outage 2 rows of the same combination; the parent gets a
                        ' node only when at least one exists.
                        If (Not WardPrint) AndAlso OneOrder.OutAge = 3 Then
                            Dim DcDrs = dT.Select(" ch_outage = 2 AND ch_chk <> '1' AND ch_gdauto = " & OneOrder.gdAuto & " AND ch_jrauto = " & OneOrder.jrAuto & " AND ch_jyauto = " & OneOrder.jyAuto, " ch_auto ")

                            If DcDrs.Length Then
                                sNode_Create(Spread.Sheets(nSheet), j, 10, allRecords(0).orderNumber, "", My.Resources.plus_Hoon, My.Resources.minus_Hoon)
                            End If

                            For z = 0 To UBound(DcDrs)

                                Dim AddOrder = New chYakgukRecord(DcDrs(z))

                                AddOrder.DcOutage = True

                                j = j + 1

                                '--------------------------------------------------------------------------------------------------------------------------------------------
                                If j >= .RowCount Then
                                    .RowCount += 100
                                End If
                                '------------------------------------------------------------------------------------------------------------------------------------------------

                                .Cells(j, 0).Value = "┗"
                                .Cells(j, 0).ForeColor = Color.Gray

                                sNode_SubCreate(Spread.Sheets(nSheet), j, 10, OneOrder.orderNumber, "┗", Color.Gray)

                                .Cells(j, 1).Tag = AddOrder

                                ' These children are always preselected, whatever the ward-print
                                ' setting.
                                .Cells(j, 1).Value = True

                                .Cells(j, 10).Value = "감량"
                                .Cells(j, 10, j, 14).ForeColor = Color.Red
                                .Cells(j, 12).Value = AddOrder.Ilto
                                .Cells(j, 13).Value = AddOrder.Haesu
                                .Cells(j, 14).Value = AddOrder.Chongto

                            Next z

                        End If

                    End If


                    ' Moves past the record's row; any children have already advanced j.
                    j = j + 1

                End With

            Next

            ' Skips the rest of the group, which assumes its members sit in consecutive positions
            ' of xRows starting at n.
            n = n + allRecords.Count - 1

        Next

        ' Applied to the tree nodes in columns 10 and 0 from the first row written by this call.
        sNode_HideMode(Spread.Sheets(nSheet), i%, {10, 0})

        ' Removes the spare rows left by the growth in blocks of 100.
        Spread.Sheets(nSheet).RowCount = j

    End Sub

    ''' <summary>
    ''' Handles a click in column 1. When the row's Tag is a "prefix_ordernumber" string, the
    ''' clicked value is copied to unlocked rows below that share the order, stopping at the first
    ''' row that does not.
    ''' </summary>
    Friend Sub SprSub_ButtonClicked(ByVal sender As Object,
                                    ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs)
        Dim Spread As FarPoint.Win.Spread.FpSpread = sender
        With Spread.ActiveSheet

            If e.Column = 1 Then
                If TypeOf .Cells(e.Row, 1).Tag Is String Then


                    ' E.g. "out_123" splits into "out" and "123"; a tag without an underscore
                    ' yields one part and nothing happens.
                    Dim sp() As String = Split(.Cells(e.Row, 1).Tag, "_")

                    If UBound(sp) >= 1 Then
                        Dim Chk As Boolean

                        Chk = .Cells(e.Row, 1).Value

                        ' Rows locked in the clicked column are passed over without ending the
                        ' scan.
                        For i As Integer = e.Row + 1 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

                            If .Cells(i, e.Column).Locked = False Then


                                Select Case sp(0)
                                    Case "odr"
                                        Dim OrderNumber As String = ""

                                        ' The order number comes from a chimguRecord, the second
                                        ' part of a string tag, or a chYakgukRecord, so these Tag
                                        ' types can share a group.
                                        If TypeOf .Cells(i, 1).Tag Is modEMRChimGu.chimguRecord Then
                                            OrderNumber = CType(.Cells(i, 1).Tag, modEMRChimGu.chimguRecord).orderNumber
                                        ElseIf Not TypeOf .Cells(i, 1).Tag Is chYakgukRecord Then
                                            Dim ScndSp() As String = Split(.Cells(i, 1).Tag, "_")
                                            If UBound(ScndSp) >= 1 Then
                                                OrderNumber = ScndSp(1)
                                            End If
                                        Else
                                            OrderNumber = CType(.Cells(i, 1).Tag, chYakgukRecord).orderNumber
                                        End If

                                        ' The first row with a different order number ends the
                                        ' scan; locked boxes are left unchanged.
                                        If OrderNumber = sp(1) Then
                                            If .Cells(i, 1).Locked = False Then
                                                .Cells(i, 1).Value = Chk
                                            End If
                                        Else
                                            Exit Sub
                                        End If

                                    Case "out"

                                        ' Only chYakgukRecord rows with the same order and OutAge
                                        ' above zero are updated, and any other record or a string
                                        ' tag ends the scan. Rows with other Tag types are
                                        ' skipped.
                                        If TypeOf .Cells(i, 1).Tag Is chYakgukRecord Then

                                            Dim Record As chYakgukRecord = CType(.Cells(i, 1).Tag, chYakgukRecord)

                                            If Record.orderNumber = sp(1) AndAlso Record.OutAge > 0 Then
                                                If .Cells(i, 1).Locked = False Then
                                                    .Cells(i, 1).Value = Chk
                                                End If
                                            Else
                                                Exit Sub
                                            End If

                                        ElseIf TypeOf .Cells(i, 1).Tag Is String Then
                                            Exit Sub
                                        End If

                                End Select

                            End If

                        Next

                    End If

                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' Returns the trimmed dp_myung of the dp row with dp_gubun '03' and this code, and sets
    ''' Meonheo to its trimmed dp_yoyangkiho; both stay empty when no row matches.
    ''' </summary>
    Private Function ChobingMeonheoSeek(ByVal Code As String, ByRef Meonheo As String) As String
        '------------------------------------------------------------------------------------------------------
        Dim wDp As DataTable, strCommand As String, Retrun$
        '------------------------------------------------------------------------------------------------------
        Retrun = ""
        ' Cleared first so the caller never keeps an old value when nothing is found.
        Meonheo = ""
        '------------------------------------------------------------------------------------------------------
        strCommand = String.Format("
            SELECT dp_myung, dp_yoyangkiho FROM dp
            WHERE dp_gubun = '03' 
            AND dp_code = '{0}'", Replace(Replace(Code, "\", "\\"), "'", "''"))

        ' Before Code is placed inside the quoted literal, its backslashes and single quotes are
        ' doubled.
        wDp = My_SELECT(myCon, strCommand, WSREC.DBDir)

        If wDp.Rows.Count > 0 Then
            ' Concatenating with "" turns a database null into an empty string before Trim.
            Retrun = Trim("" & wDp.Rows(0)("dp_myung")) '처방명칭
            Meonheo = Trim("" & wDp.Rows(0)("dp_yoyangkiho"))
        End If

        ' Only the two strings leave the function, so the table is disposed here.
        wDp.Dispose()

        Return Retrun
    End Function

End Module
