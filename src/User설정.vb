' A settings panel for the eye-exam room. On load it shows the saved eye-exam printer and the
' input-date sort flag, then fills the printer list from the installed printers. The printer
' choice is saved only when its button is pressed, while the sort flag is written as soon as the
' box changes. Display save and reset are passed to the host through DisplaySetting, and the other
' buttons open separate settings forms.
Imports cspControls.검안실.Controller
Imports cspDrawPrint
Imports cspModels.검안실
Imports DevComponents.DotNetBar
Imports cspChPrint
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports cspModCommon
Imports miteNo.Optometry.Common

Public Class User설정
    Public Property mUsrR As cspVarSetup.clsVarSetup.userRecord
    Private ReadOnly mySet As My.MySettings = New My.MySettings
    ''' <summary>
    ''' Set true only at the end of Load, after the controls hold their saved values.
    ''' </summary>
    Private _isLoaded As Boolean = False

    Public Event 안과검사설정Changed()
    Public Event DisplaySetting(k As String)

    Private Sub User설정_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skips reading settings and printers when the control is shown in a designer.
        If Not cspModCommon.DesignUtils.IsDesignTime Then
            LoadSetting()
            PrinterComboSet()

            _isLoaded = True
        End If
    End Sub

    Private Sub btn검사후설정_Click(sender As Object, e As EventArgs) Handles btn검사후설정.Click
        Dim frm = New Frm안과검사후설정
        frm.Show()
    End Sub

    Private Sub btn안과검사설정_Click(sender As Object, e As EventArgs) Handles btn안과검사설정.Click
        Dim frm = New Frm안과검사설정(mUsrR)
        ' ShowDialog blocks, so the event fires only after the dialog closes, however it was
        ' closed.
        frm.ShowDialog()

        RaiseEvent 안과검사설정Changed()
    End Sub

    Private Sub LoadSetting()
        cmbPrinter.Text = mySet.EyeExam_Printer
        chkSort.Checked = SettingsBool.검안실_입력일시정렬
    End Sub

    Private Sub PrinterComboSet()
        ' Any exception while listing printers is swallowed, which can leave the list empty or
        ' partly filled.
        Try
            For Each s As String In PrinterSettings.InstalledPrinters
                cmbPrinter.Items.Add(s)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPrintSave_Click(sender As Object, e As EventArgs) Handles btnPrintSave.Click
        ' The null-conditional stores Nothing when Text is null; otherwise it saves the trimmed
        ' name.
        mySet.EyeExam_Printer = cmbPrinter.Text?.Trim()
        mySet.Save()

        Msg("저장되었습니다.!!", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub btnDispSave_Click(sender As Object, e As EventArgs) Handles btnDispSave.Click
        ' The host tells save and reset apart by the key string, here "저장" and "초기화" below.
        RaiseEvent DisplaySetting("저장")
    End Sub

    Private Sub btnDispReset_Click(sender As Object, e As EventArgs) Handles btnDispReset.Click
        RaiseEvent DisplaySetting("초기화")
    End Sub

    Private Sub btn처방설정_Click(sender As Object, e As EventArgs) Handles btn처방설정.Click
        Dim frm = New Frm안과검사처방설정()
        frm.ShowDialog()
    End Sub

    Private Sub btn안경처방전설정_Click(sender As Object, e As EventArgs) Handles btn안경처방전설정.Click
        Cls안경처방전출력.Show(InputMatchingKind.안경처방전)
    End Sub

    Private Sub btnOpRecords_Click(sender As Object, e As EventArgs) Handles btnOpRecords.Click
        Cls안경처방전출력.Show(InputMatchingKind.Operation)
    End Sub

    Private Sub btnMyChart_Click(sender As Object, e As EventArgs) Handles btnMyChart.Click
        Cls안경처방전출력.Show(InputMatchingKind.MyChart)
    End Sub

    Private Sub btn검사결과출력설정_Click(sender As Object, e As EventArgs) Handles btn검사결과출력설정.Click
        ModOptometry.Show검사결과출력설정()
    End Sub

    Private Sub chkSort_CheckedChanged(sender As Object, e As EventArgs) Handles chkSort.CheckedChanged
        ' LoadSetting sets Checked during Load, which fires this handler, so the guard stops that
        ' from writing the just-read value back.
        If _isLoaded Then
            SettingsBool.검안실_입력일시정렬 = chkSort.Checked
        End If
    End Sub
End Class
