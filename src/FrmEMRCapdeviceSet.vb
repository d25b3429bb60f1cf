' Edits the shared capture settings object on FrmEMRCapture, then writes them to the caset table
' when Save is clicked. SaveBoolean reports to the caller whether the dialog closed after a
' completed save.
Imports cspModCommon.modCommon

Public Class FrmEMRCapdeviceSet
    Public SaveBoolean As Boolean

    Private Sub FrmEMRCapdeviceSet_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        '캡쳐 기본설정값 표시
        If FrmEMRCapture.CSet.DeviceName = "" = False Then
            CmbDevices.SelectedItem = FrmEMRCapture.CSet.DeviceName
        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExit.Click
        SaveBoolean = False
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        ' Stays False if anything below throws, and becomes True only after CapSetSave returns.
        SaveBoolean = False
        With FrmEMRCapture.CSet
            '== 장치설정 ==
            '캡쳐컴퓨터
            .Comname = ""
            If Trim(CmbComname.Text) = "" = False Then .Comname = CmbComname.SelectedItem
            '캡쳐장치
            .Devices = 0
            ' Devices keeps the list position, while DeviceName keeps the item text that the
            ' database row and the Load preselection use.
            If Trim(CmbDevices.Text) = "" = False Then .Devices = CmbDevices.SelectedIndex
            .DeviceName = ""
            If Trim(CmbDevices.Text) = "" = False Then .DeviceName = CmbDevices.SelectedItem
            '캡쳐종류
            .Etc = ""
            If Trim(CmbEtc.Text) = "" = False Then .Etc = CmbEtc.SelectedItem
            '캡쳐이미지
            .Type = ""
            If Trim(CmbType.Text) = "" = False Then .Type = CmbType.SelectedItem
            '포트번호
            .Comport = ""
            If Trim(CmbComport.Text) = "" = False Then .Comport = CmbComport.SelectedItem
            '풋스위치
            .Speeds = 0
            ' The trackbar's integer converts to digits, so Speeds takes the slider position.
            If Trim(TrBarSpeeds.Value) = "" = False Then .Speeds = Val(TrBarSpeeds.Value)
            '캡쳐소스
            .Sources = 0
            If Trim(CmbSources.Text) = "" = False Then .Sources = CmbSources.SelectedIndex
        End With
        CapSetSave()
        SaveBoolean = True
        Me.Close()
    End Sub

    Private Sub CapSetSave()
        Dim SqlStr As String
        With FrmEMRCapture.CSet
            SqlStr = "REPLACE INTO caset ( caset_comname, caset_device, caset_etc, caset_type, caset_comport, caset_sources, caset_speed, caset_etc1) VALUES ( "
            ' The value '1' in caset_etc1 marks this row as the active device setting.
            SqlStr = SqlStr & " '" & SqlText(.Comname) & "', '" & SqlText(.DeviceName) & "', '" & SqlText(.Etc) & "', '" & SqlText(.Type) & "', '" & SqlText(.Comport) & "', '" & .Sources & "', '" & .Speeds & "', '1')"
            My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
        End With
        '다른 장치설정 무효로 한다.
        SqlStr = $" UPDATE caset SET caset_etc1 = ''
                   WHERE caset_comname = '{SqlText(FrmEMRCapture.CSet.Comname)}'
                   AND caset_device <> '{SqlText(FrmEMRCapture.CSet.DeviceName)}'
                   AND caset_etc1 = '1' "
        ' Clears that mark on every other device row for the same capture computer, so only the
        ' device just saved stays marked.
        My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so that the value can sit inside a quoted SQL literal,
    ''' and returns "" for Nothing. For example, a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
