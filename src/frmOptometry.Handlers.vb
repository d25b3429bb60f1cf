
''' <summary>InjukRead: the patient header of the optometry room (identity, contact, special notes, complaints and
''' the visit's diagnoses) for the chart in OptometryData, as the department screens show it.</summary>
Partial Public Class frmOptometry

    ''' <summary>
    ''' The text boxes and the diagnosis grid are cleared before the chart check. With no chart, the
    ''' header shows empty rather than the previous patient's values.
    ''' </summary>
    Private Sub InjukRead()
        For Each c As Control In New Control() {txtSuname, txtSexAge, txtBirth, txtTel, txtJuso, txtJinchal, txtYuhyung, txtTki, txtJujung, txtWardMemo, txtDayJung}
            c.Text = ""
        Next
        sprSk.Sheets(0).RowCount = 0
        If Trim(OptometryData.chart & "") = "" Then Exit Sub

        ' When wj is Nothing, phone, address, birth date and special notes stay blank. Name,
        ' sex/age, doctor, insurance type and the rest still come from OptometryData.
        Dim wj = WjRepository.FindByChart(OptometryData.chart)
        Dim hpTel As String = "", juso As String = ""
        txtSuname.Text = OptometryData.suname
        txtSexAge.Text = $"{OptometryData.sex}/{OptometryData.age}"
        If wj IsNot Nothing Then
            hpTel = Trim(wj.Hptel & "")
            juso = Trim(wj.Juso & "")
            ' The mobile number is preferred. The landline shows only when the mobile number is
            ' blank.
            txtTel.Text = If(hpTel = "", Trim(wj.Tel & ""), hpTel)
            txtJuso.Text = juso
            Dim birth = Trim(wj.Birthday & "")
            ' Only an 8-character birthday is formatted, so "19800512" becomes "1980-05-12". Any
            ' other length leaves the box empty.
            txtBirth.Text = If(Len(birth) = 8, Format(Val(birth), "0000-00-00"), "")
            modEMRGallevel.TkiSetting(txtTki, Trim(wj.Chamgo & ""), Trim(wj.Rtf & ""))
        End If
        txtJinchal.Text = OptometryData.jinchal & " " & doctorNameSeek(OptometryData.jinchal, OptometryData.ymd)
        ' A type outside 4 to 9 matches no case, so txtYuhyung stays empty as cleared above.
        Select Case Val(OptometryData.yuhyung)
            Case 4 : txtYuhyung.Text = "04  보 험"
            Case 5 : txtYuhyung.Text = "05  급 여"
            Case 6 : txtYuhyung.Text = "06  일 반"
            Case 7 : txtYuhyung.Text = "07  자 보"
            Case 8 : txtYuhyung.Text = "08  산 재"
            Case 9 : txtYuhyung.Text = "09  100%"
        End Select
        modEMRGallevel.Jujung(OptometryData.chart, txtJujung, txtWardMemo, False, True)
        modEMRGallevel.Dayjung(txtDayJung, OptometryData.saup, OptometryData.chart, OptometryData.ymd)
        Dim gd As New GdStruct With {.Saup = OptometryData.saup, .Weibgu = OptometryData.weibgu, .Chart = OptometryData.chart, .Yuhyung = OptometryData.yuhyung,
                                     .Jinchal = OptometryData.jinchal, .Ymd = OptometryData.ymd, .Suname = OptometryData.suname, .Sex = OptometryData.sex, .Nai = OptometryData.age}
        modEMRGallevel.SkQuery(sprSk, gd, OptometryData.ymd, False)
        ' juso and hpTel are the trimmed values read above, so both are "" when no wj record was
        ' found.
        Optometry.Common.ModOptometry.SetTitle(Me, "검안실", _userRecord, OptometryData.chart, OptometryData.ymd, juso, hpTel)
    End Sub

End Class
