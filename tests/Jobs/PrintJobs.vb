' Prints started through the project's own code land as PDF pages of the default CUPS printer (~/PDF); the page's text,
' read back with pdftotext (poppler-utils), must hold what the code drew.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports cspModCommon.modCommon

Public Class PrintJobs
    ' Lab's 출력 (LabPrint, layout 4 of GumsasilPrt) for the open patient and a result row on the screen: the page carries the patient's
    ' chart and name and the result with its unit and range.
    <Fact>
    Public Sub LabPrintGivesAPageWithThePatientAndTheResults()
        Start()
        Dim chart = NewChart(), setting = WSREC.GumsasilPrt
        Dim since = Date.UtcNow.AddSeconds(-1)
        Try
            WSREC.GumsasilPrt = "Y 4"
            OnScreen(Sub()
                         Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim frm = Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = "FrmEMRLab")
                         Dim field = frm.GetType().GetField("gKey", BindingFlags.Instance Or BindingFlags.NonPublic)
                         Dim key As ValueType = CType(field.GetValue(frm), ValueType)
                         For Each kv In {("Saup", "0"), ("Weibgu", "2"), ("Chart", chart), ("Yuhyung", "01"), ("Suname", "김검사"),
                                         ("Sex", "M"), ("Nai", "41"), ("Ymd", "20261215"), ("Jinchal", "01")}
                             key.GetType().GetField(kv.Item1).SetValue(key, kv.Item2)
                         Next
                         field.SetValue(frm, key)
                         Dim sheet = CType(frm.Controls.Find("sprResult", True)(0), FarPoint.Win.Spread.FpSpread).ActiveSheet
                         sheet.RowCount = 1
                         For Each cv In {(1, "L101"), (2, "혈색소"), (5, "Hb"), (6, "WB"), (7, "13.7"), (8, "g/dL"), (9, "13~17")}
                             sheet.SetText(0, cv.Item1, cv.Item2)
                         Next
                         frm.GetType().GetMethod("LabPrint", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
                     End Sub)
            Dim page = PrintedText(since, chart)
            Assert.Contains("김검사", page)
            For Each v In {"혈색소", "13.7", "g/dL", "13~17"}
                Assert.Contains(v, page)
            Next
        Finally
            WSREC.GumsasilPrt = setting
        End Try
    End Sub

    ' The X-ray room's support-room list (Bangsa 출력 → FrmGallevelPrint, 조회 then 출력) prints its FarPoint sheet: the page
    ' carries the list's title and the patient's row with the order.
    <Fact>
    Public Sub BangsaWardListPrintGivesAPageWithThePatientRow()
        Start()
        Dim chart = "9" & Mid(NewChart(), 2), ymd = Format(Date.Today, "yyyyMMdd"), ch = "ch" & Strings.Left(ymd, 6)
        Dim since = Date.UtcNow.AddSeconds(-1)
        TableCreate(myCon, "", WSREC.DBDir, ch)
        Try
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_myung) VALUES (@p0, '01', '시험의사')", chart)
            Dim gd = Exec("INSERT INTO gd05 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_sex, gd_nai, gd_dc) VALUES ('01', '2', @p0, '01', '01', @p1, '05', '1', '정촬영', 'F', '47', '0')", chart, ymd)
            Exec($"INSERT INTO {ch} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_yscode, ch_myung, ch_dup1, ch_dc) VALUES ('01', '2', @p0, '01', '01', @p1, '05', '1', @p2, 'XR01', '흉부 촬영', 1, '0')", chart, ymd, gd)
            OnScreen(Sub()
                         Plugin().Bangsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim click = Sub(formName As String, button As String) CallByName(Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = formName).Controls.Find(button, True)(0), "PerformClick", CallType.Method)
                         click("FrmEMRBang", "cmdPrint")
                         click("FrmGallevelPrint", "cmdOk")
                         click("FrmGallevelPrint", "cmdPrint")
                     End Sub, DialogResult.Yes)
            Dim page = PrintedText(since, chart)
            For Each v In {"방사선실환자명부", "정촬영", "XR01", "흉부촬영"}
                Assert.Contains(v, page.Replace(" ", ""))
            Next
        Finally
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", chart)
            Exec("DELETE FROM gd05 WHERE gd_chart = @p0", chart)
            Exec($"DELETE FROM {ch} WHERE ch_chart = @p0", chart)
        End Try
    End Sub
End Class
