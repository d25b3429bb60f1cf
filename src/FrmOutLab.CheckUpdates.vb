' Writes external lab results back into the local order tables and marks the related rows as done.
' outLabValueInsertInterface handles one result: sutakCodeUpdate first covers a result bound to a
' suga code, then ChLaChkUpdate writes the value and flags into the la table and calls ChChkUpdate
' for the ch row, and JyGsChkUpdate flags the jy row (and, with Setup204 on, the ji row).
' GdChkUpdate groups results by month to re-check their gd rows and may send a completion message.
' SutakCompleteUpdate acknowledges a result back to its source by keyName, and sinwonDownload
' pulls confirmed results over ODBC and saves each one.
Imports System.Data.Odbc
Imports cspCalculateStructure.LabEmr
Imports cspCalculateStructure.ShareModule
Imports cspCalculateStructure.Suga.SugaModule
Imports cspDrawPrint.modNegativeParaPrint
Imports miteNo.Repositories
Imports cspModCommon
Imports cspModComRecord
Imports cspModels

Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Appending an empty string turns Nothing into "" before the replace, and doubling each single
    ''' quote lets the value sit inside a '...' SQL literal, e.g. it's becomes it''s.
    ''' </summary>
    Private Shared Function SqlQuote(value As String) As String
        Return (value & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Runs only when the result carries a sugaCode. It finds a non-cancelled ch row for the same
    ''' chart, date and weibgu that has ch_sutakchk = '1' and that code. It then marks that row's la
    ''' rows by suga code, with no values written, and flags its jy row.
    ''' </summary>
    Private Sub sutakCodeUpdate(chTbl As String, laTbl As String, jyTbl As String, jiTbl As String, olR As modOutLab.outLabRecord, chR As cspModComRecord.modComRecord.chRecord)
        '결과 수탁코드지정된 것이면....
        If olR.sugaCode <> "" Then
            Dim mySql As String = $"
        SELECT ch_auto, ch_jyauto FROM {chTbl}
        WHERE ch_chart = '{SqlQuote(chR.Chart)}'
        AND ch_ymd = '{SqlQuote(chR.Ymd)}' 
        AND ch_weibgu = '{SqlQuote(chR.Weibgu)}'
        AND ch_sutakchk = '1'
        AND ch_yscode = '{SqlQuote(olR.sugaCode)}'        
        AND ch_dc <> '1' "
            Dim dT As DataTable = My_SELECT(myCon, mySql, WSREC.DBDir)
            Dim TchAuto As Integer = 0
            Dim TjyAuto As Integer = 0
            ' Only the first match is used; with no match TchAuto stays 0 and the block below
            ' writes nothing.
            If dT.Rows.Count > 0 Then
                TchAuto = dT.Rows(0).Item("ch_auto")
                TjyAuto = dT.Rows(0).Item("ch_jyauto")
            End If
            dT.Dispose()
            If TchAuto <> 0 Then
                ChLaChkUpdate(chTbl, laTbl, olR, chR, TchAuto, True)
                JyGsChkUpdate(jyTbl, jiTbl, TjyAuto, chR.Saup, chR.Chart, chR.Ymd, chR.Weibgu)
            End If
        End If
    End Sub

    Private Sub outLabValueInsertInterface(chTbl As String, laTbl As String, olR As modOutLab.outLabRecord, chR As cspModComRecord.modComRecord.chRecord)
        ' Month tables live under the saup's Jinryo directory and take the yyyymm prefix of
        ' chR.Ymd, so a Ymd of yyyymmdd gives {dir}.jyyyyymm.
        Dim jyDir As String = WSREC.JinryoDir & chR.Saup
        Dim Tym As String = Strings.Left(chR.Ymd, 6)
        Dim jyTbl As String = $"{jyDir}.jy{Tym}"
        ' The ji table name stays empty unless Setup204 is Y; JyGsChkUpdate touches it only under
        ' that same setting and only for weibgu 1.
        Dim jiTbl As String = ""
        If UCase(WSREC.Setup204) = "Y" Then
            jiTbl = $"{jyDir}.ji{Tym}"
        End If

        ' The suga-code rows are handled first, then the result's own ch row, which also receives
        ' the value.
        sutakCodeUpdate(chTbl, laTbl, jyTbl, jiTbl, olR, chR)

        ChLaChkUpdate(chTbl, laTbl, olR, chR, chR.Auto, False)

        JyGsChkUpdate(jyTbl, jiTbl, chR.jyAuto, chR.Saup, chR.Chart, chR.Ymd, chR.Weibgu)
    End Sub

    ''' <summary>
    ''' Builds one UPDATE. User, finish date and la_chk are set in every case, and one of two WHERE
    ''' forms is appended. The suga-code form hits every non-cancelled la row with that yscode under
    ''' the gd/ch pair. The other form targets the single la row by la_auto and la_key and also
    ''' writes the result value.
    ''' </summary>
    Private Sub ChLaChkUpdate(chTbl As String, laTbl As String, olR As modOutLab.outLabRecord, chR As cspModComRecord.modComRecord.chRecord, chAuto As Integer, Optional sugaCodeUpdate As Boolean = False)
        Dim mySql As String = $"
        UPDATE {laTbl} SET           
          la_opuser = '" & SqlQuote(LUsrR.ID) & "'
        , la_finishymd = '" & SqlQuote(olR.Endymd) & "'        
        , la_chk = '1' "

        ' la_opdate is stamped only when the record was not yet checked, so saving again keeps the
        ' first completion time.
        If olR.laChk <> "1" Then
            mySql += "
        , la_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s')"
        End If

        If sugaCodeUpdate Then
            mySql += $" 
        WHERE la_yscode = '{SqlQuote(olR.sugaCode)}'
        AND la_gdauto = {chR.gdAuto} 
        AND la_chauto = {chAuto} 
        AND la_dc <> '1' "
        Else

            '추가내역 업데이트
            If Trim(olR.Danwi) <> "" Then
                mySql += $"
        , la_danwi = '{SqlQuote(olR.Danwi)}' "
            End If

            If Trim(olR.Jungsang) <> "" Then
                mySql += $" 
        , la_jungsang = '{SqlQuote(olR.Jungsang)}' "
            End If
            mySql += $" 
        , la_values = '{SqlQuote(olR.outValue)}' 
        WHERE la_auto = {olR.laAuto} 
        AND la_gdauto = {chR.gdAuto} 
        AND la_chauto = {chAuto} 
        AND la_key = '{SqlQuote(olR.LaKey)}' 
        AND la_dc <> '1' "
        End If

        ' ChChkUpdate follows, so the ch row is flagged after its la rows.
        My_EXECUTE(myCon, mySql, WSREC.DBDir)

        'chexam 업데이트
        ChChkUpdate(chTbl, chAuto, olR, chR)
    End Sub

    Private Sub ChChkUpdate(chTbl As String, chAuto As Long, olR As modOutLab.outLabRecord, chR As cspModComRecord.modComRecord.chRecord)

        ' When the 검사실_저장시검자동체크 setting is True, the ch row is left untouched; JyGsChkUpdate has
        ' the same guard.
        If BaseListR.지원실.검사실_저장시검자동체크 = True Then
            Exit Sub
        End If

        Dim mySql As String = $"
        UPDATE {chTbl} SET 
          ch_opuser = '{SqlQuote(LUsrR.ID)}'
        , ch_gumymd = '{SqlQuote(olR.Endymd)}'
        , ch_chk = '1' "

        ' As with la_opdate, ch_opdate is set only when chR.Chk is not already "1".
        If chR.Chk <> "1" Then
            mySql += "  
        , ch_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        End If

        mySql += $"
        WHERE ch_auto = {chAuto} 
        AND ch_chart = '{SqlQuote(olR.Chart)}' 
        AND ch_dc <> '1' "

        My_EXECUTE(myCon, mySql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Sets jy_gschk to Y on the jy row, running against the database named by JinryoDir plus saup.
    ''' </summary>
    Private Sub JyGsChkUpdate(jyTbl As String, jiTbl As String, jyAuto As Integer, saup As String, chart As String, ymd As String, weibgu As String)

        If BaseListR.지원실.검사실_저장시검자동체크 = True Then
            Exit Sub
        End If

        Dim mySql As String = $"
        UPDATE {jyTbl} SET 
          jy_gschk = 'Y' 
        WHERE jy_auto = {jyAuto}
        AND jy_chart = '{SqlQuote(chart)}' 
        AND jy_ymd = '{SqlQuote(ymd)}' 
        AND jy_dc <> '1' "
        My_EXECUTE(myCon, mySql, WSREC.JinryoDir & saup)

        ' The ji row is matched through jy_oauto, the link to the jy row's auto number, and is
        ' updated only for weibgu 1 with Setup204 on. And here evaluates both sides.
        If UCase(WSREC.Setup204) = "Y" And Trim(weibgu) = "1" Then
            mySql = $"
            UPDATE {jiTbl} SET 
              jy_gschk = 'Y' 
            WHERE jy_oauto = {jyAuto}
            AND jy_chart = '{SqlQuote(chart)}' 
            AND jy_ymd = '{SqlQuote(ymd)}' 
            AND jy_dc <> '1' "
            My_EXECUTE(myCon, mySql, WSREC.JinryoDir & saup)
        End If
    End Sub

    ''' <summary>
    ''' Acknowledges one downloaded result according to its keyName. For "sqlab" the repository
    ''' marks it downloaded, and for "spro" the outlablist row is set to update_check '4'. The
    ''' API-style keys get no acknowledgement here; they are collected into olList instead. An empty
    ''' or unknown key does nothing.
    ''' </summary>
    Private Sub SutakCompleteUpdate(ByVal uid As String, ByVal pwd As String, ByVal olR As outLabRecord, ByRef olList As List(Of modOutLab.outLabRecord))

        Select Case olR.keyName
            Case "sqlab"
                UploadMstRepository.Create(uid, pwd).UpdateDownYn(olR.key1, olR.ysCode)
            Case "spro"
                '쿼리를 이용한 스프론 수탁처리
                Dim mySql As String = $" 
UPDATE outlablist SET 
  update_check = '4'  
WHERE ol_date = '{SqlQuote(olR.key1)}' 
AND ol_no     =  {Val(olR.key2)}
AND ol_acptno = '{SqlQuote(olR.key3)}' 
AND ol_testcd = '{SqlQuote(olR.key4)}' "
                My_EXECUTE(myCon, mySql, WSREC.DBDir)
            Case "labApi", "gclApi", "samgwangApi", "BmlApi", "ParkLab"
                '일단 결과 다운로드부터 해보자..
                If olList Is Nothing Then
                    olList = New List(Of outLabRecord)
                End If
                olList.Add(olR)
            Case ""
            Case Else
                '다른 외부연동은 설정할 필요 없음.
        End Select

    End Sub

    ''' <summary>
    ''' An empty table yields an empty list, not Nothing. Each row must carry a sugacode column
    ''' besides what outLabReadFromRS reads.
    ''' </summary>
    Private Function GetOutLabList(dT As DataTable) As List(Of outLabRecord)

        Dim myList As New List(Of outLabRecord)

        If dT.Rows.Count = 0 Then
            Return myList
        End If

        For Each dRow As DataRow In dT.Rows
            Dim olR As outLabRecord = outLabReadFromRS(dRow)
            olR.sugaCode = Trim(dRow("sugacode") & "")
            myList.Add(olR)
        Next

        Return myList

    End Function

    ''' <summary>
    ''' Finds each affected gd row and re-checks its completion. The results are grouped by
    ''' year-month, each month's ch table is queried for the gd_auto values of those ch rows, and
    ''' each gd row is then processed.
    ''' </summary>
    Private Sub GdChkUpdate(olList As List(Of outLabRecord))
        Dim newDict As New Dictionary(Of String, List(Of Long))
        Dim mySend As String = ""
        Dim mySend1 As String = ""
        '키값 추출 : 월별로 묶는다.
        For Each olR As outLabRecord In olList
            ' The first six characters of Ymd select the monthly ch table.
            Dim Tym As String = Strings.Left(olR.Ymd, 6)
            Dim monthChAutos As List(Of Long) = Nothing
            If newDict.TryGetValue(Tym, monthChAutos) Then
                monthChAutos.Add(olR.chAuto)
                newDict(Tym) = monthChAutos
            Else
                monthChAutos = New List(Of Long)
                monthChAutos.Add(olR.chAuto)
                newDict.Add(Tym, monthChAutos)
            End If
        Next

        Dim gdAutos As New List(Of Long)
        For Each Tym As String In newDict.Keys
            Dim jyTbl As String = $"ch{Tym}"
            Dim cAutoArray As List(Of Long) = newDict(Tym)
            Dim cAutoArray2 As String() = cAutoArray.Select(Function(x) x.ToString).ToArray
            ' Each month key gets at least one chAuto when it is created, so the IN list is never
            ' empty.
            Dim gdCount As List(Of ChModel) = ChData.GetList(jyTbl, "ch_gdauto", $"And ch_auto IN ({Join(cAutoArray2, ",")})")
            ' Distinct applies within one month only. A gd_auto seen in two months is added to
            ' gdAutos twice.
            Dim gdAutoArray = gdCount.Select(Function(x) x.gdauto).Distinct.ToArray
            gdAutos.AddRange(gdAutoArray)
        Next
        For Each crAuto In gdAutos
            Dim gd03 = GdData.GetModel("gd03", "gd_saup, gd_chart, gd_weibgu, gd_yuhyung, gd_jinchal, gd_ymd", $"And gd_auto = {crAuto}")
            ' A gd_auto with no gd03 row yields an empty chart and is skipped.
            If gd03.chart <> "" Then
                clsGallevel.GdChkUpdate("03", gd03.saup, gd03.chart, gd03.weibgu, gd03.yuhyung, gd03.jinchal, gd03.ymd, False, False)
                '혈액 검체 접수인 경우에는 채혈실로 메세지
                Dim aGd As modEMRLab.GdKey = GdKeyRead(crAuto)
                Dim nowJyTbl As String = "ch" & Strings.Left(aGd.Ymd, 6)
                Dim strEndChk As String = LabEndCheck(aGd, nowJyTbl)
                If Trim(aGd.Weibgu) = "1" Then
                    ' mySend/mySend1 hold the previous gd row's chart and date, so only adjacent
                    ' repeats are suppressed: for gd rows A(X,d), B(X,d), C(Y,d), B sends nothing,
                    ' while A and C may send.
                    If gd03.chart <> mySend Or gd03.ymd <> mySend1 Then
                        ' A message goes out only when LabEndCheck returns "1" or "2".
                        If Trim(strEndChk) = "1" Or Trim(strEndChk) = "2" Then
                            EndMessageSending(aGd, strEndChk)
                        End If
                    End If
                End If
                ' The previous chart and date update after every found gd row, even when no
                ' message was sent.
                mySend = gd03.chart
                mySend1 = gd03.ymd
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads the gd03 row into a GdKey. When the row is missing, an empty GdKey is returned with
    ''' gdAuto unset. Jumin comes from wjJuminSeek, not from the row.
    ''' </summary>
    Private Function GdKeyRead(gdAuto As Double) As modEMRLab.GdKey
        Dim mySql As String = $"
SELECT * FROM gd03 WHERE gd_auto = {gdAuto} "
        Dim dT As DataTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Dim myR As New GdKey
        If dT.Rows.Count = 0 Then
            dT.Dispose()
            Return myR
        End If

        With dT.Rows(0)
            myR.gdAuto = gdAuto
            myR.jrAuto = .Item("gd_jrauto")
            myR.Saup = Trim(.Item("gd_saup") & "")
            myR.Weibgu = Trim(.Item("gd_weibgu") & "")
            myR.Chart = Trim(.Item("gd_chart") & "")
            myR.Yuhyung = Trim(.Item("gd_yuhyung") & "")
            myR.Jinchal = Trim(.Item("gd_jinchal") & "")
            myR.Ymd = Trim(.Item("gd_ymd") & "")
            myR.Gubun = Trim(.Item("gd_gubun") & "")
            myR.SebuGubun = Trim(.Item("gd_sebugubun") & "")
            myR.Suname = Trim(.Item("gd_suname") & "")
            myR.Sex = Trim(.Item("gd_sex") & "")
            myR.Nai = Trim(.Item("gd_nai") & "")
            myR.Jumin = wjJuminSeek(myR.Chart, myR.Jinchal)
            myR.Byungsil = Trim(.Item("gd_bscode") & "")
            myR.Chamgo = Trim(.Item("gd_chamgo") & "")
            myR.ErChk = Trim(.Item("gd_erchk") & "")
        End With
        Return myR
    End Function

    ''' <summary>
    ''' Fills the combo with distinct doctor_saup values for doctors whose kwamok is below '80' as a
    ''' string comparison, each labelled with a suffix.
    ''' </summary>
    Private Sub SaupComboSet()
        Dim dT As DataTable = Nothing
        Dim mySql As String = ""
        cmbSaup.Items.Clear()

        Try
            mySql = " SELECT DISTINCT doctor_saup FROM doctor "
            mySql += " WHERE doctor_kwamok < '80' "
            mySql += " ORDER BY doctor_saup ASC "
            dT = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql)
            Exit Sub
        End Try

        If dT.Rows.Count = 0 Then
            dT = Nothing
            Exit Sub
        End If

        For Each dRow As DataRow In dT.Rows
            cmbSaup.Items.Add(Trim(dRow.Item("doctor_saup") & "") & " 사업자")
        Next

        dT = Nothing

        ' The first saup is preselected, and the combo is disabled when there is nothing else to
        ' choose.
        cmbSaup.SelectedIndex = 0

        If cmbSaup.Items.Count < 2 Then
            cmbSaup.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reads confirmed results for site uSite whose cnfmdt starts with Ymd, joining patient info to
    ''' results on hosnum, extrdd and extrno. Ending "0" takes status 30 only, "1" takes 40 only,
    ''' and anything else takes both. Each usable row is saved through TestOutLabSave, then its
    ''' remote status is set to 40.
    ''' </summary>
    Public Sub sinwonDownload(Ymd As String, sutakKiho As String, uURL As String, uSite As String, uID As String, uPassword As String, Optional uMethod As String = "", Optional Ending As String = "")
        Dim ocsCon As OdbcConnection = Nothing
        Dim dT As DataTable = Nothing
        Dim mySql As String = ""
        Dim olR As New outLabRecord

        Dim upSql As String = ""

        If Not myConLoad(ocsCon, My.Settings.Gumsa_SinwonServer, "33060", "OCSCLICK", "labuser", "YOUR_PASSWORD") Then
            Msg("신원의학연구소 서버에 연결할 수 없습니다.!!")
            Exit Sub
        End If

        Try
            mySql = " SELECT i.chartno, i.nm, r.* FROM CLICKACPTINFO i, CLICKTESTRSLT r  "
            mySql += " WHERE i.hosnum = r.hosnum "
            mySql += " AND i.extrdd = r.extrdd "
            mySql += " AND i.extrno = r.extrno "
            mySql += " AND i.hosnum = '" & SqlQuote(uSite) & "' "
            mySql += " AND r.cnfmdt LIKE '" & SqlQuote(Ymd) & "%' "
            Select Case Trim(Ending)
                Case "0"
                    '대기중인 것만 가져온다.
                    mySql += " AND r.teststatus = '30' "
                Case "1"
                    '전송된건을 가져온다.
                    mySql += " AND r.teststatus = '40' "
                Case Else
                    '전체를 가져온다.
                    mySql += " AND r.teststatus In ( '30', '40' ) "
            End Select
            dT = ODBC_SELECT(ocsCon, mySql, "OCSCLICK")
        Catch ex As Exception
            ErrLog2(mySql)
            If ocsCon.State = ConnectionState.Open Then
                ocsCon.Close()
            End If
            Exit Sub
        End Try

        If dT.Rows.Count > 0 Then
            For Each dRow As DataRow In dT.Rows
                ' One record is reused and cleared for every row, so no field carries over from
                ' the previous result.
                outLabRecordClear(olR)

                olR.Ymd = GetStr(Trim(dRow.Item("extrdd") & ""), 0)
                olR.JupYmd = Trim(olR.Ymd)
                olR.Chart = GetStr(Trim(dRow.Item("chartno") & ""), 0)
                ' Numeric charts are zero-padded to eight digits to match local chart numbers.
                If IsNumeric(olR.Chart) Then olR.Chart = vbFormat(olR.Chart, "00000000")

                olR.Suname = GetStr(Trim(dRow.Item("nm") & ""), 0)

                olR.ysCode = GetStr(Trim(dRow.Item("examcd") & ""), 0)
                olR.ysMyung = ysNameSeek(olR.ysCode)
                If IsNumeric(Trim(dRow.Item("emrkey") & "")) Then
                    ' chAuto is whatever follows the first eight characters of a numeric emrkey,
                    ' e.g. 1234567842 gives 42.
                    olR.chAuto = Val(Mid(Trim(dRow.Item("emrkey") & ""), 9))
                End If
                olR.Values1 = GetStr(Trim(dRow.Item("rslt") & ""), 0)
                olR.Values = ""
                olR.Danwi = GetStr(Trim(dRow.Item("unit") & ""), 0)
                olR.Jungsang = GetStr(Trim(dRow.Item("rval") & ""), 0)

                olR.Endymd = Strings.Left(GetStr(Trim(dRow.Item("cnfmdt") & ""), 0), 8)
                olR.sutakKiho = Trim(sutakKiho)
                ' Rows lacking a date or chart, or whose ysCode equals the literal checked here,
                ' are neither saved nor marked.
                If Trim(olR.Ymd) <> "" And Trim(olR.Chart) <> "" And Trim(olR.ysCode) <> "검사코드누락" Then
                    TestOutLabSave(olR, uMethod)
                    Try
                        upSql = " UPDATE CLICKTESTRSLT SET "
                        upSql += " teststatus = '40' "
                        upSql += " WHERE hosnum = '" & SqlQuote(uSite) & "' "
                        ' NumberStyles.None accepts digits only, so any other extrdd throws and
                        ' falls into the catch below.
                        Dim extrddValue As Long = Long.Parse(Trim(dRow.Item("extrdd") & ""), Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture)
                        upSql += " AND extrdd = " & extrddValue.ToString(Globalization.CultureInfo.InvariantCulture) & " "
                        upSql += " AND extrno = '" & SqlQuote(Trim(dRow.Item("extrno") & "")) & "' "
                        upSql += " AND examcd = '" & SqlQuote(Trim(olR.ysCode)) & "' "
                        ODBC_EXECUTE(ocsCon, upSql, "OCSCLICK")
                    Catch ex As Exception
                        ErrLog2(upSql)
                        If ocsCon.State = ConnectionState.Open Then
                            ocsCon.Close()
                        End If
                        ' A failed status update logs, closes the connection and returns, so later
                        ' rows in this batch are not processed.
                        Exit Sub
                    End Try
                End If

            Next
        End If

        dT = Nothing

        If ocsCon.State = ConnectionState.Open Then
            ocsCon.Close()
        End If

        ocsCon = Nothing

    End Sub

End Class
