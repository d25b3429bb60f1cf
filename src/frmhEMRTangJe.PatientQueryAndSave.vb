Imports cspModCommon
Imports cspModComRecord

Partial Public Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills the patient header from GdState and the passed name, Jumin and address, then loads the
    ''' related panels. Nothing is loaded when GdState.Chart is empty, so callers must set GdState
    ''' before calling.
    ''' </summary>
    Public Sub GumsaWJCHQuery(Suname As String, Jumin As String, Tel As String, Juso As String, Optional Display As Boolean = False)
        Dim ZdYmd As String = ""
        Dim JinchalM As String = ""
        Dim YuhyungM As String = ""
        Dim Nai As String = ""
        If GdState.Chart = "" Then
            Exit Sub
        End If
        ' For Weibgu "1" the admission check runs, but a False result only shows the message and
        ' loading continues. Format splits an 8-digit yyyyMMdd value into year, month and day with
        ' the Korean suffixes. An empty ZdYmd gives Val 0, so the message shows zeros.
        If GdState.Weibgu = "1" Then
            If CheckAdmission(ZdYmd) = False Then
                Msg(Format(Val(ZdYmd), "0000년 00월 00일") + "에 이미 퇴원했거나 입퇴원 미등록 환자입니다.!!!", MessageBoxButtons.OK, 1, "")
            End If
        End If
        If Not GdState.Jinchal = "" Then
            JinchalMyung(myCon, GdState.Jinchal, JinchalM, GdState.Ymd)
            ' The combo text is the two-character code, a space and the name looked up for that
            ' code and date. The same layout is read back in Save (first two characters) and
            ' Ch1Save (text from the fourth character).
            cmbJinchal.Text = GdState.Jinchal & " " & JinchalM
        End If

        txtMemo.Text = GdState.Chamgo
        txtChartNum.Text = GdState.Chart
        txtJuso.Text = Juso

        If GdState.Sex = "F" Then
            txtSex.Text = "여"
        ElseIf GdState.Sex = "M" Then
            txtSex.Text = "남"
        End If

        ' Codes "01" and "04" both show the "04" item. Any code not listed leaves the combo text
        ' from the previous patient unchanged.
        Select Case GdState.Yuhyung
            Case "01"
                cmbYuhyung.Text = "04  보 험"
            Case "04"
                cmbYuhyung.Text = "04  보 험"
            Case "05"
                cmbYuhyung.Text = "05  급 여"
            Case "06"
                cmbYuhyung.Text = "06  일 반"
            Case "07"
                cmbYuhyung.Text = "07  자 보"
            Case "08"
                cmbYuhyung.Text = "08  산 재"
            Case "09"
                cmbYuhyung.Text = "09  100%"
        End Select

        txtSuname.Text = Suname
        ' Age is computed only for a 13-character Jumin. Otherwise txtNai keeps its old text. Val
        ' reads the leading digits of the first three characters, so a result starting "45" gives
        ' 45.
        If Len(Jumin) = 13 Then
            Nai = Val(Strings.Left(NaiGaesan(GdState.Ymd, Jumin), 3))
            txtNai.Text = Nai
        End If

        ' JinchalM is cleared so the name from the lookup above is not passed into injukSeek. The
        ' text boxes below are filled from GdState after that call, which replaces the Juso
        ' argument written earlier.
        JinchalM = ""
        injukSeek(GdState.Chart, GdState.Jinchal, GdState.Jumin, GdState.Post, GdState.Juso, "", GdState.Tel, YuhyungM, JinchalM, "", GdState.birthDay, GdState.HpTel)
        txtTel.Text = GdState.Tel
        txtHpTel.Text = GdState.HpTel
        txtJuso.Text = GdState.Juso
        TkiSetting(txtTki, YuhyungM, JinchalM)
        txtMemo.Text = GdState.Chamgo
        Jujung(GdState.Chart, txtJujung, txtWardMemo, True, True)
        Dayjung()
        SkQuery(sprSk, GdState, GdState.Ymd, False)

        ' The memo and the calendar are refreshed only when ChQuery returns True. A CDate failure,
        ' such as an empty or invalid Ymd, only skips the calendar marking.
        If ChQuery(GdState.Chart, GdState.Ymd) Then
            MemoDisplay()
            Try
                MarkCalendarDays(GdState.Chart, CDate(Format(Val(GdState.Ymd), "0000-00-00")))
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns False, and sets TeYmd, when the latest admission on or before GdState.Ymd has a
    ''' non-empty discharge date earlier than Ymd. No admission row, a discharge on Ymd itself, or a
    ''' blank discharge date all leave it True. The dates are compared as 8-digit text, whose order
    ''' matches date order.
    ''' </summary>
    Public Function CheckAdmission(ByRef TeYmd As String) As Boolean
        Dim rs As DataTable = Nothing
        Dim strSql As String
        Dim ibYmd As String
        Dim rs1 As DataTable

        '퇴원자 체크
        CheckAdmission = True
        Try
            strSql = " SELECT it_ibymd FROM it "
            strSql &= " WHERE it_chart = '" & GdState.Chart & "'  "
            strSql &= " AND it_ibymd <= '" & GdState.Ymd & "'  "
            ' Descending order puts the latest admission in row 0, and only that row is checked.
            strSql &= " ORDER BY it_ibymd DESC "

            rs = My_SELECT(myCon, strSql, WSREC.DBDir)
            If rs.Rows.Count > 0 Then
                ibYmd = Trim(rs.Rows(0)("it_ibymd") & "")

                strSql = " SELECT it_teymd FROM it "
                strSql &= " WHERE it_chart = '" & GdState.Chart & "' "
                strSql &= " AND it_ibymd = '" & ibYmd & "' "
                strSql &= " AND it_teymd <> '' AND  it_teymd < '" & GdState.Ymd & "' "

                rs1 = My_SELECT(myCon, strSql, WSREC.DBDir)
                If rs1.Rows.Count > 0 Then
                    CheckAdmission = False
                    TeYmd = Trim(rs1.Rows(0)("it_teymd") & "")
                End If
                rs1 = Nothing
            End If
            rs = Nothing
        Catch ex As Exception
            rs = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Function
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' The save runs only after the 탕제실 save right passes. SaveTop is handed to Transaction
        ' together with myCon.
        If AuthChk(htUsrR, "탕제실", "s", True) = True Then
            Transaction(myCon, AddressOf SaveTop)
        End If
    End Sub

    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        If AuthChk(htUsrR, "탕제실", "s", True) = True Then

            Transaction(myCon, AddressOf NextSave)
        End If
    End Sub
    ''' <summary>
    ''' Ch1Save is called with ClearChk False, so it ends with Init(False). PrintChk True means
    ''' unchecked rows keep an empty jy_gschk. InwonCount then refreshes the day and month totals
    ''' for hgd01 on the selected date.
    ''' </summary>
    Public Sub SaveTop()
        If Save() = True Then

            Ch1Save(False, True, , True)
            InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd01", dtpTDBDate.Value, "")
        End If
    End Sub
    Public Sub NextSave()
        ' NextCHk must be "1" before Ch1Save runs. It makes unchecked rows get ch_chk "1" instead
        ' of "2", and Ch1Save clears it again at the end.
        NextCHk = "1"
        ' With no chart on screen the save is skipped and the first patient in the list is opened.
        If Trim(txtChartNum.Text) <> "" Then
            If Save() = True Then

                ' Printing happens before Ch1Save because that call ends with Init(False).
                Call btnCheopPrint_Click(Nothing, Nothing)
                Call Ch1Save(False, False, , True)
                InwonCount(txtWeDayhap,
                            txtWeMonhap,
                            txtIbDayhap,
                            txtIbMonhap, "hgd01", dtpTDBDate.Value, "")
            Else
                ' On a failed Save the flag is cleared and the screen stays on the current
                ' patient.
                NextCHk = ""
                Exit Sub
            End If
        End If
        PatientList1.CallCellDoubleClick(0)
    End Sub
    ''' <summary>
    ''' Returns False without writing anything when PStatusData.ShowCheckMsg returns any text or the
    ''' 진료실 combo is blank. On success it resets gd_jinryochk for the date through JinryochkSeek.
    ''' </summary>
    Public Function Save() As Boolean
        Dim Ymd As String = ""
        Dim Chamgo As String
        Call JupYmd(dtpTDBDate, Ymd)

        Chamgo = Trim(txtMemo.Text)
        Chamgo = GetStr(Chamgo, 0)
        Call TableChk("")

        If PStatusData.ShowCheckMsg(htUsrR, GdState.Saup, GdState.Chart, GdState.Weibgu, Ymd) <> "" Then
            Return False
        End If

        ' GdState.Jinchal is written before the blank check, so a blank combo still leaves it as
        ' "00". For example, "3 진료실" gives Val 3, which is stored as "03".
        GdState.Jinchal = Format(Val(Strings.Left(cmbJinchal.Text, 2)), "00")
        If Trim(Strings.Left(cmbJinchal.Text, 2)) = "" Then
            Msg("진료실을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            cmbJinchal.Focus()
            Return False
        End If
        Call JinryochkSeek(Ymd, "0", Chamgo)

        Return True
    End Function

    ''' <summary>
    ''' The table is hgd plus GdState.Gubun, for example hgd01. With JinryoChkValue "0" the flag is
    ''' reset on every non-DC row of that date whose flag is "1", for all charts. Any other value
    ''' limits the update to the chart in txtChartNum. The CASE writes the memo only into that
    ''' chart's rows, and other rows keep their gd_chamgo. Errors are logged and not rethrown.
    ''' </summary>
    Private Sub JinryochkSeek(Ymd As String, Optional JinryoChkValue As String = "0", Optional Chamgo As String = "")
        Dim sql As String = ""
        ' The chart is read from the text box at call time instead of GdState.Chart.
        Dim ChartNo As String = txtChartNum.Text
        ' 화면이 이전 차트로 돌아가는 경우가 있으..
        sql = " UPDATE hgd" & GdState.Gubun & " SET "
        sql &= " gd_jinryochk='" & JinryoChkValue & "' "
        If Trim(Chamgo) <> "" Then
            sql &= " , gd_chamgo = CASE WHEN gd_chart = '" & EscapeSqlText(ChartNo) & "' THEN '" & EscapeSqlText(Chamgo) & "' ELSE gd_chamgo END "
        End If
        sql &= " WHERE gd_gubun = '" & GdState.Gubun & "' "
        sql &= " AND gd_ymd = '" & Ymd & "'  "
        sql &= " AND gd_dc <> '1' "

        If JinryoChkValue = "0" Then
            sql &= " AND gd_jinryochk = '1'   "
        Else
            sql &= " AND gd_chart = '" & ChartNo & "'   "
        End If


        Try
            My_EXECUTE(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(ex.ToString, True)
        End Try


    End Sub
    ''' <summary>
    ''' Writes the check state of each history row to the monthly hch table and the jy table, then
    ''' sets the visit status through SaveCheckStatus. Gubun is forced to "01", and an empty chart
    ''' returns False before any write. The return value stays True even when the loop fails.
    ''' </summary>
    Public Function Ch1Save(ClearChk As Boolean, PrintChk As Boolean, Optional AllPrint As Boolean = False, Optional DeleteChk As Boolean = False) As Boolean
        Dim sql As String
        Dim ch As chRecord
        Dim Cheopsu As Integer
        Dim Jbu As String
        Dim jchk As Boolean = False
        Dim Etc1 As String
        Dim sh As FarPoint.Win.Spread.SheetView = HistorySheet.Sheets(0)
        GdState.Chart = txtChartNum.Text
        GdState.Yuhyung = Strings.Left(cmbYuhyung.Text, 2)
        GdState.Gubun = "01"
        Ch1Save = True
        Dim TeukSuChk As Boolean = True
        If txtChartNum.Text = "" Then
            Ch1Save = False
            Exit Function
        End If

        Dim GdYuhyung, GdJinryo As String
        ' When tangje printing is on, the print arrays are reset to one slot. The header is copied
        ' from GdState into injuk and into Dinjuk(1), and slot 0 of Dinjuk is left empty.
        If GdState.Gubun = "01" And WSREC.TangjePrt_Use = True Then
            Erase Neyong
            Erase SuNeyong
            ReDim Preserve Neyong(0)
            ReDim Preserve SuNeyong(0)
            Erase Dinjuk
            ReDim Preserve Dinjuk(1)
            ReDim Preserve Dinjuk(1).Dneyo(0)
            With injuk
                .Chart = ""
                .Kwamok = ""
                .Nai = ""
                .Sex = ""
                .Suname = ""
                .Ymd = ""
                .Yuhyung = ""
                .Kwamok = Trim(Mid(cmbJinchal.Text, 4))
                .Chart = GdState.Chart
                .Yuhyung = GdState.Yuhyung
                .Nai = GdState.Nai
                .Sex = GdState.Sex
                .Suname = GdState.Suname
                .Ymd = GdState.Ymd
                .Jumin = GdState.Jumin
            End With

            With Dinjuk(1)

                .Chart = ""
                .Kwamok = ""
                .Nai = ""
                .Sex = ""
                .Suname = ""
                .Ymd = ""
                .Yuhyung = ""
                .Kwamok = Trim(Mid(cmbJinchal.Text, 4))
                .Chart = GdState.Chart
                .Yuhyung = GdState.Yuhyung
                .Nai = GdState.Nai
                .Sex = GdState.Sex
                .Suname = GdState.Suname
                .Ymd = GdState.Ymd
                .Jumin = GdState.Jumin
                .Bscode = GdState.bsCode
                .Juso = GdState.Juso
                If sprSk.Sheets(0).RowCount > 0 Then
                    .Byungmyung = Trim(sprSk.Sheets(0).Cells(0, 1).Value)
                End If
            End With

        End If
        Try
            For i As Integer = 0 To sh.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                Jbu = ""
                ch.Auto = Val(sh.Cells(i, 14).Value)
                ' Rows without an ch_auto value are skipped, so they affect neither the SQL nor
                ' TeukSuChk.
                If ch.Auto = 0 Then
                    Continue For
                End If
                ch.DC = Trim(sh.Cells(i, 1).Value)
                ch.subCode = Trim(sh.Cells(i, 7).Value)
                ch.Ilto = Val(sh.Cells(i, 8).Value)
                If IsNumeric(sh.Cells(i, 9).Value) = True Then
                    ch.Haesu = sh.Cells(i, 9).Value
                Else
                    ch.Haesu = 0
                End If

                ' An unchecked row gets Chk "2" on a normal save and "1" on a save-and-next, and
                ' only the normal save clears TeukSuChk. A checked row (재처방) always gets Chk "1"
                ' and jy_gschk "Y".
                If sh.Cells(i, 0).Value = False Then

                    If NextCHk <> "1" Then
                        TeukSuChk = False
                        ch.Chk = "2"
                    Else
                        ch.Chk = "1"
                    End If

                    If PrintChk = False Then
                        Jbu = "Y"
                    End If
                Else  '재처방
                    ch.Chk = "1"
                    Jbu = "Y"
                    jchk = True
                End If

                ch.ysCode = sh.Cells(i, 2).Value
                ch.Myung = sh.Cells(i, 3).Value
                ch.Yongbup = sh.Cells(i, 4).Value
                ch.Chamgo = sh.Cells(i, 11).Value

                If IsNumeric(sh.Cells(i, 13).Value) = True Then
                    ch.Dup1 = sh.Cells(i, 13).Value
                End If
                ch.jyAuto = Val(sh.Cells(i, 15).Value)
                ch.oYongbup = sh.Cells(i, 17).Text
                ch.oIlto = sh.Cells(i, 18).Text
                ch.oHaesu = Val(sh.Cells(i, 19).Value)
                ch.Etc1 = Trim(sh.Cells(i, 20).Value)

                If ch.ysCode <> "" Then

                    Dim ch8 As String
                    ch8 = "0" '고친당 
                    ' A row counts as changed when a nonzero original dose or count, or a
                    ' non-blank original usage, differs from the current one. For example, oIlto 2
                    ' and Ilto 3 with Etc1 "" gives ch8 "2", and with Etc1 "5" it gives "3". The
                    ' value "1" is always replaced.
                    If (ch.oIlto <> 0 And ch.oIlto <> ch.Ilto) Or
                        (ch.oHaesu <> 0 And ch.oHaesu <> ch.Haesu) Or
                        (Trim(ch.oYongbup) <> "" And ch.oYongbup <> ch.Yongbup) Then
                        ch8 = "1"

                        If ch.Etc1 = "0" Or ch.Etc1 = "" Then
                            ch8 = "2"
                        Else
                            ch8 = "3"
                        End If
                    End If

                    ' Rows with 진료실 "99" skip the jy update. Otherwise the row matched by jy_auto
                    ' in jy plus yyyyMM gets jy_gschk = Jbu, and an empty Jbu clears it.
                    If Trim(GdState.Jinchal) <> "99" Then
                        sql = " UPDATE jy" & Strings.Left(GdState.Ymd, 6) & " SET "
                        sql += " jy_gschk =  '" & Jbu & "' "

                        sql += " WHERE jy_saup = '" & GdState.Saup & "' "
                        sql += " AND jy_weibgu = '" & GdState.Weibgu & "' "
                        sql += " AND jy_chart = '" & GdState.Chart & "' "
                        sql += " AND jy_jinchal = '" & GdState.Jinchal & "' "
                        sql += " AND jy_yuhyung = '" & GdState.Yuhyung & "' "
                        sql += " AND jy_dd = '" & Strings.Right(GdState.Ymd, 2) & "' "
                        sql += " AND jy_ymd = '" & GdState.Ymd & "'"
                        sql += " AND jy_auto = '" & ch.jyAuto & "'"
                        sql += " AND jy_dc <> '1' "
                        Call My_EXECUTE(myCon, sql, WSREC.MisDir & GdState.Saup)
                    End If

                    ' For Chk "1", an unchanged row gets etc1 "1" and a changed row gets ch8 ("2"
                    ' or "3"), while a stored "3" always stays "3". For Chk "2", the stored etc1
                    ' is written back.
                    If ch.Chk = "1" Then
                        Select Case Trim(ch8)
                            Case "", "0", "1"
                                Etc1 = "1"
                            Case Else
                                Etc1 = Trim(ch8)

                        End Select
                        If ch.Etc1 = "3" Then Etc1 = "3"
                    Else
                        Etc1 = ch.Etc1

                    End If
                    sql = " UPDATE hch" & Strings.Left(GdState.Ymd, 6) & " SET "
                    sql += " ch_chk = '" & ch.Chk & "' , "
                    sql += " ch_etc1= '" & Etc1 & "', "
                    ' ch_etc2 is stamped with the database server's time as yyyyMMddHHmmss.
                    sql += " ch_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    sql += " ch_gumymd = '" & GdState.Gumymd & "', "
                    sql += " ch_subcode = '" & ch.subCode & "', "
                    sql += " ch_submyung = '' ,"
                    sql += " ch_sutakchk = '' ,"
                    sql += " ch_savechk = '' ,"
                    sql += " ch_yongbup = '" & EscapeSqlText(ch.Yongbup) & "',"
                    sql += " ch_chamgo = '" & EscapeSqlText(ch.Chamgo) & "' "

                    sql += " WHERE ch_saup = '" & GdState.Saup & "'"
                    sql += " AND ch_weibgu = '" & GdState.Weibgu & "'"
                    sql += " AND ch_chart = '" & GdState.Chart & "'"
                    sql += " AND ch_yuhyung = '" & GdState.Yuhyung & "'"
                    sql += " AND ch_jinchal = '" & GdState.Jinchal & "'"
                    sql += " AND ch_gubun = '" & GdState.Gubun & "'"
                    sql += " AND ch_ymd = '" & GdState.Ymd & "'"
                    sql += " AND ch_auto = '" & ch.Auto & "'"
                    Call My_EXECUTE(myCon, sql, WSREC.DBDir)
                End If
                Cheopsu = Cheopsu + 1

            Next

            ' TeukSuChk stays True when no unchecked row was met on a normal save, and that
            ' includes a sheet with no rows, which gives status "1"/"2". Otherwise any checked row
            ' gives "1"/"1", and none gives "0"/"0".
            If TeukSuChk = True Then
                GdYuhyung = "1"
                GdJinryo = "2"
            ElseIf jchk = True Then
                GdYuhyung = "1"
                GdJinryo = "1"
            Else
                GdYuhyung = "0"
                GdJinryo = "0"
            End If
            Call SaveCheckStatus(GdState.Ymd, GdYuhyung, GdJinryo)

            NextCHk = ""
            ' Init is skipped only when ClearChk is True and AllPrint is False.
            If AllPrint = True Then
                Init(False)
            ElseIf ClearChk = False Then
                Init(False)
            End If
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
        sh = Nothing

    End Function
    ''' <summary>
    ''' Overwrites GdState.Ymd with the passed date and updates the hgd01 row matched by
    ''' GdState.Auto. Only the "1"/"2" pair also records the confirm date from Gumymd, the local
    ''' time as HHmmss, the user, the server operation time and EMRSignAuto. Both paths write the
    ''' memo and reset gd_jinryochk to "0".
    ''' </summary>
    Public Sub SaveCheckStatus(Ymd As String, gdChk As String, okChk As String, Optional Sign As String = "")
        Dim sql As String
        Dim TIME As String = Format(Date.Now, "HHmmss")
        GdState.Ymd = Ymd
        Dim Chamgo As String = EscapeSqlText(Trim(txtMemo.Text))
        Try
            If gdChk = "1" And okChk = "2" Then

                sql = " UPDATE hgd01 SET "
                sql = sql & " gd_chk = '" & gdChk & "', "
                sql = sql & " gd_okchk = '" & okChk & "', "
                sql = sql & " gd_cymd = '" & GdState.Gumymd & "', "
                sql = sql & " gd_ctime = '" & TIME & "', "
                sql = sql & " gd_chamgo = '" & Chamgo & "', "
                sql = sql & " gd_cusername = '" & htUsrR.ID & "', "
                sql = sql & " gd_jinryochk = '0', "
                sql = sql & " gd_opdate =  DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                sql = sql & " gd_opuser = '" & htUsrR.ID & "', "
                sql = sql & " gd_opsign = '" & EMRSignAuto & "', "
                sql = sql & " gd_opcert = ' ' "
                sql = sql & " WHERE gd_auto = '" & GdState.Auto & "'"
                Call My_EXECUTE(myCon, sql, WSREC.DBDir)
            Else
                sql = " UPDATE hgd01 SET "
                sql = sql & " gd_chk = '" & gdChk & "', "
                sql = sql & " gd_okchk = '" & okChk & "', "
                sql = sql & " gd_chamgo = '" & Chamgo & "', "
                sql = sql & " gd_jinryochk = '0' "
                sql = sql & " WHERE gd_auto = '" & GdState.Auto & "'"
                Call My_EXECUTE(myCon, sql, WSREC.DBDir)

            End If
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try

    End Sub
    ''' <summary>
    ''' Clears one slot of SuNeyong. After Ch1Save resizes the array, index 0 is the only valid
    ''' slot.
    ''' </summary>
    Private Sub SuPrintClear(i As Integer)
        With SuNeyong(i)
            .Chongto = ""
            .Code = ""
            .Haesu = ""
            .Ilto = ""
            .Myung = ""
            .Yongbup = ""
            .Result = ""
            .Jungsang = ""
        End With
    End Sub

    Public Sub PrintClear(i As Integer)
        With Neyong(i)
            .Chongto = ""
            .Code = ""
            .Haesu = ""
            .Ilto = ""
            .Myung = ""
            .Yongbup = ""
            .Result = ""
            .Jungsang = ""
        End With

    End Sub


    ''' <summary>
    ''' Before closing, the flag is reset for every chart on GdState.Ymd in hgd01, because Gubun is
    ''' forced to "01" and the default value "0" is used.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        GdState.Gubun = "01"
        Call JinryochkSeek(GdState.Ymd)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Backslashes are doubled and single quotes are doubled, so a\b'c becomes a\\b''c inside a
    ''' quoted literal.
    ''' </summary>
    Private Function EscapeSqlText(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Class
