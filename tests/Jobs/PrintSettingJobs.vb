' The rooms' print settings of this workstation (suClient.ini) as a user makes them: saved through the room's print
' settings panel, read back by SetupLoad when the host starts again, then used by the room's print.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon

Public Class PrintSettingJobs
    ''' <summary>
    ''' Gets a member of the form by name through reflection, with case ignored and non-public
    ''' properties included, so the test can reach the screen's designer controls; if no property
    ''' has that name, GetProperty returns Nothing and the call throws.
    ''' </summary>
    Private Shared Function Part(Of T)(form As Object, name As String) As T
        Return CType(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Opens the injection room screen by late binding on the plugin. Last takes the newest
    ''' matching form, so a FrmEMRJusa still open from an earlier call is not picked instead.
    ''' </summary>
    Private Shared Function Jusa() As Form
        CallByName(Plugin(), "Jusa", CallType.Method, User(), BasePath, 0)
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType().Name = "FrmEMRJusa")
    End Function

    ' Jusa on a workstation with no print setting yet: 원내 처방전 ticked, the PDF printer picked and 저장 in the panel;
    ' after SetupLoad (the host started again) the injection room's prescription prints on that printer.
    <Fact>
    Public Sub JusaPrintsOnThePrinterSavedInItsPanelAfterARestart()
        Start()
        Dim month = Format(Date.Today, "yyyyMM"), today = Format(Date.Today, "yyyyMMdd"), chart = NewChart(), name = "설정" & Right(chart, 4)
        ' The ini's bytes are kept, or Nothing when there is no file, so Finally can restore the
        ' file exactly or delete the one the test made.
        Dim ini = Path.Combine(BasePath, "suClient.ini"), kept = If(File.Exists(ini), File.ReadAllBytes(ini), Nothing)
        ' WSREC and surec's form value are kept here because the test changes both, and Finally
        ' puts them back.
        Dim saved = WSREC, form = Scalar("SELECT JusaPrint_InForm FROM surec")
        TableCreate(myCon, "", WSREC.DBDir, "ch" & month)
        TableCreate(myCon, "", WSREC.JinryoDir & "01", "jy" & month)
        TableCreate(myCon, "", WSREC.JinryoDir & "01", "jc" & month)
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_jumin) VALUES (@p0, @p1, 'M', '19610101', '6101011234567')", chart, name)
        ' Exec returns the new visit's auto number, and the ch insert below stores it as ch_gdauto
        ' to link the order line to this visit.
        Dim gd = Exec("INSERT INTO gd02 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_okchk, gd_time, gd_snchk) VALUES ('01', '2', @p0, '01', 'J1', @p1, '02', '1', @p2, '0', '0900', '1')", chart, today, name)
        Exec($"INSERT INTO ch{month} (ch_gdauto, ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_oilto, ch_ohaesu, ch_ochongto, ch_ordercount, ch_chk, ch_dc, ch_orderday) VALUES (@p0, '01', '2', @p1, '01', 'J1', @p2, '02', '1', 'INJSET', '설정주사', '1', '1', '1', '1', '1', '1', '0', '0', @p2)", gd, chart, today)
        Try
            ' The hospital's form (laser, 6); this workstation has no print setting of its own yet.
            Exec("UPDATE surec SET JusaPrint_InForm = '6'")
            ' With the ini removed, SetupLoad starts from no workstation setting, so any values
            ' found after the restart can only come from the panel's save.
            File.Delete(ini)
            SetupLoad(myCon, ProgramSetting("database"))
            OnScreen(Sub()
                         Dim frm = Jusa()
                         Part(Of Button)(frm, "btnPrtset").PerformClick()
                         Part(Of CheckBox)(frm, "chkInPrint").Checked = True
                         Dim printer = Part(Of ComboBox)(frm, "cmbWonnae")
                         ' FindStringExact gives -1 when no printer is named exactly PDF, and that
                         ' leaves nothing selected.
                         printer.SelectedIndex = printer.FindStringExact("PDF")
                         Part(Of Button)(frm, "btnPrintSave").PerformClick()
                     End Sub)
            ' This second SetupLoad stands for the restart. The tuple checks the tick saved as Y,
            ' the hospital's form 6 kept, and the PDF printer.
            SetupLoad(myCon, ProgramSetting("database"))
            Assert.Equal(("Y", "6", "PDF"), (WSREC.JusaPrint_InTrue, WSREC.JusaPrint_InForm, WSREC.JusaPrint_Printer))
            Dim since = Date.Now.AddSeconds(-1)
            OnScreen(Sub()
                         Dim frm = Jusa()
                         Dim list = Part(Of FpSpread)(frm, "sprList")
                         list.ActiveSheetIndex = 0
                         ' Each row whose name column matches becomes active, so the last match
                         ' wins.
                         For r = 0 To list.ActiveSheet.RowCount - 1
                             If Trim(list.ActiveSheet.GetText(r, 1)) = name Then list.ActiveSheet.SetActiveCell(r, 1)
                         Next
                         ' False is passed to ListDblClickEvent, which loads that patient's
                         ' orders. Ticking column 1 of the first order row then gives the print a
                         ' line.
                         frm.GetType().GetMethod("ListDblClickEvent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {False})
                         Part(Of FpSpread)(frm, "sprOrder").Sheets(0).Cells(0, 1).Value = True
                         Part(Of Button)(frm, "btnPrint").PerformClick()
                     End Sub, DialogResult.Yes)
            ' Only a PDF written after since counts, and it must hold both the chart and the order
            ' name.
            Assert.NotEmpty(PrintedText(since, chart, "설정주사"))
        Finally
            If kept Is Nothing Then File.Delete(ini) Else File.WriteAllBytes(ini, kept)
            Exec("UPDATE surec SET JusaPrint_InForm = @p0", form)
            WSREC = saved
            Exec("DELETE FROM gd02 WHERE gd_chart = @p0", chart)
            Exec($"DELETE FROM ch{month} WHERE ch_chart = @p0", chart)
            Exec("DELETE FROM wj WHERE wj_chart = @p0", chart)
        End Try
    End Sub
End Class
