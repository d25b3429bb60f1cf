' Gives the form's text boxes a keyboard-driven entry flow, and reloads a lab maintenance tab
' whenever the selected tab changes. Each KeyDown handler turns Enter and Down into Tab and Up
' into Shift+Tab, so focus follows the tab order without the mouse. The GotFocus handlers select
' the existing text so typing replaces it, and some also set the input mode: alphabetic for code
' fields, Hangul for name fields. The Leave handlers on code fields trim and uppercase the entry.
' The tab handler acts only while Chk is True, and each case calls a clear routine and then a load
' routine.
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread

Partial Public Class FrmLabMid
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' SendKeys queues the keystroke to the active window, moving focus to the next control
    ''' ("{TAB}") or the previous one ("+{TAB}", Shift+Tab); other keys pass through untouched.
    ''' </summary>
    Private Sub txtLabsName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLabsName.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : SendKeys.Send("{TAB}")
            Case Keys.Up : SendKeys.Send("+{TAB}")
            Case Keys.Down : SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtMidCode_GotFocus(sender As Object, e As EventArgs) Handles txtMidCode.GotFocus
        ' Selecting from 0 for Len of the text highlights all of it, so the first keystroke
        ' overwrites the old code; Alpha mode keeps code entry in Latin letters.
        txtMidCode.SelectionStart = 0 : txtMidCode.SelectionLength = Len(txtMidCode.Text) : txtMidCode.ImeMode = ImeMode.Alpha
    End Sub

    Private Sub txtMidCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMidCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : SendKeys.Send("{TAB}")
            Case Keys.Up : SendKeys.Send("+{TAB}")
            Case Keys.Down : SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtMidCode_Leave(sender As Object, e As EventArgs) Handles txtMidCode.Leave
        ' Runs however focus leaves the box, whether by key or by mouse, so " ab1 " is stored as
        ' "AB1".
        txtMidCode.Text = UCase(Trim(txtMidCode.Text))
    End Sub

    Private Sub txtMyung_GotFocus(sender As Object, e As EventArgs) Handles txtMyung.GotFocus
        ' Same select-all as the code field, but with Hangul mode because this field takes a name.
        txtMyung.SelectionStart = 0 : txtMyung.SelectionLength = Len(txtMyung.Text) : txtMyung.ImeMode = ImeMode.Hangul
    End Sub

    Private Sub txtMyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMyung.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : SendKeys.Send("{TAB}")
            Case Keys.Up : SendKeys.Send("+{TAB}")
            Case Keys.Down : SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtStatCode_GotFocus(sender As Object, e As EventArgs) Handles txtStatCode.GotFocus
        txtStatCode.SelectionStart = 0 : txtStatCode.SelectionLength = Len(txtStatCode.Text) : txtStatCode.ImeMode = ImeMode.Alpha
    End Sub

    Private Sub txtStatCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStatCode.KeyDown
        Select Case e.KeyCode
            ' Before tabbing, Enter copies the trimmed code into txtStatMyung, so that field
            ' starts out equal to the code; Up and Down leave it unchanged.
            Case Keys.Enter : txtStatMyung.Text = Trim(txtStatCode.Text) : SendKeys.Send("{TAB}")
            Case Keys.Up : SendKeys.Send("+{TAB}")
            Case Keys.Down : SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtStatMyung_GotFocus(sender As Object, e As EventArgs) Handles txtStatMyung.GotFocus
        txtStatMyung.SelectionStart = 0 : txtStatMyung.SelectionLength = Len(txtStatMyung.Text)
    End Sub

    Private Sub txtStatMyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStatMyung.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : SendKeys.Send("{TAB}")
            Case Keys.Up : SendKeys.Send("+{TAB}")
            Case Keys.Down : SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtType_GotFocus(sender As Object, e As EventArgs) Handles txtType.GotFocus
        txtType.SelectionStart = 0 : txtType.SelectionLength = Len(txtType.Text)
    End Sub

    Private Sub txtType_KeyDown(sender As Object, e As KeyEventArgs) Handles txtType.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : SendKeys.Send("{TAB}")
            Case Keys.Up : SendKeys.Send("+{TAB}")
            Case Keys.Down : SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtType_Leave(sender As Object, e As EventArgs) Handles txtType.Leave
        txtType.Text = UCase(Trim(txtType.Text))
    End Sub

    Private Sub txtTypeName_GotFocus(sender As Object, e As EventArgs) Handles txtTypeName.GotFocus
        txtTypeName.SelectionStart = 0 : txtTypeName.SelectionLength = Len(txtTypeName.Text) : txtTypeName.ImeMode = ImeMode.Hangul
    End Sub

    Private Sub txtTypeName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTypeName.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : SendKeys.Send("{TAB}")
            Case Keys.Up : SendKeys.Send("+{TAB}")
            Case Keys.Down : SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub txtUnit_GotFocus(sender As Object, e As EventArgs) Handles txtUnit.GotFocus
        ' The selection length is a fixed 20, so text longer than 20 characters is only partly
        ' highlighted; the input mode is not changed here.
        txtUnit.SelectionStart = 0 : txtUnit.SelectionLength = 20
    End Sub

    Private Sub tabLab_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles tabLab.SelectedTabChanged
        ' When Chk is not True, switching tabs neither clears nor reloads anything; indices
        ' outside 0 to 6 also do nothing.
        If Chk = True Then
            Select Case tabLab.SelectedTabIndex
                Case 0
                    MidClear() '초기화
                    LabMidLoad() '중분류
                Case 1
                    SampleTypeClear() '초기화
                    SampleTypeLoad() '검체종류
                Case 2
                    UnitClear() '초기화
                    UnitLoad() '단위
                Case 3
                    RltClear()
                    MidLoad()
                    ' Reads column 0 of the active row on sprLabCode0's active sheet; a blank
                    ' value exits before LabCodeLoad, so only RltClear and MidLoad have run.
                    Dim argSheet As SheetView = sprLabCode0.ActiveSheet
                    Dim argROW As Integer = 0
                    Dim strCode As String = Trim(argSheet.GetText(argSheet.ActiveRowIndex, argROW))
                    If Trim(strCode) = "" Then Exit Sub
                    LabCodeLoad(strCode)
                Case 4
                    LabsClear() 'KOLAS : 초기화
                    LabsLoad() 'KOLAS 검사실
                Case 5
                    BarTypeClear()
                    BarTypeLoad() 'Type Load
                Case 6
                    StatClear() '초기화
                    StatLoad() '검체상태
            End Select
        End If
    End Sub
End Class
