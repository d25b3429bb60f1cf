' Dialog that prints a QC barcode. The chosen test group and level are read from the combo text
' and combined into a fixed-prefix code. The code is sent to a late-bound printer class, then the
' form closes.
Imports System.Windows.Forms
Public Class FrmQCBarcode
    Private ReadOnly Property MidGubun As Integer
        Get
            ' Reads the leading digit of the item text, so every item must start with its number.
            Return Val(Strings.Left(cmbGubun.Text, 1))
        End Get
    End Property
    Private ReadOnly Property MidName As String
        Get
            ' Text after the first space, e.g. "2 면역검사" gives 면역검사.
            Return Split(cmbGubun.Text, " ", 2)(1)
        End Get
    End Property
    Private ReadOnly Property Level As Integer
        Get
            Return Val(Strings.Left(cmbLevel.Text, 1))
        End Get
    End Property

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call ComboSet_Gubun()
        Call ComboSet_Level()
    End Sub
    Private Sub ComboSet_Gubun()
        cmbGubun.Items.AddRange({
                               "1 일반화학검사", "2 면역검사", "3 일반혈액검사", "4 전해질검사", "5 소변검사"})
        cmbGubun.SelectedIndex = 0
    End Sub
    Private Sub ComboSet_Level()
        For i = 1 To 5
            cmbLevel.Items.Add($"{i} Level")
        Next
        cmbLevel.SelectedIndex = 0
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        '출력포트 설정 만약 시스템 설정에서 별도로 처리할수 있으면 별도로 처리
        Dim LabBCode As String
        Dim LabBPort As String
        Dim LabBPortNum As Integer
        ' If the setup check fails, the form stays open after the message.
        If Not SetupChecking(LabBCode, LabBPortNum, LabBPort, "2", False) Then
            Msg("검사실 바코드 설정을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' e.g. group 2 and level 3 give 9999999923.
        Dim QCdata = $"99999999{MidGubun}{Level}"
        DllRef("cspChPrint.dll", "clsBarcode").QcBarcodePrint(LabBCode, LabBPort, QCdata, MidName)

        Me.Close()
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub
End Class
