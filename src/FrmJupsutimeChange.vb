' Shows one record's chart number, name, date and time, lets the user change only the time, and
' writes it back to gd04.gd_time for the row whose gd_auto matches. The constructor stores the
' values, Load copies them into the controls, and OK or Enter runs Save, which closes the form
' only after a successful update.
Imports cspModCommon

Public Class FrmJupsutimeChange

    Private Structure JuptimeRecord
        Dim Auto As Integer
        Dim Chart As String
        Dim Suname As String
        Dim Ymd As String
        Dim Time As String
    End Structure

    ''' <summary>
    ''' Set once by the constructor; Save's UPDATE uses its Auto as the row key.
    ''' </summary>
    Dim jtR As JuptimeRecord

    Sub New(ByVal Auto As Integer, ByVal Chart As String, ByVal Suname As String,
            ByVal Ymd As String, ByVal Time As String)
        InitializeComponent()

        jtR.Auto = Auto
        jtR.Chart = Chart
        jtR.Suname = Suname
        jtR.Ymd = Ymd
        jtR.Time = Time
    End Sub

    Private Sub FrmJupsuTimeChange_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call GetMulriJupsuTimeRead()
        dtpYmd.IsInputReadOnly = True
    End Sub

    Private Sub GetMulriJupsuTimeRead()
        txtChart.Text = jtR.Chart
        txtName.Text = jtR.Suname

        If jtR.Ymd <> "" Then
            dtpYmd.Value = jtR.Ymd
        End If
        ' A four-character time such as "0930" is shown as "09:30"; any other length is shown
        ' unchanged.
        If jtR.Time.Length = 4 Then
            txtTime.Text = Microsoft.VisualBasic.Left(jtR.Time, 2) + ":" + Microsoft.VisualBasic.Mid(jtR.Time, 3)
        Else
            txtTime.Text = jtR.Time
        End If
        txtTime.Focus()
        txtTime.Select()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        Call Save()
    End Sub

    Private Sub Save()
        Dim kTime As String
        Dim strSql As String

        If Microsoft.VisualBasic.Trim(txtTime.Text) = "" Then
            Call modCommon.Msg("시간이 입력되지 않았습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
            txtTime.Select()
            Exit Sub
        End If

        ' Colons are stripped and the number is padded to four digits, so "9:05" becomes 905 and
        ' then "0905".
        kTime = Format(Microsoft.VisualBasic.Val(Replace(txtTime.Text, ":", "")), "0000")

        ' Rejects more than four digits, any non-digit such as "-", hours above 23 and minutes
        ' above 59, so "2460" fails on its minutes.
        If Not (kTime Like "####") OrElse Replace(Microsoft.VisualBasic.Trim(txtTime.Text), ":", "") Like "*[!0-9]*" _
          OrElse CInt(Microsoft.VisualBasic.Left(kTime, 2)) > 23 OrElse CInt(Microsoft.VisualBasic.Right(kTime, 2)) > 59 Then
            Call modCommon.Msg("시간 형식이 올바르지 않습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
            txtTime.Select()
            Exit Sub
        End If

        strSql = "
UPDATE gd04 SET gd_time = '{0}' WHERE gd_auto = {1} "

        strSql = String.Format(strSql, kTime, jtR.Auto)

        Call modCommon.My_EXECUTE(myCon, strSql, WSREC.DBDir)

        Call modCommon.Msg("환자의 물리치료 접수시간이 변경되었습니다.", MessageBoxButtons.OK, 1, "")

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtTime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTime.KeyPress
        ' Only digits, "-", Backspace, Ctrl+A, Ctrl+C and Ctrl+V get through, so a typed ":" is
        ' dropped and colons arrive only by paste or preloading.
        If Not ((e.KeyChar = "-" Or (e.KeyChar > "/" And e.KeyChar < ":") Or e.KeyChar = Convert.ToChar(Keys.Back))) _
          And Not (e.KeyChar = ChrW(1) Or e.KeyChar = ChrW(3) Or e.KeyChar = ChrW(22)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtTime_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTime.KeyDown
        ' Enter runs the same Save as OK, and Escape closes without saving.
        If e.KeyCode = Keys.Enter Then
            Call Save()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
