' Hosts the TooSeokBase1 control, initialising it with the gubun and user, and closes itself on
' the control's exit event.
Imports System.ComponentModel
Imports cspControls
Imports cspModCommon

Public Class FrmTooSeokBase
    Private ReadOnly Property _gubun As String
    Sub New(gubun As String, mUser As cspVarSetup.clsVarSetup.userRecord)
        ' 이 호출은 디자이너에서 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        _gubun = gubun
        ' Must follow InitializeComponent, which creates TooSeokBase1.
        TooSeokBase1.FirstLoad(gubun, mUser)
    End Sub

    Private _isLoaded As Boolean = False
    Private Sub FrmTooSeokBase_Load(sender As Object, e As EventArgs) Handles Me.Load
        _isLoaded = True
    End Sub
    Private Sub TooSeokBase1_BtnExitClick(sender As Object, e As EventArgs) Handles TooSeokBase1.BtnExitClick
        Me.Close()
    End Sub
End Class
