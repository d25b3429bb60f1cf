' Stands in for the maker's shared library cspModCommon: the service locator Bootstrapper.Services
' with the services the program registers in it (the read right of the MMSE common form, the
' subject that hands text to the progress note of the main screen), and CsDUR.감염병의심정보,
' the infectious-disease inquiry of the government DUR service, which is a plain stand-in here
' (no DUR connection: it says so). Written from the callers in src/.
Imports cspVarSetup

Namespace cspModCommon

    ''' <summary>Rights on the common EMR forms (공통서식).</summary>
    Public Interface IFixedFormAuthService
        ''' <summary>True when user <paramref name="userId"/> may read the MMSE-K form.</summary>
        Function HasMMSEReadAuth(userId As String) As Boolean
    End Interface

    ''' <summary>Hands text to the progress note (경과기록) of the main screen.</summary>
    Public Interface IProgressNoteSubject
        ''' <summary>Sends <paramref name="rtf"/> (RTF, colours kept) from <paramref name="sender"/> to the progress note.</summary>
        Sub NotifyWithColor(sender As Object, rtf As String)
    End Interface

    ''' <summary>The services of the program, found by their interface type.</summary>
    Public NotInheritable Class Bootstrapper
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Services As ServiceRegistry = CreateServices()

        Private Shared Function CreateServices() As ServiceRegistry
            Dim s As New ServiceRegistry()
            s.Register(GetType(IFixedFormAuthService), New FixedFormAuthService())
            s.Register(GetType(IProgressNoteSubject), New ProgressNoteSubject())
            Return s
        End Function
    End Class

    ''' <summary>The registered services: one instance per interface type.</summary>
    Public NotInheritable Class ServiceRegistry
        Implements IServiceProvider

        Private ReadOnly _services As New Dictionary(Of Type, Object)

        ''' <summary>Registers (or replaces) the service of <paramref name="serviceType"/>.</summary>
        Public Sub Register(serviceType As Type, service As Object)
            SyncLock _services
                _services(serviceType) = service
            End SyncLock
        End Sub

        ''' <summary>The service of <paramref name="serviceType"/>; Nothing when none is registered.</summary>
        Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
            If serviceType Is Nothing Then Return Nothing
            SyncLock _services
                Dim found As Object = Nothing
                If _services.TryGetValue(serviceType, found) Then Return found
            End SyncLock
            Return Nothing
        End Function
    End Class

    ''' <summary>The read right of the MMSE-K form is the select right on screen "MMSE-K" in table memberauth
    ''' (an administrator or a user with every right may read it).</summary>
    Friend NotInheritable Class FixedFormAuthService
        Implements IFixedFormAuthService

        Private Const FormName As String = "MMSE-K"

        Public Function HasMMSEReadAuth(userId As String) As Boolean Implements IFixedFormAuthService.HasMMSEReadAuth
            If String.IsNullOrWhiteSpace(userId) Then Return False
            Dim u As New clsVarSetup.userRecord With {.ID = userId.Trim()}
            Return authReadFromID(u, FormName, False)
        End Function
    End Class

    ''' <summary>Text sent to the progress note: the main screen's progress note handles NoteArrived.</summary>
    Public NotInheritable Class ProgressNoteSubject
        Implements IProgressNoteSubject

        ''' <summary>Raised for each text sent; <paramref name="sender"/> is the main screen the sending form belongs to.</summary>
        Public Event NoteArrived(sender As Object, rtf As String)

        Public Sub NotifyWithColor(sender As Object, rtf As String) Implements IProgressNoteSubject.NotifyWithColor
            If String.IsNullOrEmpty(rtf) Then Return
            RaiseEvent NoteArrived(sender, rtf)
        End Sub
    End Class

    Namespace CsDUR

        ''' <summary>The infectious-disease suspicion inquiry (감염병 의심정보) of the DUR service for a patient.
        ''' Plain stand-in: there is no DUR connection, so Show tells the user that no inquiry was made.</summary>
        Public Class 감염병의심정보
            Private ReadOnly _owner As Object

            ''' <summary>The three arguments (connection, settings, owner window) are kept; the callers pass Nothing.</summary>
            Public Sub New(arg1 As Object, arg2 As Object, owner As Object)
                _owner = owner
            End Sub

            ''' <summary>Asks the DUR service about the patient (resident number <paramref name="jumin"/>) for day
            ''' <paramref name="ymd"/> of institution <paramref name="saup"/> and shows the answer.</summary>
            Public Sub Show(usr As clsVarSetup.userRecord, saup As String, ymd As String, suname As String, jumin As String)
                Msg($"{suname} 님의 감염병 의심정보를 조회할 수 없습니다." & vbCrLf & vbCrLf &
                    "DUR 서비스에 연결되어 있지 않습니다.", MessageBoxButtons.OK, 1, "")
            End Sub
        End Class

    End Namespace

End Namespace
