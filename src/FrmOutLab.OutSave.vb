' Copies downloaded outside-lab results from test.outlab into month-named chart and lab tables,
' marks each grid row with the outcome, and then reports the results back to the lab. outSave
' reads the pending rows in date, chart, chart auto number, code and dup order. It resolves the
' lab credentials once, from the first row. For each row it records completion, finds that month's
' tables, reads the chart record and builds the value to store. Rows that share one order key are
' joined line by line into one text. SetResults picks the client from the first record's keyName,
' and the download button runs outSave while the buttons are disabled.
Imports System.Data.OleDb
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports FarPoint.Excel
Imports CefSharp
Imports CefSharp.WinForms
Imports CefSharp.Internals
Imports miteNo.RestApi.BarunA
Imports cspModCommon
Imports cspModComRecord

Imports cspCalculateStructure.LeeKieun
Imports System.Threading.Tasks

Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Async Function outSave() As Task
        Dim Adt As DataTable = Nothing

        Dim sQuery As String = ""

        Dim LabOrderKey As String

        Dim chOb As chRecord

        Dim chTable As String = ""
        Dim laTable As String = ""

        Dim keys As String = ""
        Dim OldKey As String = ""

        Dim olList As List(Of outLabRecord)

        Dim sOutValue As String = ""

        Dim UserId As String = Nothing
        Dim UserPwd As String = Nothing

        Dim SutakLabDbs As String
        Dim SutakCode As String

        Dim sGb As String = ""
        Dim sMiGb As String

        Dim olListCount As List(Of outLabRecord)

        Dim olRec As outLabRecord

        ' GetLastNonEmptyRow returns -1 when the sheet holds no data, so nothing is saved before a
        ' search has filled the grid.
        If sprOutLab.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
            Msg("조회후 저장하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' Only rows with a nonzero chart auto number and a nonempty chart are taken, and the
        ' subquery adds the code's ys_etc21 as sugacode. The ORDER BY keeps the rows of one order
        ' next to each other, which the joining of sOutValue below relies on.
        sQuery = " SELECT *, (SELECT ys_etc21 FROM ys WHERE ys_code = ol_yscode) sugacode FROM test.outlab "
        sQuery += " WHERE ol_chauto <> 0 "
        sQuery += " AND ol_chart <> '' "
        sQuery += " ORDER BY ol_ymd ASC, ol_chart ASC, ol_chauto ASC, ol_yscode ASC, ol_dup ASC "

        Adt = My_SELECT(myCon, sQuery, WSREC.DBDir)
        olListCount = GetOutLabList(Adt)
        If olListCount.Count = 0 Then
            Msg("조회후 저장하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Function
        End If

        ' SutakKihoSeek is called only for the first row's sutakKiho, so the whole batch uses that
        ' lab's user, password and sMiGb.
        olRec = olListCount(0)

        If Not olRec.keyName = "" Then
            SutakKihoSeek(olRec.sutakKiho, Nothing, UserId, UserPwd, SutakLabDbs, SutakCode, sMiGb, "", "0")
        End If

        Dim i As Integer

        For i = 0 To olListCount.Count - 1
            olRec = olListCount(i)

            Try
                ' A failure here ends the save with the message, so no later row is written and no
                ' results are sent.
                Call SutakCompleteUpdate(UserId, UserPwd, olRec, olList)
            Catch ex As Exception
                Msg("위탁검사 결과의 다운로드 완료를 기록하지 못했습니다.!!" & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
                Return
            End Try


            ' keys caches the yyyyMM prefix, so the tables are checked only when the month
            ' changes. For example, Ymd "20240315" gives ch202403 and la202403. If either table is
            ' missing, keys is cleared, the next row checks again, and this row is skipped.
            If Trim(keys) <> Strings.Left(olRec.Ymd, 6) Then
                chTable = "ch" + Strings.Left(olRec.Ymd, 6)
                laTable = "la" + Strings.Left(olRec.Ymd, 6)
                If TableExist(myCon, "support", WSREC.DBDir, chTable, False) = False Then
                    keys = ""
                    Continue For
                End If
                If TableExist(myCon, "support", WSREC.DBDir, laTable, False) = False Then
                    keys = ""
                    Continue For
                End If
                keys = Strings.Left(olRec.Ymd, 6)
            End If

            ' laAuto is part of the key only when sMiGb is "2". Otherwise a key looks like
            ' "A1|20240315|7|".
            LabOrderKey = $"{olRec.Chart}|{olRec.Ymd}|{olRec.chAuto}|{If(sMiGb = "2", olRec.laAuto, "")}"

            ' A new key starts an empty accumulated value, and rows with the same key append to
            ' it.
            If Trim(OldKey) <> Trim(LabOrderKey) Then
                sOutValue = ""
                OldKey = Trim(LabOrderKey)
            End If

            chOb = chRead(olRec, chTable)

            ' A blank chart from chRead means there is no matching chart record, so the row is
            ' neither saved nor marked.
            If Not chOb.Chart.Trim = "" Then

                ' LaKey joins the chart record's fields with commas to identify the lab record.
                olRec.LaKey = chOb.Saup & "," & chOb.Weibgu & "," & chOb.Chart & "," & chOb.Yuhyung _
                            & "," & chOb.Jinchal & "," & chOb.Ymd & "," & chOb.Gubun & "," & chOb.SebuGubun & "," & chOb.Dup1

                If Trim(sGb) = "3" Then
                    gsCodeSeek(olRec, True)
                    olRec.outValue = olRec.Values
                Else
                    gsCodeSeek(olRec, False)
                    ' Method "1" rows with notSubCode append like every other method, while those
                    ' without it replace the accumulated value.
                    Select Case Trim(olRec.Method)
                        Case "1"
                            If olRec.notSubCode Then
                                ' When subIndex is "1", the value is shown as name(value), except
                                ' for labs whose sMiGb is "2".
                                If Not sMiGb = "2" AndAlso Trim(olRec.subIndex) = "1" Then '1이면 ('명칭') 표시
                                    olRec.Values = $"{olRec.ysMyung}({olRec.Values})"
                                End If
                                If Trim(sOutValue) = "" Then
                                    sOutValue = olRec.Values
                                Else
                                    sOutValue = sOutValue & vbCrLf & olRec.Values
                                End If

                            Else
                                sOutValue = olRec.Values
                            End If
                        Case Else

                            olRec.notSubCode = True
                            If Not sMiGb = "2" AndAlso Trim(olRec.subIndex) = "1" Then '1이면 ('명칭') 표시
                                olRec.Values = $"{olRec.ysMyung}({olRec.Values})"
                            End If
                            If Trim(sOutValue) = "" Then
                                sOutValue = olRec.Values
                            Else
                                sOutValue = sOutValue & vbCrLf & olRec.Values
                            End If
                    End Select
                    ' outValue holds the text accumulated so far, so the last row of an order
                    ' carries every line.
                    olRec.outValue = sOutValue
                End If

                If Trim(sGb) = "3" Then '세부검사항목 저장
                    With sprOutLab.ActiveSheet
                        ' Column 0 of the row the record came from shows True or False for whether
                        ' the save succeeded.
                        If outLabSaveBiz(chTable, laTable, olRec, chOb) Then
                            .Cells(olRec.Row, 0).Value = True
                        Else
                            .Cells(olRec.Row, 0).Value = False
                        End If
                    End With
                Else
                    With sprOutLab.ActiveSheet
                        If outLabSave(chTable, laTable, olRec, chOb) Then
                            .Cells(olRec.Row, 0).Value = True
                        Else
                            .Cells(olRec.Row, 0).Value = False
                        End If
                    End With
                End If
            End If

        Next

        Adt.Dispose()

        ' The completion flags in GdChkUpdate are updated only when this option is switched on.
        If BaseListR.지원실.검사실_위탁검사저장리스트완료 Then GdChkUpdate(olListCount)

        ' Results are sent only after every row has been processed.
        Await SetResults(olList, UserId, UserPwd) '결과 전송

        Msg("저장되었습니다.!!", MessageBoxButtons.OK, 1, "")
    End Function

    ''' <summary>
    ''' Sends nothing for a null or empty list or an unrecognised keyName. The labApi call is not
    ''' awaited. For LeeKieun, UpdateLeeGED runs over Symd to Eymd only if some record's key4 is not
    ''' "T".
    ''' </summary>
    Private Async Function SetResults(olList As List(Of outLabRecord), ByVal uid As String, ByVal pwd As String) As Task

        If Not olList Is Nothing AndAlso Not olList.Count <= 0 Then

            Select Case olList(0).keyName
                Case "labApi"
                    Dim labApi As New RestApi.랩지노믹스.Post(uid, pwd)
                    labApi.SetResults(olList)
                Case "gclApi"
                    Dim api As New RestApi.GCLabs녹십자(uid, pwd)
                    Await api.SetResults(olList)
                Case "samgwangApi"
                    Dim api As New RestApi.삼광의료재단(uid, pwd)
                    Await api.SetResults(olList)
                Case "BmlApi"
                    Dim api As New RestApi.BmlGateway
                    Await api.SetResults(olList)
                Case "LeeKieun"
                    If olList.Any(Function(x) Not x.key4 = "T") Then
                        Call UpdateLeeGED(Symd, Eymd, "T", "ORCL", uid, pwd)
                    End If
            End Select
        End If
    End Function

    ''' <summary>
    ''' The Finally block turns the buttons back on even if outSave throws.
    ''' </summary>
    Private Async Sub cmdDownLoad_Click(sender As Object, e As EventArgs) Handles cmdDownLoad.Click
        buttonEnabled(False)
        Try
            Await outSave()
        Finally
            buttonEnabled(True)
        End Try
    End Sub

    Private Async Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Await OutLabResultList()
    End Sub
End Class
