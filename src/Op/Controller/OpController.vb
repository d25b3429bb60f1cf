' Lazily creates two independent shared controllers, Instance and SecondaryInstance, and each
' keeps its own IOp listener. OpAuto and mUsrR pass straight through to that listener. OpAuto
' falls back to 0 when no listener is set, but mUsrR needs one assigned first. Delete cancels an
' operation without removing the row: it marks the row cancelled, writes a "D" log, removes the
' sub-records and, on the interactive path, also calls YkDelete.
Imports cspModCommon
Imports cspVarSetup.clsVarSetup

Namespace Op.Controller

Public Class OpController

    ''' <summary>
    ''' Separate backing fields, so the two shared controllers never share a listener.
    ''' </summary>
    Private Shared _ins As OpController
    Private Shared _insR As OpController

    Private _Listener As IOp

    Public Shared ReadOnly Property Instance As OpController
        Get
            If _ins Is Nothing Then
                _ins = New OpController()
            End If
            Return _ins
        End Get
    End Property


    Public Shared ReadOnly Property SecondaryInstance As OpController
        Get
            If _insR Is Nothing Then
                _insR = New OpController()
            End If
            Return _insR
        End Get
    End Property

    Public Property Listener As IOp
        Get
            Return _Listener
        End Get
        Set(value As IOp)
            _Listener = value
        End Set
    End Property

    Public Sub SetLisener(listener As IOp)
        Me.Listener = listener
    End Sub

    Public ReadOnly Property OpAuto() As Long
        Get
            ' Returns 0 when nothing is attached, the same value a missing record gives.
            If Listener Is Nothing Then Return 0
            Return Listener.OpAuto
        End Get
    End Property

    Public Property mUsrR() As userRecord
        Get
            Return Listener.mUsrR
        End Get
        Set(value As userRecord)
            Listener.mUsrR = value
        End Set
    End Property



    ''' <summary>
    ''' Returns False with nothing changed when the record is absent, when the user answers No, or
    ''' when a non-interactive call meets a status of "3" or above.
    ''' </summary>
    Public Function Delete(opAuto As Long, userId As String, emrSignAuto As String, Optional loadedInOp As Boolean = False) As Boolean

        Dim opModel As OperationModel = OperationData.GetModel("op_auto, op_chart, op_suname, op_y_symd, op_y_stime, op_gubun", $"AND op_auto = {opAuto}")

        ' gubun is compared as text, so "2" passes and "3" stops the non-interactive path, while
        ' the interactive path skips this check.
        If loadedInOp = False AndAlso opModel.gubun >= "3" Then Return False

        If opModel.auto <= 0 Then Return False

        Dim CancelReason As String

        ' Only the interactive path asks for confirmation and a free-text reason; every other
        ' caller records a fixed marker as the reason.
        If loadedInOp = True Then
            If Msg(opModel.suname & "(" & opModel.chart & ")님의 수술정보을 취소하시겠습니까?", MessageBoxButtons.YesNo, eMsgBoxIcon.Question) = DialogResult.No Then Return False
            CancelReason = InputBox("취소 사유를 입력하세요.", "취소사유")
        Else
            CancelReason = "<진료예약관리 취소>"
        End If

        ' Soft delete: the row stays, and readers such as YeyakRead skip it through op_dc <> '1';
        ' the database supplies the cancel time as yyyyMMddHHmmss.
        Dim strQuery As String = " UPDATE operation SET "
        strQuery += " op_dc = '1', "
        strQuery += " op_dcsayu = '" & SqlStr(CancelReason) & "', "
        strQuery += " op_dcuser = '" & SqlStr(userId) & "', "
        strQuery += " op_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
        strQuery += " op_dcsign = '" & SqlStr(emrSignAuto) & "' "
        strQuery += " WHERE op_auto = " & opModel.auto
        My_EXECUTE(myCon, strQuery)

        ' The log and the sub-record removal run only after the UPDATE has been issued.
        Call modSusul.SusulTableSave_Log("D", opModel.auto, userId, emrSignAuto)
        Op.[Sub].Controller.OpSubController.Ins.Delete(New OperationSubModel With {.opauto = opModel.auto}, userId)

        If loadedInOp Then
            YkDelete(opModel.auto, opModel.chart, userId)
        End If

        Return True
    End Function

End Class
End Namespace
