' Fills edit controls from a double-clicked grid row, keeps one of five grid sheets visible to
' match the selected tab, and moves focus through each tab's fields when Enter is pressed. The tab
' handler does nothing until PtBaseChk is True. It then shows the sheet whose index equals the tab
' index and calls ListLoad. The double-click handler branches on the active sheet index, so it
' relies on that sheet-to-tab pairing to put a row's values into the controls of the tab being
' viewed. Checkbox cells become "1"/"0" flags before they set Checked, and code columns are joined
' with baseNameSeek lookups to form "code name" combo text.
Partial Public Class FrmPtBase
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprBase_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBase.CellDoubleClick
        Dim sh As FarPoint.Win.Spread.SheetView
        Dim FnGCode As String, FnBig1 As String, FnBig2 As String, baseCode As String
        Dim FnBCol1 As String, FnBCol2 As String, endTime As String, startTime As String
        Dim FnActingDr As String
        Dim FnCaBig1 As String, FnCaBig2 As String
        Dim FnCaBig As String, colorOle As String
        Dim FnPano As String
        ' A row index of -1 is not a data row, so there is nothing to copy into the controls.
        If e.Row = -1 Then Exit Sub
        sh = sprBase.ActiveSheet
        '환자기초
        Select Case sprBase.ActiveSheetIndex
            Case 0
                FnGCode = Trim(sh.GetText(e.Row, 0))
                ' A blank key column ends the handler before any control is touched, so
                ' double-clicking an empty row leaves the current form values in place.
                If Trim(FnGCode) = "" Then Exit Sub
                FnBig1 = Trim(sh.GetText(e.Row, 1))
                ' Only a cell value equal to True gives "1". An unchecked or empty checkbox cell
                ' gives "0", which leaves the matching checkbox unticked.
                If sh.Cells(e.Row, 2).Value = True Then FnBCol1 = "1" Else FnBCol1 = "0"
                If sh.Cells(e.Row, 3).Value = True Then FnBCol2 = "1" Else FnBCol2 = "0"
                txtClass.Text = FnGCode
                txtClassName.Text = FnBig1
                If Trim(FnBCol1) = "1" Then chkClassEnable.Checked = True Else chkClassEnable.Checked = False
                If Trim(FnBCol2) = "1" Then chkNotSchedule.Checked = True Else chkNotSchedule.Checked = False
                '환자분류
            Case 1
                FnGCode = Trim(sh.GetText(e.Row, 0))
                If Trim(FnGCode) = "" Then Exit Sub
                FnBig1 = Trim(sh.GetText(e.Row, 1))
                If sh.Cells(e.Row, 2).Value = True Then FnBCol1 = "1" Else FnBCol1 = "0"
                If sh.Cells(e.Row, 3).Value = True Then FnBCol2 = "1" Else FnBCol2 = "0"
                If sh.Cells(e.Row, 4).Value = True Then FnCaBig1 = "1" Else FnCaBig1 = "0"
                If sh.Cells(e.Row, 5).Value = True Then FnCaBig2 = "1" Else FnCaBig2 = "0"
                If sh.Cells(e.Row, 6).Value = True Then FnCaBig = "1" Else FnCaBig = "0"
                FnActingDr = Trim(sh.GetText(e.Row, 7))
                If sh.Cells(e.Row, 8).Value = True Then FnPano = "1" Else FnPano = "0"

                txtClass1.Text = FnGCode
                txtClassName1.Text = FnBig1
                If Trim(FnBCol1) = "1" Then chkClassEnable1.Checked = True Else chkClassEnable1.Checked = False
                If Trim(FnBCol2) = "1" Then chkNotDuplicate.Checked = True Else chkNotDuplicate.Checked = False
                If Trim(FnCaBig1) = "1" Then chkNotDuplicate1.Checked = True Else chkNotDuplicate1.Checked = False
                If Trim(FnCaBig2) = "1" Then chkNotDuplicate2.Checked = True Else chkNotDuplicate2.Checked = False
                If Trim(FnCaBig) = "1" Then chkNotDuplicate3.Checked = True Else chkNotDuplicate3.Checked = False
                If Trim(FnPano) = "1" Then chkBatch.Checked = True Else chkBatch.Checked = False

                ' The combo text is the code padded by LSet to 10 characters, a space, then the
                ' looked-up name. For example, "A1" becomes "A1" plus eight spaces, a space and
                ' the name. A blank column 7 leaves the combo's previous text unchanged.
                If Trim(FnActingDr) <> "" Then cmbExBase.Text = LSet(FnActingDr, 10) & " " & baseNameSeek(1, Trim(FnActingDr))
                '병실(인실)
            Case 2
                ' On this sheet the key is read from column 4, because columns 0 and 1 hold the
                ' start and end times.
                FnGCode = Trim(sh.GetText(e.Row, 4))
                If Trim(FnGCode) = "" Then Exit Sub

                startTime = Trim(sh.GetText(e.Row, 0))
                endTime = Trim(sh.GetText(e.Row, 1))
                FnBig1 = Trim(sh.GetText(e.Row, 2))
                If sh.Cells(e.Row, 3).Value = True Then FnBCol1 = "1" Else FnBCol1 = "0"

                ' Only the time of day is taken from the cell and joined to today's date. For
                ' example, a cell of "09:30" sets the picker to today's date at 09:30. Text that
                ' is not a date leaves the picker unchanged.
                If IsDate(startTime) Then dtiStime.Value = Format(System.DateTime.Now, "yyyy-MM-dd") & " " & Format(CDate(startTime), "HH:mm")
                If IsDate(endTime) Then dtiEtime.Value = Format(System.DateTime.Now, "yyyy-MM-dd") & " " & Format(CDate(endTime), "HH:mm")

                txtBigo.Text = FnBig1
                If Trim(FnBCol1) = "1" Then chkClassEnable2.Checked = True Else chkClassEnable2.Checked = False

                FnActingDr = FnGCode
                cmbBase2.Text = LSet(FnActingDr, 10) & " " & baseNameSeek("0", FnGCode)
                '날짜연산
            Case 3
                FnGCode = Trim(sh.GetText(e.Row, 0))
                If Trim(FnGCode) = "" Then Exit Sub

                FnBig2 = Trim(sh.GetText(e.Row, 1))
                ' Strings.Left cuts the cells to 2 and 10 characters, so longer cell text is
                ' shortened to the code widths used in the combo text below.
                FnActingDr = Strings.Left(sh.GetText(e.Row, 2), 2)
                baseCode = Strings.Left(sh.GetText(e.Row, 3), 10)
                colorOle = Trim(sh.GetText(e.Row, 5))

                ' Unlike the other combos, this one puts the name first, padded to 20 characters,
                ' with the code after it.
                cmbOperator.Text = LSet(FnBig2, 20) & " " & FnGCode
                ' Column 5 holds an OLE color value, which is turned into a Color for the picker.
                clpColor.SelectedColor = ColorTranslator.FromOle(colorOle)
                cmbCenter.Text = Strings.Left(FnActingDr, 2) & " " & baseNameSeek("4", Trim(FnActingDr))
                cmbBase3.Text = Strings.Left(baseCode, 10) & " " & baseNameSeek("0", Trim(baseCode))
                '진료시간
            Case 4
                FnGCode = Trim(sh.GetText(e.Row, 0))
                If Trim(FnGCode) = "" Then Exit Sub
                FnBig1 = Trim(sh.GetText(e.Row, 1))
                txtClass4.Text = FnGCode
                txtClassName4.Text = FnBig1

        End Select
        sh = Nothing
    End Sub

    Private Sub tabBase_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabBase.SelectedTabChanged
        ' While PtBaseChk is False, the sheets keep their current visibility and ListLoad is not
        ' called.
        If PtBaseChk = False Then Exit Sub
        Select Case tabBase.SelectedTabIndex
            Case 0
                ' Each case shows only the sheet with the same index as the tab. A tab index
                ' outside 0–4 changes no visibility, but ListLoad still runs.
                With sprBase
                    .Sheets(0).Visible = True
                    .Sheets(1).Visible = False
                    .Sheets(2).Visible = False
                    .Sheets(3).Visible = False
                    .Sheets(4).Visible = False
                End With
            Case 1
                With sprBase
                    .Sheets(0).Visible = False
                    .Sheets(1).Visible = True
                    .Sheets(2).Visible = False
                    .Sheets(3).Visible = False
                    .Sheets(4).Visible = False
                End With
            Case 2
                With sprBase
                    .Sheets(0).Visible = False
                    .Sheets(1).Visible = False
                    .Sheets(2).Visible = True
                    .Sheets(3).Visible = False
                    .Sheets(4).Visible = False
                End With
            Case 3
                With sprBase
                    .Sheets(0).Visible = False
                    .Sheets(1).Visible = False
                    .Sheets(2).Visible = False
                    .Sheets(3).Visible = True
                    .Sheets(4).Visible = False
                End With
            Case 4
                With sprBase
                    .Sheets(0).Visible = False
                    .Sheets(1).Visible = False
                    .Sheets(2).Visible = False
                    .Sheets(3).Visible = False
                    .Sheets(4).Visible = True
                End With

        End Select
        ' ListLoad runs after the visibility switch, so it runs with the newly chosen sheet in
        ' view.
        ListLoad()
    End Sub
    ''' <summary>
    ''' One handler serves fifteen controls across the tabs. Keys other than Enter are ignored.
    ''' </summary>
    Private Sub txtClass_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClass.KeyDown, txtClass1.KeyDown, txtClass4.KeyDown,
        txtClassName.KeyDown, txtClassName1.KeyDown, txtClassName4.KeyDown, cmbCenter.KeyDown, cmbOperator.KeyDown, cmbBase1.KeyDown,
        cmbBase2.KeyDown, cmbBase3.KeyDown, cmbExBase.KeyDown, txtBigo.KeyDown, dtiStime.KeyDown, dtiEtime.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The sender is matched by control name through late binding. A control with no case
            ' here, such as cmbBase3, keeps focus when Enter is pressed.
            Select Case sender.Name
                Case txtClass.Name : txtClassName.Focus()
                Case cmbBase1.Name : txtClass1.Focus()
                Case txtClass1.Name : txtClassName1.Focus()
                Case txtClassName1.Name : cmbExBase.Focus()
                Case cmbBase2.Name : dtiStime.Focus()
                Case dtiStime.Name
                    dtiEtime.Focus()
                Case dtiEtime.Name
                    txtBigo.Focus()
                Case cmbOperator.Name
                    cmbCenter.Focus()
                Case txtClass4.Name
                    txtClassName4.Focus()
                ' These are the last entry fields on their tabs, so Enter moves focus to the save
                ' button.
                Case txtClassName.Name, cmbExBase.Name, txtBigo.Name, cmbCenter.Name, txtClassName4.Name
                    cmdSave.Focus()
            End Select
        End If
    End Sub

End Class
