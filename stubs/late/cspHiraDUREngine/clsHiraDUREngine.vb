' Stand-in for the maker's late-loaded module cspHiraDUREngine.dll (class clsHiraDUREngine): the
' sending of dispensed prescriptions to the national drug-utilisation review service. That
' government service is not reachable here; this stand-in tells the user so and sends nothing.

Namespace cspHiraDUREngine
    Public Class clsHiraDUREngine
        ''' <summary>Would send the pharmacy's dispensing data to the review service; here it only reports that the service is not available.</summary>
        Public Function PhamacyHiraDURSend2017(myCon As Object, WSREC As Object, WKSREC As Object, user As Object, Optional basePath As String = "") As Boolean
            MessageBox.Show("DUR 점검 서비스에 연결할 수 없습니다." & vbCrLf & "(이 설치에는 DUR 모듈이 없습니다.)", "DUR", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Function
    End Class
End Namespace
