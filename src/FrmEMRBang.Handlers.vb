''' <summary>The 설정 item under the exit button shows or hides the settings panel (default patient-list tab).</summary>
Partial Public Class FrmEMRBang

    Private Sub btnSETUP_Click(sender As Object, e As EventArgs) Handles btnSETUP.Click
        pnlSetting.Visible = Not pnlSetting.Visible
        If pnlSetting.Visible Then pnlSetting.BringToFront()
    End Sub

End Class
