' Exposes application preferences as shared properties that read or write persistent storage on
' every access. Two properties use the generated My.MySettings class, building a new instance for
' each get or set and saving on set. The rest share GetDefaultWeibgu and SetDefaultWeibgu, which
' store strings in SettingsBase(Of String) under each property's own name.
Imports cspModCommon
Imports cspModCommon.modCommon

Public Class SettingUtils
    Public Shared Property 위탁검사전송_채혈된항목만조회 As Boolean
        Get
            ' A fresh MySettings instance loads the persisted values, so the getter sees what was
            ' last saved, not an unsaved change made on some other instance.
            Dim setting As New My.MySettings
            Return setting.Gumsa_위탁검사전송_채혈된항목만조회
        End Get
        Set(value As Boolean)
            Dim setting As New My.MySettings With {
                .Gumsa_위탁검사전송_채혈된항목만조회 = value
            }
            ' Save is required because the value was assigned on a throwaway instance; without it
            ' the change is lost once this instance goes out of scope.
            setting.Save()
        End Set
    End Property

    Public Shared Property 위탁검사_기본의뢰기관 As String
        Get
            Dim setting As New My.MySettings
            Return setting.Gumsa_BaseWetak
        End Get
        Set(value As String)
            Dim setting As New My.MySettings With {
                .Gumsa_BaseWetak = value
            }
            setting.Save()
            ' The confirmation message is shown on every assignment, even when the value is
            ' unchanged.
            Msg("기본의뢰기관으로 설정되었습니다.!!")
        End Set
    End Property

    ''' <summary>
    ''' A stored value that is null, empty or whitespace is treated as unset. For example, "1" is
    ''' returned as is, but "  " yields "2".
    ''' </summary>
    Private Shared Function GetDefaultWeibgu(key As String) As String
        Dim str As String = SettingsBase(Of String).GetValue(key)

        If Not String.IsNullOrWhiteSpace(str) Then
            Return str
        End If

        Return "2"
    End Function

    Private Shared Sub SetDefaultWeibgu(key As String, value As String)
        ' The value is stored without checks, so storing a blank string makes later reads return
        ' "2".
        SettingsBase(Of String).SetValue(key, value)
    End Sub

    ' 약국 기본 외래/입원 설정
    Public Shared Property YakgukDefaultWeibgu As String
        Get
            ' NameOf makes the property name the storage key, so renaming a property stops it from
            ' finding its previously saved value.
            Return GetDefaultWeibgu(NameOf(YakgukDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(YakgukDefaultWeibgu), value)
        End Set
    End Property

    ' 주사 기본 외래/입원 설정
    Public Shared Property JusaDefaultWeibgu As String
        Get
            Return GetDefaultWeibgu(NameOf(JusaDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(JusaDefaultWeibgu), value)
        End Set
    End Property

    ' 물리치료 기본 외래/입원 설정
    Public Shared Property MuliDefaultWeibgu As String
        Get
            Return GetDefaultWeibgu(NameOf(MuliDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(MuliDefaultWeibgu), value)
        End Set
    End Property

    ' 시력검사 기본 외래/입원 설정
    Public Shared Property OptometryDefaultWeibgu As String
        Get
            Return GetDefaultWeibgu(NameOf(OptometryDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(OptometryDefaultWeibgu), value)
        End Set
    End Property

    ' 탕제 기본 외래/입원 설정
    Public Shared Property TangjeDefaultWeibgu As String
        Get
            Return GetDefaultWeibgu(NameOf(TangjeDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(TangjeDefaultWeibgu), value)
        End Set
    End Property

    ' 의뢰검사 기본 외래/입원 설정
    Public Shared Property HGumsaDefaultWeibgu As String
        Get
            Return GetDefaultWeibgu(NameOf(HGumsaDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(HGumsaDefaultWeibgu), value)
        End Set
    End Property

    ' 의뢰물리치료 기본 외래/입원 설정
    Public Shared Property HMuliDefaultWeibgu As String
        Get
            Return GetDefaultWeibgu(NameOf(HMuliDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(HMuliDefaultWeibgu), value)
        End Set
    End Property

    ' 처방조회 최초 기본 외래/입원 설정
    Public Shared Property ChimguDefaultWeibgu As String
        Get
            Return GetDefaultWeibgu(NameOf(ChimguDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(ChimguDefaultWeibgu), value)
        End Set
    End Property

    ' 투약조회 최초 기본 외래/입원 설정
    Public Shared Property ToosukDefaultWeibgu As String
        Get
            ' Like the other getters, nothing is cached here, and each read goes back to the
            ' store.
            Return GetDefaultWeibgu(NameOf(ToosukDefaultWeibgu))
        End Get
        Set(value As String)
            SetDefaultWeibgu(NameOf(ToosukDefaultWeibgu), value)
        End Set
    End Property
End Class
