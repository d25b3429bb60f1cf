''' <summary>One order of the PACS worklist table (order_table): patient, ordering doctors, procedure and status.</summary>
Public Class OrderTableModel
    ''' <summary>
    ''' Id is the only numeric member. Every other field, the dates included, is held as a plain
    ''' string, so this class does no parsing or checking.
    ''' </summary>
    Public Property Id As Long
    ''' <summary>
    ''' Pid, AccessionNumber and the names are kept exactly as read or set, with no trimming or
    ''' length rule here.
    ''' </summary>
    Public Property Pid As String
    Public Property Name As String
    Public Property NameAlias As String
    Public Property AccessionNumber As String
    Public Property BirthDate As String
    Public Property Sex As String
    Public Property PatientClass As String
    Public Property AttendingDoctorId As String
    Public Property AttendingDoctorName As String
    Public Property RefferringDoctorId As String
    Public Property RefferringDoctorName As String
    Public Property AmbulatoryStatus As String
    Public Property VipIndicator As String
    Public Property AdmitDate As String
    Public Property Status As String
    Public Property EffectiveDate As String
    Public Property RelevantClinicalInfo As String
    Public Property Procedure As String
    Public Property ProcedureName As String
    Public Property ProcedureEnglishName As String
    Public Property Modality As String
    Public Property AssignedPatientLocation As String
    Public Property EnteringOganization As String
End Class
