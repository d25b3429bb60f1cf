' Lists a doctor's instruction orders, each with its list items, that are still open after a
' chosen date, and lets the user set a new end date on the ticked orders in one step. The
' constructor fills the doctor combo, and the Load handler, search button, Enter key in the date
' box and combo change all rebuild the grid through ListLoad. Each grid row keeps its joined
' record in the Tag of column 0, and the end button reads those tags to group item ids under their
' order id. The button then passes the groups to three repository updates and reloads the grid.
Imports ComPlusLib
Imports cspCalculateStructure.OrderRecord
Imports cspCalculateStructure.PatientRecord
Imports cspCalculateStructure.ScoreMaster.RelativeValueScoreRecord
Imports cspCalculateStructure.ScoreMaster.ScoreRecord
Imports cspChPrint.PrintingPage
Imports cspHerbs.MasterHerb
Imports cspModCommon
Imports cspModCommon.csCombo
Imports cspModComRecord.comFunctions
Imports cspModComSpread.modComSpread
Imports cspModels
Imports cspVarSetup.clsVarSetup
Imports DevComponents.DotNetBar


Public Class frm지시오더일괄종료
    ''' <summary>
    ''' The user record supplies Bu and Jinchal to lock the doctor combo in the constructor, and its
    ''' ID goes to every repository update.
    ''' </summary>
    Private mUsrR As userRecord
    ''' <summary>
    ''' Stays False until the first ListLoad in Load has run, so combo selection changes made in the
    ''' constructor do not start a query.
    ''' </summary>
    Private FormLoadChk As Boolean

    ''' <summary>
    ''' Holds one row of the join: fields without an underscore come from instrorder, and fields
    ''' with one come from instrorderlist.
    ''' </summary>
    Private Structure ioRecord
        Dim Auto As Integer
        Dim Saup As String
        Dim Chart As String
        Dim Suname As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Weibgu As String
        Dim Ymd As String
        Dim Lymd As String
        Dim _Auto As Integer
        Dim _EtcName As String
        Dim _Base As String
        Dim _BaseEtc As String
        Dim _BaseName As String
        Dim _Ymd As String
        Dim _Lymd As String
    End Structure

    Public Sub New(ByVal mUsrR As userRecord)

        InitializeComponent()

        Me.mUsrR = mUsrR
        sprList.Sheets(0).RowCount = 0

        dtiYmd.Value = Date.Now
        ' The doctor combo is filled for the current date, which is the date dtiYmd was just
        ' given.
        modCommon.ComboSet_Doctor(cmbJinchal, Format(dtiYmd.Value, "yyyyMMdd"), False, False, False)

        ' For Bu "06" the user's own doctor is preselected, and the combo is disabled when that
        ' value is found, because Enabled is True only when SelectedIndex stays -1.
        If mUsrR.Bu = "06" Then
            csCombo.SelectedValue(cmbJinchal, 0) = mUsrR.Jinchal
            cmbJinchal.Enabled = If(cmbJinchal.SelectedIndex = -1, True, False)
        End If

    End Sub

    Private Sub frm지시오더일괄중지_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListLoad()
        FormLoadChk = True
    End Sub

    Private Sub ListLoad()

        sprList.Sheets(0).RowCount = 0

        Dim strYmd = Format(dtiYmd.Value, "yyyyMMdd")
        ' Only the doctor value is escaped; strYmd contains only the digits produced by the format
        ' string.
        Dim strJinchal = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(csCombo.SelectedValue(cmbJinchal, 0)))
        Dim strSQL = " SELECT * FROM instrorder "
        strSQL &= " INNER JOIN instrorderlist "
        strSQL &= " ON io_auto = iol_ioauto "
        ' The dates are yyyyMMdd strings, so a string comparison gives the same order as a date
        ' comparison, and both the order and its item must end after the chosen day.
        strSQL &= $" WHERE io_lymd > '{strYmd}' "
        strSQL &= $" AND io_jinchal = '{strJinchal}' "
        strSQL &= $" AND iol_lymd > '{strYmd}' "
        strSQL &= " AND io_dc <> '1' "
        strSQL &= " AND iol_dc <> '1' "
        ' Ordering by io_auto first keeps all items of one order in adjacent rows, and the
        ' grouping below depends on this.
        strSQL &= " ORDER BY io_auto, io_chart, io_yuhyung, io_jinchal, io_ymd "
        Dim rs = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If rs.Rows.Count > 0 Then
            Dim emptyCT As New FarPoint.Win.Spread.CellType.EmptyCellType
            Dim row As Integer = -1
            ' Holds the io_auto of the previous row so each new order can be detected.
            Dim compareAuto As Integer = 0
            With sprList.Sheets(0)
                .RowCount = rs.Rows.Count
                For Each dr As DataRow In rs.Rows
                    Dim Obj As ioRecord : Obj = New ioRecord

                    With Obj
                        .Auto = dr("io_auto")
                        .Chart = dr?("io_chart")
                        .Suname = dr?("io_suname")
                        .Yuhyung = dr?("io_yuhyung")
                        .Jinchal = dr?("io_jinchal")
                        .Weibgu = dr?("io_weibgu")
                        .Ymd = dr?("io_ymd")
                        .Lymd = dr?("io_lymd")
                        ._Auto = dr?("iol_auto")
                        ._EtcName = dr?("iol_etcname")
                        ._Ymd = dr?("iol_ymd")
                        ._Lymd = dr?("iol_lymd")
                        ._BaseEtc = dr?("iol_baseetc")
                        ._Base = dr?("iol_base")
                        ._BaseName = dr?("iol_basename")
                    End With

                    row += 1
                    ' The record is kept in the Tag so the end button can read the order and item
                    ' ids without parsing the cells.
                    .Cells(row, 0).Tag = Obj

                    ' Only the first row of each order shows the patient columns and keeps a
                    ' checkbox in C. For io_auto values 5, 5, 7, rows 0 and 2 get the header cells
                    ' and a checkbox, while row 1 gets an empty C cell.
                    If compareAuto = Obj.Auto Then
                        .Cells(row, .Columns("C").Index).CellType = emptyCT
                    Else
                        .Cells(row, .Columns("차트번호").Index).Value = Obj.Chart
                        .Cells(row, .Columns("수진자명").Index).Value = Obj.Suname
                        .Cells(row, .Columns("유형").Index).Value = Obj.Yuhyung
                        .Cells(row, .Columns("진찰").Index).Value = Obj.Jinchal
                        ' A Weibgu of "1" shows the inpatient label, and every other value shows
                        ' the outpatient label.
                        .Cells(row, .Columns("외/입").Index).Value = If(Obj.Weibgu = "1", "입원", "외래")
                        .Cells(row, .Columns("등록일자").Index).Value = sFormat(Obj.Ymd, "0000-00-00")
                        .Cells(row, .Columns("종료일자").Index).Value = sFormat(Obj.Lymd, "0000-00-00")
                    End If

                    .Cells(row, .Columns("리스트종류").Index).Value = Obj._EtcName
                    .Cells(row, .Columns("리스트등록일자").Index).Value = sFormat(Obj._Ymd, "0000-00-00")
                    .Cells(row, .Columns("리스트종료일자").Index).Value = sFormat(Obj._Lymd, "0000-00-00")
                    .Cells(row, .Columns("리스트코드").Index).Value = Obj._BaseEtc
                    .Cells(row, .Columns("리스트분류코드").Index).Value = Obj._Base
                    .Cells(row, .Columns("리스트분류명칭").Index).Value = Obj._BaseName
                    compareAuto = Obj.Auto

                Next
            End With
        End If
        rs.Dispose()
        ' The end date defaults to the query date after every reload.
        dtiLymd.Value = dtiYmd.Value

    End Sub

    Private Sub dtiYmd_KeyDown(sender As Object, e As KeyEventArgs) Handles dtiYmd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ListLoad()
        End If
    End Sub

    Private Sub btn지시오더중지_Click(sender As Object, e As EventArgs) Handles btn지시오더종료.Click

        With sprList.Sheets(0)

            ' Maps each order's io_auto to the iol_auto ids of its items.
            Dim dic As New Dictionary(Of Integer, List(Of Integer))
            For index = 0 To .RowCount - 1
                Dim Obj As ioRecord
                Dim tag = .Cells(index, 0).Tag
                ' A row with no Tag falls back to a blank record whose Auto is 0.
                Obj = If(tag Is Nothing, New ioRecord, tag)

                ' A Boolean in C marks the first row of an order. When that row is checked it
                ' opens a new entry, and the following rows with an empty C cell add their item id
                ' to it only if the entry exists, so the items of unchecked orders are skipped.
                If TypeOf .Cells(index, .Columns("C").Index).Value Is Boolean Then

                    If .Cells(index, 0).Value = True Then
                        ' Dictionary.Add throws on a repeated key, and the grouped sort gives each
                        ' io_auto only one checkbox row.
                        dic.Add(Obj.Auto, New List(Of Integer) From
                                {
                                    Obj._Auto
                                }
                                )
                    End If
                Else
                    If dic.Keys.Contains(Obj.Auto) Then
                        dic(Obj.Auto).Add(Obj._Auto)
                    End If
                End If
            Next

            If dic.Count > 0 Then

                ' Answering No leaves the data unchanged and also skips the reload.
                If Msg("선택된 환자의 지시오더를 종료하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                    Exit Sub
                End If

                Dim date_lymd As String = Format(dtiLymd.Value, "yyyyMMdd")
                For Each ioAuto As Integer In dic.Keys
                    Dim listAuto As IEnumerable(Of Integer) =
                            (From _List In dic(ioAuto)
                             Select _List)
                    ' For each order, its items, the order itself, and the schedules tied to the
                    ' order and its items all receive the same end date and user ID.
                    InstrOrderListRepository.UpdateLymd(mUsrR.ID, date_lymd, listAuto)
                    InstrOrderRepository.UpdateLymd(mUsrR.ID, date_lymd, ioAuto)
                    PtScheduleRepository.UpdateDcExceededYmd(mUsrR.ID, date_lymd, ioAuto, listAuto)
                Next

            End If

            ' This point is reached whether or not any order was selected, and the grid is then
            ' rebuilt from the database.
            Msg("완료되었습니다.", MessageBoxButtons.OK, 1, "")
            ListLoad()
        End With

    End Sub

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        With sprList.Sheets(0)
            ' A click on the C header toggles every checkbox, and a right click on any other
            ' header opens the column search.
            If e.ColumnHeader Then
                If e.Column = .Columns("C").Index Then
                    CheckAll_SpreadHeader(sprList, e)
                ElseIf e.Button = MouseButtons.Right Then
                    SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, 0)
                End If
            End If
        End With
    End Sub

    Private Sub cmbJinchal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJinchal.SelectedIndexChanged
        If FormLoadChk Then ListLoad()
    End Sub

    Private Sub btn종료_Click(sender As Object, e As EventArgs) Handles btn종료.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad()
    End Sub
End Class
