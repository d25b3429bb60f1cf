
''' <summary>기록지스캔: the EMR document viewer (scanned records) for the patient of the active meal-list row.</summary>
Partial Public Class FrmEMRBesik

    Private Sub 기록지스캔Load()
        Dim chart As String = ""
        With sprFood.ActiveSheet
            If .RowCount > 0 AndAlso .ActiveRowIndex >= 0 Then chart = Trim(.GetText(.ActiveRowIndex, .Columns("차트번호").Index))
        End With
        Try
            Dim manager = DllReflection("cspEMRManagement.dll", "clsEMRManagement")
            manager.EMRViewer(Me, eUsrR, chart, If(chart = "", "", Format(DatePicker.Value, "yyyyMMdd")))
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
    End Sub

End Class
