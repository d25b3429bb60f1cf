' Shows a chart's eye-exam history and, once the user confirms, hands the selected exam to the
' delegate given at construction, then closes.
Imports cspControls.Controller.안과검사.안과검사Controller
Imports cspModCommon
Imports cspModCommon.modCommon

Public Class Frm안과검사과거력


    Private ReadOnly delgDataLoad As delgDataLoad


    Public Event Repeat(ee As EyeExamModel)

    Public Sub New(chart As String, ByVal delgDataLoad As delgDataLoad)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        User안과검사과거력1.DataLoad(chart)
        Me.delgDataLoad = delgDataLoad
    End Sub

    Private Sub btn저장_Click(sender As Object, e As EventArgs) Handles btn저장.Click
        Me.Close()
    End Sub
    Private Sub btn반복_Click(sender As Object, e As EventArgs) Handles btn반복.Click
        If Msg("해당 정보를 반복하시겠습니까?" & vbCrLf & vbCrLf & "※ 반복 후에 저장을 해야 적용됩니다.!!", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Return
        End If

        ' The chosen exam reaches the caller only through this delegate, and as the prompt warns,
        ' nothing is applied until the caller saves.
        delgDataLoad.Invoke(User안과검사과거력1.selected_ee)

        Me.Close()
    End Sub
End Class
