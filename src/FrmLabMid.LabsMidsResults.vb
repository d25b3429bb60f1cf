' Maintains lab master data in one MySQL table, labbase, whose lb_index column separates record
' kinds: 'E' rows are test kinds with a turnaround number, 'A' rows are classification codes with
' enable and viewer flags, 'B' rows are sample types, and 'D' rows are result values for a code
' pair. Each kind follows the same cycle: a Save or Delete routine reads the input controls and
' builds a SQL string, passing every text value through EscapeSqlText. It runs that string with
' My_EXECUTE on the shared myCon connection, then clears the inputs and reloads a grid through
' My_SELECT. A query that throws passes its text to ErrLog2 and ends the routine before the screen
' is cleared. Result values live in two grids (lb_gubun '0' and '1') and are saved by deleting
' every row for the selected code pair and reinserting them in grid order.
Imports cspModCommon.modCommon

Partial Public Class FrmLabMid
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Escapes MySQL special characters with MySqlHelper.EscapeString after mapping Nothing to an
    ''' empty string; the result has no surrounding quotes, so every caller wraps it in single
    ''' quotes when splicing it into a statement.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

#Region "Labs 관리"

    ''' <summary>
    ''' Removes the test-kind ('E') row whose lb_code matches the input box, after a non-empty check
    ''' and a Yes/No confirmation, then clears the inputs and reloads sprLabs.
    ''' </summary>
    Private Sub LabsDelete()

        Dim sCode As String = ""
        Dim Query As String = ""
        ' The code is trimmed and upper-cased before matching, so typing "cbc" targets the row
        ' stored as "CBC".
        sCode = UCase(Trim(txtLabs.Text))
        '삭제처리
        If Trim(sCode) = "" Then
            Msg("검사종류를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' A No answer exits before any SQL runs, leaving the input boxes as typed.
        If Msg("검사종류를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
        '----------------------------------------------------------------------------------------------------------
        '삭제SQL 문장 만들기                                                                
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " DELETE FROM labbase "
            Query = Query & " WHERE lb_index = 'E' "
            ' Only 'E' rows are touched; an 'A' row with the same code is left in place.
            Query = Query & " AND lb_code = '" & EscapeSqlText(sCode) & "' "

            Call My_EXECUTE(myCon, Query, WSREC.DBDir)
            '----------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ' On failure the routine exits here, so the inputs keep their text and the grid is not
            ' refreshed.
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '화면클리어                                                                         
        '----------------------------------------------------------------------------------------------------------

        Call LabsClear()

        ' The grid is rebuilt from the table rather than edited by hand, so it shows exactly what
        ' the delete left.
        Call LabsLoad()

        txtLabs.Focus()

    End Sub

    ''' <summary>
    ''' Resets the test-kind inputs; sedtTAT returns to 0, which LabsSave stores as '0' if saved
    ''' unchanged.
    ''' </summary>
    Private Sub LabsClear()

        txtLabs.Text = ""     'gubun
        txtLabsName.Text = ""     'gumsa명
        sedtTAT.Value = 0

    End Sub

    ''' <summary>
    ''' Inserts or overwrites a test-kind ('E') row: the code goes to lb_code, the name to lb_myung
    ''' and the turnaround number to lb_etc1, with fixed placeholder values in the other columns.
    ''' </summary>
    Private Sub LabsSave()

        Dim Query As String = ""

        Dim sCode As String
        Dim sMyung As String

        ' The code is trimmed but its case is kept as typed.
        sCode = Trim(txtLabs.Text)
        If Trim(sCode) = "" Then
            Msg("검사분류코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        sMyung = Trim(txtLabsName.Text)                 '명칭
        ' Val turns the spinner value into a number; a value of 45 is written below as the text
        ' '45' in lb_etc1, and LabsLoad reads it back with Val.
        Dim nTAT As Integer = Val(sedtTAT.Value)

        '----------------------------------------------------------------------------------------------------------
        '저장SQL 문장 만들기                                                                
        '----------------------------------------------------------------------------------------------------------
        Try

            ' MySQL REPLACE deletes any existing row that collides on a primary or unique key
            ' before inserting, so saving an existing key updates it instead of failing.
            Query = " REPLACE INTO labbase "
            Query = Query & " ( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 ) "
            Query = Query & " VALUES ( "
            ' lb_gubun, lb_subcode and lb_enable are fixed to '0' and lb_dup to 0 for every
            ' test-kind row.
            Query = Query & " 'E', '0', '" & EscapeSqlText(sCode) & "', '0', 0, '" & EscapeSqlText(sMyung) & "', '', '0', '" & nTAT & "', ' ', ' ' ) "

            Call My_EXECUTE(myCon, Query, WSREC.DBDir)
            '----------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ' An error skips the clear and reload, leaving the typed values on screen for another
            ' attempt.
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '화면클리어                                                                         
        '----------------------------------------------------------------------------------------------------------

        Call LabsClear()

        Call LabsLoad()

        txtLabs.Focus()

    End Sub

    ''' <summary>
    ''' Fills sprLabs with every 'E' row sorted by code: the grid is emptied and pre-sized to 999
    ''' rows, rows with a blank code are skipped, and the row count is trimmed to the rows written.
    ''' </summary>
    Private Sub LabsLoad()

        Dim Query As String = ""
        Dim adoTable As DataTable = Nothing
        Dim nRow As Integer
        Dim Code As String, Myung As String
        Dim TAT As Integer
        With sprLabs.ActiveSheet
            ' RemoveRows drops the old rows with their content before resizing, so nothing from
            ' the previous load survives.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)

            .RowCount = 999
        End With


        '----------------------------------------------------------------------------------------------------------
        'SQL 문장 만들기                                                                 
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " SELECT lb_code, lb_myung, lb_etc1 FROM labbase "
            Query = Query & " WHERE lb_index = 'E' "
            Query = Query & " ORDER BY lb_code ASC "

            adoTable = My_SELECT(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        ' With no 'E' rows the grid is set to zero rows instead of showing 999 empty ones.
        If adoTable.Rows.Count = 0 Then
            adoTable = Nothing
            sprLabs.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        '화면출력
        '-------------------------------------------------------------------------------
        nRow = -1
        With sprLabs.ActiveSheet
            For Each Row As DataRow In adoTable.Rows
                ' Appending "" turns a DBNull column into an empty string before Trim.
                Code = Trim(Row.Item("lb_code") & "")                  '분류코드
                Myung = Trim(Row.Item("lb_myung") & "")
                ' An empty or non-numeric lb_etc1 becomes 0 through Val.
                TAT = Val(Trim(Row.Item("lb_etc1") & ""))

                If Trim(Code) <> "" Then

                    ' nRow starts at -1 and grows only for rows with a code, so grid rows stay
                    ' contiguous even when table rows are skipped.
                    nRow = nRow + 1
                    .Cells(nRow, 0).Value = Trim(Code)
                    .Cells(nRow, 1).Value = Trim(Myung)
                    .Cells(nRow, 2).Value = TAT

                End If
            Next
            ' Example: 4 rows returned, one with a blank code, leave nRow at 2 and the row count
            ' at 3.
            .RowCount = nRow + 1                '(+)로 표시된 빈라인 삭제
        End With

        adoTable = Nothing

    End Sub
#End Region

#Region "LabMidLIST"
    ''' <summary>
    ''' Fills sprLabMid with every classification ('A') row sorted by code, showing lb_enable and
    ''' lb_etc1 as two checkbox columns; MidSave and MidDelete both call this to refresh the list.
    ''' </summary>
    Private Sub LabMidLoad()
        Dim Query As String = ""
        Dim adoTable As DataTable = Nothing
        Dim nRow As Integer
        Dim subCode As String, Myung As String, ySave As String
        With sprLabMid.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)

            ' Pre-sized to 9999 rows; the trim at the end shrinks the sheet to the rows actually
            ' filled.
            .RowCount = 9999
        End With


        '----------------------------------------------------------------------------------------------------------
        'SQL 문장 만들기                                                                 
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " SELECT lb_code, lb_myung, lb_enable, lb_etc1 FROM labbase "
            Query = Query & " WHERE lb_index = 'A'"
            Query = Query & " ORDER BY lb_code ASC "

            adoTable = My_SELECT(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '화면출력
        '-------------------------------------------------------------------------------
        nRow = -1

        With sprLabMid.ActiveSheet
            ' An empty result skips the loop, leaving nRow at -1 so the grid ends with zero rows.
            If adoTable.Rows.Count > 0 Then

                For Each Row As DataRow In adoTable.Rows
                    subCode = Trim(Row.Item("lb_code") & "")           '분류코드
                    Myung = Trim(Row.Item("lb_myung") & "")
                    ySave = Trim(Row.Item("lb_enable") & "")
                    Dim VwOk As String = Trim(Row.Item("lb_etc1") & "")

                    If Trim(subCode) <> "" Then
                        nRow = nRow + 1

                        .Cells(nRow, 0).Value = subCode
                        .Cells(nRow, 1).Value = Myung

                        ' Only the exact text "1" counts as enabled; "0", blank or any other value
                        ' shows an unchecked box.
                        If Trim(ySave) = "1" Then
                            .Cells(nRow, 2).Value = True
                        Else
                            .Cells(nRow, 2).Value = False
                        End If


                        ' For 'A' rows lb_etc1 holds the viewer flag, written as "0" or "1" by
                        ' MidSave.
                        If Trim(VwOk) = "1" Then
                            .Cells(nRow, 3).Value = True
                        Else
                            .Cells(nRow, 3).Value = False
                        End If
                    End If
                Next
            End If
            adoTable = Nothing
            ' Rows are written from index 0, so nRow + 1 is the count: 3 codes give nRow 2 and
            ' RowCount 3.
            .RowCount = nRow + 1                '(+)로 표시된 빈라인 삭제
        End With

    End Sub
#End Region

#Region "Sample TYPE"
    Private Sub SampleTypeClear()

        txtType.Text = ""
        txtTypeName.Text = ""

    End Sub

    ''' <summary>
    ''' Deletes the sample-type ('B') row matching the trimmed code after a Yes/No prompt, then
    ''' clears the boxes and calls SampleTypeLoad to refresh the list.
    ''' </summary>
    Private Sub SampleTypeDelete()
        Dim Query As String = ""

        Dim sCode As String
        sCode = Trim(txtType.Text)
        '삭제처리
        If Trim(sCode) = "" Then
            Msg("샘플타입을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        '----------------------------------------------------------------------------------------------------------
        '삭제SQL 문장 만들기                                                                
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " DELETE FROM labbase "
            Query = Query & " WHERE lb_index = 'B' "
            Query = Query & " AND lb_code =  '" & EscapeSqlText(sCode) & "' "

            Call My_EXECUTE(myCon, Query, WSREC.DBDir)
            '----------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ' A failed delete exits without clearing or reloading.
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '화면클리어                                                                         
        '----------------------------------------------------------------------------------------------------------
        Call SampleTypeClear()

        Call SampleTypeLoad()

        txtType.Focus()

    End Sub
#End Region

#Region "MID 관리"
    ''' <summary>
    ''' Removes the classification ('A') row for the upper-cased code after confirmation, then
    ''' clears the inputs and reloads sprLabMid through LabMidLoad.
    ''' </summary>
    Private Sub MidDelete()

        Dim sCode As String = ""
        Dim Query As String = ""
        sCode = UCase(Trim(txtMidCode.Text))
        '삭제처리
        If Trim(sCode) = "" Then
            Msg("검사분류코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("검사분류코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
        '----------------------------------------------------------------------------------------------------------
        '삭제SQL 문장 만들기                                                                
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " DELETE FROM labbase "
            Query = Query & " WHERE lb_index = 'A' "
            ' The WHERE names only lb_index 'A', so no 'D' row is removed by this statement.
            Query = Query & " AND lb_code = '" & EscapeSqlText(sCode) & "' "

            Call My_EXECUTE(myCon, Query, WSREC.DBDir)
            '----------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '화면클리어                                                                         
        '----------------------------------------------------------------------------------------------------------

        Call MidClear()

        Call LabMidLoad()

        txtMidCode.Focus()

    End Sub

    ''' <summary>
    ''' Both checkboxes return to unchecked, matching the "0" values MidSave writes when they are
    ''' clear.
    ''' </summary>
    Private Sub MidClear()

        txtMidCode.Text = ""     'gubun
        txtMyung.Text = ""     'gumsa명
        chkEnable.Checked = False
        chkViewer.Checked = False

    End Sub

    ''' <summary>
    ''' Fills sprLabCode0 with the code and name of each 'A' row, the same rows LabMidLoad reads but
    ''' without the flag columns, then selects the first cell.
    ''' </summary>
    Private Sub MidLoad()
        Dim Query As String = ""
        Dim adoTable As DataTable = Nothing
        Dim nRow As Integer
        Dim subCode As String, Myung As String
        With sprLabCode0.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)

            .RowCount = 999
        End With

        ' nRow is set before the query so the trim below yields zero rows when nothing is found.
        nRow = -1

        '----------------------------------------------------------------------------------------------------------
        'SQL 문장 만들기                                                                 
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " SELECT lb_code, lb_myung FROM labbase "
            Query = Query & " WHERE lb_index = 'A'"
            Query = Query & " ORDER BY lb_code ASC "

            adoTable = My_SELECT(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '화면출력
        '-------------------------------------------------------------------------------
        With sprLabCode0.ActiveSheet
            If adoTable.Rows.Count > 0 Then

                For Each Row As DataRow In adoTable.Rows
                    subCode = Trim(Row.Item("lb_code") & "")           '분류코드
                    Myung = Trim(Row.Item("lb_myung") & "")

                    If Trim(subCode) <> "" Then
                        nRow = nRow + 1

                        .Cells(nRow, 0).Value = subCode
                        .Cells(nRow, 1).Value = Myung
                    End If
                Next
            End If
            adoTable = Nothing
            ' Example: two coded rows give nRow 1 and RowCount 2.
            .RowCount = nRow + 1                '(+)로 표시된 빈라인 삭제
            .SetActiveCell(0, 0)
        End With

    End Sub

    ''' <summary>
    ''' Writes one 'A' row: the upper-cased code to lb_code, the name to lb_myung, the Enable box as
    ''' "1"/"0" in lb_enable and the Viewer box as "1"/"0" in lb_etc1, replacing any row on the same
    ''' key.
    ''' </summary>
    Private Sub MidSave()

        Dim Query As String = ""

        Dim sCode As String, sMyung As String, msCode As String

        sCode = UCase(Trim(txtMidCode.Text))
        If Trim(sCode) = "" Then
            Msg("검사분류코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        sMyung = Trim(txtMyung.Text)                 '명칭

        msCode = "0"
        If chkEnable.Checked = True Then msCode = "1"
        ' View is a String, so the numbers 0 and 1 become the text "0" and "1" that LabMidLoad
        ' compares against.
        Dim View As String = 0
        If chkViewer.Checked = True Then View = 1

        '----------------------------------------------------------------------------------------------------------
        '저장SQL 문장 만들기                                                                
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " REPLACE INTO labbase "
            Query = Query & " ( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 ) "
            Query = Query & " VALUES ( "
            ' lb_chamgo gets a single space and lb_etc2 and lb_etc3 get empty strings for these
            ' rows.
            Query = Query & " 'A', '0', '" & EscapeSqlText(sCode) & "', '0', 0, '" & EscapeSqlText(sMyung) & "', ' ', '" & msCode & "', '" & View & "', '', '' ) "

            Call My_EXECUTE(myCon, Query, WSREC.DBDir)
            '----------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '화면클리어                                                                         
        '----------------------------------------------------------------------------------------------------------

        Call MidClear()

        ' The list refreshed is sprLabMid via LabMidLoad; sprLabCode0, which MidLoad fills, is not
        ' reloaded here.
        Call LabMidLoad()

        txtMidCode.Focus()

    End Sub
#End Region

#Region "결과치SET"
    ''' <summary>
    ''' Shows the result values for one code pair: both result grids are emptied and sized to 50
    ''' rows, and lblMyung shows the passed name. 'D' rows with lb_gubun '0' then go to sprLabRlt0
    ''' and those with '1' to sprLabRlt1, each as text plus a checkbox from lb_enable.
    ''' </summary>
    Private Sub LabRltSeek(ysCode As String, subCode As String, Myung As String)
        Dim Query As String = ""
        Dim adoTable As DataTable = Nothing

        Dim Myung0 As String

        Dim i As Integer
        '-------------------------------------------------------------------------------
        '화면클리어                                                                        
        '-------------------------------------------------------------------------------
        With sprLabRlt0.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)

            ' The grids keep 50 rows after loading, so unused rows stay open for typing new
            ' values.
            .RowCount = 50
        End With
        With sprLabRlt1.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)

            .RowCount = 50
        End With

        ' lblMyung is set before the queries; RltDelete uses it as its non-empty guard and in its
        ' prompt.
        lblMyung.Text = Myung
        '----------------------------------------------------------------------------------------------------------
        'SQL 문장 만들기                                                                 
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " SELECT * FROM labbase "
            Query = Query & " WHERE lb_index = 'D' "
            Query = Query & " AND lb_gubun = '0' "
            Query = Query & " AND lb_code = '" & EscapeSqlText(ysCode) & "' "
            Query = Query & " AND lb_subcode = '" & EscapeSqlText(subCode) & "' "
            ' Ordering by lb_dup restores the sequence in which RltSave numbered the rows.
            Query = Query & " ORDER BY lb_dup ASC "

            adoTable = My_SELECT(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '기본 ITEM 출력
        '-------------------------------------------------------------------------------

        i = -1
        With sprLabRlt0.ActiveSheet
            For Each Row As DataRow In adoTable.Rows
                ' DoEvents lets the form process pending messages between rows while the grid
                ' fills.
                Application.DoEvents()
                i = i + 1

                Myung0 = Trim(Row.Item("lb_myung") & "")
                Dim ySave As String = Trim(Row.Item("lb_enable") & "")

                .Cells(i, 0).Value = Myung0

                ' Only "1" shows as checked, mirroring RltSave, which writes "1" for a checked box
                ' and "0" otherwise.
                If Trim(ySave) = "1" Then
                    .Cells(i, 1).Value = True
                Else
                    .Cells(i, 1).Value = False
                End If
            Next
        End With

        ' The first table is released before the second query reuses the variable.
        adoTable = Nothing
        '----------------------------------------------------------------------------------------------------------
        'SQL 문장 만들기                                                                 
        '----------------------------------------------------------------------------------------------------------
        Try

            Query = " SELECT * FROM labbase "
            Query = Query & " WHERE lb_index = 'D' "
            Query = Query & " AND lb_gubun = '1' "
            Query = Query & " AND lb_code = '" & EscapeSqlText(ysCode) & "' "
            Query = Query & " AND lb_subcode = '" & EscapeSqlText(subCode) & "' "
            Query = Query & " ORDER BY lb_dup ASC "

            adoTable = My_SELECT(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '-------------------------------------------------------------------------------
        If adoTable.Rows.Count = 0 Then
            ' With no gubun '1' rows, sprLabRlt1 stays as the 50 empty rows set at the top.
            adoTable = Nothing

            Exit Sub
        End If

        ' The index restarts so the second grid is filled from its first row.
        i = -1
        With sprLabRlt1.ActiveSheet
            For Each Row As DataRow In adoTable.Rows
                Application.DoEvents()
                i = i + 1

                Myung0 = Trim(Row.Item("lb_myung") & "")
                Dim ySave As String = Trim(Row.Item("lb_enable") & "")

                .Cells(i, 0).Value = Myung0

                If Trim(ySave) = "1" Then
                    .Cells(i, 1).Value = True
                Else
                    .Cells(i, 1).Value = False
                End If
            Next
        End With

        '----------------------------------------------------------------------------------------------------------
        adoTable = Nothing
    End Sub

    ''' <summary>
    ''' Deletes every 'D' row for the code pair in the active row of sprLabCode1, in both lb_gubun
    ''' groups, then clears the result area. It needs a non-empty lblMyung (set by LabRltSeek) and a
    ''' Yes answer before it runs.
    ''' </summary>
    Private Sub RltDelete()
        Dim Query As String = ""
        Dim Myung As String = Trim(lblMyung.Text)
        If Trim(Myung) = "" Then Exit Sub
        If Msg(Myung & " 결과치를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Dim sSelCode As String = ""
        Dim sSelName As String = ""

        With sprLabCode1.ActiveSheet
            ' Column 2 of the active row supplies lb_code and column 1 supplies lb_subcode; a
            ' blank column 2 ends the routine without deleting.
            sSelCode = Trim(.GetText(.ActiveRowIndex, 2))
            If Trim(sSelCode) = "" Then Exit Sub
            sSelName = Trim(.GetText(.ActiveRowIndex, 1))

        End With
        '----------------------------------------------------------------------------------------------------------
        'SQL 문장 만들기                                                                    
        '----------------------------------------------------------------------------------------------------------
        Try
            Query = " DELETE FROM labbase "
            Query = Query & " WHERE lb_index = 'D' "
            Query = Query & " AND lb_code = '" & EscapeSqlText(sSelCode) & "' "
            ' There is no lb_gubun condition, so both grids' rows go in one statement.
            Query = Query & " AND lb_subcode = '" & EscapeSqlText(sSelName) & "' "
            Call My_EXECUTE(myCon, Query, WSREC.DBDir)
            '----------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            ErrLog2(Query, True)
            Exit Sub
        End Try

        '----------------------------------------------------------------------------------------------------------

        Call RltClear()

    End Sub

    ''' <summary>
    ''' Saves both result grids for the code pair in sprLabCode1's active row by deleting every 'D'
    ''' row for that pair, then inserting one row per non-blank grid line, so lines removed from a
    ''' grid also disappear from the table.
    ''' </summary>
    Private Sub RltSave()

        Dim Query As String = ""

        Dim sSelCode As String = ""
        Dim sSelName As String = ""
        Dim nRowCount As Integer
        Dim yCount As Integer = 0

        Dim ySave As String

        Dim i As Integer
        Dim Myung0 As String


        With sprLabCode1.ActiveSheet
            sSelCode = Trim(.GetText(.ActiveRowIndex, 2))
            If Trim(sSelCode) = "" Then Exit Sub
            sSelName = Trim(.GetText(.ActiveRowIndex, 1))
        End With
        '----------------------------------------------------------------------------------------------------------
        'SQL 문장 만들기                                                                    
        '----------------------------------------------------------------------------------------------------------
        Try
            ' The delete covers both lb_gubun values, which is why both grids are reinserted
            ' below.
            Query = " DELETE FROM labbase "
            Query = Query & " WHERE lb_index = 'D' "
            Query = Query & " AND lb_code = '" & EscapeSqlText(sSelCode) & "' "
            Query = Query & " AND lb_subcode = '" & EscapeSqlText(sSelName) & "' "


            Call My_EXECUTE(myCon, Query, WSREC.DBDir)
            '----------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            ' If the delete fails, the routine stops before any insert, leaving the table
            ' unchanged.
            ErrLog2(Query, True)
            Exit Sub
        End Try


        '----------------------------------------------------------------------------------------------------------
        '저장SQL 문장 만들기                                                                
        '----------------------------------------------------------------------------------------------------------
        With sprLabRlt0.ActiveSheet

            ' The loop runs only up to the last row holding data rather than over every row of the
            ' sheet.
            nRowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            yCount = 0

            For i = 0 To nRowCount
                Myung0 = Trim(.GetText(i, 0))

                ' A checked box becomes "1" in lb_enable and anything else "0".
                If .Cells(i, 1).Value = True Then
                    ySave = "1"
                Else
                    ySave = "0"
                End If

                ' Blank lines are skipped without using a number, so lb_dup has no gaps: lines
                ' "High", "", "Low" are stored with lb_dup 1 and 2.
                If Trim(Myung0) <> "" Then
                    yCount = yCount + 1

                    Try

                        Query = " REPLACE INTO labbase "
                        Query = Query & " ( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 ) "
                        Query = Query & " VALUES ( "
                        ' Rows from sprLabRlt0 carry lb_gubun '0'.
                        Query = Query & " 'D', '0', '" & EscapeSqlText(sSelCode) & "', '" & EscapeSqlText(sSelName) & "', " & yCount & ", '" & EscapeSqlText(Myung0) & "', ' ', '" & ySave & "', ' ', ' ', ' ' ) "

                        Call My_EXECUTE(myCon, Query, WSREC.DBDir)
                        '----------------------------------------------------------------------------------------------------------
                    Catch ex As Exception
                        ErrLog2(Query, True)
                        ' A failed insert exits at once; since the delete already ran, only lines
                        ' inserted before the failure remain in the table.
                        Exit Sub
                    End Try
                End If

            Next

        End With
        '---------------------------------------------------------------------------
        With sprLabRlt1.ActiveSheet

            nRowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            ' Numbering restarts at 1 for the second grid, whose rows are stored with lb_gubun
            ' '1'.
            yCount = 0

            For i = 0 To nRowCount
                Myung0 = Trim(.GetText(i, 0))

                If .Cells(i, 1).Value = True Then
                    ySave = "1"
                Else
                    ySave = "0"
                End If

                If Trim(Myung0) <> "" Then
                    yCount = yCount + 1

                    Try

                        Query = " REPLACE INTO labbase "
                        Query = Query & " ( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 ) "
                        Query = Query & " VALUES ( "
                        Query = Query & " 'D', '1', '" & EscapeSqlText(sSelCode) & "', '" & EscapeSqlText(sSelName) & "', "
                        Query = Query & " " & yCount & ", '" & EscapeSqlText(Myung0) & "', "
                        Query = Query & " ' ', '" & ySave & "', ' ', ' ', ' ' ) "

                        Call My_EXECUTE(myCon, Query, WSREC.DBDir)
                        '----------------------------------------------------------------------------------------------------------
                    Catch ex As Exception
                        ErrLog2(Query, True)
                        ' Exiting here also skips RltClear, so the grids keep their lines on
                        ' screen.
                        Exit Sub
                    End Try
                End If

            Next

        End With

        ' After a full save the label and both grids are emptied, so LabRltSeek must run again to
        ' show the stored values.
        Call RltClear()

    End Sub

    ''' <summary>
    ''' Clears lblMyung, which RltDelete checks as its guard, and resets both result grids to 200
    ''' empty rows.
    ''' </summary>
    Private Sub RltClear()

        lblMyung.Text = ""

        '-------------------------------------------------------------------------------
        '화면클리어                                                                        
        '-------------------------------------------------------------------------------
        With sprLabRlt0.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)

            .RowCount = 200
        End With
        With sprLabRlt1.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)

            .RowCount = 200
        End With
    End Sub
#End Region

End Class
