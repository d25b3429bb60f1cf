' Saves or resets the optometry form's screen layout and wraps the order spread in a nested Order
' helper that loads order lines and writes their check states back. Order first picks a gd23
' header row through a SetData overload. OrderLoad then reads ch rows from the monthly table named
' after that header's date and keeps each row's ChModel in its first cell's Tag. Save reads those
' Tags back with the C checkbox, updates each ch row, then derives the header's gd_chk and
' gd_okchk from the mix of checked and unchecked lines.
Imports System.Linq
Imports cspModels.Cs2002
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports cspModCommon.GdModel
Imports cspModCommon
Imports cspVarSetup
Imports System.Runtime.CompilerServices
Imports cspModels
Imports VB = Microsoft.VisualBasic

Partial Public Class frmOptometry
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub ControlsSizeLoad()
        ControlsSize_Load(Me, mySet.Optometry_SizeSet)
    End Sub

    ''' <summary>
    ''' String values built into SQL text below go through this, and Nothing is escaped as an empty
    ''' string.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    Private Sub OptometrySettings1_화면저장_Clicked() Handles OptometrySettings2.화면저장_Clicked
        ControlsSize_MakeCollection(Me, mySet.Optometry_SizeSet)
        mySet.Save()
        Msg("화면이 저장되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    ''' <summary>
    ''' Clearing the stored sizes drops the saved layout, and the message notes it takes effect only
    ''' after reconnecting.
    ''' </summary>
    Private Sub OptometrySettings1_화면초기화_Clicked() Handles OptometrySettings2.화면초기화_Clicked
        mySet.Optometry_SizeSet = Nothing
        mySet.Save()
        Msg("화면이 초기화되었습니다. 재 접속 후 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    ''' <summary>
    ''' SetData must run before OrderLoad or Save, since OrderLoad reads gd without a Nothing check.
    ''' </summary>
    Private Class Order
        Private WithEvents frmParent As frmOptometry
        Private WithEvents sprOrder As FpSpread
        Private gd As GdModel

        Public Sub SetData(gdAuto As Long)
            ' A zero id gives an empty model, so OrderLoad later sees no ymd and leaves the grid
            ' empty.
            If gdAuto = 0 Then
                gd = New GdModel
                Return
            End If

            Dim whereStr = $"AND gd_auto = {gdAuto}"
            gd = cspModCommon.GdData.GetModel("gd23", "*", whereStr)
        End Sub

        Public Sub SetData(saup As String, chart As String, ymd As String, weibgu As String, yuhyung As String)
            ' Header rows whose gd_dc is '1' are excluded.
            Dim whereStr As String = $"
AND gd_saup = '{EscapeSql(saup)}' 
AND gd_chart = '{EscapeSql(chart)}' 
AND gd_ymd = '{EscapeSql(ymd)}' 
AND gd_weibgu = '{EscapeSql(weibgu)}' 
AND gd_yuhyung = '{EscapeSql(yuhyung)}'
AND gd_dc <> '1' "

            gd = cspModCommon.GdData.GetModel("gd23", "*", whereStr)
        End Sub

        Public Sub New(frmParent As frmOptometry)
            Me.frmParent = frmParent
            Me.sprOrder = frmParent.sprOrder
        End Sub


        Public Enum OrderKind
            Base
            History
            DC
        End Enum

        Public Sub OrderLoad(Optional kind As OrderKind = OrderKind.Base)
            With sprOrder.ActiveSheet
                ' The grid is cleared first, so a header without a date shows no rows instead of a
                ' previous patient's lines.
                .RowCount = 0
            End With

            If gd.ymd = "" Then
                Return
            End If

            ' Orders live in one table per month: the first six characters of ymd YYYYMMDD give
            ' table chYYYYMM.
            Dim chTable As String = $"ch{VB.Left(gd.ymd, 6)}"
            ' Base and DC read the header's own date and History reads all earlier dates, while DC
            ' keeps only rows with ch_dc '1' and the others exclude them.
            Dim whereString As String = $"
AND ch_saup = '{EscapeSql(gd.saup)}'
AND ch_weibgu = '{EscapeSql(gd.weibgu)}'
AND ch_chart = '{EscapeSql(gd.chart)}'
AND ch_yuhyung = '{EscapeSql(gd.yuhyung)}'
AND ch_jinchal = '{EscapeSql(gd.jinchal)}'
AND ch_gubun = '23'
AND ch_sebugubun = '{EscapeSql(gd.sebugubun)}' 
AND ch_ymd {If(kind = OrderKind.History, "<", "=")} '{EscapeSql(gd.ymd)}'
AND ch_dc {If(kind = OrderKind.DC, "=", "<>")} '1'
ORDER BY ch_ymd, ch_dup1, ch_dup "

            Dim chList As List(Of ChModel) = cspModCommon.ChData.GetList(chTable, "*", whereString)
            With sprOrder.ActiveSheet
                .RowCount = chList.Count
                If chList.Count = 0 Then
                    Return
                End If

                ' In History mode the date is written only on the first line of each date group,
                ' and later groups get a sky-blue border on that row, which relies on the ORDER BY
                ' ch_ymd.
                Dim rowCnt As Integer = -1
                Dim prevYmd As String = ""
                For Each data As ChModel In chList
                    rowCnt += 1

                    If kind = OrderKind.History AndAlso prevYmd <> data.ymd Then
                        .Cells(rowCnt, .Columns("처방일자").Index).Value = cspModCommon.modCommon.sFormat(data.ymd, "0000-00-00")
                        If rowCnt > 0 Then
                            cspModComSpread.modComSpread.BorderSet(sprOrder.ActiveSheet, rowCnt, 0, rowCnt, .ColumnCount - 1, New ComplexBorderSide(Color.SkyBlue), False, True, False, False)
                        End If
                        prevYmd = data.ymd
                    End If

                    ' Save finds lines only through this Tag, so a row without a ChModel here is
                    ' never saved.
                    .Cells(rowCnt, 0).Tag = data

                    ' The box is ticked only when chk is exactly '1'.
                    .Cells(rowCnt, .Columns("C").Index).Value = data.chk = "1"
                    .Cells(rowCnt, .Columns("코드").Index).Value = data.yscode
                    .Cells(rowCnt, .Columns("용법").Index).Value = data.yongbup
                    .Cells(rowCnt, .Columns("명칭").Index).Value = data.myung
                    .Cells(rowCnt, .Columns("예").Index).Value = data.subcode
                    .Cells(rowCnt, .Columns("일투").Index).Value = data.ilto
                    .Cells(rowCnt, .Columns("D").Index).Value = data.haesu
                    .Cells(rowCnt, .Columns("총투").Index).Value = data.chongto
                    .Cells(rowCnt, .Columns("진료실전달사항").Index).Value = data.chamgo
                Next
            End With


        End Sub


        ''' <summary>
        ''' Returns False without writing anything when no row carries a ChModel or the status check
        ''' returns a message.
        ''' </summary>
        Public Function Save() As Boolean
            With sprOrder.Sheets(0)
                Dim chList As New List(Of ChModel)
                For i As Integer = 0 To .RowCount - 1
                    Dim obj = .Cells(i, 0).Tag
                    If TypeOf obj Is ChModel Then
                        Dim ch As ChModel = CType(obj, ChModel)
                        ch.chk = If(CBool(.Cells(i, .Columns("C").Index).Value) = True, "1", "0")
                        chList.Add(ch)
                    End If
                Next
                If chList.Count = 0 Then
                    Return False
                End If

                ' Only the first line's saup, chart, weibgu and ymd are checked, and its gdauto
                ' later picks the header updated for all lines.
                If cspModCommon.PStatusData.ShowCheckMsg(frmParent._userRecord, chList(0).saup, chList(0).chart, chList(0).weibgu, chList(0).ymd) <> "" Then
                    Return False
                End If

                For Each ch In chList
                    Dim cj As New JyUpdater(ch.saup, ch.chart, ch.ymd, ch.weibgu, ch.yuhyung, ch.jinchal, False)
                    cj.SetGsChk(ch.chk, ch.jyauto)
                    ' Each line's state goes through JyUpdater and straight into its monthly
                    ' table, stamping the user ID and the current time as yyyyMMddHHmmss.
                    cspModCommon.ChData.Update($"ch{VB.Left(ch.ymd, 6)}", $"ch_chk = '{EscapeSql(ch.chk)}', ch_opuser = '{EscapeSql(frmParent._userRecord.ID)}', ch_opdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s')", $"AND ch_auto = {ch.auto}")
                Next

                Dim isChey As Boolean = chList.Where(Function(s) s.chk = "1").Count > 0
                Dim isChGo As Boolean = chList.Where(Function(s) s.chk = "0").Count > 0

                Dim gdChk As String = "0"
                Dim gdOkChk As String = "0"

                ' Mixed checked and unchecked lines give gd_chk 0 and gd_okchk 1, all checked
                ' gives 1 and 2, and none checked leaves both at 0.
                If isChey AndAlso isChGo Then
                    gdOkChk = "1"
                ElseIf isChey AndAlso isChGo = False Then
                    gdChk = "1"
                    gdOkChk = "2"
                End If

                cspModCommon.GdData.Update("gd23", $"gd_chk = '{gdChk}', gd_okchk = '{gdOkChk}'", $"AND gd_auto = {chList(0).gdauto}")

                Return True
            End With
        End Function
    End Class

    Private Sub btnForum_Click(sender As Object, e As EventArgs) Handles btnForum.Click
        ForumViewer.ChartShow(OptometryData.chart)
    End Sub

    Private Sub frmOptometry_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Resets the shared Current reference once this form is disposed.
        Current = Nothing
    End Sub

    Private Sub btnSave_기초검사_Click(sender As Object, e As EventArgs) Handles btnSave_기초검사.Click
        ' On a successful save the control reloads, and an open eye-exam form showing the same
        ' chart reloads its own basic-exam control so both views match.
        If User기초검사1.Save(OptometryData.chart, OptometryData.yuhyung, _userRecord.ID) Then
            User기초검사1.DataLoad(OptometryData.chart)
        End If

        Dim frm As Frm안과검사 = Frm안과검사.F
        If frm IsNot Nothing AndAlso frm.IsDisposed = False AndAlso frm.op.chart = OptometryData.chart Then
            frm.User기초검사1.DataLoad(OptometryData.chart)
        End If
    End Sub

    Private Function GetPatientStatus() As List(Of Kt)
        ' Selects kt codes starting with '62', excluding those ending in '00', ordered by kt_seq
        ' then code, run through the cs2002 connection.
        Dim strSql = $"
SELECT * FROM kt 
WHERE LEFT(kt_code, 2) = '62' 
AND RIGHT(kt_code, 2) <> '00' 
ORDER BY kt_seq, kt_code "

        Return cspModCommon.modCommon.DpQuery(Of Kt)(cspModCommon.modCommon.myCon, strSql, Nothing, "cs2002")

    End Function

    Private Sub btnForum로그인_Click(sender As Object, e As EventArgs) Handles btnForum로그인.Click
        Using frm = New FrmForumLogin
            frm.ShowDialog()
        End Using
    End Sub
End Class
