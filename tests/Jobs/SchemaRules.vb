' The schema's rules that the jobs rest on (db/schema.sql): signatures are bytes, the oriental notes have their own table,
' and a patient's history lies in the table of the chart's block of a thousand.
Imports System.Windows.Forms
Imports DevComponents.DotNetBar.Controls
Imports cspModCommon.modCommon

Public Class SchemaRules
    ' The visit rows' signature columns hold the signature image's bytes, or none.
    <Fact>
    Public Sub VisitsReadTheirSignaturesAsBytes()
        Dim chart = NewChart()
        Try
            Exec("INSERT INTO gd03 (gd_chart, gd_ymd, gd_dc, gd_acsign) VALUES (@p0, '20261201', '0', @p1), (@p0, '20261202', '0', NULL)",
                 chart, New Byte() {137, 80, 78, 71})
            Dim visits = CType(Fn("GdRepository", "GetGumsasil", chart, "20261201", "20261231"), IEnumerable(Of Object)).ToList()
            Assert.Equal(2, visits.Count)
            Assert.Equal(New Byte() {137, 80, 78, 71}, CType(visits(0).Acsign, Byte()))
            Assert.Null(visits(1).Acsign)
        Finally
            Exec("DELETE FROM gd03 WHERE gd_chart = @p0", chart)
        End Try
    End Sub

    ' The oriental rooms show the notes of hsjc, with those of sjc after them.
    <Fact>
    Public Sub OrientalNotesComeFromHsjcAndSjc()
        Dim chart = NewChart()
        Try
            Exec("INSERT INTO hsjc (sjc_chart, sjc_index, sjc_jc, sjc_rtf) VALUES (@p0, '0', 'oriental', @p1), (@p0, '1', 'ward', @p2)",
                 chart, "{\rtf1\ansi oriental\par}", "{\rtf1\ansi ward\par}")
            Exec("INSERT INTO sjc (sjc_chart, sjc_index, sjc_jc, sjc_rtf) VALUES (@p0, '0', 'western', @p1)", chart, "{\rtf1\ansi western\par}")
            Dim texts = OnScreen(Function()
                                     Dim jujung As New RichTextBoxEx(), memo As New RichTextBoxEx()
                                     Fn("modEMRGallevel", "Jujung", chart, jujung, memo, True, True)
                                     Return jujung.Text & "|" & memo.Text
                                 End Function).Result.ToString()
            Assert.Contains("oriental", texts.Split("|"c)(0))
            Assert.Contains("western", texts.Split("|"c)(0))
            Assert.Contains("ward", texts.Split("|"c)(1))
        Finally
            Exec("DELETE FROM hsjc WHERE sjc_chart = @p0", chart)
            Exec("DELETE FROM sjc WHERE sjc_chart = @p0", chart)
        End Try
    End Sub

    ' The lab shows a patient's earlier diagnoses from the history table of the chart's block: chart 51xxx lies in dd00052000.
    <Fact>
    Public Sub LabReadsTheDiagnosesFromTheHistoryTableOfTheChartsBlock()
        Dim chart = "00051" & Format(Date.Now.Ticks \ 10000 Mod 1000, "000")
        Exec("CREATE TABLE IF NOT EXISTS dd00052000 LIKE dd")
        Try
            Exec("INSERT INTO dd00052000 (dd_saup, dd_weibgu, dd_chart, dd_ymd, dd_gubun, dd_dup, dd_code, dd_myung) " &
                 "VALUES ('01', '2', @p0, '20261201', 'C', 1, 'J00', '급성 비인두염')", chart)
            Dim shown = OnScreen(Function()
                                     Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                     Dim lab = Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = "FrmEMRLab")
                                     Dim key As ValueType = Activator.CreateInstance(lab.GetType().Assembly.GetType("miteNo.modEMRLab+GdKey"))
                                     For Each f In {"Saup:01", "Weibgu:2", "Chart:" & chart, "Ymd:20261215"}
                                         key.GetType().GetField(f.Split(":"c)(0)).SetValue(key, f.Split(":"c)(1))
                                     Next
                                     lab.GetType().GetMethod("SkRead", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lab, {key})
                                     Dim sheet = CallByName(lab.GetType().GetProperty("sprSK", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lab), "ActiveSheet", CallType.Get)
                                     Return sheet.RowCount & ":" & sheet.Cells(0, 0).Value & ":" & sheet.Cells(0, 1).Value
                                 End Function).Result
            Assert.Equal("1:J00:급성 비인두염", shown)
        Finally
            Exec("DELETE FROM dd00052000 WHERE dd_chart = @p0", chart)
        End Try
    End Sub
End Class
