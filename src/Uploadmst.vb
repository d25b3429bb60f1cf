' Describes one row of an upload table as a plain class whose properties are bound to database
' columns through the Column attribute, so a mapper that honours that attribute works with the
' column names rather than the property names. Text columns start as empty strings, while the
' numeric and date columns are nullable.
Imports System.ComponentModel.DataAnnotations.Schema

Public Class Uploadmst
    <Column("REQDTE")>
    Property ReqDte As String = String.Empty
    <Column("CSTCD")>
    Property CstCd As String = String.Empty
    <Column("SAMPLENO")>
    Property SampleNo As String = String.Empty
    <Column("SEQ")>
    Property Seq As String = String.Empty
    <Column("CSTITEMCD")>
    Property YsCode As String = String.Empty
    <Column("CSTITEMNM")>
    Property YsMyung As String = String.Empty
    <Column("HOSNO")>
    Property HosNo As String = String.Empty
    <Column("PATNM")>
    Property PatNm As String = String.Empty
    <Column("SAMPLECD")>
    Property SampleCd As String = String.Empty
    <Column("SAMPLENM")>
    Property SampleNm As String = String.Empty
    <Column("BIRDTE")>
    Property Birdte As String = String.Empty
    <Column("SEX")>
    Property Sex As String = String.Empty
    <Column("ITEMCD")>
    Property ItemCd As String = String.Empty
    <Column("BIGO")>
    Property Bigo As String = String.Empty
    <Column("HOSLOC")>
    Property HosLoc As String = String.Empty
    <Column("HOSPLC")>
    Property HosPlc As String = String.Empty
    <Column("SAMDTE")>
    Property SamDte As String = String.Empty
    <Column("NO")>
    Property chAuto As String = String.Empty
    <Column("REQNO")>
    Property ReqNo As String = String.Empty
    <Column("BIGO2")>
    Property Bigo2 As String = String.Empty
    <Column("RESULT_DOWN")>
    Property ResultDown As String = String.Empty
    <Column("JUBSUNO")>
    Property JubsuNo As String = String.Empty
    <Column("URIVOL")>
    Property UriVol As Decimal?
    <Column("DOCNM")>
    Property DocNm As String = String.Empty
    <Column("HOSPI_DOWN_YN")>
    Property HospiDownYn As String = String.Empty
    <Column("CLICD")>
    Property CliCd As String = String.Empty
    <Column("MIDDLE_DOWN_YN")>
    Property MiddleDownYn As String = String.Empty
    <Column("UP_DATE")>
    Property UpDate As Date?
    <Column("DOWN_DATE")>
    Property DownDate As Date?
    <Column("ITEMGUBN")>
    Property ItemGubn As String = String.Empty

End Class
