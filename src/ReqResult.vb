' Marks one req_result row as downloaded by setting down_yn to 'Y' and down_date to the database's
' sysdate. The row is matched on request number, customer item code and lab sequence. The instance
' properties are not used by the shared method.
Imports ConvenientLib.Databases

Public Class ReqResult
    Property ReqNo As String
    Property CustItemCode As String
    Property LabSeq As String

    Public Shared Sub UpdateDownYn(uid As String, pwd As String, reqNo As String, custItemCode As String, labSeq As String, tryCnt As Integer)

        ' Each single quote is doubled so a value like O'K becomes O''K and stays inside its SQL
        ' literal.
        Dim sql As String = String.Format("
UPDATE req_result SET
  down_date = sysdate
, down_yn = 'Y'
WHERE req_no = '{0}' 
AND cust_item_code = '{1}' 
AND labseq = '{2}' ", Replace(reqNo, "'", "''"), Replace(custItemCode, "'", "''"), Replace(labSeq, "'", "''"))

        Try
            ' A new connection is opened for every attempt, and Using disposes it even when
            ' Execute throws.
            Using db As New OracleDatabase(My.Settings.Gumsa_SqLabServer, "orcl", uid, pwd, 1521)
                db.Execute(sql)
            End Using
        Catch ex As Exception
            ' Any failure retries at once by recursion; from tryCnt 0 that is up to 7 attempts,
            ' after which the exception is rethrown.
            If tryCnt < 6 Then
                tryCnt += 1
                ReqResult.UpdateDownYn(uid, pwd, reqNo, custItemCode, labSeq, tryCnt)
            Else
                Throw
            End If
        End Try

    End Sub


End Class
