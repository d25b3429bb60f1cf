' Stands in for the maker's shared library cspModCommon: BaseListR, the hospital's on/off options,
' and the option groups of BaseListData. An option is on when table baselist holds the row
' (bl_gubun = the group, bl_code = the option name); text options read bl_myung of that row.
Imports System.Threading.Tasks

Namespace cspModCommon

    ''' <summary>Reads the baselist options (cached until a baselist row changes).</summary>
    Public Class BaseListOptions
        Private Shared ReadOnly _flags As New Dictionary(Of String, Boolean)
        Private Shared ReadOnly _texts As New Dictionary(Of String, String)

        Friend Shared Sub Forget()
            SyncLock _flags
                _flags.Clear()
                _texts.Clear()
            End SyncLock
        End Sub

        Friend Shared Function Flag(group As String, name As String) As Boolean
            Dim k = group & "|" & name
            SyncLock _flags
                Dim v As Boolean
                If _flags.TryGetValue(k, v) Then Return v
            End SyncLock
            Dim r = clsBaseList.Exists(group, name)
            SyncLock _flags
                _flags(k) = r
            End SyncLock
            Return r
        End Function

        Friend Shared Sub SetFlag(group As String, name As String, value As Boolean)
            If value Then clsBaseList.Replace(group, name, "1") Else clsBaseList.Delete(group, name)
        End Sub

        Friend Shared Function Text(group As String, name As String, Optional column As String = "bl_myung") As String
            Dim k = group & "|" & name & "|" & column
            SyncLock _flags
                Dim v As String = Nothing
                If _texts.TryGetValue(k, v) Then Return v
            End SyncLock
            Dim r = ""
            Try
                Dim dt = SelectP($"SELECT {column} FROM baselist WHERE bl_gubun = @p0 AND bl_code = @p1 LIMIT 1", WSREC.DBDir, group, name)
                If dt.Rows.Count > 0 Then r = TrimStr(dt.Rows(0)(0))
            Catch ex As Exception
                ErrLog2("BaseListOptions.Text: " & ex.Message)
            End Try
            SyncLock _flags
                _texts(k) = r
            End SyncLock
            Return r
        End Function

        ''' <summary>bl_code → bl_myung of every row of a group, in bl_code order.</summary>
        Friend Shared Function Items(group As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)
            Try
                For Each r As DataRow In SelectP("SELECT bl_code, bl_myung FROM baselist WHERE bl_gubun = @p0 ORDER BY bl_code", WSREC.DBDir, group).Rows
                    d(TrimStr(r(0))) = TrimStr(r(1))
                Next
            Catch ex As Exception
                ErrLog2("BaseListOptions.Items: " & ex.Message)
            End Try
            Return d
        End Function

        ' ---- the option groups of BaseListR -----------------------------------------------------
        Public Property MediTong As New OnOff("MediTong")
        Public Property EMR인증 As New OnOff("EMR인증")
        Public Property 고혈압당뇨병 As New OnOff("고혈압당뇨병")
        Public Property 첩약건보 As New OnOff("첩약건보")
        Public Property 지원실 As New 지원실Group()
        Public Property 병동 As New 병동Group()
        Public Property 검안실 As New 검안실Group()
        Public Property 수술실 As New 수술실Group()

        Public ReadOnly Property 채혈시검체크 As Boolean
            Get
                Return Flag("기본", "채혈시검체크")
            End Get
        End Property

        ''' <summary>A group with one "사용" (in use) option.</summary>
        Public Class OnOff
            Private ReadOnly _group As String
            Public Sub New(group As String)
                _group = group
            End Sub
            Public ReadOnly Property 사용 As Boolean
                Get
                    Return Flag(_group, "사용")
                End Get
            End Property
        End Class

        Public Class 지원실Group
            Private Function F(name As String) As Boolean
                Return Flag("지원실", name)
            End Function
            Public ReadOnly Property 검사실_결과치자동저장X As Boolean
                Get
                    Return F("검사실_결과치자동저장X")
                End Get
            End Property
            Public ReadOnly Property 검사실_저장시검자동체크 As Boolean
                Get
                    Return F("검사실_저장시검자동체크")
                End Get
            End Property
            Public ReadOnly Property 출력_포트변환사용안함 As Boolean
                Get
                    Return F("출력_포트변환사용안함")
                End Get
            End Property
            Public ReadOnly Property 방사선실_촬영완료전송X As Boolean
                Get
                    Return F("방사선실_촬영완료전송X")
                End Get
            End Property
            Public ReadOnly Property 방사선실_처리데이터만보기 As Boolean
                Get
                    Return F("방사선실_처리데이터만보기")
                End Get
            End Property
            Public ReadOnly Property 검사실_검사완료전송X As Boolean
                Get
                    Return F("검사실_검사완료전송X")
                End Get
            End Property
            Public ReadOnly Property 검사실_검사결과사유입력 As Boolean
                Get
                    Return F("검사실_검사결과사유입력")
                End Get
            End Property
            Public ReadOnly Property 물리치료실_환자리스트시간표시안함 As Boolean
                Get
                    Return F("물리치료실_환자리스트시간표시안함")
                End Get
            End Property
            Public ReadOnly Property 물리치료실_접수시간변경사용 As Boolean
                Get
                    Return F("물리치료실_접수시간변경사용")
                End Get
            End Property
            Public ReadOnly Property 검사실_위탁검사저장리스트완료 As Boolean
                Get
                    Return F("검사실_위탁검사저장리스트완료")
                End Get
            End Property
            Public ReadOnly Property 검사실_위탁검사자동채혈 As Boolean
                Get
                    Return F("검사실_위탁검사자동채혈")
                End Get
            End Property
            Public ReadOnly Property 검사실_결과치방향표시우측표시 As Boolean
                Get
                    Return F("검사실_결과치방향표시우측표시")
                End Get
            End Property
        End Class

        Public Class 병동Group
            Public ReadOnly Property 채혈바코드만출력 As Boolean
                Get
                    Return Flag("병동", "채혈바코드만출력")
                End Get
            End Property
        End Class

        Public Class 수술실Group
            Public ReadOnly Property 진료예약X As Boolean
                Get
                    Return Flag("수술실", "진료예약X")
                End Get
            End Property
        End Class

        Public Class 검안실Group
            Public ReadOnly Property 주요과목저장 As Boolean
                Get
                    Return Flag("검안실", "주요과목저장")
                End Get
            End Property
            Public ReadOnly Property 안과검사환자연동 As Boolean
                Get
                    Return Flag("검안실", "안과검사환자연동")
                End Get
            End Property
            ''' <summary>The eye-exam kinds (group 검안실_항목: code → name).</summary>
            Public ReadOnly Property 항목 As Dictionary(Of String, String)
                Get
                    Return Items("검안실_항목")
                End Get
            End Property
            ''' <summary>The forum viewer: on when the row exists; id in bl_myung, password in bl_etc1.</summary>
            Public ReadOnly Property forumViewer As New ForumViewerOption()
        End Class

        Public Class ForumViewerOption
            Public ReadOnly Property Use As Boolean
                Get
                    Return Flag("검안실", "forumViewer")
                End Get
            End Property
            Public ReadOnly Property id As String
                Get
                    Return Text("검안실", "forumViewer", "bl_myung")
                End Get
            End Property
            Public ReadOnly Property pwd As String
                Get
                    Return Text("검안실", "forumViewer", "bl_etc1")
                End Get
            End Property
        End Class
    End Class

    Partial Public Module modCommon
        ''' <summary>The hospital's options (table baselist).</summary>
        Public BaseListR As New BaseListOptions()
    End Module

    Partial Public Class BaseListData
        Public Shared ReadOnly Property 검사실 As New 검사실Options()
        Public Shared ReadOnly Property 약국 As New 약국Options()
        Public Shared ReadOnly Property 물리치료실 As New 물리치료실Options()
        Public Shared ReadOnly Property 검안실 As New 검안실Options()
        Public Shared ReadOnly Property CsMedi As New CsMediOptions()

        Public Class 검사실Options
            Public Property OutlabSendBirthday As Boolean
                Get
                    Return BaseListOptions.Flag("검사실", "OutlabSendBirthday")
                End Get
                Set(value As Boolean)
                    BaseListOptions.SetFlag("검사실", "OutlabSendBirthday", value)
                End Set
            End Property
        End Class

        Public Class 약국Options
            Public Property PrintShowOnlyHosName As Boolean
                Get
                    Return BaseListOptions.Flag("약국", "PrintShowOnlyHosName")
                End Get
                Set(value As Boolean)
                    BaseListOptions.SetFlag("약국", "PrintShowOnlyHosName", value)
                End Set
            End Property
        End Class

        Public Class 물리치료실Options
            Public ReadOnly Property 지시오더종류없이저장가능 As Boolean
                Get
                    Return BaseListOptions.Flag("물리치료실", "지시오더종류없이저장가능")
                End Get
            End Property
        End Class

        Public Class 검안실Options
            Public ReadOnly Property 안경처방전참고사항 As String
                Get
                    Return BaseListOptions.Text("검안실", "안경처방전참고사항")
                End Get
            End Property
        End Class

        Public Class CsMediOptions
            ''' <summary>The key of the drug-information service (row CsMedi/Key, bl_myung).</summary>
            Public Function GetKey() As Task(Of String)
                Return Task.FromResult(BaseListOptions.Text("CsMedi", "Key"))
            End Function
        End Class
    End Class

End Namespace
