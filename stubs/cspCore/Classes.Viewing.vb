' Stands in for the maker's shared library cspModCommon: cls열람, who may read a patient's
' records (the right "EMR열람" of table memberauth; an administrator reads everything) and the
' hand-off to the EMR viewer library. Written from the callers in src/.
Imports cspVarSetup

Namespace cspModCommon

    Public NotInheritable Class cls열람
        Private Const RightName As String = "EMR열람"

        ''' <summary>True when <paramref name="usr"/> may read the records of the patient.</summary>
        Public Shared Function CanReading(usr As clsVarSetup.userRecord, chart As String, weibgu As String, ymd As String) As Boolean
            Dim u = usr
            Return authReadFromID(u, RightName, False)
        End Function

        ''' <summary>The WHERE part that limits a record query (date column <paramref name="ymdColumn"/>) to what
        ''' <paramref name="usr"/> may read: "" for all, a condition matching nothing when he may read none.</summary>
        Public Shared Function MakeQuery(ymdColumn As String, usr As clsVarSetup.userRecord, chart As String, weibgu As String) As String
            If CanReading(usr, chart, weibgu, "") Then Return ""
            Return " AND 1 = 0 "
        End Function

        Private Shared _viewer As Form

        ''' <summary>Shows the EMR viewer (cspEMRManagement.dll) for the patient when the user may read the records: one
        ''' viewer, the one opened before giving way to the patient now loaded.</summary>
        Public Shared Sub EMRViewerLoad(usr As clsVarSetup.userRecord, chart As String, Optional arg3 As Object = Nothing, Optional arg4 As Boolean = True,
                                        Optional arg5 As Object = Nothing, Optional ymd As String = "", Optional arg7 As Object = Nothing, Optional weibgu As String = "")
            If Not CanReading(usr, chart, weibgu, ymd) Then
                Msg($"{usr.Name}님은 진료기록 열람 권한이 없습니다.", MessageBoxButtons.OK, 2, "")
                Return
            End If
            Try
                If _viewer IsNot Nothing AndAlso Not _viewer.IsDisposed Then _viewer.Close()
                Dim before = Application.OpenForms.Cast(Of Form)().ToList()
                DllReflection("cspEMRManagement.dll", "clsEMRManagement").EMRViewer(Nothing, usr, chart, If(ymd, ""))
                _viewer = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Not before.Contains(f))
            Catch ex As Exception
                ErrLog2("cls열람.EMRViewerLoad: " & ex.Message)
                Msg("EMR 뷰어를 열 수 없습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 3, "")
            End Try
        End Sub
    End Class

End Namespace
