' Writes a code string to the Gumsa_BaseWetak setting, confirms it with a message, and reads it
' back from that setting.
Imports cspModCommon

Public Class 기본의뢰기관설정

    Public Sub Save(code As String)
        Dim ms As New My.MySettings
        ms.Gumsa_BaseWetak = code
        ' Saving writes the value to disk, so GetCode returns it in later runs.
        ms.Save()
        modCommon.Msg("기본의뢰기관으로 설정되었습니다.!!", MessageBoxButtons.OK, 1, "")
    End Sub
    Public Function GetCode() As String
        Dim ms As New My.MySettings
        Return ms.Gumsa_BaseWetak
    End Function
End Class
