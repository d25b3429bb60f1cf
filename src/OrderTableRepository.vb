' Finds, cancels and writes order_table rows keyed by Pid and accession number. Exists and
' GetIdOfNotCompleted run the same query: the first reads the id as a Boolean and the second as a
' Long. UpdateToCancel acts on such an id, and Save returns the id of the row it writes.
Imports cspModCommon

Public Class OrderTableRepository

    Public Shared Function Exists(ByVal chart As String, accessNum As String) As Boolean
        Dim sql = "
SELECT id FROM order_table 
WHERE Pid = @Chart
AND accessionnumber = @AccessNum "

        Return DpQueryFirst(Of Boolean)(myCon, sql, New With {.chart = chart, .accessNum = accessNum}, "cs2002")
    End Function

    Public Shared Function GetIdOfNotCompleted(ByVal chart As String, accessNum As String) As Long
        Dim sql = "
SELECT id FROM order_table 
WHERE Pid = @Chart
AND accessionnumber = @AccessNum "

        Return DpQueryFirst(Of Long)(myCon, sql, New With {.chart = chart, .accessNum = accessNum}, "cs2002")
    End Function

    ''' <summary>
    ''' Sets status to 'CA' on the row with this id; the id goes into the SQL as a bare number.
    ''' </summary>
    Public Shared Sub UpdateToCancel(id As Long)
        Dim sql = $"
UPDATE order_table SET
status = 'CA' 
WHERE id = {id}"

        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    Public Shared Function Save(ot As OrderTableModel) As Long
        ' id is NULL so a new auto number is assigned. Procedure is back-quoted because PROCEDURE
        ' is a MySQL reserved word. Report and the three approval columns are always written as
        ' empty strings.
        Dim sql As String = $"
REPLACE INTO order_table(
  id, Pid, Name, NameAlias, AccessionNumber, BirthDate, Sex,
  PatientClass, AttendingDoctorId, AttendingDoctorName, RefferringDoctorId, RefferringDoctorName, 
  AmbulatoryStatus, VipIndicator, AdmitDate, Status, EffectiveDate, RelevantClinicalInfo, `Procedure`,
  ProcedureName, ProcedureEnglishName, Modality, Report, AssignedPatientLocation, EnteringOganization, 
  ApproveTime, Approver, ApproveDate 
) VALUES ( 
  NULL, '{EscapeText(ot.Pid)}', '{EscapeText(ot.Name)}', '{EscapeText(ot.NameAlias)}', '{EscapeText(ot.AccessionNumber)}', '{EscapeText(ot.BirthDate)}', '{EscapeText(ot.Sex)}',
  '{EscapeText(ot.PatientClass)}', '{EscapeText(ot.AttendingDoctorId)}', '{EscapeText(ot.AttendingDoctorName)}', '{EscapeText(ot.RefferringDoctorId)}', '{EscapeText(ot.RefferringDoctorName)}', 
  '{EscapeText(ot.AmbulatoryStatus)}', '{EscapeText(ot.VipIndicator)}', '{EscapeText(ot.AdmitDate)}', '{EscapeText(ot.Status)}', '{EscapeText(ot.EffectiveDate)}', '{EscapeText(ot.RelevantClinicalInfo)}', 
  '{EscapeText(ot.Procedure)}', '{EscapeText(ot.ProcedureName)}', '{EscapeText(ot.ProcedureEnglishName)}', '{EscapeText(ot.Modality)}', '', '{EscapeText(ot.AssignedPatientLocation)}', '{EscapeText(ot.EnteringOganization)}', 
  '', '', '' 
) "

        Dim generatedId As Long = 0
        ' generatedId is passed as My_EXECUTE's fourth argument, and whatever value is left there
        ' is returned; it stays 0 if nothing sets it.
        My_EXECUTE(myCon, sql, WSREC.DBDir, generatedId)
        Return generatedId
    End Function

    Private Shared Function EscapeText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

End Class
