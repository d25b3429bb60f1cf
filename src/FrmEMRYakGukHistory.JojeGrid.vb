' Handles the dispensing grid on this form. On the "조제기록" sheet, clicks toggle row checkboxes,
' either all at once from the header or a group's members from its group row, and a right click
' opens a context menu; on the "재고현황" sheet, clicks sort and search. Checked rows, each tagged
' with a PhamRecord, feed the FrmEMRYakgukCancel dialog, the marking of dispensing rows as deleted
' across per-year phamsub tables, and selective printing, and each of these ends by calling
' JojeList to reload the grid. PrintSprJoje sets up the FarPoint print settings used for both
' whole and selective printing of the first sheet. DangaSearch and GmSearch read price and code
' tables through the shared myCon connection.
Imports cspModCommon.modCommon
Imports cspModComSpread
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Dispatches on the active sheet's name, so a renamed sheet silently loses its branch. On
    ''' "조제기록", a left click on header column 0 flips a select-all flag, while a left click on a
    ''' body row only acts when that row is a group row.
    ''' </summary>
    Private Sub sprJoje_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJoje.CellClick
        Select Case sprJoje.ActiveSheet.SheetName
            Case "조제기록"
                With sprJoje.Sheets(0)
                    If e.ColumnHeader = True Then
                        Select Case e.Button
                            Case MouseButtons.Left
                                Select Case e.Column
                                    Case 0
                                        ' The column header tag of column "C" holds the select-all
                                        ' state as 0 or 1. Val treats an empty tag as 0, so the
                                        ' first click sets it to 1 and checks everything.
                                        .ColumnHeader.Cells(0, .Columns("C").Index).Tag = IIf(Val(.ColumnHeader.Cells(0, .Columns("C").Index).Tag) = 0, 1, 0)
                                        For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                            ' Only unlocked checkbox cells change, so locked rows
                                            ' and rows without a checkbox keep their value.
                                            If .Cells(i, e.Column).Locked = False AndAlso .Cells(i, e.Column).CellType IsNot Nothing AndAlso TypeOf .Cells(i, e.Column).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                                                .Cells(i, e.Column).Value = IIf(.ColumnHeader.Cells(0, .Columns("C").Index).Tag = 0, False, True)
                                            End If
                                        Next
                                End Select
                        End Select
                    ElseIf e.Button = MouseButtons.Left Then
                        ' Column 1's tag marks a row's kind, with "그룹" for a group header. Column
                        ' 2's tag stores whether that group is currently checked ("1") or not
                        ' ("").
                        Dim sType As String = Trim(.Cells(e.Row, 1).Tag)
                        Dim sGubun As String = Trim(.Cells(e.Row, 2).Tag)
                        ' Sets column 0 of every row below the clicked one, up to but not
                        ' including the next row tagged "그룹". Example: with group rows at 3 and 7,
                        ' a click on row 3 sets rows 4 to 6.
                        Dim rowChecked = Sub(ByVal check As Boolean)
                                             For i As Integer = e.Row + 1 To .RowCount - 1
                                                 If Trim(.Cells(i, 1).Tag) = "그룹" Then Exit For
                                                 .Cells(i, 0).Value = check
                                             Next
                                         End Sub

                        ' Clicking the same group row again alternates between checking and
                        ' unchecking its members, because the stored tag is flipped after each
                        ' run.
                        If sType = "그룹" Then
                            If sGubun = "" Then
                                Call rowChecked(True)
                                .Cells(e.Row, 2).Tag = "1"
                            Else
                                Call rowChecked(False)
                                .Cells(e.Row, 2).Tag = ""
                            End If
                        End If

                    End If
                End With

                ' UseJegoYn decides the menu items. When it is off, 취소 is shown alone; when it is
                ' on, 재고전송, 취소반품, 취소폐기, 반품 and 폐기 are shown instead. 기록삭제 is always shown.
                If e.Button = MouseButtons.Right Then
                    With sprJoje.Sheets(0)
                        SetActiveCell_RClick(sprJoje, e)

                        재고전송.Visible = UseJegoYn
                        재고전송Sep.Visible = UseJegoYn

                        취소.Visible = Not UseJegoYn
                        취소반품.Visible = UseJegoYn
                        취소폐기.Visible = UseJegoYn
                        반품.Visible = UseJegoYn
                        폐기.Visible = UseJegoYn

                        기록삭제.Visible = True

                        ' 재출력 carries the clicked row's PhamRecord in its Tag, so its handler
                        ' knows which record to print. Rows without a record hide the item.
                        If TypeOf .Cells(e.Row, 0).Tag Is PhamRecord Then
                            재출력.Visible = True
                            재출력.Tag = CType(.Cells(e.Row, 0).Tag, PhamRecord)
                        Else
                            재출력.Visible = False
                        End If
                        ctmsCancel.Show(Cursor.Position)
                    End With
                End If

            Case "마약향정"
                '없음

            Case "재고현황"
                ' On "재고현황", a left click goes to SpreadSort and a right click on a column header
                ' opens the search for that column.
                Select Case e.Button
                    Case MouseButtons.Left
                        SpreadSort(sprJoje, e)
                    Case MouseButtons.Right
                        If e.ColumnHeader = True Then
                            SprSearchShow(sprJoje, sprJoje.ActiveSheetIndex, e.Column)
                        End If
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Marks matching rows as deleted rather than removing them, then calls phamChartDCInsert with
    ''' code "6" and reloads the grid.
    ''' </summary>
    Private Sub 기록삭제_Click(sender As Object, e As EventArgs) Handles 기록삭제.Click
        Dim SprTag As PhamRecord
        Dim str As String
        Dim dt As DataTable

        With sprJoje.Sheets(0)
            ' Only rows tagged with a PhamRecord can be deleted; other rows, such as group rows,
            ' leave without asking.
            If Not TypeOf .Cells(.ActiveRowIndex, 0).Tag Is PhamRecord Then Exit Sub
            If Msg("해당건의 조제 기록을 삭제 하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

            SprTag = .Cells(.ActiveRowIndex, 0).Tag

            ' Walks the year tables named by the first four characters of SYmd and EYmd: a record
            ' from 20231228 to 20240103 checks phamsub2023, then phamsub2024. The first missing
            ' year table ends the loop, so later years are not touched.
            For i As Double = Val(Mid(SprTag.SYmd, 1, 4)) To Val(Mid(SprTag.EYmd, 1, 4))
                If TableExist(myCon, "pham", WSREC.DBDir, "phamsub" & i, True) Then
                    str = " SELECT * FROM phamsub" & i
                    str = str & " WHERE pl_auto = " & SprTag.plAuto & " "
                    str = str & " AND pl_phamauto = " & SprTag.PhAuto & " "
                    str = str & " AND pl_chart = '" & MySqlHelper.EscapeString(SprTag.Chart & "") & "' "
                    str = str & " AND pl_ymd >= '" & MySqlHelper.EscapeString(SprTag.SYmd & "") & "' "
                    str = str & " AND pl_ymd <= '" & MySqlHelper.EscapeString(SprTag.EYmd & "") & "' "
                    str = str & " AND pl_yscode = '" & MySqlHelper.EscapeString(SprTag.ysCode & "") & "' "
                    ' Rows already marked 'D' are skipped, so repeating the delete finds nothing
                    ' more to change.
                    str = str & " AND pl_del <> 'D' "
                    dt = My_SELECT(myCon, str, WSREC.DBDir)
                    If dt.Rows.Count > 0 Then
                        For Each dr As DataRow In dt.Rows
                            str = " UPDATE phamsub" & i & " SET pl_del = 'D'  "
                            ' Each update targets the found row by its own pl_auto together with
                            ' the record's PhAuto.
                            str = str & " WHERE pl_auto = " & dr("pl_auto") & " "
                            str = str & " AND pl_phamauto = " & SprTag.PhAuto & " "
                            My_EXECUTE(myCon, str, WSREC.DBDir)
                        Next
                    End If
                    dt.Dispose()
                    dt = Nothing
                Else
                    Exit For
                End If
            Next
            ' The table for this call comes from the year of InDate, not from the year range
            ' searched above.
            Call phamChartDCInsert("phamsub" & Mid(SprTag.InDate, 1, 4), SprTag.PhAuto, "6")

            Call JojeList()
        End With

    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose column "C" shows "True", or -1 for an empty sheet
    ''' or when no row is checked.
    ''' </summary>
    Private Function GetCheckedRow() As Integer
        With sprJoje.Sheets(0)
            If .RowCount = 0 Then
                Return -1
            Else
                For i As Integer = 0 To .RowCount - 1
                    If .Cells(i, .Columns("C").Index).Text = "True" Then
                        Return i
                    End If
                Next
            End If
            Return -1
        End With
    End Function

    ''' <summary>
    ''' One handler serves five menu items. The sender's name picks Gubun 1 (취소), 2 (취소반품), 3
    ''' (취소폐기), 4 (반품) or 5 (폐기), and that value is passed on to FrmEMRYakgukCancel.
    ''' </summary>
    Private Sub 취소_Click(sender As Object, e As EventArgs) Handles 취소.Click, 취소반품.Click, 취소폐기.Click,
                                                            반품.Click, 폐기.Click
        With sprJoje.Sheets(0)
            Dim Gubun = 1
            If sender.Name = 취소반품.Name Then
                Gubun = 2
            ElseIf sender.Name = 취소폐기.Name Then
                Gubun = 3
            ElseIf sender.Name = 반품.Name Then
                Gubun = 4
            ElseIf sender.Name = 폐기.Name Then
                Gubun = 5
            End If

            Dim phList As New List(Of PhamRecord)
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If Not TypeOf .Cells(i, 0).Tag Is PhamRecord Then Continue For
                If .Cells(i, 0).Value = True Then
                    Dim ph As PhamRecord = CType(.Cells(i, 0).Tag, PhamRecord)
                    ' Gubun 1 accepts every checked record, while the other four accept only
                    ' records whose JegoGubun is "1". If none qualify, a message is shown and no
                    ' dialog opens.
                    If Gubun = 1 Then
                        phList.Add(ph)
                    ElseIf ph.JegoGubun = "1" Then
                        phList.Add(ph)
                    End If
                End If
            Next
            If phList.Count = 0 Then
                Msg("선택한 항목이 없거나 전송되지 않은 데이터입니다.")
                Exit Sub
            End If

            Dim f As New FrmEMRYakgukCancel
            f.DataSearch(Gubun, phList)
            f.ShowDialog()
            f.Dispose()

            ' Reloads after the modal dialog closes, so the grid reflects whatever the dialog
            ' changed.
            Call JojeList()
        End With
    End Sub

    Private Function DangaSearch(ByVal ysCode As String, ByVal cjTbl As String) As Double
        Dim cjDanga As Double = 0
        ' cjTbl is expected to be "cj" followed by a number; Mid from the third character yields
        ' that number.
        Dim ret As Integer = Val(Mid(cjTbl, 3))
        ' Tries at most eleven tables, counting down by one from the given number. A table with no
        ' matching row moves on to the next lower one, but a missing table stops the search and
        ' returns 0. Example: with no match in cj2024 and a match in cj2023, the price from cj2023
        ' is returned.
        For i As Integer = ret To ret - 10 Step -1
            cjTbl = "cj" & i
            If TableExist(myCon, "jego", WSREC.DBDir, cjTbl, False) Then
                Dim str As String = " SELECT cj_danga FROM " & cjTbl
                str &= " WHERE cj_gmgubun = '1' "
                str &= " AND cj_smcode = '" & MySqlHelper.EscapeString(ysCode & "") & "' "
                ' Within one table, the row with the newest cj_ymd wins.
                str &= " ORDER BY cj_ymd DESC "
                str &= " LIMIT 1  "
                Dim dt As DataTable = My_SELECT(myCon, str, WSREC.DBDir)
                If dt.Rows.Count > 0 Then
                    cjDanga = Trim(dt.Rows(0)("cj_danga") & "")
                    Exit For
                Else
                    cjDanga = 0
                End If
                dt = Nothing
            Else
                cjDanga = 0
                Exit For
            End If
        Next

        Return cjDanga
    End Function

    Private Function GmSearch(ByVal Gubun As String, Optional ByVal spread As Boolean = False, Optional ByVal Row As Integer = 0) As String

        Dim ss As String
        Dim res As String = ""

        ' Reads the five-character gm codes that start with '2', in ascending order. The leading
        ' '2' is dropped for display, so code 21001 with name X becomes "1001 X".
        ss = " SELECT gm_code, gm_myung FROM gm "
        ss &= " WHERE LEFT(gm_code,1) = '2' "
        ss &= " AND LENGTH(gm_code) = 5 "
        ss &= " ORDER BY gm_code ASC "
        Dim dt As DataTable = My_SELECT(myCon, ss, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing : Return ""
        Else
            ' Gubun "1" returns only the first code's text. Any other value refills GmComboBox,
            ' starting with the "0000 선택안함" entry, and returns an empty string. An empty result
            ' set returns "" in both cases.
            If Gubun = "1" Then
                res = Mid(Trim(dt.Rows(0)("gm_code") & ""), 2) & " " & Trim(dt.Rows(0)("gm_myung") & "")
            Else
                GmComboBox.Items.Clear()

                GmComboBox.Items.Add("0000 선택안함")
                For Each dr As DataRow In dt.Rows
                    GmComboBox.Items.Add(Mid(Trim(dr("gm_code") & ""), 2) & " " & Trim(dr("gm_myung") & ""))
                Next
            End If

            dt = Nothing

            Return res
        End If

    End Function

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call JojeList()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim printType As Integer = 0
        Select Case sprJoje.ActiveSheet.SheetName
            Case "조제기록"
                ' Yes prints the whole sheet, No prints only the checked rows, and Cancel does
                ' nothing.
                Dim dr As Windows.Forms.DialogResult = Msg("출력하시겠습니까?" & vbCrLf & "모두 출력 ☞ Yes" & vbCrLf & "선택 출력 ☞ No" & vbCrLf & "취소 ☞ Cancel",
                                                           MessageBoxButtons.YesNoCancel)
                If dr = DialogResult.No Then
                    Dim phList As New List(Of PhamRecord)

                    With sprJoje.Sheets(0)
                        For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            If .Cells(i, 0).Value = "True" AndAlso TypeOf .Cells(i, 0).Tag Is PhamRecord Then
                                phList.Add(.Cells(i, 0).Tag)
                            End If
                        Next
                    End With

                    BarShow(sprJoje, "선택 출력 준비 중 입니다.")

                    With sprJoje.Sheets(0)
                        ' Selective printing clears the grid, redraws only the checked records and
                        ' prints them with Selected set, so the footer reads "선택"; JojeList then
                        ' reloads the full list. The checked records must be collected before this
                        ' clear.
                        .RowCount = 0
                        ' Columns 21 to 24 are hidden while printing and shown again afterwards.
                        .Columns(21, 24).Visible = False

                        DataDisplay(sprJoje.Sheets(0), phList)
                        PrintSprJoje(sprJoje, 0, True)
                        BarDispose()
                        .Columns(21, 24).Visible = True
                        Call JojeList()
                    End With

                ElseIf dr = DialogResult.Cancel Then
                    Exit Sub
                Else
                    sprJoje.Sheets(0).Columns(21, 24).Visible = False
                    PrintSprJoje(sprJoje, printType)
                    If printType = 0 Then
                        sprJoje.Sheets(0).Columns(21, 24).Visible = True
                    End If
                    Exit Sub
                End If

            Case "마약향정"
                Dim HeaderLine As String = clsSpreadPrint.TitleFont
                Dim Tfs As String = clsSpreadPrint.HeaderFont
                Dim Header As String = String.Format("/c{0}< 향 정 마 약 관 리 대 장 > /n /n", HeaderLine)
                ' In these print strings, /c, /l and /r align a segment, /n starts a new line and
                ' /p inserts the page number.
                Dim Footer As String = String.Format("/l{0}출력일자: {1}/r#Page:/p /n /n", Tfs, Format(Date.Now, "yyyyMMdd"))
                clsSpreadPrint.SpreadPrint(sprJoje, sprJoje.ActiveSheetIndex, Header, Footer, False)
            Case "재고현황"
                Dim HeaderLine As String = clsSpreadPrint.TitleFont
                Dim Tfs As String = clsSpreadPrint.HeaderFont
                Dim Header As String = String.Format("/c{0}< 재 고 현 황 > /n /n", HeaderLine)
                ' The period values are read as numbers and shaped by 0000-00-00, so 20240105
                ' prints as 2024-01-05.
                Dim Footer As String = String.Format("/l{0}출력일자: {1}/c{2}기간: {3:0000-00-00} ~ {4:0000-00-00}/r#Page:/p /n /n",
                                                     Tfs, Format(Date.Now, "yyyyMMdd"), Tfs, Val(_selectInfo.StartYmd), Val(_selectInfo.EndYmd))
                clsSpreadPrint.SpreadPrint(sprJoje, sprJoje.ActiveSheetIndex, Header, Footer, False)
        End Select
    End Sub

    ''' <summary>
    ''' Shows a message and prints nothing when the sheet has no data. The footer text is placed
    ''' inside the header after the title, with spacer lines between them.
    ''' </summary>
    Public Sub PrintSprJoje(ByVal FpSpread As FarPoint.Win.Spread.FpSpread, ByVal Sheetindex As Integer, Optional ByVal Selected As Boolean = False)
        Dim strHeader As String
        Dim strFooter As String
        Dim symd As String = Format(dtiSymd.Value, "yyyy년 MM월 dd일")
        Dim eymd As String = Format(EndDatePicker.Value, "yyyy년 MM월 dd일")
        ' Builds an empty left-aligned line in font size i to act as vertical spacing: 30 under
        ' the title and 15 under the period line.
        Dim delimiter8 = Function(i As Integer) "/l/fz""" & i & """ /n"
        Dim Query As String = ""
        ' The search basis printed is the text of the first checked of the three options, or empty
        ' if none is checked.
        For Each ctl As DevComponents.DotNetBar.Controls.CheckBoxX In {optBDSearch, optChartSearch, optJojeSearch}
            If ctl.Checked Then
                Query = ctl.Text
                Exit For
            End If
        Next

        If FpSpread.Sheets(Sheetindex).GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then
            Msg("출력할 자료가 없습니다. !!!")
            Exit Sub
        End If

        With FpSpread.Sheets(Sheetindex).PrintInfo
            Try
                strHeader = "/c/fn""돋움""/fz""18""/fb1/fs1/f1약국 조제 기록"
                ' "출력기준" reads "전체" only when sheet 0 is printed without Selected; every other
                ' case reads "선택".
                strFooter = Space(2) & "/l/fn""돋움""/fz""10""/fb1/fu0/fs2/f2 기간: " & symd & " ~ " & eymd &
                                       "/c/fn""돋움""/fz""10""/fb1/fu0/fs2/f2 조회기준: " & Query & "          출력기준: " & IIf(Sheetindex = 0 AndAlso Not Selected, "전체", "선택") &
                                       "/r/fn""돋움""/fz""10""/fb1/fu0/fs2/f2 출력일자: " & Format(Date.Now, "yyyy-MM-dd") &
                                       "          페이지: /p///pc"
                .Header = strHeader & delimiter8(30) & strFooter & delimiter8(15)
                .PrintType = FarPoint.Win.Spread.PrintType.All
                .Centering = FarPoint.Win.Spread.Centering.Horizontal
                .BestFitRows = True
                .ShowColor = True
                .Margin = New FarPoint.Win.Spread.PrintMargin With {.Left = 40, .Right = 40, .Top = 50, .Bottom = 50}
                .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape

                Dim rules = New FarPoint.Win.Spread.SmartPrintRulesCollection()
                rules.Add(New FarPoint.Win.Spread.LandscapeRule(FarPoint.Win.Spread.ResetOption.None))
                ' 배율 100% -> 40%로 /축소 확대않함은 안되면 1로 조정
                rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.Current, 1.0, 0.4, 0.01))
                ' The scale rule lets smart print shrink from 100% down to 40% in 1% steps, and
                ' the landscape rule allows landscape, so the width fits on one page. Setting 1000
                ' pages tall leaves the length practically unlimited.
                .SmartPrintRules = rules

                ' 넓이 1페이지로 맞춤 
                .SmartPrintPagesWide = 1
                .SmartPrintPagesTall = 1000

                .UseSmartPrint = True
                .Preview = True
            Catch
            End Try

            ' Any exception while setting the print options is ignored by the empty Catch, and the
            ' sheet is still printed with whatever settings were applied.
            FpSpread.PrintSheet(Sheetindex)
        End With
        ' Lets pending window messages run after the preview or print call.
        Application.DoEvents()
    End Sub

    Private Sub dti_ButtonCustomClick(sender As Object, e As EventArgs) Handles EndDatePicker.ButtonCustomClick,
                                                                                dtiSymd.ButtonCustomClick
        ' The custom button on either date input resets that input to the current date.
        CType(sender, DevComponents.Editors.DateTimeAdv.DateTimeInput).Value = Date.Now
    End Sub
End Class
