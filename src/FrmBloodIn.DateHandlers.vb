' Filters keystrokes and checks ranges for several groups of split date-time text boxes (Out, Ts
' and Val), and sends Enter from the In group to the blood ID box. Each box's TextChanged handler
' sends a Backspace when its text is not numeric. Its focus handler selects the full width, so the
' next keys overwrite the value. Its Leave handler passes the value through vbFormat with "00" and
' calls Focus on an out-of-range value to keep the user there. The day checks read the year and
' month boxes of the same group at the moment the day box is left, so they only bound the day once
' those are filled.
Imports cspModCommon

Partial Public Class FrmBloodIn
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub txtOutDd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutDd.TextChanged
        ' IsNumeric is False for empty text as well as letters. SendKeys delivers the Backspace to
        ' whichever control has focus, which removes the character before the caret.
        If IsNumeric(txtOutDd.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtOutMm_GotFocus(sender As Object, e As EventArgs) Handles txtOutMm.GotFocus
        ' Selecting both characters on focus lets the next keystrokes replace the whole value
        ' instead of appending to it.
        txtOutMm.SelectionStart = 0
        txtOutMm.SelectionLength = 2
    End Sub

    Private Sub txtOutMm_Leave(sender As Object, e As EventArgs) Handles txtOutMm.Leave
        Dim strDate As String
        strDate = Trim(txtOutMm.Text)
        If Trim(strDate) <> "" Then
            ' The text is rewritten before the range test, so even a month outside 1-12 is
            ' reformatted. The test uses the trimmed string read earlier.
            txtOutMm.Text = modEMRLab.vbFormat(strDate, "00")
            If CInt(strDate) < 1 Or CInt(strDate) > 12 Then txtOutMm.Focus()
        End If
    End Sub


    Private Sub txtOutMm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutMm.TextChanged
        If IsNumeric(txtOutMm.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    ''' <summary>
    ''' This handler is wired to Enter, not GotFocus, and selects four characters because the year
    ''' is four wide.
    ''' </summary>
    Private Sub txtOutYy_GotFocus(sender As Object, e As EventArgs) Handles txtOutYy.Enter
        txtOutYy.SelectionStart = 0
        txtOutYy.SelectionLength = 4
        ' Only when the year is blank are all six Out boxes filled from the clock. Each box takes
        ' its part from a separate read of Now.
        If Trim(txtOutYy.Text) = "" Then
            txtOutYy.Text = Format(Now, "yyyy")
            txtOutMm.Text = Format(Now, "MM")
            txtOutDd.Text = Format(Now, "dd")
            txtOutHh.Text = Format(Now, "HH")
            txtOutMin.Text = Format(Now, "mm")
            txtOutSs.Text = Format(Now, "ss")
        End If
    End Sub

    Private Sub txtOutYy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutYy.TextChanged
        If IsNumeric(txtOutYy.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsdd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTsDd.TextChanged
        If IsNumeric(txtTsDd.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsdd_GotFocus(sender As Object, e As EventArgs) Handles txtTsDd.GotFocus
        txtTsDd.SelectionStart = 0
        txtTsDd.SelectionLength = 2
    End Sub

    Private Sub txtTsdd_Leave(sender As Object, e As EventArgs) Handles txtTsDd.Leave
        Dim strDay As String
        Dim strLastDay As String
        Dim strTsYy As String
        Dim strTsMm As String

        strTsYy = Trim(txtTsYy.Text)
        strTsMm = Trim(txtTsMm.Text)
        strDay = Trim(txtTsDd.Text)
        If Trim(strDay) <> "" Then
            txtTsDd.Text = modEMRLab.vbFormat(strDay, "00")
            ' A day is checked only once a year and a month of 1-12 are present. Otherwise it is
            ' formatted and accepted as it is.
            If Not IsNumeric(strTsYy) OrElse Not IsNumeric(strTsMm) OrElse (CInt(strTsMm) < 1 Or CInt(strTsMm) > 12) Then Exit Sub
            ' The upper bound comes from NalsuGaesan2 given the year and month, converted with
            ' CInt. A day below 1 or above it sends focus back to the box.
            strLastDay = modCommon.NalsuGaesan2(CInt(strTsYy), CInt(strTsMm))
            If CInt(strDay) < 1 Or CInt(strDay) > CInt(strLastDay) Then txtTsDd.Focus()
        End If
    End Sub

    Private Sub txtTsHh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTsHh.TextChanged
        If IsNumeric(txtTsHh.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsHh_GotFocus(sender As Object, e As EventArgs) Handles txtTsHh.GotFocus
        txtTsHh.SelectionStart = 0
        txtTsHh.SelectionLength = 2
    End Sub

    Private Sub txtTsHh_Leave(sender As Object, e As EventArgs) Handles txtTsHh.Leave
        Dim strHour As String
        strHour = Trim(txtTsHh.Text)
        If Trim(strHour) <> "" Then
            ' Unlike the month and day boxes, an hour outside 0-23 is left as typed. Only an
            ' accepted value is passed through vbFormat.
            If CInt(strHour) < 0 Or CInt(strHour) > 23 Then
                txtTsHh.Focus()
            Else
                txtTsHh.Text = modEMRLab.vbFormat(strHour, "00")
            End If
        End If
    End Sub

    Private Sub txtTsMin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTsMin.TextChanged
        If IsNumeric(txtTsMin.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsMin_GotFocus(sender As Object, e As EventArgs) Handles txtTsMin.GotFocus
        txtTsMin.SelectionStart = 0
        txtTsMin.SelectionLength = 2
    End Sub

    Private Sub txtTsMin_Leave(sender As Object, e As EventArgs) Handles txtTsMin.Leave
        Dim strMin As String
        strMin = Trim(txtTsMin.Text)
        If Trim(strMin) <> "" Then
            ' Minutes and seconds share the 0-59 range. A rejected value keeps its raw text and
            ' regains focus.
            If CInt(strMin) < 0 Or CInt(strMin) > 59 Then
                txtTsMin.Focus()
            Else
                txtTsMin.Text = modEMRLab.vbFormat(strMin, "00")
            End If
        End If
    End Sub

    Private Sub txtTsmm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTsMm.TextChanged
        If IsNumeric(txtTsMm.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsmm_GotFocus(sender As Object, e As EventArgs) Handles txtTsMm.GotFocus
        txtTsMm.SelectionStart = 0
        txtTsMm.SelectionLength = 2
    End Sub

    Private Sub txtTsmm_Leave(sender As Object, e As EventArgs) Handles txtTsMm.Leave
        Dim strMonth As String
        strMonth = Trim(txtTsMm.Text)
        If Trim(strMonth) <> "" Then
            ' The Ts month follows the Out month rule: it is reformatted first, and any value
            ' outside 1-12 then regains focus.
            txtTsMm.Text = modEMRLab.vbFormat(strMonth, "00")
            If CInt(strMonth) < 1 Or CInt(strMonth) > 12 Then txtTsMm.Focus()
        End If
    End Sub

    Private Sub txtTsSs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTsSs.TextChanged
        If IsNumeric(txtTsSs.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtTsSs_GotFocus(sender As Object, e As EventArgs) Handles txtTsSs.GotFocus
        txtTsSs.SelectionStart = 0
        txtTsSs.SelectionLength = 2
    End Sub

    Private Sub txtTsSs_Leave(sender As Object, e As EventArgs) Handles txtTsSs.Leave
        Dim strSs As String
        strSs = Trim(txtTsSs.Text)
        If Trim(strSs) <> "" Then
            If CInt(strSs) < 0 Or CInt(strSs) > 59 Then
                txtTsSs.Focus()
            Else
                txtTsSs.Text = modEMRLab.vbFormat(strSs, "00")
            End If
        End If
    End Sub

    Private Sub txtTsyy_GotFocus(sender As Object, e As EventArgs) Handles txtTsYy.GotFocus
        txtTsYy.SelectionStart = 0
        txtTsYy.SelectionLength = 4
        Dim strMacsDate As String
        If Trim(txtTsYy.Text) = "" Then
            ' One snapshot of Now is formatted with the pattern yyyyMMddHHmmss. All six parts
            ' therefore come from the same instant.
            strMacsDate = modEMRLab.vbFormat(CStr(Now()), "yyyyMMddHHmmss")

            ' These are fixed slices of the snapshot: year 1-4, month 5-6, day 7-8, hour 9-10,
            ' minute 11-12 and second 13-14.
            txtTsYy.Text = Strings.Left(strMacsDate, 4)
            txtTsMm.Text = Mid(strMacsDate, 5, 2)
            txtTsDd.Text = Mid(strMacsDate, 7, 2)
            txtTsHh.Text = Mid(strMacsDate, 9, 2)
            txtTsMin.Text = Mid(strMacsDate, 11, 2)
            txtTsSs.Text = Mid(strMacsDate, 13, 2)
        End If
    End Sub

    Private Sub txtTsyy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTsYy.TextChanged
        If IsNumeric(txtTsYy.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtValdd_GotFocus(sender As Object, e As EventArgs) Handles txtValDd.GotFocus
        txtValDd.SelectionStart = 0
        txtValDd.SelectionLength = 2
    End Sub

    Private Sub txtValdd_Leave(sender As Object, e As EventArgs) Handles txtValDd.Leave
        Dim strDay As String
        Dim strLastDay As String
        Dim strValYy As String
        Dim strValMm As String

        strValYy = Trim(txtValYy.Text)
        strValMm = Trim(txtValMm.Text)
        strDay = Trim(txtValDd.Text)
        If Trim(strDay) <> "" Then
            txtValDd.Text = modEMRLab.vbFormat(strDay, "00")
            ' The same rule as the transfusion day: without a year and a valid month there is no
            ' upper bound to check against.
            If Not IsNumeric(strValYy) OrElse Not IsNumeric(strValMm) OrElse (CInt(strValMm) < 1 Or CInt(strValMm) > 12) Then Exit Sub
            ' The year and month are read when the day box is left. Changing them afterwards does
            ' not recheck a day that was already accepted.
            strLastDay = modCommon.NalsuGaesan2(CInt(strValYy), CInt(strValMm))
            If CInt(strDay) < 1 Or CInt(strDay) > CInt(strLastDay) Then txtValDd.Focus()
        End If
    End Sub

    Private Sub txtValdd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValDd.TextChanged
        If IsNumeric(txtValDd.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtValmm_GotFocus(sender As Object, e As EventArgs) Handles txtValMm.GotFocus
        txtValMm.SelectionStart = 0
        txtValMm.SelectionLength = 2
    End Sub

    Private Sub txtValmm_Leave(sender As Object, e As EventArgs) Handles txtValMm.Leave
        Dim strMonth As String
        strMonth = Trim(txtValMm.Text)
        If Trim(strMonth) <> "" Then
            txtValMm.Text = modEMRLab.vbFormat(strMonth, "00")
            ' A Val month outside 1-12 is reformatted and regains focus, but the Val day is not
            ' revisited.
            If CInt(strMonth) < 1 Or CInt(strMonth) > 12 Then txtValMm.Focus()
        End If
    End Sub

    Private Sub txtValmm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValMm.TextChanged
        If IsNumeric(txtValMm.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    ''' <summary>
    ''' Unlike the Out and Ts years, the Val year is never filled automatically. Focus only selects
    ''' its four characters.
    ''' </summary>
    Private Sub txtValYy_GotFocus(sender As Object, e As EventArgs) Handles txtValYy.GotFocus
        txtValYy.SelectionStart = 0
        txtValYy.SelectionLength = 4
    End Sub

    Private Sub txtValYy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValYy.TextChanged
        If IsNumeric(txtValYy.Text) = False Then SendKeys.Send("{BS}")
    End Sub

    ''' <summary>
    ''' One handler serves all six In boxes. Enter in any of them moves straight to txtBloodID and
    ''' skips the remaining parts, while other keys pass through untouched.
    ''' </summary>
    Private Sub txtInYy_KeyDown(sender As Object, e As KeyEventArgs) Handles txtInSs.KeyDown, txtInMin.KeyDown, txtInHh.KeyDown, txtInDd.KeyDown, txtInMm.KeyDown, txtInYy.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBloodID.Focus()
        End If
    End Sub
End Class
