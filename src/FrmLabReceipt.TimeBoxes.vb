' Restricts the hour, minute and second boxes to two-digit numbers in range by routing their key,
' enter and click events to shared handlers. TextEdit_KeyPress checks each key against the current
' text and either lets the control insert it or rewrites the text itself and swallows the key. The
' remaining handlers save or clear the layout under LAYOUT_KEY and dispose the list timer on
' close.
Imports cspChPrint
Imports cspModCommon.modCommon
Imports cspModComRecord
Imports cspModels
Imports cspModels.ChData
Imports cspRefInterface
Imports DevComponents.DotNetBar
Imports DevExpress.Utils.Drawing
Imports FarPoint.Win.Spread
Imports cspLogs.Log
Imports cspModComSpread
Imports cspModels.UserLogData

Partial Public Class FrmLabReceipt
    Inherits DevComponents.DotNetBar.OfficeForm

    '2025-04-24 레이아웃 키변경(조건추가)
    ' 숫자 + 백스페이스만 허용
    Private Sub TextEdit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim sText As DevExpress.XtraEditors.TextEdit = sender
        Dim length As Integer = sText.Text.Length

        ' Keys are refused while the current text is not numeric; an empty box still accepts keys.
        If sText.Text <> "" AndAlso IsNumeric(sText.Text) = False Then
            e.Handled = True
            Exit Sub
        End If

        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> Chr(Keys.Back) Then
            e.Handled = True  '숫자 + 백스페이스 만 허용
            Exit Sub
        End If

        ' With both characters selected, the key replaces the whole value: Backspace empties it
        ' and a digit is zero-padded, so typing 7 gives "07".
        If sText.SelectionLength = 2 Then
            sText.Text = If(e.KeyChar = Chr(Keys.Back), "", e.KeyChar.ToString.PadLeft(2, "0"))
            sText.SelectionStart = sText.Text.Length
            e.Handled = True
            Exit Sub
        End If

        ' tmp is the text as it would read after this key; for Backspace it stays the current
        ' text.
        Dim tmp As String = If(e.KeyChar = Chr(Keys.Back), sText.Text, sText.Text & CStr(e.KeyChar))

        If sText.Text <> "00" AndAlso length = 2 AndAlso e.KeyChar = Chr(Keys.Back) Then
            sText.Text = tmp
        End If

        ' A three-character candidate keeps its last two characters, so "12" plus 5 gives "125"
        ' and is checked as "25".
        Dim substr As String = If(tmp.Length > 2, Mid(tmp, 2, 2), tmp)

        Dim nowTime As DateTime = DateTime.Now

        Select Case CType(sender, Control).Name
            Case "txtH"
                ' Two digits above 23, such as "27", become the current hour and the key is
                ' swallowed; shorter values are left for the control to insert.
                If substr.Length > 2 OrElse (substr.Length = 2 AndAlso Integer.Parse(substr) > 23) Then
                    sText.Text = nowTime.ToString("HH")
                    e.Handled = True
                End If

            Case "txtM", "txtS"
                If substr.Length > 2 OrElse (substr.Length = 2 AndAlso Integer.Parse(substr) > 59) Then
                    If CType(sender, Control).Name = "txtM" Then
                        sText.Text = nowTime.ToString("mm")
                    ElseIf CType(sender, Control).Name = "txtS" Then
                        sText.Text = nowTime.ToString("ss")
                    End If

                    ' Whatever was set above, an out-of-range minute or second such as "75" ends
                    ' as "59".
                    sText.Text = "59"
                    e.Handled = True
                End If
        End Select


        ' The caret goes after the last character so the next digit appends.
        sText.SelectionStart = 0
        sText.SelectionStart = sText.Text.Length
    End Sub
    Private Sub txtH_Enter_1(sender As Object, e As EventArgs) Handles txtH.Enter, txtM.Enter, txtS.Enter
        TextEdit_Enter(sender, e)
    End Sub
    Private Sub txtH_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles txtH.KeyPress, txtM.KeyPress, txtS.KeyPress
        TextEdit_KeyPress(sender, e)
    End Sub
    Private Sub txtH_Click(sender As Object, e As EventArgs) Handles txtH.Click, txtM.Click, txtS.Click
        TextEdit_Enter(sender, e)
    End Sub

    ''' <summary>
    ''' Enter is passed on as a Tab keystroke through AutoItX, so focus moves to the next control.
    ''' </summary>
    Private Sub txtH_KeyDown(sender As Object, e As KeyEventArgs) Handles txtH.KeyDown, txtM.KeyDown, txtS.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                AutoIt.AutoItX.Send("{tab}", 0)
        End Select
    End Sub

    Private Sub FrmLabReceipt_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The null-conditional call skips disposal when the timer was never created.
        Me.ListLoadTimer?.Dispose()
    End Sub

    Private Sub btn화면저장_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn화면저장.Click

        ' Saving runs as the callback handed to PreprocessingSaveLayout with the grid and two
        ' labels.
        modEMRGallevel.PreprocessingSaveLayout(sprLabReceipt, {"채혈대기", "채혈완료"},
        Sub()
            SaveLayout(Me, LAYOUT_KEY)
        End Sub)
    End Sub

    Private Sub btn화면초기화_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn화면초기화.Click
        ' Uses the same LAYOUT_KEY that the save button writes.
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

End Class
