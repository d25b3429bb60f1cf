' A search dialog that lists rows of the table named by gdTbl joined to wj by chart number, and
' hands the double-clicked row back through Gd. The caller passes the criteria to FirstSetting,
' which keeps them in fields so that btnSearch can rerun ListLoad with them. ListLoad builds the
' SQL text, fills the grid and stores one GdStruct per row in column 0's Tag. A double-click
' copies that Tag into Gd and closes the form, and closing disposes it. The Loading flag stops a
' second load from starting while DoEvents runs inside the fill loop.
Imports System.Text.RegularExpressions
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Public Class frmGdSearch

    ''' <summary>
    ''' Read by the caller after the form closes: it holds either a blank GdStruct or the Tag of the
    ''' row that was double-clicked.
    ''' </summary>
    Friend Gd As GdStruct

    Private gdTbl As String
    Private Gubun As String
    Private Ymd As String
    Private Complite As Boolean
    ''' <summary>
    ''' True only while the grid is being filled, because DoEvents there lets a btnSearch click call
    ''' ListLoad again.
    ''' </summary>
    Private Loading As Boolean

    Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)

        sprChSearch.Sheets(0).RowCount = 0

    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Uses the criteria saved by FirstSetting, while a gd01 search takes its date range from
        ' the pickers at the time of the click.
        ListLoad(gdTbl, Gubun, Ymd, Complite)
    End Sub

    ''' <summary>
    ''' Only gd01 shows the date range controls, with the end set from Ymd and the start one month
    ''' earlier.
    ''' </summary>
    Friend Sub FirstSetting(gdTbl As String, Gubun As String, Ymd As String, Complite As Boolean)
        Me.gdTbl = gdTbl
        Me.Gubun = Gubun
        Me.Ymd = Ymd
        Me.Complite = Complite

        If gdTbl = "gd01" Then
            dtiSymd.Visible = True
            dtiEymd.Visible = True
            btnSearch.Visible = True
            dtiEymd.Value = getDate(Ymd, Date.MinValue)
            dtiSymd.Value = dtiEymd.Value.AddMonths(-1)
        End If

    End Sub

    ''' <summary>
    ''' Backslashes are doubled before quotes, so the second replace never rescans what the first
    ''' added: O'Ne\ becomes O''Ne\\.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Keeps only ASCII letters, digits and underscore, so "gd01; x" becomes "gd01x".
    ''' </summary>
    Private Shared Function SafeTableName(value As String) As String
        If value Is Nothing Then Return value
        Return Regex.Replace(value, "[^A-Za-z0-9_]", "")
    End Function

    ''' <summary>
    ''' Returns False if a load is already running, if nothing matches, or if the form is disposed
    ''' during the fill. It returns True once every row has been written.
    ''' </summary>
    Friend Function ListLoad(gdTbl As String, Gubun As String, Ymd As String, Complite As Boolean) As Boolean
        Dim SQL As String
        Dim dt As DataTable
        Dim SSrow As Integer

        If Loading Then Return False

        ' The grid is cleared before the query runs, so an empty result leaves it blank.
        sprChSearch.ActiveSheet.RowCount = 0


        SQL = " SELECT gd_ymd, gd_cymd, gd_suname, gd_chart, gd_yuhyung, gd_gubun, gd_jupymd, gd_sebugubun, gd_jinchal, gd_weibgu, gd_saup, gd_chamgo, gd_nai, "
        SQL = SQL & " wj_tel, wj_post, wj_bunji, wj_juso, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype "
        SQL = SQL & " FROM " & SafeTableName(gdTbl) & " "

        SQL = SQL & " INNER JOIN wj "
        SQL = SQL & " ON gd_chart = wj_chart "


        SQL = SQL & " WHERE gd_gubun= '" & EscapeSql(Gubun) & "' "
        ' gd01 searches an inclusive yyyyMMdd range taken from the pickers. Any other table must
        ' match Ymd exactly.
        If gdTbl = "gd01" Then
            Dim Sdate = dtiSymd.Value.ToString("yyyyMMdd")
            SQL = SQL & String.Format(" AND gd_ymd >= '{0:yyyyMMdd}' 
                      AND gd_ymd <= '{1:yyyyMMdd}'  ", dtiSymd.Value, dtiEymd.Value)
        Else
            SQL = SQL & " AND gd_ymd = '" & EscapeSql(Ymd) & "' "
        End If

        If Complite = True Then
            SQL = SQL & " AND gd_chk <> '0' "
            SQL = SQL & " AND gd_dc <> '1' "
        Else
            ' This is a string comparison, so "03" takes this branch and "10" does not. In this
            ' branch a row is dropped only when gd_chk is '1' and gd_okchk is '2'.
            If Gubun < "04" Then
                SQL = SQL & " AND ( gd_chk <> '1' OR gd_okchk <> '2' ) "
            Else
                SQL = SQL & " AND gd_chk <> '1' "
            End If
        End If
        SQL = SQL & " AND gd_dc <> '1' "
        SQL = SQL & " GROUP BY gd_ymd, gd_chart, gd_yuhyung "
        SQL = SQL & " ORDER BY gd_ymd DESC, gd_chart ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If

        With sprChSearch.ActiveSheet
            .RowCount = dt.Rows.Count

            Loading = True
            For Each dtR As DataRow In dt.Rows
                ' Keeps the UI responsive during a long fill, but the form can close meanwhile, so
                ' the IsDisposed check stops writes to a disposed grid.
                System.Windows.Forms.Application.DoEvents()
                If Me.IsDisposed Then Return False

                Dim rowGd As New GdStruct
                With rowGd
                    .Gubun = Trim(dtR("gd_gubun") & "")
                    .SebuGubun = Trim(dtR("gd_sebugubun") & "")
                    .Ymd = Trim(dtR("gd_ymd") & "")
                    .Jupymd = Trim(dtR("gd_jupymd") & "")
                    .Saup = Trim(dtR("gd_saup") & "")
                    .Chart = Trim(dtR("gd_chart") & "")
                    .Suname = Trim(dtR("gd_suname") & "")
                    .Yuhyung = Trim(dtR("gd_yuhyung") & "")
                    .Jinchal = Trim(dtR("gd_jinchal") & "")
                    .Weibgu = Trim(dtR("gd_weibgu") & "")
                    .Tel = Trim(dtR("wj_tel") & "")
                    .Post = Trim(dtR("wj_post") & "")
                    .Juso = Trim(dtR("wj_juso") & "")
                    .Chamgo = Trim(dtR("gd_chamgo") & "")
                    .Nai = Trim(dtR("gd_nai") & "")
                    .Jumin = DecryptValue(Trim(dtR("wj_jumin") & ""),
                                          Trim(dtR("wj_enctype") & ""))
                End With
                ' Storing the whole struct lets a double-click return fields that are not shown,
                ' such as Jumin.
                .Cells(SSrow, 0).Tag = rowGd
                .Cells(SSrow, .Columns("처방일자").Index).Value = rowGd.Ymd
                .Cells(SSrow, .Columns("검사일자").Index).Value = rowGd.Jupymd
                .Cells(SSrow, .Columns("수진자명").Index).Value = rowGd.Suname
                .Cells(SSrow, .Columns("차트번호").Index).Value = rowGd.Chart
                .Cells(SSrow, .Columns("유형").Index).Value = CodeMyungSeek("유형", rowGd.Yuhyung, False, "", False)
                ' Gubun "01" with SebuGubun "2" shows as "012".
                .Cells(SSrow, .Columns("구").Index).Value = rowGd.Gubun + rowGd.SebuGubun
                .Cells(SSrow, .Columns("진찰실").Index).Value = rowGd.Jinchal
                .Cells(SSrow, .Columns("전화").Index).Value = rowGd.Tel
                .Cells(SSrow, .Columns("우편번호").Index).Value = rowGd.Post
                .Cells(SSrow, .Columns("주소").Index).Value = rowGd.Juso
                .Cells(SSrow, .Columns("외").Index).Value = rowGd.Weibgu
                .Cells(SSrow, .Columns("사업자").Index).Value = rowGd.Saup
                .Cells(SSrow, .Columns("참고사항").Index).Value = rowGd.Chamgo
                .Cells(SSrow, .Columns("나이").Index).Value = rowGd.Nai
                SSrow += 1
            Next
            Loading = False
        End With
        dt = Nothing

        Return True
    End Function

    Private Sub sprChSearch_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) _
                Handles sprChSearch.CellDoubleClick
        With sprChSearch.ActiveSheet
            Gd = New GdStruct
            ' Gd is reset first, so an empty grid or an untagged row leaves it blank and the form
            ' stays open.
            If .RowCount = 0 OrElse TypeOf (.Cells(e.Row, 0).Tag) IsNot GdStruct Then Exit Sub
            Gd = .Cells(e.Row, 0).Tag
            Me.Close()
        End With
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmGdSearch_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub sprChSearch_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprChSearch.CellClick
        ' Only a right-click opens the column search, which receives the clicked column index and
        ' its header text.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        With sprChSearch.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            SprSearchShow(sprChSearch, 0, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
        End With

    End Sub
End Class
