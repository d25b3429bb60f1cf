' Drives a paged list of lab records in a spreadsheet. The user picks a search column, types a
' value and scrolls to load more. ListLoad combines the processed-state filter, the selected
' column and the stored search value into a WHERE clause, fetches one LIMIT page of basic fields
' and appends the rows. Reaching the last row loads the next page. ListLoadOnView then fetches the
' remaining fields only for rows in the viewport and tags each row so it is filled once. Selecting
' a row passes its auto key to the callback.
Imports System.Collections.Generic
Imports System.Linq
Imports cspDrawPrint.CrystalReport
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModCommon.GdData
Imports cspModComSpread

Namespace 검사실.Controller
Public Class LabJoController

    Private ReadOnly gdAutoCallBack As Action(Of Long)
    Private ReadOnly view As FrmLabJo
    Private ReadOnly search As miteNo.Controller.GallevelSearch

    ''' <summary>
    ''' The fixed gubun value and table name used by every query built in this class.
    ''' </summary>
    Const gdGubun As String = "03"
    Const gdTbl As String = "gd03"

    Dim p_dT As DataTable

    Private ReadOnly Property Sv As SheetView
        Get
            Return view.sprList.Sheets(0)
        End Get
    End Property

    Private p_select As LabJoSelect = LabJoSelect.검사일자
    Friend p_searchValue As String

    ''' <summary>
    ''' p_limitIndex is the page number and p_limitCount is the page size. A scroll increments the
    ''' index and a new search resets it to 0.
    ''' </summary>
    Dim p_limitIndex As Integer = 0 ' 리밋 시작
    Dim p_limitCount As Integer = 30 ' 리밋 단위

    Public Sub New(view As FrmLabJo, search As miteNo.Controller.GallevelSearch, callback As Action(Of Long))
        Me.view = view
        Me.search = search
        gdAutoCallBack = callback

        ' Scrolling or resizing the list runs ListLoadOnView, so newly visible rows receive their
        ' detail columns.
        AddHandler view.sprList.TopChange, AddressOf ListLoadOnView
        AddHandler view.sprList.SizeChanged, AddressOf ListLoadOnView
    End Sub


    ''' <summary>
    ''' Builds the base clause shared by the existence check and the list query, and excludes rows
    ''' whose gd_dc is '1'. 미처리 keeps rows where either flag is unfinished, and 처리 keeps the exact
    ''' complement. Any other search value adds no condition.
    ''' </summary>
    Public Shared Function GetGdWhereQuery(search As miteNo.Controller.GallevelSearch) As String
        Dim gdWhere As String = $"
WHERE gd_gubun= '{gdGubun} ' 
AND gd_dc <> '1' "

        Select Case search
            Case miteNo.Controller.GallevelSearch.미처리
                gdWhere &= "
AND ( gd_chk <> '1' OR gd_okchk <> '2' ) "
            Case miteNo.Controller.GallevelSearch.처리
                gdWhere &= "
AND NOT ( gd_chk <> '1' OR gd_okchk <> '2' ) "
        End Select

        Return gdWhere
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes before the value is placed inside a quoted literal in
    ''' the query text.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Branches on p_select, not on a parameter. Date columns keep values at or below the typed
    ''' value in descending order, chart numbers keep values at or above it in ascending order, and
    ''' names match by prefix. The first page therefore starts at the searched position. Nothing and
    ''' "" both count as empty and add only the ordering.
    ''' </summary>
    Public Function GetGdWhereQuery(search As miteNo.Controller.GallevelSearch, searchValue As String)
        Dim gdWhere = GetGdWhereQuery(search)

        Select Case p_select
            Case LabJoSelect.처방일자
                If Not searchValue = "" Then
                    gdWhere &= $" 
AND gd_ymd <= '{EscapeSql(searchValue)}' "
                End If

                gdWhere &= "
ORDER by gd_ymd DESC, gd_chart ASC "
            Case LabJoSelect.검사일자
                If Not searchValue = "" Then
                    gdWhere &= $" 
AND gd_jupymd <= '{EscapeSql(searchValue)}' "
                End If

                gdWhere &= "
ORDER BY gd_jupymd DESC, gd_ymd DESC, gd_chart ASC "
            Case LabJoSelect.차트번호
                If Not searchValue = "" Then
                    gdWhere &= $" 
AND gd_chart >= '{EscapeSql(searchValue)}' "
                End If

                gdWhere &= "
ORDER BY gd_chart ASC, gd_ymd DESC "
            Case LabJoSelect.수진자명
                If Not searchValue = "" Then
                    gdWhere &= $" 
AND gd_suname LIKE '{EscapeSql(searchValue)}%' "
                End If

                gdWhere &= "
ORDER BY gd_suname ASC, gd_chart ASC, gd_ymd DESC "
        End Select

        ' Each call requests one page. For example, p_limitIndex 1 and p_limitCount 30 give LIMIT
        ' 30,30.
        gdWhere &= $"
LIMIT {p_limitIndex * p_limitCount},{p_limitCount}"

        Return gdWhere
    End Function

    ''' <summary>
    ''' Runs the base filter without paging and reports whether any row matches.
    ''' </summary>
    Public Shared Function DataExists(search As miteNo.Controller.GallevelSearch)
        Dim where = $"
SELECT 1 FROM {gdTbl}" & GetGdWhereQuery(search)
        Dim dt = modCommon.My_SELECT(modCommon.myCon, where, modCommon.WSREC.DBDir)
        Dim exists = dt.Rows.Count > 0

        dt.Dispose()

        Return exists
    End Function

    Public Sub SetSelect(select_ As LabJoSelect)
        p_select = select_
    End Sub

    Public Sub SetSelectWithSpreadCellClick(e As CellClickEventArgs)
        If (e.ColumnHeader = True And e.Button = MouseButtons.Right) Then
            ' Only a right click on a header in columns 0 to 3 changes the search column and shows
            ' the search box.
            If e.Column <= 3 Then
                Select Case e.Column
                    Case Sv.Columns("처방일자").Index
                        p_select = LabJoSelect.처방일자
                    Case Sv.Columns("검사일자").Index
                        p_select = LabJoSelect.검사일자
                    Case Sv.Columns("차트번호").Index
                        p_select = LabJoSelect.차트번호
                    Case Sv.Columns("수진자명").Index
                        p_select = LabJoSelect.수진자명
                End Select

                '해당된 값 불러오기
                Dim buf = Trim(CStr(Sv.ColumnHeader.Cells(0, e.Column).Value))

                view.txtSeek.Visible = True
                modComSpread.SprHeader_Ctrl(view.sprList, e.Column, view.txtSeek, 0, -1)

                ' Focus moves to the box only if it is still visible after SprHeader_Ctrl runs.
                If view.txtSeek.Visible Then view.txtSeek.Focus()
            End If
        End If
    End Sub

    Public Sub ListLoadWithTextBox()
        Dim searchValue = Trim(view.txtSeek.Text)

        ListLoad(searchValue)
        view.sprList.Focus()
    End Sub

    Public Sub HideTextBox()
        view.txtSeek.Visible = False
        view.txtSeek.Text = ""
    End Sub

    ''' <summary>
    ''' A page that returns no rows still leaves p_limitIndex incremented. Each later scroll to the
    ''' bottom then requests the following page.
    ''' </summary>
    Public Sub SpreadTopChange_ScrollDown(e As TopChangeEventArgs)
        Dim bottomRow = view.sprList.GetViewportBottomRow(0)

        ' The next page is appended once the viewport bottom reaches the last row.
        If Sv.RowCount - 1 = bottomRow Then
            ListLoad(Nothing, True)
        End If
    End Sub

    Public Function CallbackOnSelect() As Boolean
        If Sv.RowCount = 0 Then Return False

        Dim activeRowIndex = Sv.ActiveRowIndex
        ' Val turns a non-numeric Auto cell into 0 before it is passed to the callback.
        Dim auto = CLng(Val(CellX(Sv, activeRowIndex, "Auto").Value))

        gdAutoCallBack.Invoke(auto)

        Return True
    End Function

    ''' <summary>
    ''' Queries one page of the five list columns. It uses the stored p_searchValue, not the value
    ''' passed to ListLoad.
    ''' </summary>
    Private Function GetGdList() As List(Of GdModel)
        Dim gdList As New List(Of GdModel)
        Dim where = $" 
SELECT gd_jupymd, gd_ymd, gd_chart, gd_suname, gd_auto 
FROM {gdTbl} " + GetGdWhereQuery(search, p_searchValue)

        p_dT = modCommon.My_SELECT(modCommon.myCon, where, modCommon.WSREC.DBDir)

        If p_dT.Rows.Count <= 0 Then Return gdList

        For Each dr As DataRow In p_dT.Rows
            gdList.Add(New GdModel(dr))
        Next

        p_dT.Dispose()

        Return gdList
    End Function

    Public Sub ListLoad(Optional searchValue As String = Nothing, Optional onScrolling As Boolean = False)
        ' Chart-number values go through sFormat with an eight-zero mask before they are stored or
        ' compared.
        If p_select = LabJoSelect.차트번호 Then
            searchValue = modCommon.sFormat(searchValue, "00000000")
        End If

        ' A scroll keeps the stored search value and appends the next page. Any other call resets
        ' to page 0, stores the new value and clears the rows.
        If onScrolling Then
            p_limitIndex += 1
        Else
            p_limitIndex = 0
            p_searchValue = searchValue
            Sv.RowCount = 0
        End If

        Dim gdList = GetGdList()
        If gdList.Count = 0 Then Exit Sub

        ' New rows go after the existing ones. For example, with 30 rows loaded, a page of 30
        ' fills indexes 30 to 59.
        Dim rowIndex As Integer = Sv.RowCount

        Sv.RowCount += gdList.Count

        view.sprList.SuspendLayout()

        For Each gd As GdModel In gdList
            CellX(Sv, rowIndex, "처방일자").Value = modCommon.sFormat(gd.ymd, "0000-00-00")
            CellX(Sv, rowIndex, "검사일자").Value = modCommon.sFormat(gd.jupymd, "0000-00-00")
            CellX(Sv, rowIndex, "차트번호").Value = gd.chart
            CellX(Sv, rowIndex, "수진자명").Value = gd.suname
            CellX(Sv, rowIndex, "Auto").Value = gd.auto

            rowIndex += 1
        Next

        ' Fills the detail columns for the rows now in view, including the ones just appended.
        ListLoadOnView()
        view.sprList.ResumeLayout()
    End Sub

    Private Function GetGdDictEtcData(gdAutoArray As String()) As Dictionary(Of Long, GdModel)
        ' Joins the auto keys into an IN list and returns the extra columns keyed by auto.
        ' ToDictionary throws if the query returns the same auto twice.
        Dim etc = cspModCommon.GdData.GetList(gdTbl, "gd_auto, gd_yuhyung, gd_sex, gd_nai, gd_gubun, gd_sebugubun, gd_weibgu, gd_jinchal, gd_birthday, gd_saup, gd_chamgo", $"AND gd_auto IN ({Join(gdAutoArray, ",")})")

        Return etc.ToDictionary((Function(x) x.auto), (Function(x) x))
    End Function

    Private Sub ListLoadOnView()
        If Sv.RowCount = 0 Then Exit Sub

        Dim firstRow = view.sprList.GetViewportTopRow(0)
        Dim lastRow = view.sprList.GetViewportBottomRow(0)

        ' A negative top or bottom row means the control reports no visible range, so nothing is
        ' loaded.
        If firstRow < 0 Or lastRow < 0 Then Exit Sub

        Dim rows As New List(Of Tuple(Of Integer, Long))
        Dim values As New List(Of String)

        For rowIndex = firstRow To lastRow
            ' The bottom viewport row can lie past the last data row, so the loop stops at
            ' RowCount.
            If Sv.RowCount = rowIndex Then Exit For

            ' Tag 1 marks rows already filled, so each row's details are queried once until the
            ' list is cleared.
            If Sv.Rows(rowIndex).Tag = 1 Then Continue For

            rows.Add(Tuple.Create(rowIndex, CLng(Val(CellX(Sv, rowIndex, "Auto").Value))))
        Next

        If rows.Count = 0 Then Exit Sub
        Dim etc = GetGdDictEtcData(rows.Select(Function(x) x.Item2.ToString).ToArray)

        If etc.Count = 0 Then Exit Sub

        For Each row In rows
            Dim rowIndex = row.Item1
            Dim auto = row.Item2
            Dim gd As GdModel = Nothing

            etc.TryGetValue(auto, gd)

            ' Marks the row as filled before writing the fetched details.
            Sv.Rows(rowIndex).Tag = 1

            CellX(Sv, rowIndex, "유형").Value = gd.yuhyung
            CellX(Sv, rowIndex, "성").Value = gd.sex
            CellX(Sv, rowIndex, "나이").Value = gd.nai
            CellX(Sv, rowIndex, "구분").Value = gd.gubun & gd.sebugubun
            CellX(Sv, rowIndex, "외/입").Value = gd.weibgu
            CellX(Sv, rowIndex, "진료실").Value = gd.jinchal
            CellX(Sv, rowIndex, "생년월일").Value = modCommon.sFormat(gd.birthday, "0000-00-00")
            CellX(Sv, rowIndex, "사업").Value = gd.saup
            CellX(Sv, rowIndex, "참고사항").Value = gd.chamgo
            CellX(Sv, rowIndex, "Auto").Value = gd.auto

        Next
    End Sub
End Class
End Namespace
