' Saves and deletes operation sub-records in the operationsub table through one shared controller,
' which is created on first read of Ins. A listener set through SetLisener supplies the current
' user record and receives the operation name. Save finds an existing key by operation and name,
' builds a single upsert statement, runs it and then writes a change log entry. Delete writes its
' log entry first and then removes the rows. SetOpName and the mUsrR setter use the listener
' without a null check, so SetLisener must be called before them.
Imports cspModCommon

Namespace Op.Sub.Controller
Public Class OpSubController
    Public Shared ReadOnly Property Ins As OpSubController
        Get
            ' The instance is built on the first read and the same one is returned after that.
            If _ins Is Nothing Then _ins = New OpSubController
            Return _ins
        End Get
    End Property
    Private Shared _ins    As OpSubController

    Public lisener          As IOpSub

    Public Sub New()
    End Sub

    Public Sub SetLisener(lisener As IOpSub)
        Me.lisener = lisener
    End Sub

    Public Sub SetOpName(opName As String)
        Me.lisener.SetOpName(opName)
    End Sub

    Public Property mUsrR As cspVarSetup.clsVarSetup.userRecord
        Get
            ' With no listener, the getter falls back to the user record of the main operation
            ' controller. The setter has no fallback.
            If Me.lisener Is Nothing Then
                Return Global.miteNo.Op.Controller.OpController.Instance.mUsrR
            Else
                Return Me.lisener.mUsrR
            End If
        End Get
        Set(value As cspVarSetup.clsVarSetup.userRecord)
            Me.lisener.mUsrR = value
        End Set
    End Property

    Public Function Save(os As OperationSubModel) As Boolean
        ' An unsaved model is matched to a stored row by operation key and operation name, so
        ' saving it again updates that row instead of adding a second one.
        If os.auto = 0 Then
            os.auto = OperationSubData.GetModel("os_auto", String.Format("AND os_opauto = {0} AND os_opname = '{1}'", os.opauto, SqlStr(os.opname, 0))).auto
        End If
        ' The log kind is chosen after that lookup. For example, with auto 0 and a lookup that
        ' returns 57, the log records an Update; if the lookup leaves 0, it records an Insert.
        Dim logKind = If(os.auto = 0, SaveLogKind.Insert, SaveLogKind.Update)
        ' Text fields go through SqlStr. The date fields are formatted straight into quotes.
        Dim val = String.Format(vbCrLf &
"INSERT operationsub SET " & vbCrLf &
"  os_auto = {0}" & vbCrLf &
", os_opauto = {1}" & vbCrLf &
", os_opname = '{2}'" & vbCrLf &
", os_surgeon = '{3}'" & vbCrLf &
", os_asst1 = '{4}'" & vbCrLf &
", os_asst2 = '{5}'" & vbCrLf &
", os_anesthetist = '{6}'" & vbCrLf &
", os_anestheMethod = '{7}'" & vbCrLf &
", os_scrubnurse = '{8}'" & vbCrLf &
", os_circnurse = '{9}'" & vbCrLf &
", os_drains = '{10}'" & vbCrLf &
", os_spongeCount = '{11}'" & vbCrLf &
", os_biopsy = {12}" & vbCrLf &
", os_arriveDate = '{13}'" & vbCrLf &
", os_startDate = '{14}'" & vbCrLf &
", os_endDate = '{15}'" & vbCrLf &
", os_anestheDate = '{16}'" & vbCrLf &
", os_anestheEndDate = '{17}'" & vbCrLf &
", os_healingDate = '{18}'" & vbCrLf &
", os_preDiagnosis = '{19}'" & vbCrLf &
", os_postDiagnosis = '{20}'" & vbCrLf &
", os_opFinding = '{21}'" & vbCrLf &
", os_procedure = '{22}' ",
os.auto,
os.opauto,
SqlStr(os.opname, 0),
SqlStr(os.surgeon, 0),
SqlStr(os.asst1, 0),
SqlStr(os.asst2, 0),
SqlStr(os.anesthetist, 0),
SqlStr(os.anestheMethod, 0),
SqlStr(os.scrubnurse, 0),
SqlStr(os.circnurse, 0),
SqlStr(os.drains, 0),
SqlStr(os.spongeCount, 0),
SqlStr(CStr(os.biopsy), 0),
os.arriveDate,
os.startDate,
os.endDate,
os.anestheDate,
os.anestheEndDate,
os.healingDate,
SqlStr(os.preDiagnosis, 0),
SqlStr(os.postDiagnosis, 0),
SqlStr(os.opFinding, 0),
SqlStr(os.procedure, 0))

        ' The signature columns are written only for a signed model. An unsigned save therefore
        ' leaves any stored signature unchanged when the row already exists.
        If os.isSigned Then
            val += String.Format(vbCrLf &
", os_sign = {0}" & vbCrLf &
", os_signUser = '{1}'" & vbCrLf &
", os_signName = '{2}'" & vbCrLf &
", os_signDate = '{3}' ",
Blob_To_Str(os.sign),
SqlStr(os.signUser, 0),
SqlStr(os.signName, 0),
os.signDate)
        End If

        ' Every updated column takes its value from the insert list, so one statement covers both
        ' a new row and an existing one.
        val += vbCrLf &
"ON DUPLICATE KEY UPDATE" & vbCrLf &
"  os_auto = VALUES(os_auto)" & vbCrLf &
", os_opauto = VALUES(os_opauto)" & vbCrLf &
", os_opname = VALUES(os_opname)" & vbCrLf &
", os_surgeon = VALUES(os_surgeon)" & vbCrLf &
", os_asst1 = VALUES(os_asst1)" & vbCrLf &
", os_asst2 = VALUES(os_asst2)" & vbCrLf &
", os_anesthetist = VALUES(os_anesthetist)" & vbCrLf &
", os_anestheMethod = VALUES(os_anestheMethod)" & vbCrLf &
", os_scrubnurse = VALUES(os_scrubnurse)" & vbCrLf &
", os_circnurse = VALUES(os_circnurse)" & vbCrLf &
", os_drains = VALUES(os_drains)" & vbCrLf &
", os_spongeCount = VALUES(os_spongeCount)" & vbCrLf &
", os_biopsy = VALUES(os_biopsy)" & vbCrLf &
", os_arriveDate = VALUES(os_arriveDate)" & vbCrLf &
", os_startDate = VALUES(os_startDate)" & vbCrLf &
", os_endDate = VALUES(os_endDate)" & vbCrLf &
", os_anestheDate = VALUES(os_anestheDate)" & vbCrLf &
", os_anestheEndDate = VALUES(os_anestheEndDate)" & vbCrLf &
", os_healingDate = VALUES(os_healingDate)" & vbCrLf &
", os_preDiagnosis = VALUES(os_preDiagnosis)" & vbCrLf &
", os_postDiagnosis = VALUES(os_postDiagnosis)" & vbCrLf &
", os_opFinding = VALUES(os_opFinding)" & vbCrLf &
", os_procedure = VALUES(os_procedure) "

        ' This stays in step with the signed block above, so only columns that were inserted are
        ' copied on update.
        If os.isSigned Then
            val += vbCrLf &
", os_sign = VALUES(os_sign)" & vbCrLf &
", os_signUser = VALUES(os_signUser)" & vbCrLf &
", os_signName = VALUES(os_signName)" & vbCrLf &
", os_signDate = VALUES(os_signDate)"
        End If

        My_EXECUTE(myCon, val, WSREC.DBDir, os.auto)
        ' The log runs after the statement and filters by os.auto, so it uses the key as it stands
        ' after My_EXECUTE.
        CsLog.Save(WSREC.DBDir, "operationsub", logKind, Me.mUsrR.ID, String.Format("AND os_auto = {0}", os.auto))

        Return True
    End Function

    Public Function Delete(os As OperationSubModel, userId As String) As Boolean
        Dim Wheres As String
        ' A row key deletes one row. Without one, a positive operation key deletes every
        ' sub-record of that operation. With neither, the user sees a message and nothing is
        ' deleted.
        If os.auto > 0 Then
            Wheres = String.Format("AND os_auto = {0}", os.auto)
        ElseIf os.opauto > 0 Then
            Wheres = String.Format("AND os_opauto = {0}", os.opauto)
        Else
            Msg("삭제할 데이터가 없습니다. !!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        ' The log is written before the DELETE, while the matching rows still exist.
        CsLog.Save(WSREC.DBDir, "operationsub", SaveLogKind.Delete, userId, Wheres)
        Dim Values = String.Format(vbCrLf &
"DELETE FROM operationsub" & vbCrLf &
"WHERE 1=1 " & vbCrLf &
"{0}",
Wheres)
        My_EXECUTE(myCon, Values, WSREC.DBDir)
        Return True
    End Function

    Friend Shared Function GetOpNameListInTable(opAuto As Long) As List(Of String)
        ' An operation key of 0 returns an empty list without querying the table.
        If opAuto = 0 Then
            Return New List(Of String)
        End If
        Return OperationSubData.GetList("os_opname", String.Format("AND os_opauto = {0}", opAuto)).Select(Function(x) x.opname).ToList()
    End Function
End Class

End Namespace
