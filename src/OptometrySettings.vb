' Loads three optometry-room preferences into controls at construction and writes each back when
' its control changes. Save and reset buttons only raise events for the host; two other buttons
' open other settings screens.
Imports cspControls.검안실.Controller
Imports miteNo.Optometry.Common
Imports cspModCommon

Public Class OptometrySettings
    ''' <summary>
    ''' Stays False until the constructor finishes, so the CheckedChanged handlers ignore changes
    ''' made while loading saved values.
    ''' </summary>
    Private _isLoaded As Boolean = False

    Public Event 화면저장_Clicked()
    Public Event 화면초기화_Clicked()
    Private mySet As New My.MySettings

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        If ComponentModel.LicenseManager.UsageMode = ComponentModel.LicenseUsageMode.Designtime Then Exit Sub

        '초진환자 초기 설정
        defaultWeibControl.CheckedIndex = CType(Val(SettingUtils.OptometryDefaultWeibgu), Integer)

        chkKicho.Checked = mySet.Optometry_Kicho

        chkSort.Checked = SettingsBool.검안실_입력일시정렬
        _isLoaded = True
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        RaiseEvent 화면저장_Clicked()
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        RaiseEvent 화면초기화_Clicked()
    End Sub

    Private Sub btn안경처방전설정_Click(sender As Object, e As EventArgs) Handles btn안경처방전설정.Click
        Cls안경처방전출력.Show(InputMatchingKind.None)
    End Sub

    Private Sub defaultWeibControl_CheckedChanged(weibgu As Integer) Handles defaultWeibControl.CheckedChanged
        ' Saved as a string; the constructor reads it back through Val, so non-numeric text yields
        ' index 0.
        If _isLoaded = True Then SettingUtils.OptometryDefaultWeibgu = CStr(defaultWeibControl.CheckedIndex)
    End Sub

    Private Sub btn검사결과출력설정_Click(sender As Object, e As EventArgs) Handles btn검사결과출력설정.Click
        ModOptometry.Show검사결과출력설정()
    End Sub

    Private Sub chkKicho_CheckedChanged(sender As Object, e As EventArgs) Handles chkKicho.CheckedChanged
        If _isLoaded = True Then
            ' Persisted via mySet.Save, whose message says the change applies only after the
            ' optometry room restarts.
            mySet.Optometry_Kicho = chkKicho.Checked
            SaveMySet()
        End If
    End Sub

    Private Sub chkSort_CheckedChanged(sender As Object, e As EventArgs) Handles chkSort.CheckedChanged
        ' Unlike Kicho, written straight to SettingsBool with no explicit save or message here.
        If _isLoaded = True Then SettingsBool.검안실_입력일시정렬 = chkSort.Checked
    End Sub

    Private Sub SaveMySet()
        mySet.Save()
        modCommon.Msg("설정이 저장되었습니다. 검안실을 재실행 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub
End Class
