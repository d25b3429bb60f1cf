' Records blood collection for the barcodes of one patient visit, and undoes it. BlWaitSave walks
' the checked rows of the inbound sheet and passes each barcode to blWaitAdd. blWaitAdd writes a
' blwait row and marks the matching rows of the monthly la table. JupChkUpdate then rolls those
' marks up into the gd03 collection status, and, when Setup175 is "Y", EqListAdd passes each open
' blwait barcode to SendToEquipment. BlWaitCancel reverses these tables, but refuses if eqwait
' already shows progress. Every statement is built as text, with values passed through SqlStr, and
' run on myCon.
Option Strict Off
Imports System.Math
Imports CefSharp.DevTools.Network
Imports cspChPrint.ChartApi
Imports cspDrawPrint.mdlPrint
Imports miteNo.bfEmsReceiptWork
Imports miteNo.LabAuto
Imports miteNo.modEMRLab
Imports cspModComSpread
Imports cspModCommon
Imports cspVarSetup.modVariable
Imports DevComponents.Editors.DateTimeAdv
Imports DevExpress.Utils.MVVM.ServiceProxy
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports System.IO.Ports
Imports System.Reflection.Emit
Imports System.ServiceModel.Description

Partial Public Class FrmLabReceipt
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Adds one barcode to blwait and stamps the la rows that carry it. blWaitAdd needs a barlist
    ''' row for the barcode to decide whether the sample is ended at once (Wchk) or only marked as
    ''' collected. chTbl, JyTbl and jiTbl are accepted but the body never reads them. Any exception
    ''' is logged, not thrown, so a caller looping over barcodes carries on with the next one.
    ''' </summary>
    Friend Shared Sub blWaitAdd(ByVal EKey As GdKey, ByVal BarNO As String, ByVal LaKey As String, ByVal Blooder As String, ByVal Blymd As String, ByVal blTime As String, ByVal chTbl As String, ByVal laTbl As String,
                        ByVal JyTbl As String, ByVal jiTbl As String, Optional ByVal callFromReceipt As Boolean = True, Optional ByVal bloodUpdate As Boolean = False)

        ' bartype, sampletype, MidCode and Labs stay empty unless a barlist row is found, so the
        ' no-barlist insert below writes blanks for them.
        Dim R As DataTable = Nothing : Dim Result As DataTable = Nothing : Dim Sql As String = "" : Dim SqlWait As String = "" : Dim SqlIn As String = "" : Dim bartype As String = "" : Dim sampletype As String = "" : Dim Labs As String = "" : Dim MidCode As String = ""
        ' Wchk is never assigned when BarNO is "0" or no barlist row exists, so it stays False and
        ' only the plain la update runs.
        Dim chk As String : Dim EndStatus As String : Dim Wchk As Boolean
        Try
            ' A barcode of "0" skips printing and all blwait work; the la update below still runs
            ' with la_barno = '0'.
            If BarNO <> "0" Then
                If callFromReceipt Then BarCodePrint(BarNO, EKey, False)
                Sql = " SELECT bar_bartype, bar_samplemyung, bar_midcode, bar_labs FROM barlist "
                Sql = Sql & " WHERE bar_ymd = '" & SqlStr(EKey.Ymd) & "' "
                Sql = Sql & " AND bar_gdauto = " & EKey.gdAuto & " "
                Sql = Sql & " AND bar_barno = '" & SqlStr(BarNO) & "' "
                R = My_SELECT(myCon, Sql, WSREC.DBDir)
                ' Without barlist data the row is written with chk and end both '0', so it is
                ' never auto-ended.
                If R.Rows.Count = 0 Then
                    ' REPLACE INTO overwrites any blwait row that clashes on a unique key, if the
                    ' table has one, so repeated calls do not stack rows.
                    SqlIn = " REPLACE INTO blwait "
                    SqlIn = SqlIn & " ( bw_ymd, bw_barno, bw_gdauto, bw_chk, bw_end, bw_bartype, bw_sampletype, bw_midcode, bw_labs, bw_suname, bw_sex, bw_nai, bw_jumin, bw_key, bw_beginymd, "
                    SqlIn = SqlIn & " bw_begintime, bw_finishymd, bw_finishtime, bw_username, bw_etc1, bw_etc2, bw_etc3 ) "
                    SqlIn = SqlIn & " VALUES ( "
                    SqlIn = SqlIn & " '" & SqlStr(EKey.Ymd) & "', '" & SqlStr(BarNO) & "', " & EKey.gdAuto & ", '0', '0', '" & SqlStr(bartype) & "', '" & SqlStr(sampletype) & "', '" & SqlStr(MidCode) & "', '" & SqlStr(Labs) & "', '" & SqlStr(EKey.Suname) & "', "
                    SqlIn = SqlIn & " '" & SqlStr(EKey.Sex) & "', '" & SqlStr(EKey.Nai) & "', '', '" & SqlStr(LaKey) & "', '" & SqlStr(Blymd) & "', '" & SqlStr(blTime) & "', ' ', ' ', '" & SqlStr(LUsrR.ID) & " ', "
                    SqlIn = SqlIn & " '" & SqlStr(EKey.Byungsil) & "', '" & SqlStr(Blooder) & "', '" & SqlStr(EKey.ErChk) & "' ) "
                    My_EXECUTE(myCon, SqlIn, WSREC.DBDir)
                Else
                    bartype = Trim(R.Rows(0)("bar_bartype") & "")
                    sampletype = Trim(R.Rows(0)("bar_samplemyung") & "")
                    MidCode = Trim(R.Rows(0)("bar_midcode") & "")
                    Labs = Trim(R.Rows(0)("bar_labs") & "")
                    ' Auto-ending needs both the first character of Setup75 to be "Y"
                    ' (case-insensitive) and AutoEndCheck to accept the barcode type; then bw_chk
                    ' becomes "1" and bw_end becomes "2" instead of "0"/"0".
                    Wchk = UCase(Strings.Left(WSREC.Setup75, 1)) = "Y" AndAlso AutoEndCheck(bartype)
                    If Wchk Then
                        chk = "1" : EndStatus = "2"
                    Else
                        chk = "0" : EndStatus = "0"
                    End If

                    SqlWait = " SELECT bw_barno FROM blwait "
                    SqlWait = SqlWait & " WHERE bw_ymd = '" & SqlStr(EKey.Ymd) & "' "
                    SqlWait = SqlWait & " AND bw_barno = '" & SqlStr(BarNO) & "' "
                    Result = My_SELECT(myCon, SqlWait, WSREC.DBDir)
                    ' An existing blwait row for the same date and barcode is left as it is, which
                    ' keeps its chk/end status on a repeat save.
                    If Result.Rows.Count = 0 Then
                        SqlIn = " REPLACE INTO blwait "
                        SqlIn = SqlIn & " ( bw_ymd, bw_barno, bw_gdauto, bw_chk, bw_end, bw_bartype, bw_sampletype, bw_midcode, bw_labs, bw_suname, bw_sex, bw_nai, bw_jumin, bw_key, bw_beginymd, "
                        SqlIn = SqlIn & " bw_begintime, bw_finishymd, bw_finishtime, bw_username, bw_etc1, bw_etc2, bw_etc3 ) "
                        SqlIn = SqlIn & " VALUES ( "
                        SqlIn = SqlIn & " '" & SqlStr(EKey.Ymd) & "', '" & SqlStr(BarNO) & "', " & EKey.gdAuto & ", '" & chk & "', '" & EndStatus & "', '" & SqlStr(bartype) & "', '" & SqlStr(sampletype) & "', '" & SqlStr(MidCode) & "', "
                        SqlIn = SqlIn & " '" & SqlStr(Labs) & "', '" & SqlStr(EKey.Suname) & "', '" & SqlStr(EKey.Sex) & "', '" & SqlStr(EKey.Nai) & "', '', '" & SqlStr(LaKey) & "', '" & SqlStr(Blymd) & "', "
                        SqlIn = SqlIn & " '" & SqlStr(blTime) & "', ' ', ' ', '" & SqlStr(LUsrR.ID) & " ', '" & SqlStr(EKey.Byungsil) & "', '" & SqlStr(Blooder) & "', '" & SqlStr(EKey.ErChk) & "' ) "
                        My_EXECUTE(myCon, SqlIn, WSREC.DBDir)
                    End If
                    Result = Nothing
                End If
                R = Nothing
            End If

            Dim AutoEndAction = Sub(BarEndChk As Boolean)
                                End Sub

            ' In the auto-end case the la rows are finished in the same statement that records
            ' collection, so they get finish, op and collection stamps together.
            If Wchk Then
                SqlIn = " UPDATE " & laTbl & " SET "
                ' Finishing copies la_etc6 into la_values and sets la_chk '1'. BlWaitCancel clears
                ' the finish, op and collection fields along with la_values and la_chk.
                SqlIn &= " la_values = la_etc6, "
                ' la_finishymd uses the client clock, while la_opdate below uses the database
                ' server's now().
                SqlIn &= " la_finishymd = '" & Format(Date.Now, "yyyyMMdd") & "', "
                ' With bloodUpdate, the 8-digit Blymd followed by the 6-digit blTime gives the
                ' same 14-digit form that DATE_FORMAT(now(),'%Y%m%d%H%i%s') yields, so both
                ' branches store one layout.
                If bloodUpdate Then
                    SqlIn &= $" la_acdate = '{SqlStr(Blymd & blTime)}', "
                Else
                    SqlIn &= " la_acdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                End If

                SqlIn &= " la_acuser = '" & SqlStr(LUsrR.ID) & "', "
                SqlIn &= " la_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                SqlIn &= " la_opuser = '" & SqlStr(LUsrR.ID) & "', "
                SqlIn &= " la_etc3 = '" & SqlStr(Blooder) & "', "
                SqlIn &= " la_chk = '1', "
                ' la_etc4 = '1' is the collected mark that JupChkUpdate counts.
                SqlIn &= " la_etc4 = '1' "
                SqlIn = SqlIn & " WHERE la_gdauto = " & EKey.gdAuto & " "
                SqlIn = SqlIn & " AND la_barno = '" & SqlStr(BarNO) & "' "
                ' Rows with la_dc = '1' are excluded here and in every la query in this class.
                SqlIn = SqlIn & " AND la_dc <> '1' "
                My_EXECUTE(myCon, SqlIn, WSREC.DBDir)
                AutoEndAction(True)
            Else
                ' Without auto-end, only the collection time, the user and the la_etc4 mark are
                ' set; results and finish fields stay untouched.
                SqlIn = " UPDATE " & laTbl & " SET "
                If bloodUpdate Then
                    SqlIn &= $" la_acdate = '{SqlStr(Blymd & blTime)}', "
                Else
                    SqlIn &= " la_acdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                End If
                SqlIn = SqlIn & " la_acuser = '" & SqlStr(LUsrR.ID) & "', "
                SqlIn = SqlIn & " la_etc4 = '1' "
                SqlIn = SqlIn & " WHERE la_gdauto = " & EKey.gdAuto & " "
                SqlIn = SqlIn & " AND la_barno = '" & SqlStr(BarNO) & "' "
                SqlIn = SqlIn & " AND la_dc <> '1' "
                My_EXECUTE(myCon, SqlIn, WSREC.DBDir)
                If callFromReceipt Then
                    If EKey.Weibgu = "1" AndAlso BaseListR.채혈시검체크 Then
                        AutoEndAction(False)
                    End If
                End If
            End If

        Catch ex As Exception
            ' ErrLog2 receives only the message, not the SQL text.
            ErrLog2(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Undoes collection for a whole visit (Ymd plus gdAuto). It runs only after the user confirms
    ''' with Yes. It first checks eqwait, and if any row has ew_end other than '0' it shows a
    ''' message and changes nothing. Otherwise it resets gd03, deletes eqwait, clears every la row
    ''' reached through the blwait barcodes, and deletes blwait last. The blwait rows must still
    ''' exist while the la rows are cleared, because their barcodes are what find those rows.
    ''' </summary>
    Private Sub BlWaitCancel(ByVal SKey As GdKey)
        Dim Sql As String = ""
        Dim R As DataTable = Nothing
        Dim Statment As String = ""
        If Msg(SKey.Suname & "님의 채혈을 취소하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = Windows.Forms.DialogResult.No Then Return
        ' The la table is per month: "la" plus the first six characters of the eight-character
        ' Ymd.
        Dim LaTable As String = "la" & Strings.Left(SKey.Ymd, 6)

        Sql = " SELECT * FROM eqwait "
        Sql = Sql & " WHERE ew_ymd = '" & SqlStr(SKey.Ymd) & "' "
        Sql = Sql & " AND ew_gdauto = " & SKey.gdAuto & " "
        Sql = Sql & " AND ew_end <> '0' "
        R = My_SELECT(myCon, Sql, WSREC.DBDir)
        ' The eqwait check runs before any write, so a refusal leaves every table unchanged.
        If R.Rows.Count > 0 Then
            Msg(SKey.Suname & "님의 검사가 진행중이거나 완료된 검체가 있습니다.!!" & vbCrLf & "접수취소 할수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            R.Dispose()
            Return
        End If
        R.Dispose()
        ' gd_jupchk '0' undoes the '1' or '2' that JupChkUpdate sets.
        Statment = " UPDATE gd03 SET "
        Statment = Statment & " gd_jupchk = '0', "
        Statment = Statment & " gd_jupymd = ' ', "
        Statment = Statment & " gd_juptime = ' ', "
        Statment = Statment & " gd_jusername = ' ' "
        Statment = Statment & " WHERE gd_auto = " & SKey.gdAuto & " "
        Statment = Statment & " AND gd_ymd = '" & SqlStr(SKey.Ymd) & "' "
        Statment = Statment & " AND gd_dc <> '1' "
        My_EXECUTE(myCon, Statment, WSREC.DBDir)


        Statment = " DELETE FROM eqwait "
        Statment = Statment & " WHERE ew_ymd = '" & SqlStr(SKey.Ymd) & "' "
        Statment = Statment & " AND ew_gdauto = " & SKey.gdAuto & " "
        My_EXECUTE(myCon, Statment, WSREC.DBDir)

        Sql = " SELECT bw_barno FROM blwait "
        Sql = Sql & " WHERE bw_ymd = '" & SqlStr(SKey.Ymd) & "' "
        Sql = Sql & " AND bw_gdauto = '" & SqlStr(SKey.gdAuto) & "' "
        R = My_SELECT(myCon, Sql, WSREC.DBDir)
        If R.Rows.Count > 0 Then
            For Each dr As DataRow In R.Rows
                Dim BarNo As String = Trim(dr("bw_barno") & "")

                Statment = String.Format(" SELECT la_chauto, la_jyauto FROM {0} ", LaTable)
                Statment &= String.Format(" WHERE la_gdauto = {0} ", SKey.gdAuto)
                Statment &= String.Format(" AND la_barno = '{0}' ", SqlStr(BarNo))
                Statment &= "  AND la_dc <> '1' "
                Dim R2 As DataTable = My_SELECT(myCon, Statment, WSREC.DBDir)
                If R2.Rows.Count > 0 Then

                    ' Each la row points to a jy row through la_jyauto. Clearing jy_gschk there
                    ' runs against the database named by JinryoDir plus Saup rather than DBDir.
                    For Each row As DataRow In R2.Rows
                        Dim LaChauto As Integer = CInt(row?("la_chauto"))
                        Dim LaJyauto As Integer = CInt(row?("la_jyauto"))

                        Statment = String.Format(" UPDATE jy{0} SET ", Strings.Left(SKey.Ymd, 6))
                        Statment &= " jy_gschk = '' "
                        Statment = Statment & " WHERE jy_auto = " & LaJyauto & " "
                        Statment = Statment & " AND jy_chart = '" & SqlStr(SKey.Chart) & "' "
                        Statment = Statment & " AND jy_ymd = '" & SqlStr(SKey.Ymd) & "' "
                        My_EXECUTE(myCon, Statment, WSREC.JinryoDir & SKey.Saup)

                        ' The ji table is cleared only when Setup204 is "Y" and Weibgu is "1".
                        ' There the link is jy_oauto, not jy_auto.
                        If UCase(WSREC.Setup204) = "Y" And Trim(SKey.Weibgu) = "1" Then
                            Statment = String.Format(" UPDATE ji{0} SET ", Strings.Left(SKey.Ymd, 6))
                            Statment &= " jy_gschk =  '' "
                            Statment = Statment & " WHERE jy_oauto = " & LaJyauto & " "
                            Statment = Statment & " AND jy_chart = '" & SqlStr(SKey.Chart) & "' "
                            Statment = Statment & " AND jy_ymd = '" & SqlStr(SKey.Ymd) & "' "
                            My_EXECUTE(myCon, Statment, WSREC.JinryoDir & SKey.Saup)
                        End If
                    Next

                    ' This is the reverse of both update forms in blWaitAdd. It also empties
                    ' la_values, the field the auto-end path fills from la_etc6.
                    Statment = " UPDATE " & LaTable & " SET "
                    Statment = Statment & " la_finishymd = '', "
                    Statment = Statment & " la_values = '', "
                    Statment = Statment & " la_chk = '0', "
                    Statment = Statment & " la_acdate = '', "
                    Statment = Statment & " la_acuser = '', "
                    Statment = Statment & " la_opdate = '', "
                    Statment = Statment & " la_opuser = '', "
                    Statment = Statment & " la_etc3 = '', "
                    Statment = Statment & " la_etc4 = '0' "
                    Statment = Statment & " WHERE la_gdauto = " & SKey.gdAuto & " "
                    Statment = Statment & " AND la_barno = '" & SqlStr(BarNo) & "' "
                    Statment = Statment & " AND la_dc <> '1' "
                    My_EXECUTE(myCon, Statment, WSREC.DBDir)
                End If
                R2.Dispose()
            Next
        End If
        R.Dispose()
        Try

            Statment = " DELETE FROM blwait "
            Statment = Statment & " WHERE bw_ymd = '" & SqlStr(SKey.Ymd) & "' "
            Statment = Statment & " AND bw_gdauto = " & SKey.gdAuto & " "
            My_EXECUTE(myCon, Statment, WSREC.DBDir)

        Catch ex As Exception
            ' The failing statement is logged with the message and then rethrown, unlike the rest
            ' of this method, which lets exceptions pass up unlogged.
            ErrLog2(Statment & " " & ex.Message, True)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves collection for the rows checked in sprInList. Each barcode is handled by blWaitAdd
    ''' with printing on. The collection time comes from the form's fields only when chkTime is
    ''' checked. After the loop, JupChkUpdate recomputes the visit status once, so it sees every row
    ''' just marked.
    ''' </summary>
    Private Sub BlWaitSave(ByVal LKey As GdKey, ByVal Blooder As String)
        Dim I As Integer : Dim BlYmd As String
        ' The collection date comes from YmdPicker, which is reset to dtpTDBDate at the end so the
        ' next save starts from that date again.
        BlYmd = Format(YmdPicker.Value, "yyyyMMdd")
        ' jy and ji are database-qualified names (JinryoDir plus Saup, a dot, then the table),
        ' while la and ch stay in the default database.
        Dim JyTable As String = WSREC.JinryoDir & LKey.Saup & ".jy" & Strings.Left(LKey.Ymd, 6)
        Dim JiTable As String = WSREC.JinryoDir & LKey.Saup & ".ji" & Strings.Left(LKey.Ymd, 6)
        Dim LaTable As String = "la" & Strings.Left(LKey.Ymd, 6)
        Dim ChTable As String = "ch" & Strings.Left(LKey.Ymd, 6)
        ' The comma-joined key of eight trimmed GdKey fields is stored in bw_key. EqListAdd builds
        ' the same key for SendToEquipment.
        Dim SKey As String = Trim(LKey.Saup) & "," & Trim(LKey.Weibgu) & "," & Trim(LKey.Chart) & "," & Trim(LKey.Yuhyung) & "," & Trim(LKey.Jinchal) & "," & Trim(LKey.Ymd) & "," & Trim(LKey.Gubun) & "," & Trim(LKey.SebuGubun)
        Dim sv As SheetView = sprInList.ActiveSheet
        With sv

            For I = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' Rows whose first column is not a checkbox are skipped; column 1 of a checked row
                ' holds the barcode.
                If .Cells(I, 0).CellType.ToString = "CheckBoxCellType" Then
                    If .Cells(I, 0).Value = True Then
                        Dim BarNo As String = Trim(.Cells(I, 1).Value)

                        blWaitAdd(LKey, BarNo, SKey, Blooder, BlYmd, 채혈시간, ChTable, LaTable, JyTable, JiTable, True, chkTime.Checked)

                    End If
                End If
            Next
        End With
        JupChkUpdate(LaTable, CInt(LKey.gdAuto), BlYmd, Blooder, LKey.Ymd)

        ' EqListAdd runs after JupChkUpdate, so the gd03 status is already written when samples
        ' are sent on.
        If UCase(WSREC.Setup175) = "Y" Then  ''SETUP 175번 혈액은행전용 코드
            EqListAdd(LKey, LaTable)
        End If
        YmdPicker.Value = dtpTDBDate.Value

    End Sub

    ''' <summary>
    ''' Sets gd03's collection status from the la_etc4 marks of one visit's la rows, ignoring rows
    ''' with la_dc '1'. If no row is unmarked, the status is '2'; this includes a visit with no la
    ''' rows. Otherwise, if at least one row is marked, it is '1'; if none is marked, gd03 is not
    ''' touched. For example, three rows with two marked: the first query finds one row, the second
    ''' finds two, so the status becomes '1'. gd_jupymd takes BlYmd, but gd_juptime is always the
    ''' current clock time.
    ''' </summary>
    Friend Shared Sub JupChkUpdate(ByVal laTbl As String, ByVal gdAuto As Integer, ByVal BlYmd As String, ByVal Blooder As String, ByVal Ymd As String)
        Dim sql As String = " SELECT la_etc4 FROM " & laTbl & " "
        sql = sql & " WHERE la_gdauto = " & gdAuto & " "
        sql = sql & " AND la_etc4 <> '1' "
        sql &= " AND la_dc <> '1' "
        Dim Statment As String
        Dim R As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        If R.Rows.Count = 0 Then
            Statment = " UPDATE gd03 SET "
            Statment = Statment & " gd_jupchk = '2', "
            Statment = Statment & " gd_jupymd = '" & SqlStr(BlYmd) & "', "
            Statment = Statment & " gd_juptime = '" & Format(DateTime.Now, "HHmmss") & "', "
            Statment = Statment & " gd_jusername = '" & SqlStr(Blooder) & "' "
            Statment = Statment & " WHERE gd_auto = " & gdAuto & " "
            Statment = Statment & " AND gd_ymd = '" & SqlStr(Ymd) & "' "
            Statment = Statment & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, Statment, WSREC.DBDir)
        Else
            sql = " SELECT la_etc4 FROM " & laTbl & " "
            sql = sql & " WHERE la_gdauto = " & gdAuto & " "
            sql = sql & " AND la_etc4 = '1' "
            sql &= " AND la_dc <> '1' "
            R = My_SELECT(myCon, sql, WSREC.DBDir)
            If R.Rows.Count > 0 Then
                Statment = " UPDATE gd03 SET "
                Statment = Statment & " gd_jupchk = '1', "
                Statment = Statment & " gd_jupymd = '" & SqlStr(BlYmd) & "', "
                Statment = Statment & " gd_juptime = '" & Format(DateTime.Now, "HHmmss") & "', "
                Statment = Statment & " gd_jusername = '" & SqlStr(Blooder) & "' "
                Statment = Statment & " WHERE gd_auto = " & gdAuto & " "
                Statment = Statment & " AND gd_ymd = '" & SqlStr(Ymd) & "' "
                Statment = Statment & " AND gd_dc <> '1' "
                My_EXECUTE(myCon, Statment, WSREC.DBDir)
            End If
        End If
        R.Dispose()
    End Sub

    ''' <summary>
    ''' Sends on each blwait barcode of the visit that is still open, in barcode order. bw_end &lt;
    ''' '1' is a string comparison, so rows written with '0' qualify and auto-ended rows written
    ''' with '2' do not. A failed query logs the SQL and returns; an empty result returns without
    ''' sending anything.
    ''' </summary>
    Private Sub EqListAdd(ByVal bKey As GdKey, ByVal laTbl As String)
        Dim Sql As String = ""
        Dim R As DataTable = Nothing
        Dim BKKey As String = Trim(bKey.Saup) & "," & Trim(bKey.Weibgu) & "," & Trim(bKey.Chart) & "," & Trim(bKey.Yuhyung) & "," & Trim(bKey.Jinchal) & "," & Trim(bKey.Ymd) & "," & Trim(bKey.Gubun) & "," & Trim(bKey.SebuGubun)

        Dim BarNo As String

        Try
            Sql = " SELECT * FROM blwait "
            Sql = Sql & " WHERE bw_ymd = '" & SqlStr(bKey.Ymd) & "' "
            Sql = Sql & " AND bw_gdauto = " & bKey.gdAuto & " "   '검사중이거나 마감된 검체 제외
            Sql = Sql & " AND bw_end < '1' "
            Sql = Sql & " ORDER BY bw_barno ASC "
            R = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return
        End Try
        If R.Rows.Count = 0 Then R = Nothing : Return
        ' The date is fixed once for the whole run, while the time is read again for each barcode.
        Dim Ymd As String = Format(Date.Now, "yyyyMMdd")
        For Each rr As DataRow In R.Rows
            BarNo = Trim(rr("bw_barno") & "")

            Dim blooderTime As String = ""

            blooderTime = Format(Date.Now, "HHmmss")
            SendToEquipment(bKey, laTbl, BarNo, BKKey, Ymd, blooderTime)
        Next
        R = Nothing
    End Sub

    ''' <summary>
    ''' Escapes a value for use inside single-quoted SQL literals, turning Nothing into an empty
    ''' string first.
    ''' </summary>
    Private Shared Function SqlStr(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function
End Class
