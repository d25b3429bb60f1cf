' Registers X-ray reception for the patient record in the form's gKey and writes it to MySQL.
' JupsuSave walks the checked rows of sprXrayList, marks each order received through CHUpdateSQL1
' and, when enabled, PACS. It then merges or updates the gd05 reception row: gd05Exists finds
' matching rows, GdJupChk1Update and gdReplace write them, and GdAutoUpdateOnChTable re-points the
' monthly ch table rows to them. JupsuUpdate edits the date, time and sub-category of an existing
' reception, pushes the change to the configured PACS and then updates the ch rows. Both entry
' points finish by clearing the form and reloading the list.
Imports cspModCommon

Partial Public Class FrmBangJupsu
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted SQL literal using MySqlHelper.EscapeString,
    ''' with Nothing becoming an empty string; callers add the quotes themselves.
    ''' </summary>
    Private Shared Function SqlStr(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value Is Nothing, "", CStr(value)))
    End Function

    ''' <summary>
    ''' Looks up non-cancelled gd05 rows (gd_dc not '1') that match gKey's jrAuto, Saup, Weibgu,
    ''' Chart, Ymd and Gubun. "-" for Yuhyung, Jinchal or SebuGubun, and "" for JupChk, drop that
    ''' filter. When gdAuto is positive, the row whose gd_auto equals gKey.Auto is excluded. Returns
    ''' True if any row matches and passes back the first returned row through dR; there is no ORDER
    ''' BY, so with several matches which row comes first is up to the server.
    ''' </summary>
    Private Function gd05Exists(gKey As GdStruct, Optional Yuhyung As String = "-", Optional Jinchal As String = "-", Optional SebuGubun As String = "-", Optional gdAuto As Integer = 0, Optional ByRef dR As DataRow = Nothing, Optional JupChk As String = "") As Boolean
        Dim SQL As String
        Dim Tbl As DataTable
        SQL = String.Format(
        "
            SELECT gd_auto, gd_jupchk, gd_jupymd, gd_juptime FROM gd05 
            WHERE gd_jrauto = {0} 
            AND gd_saup = '{1}' 
            AND gd_weibgu = '{2}' 
            AND gd_chart = '{3}' 
            AND gd_ymd = '{4}'  
            AND gd_gubun = '{5}' 
            AND gd_dc <> '1' ", gKey.jrAuto, SqlStr(gKey.Saup), SqlStr(gKey.Weibgu), SqlStr(gKey.Chart), SqlStr(gKey.Ymd), SqlStr(gKey.Gubun))
        If Yuhyung <> "-" Then SQL += String.Format(" 
            AND gd_yuhyung = '{0}' ", SqlStr(Yuhyung))
        If Jinchal <> "-" Then SQL += String.Format(" 
            AND gd_jinchal = '{0}' ", SqlStr(Jinchal))
        If JupChk <> "" Then SQL += String.Format(" 
            AND gd_jupchk = '{0}' ", SqlStr(JupChk))
        If SebuGubun <> "-" Then SQL += String.Format(" 
            AND gd_sebugubun = '{0}' ", SqlStr(SebuGubun))
        If gdAuto > 0 Then SQL += String.Format(" 
            AND gd_auto <> {0} ", gKey.Auto)
        Tbl = My_SELECT(myCon, SQL, WSREC.DBDir)
        gd05Exists = Tbl.Rows.Count > 0
        dR = If(gd05Exists, Tbl.Rows(0), Nothing)
    End Function

    ''' <summary>
    ''' Sets ch_gdauto on the month's ch table rows that match gKey and the given sub-category, so
    ''' the order lines point to reception row gdAuto. The table name is "ch" plus the first six
    ''' characters of gKey.Ymd, so Ymd must start with year and month. addQuery is added after the
    ''' WHERE clause without escaping, so it must begin with AND.
    ''' </summary>
    Private Sub GdAutoUpdateOnChTable(gKey As GdStruct, gdAuto As Integer, onSelectSebuGubun As String, Optional addQuery As String = "")
        Dim ChTable As String
        Dim SQL As String
        ChTable = "ch" + Strings.Left(gKey.Ymd, 6)

        SQL = String.Format(
        "
            UPDATE {0} SET
            ch_gdauto = {1} 
            WHERE ch_jrauto = {2} 
            AND ch_saup = '{3}' 
            AND ch_weibgu = '{4}' 
            AND ch_chart = '{5}' 
            AND ch_yuhyung = '{6}' 
            AND ch_jinchal = '{7}' 
            AND ch_ymd = '{8}' 
            AND ch_gubun = '{9}' 
            AND ch_sebugubun = '{10}' 
            AND ch_dc <> '1' ", ChTable, gdAuto, gKey.jrAuto, SqlStr(gKey.Saup), SqlStr(gKey.Weibgu), SqlStr(gKey.Chart), SqlStr(gKey.Yuhyung),
            SqlStr(gKey.Jinchal), SqlStr(gKey.Ymd), SqlStr(gKey.Gubun), SqlStr(onSelectSebuGubun))
        SQL += addQuery
        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Marks gd05 row gKey.Auto as received and stamps the reception date, time, sub-category,
    ''' change time and current user. The gd_jupchk IN ('', '0') condition makes the statement a
    ''' no-op for a row that is already received, so its original reception time is never
    ''' overwritten.
    ''' </summary>
    Private Sub GdJupChk1Update(gKey As GdStruct, JupYmd As String, JupTime As String, SebuGubun As String)
        Dim SQL As String
        SQL = String.Format(
        "
            UPDATE gd05 SET
            gd_jupchk = '1', 
            gd_juptime = '{0}', 
            gd_sebugubun = '{1}', 
            gd_jupymd = '{2}', 
            gd_acdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), 
            gd_acuser = '{3}' 
            WHERE gd_auto = {4} 
            AND gd_jrauto = {5} 
            AND gd_jupchk IN ('', '0') ", SqlStr(JupTime), SqlStr(SebuGubun), SqlStr(JupYmd), SqlStr(bUsrR.ID), gKey.Auto, gKey.jrAuto)
        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Inserts a fresh, unreceived gd05 row copied from gKey's patient fields: gd_chk, gd_jupchk
    ''' and gd_okchk are '0' and gd_dc is 0. gd_auto is NULL so the server assigns the key. Returns
    ''' whatever My_EXECUTE writes into ret, which JupsuSave uses as the new row's gd_auto.
    ''' </summary>
    Private Function gdReplace(gKey As GdStruct, SebuGubun As String) As Double
        Dim ret As Double = 0
        Dim SQL As String

        SQL = String.Format(
        "
            REPLACE INTO gd05(
            gd_auto, gd_jrauto, gd_saup, gd_weibgu, gd_chart, 
            gd_yuhyung, gd_jinchal, gd_ymd, gd_time, gd_gubun,
            gd_sebugubun, gd_chk, gd_jupymd, gd_juptime, gd_jupchk,
            gd_cymd, gd_ctime, gd_suname, gd_jumin, gd_birthday, 
            gd_sex, gd_nai, gd_bscode, gd_erchk, gd_spchk, 
            gd_snchk, gd_techk, gd_okchk, gd_chamgo, gd_jinryochk,
            gd_username, gd_jusername, gd_cusername, gd_etc1, gd_etc2, 
            gd_etc3, gd_etc4, gd_etc5, gd_dc, gd_progress,
            gd_progressrtf, gd_indate, gd_acdate, gd_opdate, gd_acuser,
            gd_opuser, gd_acsign, gd_opsign, gd_accert, gd_opcert, 
            gd_etc6, gd_etc7, gd_etc8, gd_etc9, gd_etc10 
            ) VALUES (
            NULL, {0}, '{1}', '{2}', '{3}', 
            '{4}', '{5}', '{6}', '{7}', '{8}',
            '{9}', '0', '', '', '0',
            '', '', '{10}', '', '{11}',
            '{12}', '{13}', '{14}', '{15}', '{16}',
            '{17}', '{18}', '0', '{19}', '0', 
            '{20}', '', '', '', '',
            '', '', '', 0, '',
            '', DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), '', '', '',
            '', NULL, NULL, '', '',
            '', '', '', '', '' 
            ) ", gKey.jrAuto, SqlStr(gKey.Saup), SqlStr(gKey.Weibgu), SqlStr(gKey.Chart), SqlStr(gKey.Yuhyung), SqlStr(gKey.Jinchal), SqlStr(gKey.Ymd), SqlStr(gKey.Time),
             SqlStr(gKey.Gubun), SqlStr(SebuGubun), SqlStr(gKey.Suname), SqlStr(gKey.birthDay), SqlStr(gKey.Sex), SqlStr(gKey.Nai), SqlStr(gKey.bsCode), SqlStr(gKey.ErChk), SqlStr(gKey.spChk),
             SqlStr(gKey.snChk), SqlStr(gKey.TeChk), SqlStr(gKey.Chamgo), SqlStr(bUsrR.ID))
        My_EXECUTE(myCon, SQL, WSREC.DBDir, ret)
        Return ret
    End Function

    ''' <summary>
    ''' Reports whether order jyAuto is marked cancelled (jy_dc = '1') in the month's jy table of
    ''' the site database, JinryoDir plus gKey.Saup. A missing table returns False, so the order is
    ''' treated as not cancelled and still gets received.
    ''' </summary>
    Private Function JyDcCheck(jyAuto As Integer) As Boolean
        Dim dbDir As String
        Dim Tbl As DataTable
        Dim SQL As String
        Dim jyTbl As String

        dbDir = WSREC.JinryoDir + gKey.Saup
        jyTbl = String.Format("jy{0}", Strings.Left(gKey.Ymd, 6))
        If Not TableExists(dbDir, jyTbl) Then Return False
        SQL = String.Format(
        "
SELECT 1 FROM {0}
WHERE jy_auto = '{1}'
AND jy_dc = '1' ", jyTbl, jyAuto)
        Tbl = My_SELECT(myCon, SQL, dbDir)
        JyDcCheck = Tbl.Rows.Count > 0
        Tbl.Dispose()
        Tbl = Nothing
    End Function

    ''' <summary>
    ''' Exits at once when no chart is loaded. After the loop, isAllDc is True only if every sheet
    ''' row was checked. isOk is True if at least one checked row was not cancelled, or if the sheet
    ''' is empty.
    ''' </summary>
    Private Sub JupsuSave(Jupymd As String, JupTime As String, SebuGubun As String)
        Dim SQL As String
        Dim gdTABLE As String, chTABLE As String
        Dim jyauto As Double, jklen As Integer
        Dim ulAuto As Double, ujKey As Double
        Dim Cnt As Integer, lastRow As Integer
        Dim isOk As Boolean, isAllDc As Boolean
        Dim onBunho As String
        Dim retGdAuto As Double
        Dim jupChk As String = ""
        If Trim(gKey.Chart) = "" Then Exit Sub

        gdTABLE = "gd" + gKey.Gubun
        chTABLE = "ch" + Strings.Left(gKey.Ymd, 6)

        With sprXrayList.ActiveSheet
            isOk = False
            isAllDc = True
            lastRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            For Cnt = 0 To lastRow
                ' Column 0 is the selection checkbox. Columns 7 to 12 hold the order code letter,
                ' a length, the jy auto, the gd auto, the ul auto and the key that is checked for
                ' cancellation. Non-numeric cells fall back to the defaults set just before each
                ' read.
                If .Cells(Cnt, 0).Value = True Then
                    jupChk = "1"
                Else
                    jupChk = "0"
                End If
                If Trim(jupChk) = "1" Then
                    onBunho = Trim(.GetText(Cnt, 7))
                    jklen = 8
                    If IsNumeric(.GetText(Cnt, 8)) Then jklen = CLng(.GetText(Cnt, 8))
                    jyauto = 0
                    If IsNumeric(.GetText(Cnt, 9)) Then jyauto = CDbl(.GetText(Cnt, 9))
                    retGdAuto = 0
                    If IsNumeric(.GetText(Cnt, 10)) Then retGdAuto = CDbl(.GetText(Cnt, 10))
                    ulAuto = 0
                    If IsNumeric(.GetText(Cnt, 11)) Then ulAuto = CDbl(.GetText(Cnt, 11))
                    ujKey = 0
                    If IsNumeric(.GetText(Cnt, 12)) Then ujKey = CDbl(.GetText(Cnt, 12))
                    '배치된 처방중 dc(수납DC)가 안된 처방이면 접수시킴 
                    If Not JyDcCheck(ujKey) Then
                        isOk = True
                        ' A failed ch update, or a failed PACS save below, leaves the whole method
                        ' at once. Rows already processed stay written, and the gd05 steps and the
                        ' list reload are skipped.
                        If Not CHUpdateSQL1(gKey, chTABLE, SebuGubun, Jupymd, jyauto, retGdAuto, ulAuto, ujKey, "접수완료버튼 직접클릭") Then
                            Exit Sub
                        End If
                        ' PACS registration happens only when Jaboyn is on and the row's column 7
                        ' code is "M", compared without regard to case.
                        If WSREC.Jaboyn = True And UCase(onBunho) = "M" Then
                            Dim bSaveObj As New clsBangSave(gKey)

                            If Not bSaveObj.PACSSave(Jupymd, JupTime, SebuGubun, ulAuto, ujKey, jyauto, retGdAuto) Then
                                Exit Sub
                            End If
                        End If
                    End If
                Else
                    isAllDc = False
                End If
            Next
            If lastRow = -1 Then isOk = True
        End With
        ' When nothing could be received, no gd rows are touched, but the form is still cleared
        ' and reloaded below.
        If isOk Then
            If isAllDc Then
                '모두 선택되면 자체 접수 한다.
                Dim onObj As DataRow
                onObj = Nothing

                ' Every row checked: if another received gd05 row already exists with the same
                ' key, type, visit kind and sub-category (gKey.Auto excluded), this reception is
                ' merged into it. Otherwise this record's own row is marked received.
                If gd05Exists(gKey, gKey.Yuhyung, gKey.Jinchal, SebuGubun, gKey.Auto, onObj, "1") Then
                    '자신 gd_auto 정보 읽는다.
                    retGdAuto = onObj.Item("gd_auto")
                    Dim gdJpuYmd As String = Trim(onObj.Item("gd_jupymd") & "")
                    Dim gdJupTime As String = Trim(onObj.Item("gd_juptime") & "")
                    jupChk = "1"
                    ' The existing row keeps its earlier reception date and time when it has them;
                    ' the new values are used only for blanks.
                    If gdJpuYmd <> "" Then Jupymd = gdJpuYmd
                    If gdJupTime <> "" Then JupTime = gdJupTime
                    ' The ch rows are re-pointed to the surviving row before this record's row is
                    ' deleted, so no order line is left referring to a removed gd_auto.
                    GdAutoUpdateOnChTable(gKey, retGdAuto, SebuGubun)
                    ' gdTABLE is "gd" plus gKey.Gubun, which matches the gd05 table searched above
                    ' only when Gubun is "05".
                    SQL = " UPDATE " + gdTABLE + " SET  "
                    SQL = SQL + " gd_chk = '0', "
                    SQL = SQL + " gd_jupchk = '" + SqlStr(jupChk) + "', "
                    SQL = SQL + " gd_jupymd = '" + SqlStr(Jupymd) + "', "
                    SQL = SQL + " gd_juptime = '" + SqlStr(JupTime) + "' "
                    SQL = SQL + " WHERE gd_auto = " + CStr(retGdAuto) + " "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    SQL = " DELETE FROM " + gdTABLE + " "
                    SQL = SQL + " WHERE gd_auto = " + CStr(gKey.Auto) + " "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Else
                    ' The ch rows are pointed to this record's own gd_auto before it is flagged
                    ' received, and that gd_auto then becomes the one whose check flags are
                    ' refreshed.
                    GdAutoUpdateOnChTable(gKey, gKey.Auto, SebuGubun)
                    GdJupChk1Update(gKey, Jupymd, JupTime, SebuGubun)
                    retGdAuto = gKey.Auto
                End If
                Update_GdChk(gKey.Ymd, retGdAuto)
            Else
                Dim gd05RowdR As DataRow
                Dim newGdAuto As Double
                gd05RowdR = Nothing
                ' With gdAuto omitted, this record's own row is not excluded, so a row already
                ' received for this key can also be the match.
                If gd05Exists(gKey, gKey.Yuhyung, gKey.Jinchal, SebuGubun, dR:=gd05RowdR, JupChk:="1") Then
                    '자신 gd_auto 정보 읽는다.
                    retGdAuto = gd05RowdR.Item("gd_auto")
                    ' With Setup183 set to "Y", the matched received row is refreshed with the new
                    ' reception values. Otherwise this record's row is deleted, but only while it
                    ' is still unreceived.
                    If UCase(WSREC.Setup183) = "Y" Then
                        SQL = " UPDATE " + gdTABLE + " SET "
                        SQL = SQL + " gd_chk = '0', "
                        SQL = SQL + " gd_okchk = '0', "
                        SQL = SQL + " gd_jupchk = '1', "
                        SQL = SQL + " gd_juptime = '" + SqlStr(JupTime) + "', "
                        SQL = SQL + " gd_sebugubun = '" + SqlStr(SebuGubun) + "', "
                        SQL = SQL + " gd_jupymd = '" + SqlStr(Jupymd) + "' "
                        SQL = SQL + " WHERE gd_auto = " + CStr(retGdAuto) + " "
                        SQL = SQL + " AND gd_jrauto = " + CStr(gKey.jrAuto) + " "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    Else
                        SQL = " DELETE FROM " + gdTABLE + " "
                        SQL = SQL + " WHERE gd_auto = " + CStr(gKey.Auto) + " "
                        SQL = SQL + " AND gd_jupchk IN ('', '0') "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    End If
                Else
                    ' No received row exists, so this record's own row becomes the received one.
                    ' retGdAuto still holds column 10 of the last checked sheet row, and
                    ' Update_GdChk below uses that value.
                    GdJupChk1Update(gKey, Jupymd, JupTime, SebuGubun)
                End If

                ' Makes sure an unreceived row (gd_jupchk '0') remains for the orders left
                ' unchecked. If none exists, a new one is inserted with an empty sub-category and
                ' the ch rows with an empty sub-category not flagged ch_sutakchk '1' are pointed
                ' to it.
                If Not gd05Exists(gKey, gKey.Yuhyung, gKey.Jinchal, gdAuto:=0, dR:=gd05RowdR, JupChk:="0") Then
                    'gd05, gdXX에 없으면 생성후 insert한다.
                    newGdAuto = gdReplace(gKey, "")
                    GdAutoUpdateOnChTable(gKey, newGdAuto, "", " AND ch_sutakchk <> '1' ")
                End If
                Update_GdChk(gKey.Ymd, retGdAuto)
            End If
        End If
        Call JupsuClear()
        Dim spreadIndex As Integer = sprList.ActiveSheetIndex
        Dim tabIndex As Integer = tabList.SelectedTabIndex
        Call JupsuListLoad(spreadIndex, tabIndex, 0, 0)
    End Sub
    ''' <summary>
    ''' Asks FrmEMRBang.GdChkRef to work out the check flags for this reception row and writes them
    ''' to gd05 only when that call returns True. Both flags start as '0' and are written with
    ''' whatever values they hold after the call.
    ''' </summary>
    Private Sub Update_GdChk(Ymd As String, gdAuto As Integer)
        Dim gd_chk As String = "0"
        Dim gd_okchk As String = "0"
        Dim SQL As String
        If FrmEMRBang.GdChkRef(Ymd, gdAuto, gd_chk, gd_okchk) Then
            SQL = String.Format(
            "
            UPDATE gd05 SET 
            gd_chk = '{0}', 
            gd_okchk = '{1}' 
            WHERE gd_auto = {2}", SqlStr(gd_chk), SqlStr(gd_okchk), gdAuto)
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If
    End Sub
    ''' <summary>
    ''' Changes the reception date, time and sub-category of a reception that is already saved.
    ''' mSayu keeps the sub-category from before the change and is used to match both gd05 and the
    ''' ch rows. Each failure is logged with its SQL and ends the method, and statements already run
    ''' by this method are not undone here.
    ''' </summary>
    Private Sub JupsuUpdate(Jupymd As String, JupTime As String, SebuGubun As String)
        Dim SQL As String
        Dim gdTABLE As String, chTABLE As String
        Dim RTable As DataTable = Nothing
        Dim SQLTTT As String = ""

        If Trim(gKey.Chart) = "" Then Exit Sub
        Dim mSayu As String = gKey.SebuGubun
        gdTABLE = "gd05"
        chTABLE = "ch" + Strings.Left(gKey.Ymd, 6)
        Try
            SQLTTT = " UPDATE " + gdTABLE + " SET  "
            SQLTTT = SQLTTT + " gd_sebugubun = '" + SqlStr(SebuGubun) + "', "
            SQLTTT = SQLTTT + " gd_juptime =  '" + SqlStr(JupTime) + "', "
            SQLTTT = SQLTTT + " gd_jupymd = '" + SqlStr(Jupymd) + "' "
            SQLTTT = SQLTTT + " WHERE gd_auto = " + CStr(gKey.Auto) + " "
            SQLTTT = SQLTTT + " AND gd_jrauto = " + CStr(gKey.jrAuto) + " "
            SQLTTT = SQLTTT + " AND gd_saup = '" + SqlStr(gKey.Saup) + "' "
            SQLTTT = SQLTTT + " AND gd_chart = '" + SqlStr(gKey.Chart) + "'  "
            SQLTTT = SQLTTT + " AND gd_ymd =  '" + SqlStr(gKey.Ymd) + "' "
            SQLTTT = SQLTTT + " AND gd_gubun = '" + SqlStr(gKey.Gubun) + "' "
            SQLTTT = SQLTTT + " AND gd_sebugubun = '" + SqlStr(mSayu) + "' "
            My_EXECUTE(myCon, SQLTTT, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQLTTT, True)
            Exit Sub
        End Try

        Try
            ' Collects the order lines tied to this reception in ch_dup1 order, so PACS updates
            ' run in line order.
            SQL = " SELECT ch_auto, ch_jyauto, ch_dup1 FROM " + chTABLE + " "
            SQL = SQL + " WHERE ch_gdauto = " + CStr(gKey.Auto) + " "
            SQL = SQL + " AND ch_jrauto = " + CStr(gKey.jrAuto) + " "
            SQL = SQL + " AND ch_saup = '" + SqlStr(gKey.Saup) + "'"
            SQL = SQL + " AND ch_chart = '" + SqlStr(gKey.Chart) + "' "
            SQL = SQL + " AND ch_ymd = '" + SqlStr(gKey.Ymd) + "' "
            SQL = SQL + " AND ch_gubun = '" + SqlStr(gKey.Gubun) + "' "
            SQL = SQL + " AND ch_sebugubun = '" + SqlStr(mSayu) + "' "
            SQL = SQL + " AND ch_dc <> '1' "
            SQL = SQL + " ORDER BY ch_dup1 ASC "
            RTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' With no matching ch rows, only the gd05 change above is kept and the ch update is
        ' skipped.
        If RTable.Rows.Count > 0 Then
            For Each m05Row As DataRow In RTable.Rows
                Dim chAuto As Double, accessNumber As String
                Dim jyAUTO As Double, dup As Integer
                ' PACS is updated only when Jaboyn is on; for each order line the first ak row in
                ' ak_dup order supplies the access number.
                If WSREC.Jaboyn = True Then
                    chAuto = m05Row.Item("ch_auto")
                    jyAUTO = m05Row.Item("ch_jyauto")
                    dup = m05Row.Item("ch_dup1")
                    Dim DBTable1 As DataTable = Nothing
                    Dim SQL2 As String
                    If WSREC.Jaboyn = True Then
                        Try
                            SQL2 = " SELECT * FROM ak "
                            SQL2 = SQL2 + " WHERE ak_jrauto = " + CStr(gKey.jrAuto) + " "
                            SQL2 = SQL2 + " AND ak_jyauto = " + CStr(jyAUTO) + " "
                            SQL2 = SQL2 + " AND ak_saup = '" + SqlStr(gKey.Saup) + "' "
                            SQL2 = SQL2 + " AND ak_chart = '" + SqlStr(gKey.Chart) + "' "
                            SQL2 = SQL2 + " AND ak_ymd = '" + SqlStr(gKey.Ymd) + "' "
                            SQL2 = SQL2 + " ORDER BY ak_dup ASC "
                            DBTable1 = My_SELECT(myCon, SQL2, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2(SQL2, True)
                            Exit Sub
                        End Try
                        If DBTable1.Rows.Count > 0 Then
                            accessNumber = Trim(DBTable1.Rows(0).Item("ak_accessnumber") & "")
                            ' Setup19 picks the PACS routine. Codes not listed make no PACS call,
                            ' and the ch update still runs.
                            Select Case UCase(Trim(WSREC.Setup19))
                                Case "1", "5", "6", "E"
                                    PacsUpdatePACSPLUS(accessNumber, gKey.Chart, Jupymd, JupTime)
                                Case "2"
                                    PacsUpdateMAROTECH(accessNumber, Jupymd, JupTime, SebuGubun)
                                Case "3", "A", "C"
                                    PacsUpdateINFINITY(accessNumber, Jupymd, JupTime, SebuGubun)
                                Case "4"
                                    ' For this setting the existing PACS entry is cancelled and
                                    ' then saved again with the new date, time and sub-category,
                                    ' instead of being updated in place.
                                    PacsCancelTECHHEIM(accessNumber)
                                    Dim bSaveObj As New clsBangSave(gKey)
                                    bSaveObj.PacsSaveTECHHEIM(accessNumber, chAuto, jyAUTO, "", gKey.spChk, Jupymd, JupTime, "", SebuGubun, gKey.ErChk)
                                Case "8", "B"
                                    PacsUpdateINFINITY(accessNumber, Jupymd, JupTime, SebuGubun)
                                Case "D"
                                    PacsUpdateMEDPAX(accessNumber, Jupymd, JupTime, SebuGubun)
                                Case "F"
                                    PacsUpdateZEROPACS(accessNumber, gKey.Chart, Jupymd, JupTime)
                                Case "G"
                                    PacsUpdateZettaPACS(accessNumber, gKey.Chart, Jupymd, JupTime)
                                Case "H"
                                    PacsUpdateEMTech(accessNumber, gKey.Chart, Jupymd, JupTime)
                            End Select
                        End If
                        DBTable1 = Nothing
                    End If
                End If
            Next

            Try
                SQLTTT = " UPDATE " + chTABLE + " SET  "
                SQLTTT = SQLTTT + " ch_sebugubun = '" + SqlStr(SebuGubun) + "', "
                SQLTTT = SQLTTT + " ch_sutakchk = '1', "
                SQLTTT = SQLTTT + " ch_etc14 = '접수수정버튼 클릭' "
                SQLTTT = SQLTTT + " WHERE ch_gdauto = " + CStr(gKey.Auto) + " "
                SQLTTT = SQLTTT + " AND ch_jrauto = " + CStr(gKey.jrAuto) + " "
                SQLTTT = SQLTTT + " AND ch_saup = '" + SqlStr(gKey.Saup) + "'"
                SQLTTT = SQLTTT + " AND ch_chart = '" + SqlStr(gKey.Chart) + "' "
                SQLTTT = SQLTTT + " AND ch_ymd = '" + SqlStr(gKey.Ymd) + "' "
                SQLTTT = SQLTTT + " AND ch_gubun = '" + SqlStr(gKey.Gubun) + "' "
                SQLTTT = SQLTTT + " AND ch_sebugubun = '" + SqlStr(mSayu) + "' "
                SQLTTT = SQLTTT + " AND ch_dc <> '1' "
                My_EXECUTE(myCon, SQLTTT, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(SQLTTT, True)
                Exit Sub
            End Try
        End If
        RTable = Nothing
        ' Clears the entry fields and reloads the list on the sheet and tab the user was viewing,
        ' starting from position 0, 0.
        Call JupsuClear()
        Dim spreadIndex As Integer = sprList.ActiveSheetIndex
        Dim tabIndex As Integer = tabList.SelectedTabIndex
        Call JupsuListLoad(spreadIndex, tabIndex, 0, 0)
    End Sub

End Class
