' A form for viewing and editing one patient's glasses prescription for a chart number and a date,
' with the values held in a spread sheet whose cells are found by tag. The constructor takes the
' chart and date from the model it is given. DataLoad then fetches the stored record for that
' chart and date, DataSetting writes it into the sheet, and HistoryLoad fills a second grid with
' every record for the chart. Save reads the sheet back into a model, writes it with an
' insert-or-update on gl_auto and logs the change. The Save and Print buttons reload after a
' successful save. The formLoad flag, set only in Load, decides whether a date change reloads and
' whether a fetched empty record replaces the model passed in.
Imports cspModCommon
Imports cspVarSetup
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Public Class Frm안경처방전
    Private mUsrR As clsVarSetup.userRecord
    Private gl As GlassesModel
    ''' <summary>
    ''' Stays False while the constructor runs, so the constructor's DataLoad can keep the passed
    ''' model and date changes made before Load do not trigger a reload.
    ''' </summary>
    Private formLoad As Boolean
    Public Sub New(mUsrR As clsVarSetup.userRecord, ByVal gl As GlassesModel)
        InitializeComponent()
        Me.mUsrR = mUsrR
        Me.gl = gl

        Chart = gl.chart
        Ymd = gl.ymd
        ' Shows the patient name that WjData returns for the chart, followed by the chart in
        ' parentheses.
        lblInfo.Text = $"{WjData.GetModel(Chart, " * ", Nothing, False).suname}({Chart})"

        DataLoad()
    End Sub

    Private Property Chart As String

    ''' <summary>
    ''' Has no backing field: the date picker holds the value, read as a yyyyMMdd string, and an
    ''' unparsable string sets Date.MinValue.
    ''' </summary>
    Private Property Ymd As String
        Get
            Return dtiYmd.Value.ToString("yyyyMMdd")
        End Get
        Set(value As String)
            dtiYmd.Value = getDate(value, Date.MinValue)
        End Set
    End Property

    Private ReadOnly Property Sv As SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    Private ReadOnly Property SvHis As SheetView
        Get
            Return sprHis.Sheets(0)
        End Get
    End Property

    ''' <summary>
    ''' Finds the sheet cell whose tag matches; string values are trimmed on read, so
    ''' GetGlassesModelInSpread never sees padding.
    ''' </summary>
    Private Property Value(tag As String) As Object
        Get
            Dim c = Sv.GetCellFromTag(Nothing, tag)
            If TypeOf c.Value Is String Then
                Return Trim(c.Value)
            Else
                Return c.Value
            End If
        End Get
        Set(ByVal val As Object)
            Dim c = Sv.GetCellFromTag(Nothing, tag)
            c.Value = val
        End Set
    End Property

    Private Sub Frm안경처방전_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        formLoad = True
    End Sub

    Private Sub Frm안경처방전_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Starts editing at sheet cell (1,1) once the form is visible.
        Sv.SetActiveCell(1, 1)
        spr.Focus()
    End Sub

    Private Sub DataLoad()
        Dim back = gl
        gl = GlassesData.GetModel("*", $"AND gl_chart = '{SqlStr(Chart, 0)}' AND gl_ymd = '{Ymd}'")

        ' In the constructor's call, when no saved row exists (auto = 0), the model passed in is
        ' kept; after Load, an empty fetch replaces it and the sheet is cleared for that date.
        If Not formLoad AndAlso gl.auto = 0 Then gl = back

        DataSetting(gl)
        HistoryLoad()
    End Sub

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        If formLoad Then DataLoad()
    End Sub

    Private Sub DataSetting(gl As GlassesModel)
        With gl
            'SPH
            Dim sph = GlassesModel.GetRightAndLeft(gl.sph)
            ' GetRightAndLeft splits one stored field into index 0 for the right eye and index 1
            ' for the left; PD below uses only index 0.
            Value("SPH(R)") = sph(0)
            Value("SPH(L)") = sph(1)

            'CYL
            Dim cyl = GlassesModel.GetRightAndLeft(gl.cyl)
            Value("CYL(R)") = cyl(0)
            Value("CYL(L)") = cyl(1)

            'Axis
            Dim axis = GlassesModel.GetRightAndLeft(gl.axis)
            Value("AXIS(R)") = axis(0)
            Value("AXIS(L)") = axis(1)

            'ADD
            Dim add = GlassesModel.GetRightAndLeft(gl.add)
            Value("ADD(R)") = add(0)
            Value("ADD(L)") = add(1)

            'Prism
            Dim prism = GlassesModel.GetRightAndLeft(gl.prism)
            Value("PRISM(R)") = prism(0)
            Value("PRISM(L)") = prism(1)

            'Base
            Dim base = GlassesModel.GetRightAndLeft(gl.base)
            Value("BASE(R)") = base(0)
            Value("BASE(L)") = base(1)

            'PD
            Dim pd = GlassesModel.GetRightAndLeft(gl.pd)
            Value("PD") = pd(0)

            ' Sign
            SetSignImage(gl)

            'Chamgo
            txtChamgo.Text = If(gl.auto = 0, BaseListData.검안실.안경처방전참고사항, gl.chamgo)
        End With

    End Sub

    Private Sub SetSignImage(gl As GlassesModel)
        ' The image already in the cell is disposed before the model's image replaces it.
        Dim img As Drawing.Image = Value("Sign")
        If img IsNot Nothing Then
            img.Dispose()
            img = Nothing
        End If
        Value("Sign") = gl.SignImage
    End Sub

    Private Function GetGlassesModelInSpread() As GlassesModel
        Dim gl = Me.gl
        For Each item In {"SPH",
                          "CYL",
                          "AXIS",
                          "ADD",
                          "PRISM",
                          "BASE"}
            Dim a As New List(Of String)
            For Each eye In {"(R)", "(L)"}
                Dim ss = item & eye
                a.Add(Value(ss))
            Next

            ' The loop item must match a GlassesModel member name for the reflection call;
            ' GlassesModel.GetValue joins the right and left cells back into the single stored
            ' string that DataSetting splits.
            CsReflection.SetStructValue(gl, item, GlassesModel.GetValue(a(0), a(1)))
        Next

        'pd
        gl.pd = Value("PD")

        'chamgo
        gl.chamgo = txtChamgo.Text?.Trim

        'sign
        Dim img As Drawing.Image = Value("Sign")
        ' Copies the cell image into a new Bitmap so the model does not share the object that
        ' SetSignImage may later dispose.
        gl.SignImage = If(img Is Nothing, Nothing, New Drawing.Bitmap(img))
        Return gl
    End Function

    Private Function Save() As Boolean
        Dim curGl = GetGlassesModelInSpread()

        ' An existing record that matches the sheet is not written and Save returns False; a
        ' record with auto 0 is always written, even when empty.
        If gl.auto > 0 AndAlso GlassesModel.IsEqual(gl, curGl) Then
            Return False
        End If

        Dim kind As SaveLogKind = If(curGl.auto = 0, SaveLogKind.처방추가, SaveLogKind.처방수정)

        ' When gl_auto is 0, MySQL's auto-increment assigns a new key; an existing gl_auto hits
        ' the duplicate key and every column is overwritten. The ?1 placeholder receives the sign
        ' bytes passed to byteToBlobField.
        Dim nQuery As String = String.Format("
INSERT glasses SET 
  gl_auto = {0}
, gl_chart = '{1}'
, gl_ymd = '{2}'
, gl_sph = '{3}'
, gl_cyl = '{4}'
, gl_axis = '{5}'
, gl_add = '{6}'
, gl_prism = '{7}'
, gl_base = '{8}'
, gl_pd = '{9}'
, gl_sign = ?1
, gl_chamgo = '{10}'
, gl_date = '{11}'
ON DUPLICATE KEY UPDATE
 gl_auto = VALUES(gl_auto)
,gl_chart = VALUES(gl_chart)
,gl_ymd = VALUES(gl_ymd)
,gl_sph = VALUES(gl_sph)
,gl_cyl = VALUES(gl_cyl)
,gl_axis = VALUES(gl_axis)
,gl_add = VALUES(gl_add)
,gl_prism = VALUES(gl_prism)
,gl_base = VALUES(gl_base)
,gl_pd = VALUES(gl_pd)
,gl_sign = VALUES(gl_sign)
,gl_chamgo = VALUES(gl_chamgo)
,gl_date = VALUES(gl_date) ", _
        curGl.auto, SqlStr(Chart, 0), Ymd, SqlStr(curGl.sph, 0), SqlStr(curGl.cyl, 0), SqlStr(curGl.axis, 0), SqlStr(curGl.add, 0), SqlStr(curGl.prism, 0), _
        SqlStr(curGl.base, 0), SqlStr(curGl.pd, 0), SqlStr(curGl.chamgo, 0), curGl.date)
        byteToBlobField(myCon, nQuery, WSREC.DBDir, {curGl.sign})

        ' The log entry below selects the row by this id.
        curGl.auto = clsMysql.getInsertID()

        CsLog.Save(WSREC.DBDir, "glasses", kind, mUsrR.ID, String.Format("AND gl_auto = {0}", curGl.auto))
        Return True
    End Function

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Save() Then
            Msg("저장되었습니다.!!", MessageBoxButtons.OK, 1, "")
            DataLoad()
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Saves first when the sheet differs or the record is new, then reloads, so the printer
        ' receives gl as it was stored.
        If Save() Then DataLoad()

        Dim c As New Cls안경처방전출력(gl)
        c.Print()
        c.Dispose()
    End Sub

    Private Sub spr_CellClick(sender As Object, e As CellClickEventArgs) Handles spr.CellClick
        'Sign
        Dim c = Sv.GetCellFromTag(Nothing, "Sign")
        ' Only the Sign cell reacts. Doctors for the date are sorted by code with duplicate codes
        ' dropped; an empty choice clears the cell, and any other choice loads that doctor's sign
        ' for the date.
        If e.Row = c.Row.Index AndAlso e.Column = c.Column.Index Then
            Dim ll = DoctorData.GetList("doctor_code, doctor_myung", DoctorData.GetWhereSql_InDoctor(Ymd, Nothing))
            If ll.Count = 0 Then Return
            Dim d As New Dictionary(Of String, String)
            For Each item In ll.OrderBy(Function(s) s.code)
                If Not d.ContainsKey(item.code) Then
                    d.Add(item.code, $"{item.code} {item.myung}")
                End If
            Next

            Dim k = myDialog.ShowList(d, "진료실 서명 선택")
            If k = "" Then
                c.Value = Nothing
                Return
            End If
            c.Value = clsKicho.getDoctorSign(k, Ymd)

            Return
        End If
    End Sub

    Private Sub HistoryLoad()
        With SvHis
            .RowCount = 0
            ' Every record for the chart, newest date first, including the date now being edited.
            Dim ll = GlassesData.GetList("*", $"AND gl_chart = '{SqlStr(Chart, 0)}' ORDER BY gl_ymd DESC ")
            If ll.Count = 0 Then Return

            ' Joins right and left as "R/L", for example "-1.00" and "-0.75" give "-1.00/-0.75";
            ' it returns an empty string when both sides are empty.
            Dim fn As Func(Of String, String) = Function(x As String) As String
                                                    Dim ss = GlassesModel.GetRightAndLeft(x)
                                                    Dim r = ss(0)
                                                    Dim l = ss(1)
                                                    If r = "" AndAlso l = "" Then Return ""
                                                    Return $"{r}/{l}"
                                                End Function

            .RowCount = ll.Count

            For i As Integer = 0 To .RowCount - 1
                Dim item = ll(i)
                ' Column 0's tag keeps the whole model, which the double-click and Delete handlers
                ' read back.
                .Cells(i, 0).Tag = item
                .Cells(i, .Columns("일자").Index).Value = getDate(item.ymd, Date.MinValue).ToString("yyyy-MM-dd")
                .Cells(i, .Columns("SPH").Index).Value = fn(item.sph)
                .Cells(i, .Columns("CYL").Index).Value = fn(item.cyl)
                .Cells(i, .Columns("AXIS").Index).Value = fn(item.axis)
                .Cells(i, .Columns("ADD").Index).Value = fn(item.add)
                .Cells(i, .Columns("PRISM").Index).Value = fn(item.prism)
                .Cells(i, .Columns("BASE").Index).Value = fn(item.base)
                .Cells(i, .Columns("PD").Index).Value = item.pd
                .Cells(i, .Columns("Sign").Index).Value = item.SignImage
                .Cells(i, .Columns("참고사항").Index).Value = item.chamgo
                .Cells(i, .Columns("참고사항").Index).Note = item.chamgo
            Next
        End With
    End Sub

    Private Sub sprHis_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHis.CellDoubleClick
        If SvHis.RowCount = 0 OrElse e.ColumnHeader Then Return

        Dim gl As GlassesModel = SvHis.Cells(e.Row, 0).Tag
        ' Only the sheet and the note change; Me.gl keeps its auto, so the next Save writes the
        ' repeated values into the record for the date now shown.
        If Msg($"`{getDate(gl.ymd, Date.MinValue):yyyy년 MM월 dd일}` 과거력을 반복하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
            DataSetting(gl)
        End If
    End Sub

    Private Sub sprHis_KeyDown(sender As Object, e As KeyEventArgs) Handles sprHis.KeyDown
        If e.KeyCode <> Keys.Delete OrElse SvHis.RowCount = 0 Then Return

        Dim gl As GlassesModel = SvHis.Cells(SvHis.ActiveRowIndex, 0).Tag

        If Msg($"`{getDate(gl.ymd, Date.MinValue):yyyy년 MM월 dd일}` 안경처방전을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
            ' The log entry is written while the row still exists, before the DELETE. Afterwards
            ' only the history grid is reloaded, not the editing sheet.
            CsLog.Save(WSREC.DBDir, "glasses", SaveLogKind.처방삭제, mUsrR.ID, $"AND gl_auto = {gl.auto}")
            Dim s = $"DELETE FROM glasses WHERE gl_auto = {gl.auto}"
            My_EXECUTE(myCon, s, WSREC.DBDir)
            HistoryLoad()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves down one row; on the last row it moves to the next column on the row above the
    ''' last. With 3 rows, row 2, column 1 goes to row 1, column 2, and nothing moves on the last
    ''' column.
    ''' </summary>
    Private Sub spr_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles spr.DialogKey
        Dim ri = Me.Sv.ActiveRowIndex
        Dim ci = Me.Sv.ActiveColumnIndex
        Dim rc = Me.Sv.RowCount - 1
        Dim cc = Me.Sv.ColumnCount - 1
        Dim rc2 = rc - 1
        If e.KeyCode = Keys.Enter Then
            If ri = rc Then
                If cc <> ci Then Me.Sv.SetActiveCell(rc2, ci + 1)
            Else
                Me.Sv.SetActiveCell(ri + 1, ci)
            End If

        End If
    End Sub
End Class
