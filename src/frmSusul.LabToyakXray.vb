' Fills three sheets on the form with one patient's lab results, drug and injection orders, and
' X-ray orders, from the admission date up to the date in dtiYmd. Each reader walks month by month
' from the start date to the selected date. For every monthly table that exists it adds a filtered
' SELECT, joins these with UNION ALL, and wraps the whole in an outer query that sorts newest day
' first. The rows are then written into the sheet, and repeated dates, codes or order kinds are
' left blank after their first row. Every free-text filter value goes through EscapeSqlText before
' it is placed inside quotes.
Imports cspModCommon.modCommon

Partial Public Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Op.Controller.IOp

    ''' <summary>
    ''' MySqlHelper.EscapeString escapes quote and backslash characters so the value can sit inside
    ''' a single-quoted SQL literal; a Nothing value is turned into an empty string first so the
    ''' call gets a string.
    ''' </summary>
    Private Shared Function EscapeSqlText(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Rebuilds the 검사기록 sheet from the ch and la monthly tables joined on ch_auto = la_chauto,
    ''' keeping only rows with ch_gubun '03' that are not marked ch_dc '1'.
    ''' </summary>
    Private Sub Read_Lab(Saup As String,
                         Weibgu As String,
                         Chart As String,
                         Yuhyung As String)

        Dim iYmd As Date = dtiYmd.Value
        ' Val turns the stored digits into a number and the format adds the dashes, so "20240305"
        ' becomes "2024-03-05", which IsDate accepts; digits that do not form a real date fail
        ' IsDate below.
        Dim sIbymd As String = Format(Val(InjukData.Ibymd), "0000-00-00") '입원일자		
        Dim siDate As Date
        If IsDate(sIbymd) Then
            siDate = CDate(sIbymd)
        Else
            ' Without a usable admission date the search starts one month before the selected
            ' date.
            siDate = iYmd.AddMonths(-1)
        End If

        Dim iDate As Date = siDate
        sprGumsa.Sheets("검사기록").RowCount = 0
        Dim sb As New System.Text.StringBuilder
        ' yyyyMM strings have a fixed width, so text comparison follows month order and the
        ' selected month is included; for example, 2024-01-20 to 2024-03-05 visits 202401, 202402
        ' and 202403. If the start date falls after the selected date, the loop does not run and
        ' the sheet stays empty.
        Do Until Format(iDate, "yyyyMM") > Format(iYmd, "yyyyMM")
            Dim chTable As String = "ch" & Format(iDate, "yyyyMM")
            Dim laTable As String = "la" & Format(iDate, "yyyyMM")

            ' A month is skipped unless both its ch and la tables exist, because the join needs
            ' both.
            If TableExists(WSREC.DBDir, chTable) Then
                If TableExists(WSREC.DBDir, laTable) Then
                    ' UNION ALL goes only between blocks, so the first block has nothing before
                    ' it.
                    If sb.ToString <> "" Then
                        sb.AppendLine("UNION ALL")
                    End If
                    sb.AppendLine(" SELECT ch_auto, ch_ymd, ch_dup, ch_dup1, ch_yscode, ch_myung, ch_mcodegubun, la_submyung, la_values, la_jungsang, la_abnormal, la_dup ")
                    sb.AppendLine(" FROM " & chTable & " ")
                    sb.AppendLine(" INNER JOIN " & laTable & " ")
                    sb.AppendLine(" ON ch_auto = la_chauto ")
                    sb.AppendLine(" WHERE ch_saup = '" & EscapeSqlText(Saup) & "' ")
                    sb.AppendLine(" AND ch_weibgu = '" & EscapeSqlText(Weibgu) & "' ")
                    sb.AppendLine(" AND ch_chart = '" & EscapeSqlText(Chart) & "' ")
                    sb.AppendLine(" AND ch_yuhyung = '" & EscapeSqlText(Yuhyung) & "' ")
                    ' The day bounds are repeated in every block because the first and last
                    ' monthly tables also hold days outside the range.
                    sb.AppendLine(" AND ch_ymd >= '" & Format(siDate, "yyyyMMdd") & "' ")
                    sb.AppendLine(" AND ch_ymd <= '" & Format(iYmd, "yyyyMMdd") & "' ")
                    sb.AppendLine(" AND ch_gubun = '03' ")
                    sb.AppendLine(" AND ch_dc <> '1' ")
                End If
            End If

            iDate = iDate.AddMonths(1)
        Loop

        If sb.ToString <> "" Then

            ' Sorting happens once on the combined rows, so rows from different monthly tables mix
            ' in date order and dates run newest first.
            Dim query As String = "SELECT * FROM (" & sb.ToString & ") tbl ORDER BY ch_ymd DESC, ch_dup1, ch_dup, la_dup "
            Dim dt As DataTable = My_SELECT(myCon, query, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                ' Starts at -1 so the first increment writes to row 0.
                Dim chRowNo As Integer = -1

                Dim beforeDay As String = ""
                Dim beforeCode As String = ""

                With sprGumsa.Sheets("검사기록")
                    For Each dr As DataRow In dt.Rows

                        Dim mcodegubun As String = Trim(dr("ch_mcodegubun") & "")
                        Dim ys_code As String = Trim(dr("ch_yscode") & "")
                        Dim ys_myung As String = Trim(dr("ch_myung") & "")
                        Dim ymd As String = Trim(dr("ch_ymd") & "")

                        chRowNo = chRowNo + 1

                        ' The sheet grows in blocks of 100 rows and is trimmed back after the
                        ' loop.
                        If .RowCount <= chRowNo Then
                            .RowCount += 100
                        End If

                        ' Rows arrive sorted by date, so the date is written only on the first row
                        ' of each day and left blank below it.
                        If beforeDay <> ymd Then
                            .Cells(chRowNo, .Columns("일자").Index).Value = Format(Val(ymd), "0000-00-00")
                        End If
                        beforeDay = ymd

                        ' An "M" row acts as a header for the test: it shows the code and name and
                        ' shades the whole row. Clearing beforeCode makes the next result row show
                        ' its code again.
                        If mcodegubun = "M" Then
                            .Cells(chRowNo, .Columns("코드").Index).Value = ys_code
                            .Cells(chRowNo, .Columns("명칭").Index).Value = ys_myung
                            .Cells(chRowNo, 0, chRowNo, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                            beforeCode = ""

                        Else

                            ' A code is printed only on the first result row of a run with the
                            ' same code.
                            If beforeCode <> ys_code Then
                                .Cells(chRowNo, .Columns("코드").Index).Value = ys_code
                            End If
                            beforeCode = ys_code

                            Dim la_submyung As String = Trim(dr("la_submyung") & "")
                            Dim la_values As String = Trim(dr("la_values") & "")
                            Dim la_jungsang As String = Trim(dr("la_jungsang") & "")
                            Dim la_abnormal As String = Trim(dr("la_abnormal") & "")

                            .Cells(chRowNo, .Columns("명칭").Index).Value = la_submyung
                            .Cells(chRowNo, .Columns("결과").Index).Value = la_values
                            .Cells(chRowNo, .Columns("정상치").Index).Value = la_jungsang
                            ' A la_abnormal value of "1" shows the result in red.
                            If Trim(la_abnormal) = "1" Then
                                .Cells(chRowNo, .Columns("결과").Index).ForeColor = Color.Red
                            End If
                            ' Each result row is sized to fit its content, so long names or values
                            ' are not clipped.
                            .Rows(chRowNo).Height = .GetPreferredRowHeight(chRowNo)

                        End If
                    Next

                    ' Drops the unused rows left over from the 100-row growth, keeping up to the
                    ' last row that holds data.
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                End With
            End If

            dt.Dispose()
            dt = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the 투약_주사기록 sheet from the jy monthly tables. Saup is passed as the database
    ''' argument to TableExists and My_SELECT, where the other two readers pass WSREC.DBDir.
    ''' </summary>
    Private Sub Read_Toyak(Saup As String,
                           Weibgu As String,
                           Chart As String)

        Dim iYmd As Date = dtiYmd.Value
        Dim sIbymd As String = Format(Val(InjukData.Ibymd), "0000-00-00") '입원일자		
        Dim siDate As Date
        If IsDate(sIbymd) Then
            siDate = CDate(sIbymd)
        Else
            siDate = iYmd.AddMonths(-1)
        End If

        Dim iDate As Date = siDate
        sprToyak.Sheets("투약_주사기록").RowCount = 0

        Dim sb As New System.Text.StringBuilder

        Do Until Format(iDate, "yyyyMM") > Format(iYmd, "yyyyMM")
            Dim jyTable As String = "jy" & Format(iDate, "yyyyMM")

            If TableExists(Saup, jyTable) Then
                If sb.ToString <> "" Then
                    sb.AppendLine("UNION ALL")
                End If
                sb.AppendLine(" SELECT jy_auto, jy_ymd, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_wecode, jy_hcode, jy_mcode, jy_yongbup, jy_chamgo, jy_orderday, jy_dup ")
                sb.AppendLine(" FROM " & jyTable & " ")
                sb.AppendLine(" WHERE jy_saup = '" & EscapeSqlText(Saup) & "' ")
                sb.AppendLine(" AND jy_weibgu = '" & EscapeSqlText(Weibgu) & "' ")
                sb.AppendLine(" AND jy_chart = '" & EscapeSqlText(Chart) & "' ")
                sb.AppendLine(" AND jy_ymd >= '" & Format(siDate, "yyyyMMdd") & "' ")
                sb.AppendLine(" AND jy_ymd <= '" & Format(iYmd, "yyyyMMdd") & "' ")
                ' Only hcode '03' and '04' rows are read; they are shown below as M and I.
                sb.AppendLine(" AND ( jy_hcode = '03' OR jy_hcode = '04' )")
                sb.AppendLine(" AND jy_dc <> '1' ")
            End If

            iDate = iDate.AddMonths(1)

        Loop

        If sb.ToString <> "" Then

            ' Within a day, '03' rows come before '04' rows. This ordering is what lets the M/I
            ' label appear only once per group.
            Dim query As String = "SELECT * FROM (" & sb.ToString & ") tbl ORDER BY jy_ymd DESC, jy_hcode ASC, jy_mcode ASC, jy_dup ASC "
            Dim dt As DataTable = My_SELECT(myCon, query, Saup)

            If dt.Rows.Count > 0 Then
                Dim jyRowNo As Integer = -1

                With sprToyak.Sheets("투약_주사기록")
                    ' The row count is set to the result size up front, so the 100-row growth
                    ' below does not trigger and no trimming is needed afterwards.
                    .RowCount = dt.Rows.Count

                    Dim beforeDay As String = ""
                    Dim beforeChoBoon As String = ""
                    For Each dr As DataRow In dt.Rows

                        Dim hcode As String = Trim(dr("jy_hcode") & "")
                        Dim mcode As String = Trim(dr("jy_mcode") & "")
                        Dim ymd As String = Trim(dr("jy_ymd") & "")

                        jyRowNo = jyRowNo + 1

                        If .RowCount <= jyRowNo Then
                            .RowCount += 100
                        End If

                        If beforeDay <> ymd Then
                            .Cells(jyRowNo, .Columns("일자").Index).Value = Format(Val(ymd), "0000-00-00")
                            beforeChoBoon = ""
                        End If
                        beforeDay = ymd

                        ' The M/I label is written only when hcode changes from the previous row.
                        If beforeChoBoon <> hcode Then

                            If hcode = "03" Then
                                .Cells(jyRowNo, .Columns("M/I").Index).Value = "M"
                            ElseIf hcode = "04" Then
                                .Cells(jyRowNo, .Columns("M/I").Index).Value = "I"
                            End If

                            beforeChoBoon = hcode
                        End If

                        Dim ys_code As String = Trim(dr("jy_yscode") & "")
                        Dim ys_myung As String = Trim(dr("jy_myung") & "")
                        Dim la_ilto As Single = dr("jy_ilto")
                        Dim la_haesu As Integer = dr("jy_haesu")
                        Dim yongbup As String = Trim(dr("jy_yongbup") & "")
                        Dim jy_chamgo As String = Trim(dr("jy_chamgo") & "")
                        Dim jy_orderday As String = Trim(dr("jy_orderday") & "")
                        Dim sicName As String = Trim(dr("jy_wecode") & "")

                        Dim yongbup_name As String = ""
                        Dim yakkind As String = ""

                        ' For '03' rows a non-empty yongbup code is turned into a display name
                        ' through YongbupNameSeek, and mcode "10" puts "PO" in the R column. For
                        ' '04' rows the raw yongbup text is shown.
                        If hcode = "03" Then
                            If yongbup <> "" Then
                                yongbup_name = YongbupNameSeek(Nothing, hcode, yongbup, sicName, False)
                            End If

                            If Trim(mcode) = "10" Then
                                yakkind = "PO"
                            End If
                        ElseIf hcode = "04" Then
                            yongbup_name = yongbup
                        End If

                        .Cells(jyRowNo, .Columns("코드").Index).Value = ys_code
                        .Cells(jyRowNo, .Columns("R").Index).Value = yakkind
                        .Cells(jyRowNo, .Columns("명칭").Index).Value = ys_myung
                        .Cells(jyRowNo, .Columns("예").Index).Value = sicName

                        .Cells(jyRowNo, .Columns("일투").Index).Value = la_ilto
                        .Cells(jyRowNo, .Columns("D").Index).Value = la_haesu
                        .Cells(jyRowNo, .Columns("용법").Index).Value = yongbup_name
                        .Cells(jyRowNo, .Columns("참고사항").Index).Value = jy_chamgo
                    Next

                End With
            End If

            dt.Dispose()
            dt = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the Xray sheet from the ch monthly tables, keeping rows with ch_gubun '05' that are
    ''' not marked ch_dc '1'. No la join is used, so only the ch table has to exist.
    ''' </summary>
    Private Sub Read_Xray(Saup As String,
                          Weibgu As String,
                          Chart As String,
                          Yuhyung As String)

        ' The setting read here is later compared with "Y" in either case to decide whether Pacs
        ' buttons are added.
        Dim passPermit As String = clientSetupRead("0002", "110") 'pacs창 띄우기 

        Dim iYmd As Date = dtiYmd.Value
        Dim sIbymd As String = Format(Val(InjukData.Ibymd), "0000-00-00") '입원일자		
        Dim siDate As Date
        If IsDate(sIbymd) Then
            siDate = CDate(sIbymd)
        Else
            siDate = iYmd.AddMonths(-1)
        End If

        Dim iDate As Date = siDate
        sprXray.Sheets("Xray").RowCount = 0
        Dim sb As New System.Text.StringBuilder

        Do Until Format(iDate, "yyyyMM") > Format(iYmd, "yyyyMM")
            Dim chTable As String = "ch" & Format(iDate, "yyyyMM")

            If TableExists(WSREC.DBDir, chTable) Then
                If sb.ToString <> "" Then
                    sb.AppendLine("UNION ALL")
                End If
                sb.AppendLine(" SELECT ch_auto, ch_gdauto, ch_ymd, ch_chk, ch_dup, ch_dup1, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_yongbup, ch_chamgo, ch_mcodegubun ")
                sb.AppendLine(" FROM " & chTable & " ")
                sb.AppendLine(" WHERE ch_saup = '" & EscapeSqlText(Saup) & "' ")
                sb.AppendLine(" AND ch_weibgu = '" & EscapeSqlText(Weibgu) & "' ")
                sb.AppendLine(" AND ch_chart = '" & EscapeSqlText(Chart) & "' ")
                sb.AppendLine(" AND ch_yuhyung = '" & EscapeSqlText(Yuhyung) & "' ")
                sb.AppendLine(" AND ch_ymd >= '" & Format(siDate, "yyyyMMdd") & "' ")
                sb.AppendLine(" AND ch_ymd <= '" & Format(iYmd, "yyyyMMdd") & "' ")
                sb.AppendLine(" AND ch_gubun = '05' ")
                sb.AppendLine(" AND ch_dc <> '1' ")
            End If

            iDate = iDate.AddMonths(1)
        Loop

        If sb.ToString <> "" Then

            Dim query As String = "SELECT * FROM (" & sb.ToString & ") tbl ORDER BY ch_ymd DESC, ch_dup1 ASC, ch_dup ASC "
            Dim dt As DataTable = My_SELECT(myCon, query, WSREC.DBDir)

            If dt.Rows.Count > 0 Then

                Dim pacsShowBtn As FarPoint.Win.Spread.CellType.ButtonCellType = Nothing
                Dim chRowNo As Integer = -1

                With sprXray.Sheets("Xray")

                    Dim beforeDay As String = ""

                    For Each dr As DataRow In dt.Rows

                        Dim ymd As String = Trim(dr("ch_ymd") & "")
                        Dim yongbup As String = Trim(dr("ch_yongbup") & "")
                        Dim chamgo As String = Trim(dr("ch_chamgo") & "")
                        ' Both ids are kept only to build the Pacs cell tag.
                        Dim gdauto As Double = dr("ch_gdauto")
                        Dim auto As Double = dr("ch_auto")

                        Dim ys_code As String = Trim(dr("ch_yscode") & "")
                        Dim ys_myung As String = Trim(dr("ch_myung") & "")
                        Dim chk As String = Trim(dr("ch_chk") & "")
                        ' ilto and haesu default to 1 when the stored text is not numeric.
                        Dim ilto As Double = 1
                        Dim haesu As Integer = 1
                        If IsNumeric(Trim(dr("ch_ilto") & "")) Then
                            ilto = CDbl(Trim(dr("ch_ilto") & ""))
                        End If
                        If IsNumeric(Trim(dr("ch_haesu") & "")) Then
                            haesu = CInt(Trim(dr("ch_haesu") & ""))
                        End If

                        Dim mcodeGubun As String = Trim(dr("ch_mcodegubun") & "")

                        chRowNo = chRowNo + 1
                        If .RowCount <= chRowNo Then
                            .RowCount += 100
                        End If

                        If beforeDay <> ymd Then
                            ' Unlike the other two sheets, the date is shown in its stored form
                            ' without dashes. It appears only on the first row of each day.
                            .Cells(chRowNo, .Columns("일자").Index).Value = ymd
                            beforeDay = ymd
                        End If

                        .Cells(chRowNo, .Columns("코드").Index).Value = ys_code
                        .Cells(chRowNo, .Columns("명칭").Index).Value = ys_myung
                        .Cells(chRowNo, .Columns("용법").Index).Value = yongbup
                        .Cells(chRowNo, .Columns("참고사항").Index).Value = chamgo

                        ' An "M" row is shaded across all columns and shows no ilto or haesu
                        ' values. Other rows show them and are resized to fit their content.
                        If Trim(mcodeGubun) = "M" Then
                            .Cells(chRowNo, 0, chRowNo, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)

                        Else
                            .Cells(chRowNo, .Columns("일투").Index).Value = ilto
                            .Cells(chRowNo, .Columns("D").Index).Value = haesu

                            .Cells(chRowNo, .Columns("참고사항").Index).Value = chamgo
                            .Rows(chRowNo).Height = .GetPreferredRowHeight(chRowNo)
                        End If

                        ' A Pacs button is added only when all five tests pass. Because VB's And
                        ' evaluates every operand, ModalitySeek is called for each row, even when
                        ' an earlier test is already false.
                        If WSREC.Jaboyn And UCase(passPermit) = "Y" And Trim(chk) = "1" And UCase(mcodeGubun) = "M" And frmGallevelResult.ModalitySeek(ys_code, ymd) <> "" Then
                            ' One ButtonCellType is created when the first button is needed and is
                            ' then shared by every Pacs cell in this pass.
                            If pacsShowBtn Is Nothing Then
                                pacsShowBtn = New FarPoint.Win.Spread.CellType.ButtonCellType With {
                                    .Text = "Call"
                                }
                            End If

                            .Cells(chRowNo, .Columns("Pacs").Index).CellType = pacsShowBtn
                            ' The tag stores gdauto, auto and ymd joined by commas, for example
                            ' "12,345,20240305", so the row can be found again from the cell.
                            .Cells(chRowNo, .Columns("Pacs").Index).Tag = String.Format("{0},{1},{2}",
                                                                                    gdauto,
                                                                                    auto,
                                                                                    ymd
                                                                                   )
                        End If

                    Next

                    ' Drops the unused rows left over from the 100-row growth, keeping up to the
                    ' last row that holds data.
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                End With

            End If

            dt.Dispose()
            dt = Nothing
        End If

    End Sub

End Class
