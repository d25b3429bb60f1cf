' Lists the besiklist entries in a date range whose per-slot check flag is not set (or set, when
' optChk1 is checked), and lets the user tick rows and flip that flag. The constructor sets a
' default range and calls ListLoad. ListLoad gets rows from GetDataTable_notBesik and turns each
' database row into one grid row per qualifying time slot, storing a blRecord in the first cell's
' Tag. Save reads those Tags for ticked rows, updates the slot's chk column inside a transaction,
' logs each update and reloads. The save button's caption, set by ListLoad, decides whether Save
' writes "1" or "0".
Imports cspModCommon
Imports cspModCommon.PatientData
Imports cspModComSpread
Imports cspVarSetup.clsVarSetup

Public Class frm미배식리스트
    ''' <summary>
    ''' User passed in by the caller; Save writes its ID into the slot's upuser column and into the
    ''' change log.
    ''' </summary>
    Dim mUsrR As userRecord

    Sub New(ByVal mUsrR As userRecord)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()


        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.mUsrR = mUsrR

        Me.sprList.Sheets(0).RowCount = 0

        ' Default range runs from seven days ago to yesterday, so a form opened on the 10th shows
        ' the 3rd through the 9th.
        Me.dtiEymd.Value = Now.AddDays(-1)
        Me.dtiSymd.Value = Now.AddDays(-7)

        ListLoad()
    End Sub

    Private Sub btn종료_Click(sender As Object, e As EventArgs) Handles btn종료.Click
        Me.Close()
    End Sub

    Private Sub btn조회_Click(sender As Object, e As EventArgs) Handles btn조회.Click
        ListLoad()
    End Sub

    Private Shared Function EscapeSql(value As String) As String
        ' Concatenating with "" turns Nothing into an empty string, then backslashes and single
        ' quotes are doubled so the value stays inside a quoted SQL literal.
        Return (value & "").Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' OnlyExists selects only the constant 1, for callers that just need a row count. Chart, when
    ''' not empty, limits the rows to one chart. SelectComplete switches between checked and
    ''' unchecked slots.
    ''' </summary>
    Friend Shared Function GetDataTable_notBesik(Symd As String, Eymd As String, Optional OnlyExists As Boolean = False, Optional Chart As String = "", Optional SelectComplete As Boolean = False) As DataTable
        Dim SQL As String
        Dim 확인시간() As String = {"b", "l", "d", "k"}
        Dim iff = If(SelectComplete, "=", "<>")

        SQL = " SELECT "

        If OnlyExists Then
            SQL &= " 1 "
        Else
            ' Jinchal comes from the latest bsh row for the same chart whose bsh_ymd and bsh_ibymd
            ' are both on or before the list date.
            SQL &= " bl_auto, bl_saup, bl_chart, bl_suname, bl_sex, bl_nai, bl_bscode, bl_ymd,
               (SELECT bsh_jinchal FROM bsh 
               WHERE bsh_chart = bl_chart 
               AND bsh_ymd <= bl_ymd 
               AND bsh_ibymd <= bl_ymd 
               ORDER BY bsh_ymd DESC LIMIT 1) Jinchal"

            For Each n In 확인시간
                ' Each of the four slot letters adds seven columns, so "b" yields bl_b_gubun
                ' through bl_b_cancel.
                SQL &= String.Format(", bl_{0}_gubun, bl_{1}_bgubun, bl_{2}_name, bl_{3}_bname, bl_{4}_chk, bl_{5}_memo, bl_{6}_cancel ", n, n, n, n, n, n, n)
            Next
        End If

        ' Dates in yyyyMMdd form compare correctly as strings, and both ends of the range are
        ' inclusive.
        SQL &= String.Format("
        FROM besiklist 
        WHERE bl_ymd >= '{0}'
        AND bl_ymd <= '{1}'
        {2}", Symd, Eymd, If(Chart = "", "", String.Format("
        AND bl_chart = '{0}'", EscapeSql(Chart))))

        Dim Conid As New List(Of String)

        For Each n In 확인시간
            ' A slot qualifies when its chk matches the mode, it is not cancelled, and either
            ' gubun is filled. Joining the slots with OR keeps a row if any one of its slots
            ' qualifies.
            Conid.Add(String.Format("(bl_{0}_chk {1} '1' AND bl_{2}_cancel <> '1' AND (bl_{3}_gubun <> '' OR bl_{4}_bgubun <> ''))", n, iff, n, n, n))
        Next
        SQL &= String.Format(" AND ({0})", Strings.Join(Conid.ToArray, " OR "))


        Return My_SELECT(myCon, SQL, WSREC.DBDir)
    End Function

#Region "Save"
    ''' <summary>
    ''' Save reads this caption: "취소" makes it write "0" and "저장" makes it write "1".
    ''' </summary>
    Private Sub SetBtnSaveTextAndColor()
        If optChk1.Checked Then
            btn저장.Text = "취소"
            btn저장.SymbolColor = Color.Red
        Else
            btn저장.Text = "저장"
            btn저장.SymbolColor = Color.Blue
        End If
    End Sub
#End Region

    Private Sub ListLoad()
        Me.sprList.Sheets(0).RowCount = 0
        SetBtnSaveTextAndColor()

        Dim Symd As String = Format(dtiSymd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dtiEymd.Value, "yyyyMMdd")
        Dim SelectComplete = optChk1.Checked

        Dim myDt As DataTable = GetDataTable_notBesik(Symd, Eymd, Chart:=txtChart.GetChart, SelectComplete:=SelectComplete)

        ' eComplete is built once for the whole range and queried per grid row below.
        If myDt.Rows.Count > 0 Then
            Dim eComplete As New PStatusData.Complete(modEMRGallevel.eUsrR, Symd, Eymd)

            Dim j As Integer = -1
            Dim Bfr As New miteNo.영양실.Model.blRecord
            With Me.sprList.Sheets(0)
                For Each r As DataRow In myDt.Rows
                    Bfr.Auto = r.Item("bl_auto")
                    Bfr.Saup = Trim(r.Item("bl_saup") & "")
                    Bfr.Ymd = Trim(r.Item("bl_ymd") & "")

                    Bfr.Chart = Trim(r.Item("bl_chart") & "")
                    Bfr.Suname = Trim(r.Item("bl_suname") & "")
                    Bfr.Sex = Trim(r.Item("bl_sex") & "")
                    Bfr.Nai = Trim(r.Item("bl_nai") & "")
                    Bfr.BsCode = Trim(r.Item("bl_bscode") & "")
                    Bfr.Jinchal = jinchalMyungSeek(Trim(r.Item("Jinchal") & ""), Bfr.Ymd, "")

                    Dim 확인시간() As String = {"b", "l", "d", "k"}

                    For Each n In 확인시간
                        Bfr.Gubun = Trim(r.Item(String.Format("bl_{0}_gubun", n)) & "")
                        Bfr.bGubun = Trim(r.Item(String.Format("bl_{0}_bgubun", n)) & "")
                        Bfr.Name = Trim(r.Item(String.Format("bl_{0}_name", n)) & "")
                        Bfr.bName = Trim(r.Item(String.Format("bl_{0}_bname", n)) & "")
                        Bfr.Chk = Trim(r.Item(String.Format("bl_{0}_chk", n)) & "")
                        Bfr.Memo = Trim(r.Item(String.Format("bl_{0}_memo", n)) & "")
                        Bfr.timeGubun = n

                        ' The SQL test runs again per slot because a returned row may have only
                        ' some qualifying slots. With SelectComplete off, b checked and l
                        ' unchecked with a gubun set, only the lunch slot becomes a grid row.
                        If (If(SelectComplete, Bfr.Chk = "1", Bfr.Chk <> "1")) AndAlso Trim(r.Item(String.Format("bl_{0}_cancel", n)) & "") <> "1" AndAlso ((Bfr.Gubun <> "") Or (Bfr.bGubun <> "")) Then
                            j += 1

                            ' Rows are added in blocks of 100 ahead of the write position. The
                            ' surplus is trimmed after the loop.
                            If (j >= .RowCount - 1) Then .RowCount += 100

                            ' Save reads the record back from this Tag, and timeGubun there picks
                            ' which slot's columns get updated.
                            .Cells(j, 0).Tag = Bfr
                            .Cells(j, .Columns("일자").Index).Value = sFormat(Bfr.Ymd, "0000-00-00")
                            ' Only b, l and d have their own labels. Slot k falls to Case Else.
                            .Cells(j, .Columns("구분").Index).Value = Function()
                                                                          Dim rst As String
                                                                          Select Case Bfr.timeGubun
                                                                              Case Is = "b"
                                                                                  rst = "아침"
                                                                              Case Is = "l"
                                                                                  rst = "점심"
                                                                              Case Is = "d"
                                                                                  rst = "저녁"
                                                                              Case Else
                                                                                  rst = "기타"
                                                                          End Select
                                                                          Return rst
                                                                      End Function.Invoke()
                            ' BsCode is split at characters 1–3, 4–7 and 8–9, so "123456789" shows
                            ' as "123/4567/89".
                            .Cells(j, .Columns("병실").Index).Value = Strings.Left(Bfr.BsCode, 3) & "/" & Mid(Bfr.BsCode, 4, 4) & "/" & Mid(Bfr.BsCode, 8, 2)
                            .Cells(j, .Columns("차트번호").Index).Value = Bfr.Chart
                            .Cells(j, .Columns("수진자").Index).Value = Bfr.Suname
                            .Cells(j, .Columns("성").Index).Value = Bfr.Sex
                            .Cells(j, .Columns("나이").Index).Value = Bfr.Nai
                            CellX(Me.sprList.Sheets(0), j, "주치의").Value = Bfr.Jinchal

                            .Cells(j, .Columns("식이").Index).Value = Bfr.Name
                            .Cells(j, .Columns("보호자").Index).Value = Bfr.bName
                            .Cells(j, .Columns("참고사항").Index).Value = Bfr.Memo

                            ' Rows that eComplete reports complete for this chart, date and saup
                            ' are locked and drawn in dark red.
                            If eComplete.IsComplete(Bfr.Chart, Bfr.Ymd, Bfr.Saup) Then
                                With .Cells(j, 0, j, .ColumnCount - 1)
                                    .Locked = True
                                    .ForeColor = Color.DarkRed
                                End With
                            End If
                        End If
                    Next
                Next

                ' Cuts the row count back to the last row holding data, which drops the unused
                ' padding from the 100-row blocks.
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            End With
        End If

        myDt.Dispose()
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        With sprList.Sheets(0)
            If e.ColumnHeader Then
                ' Clicking the header of column "C" toggles every checkbox in that column.
                If e.Column = .Columns("C").Index Then
                    Call CheckAll_SpreadHeader(sprList, e)
                End If
            End If
        End With
    End Sub

    Private Sub btn저장_Click(sender As Object, e As EventArgs) Handles btn저장.Click
        ' Save runs inside Transaction on myCon, so the updates are applied as one unit.
        Transaction(myCon, Sub()
                               Save()
                           End Sub)
    End Sub

    Private Sub Save()
        With sprList.Sheets(0)
            Dim l As New List(Of miteNo.영양실.Model.blRecord)

            ' This follows the caption set by SetBtnSaveTextAndColor, so unchecked-mode lists mark
            ' slots done and checked-mode lists undo them.
            Dim chk = If(btn저장.Text = "저장", "1", "0")

            For Ds = 0 To .RowCount - 1
                If .Cells(Ds, .Columns("C").Index).Value = False Then Continue For

                ' Rows whose first cell holds no blRecord are skipped even when ticked.
                If TypeOf .Cells(Ds, 0).Tag Is miteNo.영양실.Model.blRecord Then
                    Dim r As miteNo.영양실.Model.blRecord = .Cells(Ds, 0).Tag
                    l.Add(r)
                End If
            Next

            For Each r In l
                ' Only the columns of the record's own slot are changed. The update time is stored
                ' as a yyyyMMddHHmmss string, and bl_auto is compared unquoted as a number.
                Dim qry As String = String.Format(" 
        UPDATE besiklist SET 
         bl_{0}_chk = '{1}',  
         bl_{2}_upuser = '{3}',  
         bl_{4}_update = DATE_FORMAT(now(), '%Y%m%d%H%i%s')  
        WHERE bl_auto = {5}", r.timeGubun, chk, r.timeGubun, EscapeSql(mUsrR.ID), r.timeGubun, r.Auto)
                DpExecute(myCon, qry, Nothing, "cs2002")

                ' One log entry is written per updated row, keyed by the same bl_auto condition as
                ' the update.
                CsLog.Save(WSREC.DBDir, "besiklist", SaveLogKind.ModifyRecord, mUsrR.ID, String.Format("AND bl_auto = {0}", r.Auto))

            Next


            Msg("처리완료되었습니다.", MessageBoxButtons.OK, 1, "")

            ' Reloading with the same mode removes the rows just changed, because their chk no
            ' longer matches the filter.
            ListLoad()
        End With
    End Sub
End Class
