' Fills and resets the spreadsheets on the patient progress form. On load, the three spread
' controls get the tag "-f" and go through SpreadSetCursor; when the first tab is selected, only
' the first history sheet stays visible. ConferCCLoad builds a grouped code list in sprCode, and
' nsLoad fills the nursing-record sheet with one month of entries grouped by date. ProgressClear
' returns the record, the tab, the first history sheet and the text box to an empty state.
' ConferCCLoad reads CurrentPatient, so it must be set first.
Imports cspCalculateStructure.modCalculate
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports miteNo.modEMRGallevel
Imports FarPoint.Win.Spread.CellType

Partial Public Class FrmPtProgress
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Wraps _globalData. ConferCCLoad filters its query by this value's SebuGubun.
    ''' </summary>
    Public Property CurrentPatient As GdStruct
        Get
            Return _globalData
        End Get
        Set(value As GdStruct)
            _globalData = value
        End Set
    End Property

    Private Sub FrmPtProgress_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        sprCode.Tag = "-f"
        sprList.Tag = "-f"
        sprProgressHistory.Tag = "-f"

        SpreadSetCursor(Me)

        ' Sheets 1 to 4 are hidden only in this case; on any other tab their visibility is left
        ' unchanged.
        If tabProgress.SelectedTabIndex = 0 Then
            sprProgressHistory.Sheets(0).Visible = True
            sprProgressHistory.Sheets(1).Visible = False
            sprProgressHistory.Sheets(2).Visible = False
            sprProgressHistory.Sheets(3).Visible = False
            sprProgressHistory.Sheets(4).Visible = False
        End If
    End Sub

    Private Sub ConferCCLoad()
        Dim sSql As String = ""
        Dim dt As DataTable = Nothing
        ' Starts as "^" so that the first record's category compares as changed and opens a header
        ' row.
        Dim sPrevBunryu As String = "^"

        Dim sBunryu As String
        Dim sCode As String
        Dim sMyung As String

        Dim lRow As Integer
        Dim lPrevRow As Integer

        Dim sBunryuName As String
        Dim oImageCell As New ImageCellType

        ' Old rows are removed first so that a reload replaces the list instead of adding to it.
        With sprCode.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        sSql = " SELECT cc_bunryu, cc_code, cc_myung FROM cc "

        sSql &= " WHERE cc_gubun = '05' "
        ' Single quotes in SebuGubun are doubled before insertion. Rows match either jinchal '00'
        ' or the patient's own value.
        sSql &= " AND ( cc_jinchal = '00' OR cc_jinchal = '" & Replace(CurrentPatient.SebuGubun, "'", "''") & "' ) "
        sSql &= " ORDER BY cc_bunryu, cc_code ASC "

        dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        ' An empty result leaves the sheet already cleared above.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        lRow = -1

        With sprCode.ActiveSheet
            For Each row As DataRow In dt.Rows

                sBunryu = Trim(row!cc_bunryu & "")
                sCode = Trim(row!cc_code & "")
                sMyung = Trim(row!cc_myung & "")

                ' A blank category gets a fixed label; any other category is looked up with
                ' ktNameSeek under "A5".
                If Trim(sBunryu) = "" Then
                    sBunryuName = "미등록"
                Else
                    sBunryuName = modEMRMulri.ktNameSeek("A5", sBunryu)
                End If

                ' Works only because rows are ordered by cc_bunryu. Example: records (A,1), (A,2),
                ' (B,3) give header row 0, code rows 1 and 2 with column 3 = 0, header row 3, and
                ' code row 4 with column 3 = 3.
                If Trim(sPrevBunryu) <> Trim(sBunryu) Then

                    lRow = lRow + 1
                    .RowCount = lRow + 1

                    .AddSpanCell(lRow, 1, 1, 2)
                    .Cells(lRow, 1).Value = sBunryuName

                    sPrevBunryu = Trim(sBunryu)

                    lPrevRow = lRow

                End If

                lRow = lRow + 1
                .RowCount = lRow + 1

                ' Code rows get an image cell in column 0 and are hidden at load, so only the
                ' header rows show at first.
                .Cells(lRow, 0).CellType = oImageCell
                .Cells(lRow, 1).Value = Trim(sCode)
                .Cells(lRow, 2).Value = Trim(sMyung)
                .Cells(lRow, 3).Value = lPrevRow

                .SetRowHeight(lRow, .GetPreferredRowHeight(lRow))
                .Rows(lRow).Visible = False

            Next
        End With

        dt = Nothing
    End Sub

    Private Sub nsLoad(ByVal Chart As String, ByVal Ymd As String)
        Dim sSql As String = ""
        Dim sYmd As String
        Dim sTime As String
        Dim sNeyong1 As String
        Dim sNeyong2 As String
        Dim sNurse As String
        Dim lRow As Integer
        Dim sPrevYmd As String = ""
        Dim CB As FarPoint.Win.ComplexBorder
        Dim sDate As String

        CB = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, Color.Blue),
                                                New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, Color.Blue),
                                                New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, Color.Blue),
                                                New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, Color.Blue),
                                                New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)

        With sprProgressHistory.Sheets("간호기록")
            sprProgressHistory.ActiveSheet = .Parent.Sheets("간호기록")

            .RowCount = 0

            ' Ymd is formatted as yyyy-MM-dd, one month is subtracted, and the result goes back to
            ' yyyyMMdd. This sets the lower bound of a window that is one month wide.
            sDate = Format(DateAdd("m", -1, Format(Val(Ymd), "0000-00-00")), "yyyyMMdd")

            sSql = " SELECT ns_ymd, ns_time, ns_neyong1, ns_neyong2, ns_nurse FROM ns "

            sSql &= " WHERE ns_chart = '" & Replace(Chart, "'", "''") & "' "
            sSql &= " AND ns_ymd <= '" & Replace(Ymd, "'", "''") & "' "
            sSql &= " AND ns_ymd >= '" & sDate & "' "
            ' Rows with ns_dc = '1' are left out.
            sSql &= " AND ns_dc <> '1' "

            ' Newest first. The date grouping below relies on rows of the same date being next to
            ' each other.
            sSql &= " ORDER BY ns_ymd DESC, ns_time DESC, ns_dup ASC "

            Dim dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                Exit Sub
            End If

            lRow = -1

            ' The row count is set once, giving one sheet row per record.
            .RowCount = dt.Rows.Count
            For Each row As DataRow In dt.Rows
                sYmd = Trim(row!ns_ymd & "")
                sTime = Trim(row!ns_time & "")
                sNeyong1 = Trim(row!ns_neyong1 & "")
                sNeyong2 = Trim(row!ns_neyong2 & "")
                sNurse = Trim(row!ns_nurse & "")

                lRow = lRow + 1

                ' The date is written only on the first row of each date, and that row gets CB's
                ' blue double-line border across all columns.
                If Trim(sPrevYmd) <> Trim(sYmd) Then

                    .Cells(lRow, 0).Value = Format(Val(sYmd), "0000-00-00")
                    .Cells(lRow, 0, lRow, .ColumnCount - 1).Border = CB

                    sPrevYmd = Trim(sYmd)
                End If

                ' A time stored as a number such as 930 shows as "09:30".
                .Cells(lRow, 1).Value = Format(Val(sTime), "00:00")
                .Cells(lRow, 2).Value = Trim(sNeyong1)
                .Cells(lRow, 3).Value = Trim(sNeyong2)
                .Cells(lRow, 4).Value = Trim(sNurse)

                .SetRowHeight(lRow, .GetPreferredRowHeight(lRow))

            Next

        End With

    End Sub

    Private Sub ProgressClear()
        ' Only sheet 0 is emptied here; the other history sheets keep their rows.
        Call modEMRMulri.ptProgressRecordClear(_progressRecord)

        tabProgress.SelectedTabIndex = 0

        With sprProgressHistory.Sheets(0)
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
        End With

        txtProgress.Text = ""
    End Sub

End Class
