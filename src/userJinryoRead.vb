' Loads treatment records for one Saup, Chart and Yuhyung over a date range into the sprJy grid.
' ListLoad builds one SELECT for each monthly table, named jy plus yyyyMM, that exists under the
' chosen directory. It joins them with UNION ALL, sorts newest date first and writes one grid row
' per result row. It returns False when no month table exists or no row matches. Both the form
' Load handler and ListLoad clear the grid first.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Linq
Imports Newtonsoft.Json
Imports System.Text
Imports cspModCommon.modCommon
Imports cspModCommon.modControl

Public Class userJinryoRead

    ''' <summary>
    ''' 진료내역 목록 조회
    ''' </summary>
    Friend Function ListLoad(Hanbang As Boolean, sDt As Date, eDt As Date, Saup As String, Chart As String, Yuhyung As String, Optional Jinchal As String = "", Optional bCode As String = "") As Boolean
        sprJy.Sheets(0).RowCount = 0

        Dim RetValue As Boolean = False

        ' Hanbang picks MisDir, otherwise JinryoDir, and Saup is appended to form the directory
        ' passed to TableExists and My_SELECT.
        Dim jyPath As String = IIf(Hanbang, WSREC.MisDir, WSREC.JinryoDir) & Saup
        Dim jyTable As String

        Dim SQL As StringBuilder
        Dim sSql As String
        Dim tbl As DataTable

        '1. jyyyMM 테이블에서 자료를 조회한다.
        SQL = New StringBuilder
        ' The loop visits each calendar month from sDt to eDt by comparing yyyyMM strings. For
        ' example, 2024-11-15 to 2025-01-03 checks jy202411, jy202412 and jy202501, then stops at
        ' 202502. The body always runs at least once.
        Dim wDt As Date = sDt
        Do While True
            jyTable = "jy" & Format(wDt, "yyyyMM")
            If TableExists(jyPath, jyTable) Then
                ' UNION ALL goes only between month blocks, so the first block has none.
                If SQL.ToString <> "" Then SQL.AppendLine("UNION ALL")
                SQL.AppendLine(" SELECT jy_ymd, jy_dup, jy_yscode, jy_myung, jy_gu, jy_wecode, jy_ilto, jy_haesu, jy_chongto, jy_yongbup, jy_orderday, jy_chamgo FROM " & jyTable)
                SQL.AppendLine(" WHERE jy_saup = '" & SqlText(Saup) & "' ")
                SQL.AppendLine(" AND jy_chart = '" & SqlText(Chart) & "' ")
                SQL.AppendLine(" AND jy_yuhyung = '" & SqlText(Yuhyung) & "' ")
                ' The full day bounds are repeated in every month block, so the first and last
                ' months are trimmed to the exact days.
                SQL.AppendLine(" AND jy_ymd >= '" & Format(sDt, "yyyyMMdd") & "' ")
                SQL.AppendLine(" AND jy_ymd <= '" & Format(eDt, "yyyyMMdd") & "' ")
                SQL.AppendLine(" AND jy_weibgu = '1' ")
                SQL.AppendLine(" AND jy_dc <> '1' ")
                If Jinchal <> "" Then
                    SQL.AppendLine(" AND jy_jinchal = '" & SqlText(Jinchal) & "' ")
                End If
                If bCode <> "" Then
                    SQL.AppendLine(" AND jy_bcode = '" & SqlText(bCode) & "' ")
                End If
            End If
            wDt = wDt.AddMonths(1)
            If Format(wDt, "yyyyMM") > Format(eDt, "yyyyMM") Then Exit Do
        Loop
        ' An empty builder means no month table was found, so the grid keeps zero rows.
        If SQL.ToString = "" Then
            Return RetValue
        Else
            ' Wrapping the union in a derived table lets a single ORDER BY sort rows from all
            ' months together.
            sSql = " SELECT * FROM (" & SQL.ToString & ") tbl "
            sSql &= " ORDER BY jy_ymd DESC, jy_dup ASC "
            tbl = modCommon.My_SELECT(modCommon.myCon, sSql, jyPath)
            If tbl.Rows.Count > 0 Then
                RetValue = True
                Dim wDate As String = ""
                Dim tRowCount As Integer = -1
                With sprJy.Sheets(0)
                    ' The row count is set up front so that cells can be written by index.
                    .RowCount = tbl.Rows.Count
                    For Each r As DataRow In tbl.Rows
                        Dim ymd As String = Trim(r("jy_ymd") & "")
                        Dim code As String = Trim(r("jy_yscode") & "")
                        Dim myung As String = Trim(r("jy_myung") & "")
                        Dim gubun As String = Trim(r("jy_gu") & "")
                        Dim we As String = Trim(r("jy_wecode") & "")
                        Dim ilto As Double = r("jy_ilto")
                        Dim haesu As Integer = r("jy_haesu")
                        Dim chongto As Integer = r("jy_chongto")
                        Dim yongbup As String = Trim(r("jy_yongbup") & "")
                        Dim orderday As String = Trim(r("jy_orderday") & "")
                        Dim chamgo As String = Trim(r("jy_chamgo") & "")

                        tRowCount += 1

                        ' The date is written only on the first row of each date, and sorting by
                        ' date keeps same-date rows together. For example, "20240105" is shown as
                        ' "2024-01-05".
                        If wDate <> ymd Then
                            .Cells(tRowCount, .Columns("일자").Index).Value = Format(Val(ymd), "0000-00-00")
                        End If

                        .Cells(tRowCount, .Columns("코드").Index).Value = code
                        .Cells(tRowCount, .Columns("명칭").Index).Value = myung
                        .Cells(tRowCount, .Columns("G").Index).Value = gubun
                        .Cells(tRowCount, .Columns("예").Index).Value = we
                        ' With "0.###", the daily dose keeps at most three decimals, so 0.3333 is
                        ' shown as "0.333".
                        .Cells(tRowCount, .Columns("일투").Index).Value = Format(ilto, "0.###")
                        .Cells(tRowCount, .Columns("D").Index).Value = haesu
                        .Cells(tRowCount, .Columns("총").Index).Value = chongto
                        .Cells(tRowCount, .Columns("용법").Index).Value = yongbup
                        .Cells(tRowCount, .Columns("OrderDay").Index).Value = Format(Val(orderday), "0000-00-00")
                        .Cells(tRowCount, .Columns("참고사항").Index).Value = chamgo
                        ' Rows whose gubun is M, in either case, get a tinted background from
                        ' column 1 to the last column, leaving column 0 unchanged.
                        If UCase(gubun) = "M" Then
                            .Cells(tRowCount, 1, tRowCount, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                        End If
                        ' Rows with a name but no code show the name in green.
                        If code = "" And myung <> "" Then
                            .Cells(tRowCount, .Columns("명칭").Index).ForeColor = Color.Green
                        End If

                        wDate = ymd
                    Next
                End With
            End If
            tbl.Dispose()
            tbl = Nothing
            Return RetValue
        End If

    End Function

    ''' <summary>
    ''' SQL 문자열 리터럴에 넣을 값을 이스케이프한다.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        ' Backslashes are doubled, then single quotes are doubled, so a'b becomes a''b and a\b
        ' becomes a\\b.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' The grid starts empty until ListLoad fills it.
    ''' </summary>
    Private Sub userJinryoRead_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        sprJy.Sheets(0).RowCount = 0

    End Sub

End Class
