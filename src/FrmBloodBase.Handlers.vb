''' <summary>
''' Key and focus handlers of the blood-bank base data boxes, written like the screen's other boxes
''' (select on focus, Enter/Down to the next box, Up to the previous one); the blood-code boxes
''' search the code list on Enter.
''' </summary>
Partial Public Class FrmBloodBase

    Private Shared Sub MoveFocusByKey(e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    Private Shared Sub SelectAllOnFocus(box As TextBoxBase, ime As ImeMode)
        box.SelectionStart = 0
        box.SelectionLength = Len(box.Text)
        box.ImeMode = ime
    End Sub

    Private Sub txtBloodType_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBloodType.KeyDown
        MoveFocusByKey(e)
    End Sub

    Private Sub txtDanwi_GotFocus(sender As Object, e As EventArgs) Handles txtDanwi.GotFocus
        SelectAllOnFocus(txtDanwi, ImeMode.Alpha)
    End Sub

    Private Sub txtTypeBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtTypeBarcode.GotFocus
        SelectAllOnFocus(txtTypeBarcode, ImeMode.Alpha)
    End Sub

    Private Sub txtTypeBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTypeBarcode.KeyDown
        MoveFocusByKey(e)
    End Sub

    Private Sub txtTypeMyung_GotFocus(sender As Object, e As EventArgs) Handles txtTypeMyung.GotFocus
        SelectAllOnFocus(txtTypeMyung, ImeMode.Hangul)
    End Sub

    Private Sub txtTypeMyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTypeMyung.KeyDown
        MoveFocusByKey(e)
    End Sub

    Private Sub txtUnit_GotFocus(sender As Object, e As EventArgs) Handles txtUnit.GotFocus
        SelectAllOnFocus(txtUnit, ImeMode.Alpha)
    End Sub

    Private Sub txtUnit_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUnit.KeyDown
        MoveFocusByKey(e)
    End Sub

    Private Sub txtYsCode_GotFocus(sender As Object, e As EventArgs) Handles txtYsCode.GotFocus
        SelectAllOnFocus(txtYsCode, ImeMode.Alpha)
    End Sub

    ''' <summary>Enter lists the blood codes from the typed code on (ysCodeLoad 1) and moves on.</summary>
    Private Sub txtYsCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYsCode.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Trim(txtYsCode.Text) <> "" Then
            ysCodeLoad(1, UCase(Trim(txtYsCode.Text)))
        End If
        MoveFocusByKey(e)
    End Sub

    Private Sub txtYsCode_Leave(sender As Object, e As EventArgs) Handles txtYsCode.Leave
        txtYsCode.Text = UCase(Trim(txtYsCode.Text))
    End Sub

    Private Sub txtYsMyung_GotFocus(sender As Object, e As EventArgs) Handles txtYsMyung.GotFocus
        SelectAllOnFocus(txtYsMyung, ImeMode.Hangul)
    End Sub

    ''' <summary>Enter lists the blood codes whose name contains the typed text (ysCodeLoad 2).</summary>
    Private Sub txtYsMyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYsMyung.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Trim(txtYsMyung.Text) <> "" Then
            ysCodeLoad(2, Trim(txtYsMyung.Text))
        End If
        MoveFocusByKey(e)
    End Sub

End Class
