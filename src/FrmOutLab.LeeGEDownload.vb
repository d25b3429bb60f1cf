' Downloads outside-lab results for one site and date range and saves each usable row as an
' outLabRecord. UpdateLeeGED must succeed first, or nothing is queried. The query joins local
' upload records to the remote result view, and Dapper maps each row to an Uploadmst and
' Result_view_v5 pair. Every pair fills one shared record, which goes to TestOutLabSave. It
' returns True only if the whole loop finishes.
Imports System.Net.Http
Imports System.Runtime.Caching
Imports Newtonsoft.Json
Imports cspModCommon

Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Async Function LeeGEDownload(sYmd As String, eYmd As String, sutakKiho As String, uURL As String, uSite As String, uID As String, uPassword As String, Optional uMethod As String = "") As Task(Of Boolean)
        Dim cmd1 As String = ""
        Dim outLab As New modOutLab.outLabRecord
        Dim selectList As New List(Of modOutLab.outLabRecord)
        ' On failure the method returns False before any query runs.
        If UpdateLeeGED(sYmd, eYmd, "N", uURL, uID, uPassword) = False Then Return False

        Try
            ' Rows are kept only if they are uncancelled, within sYmd..eYmd, for site uSite, have
            ' an input date and LCSCon 'N', and their upload row is not marked 'F'.
            cmd1 = "
SELECT 
    a.reqdte, 
    a.sampleno, 
    a.cstitemcd, 
    a.cstitemnm, 
    a.samplecd, 
    a.samplenm, 
    a.NO, 
    b.*				
FROM JJLAB.uploadmst a, EverResult_A@NEWJJLAB b 				
WHERE 
    b.LCSCon = 'N'
    AND b.CUST_ID = a.cstcd 
    AND NVL(a.reqno, ' ') <> ' '
    AND nvl(a.result_down, 'N') <> 'F' 			
    AND TRIM(b.reqno) = TRIM(a.reqno) 
    AND TRIM(a.itemcd) = b.item_id 	
    AND b.req_date >= :sYmd
    AND b.req_date <= :eYmd
    AND NVL(b.input_date, ' ') <> ' ' 
    AND b.CANCEL_YN = 'N'  
    AND NVL(b.RESULT, '') <> ' '
    AND b.CUST_ID = :uSite 
"

            Using database As New ConvenientLib.Databases.OracleDatabase("plslab.co.kr", uURL, uID, uPassword, 1521)
                cspModCommon.DapperMapper.SetTypeMap(New Type() {GetType(LeeKieun), GetType(Uploadmst), GetType(Result_view_v5)})

                Dim list = Await database.DpQueryAsync(Of Uploadmst, Result_view_v5, LeeKieun)(
                    cmd1,
                    Function(
                        mst As Uploadmst,
                        result As Result_view_v5) _
                    New LeeKieun With {.Uploadmst = mst, .Result = result}, New With {sYmd, eYmd, uSite}, "COMCODE")

                For Each i In list
                    Dim mst = i.Uploadmst
                    Dim result = i.Result

                    ' The single outLab record is reused for every row, so clearing it stops one
                    ' row's values from carrying into the next.
                    modOutLab.outLabRecordClear(outLab)
                    outLab.Ymd = GetStr(Trim(mst.ReqDte), 0)
                    outLab.JupYmd = Trim(outLab.Ymd)
                    outLab.Chart = GetStr(Trim(result.Chart), 0)
                    ' Numeric charts are reformatted with the eight-zero mask, so "1234" is
                    ' written with leading zeros.
                    If IsNumeric(outLab.Chart) Then outLab.Chart = CStr(vbFormat(outLab.Chart, "00000000"))
                    outLab.Suname = GetStr(Trim(result.Suname), 0)
                    outLab.ysCode = GetStr(Trim(mst.YsCode), 0)
                    outLab.ysMyung = GetStr(Trim(mst.YsMyung), 0)
                    outLab.chAuto = 0
                    ' chAuto stays 0 when the upload value is not numeric.
                    If IsNumeric(GetStr(Trim(mst.chAuto), 0)) Then outLab.chAuto = CDbl(GetStr(Trim(mst.chAuto), 0))
                    outLab.Values1 = ""
                    outLab.Values = GetStr(Trim(result.Result), 0)
                    outLab.Danwi = ""
                    outLab.Jungsang = GetStr(Trim(result.Jungsang), 0)
                    outLab.Endymd = GetStr(Trim(result.INPUT_DATE), 0)
                    outLab.key1 = GetStr(Trim(mst.CstCd), 0)
                    outLab.key2 = GetStr(Trim(mst.SampleNo), 0)
                    outLab.key3 = GetStr(Trim(mst.YsCode), 0)
                    outLab.key4 = GetStr(Trim(mst.ResultDown), 0)
                    outLab.keyName = "LeeKieun"
                    outLab.sutakKiho = Trim(sutakKiho)

                    ' Rows with an empty date or chart, or with the 검사코드누락 code, are skipped and
                    ' not saved.
                    If Trim(outLab.Ymd) <> "" And Trim(outLab.Chart) <> "" And Trim(outLab.ysCode) <> "검사코드누락" Then modOutLab.TestOutLabSave(outLab, uMethod, outLab.keyName, "", "", "", "", "", "")
                Next
            End Using
        Catch ex As Exception
            ' Rows saved before the exception stay saved, while the caller only gets False and the
            ' SQL text is logged.
            ErrLog2(cmd1, True)
            Return False
        End Try

        Return True

    End Function

End Class
