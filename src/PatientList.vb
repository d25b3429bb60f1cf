''' <summary>
''' The patient list of a treatment room (radiology, herbal decoction, physiotherapy, eye exam ...):
''' the visits of the day for the room's visit table, split into a waiting sheet and a done sheet,
''' with buttons for all / inpatient / outpatient. A double-click hands the visit to the screen.
''' </summary>
<System.ComponentModel.DefaultEvent("CellDoubleClicked_GetData")>
Public Class PatientList
    Inherits System.Windows.Forms.UserControl

    ''' <summary>The room whose visits are listed; it picks the visit table.</summary>
    Public Enum GallevelKind As Integer
        방사선실 = 0
        방사선판독실 = 1
        탕제실 = 2
        한방물리치료실 = 3
        한방검사실 = 4
        검안실 = 5
    End Enum

    ''' <summary>
    ''' Raised only from SelectRow, that is, from a double-click on a data row or from
    ''' CallCellDoubleClick. It carries the short GdModel and the trimmed GdStruct, which also holds
    ''' the patient's contact fields.
    ''' </summary>
    Public Event CellDoubleClicked_GetData(selectedModel As cspModCommon.GdModel, selectedData As GdStruct)
    ''' <summary>
    ''' Raised after a button change has relisted, with the button's Tag as text ("0", "1" or "2").
    ''' It is not raised for the check the constructor makes.
    ''' </summary>
    Public Event SelectedTabChanged_GetWeibgu(weibgu As String)
    Public Event ActiveSheetChanged(index As Integer)

    ''' <summary>One visit row as read from the visit table joined with the patient table.</summary>
    Private Class VisitRow
        ''' <summary>
        ''' The property names match the select list in ListLoad, so the query maps onto them by
        ''' name. The wj_ fields come from the LEFT JOIN and are Nothing when the chart has no wj
        ''' row.
        ''' </summary>
        Public Property gd_auto As Double
        Public Property gd_saup As String
        Public Property gd_weibgu As String
        Public Property gd_chart As String
        Public Property gd_yuhyung As String
        Public Property gd_jinchal As String
        Public Property gd_ymd As String
        Public Property gd_gubun As String
        Public Property gd_sebugubun As String
        Public Property gd_suname As String
        Public Property gd_sex As String
        Public Property gd_nai As String
        Public Property gd_time As String
        Public Property gd_chamgo As String
        Public Property gd_bscode As String
        Public Property gd_jupymd As String
        Public Property gd_chk As String
        Public Property wj_tel As String
        Public Property wj_hptel As String
        Public Property wj_post As String
        Public Property wj_juso As String
        Public Property wj_birthday As String
    End Class

    ''' <summary>
    ''' One spread holds both sheets, in the order the constructor adds them: 0 for waiting and 1
    ''' for done. ListLoad and the layout keys depend on that order.
    ''' </summary>
    Private ReadOnly _spread As New FarPoint.Win.Spread.FpSpread()
    ''' <summary>
    ''' The three buttons are indexed 0 all, 1 inpatients, 2 outpatients. The index is both each
    ''' button's Tag and the Weibgu value sent to the query.
    ''' </summary>
    Private ReadOnly _weibguButtons As RadioButton()
    Private ReadOnly _weibguPanel As New Panel()
    Private _kind As GallevelKind = GallevelKind.방사선실
    Private _dtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    ''' <summary>
    ''' True only while the constructor checks the default button, so that check neither relists nor
    ''' raises SelectedTabChanged_GetWeibgu.
    ''' </summary>
    Private _loading As Boolean
    ' Arguments of the last ListLoad, so a change of the in/outpatient buttons lists again.
    Private _listed As Boolean
    ''' <summary>
    ''' These hold the arguments as passed, before ymd falls back to the date box. A relist with a
    ''' Nothing ymd therefore reads the date box again at that moment.
    ''' </summary>
    Private _lastYmd As String, _lastSebu As String, _lastJinchal As String

    ' Column layout of both sheets.
    Private Shared ReadOnly ColumnTitles As String() = {"차트번호", "수진자명", "성", "나이", "유형", "진찰실", "시간"}
    ''' <summary>
    ''' One width per title, in the same order and count as ColumnTitles. OnLoad replaces them with
    ''' saved widths when there are any.
    ''' </summary>
    Private Shared ReadOnly ColumnWidths As Integer() = {70, 70, 25, 35, 45, 50, 45}

    Public Sub New()
        _weibguPanel.Dock = DockStyle.Top
        _weibguPanel.Height = 26
        Dim titles = {"전체", "입원", "외래"}
        ' RadioButton(2) gives three slots, indexes 0 to 2.
        _weibguButtons = New RadioButton(2) {}
        For i As Integer = 0 To 2
            ' The buttons are laid 60 pixels apart, at x 6, 66 and 126.
            Dim rb As New RadioButton With {.Text = titles(i), .AutoSize = True, .Location = New System.Drawing.Point(6 + i * 60, 4), .Tag = i}
            AddHandler rb.CheckedChanged, AddressOf WeibguButton_CheckedChanged
            _weibguButtons(i) = rb
            _weibguPanel.Controls.Add(rb)
        Next

        ' The order of this array fixes the sheet indexes: "대기" becomes sheet 0 and "완료" sheet 1.
        For Each title In {"대기", "완료"}
            Dim sv As New FarPoint.Win.Spread.SheetView()
            sv.SheetName = title
            sv.RowCount = 0
            sv.ColumnCount = ColumnTitles.Length
            For c As Integer = 0 To ColumnTitles.Length - 1
                sv.ColumnHeader.Cells(0, c).Value = ColumnTitles(c)
                sv.Columns(c).Width = ColumnWidths(c)
                sv.Columns(c).Locked = True
            Next
            _spread.Sheets.Add(sv)
        Next
        _spread.Dock = DockStyle.Fill
        AddHandler _spread.CellDoubleClick, AddressOf Spread_CellDoubleClick
        AddHandler _spread.CellClick, AddressOf Spread_CellClick
        AddHandler _spread.ActiveSheetChanged, AddressOf Spread_ActiveSheetChanged

        ' The panel is added last, so it docks to the top first and the filling spread takes the
        ' space below it.
        Me.Controls.Add(_spread)
        Me.Controls.Add(_weibguPanel)
        ' The flag brackets the check so that WeibguButton_CheckedChanged ignores it. Outpatients
        ' is the starting filter.
        _loading = True
        _weibguButtons(2).Checked = True
        _loading = False
    End Sub

#Region "Properties"
    ''' <summary>
    ''' Kind only picks VisitTable and LayoutSection. Setting it does not relist, so ListLoad must
    ''' be called afterwards.
    ''' </summary>
    Public Property Kind As GallevelKind
        Get
            Return _kind
        End Get
        Set(value As GallevelKind)
            _kind = value
        End Set
    End Property

    ''' <summary>The screen's date box; ListLoad without a date lists that day.</summary>
    Public Property DtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
        Get
            Return _dtiYmd
        End Get
        Set(value As DevComponents.Editors.DateTimeAdv.DateTimeInput)
            _dtiYmd = value
        End Set
    End Property

    ''' <summary>The right-click menu of the list.</summary>
    Public Property Ctms As ContextMenuStrip
        Get
            Return _spread.ContextMenuStrip
        End Get
        Set(value As ContextMenuStrip)
            _spread.ContextMenuStrip = value
        End Set
    End Property

    ''' <summary>"0" all, "1" inpatients, "2" outpatients; setting it checks the matching button.</summary>
    Public Property Weibgu As String
        Get
            ' Derived from the checked button and never stored; for example, inpatients checked
            ' gives "1".
            Return CStr(SelectedTabIndex)
        End Get
        Set(value As String)
            ' Val reads leading digits, so "2" gives 2 and "abc" gives 0. Any value outside 0 to 2
            ' falls back to 0 (all).
            Dim i As Integer = CInt(Val(value))
            If i < 0 OrElse i > 2 Then i = 0
            ' Checking a different button relists through WeibguButton_CheckedChanged once a list
            ' has been loaded. Re-checking the current button changes nothing.
            SelectedTabIndex = i
        End Set
    End Property

    Public Property SelectedTabIndex As Integer
        Get
            ' Returns the first checked button, or 0 when none is checked.
            For i As Integer = 0 To _weibguButtons.Length - 1
                If _weibguButtons(i).Checked Then Return i
            Next
            Return 0
        End Get
        Set(value As Integer)
            ' An out-of-range index is ignored rather than throwing.
            If value < 0 OrElse value > _weibguButtons.Length - 1 Then Return
            _weibguButtons(value).Checked = True
        End Set
    End Property

    ''' <summary>0 the waiting sheet, 1 the done sheet.</summary>
    Public Property ActiveSheetIndex As Integer
        Get
            Return _spread.ActiveSheetIndex
        End Get
        Set(value As Integer)
            _spread.ActiveSheetIndex = value
        End Set
    End Property

    ''' <summary>The sheet shown.</summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return _spread.ActiveSheet
        End Get
    End Property
#End Region

    ''' <summary>The visit table of the room, e.g. gd05 for radiology or hgd01 for the decoction room.</summary>
    Private ReadOnly Property VisitTable As String
        Get
            ' Radiology, and any value not listed here, reads gd05.
            Select Case _kind
                Case GallevelKind.방사선판독실 : Return "gd09"
                Case GallevelKind.탕제실 : Return "hgd01"
                Case GallevelKind.한방물리치료실 : Return "hgd02"
                Case GallevelKind.한방검사실 : Return "hgd03"
                Case GallevelKind.검안실 : Return "gd23"
                Case Else : Return "gd05"
            End Select
        End Get
    End Property

    Public Sub Clear()
        ' Only the rows go; the columns, headers and widths stay.
        For Each sheet As FarPoint.Win.Spread.SheetView In _spread.Sheets
            sheet.RowCount = 0
        Next
    End Sub

    ''' <summary>
    ''' Lists the visits of ymd (the date box's day when Nothing). sebuGubun "00" or Nothing lists
    ''' every kind; jinchal, when given, keeps one consultation room only.
    ''' </summary>
    Public Sub ListLoad(Optional ymd As String = Nothing, Optional sebuGubun As String = "00", Optional jinchal As String = Nothing)
        _listed = True : _lastYmd = ymd : _lastSebu = sebuGubun : _lastJinchal = jinchal
        If ymd Is Nothing Then
            ' Uses the date box's day if one is set, else today's, as eight digits in yyyyMMdd
            ' form.
            ymd = If(_dtiYmd IsNot Nothing, _dtiYmd.Value.ToString("yyyyMMdd"), Date.Today.ToString("yyyyMMdd"))
        End If
        ' Read once so that the SQL condition and the bound value agree.
        Dim weib As String = Weibgu
        Dim sql As String = "SELECT gd_auto, gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, " &
            "gd_sex, gd_nai, gd_time, gd_chamgo, gd_bscode, gd_jupymd, gd_chk, wj_tel, wj_hptel, wj_post, wj_juso, wj_birthday " &
            "FROM " & VisitTable & " LEFT JOIN wj ON wj_chart = gd_chart " &
            "WHERE gd_ymd = @ymd AND gd_dc <> '1' "
        ' "0" lists both inpatients and outpatients. The weibgu value is still bound, but the SQL
        ' does not use it.
        If weib <> "0" Then sql &= "AND gd_weibgu = @weibgu "
        ' Conditions are appended only for values that are set; the other bound values go unused.
        If sebuGubun IsNot Nothing AndAlso sebuGubun <> "" AndAlso sebuGubun <> "00" Then sql &= "AND gd_sebugubun = @sebu "
        If jinchal IsNot Nothing AndAlso jinchal <> "" Then sql &= "AND gd_jinchal = @jinchal "
        ' Rows are ordered by visit time, with ties broken by the visit key.
        sql &= "ORDER BY gd_time, gd_auto"

        Dim rows As List(Of VisitRow)
        Try
            rows = cspModCommon.modCommon.DpQuery(Of VisitRow)(cspModCommon.modCommon.myCon, sql,
                New With {.ymd = ymd, .weibgu = weib, .sebu = sebuGubun, .jinchal = jinchal},
                cspModCommon.modCommon.WSREC.DBDir).ToList()
        Catch ex As Exception
            ' Any failure of the query leaves an empty list, so both sheets are cleared and show
            ' no rows.
            rows = New List(Of VisitRow)
        End Try

        ' Clearing happens after the read, so the old rows stay visible until the new ones have
        ' arrived.
        Clear()
        For Each r In rows
            ' gd_chk "1", after trimming, goes to the done sheet (1). Any other value, Nothing
            ' included, goes to waiting (0).
            Dim sheet As FarPoint.Win.Spread.SheetView = _spread.Sheets(If(Trim(r.gd_chk & "") = "1", 1, 0))
            Dim row As Integer = sheet.RowCount
            sheet.RowCount = row + 1
            sheet.Cells(row, 0).Value = r.gd_chart
            sheet.Cells(row, 1).Value = r.gd_suname
            sheet.Cells(row, 2).Value = r.gd_sex
            sheet.Cells(row, 3).Value = r.gd_nai
            sheet.Cells(row, 4).Value = r.gd_yuhyung
            sheet.Cells(row, 5).Value = r.gd_jinchal
            ' Val reads the digits of gd_time, and "00:00" pads to four places with a literal
            ' colon: "930" shows as "09:30", and an empty time as "00:00".
            sheet.Cells(row, 6).Value = Format(Val(r.gd_time & ""), "00:00")
            ' The whole VisitRow is kept in column 0's Tag, where GetGdAuto, SelectRow and the
            ' right-click read it back.
            sheet.Cells(row, 0).Tag = r
        Next
    End Sub

    ''' <summary>The visit key of the listed visit of chart with this type and room, or 0.</summary>
    Public Function GetGdAuto(chart As String, yuhyung As String, jinchal As String) As Double
        ' Searches waiting and then done, and the first match wins. It compares the untrimmed
        ' values as they were read.
        For Each sheet As FarPoint.Win.Spread.SheetView In _spread.Sheets
            For row As Integer = 0 To sheet.RowCount - 1
                Dim r = TryCast(sheet.Cells(row, 0).Tag, VisitRow)
                If r Is Nothing Then Continue For
                If r.gd_chart = chart AndAlso r.gd_yuhyung = yuhyung AndAlso r.gd_jinchal = jinchal Then Return r.gd_auto
            Next
        Next
        ' Also 0 when both sheets are empty.
        Return 0
    End Function

    ''' <summary>Acts as a double-click on row of the sheet shown.</summary>
    Public Sub CallCellDoubleClick(row As Integer)
        ' Follows the same path as a real double-click, but only on the sheet shown. Out-of-range
        ' rows do nothing.
        SelectRow(_spread.ActiveSheet, row)
    End Sub

    ''' <summary>Keeps the column widths of the list, then runs afterSave (the screen saves its own layout).</summary>
    Public Sub SaveLayout(Optional afterSave As Action = Nothing)
        For s As Integer = 0 To _spread.Sheets.Count - 1
            For c As Integer = 0 To _spread.Sheets(s).ColumnCount - 1
                ' Each width is keyed "sheet_column", for example "1_3" for the done sheet's
                ' fourth column. CInt rounds it to whole pixels.
                SaveSetting("miteNo", LayoutSection, $"{s}_{c}", CStr(CInt(_spread.Sheets(s).Columns(c).Width)))
            Next
        Next
        ' afterSave runs only after all widths are written; Nothing skips it.
        afterSave?.Invoke()
    End Sub

    Private ReadOnly Property LayoutSection As String
        Get
            ' Each room kind has its own section, for example "PatientList_탕제실", so each room
            ' keeps its own widths.
            Return "PatientList_" & _kind.ToString()
        End Get
    End Property

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' In the designer no saved settings are read.
        If DesignMode Then Return
        For s As Integer = 0 To _spread.Sheets.Count - 1
            For c As Integer = 0 To _spread.Sheets(s).ColumnCount - 1
                Dim w As String = GetSetting("miteNo", LayoutSection, $"{s}_{c}", "")
                ' A missing key returns "" and leaves the constructor width. Only numeric values
                ' are applied.
                If IsNumeric(w) Then _spread.Sheets(s).Columns(c).Width = CSng(w)
            Next
        Next
    End Sub

    Private Sub SelectRow(sheet As FarPoint.Win.Spread.SheetView, row As Integer)
        ' Guards against rows off the sheet, such as -1 or RowCount.
        If row < 0 OrElse row >= sheet.RowCount Then Return
        Dim r = TryCast(sheet.Cells(row, 0).Tag, VisitRow)
        If r Is Nothing Then Return
        Dim model = VisitModel(r)
        ' Every field except Chamgo is trimmed, and Nothing becomes "". Chamgo keeps its spaces.
        Dim gd As New GdStruct With {
            .Auto = r.gd_auto, .Saup = Trim(r.gd_saup & ""), .Weibgu = Trim(r.gd_weibgu & ""), .Chart = Trim(r.gd_chart & ""),
            .Yuhyung = Trim(r.gd_yuhyung & ""), .Jinchal = Trim(r.gd_jinchal & ""), .Ymd = Trim(r.gd_ymd & ""),
            .Gubun = Trim(r.gd_gubun & ""), .SebuGubun = Trim(r.gd_sebugubun & ""), .Suname = Trim(r.gd_suname & ""),
            .Sex = Trim(r.gd_sex & ""), .Nai = Trim(r.gd_nai & ""), .Time = Trim(r.gd_time & ""), .Chamgo = r.gd_chamgo & "",
            .bsCode = Trim(r.gd_bscode & ""), .Jupymd = Trim(r.gd_jupymd & ""), .Tel = Trim(r.wj_tel & ""),
            .HpTel = Trim(r.wj_hptel & ""), .Post = Trim(r.wj_post & ""), .Juso = Trim(r.wj_juso & ""),
            .birthDay = Trim(r.wj_birthday & "")}
        RaiseEvent CellDoubleClicked_GetData(model, gd)
    End Sub

    Private Sub Spread_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
        ' Double-clicks on the column header are ignored.
        If e.ColumnHeader Then Return
        SelectRow(_spread.ActiveSheet, e.Row)
    End Sub

    ' A right-click hands the right-click menu the visit of the row (auto 0 off a row or on the header), as the screens'
    ' menu items read it.
    Private Sub Spread_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
        ' Only right-clicks act, and only while a menu is set.
        If e.Button <> MouseButtons.Right OrElse Ctms Is Nothing Then Return
        Dim r = If(Not e.ColumnHeader AndAlso e.Row >= 0 AndAlso e.Row < _spread.ActiveSheet.RowCount, TryCast(_spread.ActiveSheet.Cells(e.Row, 0).Tag, VisitRow), Nothing)
        ' A new GdModel is set on every right-click, so the menu never keeps the visit from an
        ' earlier click.
        Ctms.Tag = If(r Is Nothing, New cspModCommon.GdModel, VisitModel(r))
    End Sub

    ''' <summary>
    ''' Carries ten visit fields, untrimmed and without contact data, unlike the GdStruct that
    ''' SelectRow builds.
    ''' </summary>
    Private Shared Function VisitModel(r As VisitRow) As cspModCommon.GdModel
        Return New cspModCommon.GdModel With {
            .auto = r.gd_auto, .saup = r.gd_saup, .weibgu = r.gd_weibgu, .chart = r.gd_chart, .yuhyung = r.gd_yuhyung,
            .jinchal = r.gd_jinchal, .ymd = r.gd_ymd, .gubun = r.gd_gubun, .sebugubun = r.gd_sebugubun, .suname = r.gd_suname}
    End Function

    Private Sub Spread_ActiveSheetChanged(sender As Object, e As EventArgs)
        ' Passes the new index: 0 for waiting, 1 for done.
        RaiseEvent ActiveSheetChanged(_spread.ActiveSheetIndex)
    End Sub

    Private Sub WeibguButton_CheckedChanged(sender As Object, e As EventArgs)
        Dim rb = DirectCast(sender, RadioButton)
        ' CheckedChanged also fires on the button that loses its check. Only the button that gains
        ' it acts.
        If Not rb.Checked OrElse _loading Then Return
        ' Relists with the last arguments only after a first ListLoad. Before that, only the event
        ' is raised.
        If _listed Then ListLoad(_lastYmd, _lastSebu, _lastJinchal)
        RaiseEvent SelectedTabChanged_GetWeibgu(CStr(rb.Tag))
    End Sub
End Class
