Imports System.Text
Imports ComPublic.RoundFun
Imports cspModCommon
Imports cspModCommon.CsString
Imports cspCalculateStructure
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports cspModels.Cs2002
Imports cspModels.Models
Imports System.Data.SqlClient
Imports DevExpressLib.CheckedComboBoxEditL.Extensions
Imports MySql.Data.MySqlClient

''' <summary>
''' Patient lab-result viewer with two layouts: a per-visit list on sheet 0 (rebuilt on sheet 2 for
''' printing) and a date-by-item grid on sheet 1 assembled through a scratch MySQL table.
''' </summary>
Public Class FrmLabHistory

    ''' <summary>
    ''' lahTable holds the scratch table name that TmpTableCreate sets and HistoryData reads. Chk
    ''' stays False until Load runs, so optList_CheckedChanged ignores any change events raised
    ''' before the form is ready.
    ''' </summary>
    Dim lahTable As String, Chk As Boolean = False
    ''' <summary>
    ''' Holds the values checked in cmbLabKind, each in "code,subcode" form as built by the kgs
    ''' query. It is reset whenever cmbLabs changes. When empty, HistoryData adds no code filter and
    ''' Print shows "전체".
    ''' </summary>
    Private _cmbLabKindList As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' HistoryList fills this with one GdListModel per visit, holding the visit and its chart/lab
    ''' pairs. HistoryPrint reads it back to build sheet 2 without querying the repositories again.
    ''' The option handlers clear it.
    ''' </summary>
    Private _gumsaInfo As GumsaInfoModel = New GumsaInfoModel()


    ''' <summary>
    ''' Shortcut to sheet 2, the print copy of the list layout.
    ''' </summary>
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprHistory.Sheets(2)
        End Get
    End Property

    ''' <summary>
    ''' Looks up the sheet 2 column index for each header name, keeping the order of the literal
    ''' list.
    ''' </summary>
    Private ReadOnly Property ColList As List(Of Integer)
        Get
            Return (New List(Of String)() From {"처방일자", "검사일자", "코드", "명칭", "검사명칭", "검체", "단위", "참고치", "참고사항", "위탁", "검사담당"}) _
                .Select(Function(name) Me.sprHistory.Sheets(2).Columns(name).Index) _
                .ToList
        End Get
    End Property

    ''' <summary>
    ''' Makes the list sheet the only visible one, defaults both dates to today, puts the user in
    ''' the caption and fills the lab-kind combo.
    ''' </summary>
    Private Sub FrmLabHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        ' Set first, so option changes from here on are handled by optList_CheckedChanged.
        Chk = True
        sprHistory.Sheets(1).Visible = False
        sprHistory.Sheets(2).Visible = False

        ' Start and end both default to today, so a first search covers a single day.
        dtpSymd.Value = Format(Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Now, "yyyy-MM-dd")


        Me.Text = "결과조회【 " & LUsrR.ID & "-" & LUsrR.Name & " 】"

        Call ComboSet()
    End Sub

    ''' <summary>
    ''' Fills the patient labels from wjRead, which returns the name, sex, age and birth date
    ''' through its arguments. When wjRead returns False, a message is shown and the labels are left
    ''' as they were; cmdWjSeek_Click clears them before calling.
    ''' </summary>
    Public Sub ChartSeek(ByVal Chart As String, ByVal Ymd As String, ByVal Jinchal As String)
        Dim Suname As String = ""
        Dim Sex As String = ""
        Dim Nai As String = ""
        Dim JuminNo As String = ""
        Dim BirthYmd As String = ""
        If wjRead(Chart, Ymd, Suname, JuminNo, Sex, Nai, Jinchal, BirthYmd) = False Then
            Msg("인적사항이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        lblChart.Text = Chart
        lblSuname.Text = Suname
        lblSex.Text = Sex
        ' Val keeps only the leading numeric part of the age text, so "045" shows as 45.
        lblNai.Text = Val(Nai)
        lblJumin.Text = vbFormat(BirthYmd, "0000-00-00")
    End Sub

    ''' <summary>
    ''' Resets the patient labels and the lab-kind combo. Index 0 is the "00" / "전    체" entry that
    ''' ComboSet adds first, so this assumes ComboSet bound at least one labbase row.
    ''' </summary>
    Private Sub Clear()
        lblChart.Text = ""
        lblSuname.Text = ""
        lblSex.Text = ""
        lblNai.Text = ""
        lblJumin.Text = ""

        cmbLabs.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Binds cmbLabs to a dictionary: first the "00" all-kinds entry, then every labbase row whose
    ''' lb_index is 'E', in lb_code order. If the query returns no rows, the combo is left unbound
    ''' and has no "00" entry.
    ''' </summary>
    Private Sub ComboSet()
        Dim Rs As DataTable = New DataTable()
        Dim Query As String
        Query = vbCrLf & "SELECT lb_code as Code, lb_myung as Myung FROM labbase " & vbCrLf
        Query = Query + "    WHERE lb_index = 'E' " & vbCrLf
        Query = Query + "ORDER BY lb_code  "

        Rs = My_SELECT(myCon, Query, WSREC.DBDir)
        If Rs.Rows.Count() > 0 Then
            Dim dic As Dictionary(Of String, String) = New Dictionary(Of String, String)
            dic.Add("00", "전    체")

            For i As Int32 = 0 To Rs.Rows.Count - 1
                ' Dictionary.Add throws ArgumentException if two labbase rows share a code, or if
                ' a code equals "00".
                dic.Add(Rs.Rows(i)("Code"), Rs.Rows(i)("Myung"))
            Next

            ' With Key as ValueMember, SelectedValue returns the code string that Listload and
            ' com_Labs_SelectionChangeCommitted compare against "00".
            cmbLabs.DataSource = New BindingSource(dic, Nothing)
            cmbLabs.DisplayMember = "Value"
            cmbLabs.ValueMember = "Key"
            cmbLabs.DropDownHeight = 250
            cmbLabs.DropDownWidth = 200
            cmbLabs.SelectedIndex = 0
        End If

        Rs = Nothing
    End Sub


    ''' <summary>
    ''' Builds the grid layout in three passes. First it copies matching rows from each monthly la
    ''' table into the scratch table. Next it gives every distinct result date its own column. Last
    ''' it writes one row per distinct code and subcode, putting each value under its date column.
    ''' Chart, Symd and Eymd are yyyyMMdd strings already checked by Listload.
    ''' </summary>
    Private Sub HistoryData(ByVal Chart As String, ByVal Symd As String, ByVal Eymd As String, ByVal Labs As String, ByVal codeList As List(Of String))
        Dim Query As String = ""
        Dim Rs As DataTable = Nothing
        Dim StartYaer As String, RowIndex As Integer

        Dim Lh_Ymd As String, Lh_YsCode As String, Lh_SubCode As String, Lh_SubMyung As String, Lh_Jungsang As String, Lh_Values As String

        Dim ColIndex As Integer
        Dim vYear As Integer, vMonth As Integer, ko As String, Kymd As String
        Dim LabTb As String

        ' The scratch table is dropped and recreated, so each run starts empty.
        TmpTableCreate()

        RowIndex = -1
        ' StartYaer is a yyyyMM cursor. The loop compares these as strings, which orders correctly
        ' because every value is six digits.
        StartYaer = Strings.Left(Symd, 6)
        Do While Trim(StartYaer) <= Strings.Left(Eymd, 6)
            vYear = Strings.Left(StartYaer, 4)
            vMonth = Mid(StartYaer, 5, 2)

            ' Picks the day range inside the current month. The first month starts at Symd and the
            ' last month ends at Eymd. Any other month starts on day 01 and ends with the
            ' NalsuGaesan2 result for that month. Example: 20240115 to 20240310 gives
            ' 20240115–(202401 end), 20240201–(202402 end), then 20240301–20240310; a single-month
            ' range uses Symd to Eymd directly.
            If Trim(StartYaer) = Strings.Left(Symd, 6) Then
                ko = Trim(Symd)
                If Trim(StartYaer) = Strings.Left(Eymd, 6) Then
                    Kymd = Trim(Eymd)
                Else
                    Kymd = Trim(StartYaer) & NalsuGaesan2(Strings.Left(StartYaer, 4), Mid(StartYaer, 5, 2))
                End If
            Else
                If Trim(StartYaer) = Strings.Left(Eymd, 6) Then
                    ko = Trim(StartYaer) & "01"
                    Kymd = Trim(Eymd)
                Else
                    ko = Trim(StartYaer) & "01"
                    Kymd = Trim(StartYaer) & NalsuGaesan2(Strings.Left(StartYaer, 4), Mid(StartYaer, 5, 2))
                End If
            End If

            ' Results are stored in one table per month named la plus yyyyMM; months with no table
            ' are skipped.
            LabTb = "la" & Trim(StartYaer)
            If TableExist(myCon, "support", WSREC.DBDir, LabTb, False) Then '=============================
                Try
                    ' MID is 1-based in MySQL. Characters 6–13 of la_key are matched against the
                    ' chart, and characters 21–28 are used as the result date for the range test
                    ' and the ordering.
                    Query = " SELECT MID(la_key, 21, 8) AS laymd, la_yscode, la_subcode, la_submyung, "
                    Query = Query & " la_values, la_jungsang "
                    Query = Query & " FROM " & LabTb & " "
                    Query = Query & " WHERE MID(la_key, 6, 8) = '" & MySqlHelper.EscapeString(Chart) & "' "
                    Query = Query & " AND MID(la_key, 21, 8) >= '" & ko & "' "
                    Query = Query & " AND MID(la_key, 21, 8) <= '" & Kymd & "' "
                    ' "00" is the all-kinds key from ComboSet, so no la_labs filter is added for
                    ' it.
                    If Trim(Labs) <> "00" Then
                        Query = Query & " AND la_labs = '" & MySqlHelper.EscapeString(Labs) & "' "
                    End If

                    ' Each codeList entry is "code,subcode" and is compared against
                    ' CONCAT(la_yscode, ',', la_subcode). Nothing entries become empty strings.
                    ' Example: {"A1,01", "A1,02"} produces IN ('A1,01','A1,02').
                    If codeList.Count > 0 Then
                        Query += String.Format(" AND CONCAT(la_yscode, ',',la_subcode) IN ('{0}') ", String.Join("','", codeList.Select(Function(code) MySqlHelper.EscapeString(If(code, "")))))
                    End If

                    ' Rows flagged with la_dc = '1' are excluded.
                    Query = Query & " AND la_dc <> '1' "
                    Query = Query & " ORDER BY laymd ASC, la_labs ASC, la_key ASC, la_dup ASC "

                    Rs = My_SELECT(myCon, Query, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(Query, True)
                    Exit Sub
                End Try
                If Rs.Rows.Count() > 0 Then
                    For Each Row1 As DataRow In Rs.Rows()
                        Lh_Ymd = Trim(Row1("Laymd") & "")
                        Lh_YsCode = Trim(Row1("la_yscode") & "")
                        Lh_SubCode = Trim(Row1("la_subcode") & "")
                        Lh_SubMyung = Trim(Row1("la_submyung") & "")
                        Lh_Values = Trim(Row1("la_values") & "")
                        Lh_Jungsang = Trim(Row1("la_jungsang") & "")

                        Try
                            ' REPLACE INTO is keyed on (lh_ymd, lh_yscode, lh_subcode). When one
                            ' date has several rows for the same item, each later row overwrites
                            ' the earlier one, so under the la_dup ascending order the highest
                            ' la_dup is kept. lh_col starts at 0 and is filled in the second pass.
                            Query = " REPLACE INTO " & lahTable & " VALUES ( "
                            Query = Query & " '" & MySqlHelper.EscapeString(Lh_Ymd) & "', '" & MySqlHelper.EscapeString(Lh_YsCode) & "', '" & MySqlHelper.EscapeString(Lh_SubCode) & "', "
                            Query = Query & " '" & MySqlHelper.EscapeString(Lh_SubMyung) & "', '" & MySqlHelper.EscapeString(Lh_Jungsang) & "', '" & MySqlHelper.EscapeString(Lh_Values) & "', 0 )"
                            My_EXECUTE(myCon, Query, "test")
                        Catch ex As Exception
                            ErrLog2(Query, True)
                            Exit Sub
                        End Try
                    Next
                End If
                Rs = Nothing
            End If

            ' Advances the cursor one month and rolls the year over, so 202412 becomes 202501.
            vMonth = vMonth + 1
            If vMonth > 12 Then
                vYear = vYear + 1
                vMonth = 1
            End If

            StartYaer = vbFormat(vYear, "0000") & vbFormat(vMonth, "00")
        Loop

        ' Sheet 1 is emptied and then given 99999 rows, so third-pass writes stay in range. It is
        ' trimmed to the rows actually used at the end.
        With sprHistory.Sheets(1)
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If

            .RowCount = 99999
        End With


        '-------------------------------------------------------------------
        ColIndex = 1
        ' ColIndex starts at 1 and is incremented before each use, so dates occupy columns 2
        ' onward. Columns 0 and 1 hold the item name and reference range.
        Try
            Query = " SELECT DISTINCT lh_ymd FROM " & lahTable & " "
            Query = Query & " ORDER BY lh_ymd ASC "
            Rs = My_SELECT(myCon, Query, "test")
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        If Rs.Rows.Count() > 0 Then
            With sprHistory.Sheets(1)
                ' One column per distinct date plus the two fixed columns; three dates give five
                ' columns.
                .ColumnCount = (Rs.Rows.Count() + 2)

                For Each Row1 As DataRow In Rs.Rows()
                    Lh_Ymd = Trim(Row1("lh_ymd") & "")
                    ColIndex = ColIndex + 1
                    .ColumnHeader.Cells(0, ColIndex).Value = vbFormat(Lh_Ymd, "0000-00-00")

                    Try
                        ' Stamps the date's column number on every scratch row for that date, so
                        ' the third pass can place values without a lookup. Example: dates
                        ' 20240105 and 20240220 get lh_col 2 and 3.
                        Query = " UPDATE " & lahTable & " SET "
                        Query = Query & " lh_col = " & ColIndex & " "
                        Query = Query & " WHERE lh_ymd = '" & MySqlHelper.EscapeString(Lh_Ymd) & "' "
                        My_EXECUTE(myCon, Query, "test")
                    Catch ex As Exception
                        ErrLog2(Query, True)
                        Exit Sub
                    End Try
                Next

            End With

        End If
        Rs = Nothing
        '-------------------------------------------------------------------

        Dim OldDan As String = ""
        Dim Dan As String

        ' From here RowIndex counts grid rows; it is advanced before the first write.
        RowIndex = -1

        '-------------------------------------------------------------------
        Try
            ' Sorting by code, subcode, then date keeps all rows of one item together, so a change
            ' in the concatenated key marks a new grid row.
            Query = " SELECT lh_yscode, lh_subcode, lh_submyung, lh_ymd, lh_jungsang, lh_values, lh_col FROM " & lahTable & " "
            Query = Query & " ORDER BY lh_yscode ASC, lh_subcode ASC, lh_ymd ASC "
            Rs = My_SELECT(myCon, Query, "test")
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        If Rs.Rows.Count() > 0 Then
            With sprHistory.Sheets(1)
                For Each Row1 As DataRow In Rs.Rows()
                    Dan = Trim(Row1("lh_yscode") & "") + Trim(Row1("lh_subcode") & "")
                    Lh_SubMyung = Trim(Row1("lh_submyung") & "")
                    Lh_Jungsang = Trim(Row1("lh_jungsang") & "")
                    Lh_Values = Trim(Row1("lh_values") & "")
                    ColIndex = Row1("lh_col")

                    ' Only the first row of an item writes its name and reference range; later
                    ' dates for that item fill further columns of the same row.
                    If Trim(OldDan) <> Trim(Dan & "") Then
                        RowIndex = RowIndex + 1
                        .Cells(RowIndex, 0).Value = Trim(Lh_SubMyung)
                        .Cells(RowIndex, 1).Value = Trim(Lh_Jungsang)
                        OldDan = Trim(Dan)
                    End If

                    .Cells(RowIndex, ColIndex).Value = Lh_Values
                Next
            End With
        End If

        Rs = Nothing
        ' Trims the oversized sheet to the rows used. With no data, RowIndex is still -1 and the
        ' row count becomes 0.
        sprHistory.Sheets(1).RowCount = (RowIndex + 1)
        '-------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Switches the 결과치 column on sheet 0 between a multiline text cell (when chkUnFolder is
    ''' checked) and no column-level cell type. It always targets sheet 0, even when HistoryList is
    ''' building sheet 2.
    ''' </summary>
    Private Sub SetCellType()
        Dim sheetView As FarPoint.Win.Spread.SheetView = sprHistory.Sheets(0)

        If chkUnFolder.Checked Then
            Dim textCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
            textCellType.Multiline = True

            sheetView.Columns(sheetView.Columns("결과치").Index).CellType = textCellType
        Else
            sheetView.Columns(sheetView.Columns("결과치").Index).CellType = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds the list layout for the visits GdRepository returns between the two dates. Each visit
    ''' gets a header row carrying its date, the label "참고사항" and its Chamgo note. After that come
    ''' one or more rows per chart/lab pair from ChRepository.GetChAndLa. The visit data is also
    ''' stored in _gumsaInfo, and HistoryPrint is called at the end so the print sheet matches.
    ''' </summary>
    Private Sub HistoryList(ByVal Chart As String, ByVal Symd As String, ByVal Eymd As String, Optional isPrint As Boolean = False)
        Dim OldYmd As String = ""
        ' ColIndex is the current row number despite its name; it starts at -1 and is incremented
        ' before each new row.
        Dim ColIndex As Integer = -1

        _gumsaInfo.Clear()
        _gumsaInfo.GdList.Clear()

        Dim StartYear As String = ""
        ' Listload passes False, so the screen list goes to sheet 0; True would route the same
        ' output to sheet 2.
        Dim sheetView As FarPoint.Win.Spread.SheetView = If(isPrint, sprHistory.Sheets(2), sprHistory.Sheets(0))

        With sheetView
            Dim Gds As List(Of VisitRecord) = GdRepository.GetGumsasil(Chart, Symd, Eymd)
            Dim CurrentYear As String = String.Empty

            StartYear = Strings.Left(Symd, 6)
            ColIndex = -1
            .RowCount = 0

            SetCellType()
            For Each Gd As VisitRecord In Gds
                Dim chTable As String = "ch" & Strings.Left(Gd.Ymd, 6)
                Dim laTable As String = "la" & Strings.Left(Gd.Ymd, 6)

                ' TableCreate is called for the ch and la tables once per run of visits in the
                ' same yyyyMM month.
                If CurrentYear <> Strings.Left(Gd.Ymd, 6) Then
                    Call TableCreate(myCon, "support", WSREC.DBDir, chTable)
                    Call TableCreate(myCon, "support", WSREC.DBDir, laTable)
                    CurrentYear = Strings.Left(Gd.Ymd, 6)
                End If

                ColIndex += 1
                .RowCount += 1

                Dim ymdText As String = sFormat(Gd.Ymd, "0000-00-00")

                ' The date is written only on the first visit of a given date; later visits on the
                ' same day leave the cell blank.
                If OldYmd <> Gd.Ymd Then
                    .Cells(ColIndex, .Columns("처방일자").Index).Value = ymdText
                    OldYmd = Gd.Ymd
                End If

                '++ 참고사항
                .Cells(ColIndex, .Columns("검사명칭").Index).Text = "참고사항"
                ' A freshly added row has an empty 결과치 cell, so the note is normally written
                ' directly.
                If Trim(.Cells(ColIndex, .Columns("결과치").Index).Value) = "" Then
                    .Cells(ColIndex, .Columns("결과치").Index).Value = Gd.Chamgo
                Else
                    .Cells(ColIndex, .Columns("결과치").Index).Value = .Cells(ColIndex, 6).Value & vbCrLf & Gd.Chamgo
                End If

                ' Adds 10% to the preferred height and caps it at 150. For example, 40 becomes 44,
                ' while 200 becomes 220 and then 150.
                Dim preferredHeight As Integer = .Rows(ColIndex).GetPreferredHeight() * 1.1
                .Rows(ColIndex).Height = If(preferredHeight > 150, 150, preferredHeight)
                ' Reset for each visit, so the code and name appear on the first row of each code
                ' within a visit.
                Dim OldDan = ""
                Dim chList As List(Of ChLaModel) = ChRepository.GetChAndLa(Gd)
                Dim GdModel As GdListModel = New GdListModel()
                GdModel.Gd = Gd
                GdModel.List.AddRange(chList)
                _gumsaInfo.GdList.Add(GdModel)

                For Each ChLaModel As ChLaModel In chList
                    Dim Ch As ChartRecord = ChLaModel.Chart
                    Dim La As LabResult = ChLaModel.Lab
                    Dim Abnormal As String = ""
                    ' Abnormality is only evaluated for rows with Chk "1" whose value passes
                    ' NumericCheck. Age comes from Val(Gd.Nai), and the high and low limits come
                    ' from normalRangeCheck. Abnormal starts empty for every pair and is later
                    ' passed to GetLabResultColor and GetLabResult.
                    If (Trim(Ch?.Chk) = "1" And NumericCheck(La?.Values)) Then
                        Dim LaType As LaRec = normalRangeCheck(Ch.YsCode, La?.SubCode, La?.Etc5)
                        La.Abnormal = abNormalCheck(Val(Gd.Nai), Gd.Sex, La?.Values, LaType.maleHigh, LaType.maleLow,
                            LaType.femaleHigh, LaType.femaleLow, LaType.childHigh, LaType.childLow, Abnormal)
                    End If
                    ' ============================================================================================================
                    ColIndex = ColIndex + 1
                    .RowCount += 1
                    ' Code and name are written only when YsCode changes, so consecutive subitems
                    ' of one test show them once.
                    If OldDan <> Ch.YsCode Then
                        .Cells(ColIndex, .Columns("코드").Index).Value = Ch.YsCode
                        .Cells(ColIndex, .Columns("명칭").Index).Value = Ch.Myung
                        OldDan = Ch.YsCode
                    End If
                    .Cells(ColIndex, .Columns("검사명칭").Index).Value = La?.SubMyung
                    .Cells(ColIndex, .Columns("단위").Index).Value = La?.Danwi
                    .Cells(ColIndex, .Columns("참고치").Index).Value = La?.Jungsang


                    ' The test date is the first eight characters of OpDate, falling back to
                    ' FinishYmd when that is blank. It is written only if the formatted value
                    ' parses as a date. Example: "20240105" shows as 2024-01-05, while an empty
                    ' value becomes Val 0, formats as 0000-00-00, fails IsDate, and leaves the
                    ' cell empty.
                    Dim dbYmd As String = Strings.Left(La?.OpDate, 8)

                    If Trim(dbYmd) = "" Then
                        dbYmd = La?.FinishYmd
                    End If

                    If IsDate(Format(Val(dbYmd), "0000-00-00")) Then
                        .Cells(ColIndex, .Columns("검사일자").Index).Value = Format(Val(dbYmd), "0000-00-00")
                    End If
                    .Cells(ColIndex, .Columns("검체").Index).Value = LabBaseNameSeek("B", La?.SampleType)

                    ' Etc2 = "1" marks the test as 위탁.
                    If Trim(La?.Etc2) = "1" Then
                        .Cells(ColIndex, .Columns("위탁").Index).Value = "위탁"
                    End If
                    .Cells(ColIndex, .Columns("검사담당").Index).Value = La?.Etc3

                    ' Rows whose MCodeGubun is "M" are shaded from the 코드 column to the last
                    ' column.
                    If UCase(Ch.MCodeGubun) = "M" Then
                        .Cells(ColIndex, .Columns("코드").Index, ColIndex, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                    End If

                    ' The print path widens a narrow 결과치 column to 260. It then splits the value
                    ' into pieces that fit the column width minus 15, clamped to 200–9999; a 260
                    ' column therefore gives 245. Each piece after the first gets a new row. The
                    ' Tag keeps the full value on the first row.
                    If isPrint Then
                        If Trim(Ch.Chk) = "1" Then
                            If .Columns("결과치").Width <= 150 Then '--------------------------------------------
                                .Columns("결과치").Width = 260
                            End If
                            Dim arr = SplitWidth(La?.Values, sprHistory.Font, Clamp(.Columns("결과치").Width - 15, 200, 9999))
                            .Cells(ColIndex, .Columns("결과치").Index).Tag = La?.Values

                            For i = 0 To arr.Count - 1
                                Dim curText = arr(i)
                                If i <> 0 Then
                                    ColIndex += 1
                                    .RowCount += 1
                                End If
                                .Cells(ColIndex, .Columns("결과치").Index).Value = curText
                                ' For abnormal results every piece is coloured, and its text is
                                ' replaced by GetLabResult applied to the whole La.Values.
                                If (Trim(La?.Abnormal) = "1") Then
                                    .Cells(ColIndex, .Columns("결과치").Index).ForeColor = GetLabResultColor(Abnormal)
                                    .Cells(ColIndex, .Columns("결과치").Index).Value = GetLabResult(Abnormal, La?.Values)
                                End If
                                ' Pieces whose text differs from the last piece get a light-blue
                                ' bottom border, separating one split line from the next.
                                If arr.LastOrDefault() <> curText Then
                                    .Cells(ColIndex, .Columns("결과치").Index, ColIndex, .Columns("결과치").Index).Border = New FarPoint.Win.ComplexBorder(Nothing, Nothing, Nothing, New FarPoint.Win.ComplexBorderSide(Color.FromArgb(213, 238, 253), 1))
                                End If
                            Next
                        Else
                            .Cells(ColIndex, .Columns("결과치").Index).Value = ""
                        End If
                    Else
                        ' On screen the whole value stays in one cell; whether it wraps depends on
                        ' SetCellType.
                        If (Trim(Ch.Chk) = "1") Then
                            .Cells(ColIndex, .Columns("결과치").Index).Value = La?.Values
                            If (Trim(La?.Abnormal) = "1") Then
                                .Cells(ColIndex, .Columns("결과치").Index).ForeColor = GetLabResultColor(Abnormal)
                                .Cells(ColIndex, .Columns("결과치").Index).Value = GetLabResult(Abnormal, La?.Values)
                            End If
                        Else
                            .Cells(ColIndex, .Columns("결과치").Index).Value = ""
                        End If

                    End If

                    ' The row height is refit after each row's cells are filled, including rows
                    ' added by splitting.
                    SetPreferredRowHeightInResult(sheetView, ColIndex)
                Next


            Next

        End With

        ' Sheet 2 is rebuilt from _gumsaInfo after every list load, so Print can use it directly.
        HistoryPrint()
    End Sub
    ''' <summary>
    ''' Copies column widths from sv onto sheet 2, stopping at sheet 2's column count. With
    ''' useTextLength, the width is instead the header text length times 10; a four-character header
    ''' gives 40.
    ''' </summary>
    Private Sub GetHeaderWidthsAndApply(sv As FarPoint.Win.Spread.SheetView, Optional useTextLength As Boolean = False)

        Dim copy = sprHistory.Sheets(2)

        For i = 0 To sv.ColumnCount - 1
            Dim width As Integer = If(useTextLength, sv.ColumnHeader.Cells(0, i).Text.Length * 10, sv.Columns(i).Width)

            If i < copy.ColumnCount Then
                copy.Columns(i).Width = width
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds sheet 2 from _gumsaInfo with the same steps as the print path of HistoryList,
    ''' without calling the repositories. It still calls TableCreate per month and recomputes
    ''' abnormality for each pair. Output begins at row 0 because the row count is reset first.
    ''' </summary>
    Private Sub HistoryPrint()
        Dim oldYmd As String = ""
        Dim colIndex As Integer = -1

        With sprHistory.Sheets(2)
            Dim oldYear As String = String.Empty

            colIndex = -1
            .RowCount = 0
            For Each gdList As GdListModel In _gumsaInfo.GdList
                Dim Gd = gdList.Gd
                Dim chTable As String = "ch" & Strings.Left(Gd.Ymd, 6)
                Dim laTable As String = "la" & Strings.Left(Gd.Ymd, 6)

                ' oldYear holds yyyyMM, so TableCreate runs once per run of same-month visits.
                If oldYear <> Strings.Left(Gd.Ymd, 6) Then
                    Call TableCreate(myCon, "support", WSREC.DBDir, chTable)
                    Call TableCreate(myCon, "support", WSREC.DBDir, laTable)
                    oldYear = Strings.Left(Gd.Ymd, 6)
                End If

                colIndex += 1
                .RowCount += 1

                Dim symd As String = sFormat(Gd.Ymd, "0000-00-00")

                If oldYmd <> Gd.Ymd Then
                    .Cells(colIndex, .Columns("처방일자").Index).Value = symd
                    oldYmd = Gd.Ymd
                End If

                '++ 참고사항
                .Cells(colIndex, .Columns("검사명칭").Index).Text = "참고사항"
                If Trim(.Cells(colIndex, .Columns("결과치").Index).Value) = "" Then
                    .Cells(colIndex, .Columns("결과치").Index).Value = Gd.Chamgo
                Else
                    .Cells(colIndex, .Columns("결과치").Index).Value = .Cells(colIndex, 6).Value & vbCrLf & Gd.Chamgo
                End If

                Dim preferredHeight As Integer = .Rows(colIndex).GetPreferredHeight() * 1.1
                .Rows(colIndex).Height = If(preferredHeight > 150, 150, preferredHeight)
                Dim OldDan = ""

                For Each ChLaModel As ChLaModel In gdList.List
                    Dim Ch As ChartRecord = ChLaModel.Chart
                    Dim La As LabResult = ChLaModel.Lab
                    Dim Abnormal As String = ""
                    If (Trim(Ch?.Chk) = "1" And NumericCheck(La?.Values)) Then
                        Dim LaType As LaRec = normalRangeCheck(Ch.YsCode, La?.SubCode, La?.Etc5)
                        La.Abnormal = abNormalCheck(Val(Gd.Nai), Gd.Sex, La?.Values, LaType.maleHigh, LaType.maleLow,
                            LaType.femaleHigh, LaType.femaleLow, LaType.childHigh, LaType.childLow, Abnormal)
                    End If
                    ' ============================================================================================================
                    colIndex = colIndex + 1
                    .RowCount += 1
                    If OldDan <> Ch.YsCode Then
                        .Cells(colIndex, .Columns("코드").Index).Value = Ch.YsCode
                        .Cells(colIndex, .Columns("명칭").Index).Value = Ch.Myung
                        OldDan = Ch.YsCode
                    End If
                    .Cells(colIndex, .Columns("검사명칭").Index).Value = La?.SubMyung
                    .Cells(colIndex, .Columns("단위").Index).Value = La?.Danwi
                    .Cells(colIndex, .Columns("참고치").Index).Value = La?.Jungsang

                    Dim dbYmd As String = Strings.Left(La?.OpDate, 8)

                    If Trim(dbYmd) = "" Then
                        dbYmd = La?.FinishYmd
                    End If

                    If IsDate(Format(Val(dbYmd), "0000-00-00")) Then
                        .Cells(colIndex, .Columns("검사일자").Index).Value = Format(Val(dbYmd), "0000-00-00")
                    End If
                    .Cells(colIndex, .Columns("검체").Index).Value = LabBaseNameSeek("B", La?.SampleType)

                    If Trim(La?.Etc2) = "1" Then
                        .Cells(colIndex, .Columns("위탁").Index).Value = "위탁"
                    End If
                    .Cells(colIndex, .Columns("검사담당").Index).Value = La?.Etc3

                    If UCase(Ch.MCodeGubun) = "M" Then
                        .Cells(colIndex, .Columns("코드").Index, colIndex, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                    End If

                    ' Only rows with Chk "1" get a value; for all other rows 결과치 is emptied.
                    If Trim(Ch.Chk) = "1" Then
                        If .Columns("결과치").Width <= 150 Then '--------------------------------------------
                            .Columns("결과치").Width = 260
                        End If
                        Dim arr = SplitWidth(La?.Values, sprHistory.Font, Clamp(.Columns("결과치").Width - 15, 200, 9999))
                        .Cells(colIndex, .Columns("결과치").Index).Tag = La?.Values

                        For i = 0 To arr.Count - 1
                            Dim curText = arr(i)
                            If i <> 0 Then
                                colIndex += 1
                                .RowCount += 1
                            End If
                            .Cells(colIndex, .Columns("결과치").Index).Value = curText
                            If (Trim(La?.Abnormal) = "1") Then
                                .Cells(colIndex, .Columns("결과치").Index).ForeColor = GetLabResultColor(Abnormal)
                                .Cells(colIndex, .Columns("결과치").Index).Value = GetLabResult(Abnormal, La?.Values)
                            End If
                            If arr.LastOrDefault() <> curText Then
                                .Cells(colIndex, .Columns("결과치").Index, colIndex, .Columns("결과치").Index).Border = New FarPoint.Win.ComplexBorder(Nothing, Nothing, Nothing, New FarPoint.Win.ComplexBorderSide(Color.FromArgb(213, 238, 253), 1))
                            End If
                        Next
                    Else
                        .Cells(colIndex, .Columns("결과치").Index).Value = ""
                    End If

                    ' Each row height is refit to the content just written to sheet 2.
                    SetPreferredRowHeightInResult(sprHistory.Sheets(2), colIndex)
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sets the row height to the sheet's preferred height for that row, clamped to 0–9999.
    ''' </summary>
    Private Sub SetPreferredRowHeightInResult(sv As FarPoint.Win.Spread.SheetView, row As Integer)
        sv.Rows(row).Height = Clamp(sv.GetPreferredRowHeight(row, False, False), 0, 9999)
    End Sub

    ''' <summary>
    ''' Creates the per-COMNAME scratch table "labhistory" plus COMNAME in the "test" database,
    ''' dropping any existing copy first. If the drop fails, the method exits before creating. A
    ''' failed create is only logged, and HistoryData carries on.
    ''' </summary>
    Private Sub TmpTableCreate()
        Dim Query As String = ""
        lahTable = "labhistory" & COMNAME

        If TableExist(myCon, "", "test", lahTable, False) Then
            Try
                Query = " DROP TABLE " & lahTable & " "
                My_EXECUTE(myCon, Query, "test")
            Catch ex As Exception
                ErrLog2(Query, True)
                Exit Sub
            End Try
        End If

        Try
            Query = " CREATE TABLE " & lahTable & " ( "
            Query = Query & " lh_ymd VARCHAR(8) NOT NULL, "
            Query = Query & " lh_yscode VARCHAR(20) NOT NULL, "
            Query = Query & " lh_subcode VARCHAR(20) NOT NULL, "
            Query = Query & " lh_submyung VARCHAR(100), "
            Query = Query & " lh_jungsang VARCHAR(100), "
            Query = Query & " lh_values TEXT, "
            Query = Query & " lh_col INTEGER DEFAULT 0, "
            ' The composite key is what lets HistoryData's REPLACE INTO keep one value per date,
            ' code and subcode.
            Query = Query & " PRIMARY KEY ( lh_ymd, lh_yscode, lh_subcode )) "
            My_EXECUTE(myCon, Query, "test")
        Catch ex As Exception
            ErrLog2(Query, True)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control by sending Tab.
    ''' </summary>
    Private Sub cmbLabKind_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbLabKind.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub cmbLabs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLabs.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Disposing the form closes it.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Prints the current layout, subject to the user's aPrint right. List mode prints sheet 2,
    ''' after showing it and copying sheet 0's column widths onto it; grid mode prints sheet 1. An
    ''' empty sheet returns without printing. dlgSetting controls whether the print dialog appears.
    ''' </summary>
    Private Sub Print(ByVal dlgSetting As Boolean)
        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & _
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim PrintBuf1 As String, PrintBuf2 As String
        Dim title As String, header As String, jaewon As String
        Dim sv As Integer

        If optList.Checked Then
            sprHistory.Sheets(2).Visible = True
            GetHeaderWidthsAndApply(sprHistory.Sheets(0))
            sv = 2
        Else
            sv = 1
        End If

        If sprHistory.Sheets(sv).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            Return
        End If

        Dim strChart = Trim(lblChart.Text)
        Dim strSuname = Trim(lblSuname.Text)
        Dim strSex = Trim(lblSex.Text)
        Dim strNai = Trim(lblNai.Text)
        ' A blank or "00" selection prints as "전체"; otherwise the selected code is printed rather
        ' than its display name.
        Dim strGubun As String = If(Trim(cmbLabs.SelectedValue) = "" OrElse Trim(cmbLabs.SelectedValue) = "00",
                          "전체", cmbLabs.SelectedValue)


        ' Header label for the checked codes: "전체" when none are checked, the code itself for one,
        ' and "first 외 N건" for several. Three codes give "A1,01 외 2건".
        Dim strLabKinds = If(_cmbLabKindList.Count = 0, "전체", String.Join("','", _cmbLabKindList))

        If _cmbLabKindList.Count = 1 Then
            strLabKinds = _cmbLabKindList.FirstOrDefault()
        ElseIf _cmbLabKindList.Count > 1 Then
            strLabKinds = _cmbLabKindList.FirstOrDefault() & " 외 " & (_cmbLabKindList.Count - 1).ToString() & "건"
        End If

        Dim strYmd = Format(Now, "yyyy-MM-dd")
        Dim strTerm = Format(dtpSymd.Value, "yyyy-MM-dd") & " ~ " & Format(dtpEymd.Value, "yyyy-MM-dd")
        title = "검사결과 리스트"

        With sprHistory.Sheets(sv).PrintInfo
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            .Margin.Top = 20
            .Margin.Bottom = 20
            .Margin.Left = 10
            .Margin.Right = 10
            .Centering = FarPoint.Win.Spread.Centering.Horizontal
            .ShowBorder = True
            .ShowGrid = True
            .ShowColor = False
            .ShowShadows = False
            .UseMax = True

            ' Spread header control codes: /fn, /fz, /fb, /fi, /fu set font name, size, bold,
            ' italic and underline. /c, /l, /r set alignment, /n breaks the line, and /p and /pc
            ' insert the page number and page count.
            PrintBuf1 = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
            PrintBuf2 = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

            header = "/c" & PrintBuf1 & title & "/n /n "
            jaewon = "/l" & PrintBuf2 & "차트번호 : " & strChart & "      수진자명 :" + strSuname + "      성별 : " + strSex + "      나이 : " + strNai + "세"
            jaewon = jaewon & "/r/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2검사종류 : " & strGubun & "    검사코드 : " & strLabKinds & "/n"
            jaewon = jaewon & "/l/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 출력일자 : " + strYmd + "/c/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2기간 : " + strTerm
            jaewon = jaewon & "/r/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 Page: /p///pc/n "
            .Header = header + jaewon

            Dim PrintRules As FarPoint.Win.Spread.SmartPrintRulesCollection = New FarPoint.Win.Spread.SmartPrintRulesCollection()
            ' Scales from 1.0 down to 0.3 in 0.01 steps; together with one page wide and up to
            ' 1000 pages tall, wide sheets shrink to fit the page width.
            Dim SmartPrintRule2 As FarPoint.Win.Spread.ScaleRule = New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F)
            PrintRules.Add(SmartPrintRule2)
            .SmartPrintRules = PrintRules
            .SmartPrintRules = PrintRules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True
            .PrintType = FarPoint.Win.Spread.PrintType.All
            ' The dialog is shown only for cmdPrinter; cmdPrint prints directly.
            .ShowPrintDialog = dlgSetting
        End With

        sprHistory.PrintSheet(sv)
        ' Lets pending messages run before sheet 2 is hidden again, so the list print copy is
        ' never left showing.
        System.Windows.Forms.Application.DoEvents()
        sprHistory.Sheets(2).Visible = False
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print(False)
    End Sub

    Private Sub cmdPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click
        Print(True)
    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        Listload()
    End Sub
    ''' <summary>
    ''' Runs a search after checking the aSelect right, that a patient is loaded, that both dates
    ''' parse, and that start is not after end. The last check compares yyyyMMdd strings, which
    ''' order like dates because they are fixed-width.
    ''' </summary>
    Private Sub Listload()
        If Trim(LUsrR.aSelect) <> "1" Then
            Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & _
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim Chart As String = Trim(lblChart.Text)
        If Trim(Chart) = "" Then
            Msg("수진자를 조회후 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim Symd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dtpEymd.Value, "yyyyMMdd")

        If IsDate(vbFormat(Symd, "0000-00-00")) = False Then
            Msg("시작일자 형식이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpSymd.Focus()
            Exit Sub
        End If

        If IsDate(vbFormat(Eymd, "0000-00-00")) = False Then
            Msg("종료일자 형식이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        If Trim(Symd) > Trim(Eymd) Then
            Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        ' An unbound or blank selection falls back to the "00" all-kinds key.
        Dim Labs As String = If(Trim(cmbLabs.SelectedValue) = "", "00", cmbLabs.SelectedValue)

        ' The list layout ignores the lab-kind and code filters; only the grid layout uses them.
        If optList.Checked Then
            HistoryList(Chart, Symd, Eymd, False)
        Else
            HistoryData(Chart, Symd, Eymd, Labs, _cmbLabKindList)
        End If
    End Sub

    ''' <summary>
    ''' Opens the patient search from cspSeek.dll through DllReflection. The first eight characters
    ''' of the returned text are used as the chart number. The end date is passed to ChartSeek, and
    ''' the labels are cleared before the lookup; an empty return leaves the current patient as is.
    ''' </summary>
    Private Sub cmdWjSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWjSeek.Click
        Dim JaechuSayu As String = ""
        Call DllReflection("cspSeek.dll", "clsSeek").InjukSearch(WSREC, myCon, "수진자명", JaechuSayu)
        If Trim(JaechuSayu) <> "" Then
            Dim Ymd As String = Format(dtpEymd.Value, "yyyyMMdd")
            Clear()
            Dim ChartNo As String = Strings.Left(JaechuSayu, 8)
            ChartSeek(ChartNo, Ymd, "")
        End If

        dtpSymd.Focus()
    End Sub

    ''' <summary>
    ''' Ignored until Load sets Chk. Selecting list mode hides the lab-kind and code filters, shows
    ''' only sheet 0, empties sheets 0 and 2, and clears _gumsaInfo; unchecking is left to
    ''' optList1_CheckedChanged.
    ''' </summary>
    Private Sub optList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optList.CheckedChanged
        If Chk = False Then
            Exit Sub
        End If

        Dim checked As Boolean = optList.Checked
        LabelX13.Visible = Not checked
        cmbLabs.Visible = Not checked
        LabelX14.Visible = Not checked
        cmbLabKind.Visible = Not checked

        If checked Then
            sprHistory.Sheets(0).Visible = True
            sprHistory.Sheets(2).Visible = False
            sprHistory.Sheets(1).Visible = False
            sprHistory.Sheets(0).RowCount = 0
            sprHistory.Sheets(2).RowCount = 0

            _gumsaInfo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Selecting grid mode shows only sheet 1, empties sheets 1 and 2, and clears the stored visit
    ''' data.
    ''' </summary>
    Private Sub optList1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optList1.CheckedChanged
        If optList1.Checked Then
            sprHistory.Sheets(0).Visible = False
            sprHistory.Sheets(1).Visible = True
            sprHistory.Sheets(2).Visible = False
            sprHistory.Sheets(1).RowCount = 0
            sprHistory.Sheets(2).RowCount = 0

            _gumsaInfo.Clear()
        End If
    End Sub

    Private Sub com_Labs_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLabs.SelectionChangeCommitted
        Dim Query As String = ""

        cmbLabKind.Properties.Items.Clear()
        _cmbLabKindList = New List(Of String)()
        If cmbLabs.SelectedValue <> "00" Then
            Query = "SELECT  CONCAT(gs_code, ',',gs_subcode) as gs_code, gs_submyung FROM kgs " & vbCrLf &
                    "      WHERE gs_labs = @Labs " & vbCrLf &
                    "      ORDER BY gs_code ASC, gs_dup ASC "
            Dim list As List(Of Kgs) = DpQuery(Of Kgs)(myCon, Query, New With {.Labs = Convert.ToString(cmbLabs.SelectedValue)}, "cs2002").ToList()

            list?.ForEach(Sub(kgs As Kgs)
                              Call cmbLabKind.AddItem(kgs.Code, kgs.Submyung)
                          End Sub)

            ' Shows one row more than the item count, limited to 1–20; 5 items give 6 rows and 30
            ' give 20.
            cmbLabKind.Properties.DropDownRows = Math.Max(Math.Min(20, cmbLabKind.Properties.Items.Count + 1), 1)
            cmbLabs.DropDownHeight = 200
        End If
    End Sub

    Private Sub cmbLabKind_EditValueChanged(sender As Object, e As EventArgs) Handles cmbLabKind.EditValueChanged
        ' Keeps the checked values in step with the editor, for use by HistoryData, Print and the
        ' tooltip.
        _cmbLabKindList = cmbLabKind.GetValues()
    End Sub

    ''' <summary>
    ''' When codes are checked, sets a tooltip listing the value of each checked item, each followed
    ''' by a blank line. With nothing checked, the existing tooltip is left in place.
    ''' </summary>
    Private Sub cmbLabKind_MouseHover(sender As Object, e As EventArgs) Handles cmbLabKind.MouseHover
        If _cmbLabKindList.Count > 0 Then
            Dim sb As StringBuilder = New StringBuilder()

            sb.AppendLine()

            For i = 0 To cmbLabKind.Properties.Items.Count - 1
                Dim item As CheckedListBoxItem = cmbLabKind.Properties.Items(i)

                If item.CheckState = CheckState.Checked Then
                    sb.AppendLine($"{item.Value}      ")
                    sb.AppendLine()
                End If
            Next

            Dim sTips = New SuperToolTip()
            Dim args = New SuperToolTipSetupArgs()

            args.Title.Text = "◈ ◈ ◈ 검색에 포함된 서브코드 ◈ ◈ ◈"
            args.Contents.Text = sb.ToString()

            sTips.Setup(args)
            cmbLabKind.SuperTip = sTips
        End If
    End Sub
End Class
