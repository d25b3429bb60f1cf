' Fills the parent form's spreadsheet with a schedule grid whose rows are time slots and whose
' columns are pairs per operator. TimesSetting must run first: it resets the sheet to two header
' rows and two time columns, then adds one row per slot. ListLoad then queries schedule records
' and passes the same list through SetColumns, SetData and SetSum in that order. Data placement
' looks up the operator columns SetColumns created, and the summary reads their Tags and row-0
' names. Placement may insert extra rows for a crowded slot, and the summary block is appended
' below every time row.
Imports cspModCommon.PtScheduleData
Imports cspModCommon.PtWeiReserveData
Imports cspModCommon.PtDayReserveData
Imports FarPoint.Win.Spread.Model

Class PtScheduleDisplay

    ''' <summary>
    ''' Owning form; Sv re-reads its sheet on each access instead of holding the sheet itself.
    ''' </summary>
    Private ReadOnly parentForm As FrmPtBaseSchedule
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return parentForm.sprSchedule_Sheet1
        End Get
    End Property


    Sub New(parentForm As FrmPtBaseSchedule)
        Me.parentForm = parentForm
    End Sub

    ''' <summary>
    ''' Builds the time column from base codes with lb_index 2 for the given base; returns False
    ''' when there are none.
    ''' </summary>
    Public Function TimesSetting(Base As String) As Boolean
        Dim SetRowTitle As Action = Sub()
                                        Sv.AddSpanCell(0, 0, 2, 2)
                                        SetValue("시간", 0, 0,, )
                                    End Sub

        Dim baseCodes As List(Of cspModCommon.LabBaseModel) = cspModCommon.LabBaseData.GetList("lb_code, lb_subcode", "
                            AND lb_index = '2'
                            AND lb_code = '" & EscapeSql(Base) & "'
                            ORDER BY lb_code, lb_subcode")

        ' The reset comes before the empty check, so a base with no codes still leaves a bare 2x2
        ' sheet before False is returned.
        Sv.RowCount = 2
        Sv.ColumnCount = 2

        If baseCodes.Count = 0 Then
            Return False
        End If

        Sv.RowCount = baseCodes.Count + 2
        SetRowTitle()

        Dim i As Integer = 2
        For Each baseCode As cspModCommon.LabBaseModel In baseCodes
            ' subcode packs start and end as HHMM, so "09001000" yields a row labelled 09:00 in
            ' column 0 and 10:00 in column 1.
            Dim hd As String = Left(baseCode.subcode, 4)
            Dim tl As String = Mid(baseCode.subcode, 5, 4)

            SetValue(StringToTime(hd), i, 0,, )
            SetValue(StringToTime(tl), i, 1,, )
            i = i + 1
        Next

        Return True
    End Function
    ''' <summary>
    ''' Builds the WHERE text for the date range and skips rows with ps_dc '1'; "00" for the center
    ''' and "0000" for the base or baseEtc mean no filter on that field. It always returns True.
    ''' </summary>
    Public Function ListLoad(symd As String, eymd As String, ptCenter As String, base As String, baseEtc As String, nProcess As String) As Boolean
        Dim cond As String

        cond = "
AND ps_ymd >= '" & EscapeSql(symd) & "' 
AND ps_ymd <= '" & EscapeSql(eymd) & "' 
AND ps_dc <> '1' "

        If Trim(ptCenter) <> "00" Then
            cond = cond & " 
AND ps_center = '" & EscapeSql(Trim(ptCenter)) & "' "
        End If

        If Trim(base) <> "0000" Then
            cond = cond & " 
AND ps_base = '" & EscapeSql(base) & "' "
        End If

        If Trim(baseEtc) <> "0000" Then
            cond = cond & "
AND ps_baseetc = '" & EscapeSql(baseEtc) & "' "
        End If

        ' "0" keeps rows whose chk is neither 1 nor 2, "1" and "2" keep only that chk, and any
        ' other value adds no chk filter.
        Select Case nProcess
            Case 0
                cond = cond & " 
AND NOT(ps_chk = '1' OR ps_chk = '2') "
            Case 1
                cond = cond & "
AND ps_chk = '1' "
            Case 2
                cond = cond & "
AND ps_chk = '2' "
        End Select

        ' Ordering by operator then start time matters: SetData places records in list order, so
        ' earlier ones take the first free row of a slot.
        cond = cond & " 
ORDER BY ps_operator ASC, ps_stime ASC, ps_etime ASC, ps_iolauto ASC, ps_dup ASC "

        Dim ps As List(Of cspModCommon.PtScheduleModel) = cspModCommon.PtScheduleData.GetList("*", cond)

        SetColumns(ps)
        SetData(ps)
        SetSum(ps)
        FrozenCells()

        Return True
    End Function
    Private Sub FrozenCells()
        Sv.FrozenRowCount = 2 ' 상단 2개행 고정
        Sv.FrozenColumnCount = 2 ' 좌측 2개열 고정
    End Sub
    ''' <summary>
    ''' Creates one two-column pair per distinct operator, to the right of the two time columns,
    ''' with a header spanning both header rows.
    ''' </summary>
    Private Sub SetColumns(psList As List(Of cspModCommon.PtScheduleModel))
        '화면 좌우 정렬이 로그인 ID로 정해지므로 컬럼마다 ID와 이름을 설정해줌
        Dim border As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)

        Dim operatorGroups As IEnumerable(Of IGrouping(Of String, cspModCommon.PtScheduleModel)) = psList.GroupBy(Function(s) s.operator)

        ' Two extra columns per operator group plus the two time columns; e.g. three operators
        ' give eight columns.
        Sv.ColumnCount = operatorGroups.Count() * 2 + 2
        ' After TimesSetting the time columns hold data, so the first pair starts just past them.
        Dim col As Integer = Sv.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        For Each group In operatorGroups
            SetValue(group(0).opername, 0, col,, )
            Sv.AddSpanCell(0, col, 1, 2)

            SetValue("이름", 1, col,, )
            SetValue("종류", 1, col + 1,, )

            ' The operator key is stored on the pair's first column; SetData looks columns up by
            ' operator, and SetSum reads the Tag back to count records.
            Sv.Columns(col).Tag = group(0).operator
            ' The column left of each pair gets the blue double-line border, visually separating
            ' operator groups.
            Sv.Columns(col - 1).Border = border
            Sv.Cells(0, 0, 1, Sv.ColumnCount - 1).BackColor = Color.FromArgb(213, 222, 234)

            col = col + 2
        Next
    End Sub
    ''' <summary>
    ''' Writes the name and type of each record into its operator's pair, on the row whose slot
    ''' contains its start time.
    ''' </summary>
    Private Sub SetData(psList As List(Of cspModCommon.PtScheduleModel))
        For Each ptSchedule As cspModCommon.PtScheduleModel In psList
            Dim layoutColumn As FarPoint.Win.Spread.Column = Sv.Columns(ptSchedule.operator)

            If layoutColumn Is Nothing Then
                Continue For
            End If

            Dim layoutCol As Integer = layoutColumn.Index
            ' May insert a row when the slot is already taken in this column, so the row count
            ' grows during the loop.
            Dim layoutRow As Integer = GetRow(ptSchedule.stime, layoutCol)

            If layoutRow < 0 Then
                Continue For
            End If

            ' The color table is read again from the database for every placed record.
            Dim operatorColors As Dictionary(Of String, Color) = GetOperatorColorDictionary()

            Sv.Cells(layoutRow, layoutCol).Value = ptSchedule.suname
            Sv.Cells(layoutRow, layoutCol + 1).Value = ptSchedule.etcname

            If ptSchedule.weibgu = "2" Then
                Sv.Cells(layoutRow, layoutCol).ForeColor = Color.Green
                Sv.Cells(layoutRow, layoutCol).Font = New Font("돋움", 10, FontStyle.Bold)
            End If

            Select Case ptSchedule.chk
                Case "1"
                    Sv.Cells(layoutRow, layoutCol + 1).ForeColor = Color.FromArgb(0, 128, 0)
                Case "2"
                    Sv.Cells(layoutRow, layoutCol + 1).ForeColor = Color.FromArgb(255, 0, 255)
            End Select

            Dim cellColor As Color
            ' An operator with no color entry leaves cellColor at its default value, so the pair
            ' gets no set background.
            operatorColors.TryGetValue(ptSchedule.operator?.ToUpper(), cellColor)

            Sv.Cells(layoutRow, layoutCol, layoutRow, layoutCol + 1).BackColor = cellColor
        Next
    End Sub
    ''' <summary>
    ''' Appends a title row and one row per baseetc, counting records per operator and a total; it
    ''' is skipped when no operator columns exist.
    ''' </summary>
    Private Sub SetSum(psList As List(Of cspModCommon.PtScheduleModel))
        If Sv.ColumnCount = 2 Then
            Return
        End If

        ' Index of the first new row, since RowCount is one past the last existing row.
        Dim row As Integer = Sv.RowCount
        Dim baseEtcGroups As IEnumerable(Of IGrouping(Of String, cspModCommon.PtScheduleModel)) = psList.GroupBy(Function(s) s.baseetc)
        Dim SetSubTitles As Action = Sub()
                                         Sv.RowCount = Sv.RowCount + 1
                                         ' The two added columns become the total pair at the far
                                         ' right.
                                         Sv.ColumnCount = Sv.ColumnCount + 2

                                         SetValue("치료종류", row, 0,, )
                                         Sv.AddSpanCell(row, 0, 1, 2)

                                         Dim lastCol As Integer = Sv.ColumnCount - 2


                                         For col = 2 To lastCol Step 2
                                             Sv.AddSpanCell(row, col, 1, 2)
                                             ' Each pair's title repeats the operator name from
                                             ' row 0; the last pair is labelled "합계".
                                             SetValue(If(col = lastCol, "합계", Sv.Cells(0, col).Value), row, col,, )
                                         Next

                                         Sv.Cells(row, 0, row, Sv.ColumnCount - 1).BackColor = Color.FromArgb(213, 222, 234)
                                     End Sub
        Dim SetInfoData As Action = Sub()
                                        Sv.RowCount = Sv.RowCount + baseEtcGroups.Count

                                        Dim sucount As Integer

                                        For Each g In baseEtcGroups
                                            row = row + 1

                                            Sv.AddSpanCell(row, 0, 1, 2)
                                            Sv.Cells(row, 0).Value = g(0).etcname

                                            Dim lastCol As Integer = Sv.ColumnCount - 2
                                            Dim totalCount As Integer = 0


                                            ' E.g. operator A in columns 2-3, B in 4-5 and the
                                            ' total in 6-7: counts 3 and 1 show as 3, 1 and 4.
                                            For col = 2 To lastCol Step 2
                                                Dim operatorName As String = Sv.Columns(col).Tag

                                                sucount = psList.Where(Function(s) s.operator = operatorName AndAlso s.baseetc = g(0).baseetc).Count()

                                                Sv.AddSpanCell(row, col, 1, 2)
                                                totalCount = totalCount + sucount

                                                If (col = lastCol) Then
                                                    sucount = totalCount
                                                End If

                                                ' Zero counts are shown as blank cells.
                                                SetValue(If(sucount = 0, "", sucount), row, col,, )
                                            Next
                                        Next
                                    End Sub

        SetSubTitles()
        SetInfoData()
    End Sub
    ''' <summary>
    ''' Writes a value and applies the alignments, centered by default.
    ''' </summary>
    Private Sub SetValue(ByVal value As Object, ByVal row As Integer, ByVal col As Integer, Optional horizontalAlignment As FarPoint.Win.Spread.CellHorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center, Optional verticalAlignment As FarPoint.Win.Spread.CellHorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center)
        With Me.Sv.Cells(row, col)
            .Value = value
            .HorizontalAlignment = horizontalAlignment
            .VerticalAlignment = verticalAlignment
        End With
    End Sub
    Private Function StringToTime(time As String) As String
        ' Val drops leading zeros and the format restores them: "0900" becomes 900, then "09:00".
        Return Format(Val(time), "00:00")
    End Function
    Private Function EscapeSql(value As String) As String
        ' Doubles backslashes and single quotes so values fit inside the quoted SQL literals built
        ' above.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Compares HHMM strings after stripping colons; start "0930" falls in the 09:00-10:00 row
    ''' because "0900" &lt;= "0930" &lt; "1000". Returns -1 when no slot matches.
    ''' </summary>
    Private Function GetRow(time As String, col As Integer) As Integer
        For row = 2 To Sv.RowCount - 1
            Dim hdTime As String = Replace(Sv.GetValue(row, 0), ":", "")
            Dim tMidTime As String = Replace(Sv.GetValue(row, 1), ":", "")

            If time >= hdTime And time < tMidTime Then
                If Trim(Sv.Cells(row, col).Value) = "" Then
                    Return row
                Else
                    Return GetNextRow(hdTime, tMidTime, row, col)
                End If
            End If
        Next

        Return -1
    End Function
    ''' <summary>
    ''' Scans the rows sharing the slot's start time for an empty cell in this column; at the first
    ''' row with another start time, a new row with the same labels is inserted there.
    ''' </summary>
    Private Function GetNextRow(sTime As String, eTime As String, sRow As Integer, col As Integer) As Integer
        Dim AddRowAndLabel As Func(Of Integer, Integer) = Function(r As Integer)
                                                              Sv.AddRows(r, 1)
                                                              SetValue(StringToTime(sTime), r, 0,, )
                                                              SetValue(StringToTime(eTime), r, 1,, )
                                                              Return r
                                                          End Function

        For row = sRow To Sv.RowCount - 1
            Dim hdTime As String = Replace(Sv.GetValue(row, 0), ":", "")
            Dim value As String = Trim(Sv.Cells(row, col).Value)

            If sTime = hdTime Then
                If value = "" Then
                    Return row
                Else
                    Continue For
                End If
            End If

            Return AddRowAndLabel(row)
        Next

        ' Reached when every remaining row shares the start time and is occupied; the new row is
        ' then inserted at sRow.
        Return AddRowAndLabel(sRow)
    End Function
    ''' <summary>
    ''' Maps each upper-cased code with lb_index 3 to a color taken from etc1, defaulting to white.
    ''' </summary>
    Private Function GetOperatorColorDictionary() As Dictionary(Of String, Color)
        Dim result As New Dictionary(Of String, Color)
        Dim baseCodes As List(Of cspModCommon.LabBaseModel) = cspModCommon.LabBaseData.GetList("lb_code, lb_etc1", "AND lb_index = '3'")

        If baseCodes.Count = 0 Then
            Return result
        End If

        For Each baseCode As cspModCommon.LabBaseModel In baseCodes
            Dim clr As Color = Color.White

            ' Non-numeric or empty etc1 keeps white, and a conversion failure is swallowed so it
            ' also stays white.
            If baseCode.etc1 <> "" AndAlso IsNumeric(baseCode.etc1) Then
                Try
                    clr = ColorTranslator.FromOle(baseCode.etc1)
                Catch
                End Try
            End If

            ' Codes must be unique after upper-casing, since Add throws on a duplicate key.
            result.Add(baseCode.code?.ToUpper(), clr)
        Next

        Return result
    End Function
End Class
