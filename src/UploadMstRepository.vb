' Writes to uploadmst over the Oracle connection from SqLabRepositoryBase and retries failures.
' Each public method starts a private overload at attempt 0. That overload runs its SQL on a fresh
' connection, logs any exception message, sleeps 100 ms and calls itself with a higher count until
' it hits its limit, then rethrows.
Imports System.Threading
Imports ConvenientLib.Common.Utils

Public Class UploadMstRepository
    Inherits SqLabRepositoryBase

    ''' <summary>
    ''' Returns the same object the constructor would build.
    ''' </summary>
    Public Shared Function Create(id As String, pwd As String) As UploadMstRepository
        Return New UploadMstRepository(id, pwd)
    End Function

    Public Sub New(id As String, pwd As String)
        MyBase.New(id, pwd)
    End Sub

    Public Sub UpdateDownYn(reqNo As String, custItemCode As String)
        UpdateDownYn(0, reqNo, custItemCode)
    End Sub

    ''' <summary>
    ''' If a call fails, it calls itself again after 100 ms, up to 6 more times, for 7 attempts in
    ''' total. Each failure's message is logged before the next attempt; the last failure is rethrown.
    ''' </summary>
    Private Sub UpdateDownYn(tryCnt As Integer, reqNo As String, custItemCode As String)
        Dim sql = $"
UPDATE uploadmst SET 
  down_date = sysdate
, hospi_down_yn = 'Y' 
WHERE req_no = '{EscapeText(reqNo)}' 
AND cust_item_code = '{EscapeText(custItemCode)}' "

        ' An exception from the nested call is raised inside this Catch block, so it is not caught
        ' here again and passes straight out to the caller.
        Try
            Using db = GetDb()
                db.Execute(sql)
            End Using
        Catch ex As Exception
            LogUtils.Save(ex.Message)

            If tryCnt < 6 Then
                Thread.Sleep(100)
                tryCnt += 1
                UpdateDownYn(tryCnt, reqNo, custItemCode)
            Else
                Throw
            End If
        End Try
    End Sub

    Public Sub Insert(sLab As SendLab, custCode As String, itemSeq As Integer)
        Insert(0, sLab, custCode, itemSeq)
    End Sub

    Private Sub Insert(tryCnt As Integer, sLab As SendLab, custCode As String, itemSeq As Integer)
        ' NOT EXISTS skips the insert when today's row for the same customer, sample, item code
        ' and sequence is already present, so a repeat or retry adds no duplicate. itemSeq is
        ' padded to two digits, e.g. 3 becomes '03'. Jumin keeps its first seven characters
        ' followed by six zeros.
        Dim sql = $" 
INSERT INTO uploadmst(
  req_date, samp_date, cust_code, sample_no, pat_name, chart_no,
  id_no, sex, item_seq, cust_item_code, cust_item_name, hospi_dept, 
  hospi_ward, hospi_doctor, jubsuno1, send_date 
) 
SELECT
  to_char(sysdate,'yyyymmdd'), '{EscapeText(sLab.Ymd)}', '{EscapeText(custCode)}', '{EscapeText(sLab.BarNO)}', '{EscapeText(sLab.Suname)}', '{EscapeText(sLab.Chart)}',
  '{EscapeText(Left(sLab.Jumin, 7))}000000', '{EscapeText(sLab.Sex)}', '{itemSeq:00}', '{EscapeText(sLab.ysCode)}', '{EscapeText(sLab.LabMyung)}', '{EscapeText(sLab.Kwamok)}',
  '{EscapeText(sLab.ByungSil)}',   '{EscapeText(sLab.Doctor)}', '{EscapeText(sLab.chAuto)}', SYSDATE 
FROM dual
WHERE NOT EXISTS(
  SELECT * FROM UPLOADMST 
  WHERE req_date = to_char(sysdate,'yyyymmdd') 
  AND cust_code ='{EscapeText(custCode)}' 
  AND sample_no ='{EscapeText(sLab.BarNO)}' 
  AND cust_item_code ='{EscapeText(sLab.ysCode)}' 
  AND item_seq ='{itemSeq:00}'
)"

        Try
            Using db = GetDb()
                db.Execute(sql)
            End Using
        Catch ex As Exception
            LogUtils.Save(ex.Message)

            ' Allows ten retries, eleven attempts in all.
            If tryCnt < 10 Then
                Thread.Sleep(100)
                tryCnt += 1
                Insert(tryCnt, sLab, custCode, itemSeq)
            Else
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote for Oracle, e.g. a'b becomes a''b; Nothing becomes an empty
    ''' string.
    ''' </summary>
    Private Shared Function EscapeText(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
End Class
