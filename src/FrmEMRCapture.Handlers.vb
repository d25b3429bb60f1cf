
''' <summary>예약현황 of the endoscopy booking tab: the front desk's reservation screen, as the surgery booking screen opens it.</summary>
Partial Public Class FrmEMRCapture

    Private Sub BtnReservelist_Click(sender As Object, e As EventArgs) Handles BtnReservelist.Click
        Dim cls As Object = DllReflection("cspWonmu.dll", "clsWonmu")
        Call cls.ReserveLoad(,,, cusrR)
    End Sub

End Class
