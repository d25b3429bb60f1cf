''' <summary>
''' Print settings of the eye exam results: the printer the results go to (the EyeExam_Printer
''' setting the exam screen prints with).
''' </summary>
Public Class Frm검사결과출력설정
    Inherits DevComponents.DotNetBar.OfficeForm

    Private ReadOnly cmbPrinter As New ComboBox()
    Private ReadOnly btnSave As New Button()
    Private ReadOnly btnClose As New Button()

    Public Sub New()
        Me.Text = "검사결과 출력 설정"
        Me.Name = "Frm검사결과출력설정"
        Me.Size = New System.Drawing.Size(380, 140)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.Controls.Add(New Label With {.Text = "프린터", .AutoSize = True, .Location = New System.Drawing.Point(12, 16)})
        cmbPrinter.Location = New System.Drawing.Point(70, 12) : cmbPrinter.Width = 280
        btnSave.Text = "저장" : btnSave.Location = New System.Drawing.Point(190, 56)
        btnClose.Text = "닫기" : btnClose.Location = New System.Drawing.Point(275, 56)
        Me.Controls.AddRange({cmbPrinter, btnSave, btnClose})
        ' InstalledPrinters lists the printers installed on this machine, but the combo keeps its
        ' default editable style, so a name typed by hand can be saved too.
        For Each p As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            cmbPrinter.Items.Add(p)
        Next
        ' Setting Text shows the stored printer even when it is not installed here.
        cmbPrinter.Text = My.Settings.EyeExam_Printer
        AddHandler btnSave.Click, Sub()
                                      ' The trimmed text is stored as is, with no check against
                                      ' the installed list, and Save writes the setting to disk so
                                      ' it lasts after a restart.
                                      My.Settings.EyeExam_Printer = Trim(cmbPrinter.Text)
                                      My.Settings.Save()
                                      Me.Close()
                                  End Sub
        ' Closing this way leaves the stored printer unchanged.
        AddHandler btnClose.Click, Sub() Me.Close()
    End Sub
End Class
