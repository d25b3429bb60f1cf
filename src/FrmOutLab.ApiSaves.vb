' Pulls one day's outside-lab results from four lab gateways and stores them through
' modOutLab.TestOutLabSave. Each method builds its gateway and reads the date from dtpsYmd, using
' it as both the start and the end of the query. It turns the endIng code into that gateway's
' filter form, stamps every returned record with sutakKiho, and saves it under a source tag naming
' the lab. The Boolean result only tells the caller whether any records came back, not whether
' saving them worked.
Option Strict Off
Option Explicit On

Imports System.Net.Http
Imports cspModCommon.Utils
Imports System.Runtime.Caching

Imports cspControls.clsComLib
Imports ComPublic.clsPublic
Imports cspModCommon
Imports System.Data.SqlClient
Imports ComPublic
Imports cspDrawPrint


Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports cspChPrint
Imports cspModels
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraEditors
Imports System.Net.Sockets
Imports System.Runtime.CompilerServices
Imports System.Security.AccessControl


Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The SCL gateway gets endIng as its filter unchanged, and records are saved with key1 through
    ''' key5 as their keys.
    ''' </summary>
    Private Async Function SclSave(sutakKiho As String, uMethod As String, usite As String, endIng As String) As Task(Of Boolean)
        Dim lSysDate As DateTime = dtpsYmd.Value
        Dim o As RestApi.SclGateway = New RestApi.SclGateway(usite)
        Dim allData As List(Of outLabRecord) = New List(Of outLabRecord)


        Dim sYmd As Integer = CInt(Strings.Left(cmbSaup.Text, 2))

        Dim isPass As Boolean?

        Select Case endIng
            Case "0"
                isPass = False
            Case "1"
                isPass = True
        End Select

        ' A Nothing result is handled like an empty list, so the method then returns False.
        Dim rtn1 = Await o.GetResults(lSysDate, lSysDate, endIng)
        If rtn1 IsNot Nothing Then
            allData.AddRange(rtn1)
        End If


        If allData.Count > 0 Then
            For Each item In allData
                item.sutakKiho = sutakKiho
                ' Records are saved one at a time, so an exception here leaves the earlier records
                ' of the day already passed to the save routine.
                modOutLab.TestOutLabSave(item, uMethod, "SclApi", item.key1, item.key2, item.key3, item.key4, item.key5, "")
            Next

            ' True only means at least one record was fetched and went through the save loop.
            Return True
        Else
            Return False
        End If

    End Function

    Private Async Function BmlSave(sutakKiho As String, uMethod As String, endIng As String) As Task(Of Boolean)
        ' The date picker value is turned into text and parsed back into a DateTime before use.
        Dim lSysDate As DateTime = DateTime.Parse(CStr(dtpsYmd.Value))
        Dim o As RestApi.BmlGateway = New RestApi.BmlGateway()
        Dim allData As List(Of outLabRecord) = New List(Of outLabRecord)

        ' The first two characters of cmbSaup's text are read as an index into WKSREC, so text
        ' starting "03" selects WKSREC(3); CInt throws if those characters are not numeric.
        Dim sYmd As Integer = CInt(Strings.Left(cmbSaup.Text, 2))
        ' Stays Nothing for any endIng other than "0" or "1", and is passed to the gateway that
        ' way.
        Dim isPass As Boolean? = Nothing

        Select Case endIng
            Case "0"
                isPass = False
            Case "1"
                isPass = True
        End Select

        Dim rtn1 = Await o.GetResults(WKSREC(sYmd).Yoyangno, lSysDate, lSysDate, isPass)
        If rtn1 IsNot Nothing Then
            allData.AddRange(rtn1)
        End If

        If allData.Count > 0 Then
            For Each item In allData
                item.sutakKiho = sutakKiho
                ' BML records use the lab registration date and number as their first two keys in
                ' place of key1 and key2.
                modOutLab.TestOutLabSave(item, uMethod, "BmlApi", item.labRegDate, item.labRegNo, item.key3, item.key4, item.key5, "")
            Next
            Return True
        Else
            Return False
        End If

    End Function

    Private Async Function GCLabApiSave(uID As String, uPassword As String, sutakKiho As String, uMethod As String, endIng As String) As Task(Of Boolean)
        Dim lSysDate As DateTime = dtpsYmd.Value
        ' The date is sent as yyyy-MM-dd text, with the same value for start and end.
        Dim sDate As String = lSysDate.ToString("yyyy-MM-dd")
        Dim o As RestApi.GCLabs녹십자 = New RestApi.GCLabs녹십자(uID, uPassword)
        Dim allData As List(Of outLabRecord) = New List(Of outLabRecord)

        Dim testEndFg As String = ""
        ' Maps endIng "0", "1" and "2" to the flags "N", "Y" and "A"; any other code leaves the
        ' flag empty.
        Select Case endIng
            Case "0"
                testEndFg = "N"
            Case "1"
                testEndFg = "Y"
            Case "2"
                testEndFg = "A"
        End Select
        Dim rtn1 = Await o.GetResults(sDate, sDate, testEndFg)
        If rtn1 IsNot Nothing Then
            allData.AddRange(rtn1)
        End If


        If allData.Count > 0 Then
            For Each item In allData
                item.sutakKiho = sutakKiho
                modOutLab.TestOutLabSave(item, uMethod, "gclApi", item.labRegDate, item.labRegNo, item.key3, item.key4, item.key5, "")
            Next
            Return True
        Else
            Return False
        End If
    End Function

    Private Async Function SamgwangApiSave(uID As String, uPassword As String, sutakKiho As String, uMethod As String, endIng As String) As Task(Of Boolean)
        Dim lSysDate As DateTime = dtpsYmd.Value
        Dim sDate As String = lSysDate.ToString("yyyy-MM-dd")
        Dim o As RestApi.삼광의료재단 = New RestApi.삼광의료재단(uID, uPassword)
        Dim allData As List(Of outLabRecord) = New List(Of outLabRecord)

        Dim testEndFg As String = ""
        ' Uses the same endIng-to-flag mapping as GCLabApiSave.
        Select Case endIng
            Case "0"
                testEndFg = "N"
            Case "1"
                testEndFg = "Y"
            Case "2"
                testEndFg = "A"
        End Select
        Dim rtn1 = Await o.GetResults(sDate, sDate, testEndFg)
        If rtn1 IsNot Nothing Then
            allData.AddRange(rtn1)
        End If


        If allData.Count > 0 Then
            For Each item In allData
                item.sutakKiho = sutakKiho
                ' Samgwang passes the lab test code as the third key where the other labs pass
                ' key3.
                modOutLab.TestOutLabSave(item, uMethod, "samgwangApi", item.labRegDate, item.labRegNo, item.labTestCode, item.key4, item.key5, "")
            Next
            Return True
        Else
            Return False
        End If
    End Function

End Class
