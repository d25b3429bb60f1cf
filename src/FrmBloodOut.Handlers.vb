' Event handlers for the blood-release form: they keep the date picker, the calendar grid and the
' lists in step, load a patient when one is chosen, and guard save, delete and lookup behind the
' user's permission flags. GKey is the shared selected-patient key. SelectedKey fills it from a
' waiting-list row, and save and delete refuse to run while its chart is empty. After a combo
' choice in the release grid, a modal test dialog runs. The shared TestOk flag it leaves behind
' decides whether that row is ticked or its combo is cleared.
Option Strict Off
Option Explicit On

Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.CellOption
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar
Partial Public Class FrmBloodOut
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Moves the form to the yyyyMMdd string Ymd. Val then the "0000-00-00" format turns an 8-digit
    ''' value such as 12345678 into "1234-56-78" for the picker. The calendar grid is then rebuilt
    ''' for that month and the lists are re-read.
    ''' </summary>
    Private Sub UpDown(Ymd As String)
        Dim iDD As String
        Dim iLastDD As String
        iDD = Mid(Ymd, 7, 2)
        iLastDD = NalsuGaesan2(Mid(Ymd, 5, 2), Mid(Ymd, 7, 2))
        dtpTDBDate.Value = Format(Val(Ymd), "0000-00-00")
        Call Makecal(sprCal, dtpTDBDate, Ymd, CalendarDays)
        Call ListRead()

    End Sub


    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Call BloodClear()
    End Sub

    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        ' Only an aDelete flag that trims to "1" allows deletion; any other value, including
        ' blank, shows the permission message and stops.
        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' An empty chart means SelectedKey has not filled GKey with a patient, so there is nothing
        ' to delete.
        If Trim(GKey.Chart) = "" Then
            Msg("삭제할 환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The form is cleared only after the delete call returns, so the deleted patient's data
        ' does not stay on screen.
        Call BloodDelete(GKey)
        Call BloodClear()

    End Sub


    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        ' Same guard as delete, but on the aInsert flag.
        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Trim(GKey.Chart) = "" Then
            Msg("저장할 환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Call BloodSave(GKey)
        Call BloodClear()

    End Sub

    Private Sub dtpTDBDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpTDBDate.ValueChanged
        Dim iYmd As String
        ' Converts the picked date back to the 8-character yyyyMMdd form that UpDown slices and
        ' formats.
        iYmd = Format(dtpTDBDate.Value, "yyyyMMdd")
        Call UpDown(iYmd)
    End Sub

    Private Sub sprBloodList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprBloodList.CellClick
        Dim Pid As String
        ' Row -1 is a header click; column 0 of the list holds the ID passed to BloodInLoad, which
        ' fills sprBloodList1.
        If e.Row = -1 Then Exit Sub
        Pid = Trim(sprBloodList.ActiveSheet.GetText(e.Row, 0))
        If Trim(Pid) = "" Then Exit Sub
        Call BloodInLoad(Pid, sprBloodList1)
    End Sub

    Private Sub sprBloodOut_CellClick(sender As Object, e As CellClickEventArgs) Handles sprBloodOut.CellClick
        If e.Row = -1 Then Exit Sub
        ' Only a right-click on a data row attaches the 혈액출고 context menu; any other button does
        ' nothing.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            MenuBar.SetContextMenuEx(sprBloodOut, 혈액출고)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub sprBloodOut_CellDoubleClick(sender As Object, e As Spread.CellClickEventArgs) Handles sprBloodOut.CellDoubleClick
        If e.Row = -1 Then Exit Sub
        Call BloodOutModify(e.Row)
    End Sub

    Private Sub sprBloodOut_ComboCloseUp(sender As Object, e As Spread.EditorNotifyEventArgs) Handles sprBloodOut.ComboCloseUp
        Dim iVal As String = ""
        Dim jVal As String
        Dim jValue As String
        Dim mForm As FrmBloodTest = New FrmBloodTest

        ' Column 4 of the active row holds the combo text. GetComboValue splits it on "|" into
        ' iVal and jValue, and an empty iVal means no dialog is shown.
        With sprBloodOut.ActiveSheet
            jVal = Trim(.Cells(.ActiveRowIndex, 4).Value)
            jValue = ""
            GetComboValue(jVal, iVal, jValue, "|")
        End With

        If Trim(iVal) <> "" Then
            ' The current time as 14 digits yyyyMMddHHmmss. The Mid calls below take characters
            ' 1-4 for the year, then 2 each from positions 5, 7, 9, 11 and 13 for month, day,
            ' hour, minute and second.
            jVal = Format(Date.Now, "yyyyMMddHHmmss")
            With mForm
                ' Reset before the modal dialog so that a true left over from an earlier run
                ' cannot tick this row.
                TestOk = False
                .lblBloodID.Text = iVal
                .lblRow.Text = e.Row
                .txtOutYy.Text = Mid(jVal, 1, 4)
                .txtOutMm.Text = Mid(jVal, 5, 2)
                .txtOutDd.Text = Mid(jVal, 7, 2)
                .txtOutHh.Text = Mid(jVal, 9, 2)
                .txtOutMin.Text = Mid(jVal, 11, 2)
                .txtOutSs.Text = Mid(jVal, 13, 2)
                ' Gives the dialog a reference back to this form.
                .mForm = Me
                .ShowDialog()
            End With
            ' On success the flag is reset and the column 0 check is set. Otherwise the combo cell
            ' is blanked so the row keeps no unconfirmed choice.
            If TestOk Then
                TestOk = False
                sprBloodOut.ActiveSheet.Cells(e.Row, 0).Value = True
            Else
                sprBloodOut.ActiveSheet.Cells(e.Row, 4).Value = ""
            End If
        End If
        ' Disposed on every path, including when no dialog was shown.
        mForm.Dispose()

    End Sub

    Private Sub sprBloodWait_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprBloodWait.CellDoubleClick
        ' Loading a waiting patient needs the aSelect flag to be "1".
        If Trim(LUsrR.aSelect) <> "1" Then
            Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If e.ColumnHeader = True Then Exit Sub
        If sprBloodWait.Sheets(0).RowCount = 0 Then Exit Sub

        ' The form is cleared before the new key is read, so a failed selection leaves nothing
        ' from the previous patient.
        Call BloodClear()
        If SelectedKey(sprBloodWait, e.Row, GKey) = True Then
            Call DataLoad()
        End If

    End Sub

    ''' <summary>
    ''' Resets sKey, then returns False for an empty sheet or a row with a blank column 0. Otherwise
    ''' it maps columns 0-10 into sKey and strips "-" from birthDay and Ymd and "/" from Byungsil.
    ''' Column 7 equal to "입원" gives Weibgu "1", and any other text gives "2". Jumin is looked up
    ''' from the chart.
    ''' </summary>
    Private Function SelectedKey(sprObj As FarPoint.Win.Spread.FpSpread, Row As Integer, ByRef sKey As modBlood.BoGdKey) As Boolean
        Call BoGKeyClear(sKey)
        With sprObj.ActiveSheet
            If .RowCount = 0 Then
                SelectedKey = False
                Exit Function
            End If
            If Trim(.GetText(Row, 0) & "") = "" Then
                SelectedKey = False
                Exit Function
            End If
            SelectedKey = True
            sKey.Chart = Trim(.GetText(Row, 0))
            sKey.Yuhyung = Trim(.GetText(Row, 1))
            sKey.Suname = Trim(.GetText(Row, 2))
            sKey.Sex = Trim(.GetText(Row, 3))
            sKey.Nai = Trim(.GetText(Row, 4))
            sKey.birthDay = Replace(Trim(.GetText(Row, 5)), "-", "")
            sKey.Byungsil = Replace(Trim(.GetText(Row, 6)), "/", "")
            If Trim(.GetText(Row, 7)) = "입원" Then
                sKey.Weibgu = "1"
            Else
                sKey.Weibgu = "2"
            End If
            sKey.Jinchal = Trim(.GetText(Row, 8))
            sKey.Saup = Trim(.GetText(Row, 9))
            sKey.Ymd = Replace(Trim(.GetText(Row, 10)), "-", "")
            sKey.Jumin = wjJuminSeek(sKey.Chart, "")
        End With
    End Function

    Private Sub sprCal_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCal.CellDoubleClick
        Dim i As Integer
        Dim iVal As String
        '-----------------------------------------------------------------
        If eventArgs.Row < 0 Then Exit Sub
        '-----------------------------------------------------------------
        Select Case eventArgs.Column
            Case 0, 1
                i = 1
            Case 2, 3
                i = 3
            Case 4, 5
                i = 5
            Case 6, 7
                i = 7
            Case 8, 9
                i = 9
            Case 10, 11
                i = 11
            Case 12, 13
                i = 13
        End Select
        '-----------------------------------------------------------------
        If sprCal.ActiveSheet.GetText(eventArgs.Row, i) = "" Then Exit Sub

        iVal = sprCal.ActiveSheet.GetText(eventArgs.Row, i)
        With sprCal
            If Trim(iVal) = "" Then Exit Sub
            ' Pads the day to two digits and joins it to the picker's yyyyMM. A day of "7" becomes
            ' "07" at the end of the new Ymd.
            iVal = Format(Val(iVal), "00")
            GKey.Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
            GKey.Ymd = Strings.Left(GKey.Ymd, 6) & iVal
            dtpTDBDate.Value = Format(Val(GKey.Ymd), "0000-00-00")
            ListRead()
            DataLoad()
        End With

    End Sub

    Private Sub sTabBloodOut_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles sTabBloodOut.SelectedTabChanged
        ' Reloading on tab change happens only while BloodChk is true.
        If BloodChk = True Then
            Call BloodClear()
            Call ListRead()
        End If

    End Sub


    Private Sub stiBloodBase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stiBloodBase.Click
        Dim mForm As FrmBloodBase = New FrmBloodBase()
        mForm.Left = 0
        mForm.Top = 0
        mForm.ShowDialog()
    End Sub

    Private Sub stiBloodIn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stiBloodIn.Click
        Dim mForm As FrmBloodIn = New FrmBloodIn()

        ' FormActing blocks a second open instance, which is then shown modeless at the top-left
        ' corner.
        If FormActing("FrmBloodIn") = True Then
            Msg("혈액입고가 이미 사용중입니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        mForm.Left = 0
        mForm.Top = 0
        mForm.Show()

    End Sub


    Private Sub stiBloodWorkList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stiBloodWorkList.Click
        Dim mForm As FrmBloodWorkList = New FrmBloodWorkList()
        ' Same single-instance check, but this form is shown modally.
        If FormActing("FrmBloodWorkList") = True Then
            Msg("혈액입출고대장이 이미 사용중입니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        mForm.Left = 0
        mForm.Top = 0
        mForm.ShowDialog()
    End Sub

    Private Sub stiDemon_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stiDemon.Click
        Try
            Dim EXEcuteFileName As String = "쪽지"
            ' Starts prjLoading.exe from BasePath with the name as its argument; a launch error is
            ' shown in a message box.
            Shell(BasePath & "\prjLoading.exe " & EXEcuteFileName, vbNormalFocus)
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try

    End Sub

    Private Sub 선택취소_Click(sender As Object, e As EventArgs) Handles 선택취소.Click
        ' Passes "0" to SpreadCheck; the select-all item passes "1".
        Call SpreadCheck("0")
    End Sub

    Private Sub 전체선택_Click(sender As Object, e As EventArgs) Handles 전체선택.Click
        Call SpreadCheck("1")
    End Sub

    Private Sub 혈액출고수정_Click(sender As Object, e As EventArgs) Handles 혈액출고수정.Click
        ' Does the same as a double-click on a row, but acts on the sheet's active row.
        Call BloodOutModify(sprBloodOut.ActiveSheet.ActiveRowIndex)

    End Sub

    Private Sub 혈액출고취소_Click(sender As Object, e As EventArgs) Handles 혈액출고취소.Click
        ' Cancels the release for the active row, passing False as the second argument.
        Call BloodOutCancel(sprBloodOut.ActiveSheet.ActiveRowIndex, False)

    End Sub
End Class
