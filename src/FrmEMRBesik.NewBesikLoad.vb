' Loads one meal's diet list for a date from besiklist into the active food sheet, styles each
' row, then rebuilds the summary rows and the sprFoodAll sheet. newBesikLoad builds and runs the
' query, writes one row per record and stores the whole record in column 0's Tag.
' GetBlListFromSpread reads those tags back, so both display routines depend on newBesikLoad
' having filled the sheet first. The totals are written below the last data row of the active
' sheet, while the food summary fully replaces sprFoodAll's rows.
Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' tTab picks the meal column prefix: 0 gives "b", 1 "l", 2 "d", 3 "k". It must stay within 0
    ''' to 3 because the loop indexes a four-element array with it. Ymd is compared as a string to
    ''' bl_ymd and to the date returned by ibwonSeek.
    ''' </summary>
    Private Sub newBesikLoad(tTab As Integer, Ymd As String)
        Dim Sql As String = ""
        Dim dt As DataTable = Nothing
        ' Row band color; it starts pale green and flips each time the seven-character bscode
        ' prefix changes.
        Dim buseColor As Color = Color.FromArgb(222, 253, 206)
        Dim SelectedBS = WardComboBox.SelectedValue
        Dim x As Integer, preBs As String = ""
        Dim a As 영양실.Model.blRecord

        Dim dr As DataRow
        Dim preBD_fpCellStr As String = ""
        Dim MyCell As New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(CType(6, ComplexBorderSideStyle)), New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None), False, False) '한줄선 
        Dim sheetIndex = sprFood.ActiveSheetIndex
        Dim JsonClass As New BesikCodeData.Display(Ymd)

        Dim Gubun = "b"

        Select Case tTab
            Case 1
                Gubun = "l"
            Case 2
                Gubun = "d"
            Case 3
                Gubun = "k"
        End Select

        ' The sheet is cleared before the query, so a failed or empty query leaves no rows from
        ' the previous load.
        _besikController.ClearSpreadSheet()

        Try
            Dim safeYmd = MySqlHelper.EscapeString(Ymd & "")
            ' bscode and Jinchal each come from the latest bsh row for the chart dated on or
            ' before the list date, with bsh_ibymd also not after it.
            Sql = $" 
SELECT *, 
    (SELECT bsh_bscode FROM bsh 
     WHERE bsh_chart = bl_chart 
     AND bsh_ymd <= bl_ymd 
     AND bsh_ibymd <= bl_ymd 
     ORDER BY bsh_ymd DESC LIMIT 1) bscode,
    (SELECT bsh_jinchal FROM bsh 
     WHERE bsh_chart = bl_chart 
     AND bsh_ymd <= bl_ymd 
     AND bsh_ibymd <= bl_ymd 
     ORDER BY bsh_ymd DESC LIMIT 1) Jinchal
FROM  besiklist 
WHERE bl_ymd = '{safeYmd}' 
AND ( bl_{Gubun}_gubun <> '' OR bl_{Gubun}_bgubun <> '' ) 
AND bl_{Gubun}_cancel <> '1' "

            If _besikController.SikiGubun <> "" Then
                ' SikiGubun "07" filters on the bgubun column and any other value filters on
                ' gubun. The match is a prefix LIKE, so "07" also matches "0701".
                Dim gubunCol = If(_besikController.SikiGubun = "07", "b", "")
                Dim fGubunCol = $"bl_{Gubun}_{gubunCol}gubun"
                Sql &= $"
AND {fGubunCol} LIKE '{MySqlHelper.EscapeString(_besikController.SikiGubun & "")}%' "
            End If

            ' On sheet index 1, rows already checked (chk = '1') are left out.
            If sheetIndex = 1 Then
                Sql &= $" AND bl_{Gubun}_chk <> '1' "
            End If

            If cchkSiki.SelectedArr.Length > 0 Then
                Sql &= $" AND bl_{Gubun}_name IN ('{Join(cchkSiki.SelectedArr.Select(Function(v) MySqlHelper.EscapeString(v & "")).ToArray(), "','")}') "
            End If

            If SelectedBS IsNot Nothing AndAlso SelectedBS.Count > 0 Then
                ' HAVING is used because bscode is a select-list alias. Only the first three
                ' characters of bscode are compared against the selected ward values.
                Sql &= $" HAVING LEFT(bscode, 3) IN ('{Join(SelectedBS.Select(Function(v) MySqlHelper.EscapeString(v & "")).ToArray(), "','")}') "
            End If

            Sql &= " ORDER BY bscode, bl_chart"

            dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql & vbCrLf & ex.ToString(), True)
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Exit Sub
        End Try

        ' With no rows, the sheet is not refilled; the totals and food summary are redrawn empty.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Display_NewBesikTotal()
            Display_NewFoodAll()
            Exit Sub
        End If

        ' p answers, per chart, date and saup, whether the record is complete; it is used to lock
        ' rows in the loop.
        Dim p As New cspModCommon.PStatusData.Complete(eUsrR, Ymd)
        Dim changedBshChart = GetListChart_bsh(Ymd)

        Dim sheet As Spread.SheetView = sprFood.Sheets(sheetIndex)
        With sheet
            ' The row count is set once from the result, and x walks those rows in query order
            ' (bscode, then chart).
            .RowCount = dt.Rows.Count

            For Each dr In dt.Rows
                a.Auto = dr("bl_auto")            '레코드포인트
                a.Saup = Trim(dr("bl_saup") & "")
                a.Chart = Trim(dr("bl_chart") & "")
                a.BsCode = Trim(dr("bscode") & "")
                a.Jinchal = jinchalMyungSeek(Trim(dr("Jinchal") & ""), Ymd, "")
                a.Suname = Trim(dr("bl_suname") & "")
                a.Sex = Trim(dr("bl_sex") & "")
                a.Nai = Trim(dr("bl_nai") & "")

                Dim bConfirm = ibwonSeek(a.Chart, Ymd, preBD_fpCellStr)
                ' Yields the same prefix as Gubun for tTab 0 to 3.
                Dim dbHead = {"b", "l", "d", "k"}(tTab)

                a.Chk = Trim(dr($"bl_{dbHead}_chk") & "")
                a.Gubun = Trim(dr($"bl_{dbHead}_gubun") & "")
                a.Name = Trim(dr($"bl_{dbHead}_name") & "")
                a.bGubun = Trim(dr($"bl_{dbHead}_bgubun") & "")
                a.bName = Trim(dr($"bl_{dbHead}_bname") & "")
                a.Calory = Trim(dr($"bl_{dbHead}_calory") & "")
                a.User = Trim(dr($"bl_{dbHead}_user") & "")
                a.uDate = Trim(dr($"bl_{dbHead}_date") & "")
                a.Memo = Trim(dr($"bl_{dbHead}_memo") & "")
                a.prevChk = Trim(dr($"bl_{dbHead}_Chk") & "")

                ' Per-meal flags live in numbered etc columns. For tTab 2, the changed flag is the
                ' first character of bl_etc3 and the previous diet is bl_etc7.
                a.Changed = Strings.Left(Trim(dr($"bl_etc{tTab + 1}") & ""), 1)
                a.prevChange = Trim(dr($"bl_etc{tTab + 5}") & "")

                ' When the first seven characters of bscode change, the band color toggles and a
                ' line border marks the new group. With a blank first bscode no toggle happens, so
                ' that group keeps the starting green.
                If Trim(preBs) <> Strings.Left(a.BsCode, 7) Then
                    buseColor = IIf(buseColor = Color.FromArgb(255, 255, 255), Color.FromArgb(222, 253, 206), Color.FromArgb(255, 255, 255))
                    .Cells(x, 0, x, .ColumnCount - 1).Border = MyCell
                    preBs = Strings.Left(a.BsCode, 7)
                End If

                ' GetBlListFromSpread later rebuilds the record list from this tag, so the totals
                ' and the food summary reflect exactly what was loaded here.
                .Cells(x, 0).Tag = a  '-- 태그에 레코드전체 저장
                If Trim(a.Chk) = "1" Then
                    .Cells(x, 0).Value = True
                End If
                CellX(sheet, x, "병실").Value = ""

                ' Val turns the code into a number, which is then shown in groups. For example,
                ' "123456789" displays as "123/4567/89", and shorter codes get leading zeros.
                If Trim(a.BsCode) <> "" Then .Cells(x, 1).Value = Format(Val(a.BsCode), "000/0000/00")
                CellX(sheet, x, "차트번호").Value = a.Chart
                CellX(sheet, x, "수진자").Value = a.Suname
                CellX(sheet, x, "성").Value = a.Sex
                CellX(sheet, x, "나이").Value = a.Nai
                CellX(sheet, x, "식이").Value = a.Name
                CellX(sheet, x, "보호자").Value = a.bName
                CellX(sheet, x, "칼로리").Value = a.Calory
                CellX(sheet, x, "참고사항").Value = a.Memo
                CellX(sheet, x, "주치의").Value = a.Jinchal
                CellX(sheet, x, "사").Value = a.Saup
                CellX(sheet, x, "UserName").Value = a.User
                CellX(sheet, x, "blAuto").Value = a.Auto
                CellX(sheet, x, "변경").Value = a.Changed
                CellX(sheet, x, "이전식이").Value = a.prevChange '2020-10-26
                CellX(sheet, x, "이전Chk").Value = a.prevChk '2024-11-01
                '-1
                .Cells(x, 0, x, .ColumnCount - 1).BackColor = buseColor
                ' A changed flag of "1" or "2" makes the whole row purple and bold.
                If Trim(a.Changed) = "1" Or Trim(a.Changed) = "2" Then
                    .Cells(x, 0, x, .ColumnCount - 1).ForeColor = Color.FromArgb(128, 0, 128)
                    .Cells(x, 0, x, .ColumnCount - 1).Font = New Font(sprFood.Font, FontStyle.Bold)

                End If
                ' Only the first matching case colors columns 1 to 6. First comes admission on
                ' this date, colored by whether it_etc10 is "2". Next is a match with
                ' preBD_fpCellStr as it stands after ibwonSeek, and last is an empty admission
                ' date.
                If Trim(Ymd) = Trim(bConfirm) Then
                    Dim etc10 = ItData.GetModel("it_etc10", $"AND it_chart = '{MySqlHelper.EscapeString(a.Chart & "")}' AND it_ibymd = '{MySqlHelper.EscapeString(bConfirm & "")}'").etc10
                    If etc10 = "2" Then
                        .Cells(x, 1, x, 6).BackColor = ClickColor.YuhyungChange
                    Else
                        .Cells(x, 1, x, 6).BackColor = ClickColor.IbwonPatient
                    End If
                ElseIf Trim(Ymd) = Trim(preBD_fpCellStr) Then
                    .Cells(x, 1, x, 6).BackColor = ClickColor.TewonPatient
                ElseIf Trim(bConfirm) = "" Then '--입원되지않은 날자
                    ' For an unchecked row, the checkbox is replaced by a locked empty text cell,
                    ' so the row can't be checked.
                    If .Cells(x, 0).Value = False Then
                        .Cells(x, 0).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                        .Cells(x, 0).Locked = True
                        .Cells(x, 0).Value = ""
                    End If
                    .Cells(x, 1, x, 6).BackColor = Color.Pink
                End If

                ' changedBshChart is fetched once before the loop, so GetStr_bshChanged runs only
                ' for charts in that list. A non-empty result goes into the 병실 cell's Tag and
                ' turns that cell hot pink and bold.
                If changedBshChart.Contains(a.Chart) Then
                    Dim bshChanged = GetStr_bshChanged(a.Chart, Ymd, bConfirm)
                    If bshChanged <> "" Then
                        CellX(sheet, x, "병실").Tag = bshChanged
                        CellX(sheet, x, "병실").ForeColor = Color.HotPink
                        CellX(sheet, x, "병실").Font = New Font(sprFood.Font, FontStyle.Bold)
                    End If
                End If

                '-2 전체 마스터에서 작성완료 도건 락
                If p.IsComplete(a.Chart, Ymd, a.Saup) Then
                    With .Cells(x, 0, x, .ColumnCount - 1)
                        .Locked = True
                        .ForeColor = Color.DarkRed
                    End With
                End If

                ' The diet and guardian cells are colored from their gubun codes, using the
                ' JsonClass built for Ymd.
                BesikCodeData.Display.SetCellBackColor(JsonClass, .Cells(x, .Columns("식이").Index), a.Gubun)
                BesikCodeData.Display.SetCellBackColor(JsonClass, .Cells(x, .Columns("보호자").Index), a.bGubun)

                .Rows.Get(x).Height = 25 '행높이 조정
                x += 1
            Next
        End With

        Display_NewBesikTotal()
        Display_NewFoodAll()
    End Sub

    ''' <summary>
    ''' Rows whose column-0 record has Auto 0 are skipped, so only rows that carry a loaded record
    ''' are counted.
    ''' </summary>
    Private Function GetBlListFromSpread() As List(Of 영양실.Model.blRecord)
        Dim sheet As Spread.SheetView = sprFood.ActiveSheet

        Dim result As New List(Of 영양실.Model.blRecord)

        For i = 0 To sheet.RowCount - 1
            Dim bl As 영양실.Model.blRecord = CType(sheet.Cells(i, 0).Tag, 영양실.Model.blRecord)
            If bl.Auto <> 0 Then
                result.Add(bl)
            End If
        Next
        Return result
    End Function

    Private Sub Display_NewBesikTotal()
        Dim ss As New SpreadRowClosure(Nothing)
        ss.Owner = Me
        ss.Sheet = sprFood.ActiveSheet
        Dim blList = GetBlListFromSpread()
        If blList.Count = 0 Then Return

        ' Groups are ordered by code. Each group's label is its first record's Name (or bName) and
        ' its count is the number of records in it. For example, three records with Gubun "A1" and
        ' two with "B2" give two item lines, with counts 3 and 2.
        Dim mgroup = (From s In blList
                      Where s.Gubun <> ""
                      Order By s.Gubun
                      Group By s.Gubun Into Group).ToList()
        Dim bgroup = (From s In blList
                      Where s.bGubun <> ""
                      Order By s.bGubun
                      Group By s.bGubun Into Group).ToList()

        ' Writing starts from the last row that holds data, so the summary sits below the patient
        ' rows.
        ss.Row = ss.Sheet.GetLastNonEmptyRow(Spread.NonEmptyItemFlag.Data)

        Dim clear As Action = AddressOf ss.ApplyBorder
        ss.BeforeRow = AddressOf ss.AddTotalRow
        ss.WriteRow = AddressOf ss.WriteRowCells
        Dim newSection As Action = AddressOf ss.WriteSubtotal
        Dim complete As Action = AddressOf ss.WriteGrandTotal
        Dim itemDisplay As Action(Of String, String, Integer) = AddressOf ss.WriteItem

        clear.Invoke()

        ' Each section gets a subtotal only if it has at least one group, while the grand total is
        ' written whenever the list is non-empty.
        If mgroup.Count > 0 Then
            For Each row In mgroup
                itemDisplay.Invoke("식이", row.Group(0).Name, row.Group.Count)
            Next
            newSection.Invoke()
        End If
        If bgroup.Count > 0 Then
            For Each row In bgroup
                itemDisplay.Invoke("보호자", row.Group(0).bName, row.Group.Count)
            Next
            newSection.Invoke()
        End If
        complete.Invoke()
    End Sub

    Private Sub Display_NewFoodAll()
        Dim sheet As Spread.SheetView = sprFoodAll.ActiveSheet
        ' Rows are cleared before the empty check, so an empty list leaves sprFoodAll blank.
        sheet.RowCount = 0

        Dim blList = GetBlListFromSpread()
        If blList.Count = 0 Then Return

        Dim ss As New FoodAllDisplay(sheet)

        ss.SetSpreadDisplay(blList)
    End Sub

End Class
