''' <summary>
''' Adds an item to an order set list (the jys table) of one kind (JGubun): code, name, dose per
''' time, times a day, total days, usage and a note. The list screen reloads after it closes.
''' </summary>
Public Class frmOrder
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The jys_gubun value that every row from this dialog is saved under. The next jys_dup is also
    ''' numbered within this group.
    ''' </summary>
    Private ReadOnly _jGubun As String
    Private ReadOnly txtCode As New TextBox()
    Private ReadOnly txtMyung As New TextBox()
    Private ReadOnly txtIlto As New TextBox()
    Private ReadOnly txtHaesu As New TextBox()
    Private ReadOnly txtChongto As New TextBox()
    Private ReadOnly txtYongbup As New TextBox()
    Private ReadOnly txtChamgo As New TextBox()
    Private ReadOnly btnSave As New Button()
    Private ReadOnly btnClose As New Button()

    Public Sub New(JGubun As String)
        _jGubun = JGubun
        Me.Text = "처방 항목 추가"
        Me.Name = "frmOrder"
        Me.Size = New System.Drawing.Size(360, 330)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.FormBorderStyle = FormBorderStyle.FixedDialog

        ' Each pair is a label text and its textbox, placed 30 pixels apart. The seventh pair (i =
        ' 6) puts its box at y = 12 + 180 = 192, above the buttons at y = 240.
        Dim fields = {("코드", txtCode), ("명칭", txtMyung), ("일투", txtIlto), ("일수(D)", txtHaesu), ("총투", txtChongto), ("용법", txtYongbup), ("참고사항", txtChamgo)}
        For i As Integer = 0 To fields.Length - 1
            Dim lbl As New Label With {.Text = fields(i).Item1, .AutoSize = True, .Location = New System.Drawing.Point(12, 16 + i * 30)}
            fields(i).Item2.Location = New System.Drawing.Point(90, 12 + i * 30)
            fields(i).Item2.Width = 230
            Me.Controls.Add(lbl)
            Me.Controls.Add(fields(i).Item2)
        Next
        ' The three count fields start at "1", so they pass the numeric check unless the user
        ' changes them.
        txtIlto.Text = "1" : txtHaesu.Text = "1" : txtChongto.Text = "1"
        btnSave.Text = "저장" : btnSave.Location = New System.Drawing.Point(160, 240)
        btnClose.Text = "닫기" : btnClose.Location = New System.Drawing.Point(245, 240)
        Me.Controls.AddRange({btnSave, btnClose})
        AddHandler btnSave.Click, AddressOf btnSave_Click
        AddHandler btnClose.Click, Sub() Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Dim code As String = Trim(txtCode.Text)
        If code = "" Then
            cspModCommon.modCommon.Msg("코드를 입력하세요.!!")
            txtCode.Focus()
            Return
        End If
        ' IsNumeric accepts decimals. Only 일투 is stored as a Double, while 일수 and 총투 go through
        ' CInt, which rounds a decimal entry to a whole number.
        If Not IsNumeric(txtIlto.Text) OrElse Not IsNumeric(txtHaesu.Text) OrElse Not IsNumeric(txtChongto.Text) Then
            cspModCommon.modCommon.Msg("일투, 일수, 총투는 숫자로 입력하세요.!!")
            Return
        End If
        Dim con = cspModCommon.modCommon.myCon
        Dim db As String = cspModCommon.modCommon.WSREC.DBDir
        ' The MAX lookup and the insert run in one Transaction call on the same connection. The
        ' dialog closes only when Transaction returns True, so on failure the typed values stay
        ' for another try.
        Dim ok = cspModCommon.modCommon.Transaction(con,
            Sub()
                ' The new jys_dup is one past the largest in this gubun. IFNULL gives 0 for an
                ' empty group, so the first row gets 1, and existing dups 1, 2 and 5 give 6.
                Dim dup As Integer = cspModCommon.modCommon.DpQueryFirst(Of Integer)(con,
                    "SELECT IFNULL(MAX(jys_dup), 0) FROM jys WHERE jys_gubun = @gubun", New With {.gubun = _jGubun}, db)
                cspModCommon.modCommon.DpExecute(con,
                    "INSERT INTO jys (jys_gubun, jys_dup, jys_code, jys_myung, jys_gu, jys_wecode, jys_ilto, jys_haesu, jys_chongto, jys_yongbup, jys_chamgo) " &
                    "VALUES (@gubun, @dup, @code, @myung, '', '', @ilto, @haesu, @chongto, @yongbup, @chamgo)",
                    New With {.gubun = _jGubun, .dup = dup + 1, .code = code, .myung = Trim(txtMyung.Text), .ilto = CDbl(txtIlto.Text),
                              .haesu = CInt(txtHaesu.Text), .chongto = CInt(txtChongto.Text), .yongbup = Trim(txtYongbup.Text), .chamgo = Trim(txtChamgo.Text)}, db)
            End Sub)
        If ok Then Me.Close()
    End Sub
End Class
