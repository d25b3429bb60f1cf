' Handles the events of a form that records blood units received, in four groups. Lookup combo
' boxes are filled from the bloodbase table (index letters A to D) and from member rows with
' user_bu '03'. Digit keys pressed in the blood type, ABO/Rh and blood ID boxes build up the
' form-level BarCode string; Enter passes a prefix or the whole string to a lookup and clears it.
' Split date and time boxes select their text on focus, undo non-numeric input with a backspace,
' and range-check on Leave by putting focus back. Save and delete first check the user's
' permission flags, and clicks on the two grids load a list or a single unit.
Option Explicit On

Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModels.MainModel
Imports ConvenientLib
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports System.Net.Mail
Imports CefSharp
Imports Newtonsoft.Json
Imports System.Security.Cryptography.X509Certificates
Imports cspRefInterface.RefModArguments
Imports FarPoint.Win.Spread.Model
Imports System.Data.SqlClient

Partial Public Class FrmBloodIn
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills the lookup combos from bloodbase, one query per index letter. Any exception is logged
    ''' with ErrLog2, and every combo after the failing query is left as it was, because each one is
    ''' cleared only just before its own query.
    ''' </summary>
    Private Sub ComboSet()

        Dim Rs As DataTable = Nothing
        Dim Sql As String = ""

        ' A blank first item lets the user leave the field unselected. Items here read "code |
        ' name", so readers of the selection must split on " | ".
        cmbBloodType.Items.Clear()        '혈액형 
        cmbBloodType.Items.Add("")

        Try
            Sql = " SELECT bb_code, bb_myung FROM bloodbase "
            Sql += " WHERE bb_index = 'A' "
            Rs = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
            If Rs.Rows.Count > 0 Then
                For Each Row As DataRow In Rs.Rows
                    cmbBloodType.Items.Add(Trim(Row("bb_code") & "") & " | " & Trim(Row("bb_myung") & ""))
                Next
            End If
            Rs = Nothing

            ' Unit and danwi items hold the code alone, without the name.
            cmbUnit.Items.Clear()        '혈액형 - Unit
            cmbUnit.Items.Add("")

            Sql = " SELECT bb_code, bb_myung FROM bloodbase "
            Sql += " WHERE bb_index = 'B' "
            Rs = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
            If Rs.Rows.Count > 0 Then
                For Each Row As DataRow In Rs.Rows
                    cmbUnit.Items.Add(Trim(Row("bb_code") & ""))
                Next
            End If
            Rs = Nothing

            cmbDanwi.Items.Clear()        '혈액형 - 단위 
            cmbDanwi.Items.Add("")

            Sql = " SELECT bb_code, bb_myung FROM bloodbase "
            Sql += " WHERE bb_index = 'C' "
            Rs = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
            If Rs.Rows.Count > 0 Then
                For Each Row As DataRow In Rs.Rows
                    cmbDanwi.Items.Add(Trim(Row("bb_code") & ""))
                Next
            End If
            Rs = Nothing

            ' Unlike the combos above, this one gets no blank first item, so its list holds only
            ' codes.
            cmbABORhTyping.Items.Clear()        '혈액형 - Type
            Sql = " SELECT bb_code, bb_myung FROM bloodbase "
            Sql += " WHERE bb_index = 'D' "
            Rs = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
            If Rs.Rows.Count > 0 Then
                For Each Row As DataRow In Rs.Rows
                    cmbABORhTyping.Items.Add(Trim(Row("bb_code") & ""))
                Next
            End If
            Rs = Nothing
            ' The disuse choices are fixed, and each starts with its code character: "0 " for not
            ' disused and "1 폐기" for disused.
            cmbDisused.Items.Clear()
            cmbDisused.Items.Add("0 ")
            cmbDisused.Items.Add("1 폐기")
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try

    End Sub
    ''' <summary>
    ''' Fills the tester, outer and disuser combos from the same user query. On a query error it
    ''' logs the SQL text rather than the message and exits, leaving all three combos empty because
    ''' they were cleared before the Try.
    ''' </summary>
    Private Sub ComboUser()

        Dim Sql As String = ""
        Dim Rs As DataTable = Nothing

        cmbTester.Items.Clear()
        cmbOuter.Items.Clear()        '혈액형 - User
        cmbDisuser.Items.Clear()
        Try
            Sql = " SELECT user_name FROM member "
            Sql += " WHERE user_bu = '03' "
            Sql += " ORDER BY user_name ASC "
            Rs = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try

        ' The three combos receive the same names in the same order, so one index means the same
        ' user in each.
        If Rs.Rows.Count > 0 Then
            For Each Row As DataRow In Rs.Rows
                cmbTester.Items.Add(Trim(Row("user_name") & ""))
                cmbOuter.Items.Add(Trim(Row("user_name") & ""))
                cmbDisuser.Items.Add(Trim(Row("user_name") & ""))
            Next
        End If
        Rs = Nothing

    End Sub
    ''' <summary>
    ''' Selecting the whole text on focus makes the next keystrokes replace the value instead of
    ''' appending to it. The other GotFocus handlers do the same.
    ''' </summary>
    Private Sub cmbABORhTyping_GotFocus(sender As Object, e As EventArgs) Handles cmbABORhTyping.GotFocus
        cmbABORhTyping.SelectionStart = 0
        cmbABORhTyping.SelectionLength = Len(cmbABORhTyping.Text)
    End Sub
    ''' <summary>
    ''' Collects a barcode one key at a time in the shared BarCode field. Chr(e.KeyCode) is a digit
    ''' only for the top-row keys 0 to 9, whose key codes are 48 to 57. Numpad key codes (96 to 105)
    ''' map to non-digit characters and are ignored.
    ''' </summary>
    Private Sub cmbABORhTyping_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbABORhTyping.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Trim(BarCode) = "" Then
            Else
                ' Only the first two collected digits are looked up as the ABO type. For example,
                ' "0412" calls ABOTypeSeek("04").
                Dim FCode As String = Strings.Left(BarCode, 2)
                ABOTypeSeek(FCode)
            End If
            ' BarCode is cleared on every Enter, even an empty one, so each scan starts fresh.
            BarCode = ""
        Else
            If IsNumeric(Chr(e.KeyCode)) Then
                BarCode = BarCode & Chr(e.KeyCode)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works like the ABO/Rh handler but passes the first five digits. For example, "1234567" calls
    ''' BloodTypeSeek("12345"), and a shorter string is passed whole.
    ''' </summary>
    Private Sub cmbBloodTypes_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBloodType.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Trim(BarCode) = "" Then
            Else
                Dim FCode As String = Strings.Left(BarCode, 5)
                BloodTypeSeek(FCode)
            End If
            BarCode = ""
        Else
            If IsNumeric(Chr(e.KeyCode)) Then
                BarCode = BarCode & Chr(e.KeyCode)
            End If
        End If
    End Sub
    Private Sub cmbDanwi_GotFocus(sender As Object, e As EventArgs) Handles cmbDanwi.GotFocus
        cmbDanwi.SelectionStart = 0
        cmbDanwi.SelectionLength = Len(cmbDanwi.Text)
    End Sub
    Private Sub cmbDisUsed_GotFocus(sender As Object, e As EventArgs) Handles cmbDisused.GotFocus
        cmbDisused.SelectionStart = 0
        cmbDisused.SelectionLength = Len(cmbDisused.Text)
    End Sub
    Private Sub cmbDisUser_GotFocus(sender As Object, e As EventArgs) Handles cmbDisuser.GotFocus
        cmbDisuser.SelectionStart = 0
        cmbDisuser.SelectionLength = Len(cmbDisuser.Text)
    End Sub
    Private Sub cmbOuter_GotFocus(sender As Object, e As EventArgs) Handles cmbOuter.GotFocus
        cmbOuter.SelectionStart = 0
        cmbOuter.SelectionLength = Len(cmbOuter.Text)
    End Sub
    Private Sub cmbTester_GotFocus(sender As Object, e As EventArgs) Handles cmbTester.GotFocus
        cmbTester.SelectionStart = 0
        cmbTester.SelectionLength = Len(cmbTester.Text)
    End Sub
    Private Sub cmbUnit_GotFocus(sender As Object, e As EventArgs) Handles cmbUnit.GotFocus
        cmbUnit.SelectionStart = 0
        cmbUnit.SelectionLength = Len(cmbUnit.Text)
    End Sub
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Clear()
    End Sub
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ' Only an aDelete value of "1", after trimming, grants the right; any other value shows a
        ' message and stops.
        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name + "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        BloodInDelete()
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Disposing the form closes it without any check for unsaved input.
        Me.Dispose()
    End Sub
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        ' The insert flag guards saving, whether the record is new or changed.
        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name + "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        BloodInSave()

    End Sub
    Private Sub sprBloodList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprBloodList.CellClick

        Dim SCode As String = ""

        ' A row of -1 is skipped. Otherwise the unit code in column 0 of the clicked row is passed
        ' to modBlood.BloodInLoad, which receives sprBloodList1 as the grid to fill.
        If e.Row <> -1 Then
            SCode = Trim(sprBloodList.ActiveSheet.GetText(e.Row, 0))
            If Trim(SCode) <> "" Then
                modBlood.BloodInLoad(SCode, sprBloodList1)
            End If
        End If


    End Sub
    Private Sub sprBloodList1_CellClick(sender As Object, e As CellClickEventArgs) Handles sprBloodList1.CellClick

        Dim SCode As String = ""

        ' A click in the second grid loads the single unit through BloodIDLoad, the same call an
        ' Enter in txtBloodID makes.
        If e.Row <> -1 Then
            SCode = Trim(sprBloodList1.ActiveSheet.GetText(e.Row, 0))
            If Trim(SCode) <> "" Then
                BloodIDLoad(SCode)
            End If
        End If


    End Sub
    Private Sub txtBloodID_GotFocus(sender As Object, e As EventArgs) Handles txtBloodID.GotFocus

        Dim SDate As String = ""

        txtBloodID.SelectionStart = 0
        txtBloodID.SelectionLength = Len(txtBloodID.Text)

        ' When no blood ID is entered yet, the intake date and time boxes are pre-filled with the
        ' current moment. The 14-character yyyyMMddHHmmss string is cut at positions 1, 5, 7, 9,
        ' 11 and 13 into year, month, day, hour, minute and second.
        If Trim(txtBloodID.Text) = "" Then
            SDate = modEMRLab.vbFormat(Now, "yyyyMMddHHmmss")
            txtInYy.Text = Strings.Left(SDate, 4)
            txtInMm.Text = Mid(SDate, 5, 2)
            txtInDd.Text = Mid(SDate, 7, 2)
            txtInHh.Text = Mid(SDate, 9, 2)
            txtInMin.Text = Mid(SDate, 11, 2)
            txtInSs.Text = Mid(SDate, 13, 2)

        End If

    End Sub
    ''' <summary>
    ''' Unlike the combo handlers, the whole trimmed digit string is passed, not a prefix.
    ''' </summary>
    Private Sub txtBloodID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBloodID.KeyDown

        If e.KeyCode = Keys.Enter Then
            If Trim(BarCode) = "" Then
            Else
                Dim SCode As String = Trim(BarCode)
                ' BarCode is emptied before the load, so the load starts with no leftover digits.
                BarCode = ""
                BloodIDLoad(SCode)
            End If
            BarCode = ""
        Else
            If IsNumeric(Chr(e.KeyCode)) Then
                BarCode = BarCode & Chr(e.KeyCode)
            End If
        End If

    End Sub
    Private Sub txtDisUsedCause_GotFocus(sender As Object, e As EventArgs) Handles txtDisusedCause.GotFocus
        txtDisusedCause.SelectionStart = 0
        txtDisusedCause.SelectionLength = Len(txtDisusedCause.Text)
    End Sub
    Private Sub txtDuDd_GotFocus(sender As Object, e As EventArgs) Handles txtDuDd.GotFocus
        txtDuDd.SelectionStart = 0
        txtDuDd.SelectionLength = 2
    End Sub
    ''' <summary>
    ''' Checks the day against the year and month boxes. The day is first padded to two digits (for
    ''' example "7" becomes "07"), and focus is sent back if it is below 1 or above the limit.
    ''' </summary>
    Private Sub txtDuDd_Leave(sender As Object, e As EventArgs) Handles txtDuDd.Leave
        '입력일자
        Dim Max_Day As String
        Dim SStr1 As String = Trim(txtDuYy.Text)
        Dim SStr2 As String = Trim(txtDuMm.Text)
        Dim SStr3 As String = Trim(txtDuDd.Text)
        If Trim(SStr3) <> "" Then
            txtDuDd.Text = modEMRLab.vbFormat(SStr3, "00")
            ' If the month is empty or outside 1-12, the day is not checked at all. That error is
            ' left to the month field.
            If Not IsNumeric(SStr2) OrElse (CInt(SStr2) < 1 Or CInt(SStr2) > 12) Then
            Else
                ' The result of NalsuGaesan2 for this year and month is used as the highest valid
                ' day.
                Max_Day = NalsuGaesan2(SStr1, SStr2)
                If CInt(SStr3) < 1 Or CInt(SStr3) > CInt(Max_Day) Then
                    txtDuDd.Focus()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any non-numeric text sends one backspace keystroke, which removes the character before the
    ''' caret in the focused box. An empty box also counts as non-numeric, so clearing the box sends
    ''' a backspace too.
    ''' </summary>
    Private Sub txtDuDd_TextChanged(sender As Object, e As EventArgs) Handles txtDuDd.TextChanged
        If Not IsNumeric(txtDuDd.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    Private Sub txtDuMm_GotFocus(sender As Object, e As EventArgs) Handles txtDuMm.GotFocus
        txtDuMm.SelectionStart = 0
        txtDuMm.SelectionLength = 2
    End Sub
    ''' <summary>
    ''' The month is padded first and then checked against 1 to 12. A value such as "13" stays in
    ''' the box as "13" and focus returns to it.
    ''' </summary>
    Private Sub txtDuMm_Leave(sender As Object, e As EventArgs) Handles txtDuMm.Leave
        '입력월
        Dim SStr1 As String = Trim(txtDuMm.Text)
        If Trim(SStr1) <> "" Then
            txtDuMm.Text = modEMRLab.vbFormat(SStr1, "00")
            ' The check uses the unpadded text held in SStr1, which has the same numeric value as
            ' the padded text.
            If CInt(SStr1) < 1 Or CInt(SStr1) > 12 Then
                txtDuMm.Focus()
            End If
        End If
    End Sub
    Private Sub txtDuMm_TextChanged(sender As Object, e As EventArgs) Handles txtDuMm.TextChanged
        If Not IsNumeric(txtDuMm.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    ''' <summary>
    ''' Selecting four characters covers the full year field, so a typed year replaces it.
    ''' </summary>
    Private Sub txtDuYy_GotFocus(sender As Object, e As EventArgs) Handles txtDuYy.GotFocus

        Dim SDate As String = ""
        txtDuYy.SelectionStart = 0
        txtDuYy.SelectionLength = 4

        ' An empty year fills year, month and day with today's date, cut from yyyyMMdd at
        ' positions 1, 5 and 7. A date already in the boxes is kept.
        If Trim(txtDuYy.Text) = "" Then
            SDate = modEMRLab.vbFormat(Now, "yyyyMMdd")
            txtDuYy.Text = Strings.Left(SDate, 4)
            txtDuMm.Text = Mid(SDate, 5, 2)
            txtDuDd.Text = Mid(SDate, 7, 2)

        End If

    End Sub
    Private Sub txtDuYy_TextChanged(sender As Object, e As EventArgs) Handles txtDuYy.TextChanged
        If Not IsNumeric(txtDuYy.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    Private Sub txtIndd_GotFocus(sender As Object, e As EventArgs) Handles txtInDd.GotFocus
        txtInDd.SelectionStart = 0
        txtInDd.SelectionLength = 2
    End Sub
    ''' <summary>
    ''' Works the same as the Du day check, but on the intake year, month and day boxes.
    ''' </summary>
    Private Sub txtIndd_Leave(sender As Object, e As EventArgs) Handles txtInDd.Leave
        Dim Max_Day As String
        Dim SStr1 As String = Trim(txtInYy.Text)
        Dim SStr2 As String = Trim(txtInMm.Text)
        Dim SStr3 As String = Trim(txtInDd.Text)
        If Trim(SStr3) <> "" Then
            txtInDd.Text = modEMRLab.vbFormat(SStr3, "00")
            ' A missing or out-of-range month skips the day check, so the month box must be
            ' corrected first.
            If Not IsNumeric(SStr2) OrElse (CInt(SStr2) < 1 Or CInt(SStr2) > 12) Then
            Else
                Max_Day = NalsuGaesan2(SStr1, SStr2)
                If CInt(SStr3) < 1 Or CInt(SStr3) > CInt(Max_Day) Then
                    txtInDd.Focus()
                End If
            End If
        End If
    End Sub
    Private Sub txtIndd_TextChanged(sender As Object, e As EventArgs) Handles txtInDd.TextChanged
        If Not IsNumeric(txtInDd.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    Private Sub txtInHh_TextChanged(sender As Object, e As EventArgs) Handles txtInHh.TextChanged
        If Not IsNumeric(txtInHh.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    Private Sub txtInHh_GotFocus(sender As Object, e As EventArgs) Handles txtInHh.GotFocus
        txtInHh.SelectionStart = 0
        txtInHh.SelectionLength = 2
    End Sub
    ''' <summary>
    ''' Hours outside 0 to 23 send focus back and leave the text unpadded.
    ''' </summary>
    Private Sub txtInHh_Leave(sender As Object, e As EventArgs) Handles txtInHh.Leave
        Dim SStr1 As String = Trim(txtInHh.Text)
        If Trim(SStr1) <> "" Then
            ' Hours are accepted from 0 to 23. Unlike the date fields, the value
            ' is padded only after it passes the check.
            If CInt(SStr1) < 0 Or CInt(SStr1) > 23 Then
                txtInHh.Focus()
                Exit Sub
            Else
                txtInHh.Text = modEMRLab.vbFormat(SStr1, "00")
            End If
        End If
    End Sub
    Private Sub txtInMin_GotFocus(sender As Object, e As EventArgs) Handles txtInMin.GotFocus
        txtInMin.SelectionStart = 0
        txtInMin.SelectionLength = 2
    End Sub
    ''' <summary>
    ''' Minutes must be 0 to 59. A valid value is padded to two digits, so "5" becomes "05".
    ''' </summary>
    Private Sub txtInMin_Leave(sender As Object, e As EventArgs) Handles txtInMin.Leave
        Dim SStr1 As String = Trim(txtInMin.Text)
        If Trim(SStr1) <> "" Then
            If CInt(SStr1) < 0 Or CInt(SStr1) > 59 Then
                txtInMin.Focus()
                Exit Sub
            Else
                txtInMin.Text = modEMRLab.vbFormat(SStr1, "00")
            End If
        End If
    End Sub
    Private Sub txtInMin_TextChanged(sender As Object, e As EventArgs) Handles txtInMin.TextChanged
        If Not IsNumeric(txtInMin.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    Private Sub txtInmm_GotFocus(sender As Object, e As EventArgs) Handles txtInMm.GotFocus
        txtInMm.SelectionStart = 0
        txtInMm.SelectionLength = 2
    End Sub
    ''' <summary>
    ''' Same order as the Du month check: the text is padded before the range test, so an invalid
    ''' month is shown padded while focus returns.
    ''' </summary>
    Private Sub txtInmm_Leave(sender As Object, e As EventArgs) Handles txtInMm.Leave
        Dim SStr1 As String = Trim(txtInMm.Text)
        If Trim(SStr1) <> "" Then
            txtInMm.Text = modEMRLab.vbFormat(SStr1, "00")
            If CInt(SStr1) < 1 Or CInt(SStr1) > 12 Then
                txtInMm.Focus()
            End If
        End If
    End Sub
    Private Sub txtInmm_TextChanged(sender As Object, e As EventArgs) Handles txtInMm.TextChanged
        If Not IsNumeric(txtInMm.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    Private Sub txtInSs_GotFocus(sender As Object, e As EventArgs) Handles txtInSs.GotFocus
        txtInSs.SelectionStart = 0
        txtInSs.SelectionLength = 2
    End Sub
    ''' <summary>
    ''' Seconds follow the minute rule: 0 to 59, padded only when valid.
    ''' </summary>
    Private Sub txtInSs_Leave(sender As Object, e As EventArgs) Handles txtInSs.Leave
        Dim SStr1 As String = Trim(txtInSs.Text)
        If Trim(SStr1) <> "" Then
            If CInt(SStr1) < 0 Or CInt(SStr1) > 59 Then
                txtInSs.Focus()
                Exit Sub
            Else
                txtInSs.Text = modEMRLab.vbFormat(SStr1, "00")
            End If
        End If
    End Sub
    Private Sub txtInSs_TextChanged(sender As Object, e As EventArgs) Handles txtInSs.TextChanged
        If Not IsNumeric(txtInSs.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    ''' <summary>
    ''' The intake year has no Leave check, so any numeric year is accepted; only its day is checked
    ''' against it.
    ''' </summary>
    Private Sub txtInyy_GotFocus(sender As Object, e As EventArgs) Handles txtInYy.GotFocus
        txtInYy.SelectionStart = 0
        txtInYy.SelectionLength = 4
    End Sub
    Private Sub txtInYy_TextChanged(sender As Object, e As EventArgs) Handles txtInYy.TextChanged
        If Not IsNumeric(txtInYy.Text) Then      '숫자여부 확인
            SendKeys.Send("{BS}")
        End If
    End Sub
    Private Sub txtOutDd_GotFocus(sender As Object, e As EventArgs) Handles txtOutDd.GotFocus
        txtOutDd.SelectionStart = 0
        txtOutDd.SelectionLength = 2
    End Sub
    ''' <summary>
    ''' The out day is checked the same way against the out year and month boxes, and focus returns
    ''' when the day is outside 1 to the limit from NalsuGaesan2.
    ''' </summary>
    Private Sub txtOutDd_Leave(sender As Object, e As EventArgs) Handles txtOutDd.Leave
        '입력일자
        Dim Max_Day As String
        Dim SStr1 As String = Trim(txtOutYy.Text)
        Dim SStr2 As String = Trim(txtOutMm.Text)
        Dim SStr3 As String = Trim(txtOutDd.Text)
        If Trim(SStr3) <> "" Then
            txtOutDd.Text = modEMRLab.vbFormat(SStr3, "00")
            ' As with the other day checks, an unset or invalid out month skips the day range test
            ' entirely.
            If Not IsNumeric(SStr2) OrElse (CInt(SStr2) < 1 Or CInt(SStr2) > 12) Then
            Else
                Max_Day = NalsuGaesan2(SStr1, SStr2)
                If CInt(SStr3) < 1 Or CInt(SStr3) > CInt(Max_Day) Then
                    txtOutDd.Focus()
                End If
            End If
        End If
    End Sub

End Class
