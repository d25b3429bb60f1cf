' Stand-in for the maker's late-loaded module cspEMRJinchal.dll (class clsEMRJinchal): the consultation
' entry of a visit. The maker's consultation charting engine is not here: this stand-in shows the
' visit and the consultation codes the caller passes (JYsArr) and reports whether the user saved.

Namespace cspEMRJinchal
    Public Class clsEMRJinchal
        Public Property fChart As String = ""
        Public Property fYuhyung As String = ""
        Public Property fYmd As String = ""
        Public Property fWeibgu As String = ""
        ''' <summary>The consultation codes of the caller (an array of its code records).</summary>
        Public Property JYsArr As Object
        ''' <summary>True when the user confirmed the consultation.</summary>
        Public Property JYsSaved As Boolean

        Public Sub NewJinChal(user As Object)
            LateDb.Init(Nothing, Nothing)
            JYsSaved = Confirm(user)
        End Sub

        Public Sub JinChal(myCon As Object, WSREC As Object, WKSREC As Object, basePath As String, user As Object)
            LateDb.Init(myCon, WSREC)
            JYsSaved = Confirm(user)
        End Sub

        Private Function Confirm(user As Object) As Boolean
            Dim lines As New List(Of String)
            Dim arr = TryCast(JYsArr, IEnumerable)
            If arr IsNot Nothing Then
                For Each it In arr
                    If it Is Nothing Then Continue For
                    Dim code = LateDb.MemberStr(it, "Code"), name = LateDb.MemberStr(it, "Myung")
                    lines.Add(If(code = "" AndAlso name = "", it.ToString(), code & " " & name))
                Next
            End If
            Dim wj = LateDb.Query("SELECT wj_suname FROM " & LateDb.Q() & "wj WHERE wj_chart = @c", "@c", fChart)
            Dim who = fChart & " " & If(wj.Rows.Count > 0, LateDb.Str(wj.Rows(0), "wj_suname"), "")
            Dim msg = String.Format("진찰 - {0}  {1}  (외입 {2}, 유형 {3})", who, fYmd, fWeibgu, fYuhyung) & vbCrLf & vbCrLf &
                      If(lines.Count = 0, "진찰 코드 없음", String.Join(vbCrLf, lines)) & vbCrLf & vbCrLf & "진찰을 저장하시겠습니까?"
            Return MessageBox.Show(msg, "진찰 (" & LateDb.UserName(user) & ")", MessageBoxButtons.YesNo) = DialogResult.Yes
        End Function
    End Class
End Namespace
