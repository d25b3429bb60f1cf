' Fills a FarPoint Spread sheet with pharmacy dispensing records and looks up supporting figures
' in the MySQL database. DataDisplay walks the record list once. It inserts a bold blue header row
' whenever the grouping key chosen by the option buttons changes, then writes one detail row per
' record. In drug mode it also keeps quantity totals and calls the fill context's summary-row
' routine at the end of each run of equal drug codes. Get_OutSu supplies the quantity change for
' increase/decrease records, JegoSmCheck flags drug codes with no sm row, and SqlValue escapes the
' string values these queries place inside quoted literals.
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing
Imports FarPoint.Win
Imports cspModCommon

Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Writes ListPhR into Sv in list order and compares each key only with the previous record's
    ''' key. The list must therefore already be ordered by the active grouping key, or the same key
    ''' opens another header row. RowState.RowIndex is the shared write cursor: it advances once per
    ''' header and once per record.
    ''' </summary>
    Private Sub DataDisplay(ByVal Sv As FarPoint.Win.Spread.SheetView, ByVal ListPhR As List(Of modEMRYakGuk.PhamRecord))
        Dim RowState As DispenseRowState = Nothing
        Dim intCnt As Integer
        Dim FillContext As GridFillContext = Nothing
        RowState = New DispenseRowState(RowState)
        RowState.Owner = Me
        ' The "^" start value makes the first record differ from the "previous" key, so the first
        ' header and key cells are written. This holds only while no real key equals "^".
        Dim sPreNum As String = "^"
        Dim sPreChart As String = ""
        Dim sPreBeds As String = "^"
        Dim Dic_Beds As Dictionary(Of String, String) = modEMRYakGuk.SetWardStation_Dictionary()
        ' These are the three running totals for drug mode: index 0 holds normal quantities, index
        ' 1 increase/decrease changes from Get_OutSu, and index 2 discontinued quantities.
        RowState.Quantities = New Double(2) {}
        RowState.CellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()

        ' The search button is disabled here and re-enabled after the loop, so it can't be pressed
        ' while rows are being written.
        btnSearch.Enabled = False

        ' FillContext holds the sheet and the shared row state, so AppendSummaryRow, bound below,
        ' works on the same cursor and totals.
        FillContext = New GridFillContext(FillContext)
        FillContext.State = RowState
        FillContext.Sheet = Sv

        With Sv
            ' The sheet starts with one row per record, and each header row written below adds one
            ' more.
            .RowCount = ListPhR.Count
            For i As Integer = 0 To ListPhR.Count - 1
                With ListPhR(i)
                    Select Case True
                        ' In ward/bed grouping, a header row is written per change of BsCode.
                        ' After it, the dispensing number and chart are written only on the first
                        ' record where they change, which leaves repeats blank.
                        Case optBDSearch.Checked
                            If Not sPreBeds = .BsCode Then
                                sPreBeds = .BsCode
                                Sv.RowCount += 1
                                Sv.Rows(RowState.RowIndex).Height = 25
                                ' The "그룹" tag in column 1 marks header rows. Detail rows instead
                                ' carry their record in the column 0 tag.
                                Sv.Cells(RowState.RowIndex, 1).Tag = "그룹"
                                Sv.Cells(RowState.RowIndex, 0).Locked = True
                                Sv.Cells(RowState.RowIndex, 0).HorizontalAlignment = CellHorizontalAlignment.Left
                                Sv.Cells(RowState.RowIndex, 0).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                                ' An empty BsCode shows as an unregistered room. Any other code is
                                ' resolved through the ward dictionary loaded above.
                                Sv.Cells(RowState.RowIndex, 0).Value = IIf(.BsCode = "", "미등록 병실", WardStationSeek(.BsCode, Dic_Beds))
                                Sv.Cells(RowState.RowIndex, 0).Font = New Font("돋움", 11, FontStyle.Bold)
                                Sv.Cells(RowState.RowIndex, 0).ForeColor = Color.Blue
                                Sv.AddSpanCell(RowState.RowIndex, 0, 1, 20)

                                ' Resetting the lower-level keys forces the number, chart and name
                                ' to be written again on the first detail row under the new
                                ' header.
                                sPreNum = "^"
                                sPreChart = "^"

                                RowState.RowIndex += 1
                            End If

                            If Not sPreNum = .Num Then
                                sPreNum = .Num
                                ' Val followed by Format shows the number as 13 dashed digits. For
                                ' example, "1234567890123" becomes 12345678-90123, and a shorter
                                ' value is padded with leading zeros.
                                Sv.Cells(RowState.RowIndex, 1).Value = Format(Val(sPreNum), "00000000-00000")
                                ' A new dispensing number resets the chart key, so the patient is
                                ' shown again under it.
                                sPreChart = "^"
                            End If

                            If Not sPreChart = .Chart Then
                                sPreChart = .Chart
                                Sv.Cells(RowState.RowIndex, 3).Value = sPreChart
                                Sv.Cells(RowState.RowIndex, 4).Value = .Suname
                            End If
                        ' In dispensing-number grouping, a header row is written per Num. Room and
                        ' then chart follow, each written when it changes and reset whenever a
                        ' higher key changes.
                        Case optJojeSearch.Checked
                            If Not sPreNum = .Num Then
                                sPreNum = .Num
                                Sv.RowCount += 1
                                Sv.Rows(RowState.RowIndex).Height = 25
                                Sv.Cells(RowState.RowIndex, 1).Tag = "그룹"
                                Sv.Cells(RowState.RowIndex, 0).Locked = True
                                Sv.Cells(RowState.RowIndex, 0).HorizontalAlignment = CellHorizontalAlignment.Left
                                Sv.Cells(RowState.RowIndex, 0).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                                Sv.Cells(RowState.RowIndex, 0).Value = "조제번호: " & Format(Val(sPreNum), "00000000-00000")
                                Sv.Cells(RowState.RowIndex, 0).Font = New Font("돋움", 11, FontStyle.Bold)
                                Sv.Cells(RowState.RowIndex, 0).ForeColor = Color.Blue
                                Sv.AddSpanCell(RowState.RowIndex, 0, 1, 20)

                                sPreBeds = "^"
                                sPreChart = "^"

                                RowState.RowIndex += 1
                            End If

                            If Not sPreBeds = .BsCode Then
                                sPreBeds = .BsCode
                                Sv.Cells(RowState.RowIndex, 2).Value = IIf(.BsCode = "", "미등록 병실", WardStationSeek(.BsCode, Dic_Beds))
                                sPreChart = "^"
                            End If

                            If Not sPreChart = .Chart Then
                                sPreChart = .Chart
                                Sv.Cells(RowState.RowIndex, 3).Value = sPreChart
                                Sv.Cells(RowState.RowIndex, 4).Value = .Suname
                            End If
                        ' In chart grouping, the header names the patient. The number and room
                        ' follow, each written once per run of equal values.
                        Case optChartSearch.Checked
                            If Not sPreChart = .Chart Then
                                sPreChart = .Chart
                                Sv.RowCount += 1
                                Sv.Rows(RowState.RowIndex).Height = 25
                                Sv.Cells(RowState.RowIndex, 1).Tag = "그룹"
                                Sv.Cells(RowState.RowIndex, 0).Locked = True
                                Sv.Cells(RowState.RowIndex, 0).HorizontalAlignment = CellHorizontalAlignment.Left
                                Sv.Cells(RowState.RowIndex, 0).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                                Sv.Cells(RowState.RowIndex, 0).Value = "수진자명: " & .Suname & "(" & .Chart & ")"
                                Sv.Cells(RowState.RowIndex, 0).Font = New Font("돋움", 11, FontStyle.Bold)
                                Sv.Cells(RowState.RowIndex, 0).ForeColor = Color.Blue
                                Sv.AddSpanCell(RowState.RowIndex, 0, 1, 20)

                                sPreNum = "^"
                                sPreBeds = "^"

                                RowState.RowIndex += 1
                            End If

                            If Not sPreNum = .Num Then
                                sPreNum = .Num
                                Sv.Cells(RowState.RowIndex, 1).Value = Format(Val(sPreNum), "00000000-00000")
                                sPreBeds = "^"
                            End If

                            If Not sPreBeds = .BsCode Then
                                sPreBeds = .BsCode
                                Sv.Cells(RowState.RowIndex, 2).Value = IIf(.BsCode = "", "미등록 병실", WardStationSeek(.BsCode, Dic_Beds))
                            End If
                        ' Drug mode adds no header rows here. Room, chart and name go on every row
                        ' and are located by column name rather than position.
                        Case opt약품별.Checked
                            Sv.Cells(RowState.RowIndex, Sv.Columns("병실").Index).Value = If(.BsCode = "", "미등록 병실", WardStationSeek(.BsCode, Dic_Beds))
                            Sv.Cells(RowState.RowIndex, Sv.Columns("차트번호").Index).Value = .Chart
                            Sv.Cells(RowState.RowIndex, Sv.Columns("수진자명").Index).Value = .Suname
                    End Select

                    ' Column 0 of every detail row becomes a check box with custom images. The
                    ' indeterminate states reuse the checked and unchecked pictures.
                    Dim cbx As New CheckBoxCellType With {.FocusRectangle = FarPoint.Win.FocusRectangle.On}
                    cbx.Picture(CheckBoxPictureIndex.Checked) = My.Resources.CheckO
                    cbx.Picture(CheckBoxPictureIndex.IndeterminateChecked) = My.Resources.CheckO
                    cbx.Picture(CheckBoxPictureIndex.UnChecked) = My.Resources.BlueSq_hoon
                    cbx.Picture(CheckBoxPictureIndex.IndeterminateUnChecked) = My.Resources.BlueSq_hoon
                    Sv.Cells(RowState.RowIndex, 0).CellType = cbx

                    ' For OutAge 2, the DC column shows 증량 in blue when Chongto is positive and 감량
                    ' in red when it is zero or negative.
                    If .OutAge = 2 Then
                        If .Chongto > 0 Then
                            Sv.Cells(RowState.RowIndex, Sv.Columns("DC").Index).Value = "증량"
                            Sv.Cells(RowState.RowIndex, Sv.Columns("DC").Index).ForeColor = Color.Blue
                        Else
                            Sv.Cells(RowState.RowIndex, Sv.Columns("DC").Index).Value = "감량"
                            Sv.Cells(RowState.RowIndex, Sv.Columns("DC").Index).ForeColor = Color.Red
                        End If
                    End If

                    ' This check runs after the OutAge label, so a discontinued record shows DC in
                    ' red even when it is also OutAge 2.
                    If .Dc = "1" Then
                        Sv.Cells(RowState.RowIndex, Sv.Columns("DC").Index).Value = "DC"
                        Sv.Cells(RowState.RowIndex, Sv.Columns("DC").Index).ForeColor = Color.Red
                    End If

                    Dim sHyang As String = ""
                    If .Hyang = "1" Then
                        sHyang = "P"
                    ElseIf .Hyang = "2" Then
                        sHyang = "D"
                    End If

                    If .hCode = "04" Then
                        sHyang += "I"
                        Sv.Cells(RowState.RowIndex, 7).BackColor = Color.FromArgb(255, 255, 192)
                    End If

                    Sv.Cells(RowState.RowIndex, 6).Value = sHyang
                    Select Case .Hyang
                        Case "1"
                            Sv.Cells(RowState.RowIndex, 6).BackColor = Color.FromArgb(192, 255, 255)
                        Case "2"
                            Sv.Cells(RowState.RowIndex, 6).BackColor = Color.FromArgb(192, 192, 255)
                    End Select

                    Sv.Cells(RowState.RowIndex, 7).Value = .ysCode
                    Sv.Cells(RowState.RowIndex, 8).Value = .YsMyung
                    Sv.Cells(RowState.RowIndex, 9).Value = .Ilto
                    Sv.Cells(RowState.RowIndex, 10).Value = .Haesu
                    Sv.Cells(RowState.RowIndex, 11).Value = .Chongto
                    Sv.Cells(RowState.RowIndex, 12).Value = .Yongbup
                    ' Dates are stored as digit strings. An 8-digit value such as 12345678 is
                    ' shown as 1234-56-78.
                    Sv.Cells(RowState.RowIndex, 13).Value = Format(Val(.SYmd), "0000-00-00")
                    Sv.Cells(RowState.RowIndex, 14).Value = Format(Val(.EYmd), "0000-00-00")

                    ' A Chk of 1 overrides everything and shows as reprint. Otherwise the third
                    ' character of WSREC.Setup133 picks the code table. When it is not Y,
                    ' JegoGubun 1 uses the full sent/cancel/return/disposal set, and other records
                    ' reduce to cancel or not sent. When it is Y, a shorter set applies, and
                    ' unlisted codes leave the status blank.
                    Dim sGubun As String = ""
                    If Not .Chk = "1" Then
                        If Not UCase(Mid(WSREC.Setup133, 3, 1)) = "Y" Then
                            If .JegoGubun = "1" Then
                                Select Case .Gubun
                                    Case "0"
                                        sGubun = "전송완료"
                                    Case "1"
                                        sGubun = "취소"
                                    Case "2"
                                        sGubun = "취소-반품"
                                    Case "3"
                                        sGubun = "취소-폐기"
                                    Case "4"
                                        sGubun = "반품"
                                    Case "5"
                                        sGubun = "폐기"
                                    Case "6"
                                        sGubun = "전송X"
                                End Select
                            Else
                                ' And binds before Or, so this condition is true whenever Gubun is
                                ' 1, whatever Dc holds.
                                If .Dc = "1" And .Gubun = "1" Or .Gubun = "1" Then
                                    sGubun = "취소"
                                Else
                                    sGubun = "전송X"
                                End If
                            End If
                        Else
                            Select Case .Gubun
                                Case "0"
                                    sGubun = "조제"
                                Case "1"
                                    sGubun = "취소"
                                Case "4"
                                    sGubun = "반품"
                                Case "5"
                                    sGubun = "폐기"
                            End Select
                        End If
                    Else
                        sGubun = "재출력"
                    End If
                    Sv.Cells(RowState.RowIndex, 15).Value = sGubun
                    ' Timestamps are shown as date and time. An empty DCDate stays blank instead
                    ' of becoming all zeros, which is what Val("") would give.
                    Sv.Cells(RowState.RowIndex, 16).Value = Format(Val(.InDate), "0000-00-00 00:00:00")
                    Sv.Cells(RowState.RowIndex, 17).Value = .InUser
                    Sv.Cells(RowState.RowIndex, 18).Value = IIf(.DCDate = "", "", Format(Val(.DCDate), "0000-00-00 00:00:00"))
                    Sv.Cells(RowState.RowIndex, 19).Value = .DCSayu
                    Sv.Cells(RowState.RowIndex, 20).Value = .DCUser
                    ' Columns 21 to 24 carry the record's keys and raw status codes next to the
                    ' display text.
                    Sv.Cells(RowState.RowIndex, 21).Value = .plAuto
                    Sv.Cells(RowState.RowIndex, 22).Value = .PhAuto
                    Sv.Cells(RowState.RowIndex, 23).Value = .dcGubun
                    Sv.Cells(RowState.RowIndex, 24).Value = .Gubun

                    ' The status text picks the foreground colour. 조제 and blank statuses match no
                    ' case and keep an empty Color.
                    Dim Get_Color As New Color
                    Select Case sGubun
                        Case "취소"
                            Get_Color = Color.Red
                        Case "취소-반품"
                            Get_Color = Color.FromArgb(255, 128, 0)
                        Case "취소-폐기"
                            Get_Color = Color.Fuchsia
                        Case "반품"
                            Get_Color = Color.FromArgb(0, 192, 0)
                        Case "폐기"
                            Get_Color = Color.FromArgb(0, 192, 192)
                        Case "전송X"
                            Get_Color = Color.Blue
                        Case "재출력"
                            Get_Color = Color.FromArgb(200, 200, 200)
                        Case "전송완료"
                            Get_Color = Color.Green
                    End Select
                    Sv.Cells(RowState.RowIndex, Sv.Columns("구분").Index).ForeColor = Get_Color

                    ' This runs under the same setup flag that chooses the status table. The drug
                    ' name turns red when JegoSmCheck finds no sm row for the code, and Nothing
                    ' becomes an empty Color. It costs one query per detail row.
                    If Not UCase(Mid(WSREC.Setup133, 3, 1)) = "Y" Then
                        Dim GisulBase As Boolean = JegoSmCheck(.ysCode)
                        Sv.Cells(RowState.RowIndex, Sv.Columns("명칭").Index).ForeColor = IIf(GisulBase, Nothing, Color.Red)
                    End If

                    ' The whole record is kept in the tag of the row's first cell, so it can be
                    ' read back from the sheet row.
                    Sv.Cells(RowState.RowIndex, 0).Tag = ListPhR(i)

                    ' Drug mode adds each record to one of the three totals. Discontinued records
                    ' add Ilto × Chongto to index 2, and OutAge 2 records add the Get_OutSu change
                    ' to index 1. All others add Ilto × Chongto to index 0; for example, Ilto 2
                    ' and Chongto 5 adds 10.
                    If opt약품별.Checked Then
                        If .Dc = "1" Then
                            RowState.Quantities(2) += .Ilto * .Chongto
                        ElseIf .OutAge = 2 Then
                            RowState.Quantities(1) += Get_OutSu(.Saup, .Chart, .Ymd, .Yuhyung, .Ilto, .Chongto, .oIlto, .oChongto)
                        Else
                            RowState.Quantities(0) += .Ilto * .Chongto
                        End If

                        ' A summary row follows the last record of each run of equal ysCode, which
                        ' is at the end of the list or where the next record's code differs. The
                        ' next record is read only when one exists.
                        Dim AppendRow As New Callback(AddressOf FillContext.AppendSummaryRow)
                        If i = ListPhR.Count - 1 Then
                            AppendRow.Invoke()
                        ElseIf Not .ysCode = ListPhR(i + 1).ysCode Then
                            AppendRow.Invoke()
                        End If
                    End If

                    ' The cursor moves past the detail row. Progress is counted in records, so
                    ' header rows are not included.
                    RowState.RowIndex += 1
                    intCnt += 1
                    BarValue(intCnt, ListPhR.Count, "조회 중 입니다.")
                End With
            Next i
        End With

        btnSearch.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing. Any other value is escaped with the MySQL helper so it
    ''' can sit inside the single-quoted literals the callers build.
    ''' </summary>
    Private Shared Function SqlValue(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Value)
    End Function

    ''' <summary>
    ''' Reads the first ch_outage 1 row, ordered by ch_auto, for the record's business, chart, start
    ''' date and type into ilto and chongto. If no row matches, both arguments keep the values they
    ''' came in with.
    ''' </summary>
    Private Sub Get_prevData(ByVal phR As modEMRYakGuk.PhamRecord, ByRef ilto As Double, ByRef chongto As Integer)
        Dim SQL As String
        Dim DBTable As String
        Dim RecordTemp As DataTable

        ' The table name is ch plus the first six characters of SYmd, so each year-month prefix
        ' has its own table.
        DBTable = "ch" & Strings.Left(phR.SYmd, 6)
        SQL = " SELECT ch_ilto, ch_chongto FROM " & DBTable
        SQL = SQL & " WHERE ch_gubun = '01' "
        SQL = SQL & " AND ch_saup = '" & SqlValue(phR.Saup) & "' "
        SQL = SQL & " AND ch_chart = '" & SqlValue(phR.Chart) & "' "
        SQL = SQL & " AND ch_ymd = '" & SqlValue(phR.SYmd) & "' "
        SQL = SQL & " AND ch_yuhyung = '" & SqlValue(phR.Yuhyung) & "' "
        SQL = SQL & " AND ch_outage = 1 "
        SQL = SQL & " ORDER BY ch_auto "

        RecordTemp = My_SELECT(myCon, SQL, WSREC.DBDir)

        If RecordTemp.Rows.Count > 0 Then
            With RecordTemp.Rows(0)
                ilto = .Item("ch_ilto")
                chongto = .Item("ch_chongto")
            End With
        End If

        RecordTemp.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the quantity change for an increase/decrease record: the original dose times the
    ''' original total, minus the combined dose times the combined total. With originals 2 and 5 and
    ''' current values 1 and 3, the result is 2*5 - (2+1)*(5+3) = 10 - 24 = -14.
    ''' </summary>
    Private Function Get_OutSu(ByVal Saup As String, ByVal Chart As String,
                               ByVal Ymd As String, ByVal Yuhyung As String,
                               ByVal plilto As Double, ByVal plchongto As Double,
                               Optional ByVal ploilto As Double = 0, Optional ByVal ploChongto As Double = 0
                               ) As Double
        Dim SQL As String
        Dim DBTable As String
        Dim RecordTemp As DataTable

        ' The stored originals are looked up only when either passed-in original is zero, and the
        ' row is matched by Ymd. If no row matches, the zero stays. For example, a zero ploilto
        ' leaves the result at minus the combined product.
        If ploilto = 0 Or ploChongto = 0 Then
            DBTable = "ch" & Strings.Left(Ymd, 6)
            SQL = " SELECT ch_ilto, ch_chongto FROM " & DBTable
            SQL = SQL & " WHERE ch_gubun = '01' "
            SQL = SQL & " AND ch_saup = '" & SqlValue(Saup) & "' "
            SQL = SQL & " AND ch_chart = '" & SqlValue(Chart) & "' "
            SQL = SQL & " AND ch_ymd = '" & SqlValue(Ymd) & "' "
            SQL = SQL & " AND ch_yuhyung = '" & SqlValue(Yuhyung) & "' "
            SQL = SQL & " AND ch_outage = 1 "
            SQL = SQL & " ORDER BY ch_auto "

            RecordTemp = My_SELECT(myCon, SQL, WSREC.DBDir)

            If RecordTemp.Rows.Count > 0 Then
                With RecordTemp.Rows(0)
                    ploilto = .Item("ch_ilto")
                    ploChongto = .Item("ch_chongto")
                End With
            End If
            RecordTemp.Dispose()
        End If

        Get_OutSu = (ploilto * ploChongto) - (ploilto + plilto) * (ploChongto + plchongto)
    End Function

    ''' <summary>
    ''' Returns True when the sm table has at least one row whose sm_code equals ysCode, and False
    ''' when it has none.
    ''' </summary>
    Public Function JegoSmCheck(ByVal ysCode As String) As Boolean
        Dim SQL As String
        Dim RecordTemp As DataTable
        Dim Get_Return As Boolean = False

        SQL = " SELECT 1 FROM sm "
        SQL = SQL & " WHERE sm_code  = '" & SqlValue(ysCode) & "' "

        RecordTemp = My_SELECT(myCon, SQL, WSREC.DBDir)
        If RecordTemp.Rows.Count > 0 Then
            Get_Return = True
        End If

        JegoSmCheck = Get_Return
    End Function
End Class
