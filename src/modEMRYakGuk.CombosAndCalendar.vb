' Shared helpers that fill a combo box from the doctor table, list a database's tables, map
' station codes to names for room labels, toggle a checkbox column from its header, draw a month
' calendar into a spreadsheet sheet, and route a print job by form code. Every query goes through
' My_SELECT on myCon. WardStationSeek needs the dictionary built by SetWardStation_Dictionary. The
' calendar leaves a date-to-cell dictionary in the sheet's Tag, and JusaInPrinting sets the
' module-level PrintOptions only around the print call.
Imports ComPublic.Public_Form
Imports Newtonsoft.Json
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Serialization
Imports cspModCommon.modCommon

Partial Module modEMRYakGuk

#Region "영역제어부"

#End Region

#Region "진료실번호 콤보버스 설정: JinComboset(cmb As ComboBox, ByVal Ymd As String)"
    ''' <summary>
    ''' Rebuilds the list and keeps the visible text. The text is saved, the binding is cleared, a
    ''' (code, myung) table starting with a blank-code row is filled, and the text is re-applied
    ''' after rebinding. A doctor row qualifies when doctor_ymd is on or before Ymd and
    ''' doctor_jungji is either empty or on or after Ymd; Hanbang switches between doctor_kwamok
    ''' above and below '80'.
    ''' </summary>
    Friend Sub JinComboset(ByVal cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal Ymd As String, Optional Hanbang As Boolean = False)

        Dim SQL As String
        ' Starting at "^" lets the first fetched row pass the change test below unless its own
        ' code is "^".
        Dim OldCode As String = "^"
        Dim oldText As String = ""
        Dim dtRow As DataRow
        Dim rDb As DataTable = New DataTable
        If cmb.Text <> "" Then oldText = cmb.Text

        cmb.DataSource = Nothing
        ' 테이블 초기화
        rDb.Columns.Add("code", GetType(String))
        rDb.Columns.Add("myung", GetType(String))
        ' The blank-code row is inserted at index 0, so the first entry carries an empty value.
        dtRow = rDb.NewRow()
        dtRow("code") = ""
        dtRow("myung") = "진료실 전체"
        rDb.Rows.InsertAt(dtRow, 0)

        ' Appending "" turns Nothing into an empty string before escaping, and the escaped value
        ' is then spliced into every date comparison.
        Dim YmdText As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Ymd & "")
        SQL = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
        ' These are string comparisons, so they follow date order only when Ymd and the columns
        ' share one fixed-width digit format.
        SQL = SQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & YmdText & "' ) "
        SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & YmdText & "' AND doctor_jungji >= '" & YmdText & "' )) "
        If Hanbang Then
            SQL = SQL & " AND doctor_kwamok > '80' "
        Else
            SQL = SQL & " AND doctor_kwamok < '80' "
        End If
        ' Sorting by code and then newest doctor_ymd groups each code's rows with the latest
        ' first. The loop keeps only the first row of each group, so rows D01, D01, D02 become two
        ' entries.
        SQL = SQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
        Dim rRs As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If rRs.Rows.Count > 0 Then
            For Each rRow As DataRow In rRs.Rows
                Dim Code As String = Trim(rRow("doctor_code") & "")
                ' Skipping repeats works only because the ORDER BY makes equal codes adjacent.
                If Trim(OldCode) <> Trim(Code) Then
                    Dim myung As String = Trim(rRow("doctor_myung") & "")
                    dtRow = rDb.NewRow
                    dtRow("code") = Code
                    dtRow("myung") = Code & " " & myung
                    rDb.Rows.Add(dtRow)
                    OldCode = Trim(Code)
                End If
            Next
        End If

        cmb.DisplayMember = "myung"
        cmb.ValueMember = "code"
        cmb.DataSource = New BindingSource(rDb, Nothing)
        ' Setting Text after binding re-selects the entry whose text matches, if it still exists
        ' in the new list.
        If oldText <> "" Then cmb.Text = oldText

    End Sub

    ''' <summary>
    ''' Backticks in the database name are doubled so the identifier stays quoted. The filter is
    ''' escaped and wrapped in %, so it matches names containing it anywhere.
    ''' </summary>
    Friend Function SetTableList(ByVal DBName As String, Optional TableName_LIKE As String = "") As List(Of String)
        Dim SQL As String
        SetTableList = New List(Of String)
        SQL = " SHOW TABLES FROM `" & (DBName & "").Replace("`", "``") & "`"
        If TableName_LIKE <> "" Then
            SQL += " LIKE '%" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TableName_LIKE) & "%' "
        End If
        Dim rs As DataTable = My_SELECT(myCon, SQL, DBName)
        If rs.Rows.Count > 0 Then
            For Each rw As DataRow In rs.Rows
                ' SHOW TABLES returns one column, so item 0 is the table name.
                SetTableList.Add(rw.Item(0))
            Next
        End If
        rs = Nothing
    End Function
    ''' <summary>
    ''' Keys and names are trimmed. Dictionary.Add throws if two bsb_index 0 rows share a trimmed
    ''' station code.
    ''' </summary>
    Friend Function SetWardStation_Dictionary() As Dictionary(Of String, String)
        SetWardStation_Dictionary = New Dictionary(Of String, String)
        Dim SQL As String
        SQL = " SELECT bsb_station, bsb_stationname FROM bsbase "
        SQL += " WHERE bsb_index = 0 "

        Dim rs As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If rs.Rows.Count > 0 Then
            For Each rw As DataRow In rs.Rows
                SetWardStation_Dictionary.Add(Trim(rw.Item(0)), Trim(rw.Item(1)))
            Next
        End If
        rs = Nothing
    End Function
    ''' <summary>
    ''' The first three characters are the station key and characters 4 to 7 are the room. "A010123"
    ''' with key "A01" gives the station name, " 0123" and "호"; an unknown key returns "".
    ''' </summary>
    Friend Function WardStationSeek(ByVal BsCode As String, ByVal DicWard As Dictionary(Of String, String)) As String
        If DicWard.Keys.Contains(Mid(BsCode, 1, 3)) Then
            WardStationSeek = DicWard(Mid(BsCode, 1, 3)) & " " & Mid(BsCode, 4, 4) & "호"
        Else
            WardStationSeek = ""
        End If
    End Function
#End Region

#Region "헤더 전체 체크: AllCheck_Head(Sv, Col) Sub"

    ''' <summary>
    ''' The header cell's Tag holds a 0/1 state that flips on each left click of column Col. The new
    ''' state is written as False/True to every unlocked cell from row 0 to the last row with data.
    ''' </summary>
    Friend Sub AllCheckSeek(ByVal Sv As SheetView, ByVal e As CellClickEventArgs, ByVal Col As Integer)
        ' 헤더 체크
        If e.ColumnHeader And e.Button = MouseButtons.Left Then
            If e.Column = Col Then
                Dim sht As SheetView
                sht = Sv
                ' Val of an empty Tag is 0, so the first click sets 1 and checks the cells.
                sht.ColumnHeader.Cells(0, Col).Tag = IIf(Val(sht.ColumnHeader.Cells(0, Col).Tag) = 0, 1, 0)
                For i As Integer = 0 To sht.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    If sht.Cells(i, e.Column).Locked = False Then
                        sht.Cells(i, e.Column).Value = IIf(sht.ColumnHeader.Cells(0, Col).Tag = 0, False, True)
                    End If
                Next
                sht = Nothing
            End If
        End If
    End Sub

#End Region

#Region "달력 디스플레이: Makecal_Dic(Sv, DateYmd)"
    ''' <summary>
    ''' Day cells fill odd columns 1 to 13 (Sunday to Saturday) over six rows. Sv.Tag then holds a
    ''' yyyyMMdd to {row, column} dictionary that callers can use to locate a date's cell.
    ''' </summary>
    Public Sub Makecal_Dic(ByVal Sv As SheetView, Optional ByVal DateYmd As Date = Nothing)
        Dim i As Integer
        Dim j As Integer
        Dim e_Date As Date
        Dim Begin_Sunday As Date
        Dim sQry As String = ""
        Dim rs As DataTable = Nothing
        Dim Hl As List(Of Integer) = New List(Of Integer)
        ' An omitted Date parameter equals Date.MinValue, which compares equal to Nothing, so the
        ' calendar falls back to today.
        If DateYmd = Nothing Then DateYmd = Today

        With Sv
            .Tag = Nothing   ' Dictionary
            If .RowCount > 0 Then
                ' ClearRange with dataOnly False also removes formatting, so the column borders
                ' are reapplied; this needs at least 14 columns.
                .ClearRange(0, 0, .RowCount, .ColumnCount, False)
                For j = 0 To 12 Step 2
                    .Columns(j).Border = New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.Thin), New ComplexBorderSide(ComplexBorderSideStyle.None), False, False)
                Next
                For j = 1 To 13 Step 2
                    .Columns(j).Border = New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.Thin), New ComplexBorderSide(ComplexBorderSideStyle.Thin), New ComplexBorderSide(ComplexBorderSideStyle.None), False, False)
                Next
            End If

            ' Collects day numbers of this month's gh rows with gh_saup '00'. A value ending in
            ' "15" adds 15, and those days are painted red like Sundays.
            sQry = " SELECT MID(gh_ymd, 7, 2) AS dd FROM gh "
            sQry = sQry & " WHERE gh_ymd LIKE '" & Format(DateYmd, "yyyyMM") & "%' "
            sQry = sQry & " AND gh_saup = '00' "
            rs = My_SELECT(myCon, sQry, WSREC.DBDir)
            If rs.Rows.Count > 0 Then
                For Each rRow As DataRow In rs.Rows
                    Hl.Add(Val(rRow(0)))
                Next
            End If
            rs = Nothing

            Begin_Sunday = Format(DateYmd, "yyyy-MM-01")
            ' Weekday counted from Sunday returns 1 to 7. If the 1st is a Wednesday (4), stepping
            ' back 3 days reaches the Sunday that starts the grid.
            e_Date = Begin_Sunday.AddDays(-Weekday(Begin_Sunday, FirstDayOfWeek.Sunday) + 1)
            Dim dicCal As Dictionary(Of String, Integer()) = New Dictionary(Of String, Integer())
            ' 42 cells always suffice, because a 6-day lead-in plus 31 days is at most 37.
            For i = 0 To 5  ' Rows 6 (1주부터  nn주까지) 
                For j = 1 To 13 Step 2 ' Cols 7 (일..월..토)
                    dicCal.Add(Format(e_Date, "yyyyMMdd"), {i, j})
                    .Cells(i, j).Value = e_Date.Day
                    .Cells(i, j).Tag = e_Date
                    ' Hl holds day numbers only, so this month check keeps a neighbouring month's
                    ' day with the same number grey instead of red.
                    If DateYmd.Month = e_Date.Month Then
                        .Cells(i, j).Font = New Font("돋움", 10, FontStyle.Bold)
                        If Hl.Contains(e_Date.Day) OrElse j = 1 Then
                            .Cells(i, j).ForeColor = Color.Red
                        ElseIf j = 13 Then
                            .Cells(i, j).ForeColor = Color.Blue
                        Else
                            .Cells(i, j).ForeColor = Color.Black
                        End If
                    Else
                        .Cells(i, j).ForeColor = Color.FromArgb(128, 128, 128)
                    End If
                    ' Comparing short date strings ignores time of day when choosing the
                    ' highlighted and active cell.
                    If DateYmd.ToShortDateString = e_Date.ToShortDateString Then
                        .Cells(i, j).BackColor = Color.FromArgb(255, 192, 255)
                        .SetActiveCell(i, j)
                    End If

                    e_Date = e_Date.AddDays(1)
                Next
            Next
            .Tag = dicCal
        End With
    End Sub
#End Region


#Region "진단서, 처방전 Print Select: JusaInPrinting(prtR, CmbMaesu) As Boolean"
    ''' <summary>
    ''' MaxLine is 25 for most form codes and 18 for "8". TotalMaesu is CmbMaesu only when
    ''' ChartPrint is 1. Codes B, C and F go to inPrint_Bixolon, and any unlisted code prints
    ''' nothing.
    ''' </summary>
    Friend Function JusaInPrinting(ByVal prtR As PrintOptionRecord, ByVal CmbMaesu As Integer) As Boolean
        Dim isLaser As Boolean = IIf(prtR.inForm = "6", True, False)

        Select Case UCase(prtR.inForm)
            Case "1", "2", "3", "4", "5", "6", "9", "A"
                prtR.MaxLine = 25
            Case "8"
                prtR.MaxLine = 18
        End Select
        prtR.NowMaesu = 1
        prtR.TotalMaesu = IIf(prtR.ChartPrint = 1, CmbMaesu, 1)

        Select Case UCase(prtR.inForm)
            Case "1", "2", "3", "4", "5", "6", "8", "9", "A"
                ' PrintDocument.Print raises PrintPage before it returns, so PrintOptions and the
                ' handler exist only for the duration of this print.
                PrintOptions = prtR
                Dim prtRst As PrintDocument = PrintDocumentSetting("", prtR)
                AddHandler prtRst.PrintPage, AddressOf inPrint_Laser
                prtRst.Print()
                RemoveHandler prtRst.PrintPage, AddressOf inPrint_Laser
                PrintOptions = Nothing
            Case "B", "C", "F"
                inPrint_Bixolon(prtR, CmbMaesu)
        End Select

        ' True is returned whatever the form code.
        JusaInPrinting = True

    End Function

#End Region


End Module
