' Loads result rows for one customer from an Oracle view and turns each row into a VR010103
' object. GetResults builds the query text, opens the database with the caller's credentials and
' passes each reader row to the IDataReader constructor, which copies and trims the selected
' columns. A failed attempt is retried by calling GetResults again with a higher try count.
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.Data.Common
Imports ConvenientLib.Databases
Imports ConvenientLib.WebRequests
Imports ConvenientLib.Common.Extensions
Imports Newtonsoft.Json

Public Class VR010103

    Public Property ReqDate As String
    Public Property SampDate As String
    Public Property CustCode As String
    Public Property CustName As String
    Public Property PatName As String
    Public Property ChartNo As String
    Public Property IdNo As String
    Public Property Sex As String
    Public Property Age As String
    Public Property CustItemCode As String
    Public Property CustItemName As String
    Public Property LabSeq As String
    Public Property Result As String
    Public Property RegistDate As Date
    Public Property ItemRef As String
    Public Property ResultDate As String
    Public Property ResultTime As String
    Public Property Unit As String
    Public Property JubsuNo1 As String
    Public Property ReqNo As String

    Sub New()
    End Sub

    ''' <summary>
    ''' Reads only the thirteen columns that GetResults selects; CustCode, CustName, IdNo, Sex, Age,
    ''' RegistDate and ResultTime are not set here and keep their defaults. Prefixing "" turns a
    ''' Nothing value into text before Trim.
    ''' </summary>
    Sub New(dr As IDataReader)

        ReqDate = Trim("" & dr.Get("req_date"))
        SampDate = Trim("" & dr.Get("samp_date"))
        PatName = Trim("" & dr.Get("pat_name"))
        ChartNo = Trim("" & dr.Get("chart_no"))
        CustItemCode = Trim("" & dr.Get("cust_item_code"))
        CustItemName = Trim("" & dr.Get("cust_item_name"))
        LabSeq = Trim("" & dr.Get("labseq"))
        Result = Trim("" & dr.Get("result"))
        ItemRef = Trim("" & dr.Get("item_ref"))
        ResultDate = Trim("" & dr.Get("result_date"))
        Unit = Trim("" & dr.Get("unit"))
        JubsuNo1 = Trim("" & dr.Get("jubsuno1"))
        ReqNo = Trim("" & dr.Get("req_no"))
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted literal, e.g. it's becomes
    ''' it''s; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    Public Shared Function GetResults(uid As String, pwd As String, custCode As String, sDate As String, eDate As String, ending As String, tryCnt As Integer) As List(Of VR010103)

        ' Both result_date bounds are inclusive, and only rows with lab_yn = 'Y' are returned.
        Dim sqlstr As String = $"
SELECT req_date, samp_date, pat_name, chart_no, cust_item_code, 
       cust_item_name, labseq, result, item_ref, result_date, unit,
       jubsuno1, req_no
FROM v_r010103 
WHERE cust_code = '{SqlText(custCode)}'
AND result_date >= '{SqlText(sDate)}'
AND result_date <= '{SqlText(eDate)}'
AND lab_yn = 'Y' "

        ' "0" keeps rows with hospi_down_yn = 'N' and "1" those with 'Y'; any other value adds no
        ' filter, so both kinds come back.
        Select Case ending
            Case "0"
                sqlstr += "
AND hospi_down_yn = 'N' "

            Case "1"
                sqlstr += " 
AND hospi_down_yn = 'Y' "

        End Select

        Try
            Using db = New OracleDatabase(My.Settings.Gumsa_SqLabServer, "orcl", uid, pwd, 1521)
                Using dr = db.GetDataReader(sqlstr)
                    Dim rtn As New List(Of VR010103)
                    While dr.Read
                        rtn.Add(New VR010103(dr))
                    End While
                    Return rtn
                End Using
            End Using
        Catch ex As Exception
            ' Any exception triggers another attempt with no delay; starting from 0, calls run
            ' with tryCnt 0 through 6, seven attempts in all.
            If tryCnt < 6 Then
                tryCnt += 1
                Return GetResults(uid, pwd, custCode, sDate, eDate, ending, tryCnt)
            End If
        End Try

        ' Reached only after the last attempt fails; a query that finds no rows returns an empty
        ' list instead.
        Return Nothing

    End Function


End Class
