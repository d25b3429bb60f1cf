''' <summary>The doctor combo is refilled for the picked day when it is entered, as in the injection room.</summary>
Partial Public Class FrmEMRWardPrint

    Private Sub cmbJin_Enter(sender As Object, e As EventArgs) Handles cmbJin.Enter
        Dim was = FormLoadchk
        FormLoadchk = False
        modEMRYakGuk.JinComboset(cmbJin, Format(dtiYmd.Value, "yyyyMMdd"), False)
        FormLoadchk = was
    End Sub

End Class
