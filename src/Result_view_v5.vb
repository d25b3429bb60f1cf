' Flat string view of one result row, with each property tied by a Column attribute to a column
' name. Several properties are renamed from their column: Chart is PATIENT_ID, Ymd is REQ_DATE,
' Key1 is CUST_ID, YsCode and YsMyung are ITEM_ID and ITEM_NAME, Suname is PATIENT_NAME and Jumin
' is ID_NO. Every property starts non-Nothing, so an instance not filled from a row reads as empty
' text or "N". ValsaRio pairs one of these with an Uploadmst.
Imports System.ComponentModel.DataAnnotations.Schema

Public Class Result_view_v5
    <Column("ComCode")>
    Public Property ComCode As String = String.Empty

    ''' <summary>
    ''' Here Chart is a mapped column, unlike LsModel where it is sliced out of Key.
    ''' </summary>
    <Column("PATIENT_ID")>
    Property Chart As String = String.Empty
    <Column("REQ_DATE")>
    Property Ymd As String = String.Empty
    <Column("RESULT")>
    Property Result As String = String.Empty
    <Column("CUST_ID")>
    Property Key1 As String = String.Empty
    <Column("ITEM_ID")>
    Property YsCode As String = String.Empty
    <Column("ITEM_NAME")>
    Property YsMyung As String = String.Empty
    <Column("TEST_DIV")>
    Property TEST_DIV As String = String.Empty
    <Column("LCSCON")>
    Property LCSCON As String = String.Empty
    <Column("CUST_FRONT_NO")>
    Property CUST_FRONT_NO As String = String.Empty
    <Column("PATIENT_NAME")>
    Property Suname As String = String.Empty
    <Column("ID_NO")>
    Property Jumin As String = String.Empty
    <Column("REQNO")>
    Property REQNO As String = String.Empty
    <Column("INSURE_CODE")>
    Property INSURE_CODE As String = String.Empty
    <Column("INPUT_DATE")>
    Property INPUT_DATE As String = String.Empty
    <Column("INPUT_TIME")>
    Property INPUT_TIME As String = String.Empty
    <Column("SAMPLE_CODE")>
    Property SAMPLE_CODE As String = String.Empty
    <Column("WRKKEY")>
    Property WRKKEY As String = String.Empty
    ''' <summary>
    ''' These flags, like PANIC and CRITICAL below, default to "N" rather than empty.
    ''' </summary>
    <Column("IMGFILE_YN")>
    Property IMGFILE_YN As String = "N"
    <Column("CANCEL_YN")>
    Property CANCEL_YN As String = "N"
    <Column("LOWREF")>
    Property LOWREF As String = String.Empty
    <Column("HIGHREF")>
    Property HIGHREF As String = String.Empty
    ''' <summary>
    ''' Jungsang maps to ETCREF, separate from the numeric-style LOWREF and HIGHREF bounds above.
    ''' </summary>
    <Column("ETCREF")>
    Property Jungsang As String = String.Empty
    <Column("DECISION")>
    Property DECISION As String = String.Empty
    <Column("PANIC")>
    Property PANIC As String = "N"
    <Column("CRITICAL")>
    Property CRITICAL As String = "N"
    <Column("SLIDENO")>
    Property SLIDENO As String = String.Empty
    <Column("ORGANS")>
    Property ORGANS As String = String.Empty
    <Column("GROSSD")>
    Property GROSSD As String = String.Empty
    <Column("SUMMARYOFSEC")>
    Property SUMMARYOFSEC As String = String.Empty
    <Column("MICFINDINGS")>
    Property MICFINDINGS As String = String.Empty
    <Column("PATHD")>
    Property PATHD As String = String.Empty
    <Column("REMARK")>
    Property REMARK As String = String.Empty
    <Column("PATHINFO")>
    Property PATHINFO As String = String.Empty
    ''' <summary>
    ''' REQDTE is a different column from REQ_DATE, which feeds Ymd; both are kept.
    ''' </summary>
    <Column("REQDTE")>
    Property REQDTE As String = String.Empty
    <Column("SAMPLENO")>
    Property SAMPLENO As String = String.Empty
    <Column("CSTITEMCD")>
    Property CSTITEMCD As String = String.Empty
    <Column("CSTITEMNM")>
    Property CSTITEMNM As String = String.Empty
    <Column("SAMPLECD")>
    Property SAMPLECD As String = String.Empty
    <Column("SAMPLENM")>
    Property SAMPLENM As String = String.Empty
    <Column("LICNO")>
    Property LICNO As String = String.Empty
End Class
