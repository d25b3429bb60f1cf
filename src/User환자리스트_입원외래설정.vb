' Offers three radio buttons and reports the choice as an index. CheckedIndex maps rbAll, rbIb and
' rbWe to 0, 1 and 2, and any button's change re-raises CheckedChanged with that index.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports cspModCommon.modCommon

<DefaultEvent("CheckedChanged")>
Public Class User환자리스트_입원외래설정
    Public Event CheckedChanged(weibgu As Integer)

    Private ReadOnly Property rbArr As RadioButton()
        Get
            Return {Me.rbAll, Me.rbIb, Me.rbWe}
        End Get
    End Property

    Private Sub rbIb_CheckedChanged(sender As Object, e As EventArgs) Handles rbIb.CheckedChanged, rbAll.CheckedChanged, rbWe.CheckedChanged
        RaiseEvent CheckedChanged(Me.CheckedIndex)
    End Sub

    <DefaultValue(2)>
    Public Property CheckedIndex As Integer
        Get
            ' Returns -1 when no button is checked, which OnLoad relies on to apply the default;
            ' with rbWe checked it returns 2.
            Return Array.IndexOf((From x In rbArr.ToList Select x.Checked).ToArray, True)
        End Get

        Set(value As Integer)
            rbArr.get(value.Clamp(0, 2)).Checked = True
        End Set
    End Property

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' Apply the declared default when no value was set before the control loads.
        If Me.CheckedIndex = -1 Then
            Me.CheckedIndex = 2
        End If
    End Sub

    Public Property IsAllRadioButtonVisible As Boolean
        Get
            Return Me.rbAll.Visible
        End Get

        Set(value As Boolean)
            ' Hiding rbAll leaves its Checked state alone, so CheckedIndex can still return 0.
            Me.rbAll.Visible = value
        End Set
    End Property
End Class
