''' <summary>
''' Print settings of the glasses prescription, opened for one kind of input matching (the
''' prescription itself, an operation record, My Chart, or none): the printer it goes to (the
''' EyeExam_Printer setting).
''' </summary>
Public Class Frm안경처방전설정
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The matching kind is shown only in the title bar, so every kind reads and writes the same
    ''' EyeExam_Printer setting.
    ''' </summary>
    Private ReadOnly _matching As cspControls.검안실.Controller.InputMatchingKind
    Private ReadOnly cmbPrinter As New ComboBox()
    Private ReadOnly btnSave As New Button()
    Private ReadOnly btnClose As New Button()

    Public Sub New(matching As cspControls.검안실.Controller.InputMatchingKind)
        _matching = matching
        Me.Text = "안경처방전 설정 - " & matching.ToString()
        Me.Name = "Frm안경처방전설정"
        Me.Size = New System.Drawing.Size(380, 140)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.Controls.Add(New Label With {.Text = "프린터", .AutoSize = True, .Location = New System.Drawing.Point(12, 16)})
        cmbPrinter.Location = New System.Drawing.Point(70, 12) : cmbPrinter.Width = 280
        btnSave.Text = "저장" : btnSave.Location = New System.Drawing.Point(190, 56)
        btnClose.Text = "닫기" : btnClose.Location = New System.Drawing.Point(275, 56)
        Me.Controls.AddRange({cmbPrinter, btnSave, btnClose})
        For Each p As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            cmbPrinter.Items.Add(p)
        Next
        ' The saved name is set as text, not as a selected item, so a printer that is no longer
        ' installed still appears and is kept if saved unchanged.
        cmbPrinter.Text = My.Settings.EyeExam_Printer
        AddHandler btnSave.Click, Sub()
                                      ' Whatever is in the box, typed or picked, is saved trimmed.
                                      ' My.Settings.Save persists it before the form closes, while
                                      ' the close button discards changes.
                                      My.Settings.EyeExam_Printer = Trim(cmbPrinter.Text)
                                      My.Settings.Save()
                                      Me.Close()
                                  End Sub
        AddHandler btnClose.Click, Sub() Me.Close()
    End Sub
End Class
