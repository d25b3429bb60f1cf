' Refills the date or time editor with the current moment when the user leaves it blank, and
' ignores value changes before the form has loaded.
Imports cspModels.Cs2002

Partial Public Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub dptTime_Leave(sender As Object, e As EventArgs) Handles dptYmd.Leave, dptTime.Leave
        ' The branch is picked by the sender's control name at run time, so renaming either editor
        ' stops its refill without any build error.
        Select Case sender.name
            Case "dptYmd"
                If String.IsNullOrWhiteSpace(dptYmd.Text) Then dptYmd.EditValue = Date.Now()
            Case "dptTime"
                If String.IsNullOrWhiteSpace(dptTime.Text) Then dptTime.EditValue = Date.Now()
        End Select
    End Sub

    Private Sub dptYmd_EditValueChanged(sender As Object, e As EventArgs) Handles dptYmd.EditValueChanged, dptTime.EditValueChanged
        If _isLoaded = False Then Return
    End Sub


End Class
