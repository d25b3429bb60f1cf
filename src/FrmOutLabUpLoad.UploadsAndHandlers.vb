Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOutLabUpload

    'UPLOAD 처리
    Private Function wunkyungUpLoad(Ymd As String, uURL As String, uSite As String, uID As String, uPassword As String) As Boolean
        ' Sends checked rows to a remote database through msConLoad and ODBC. Consecutive rows
        ' with the same chart and date share one accept number from OutLabMaxSeqSeek. Each row is
        ' inserted into t_ixnenex unless yujinExist already finds it; then SendUpdateEtc runs and
        ' the local ch_savechk is set to '1'. Returns whether any row was checked. A failed insert
        ' or local update closes the connection and returns False, leaving earlier rows already
        ' sent.
        Dim msCon As Odbc.OdbcConnection = Nothing
        Dim i As Integer
        Dim sLab As SendLab = New SendLab

        Dim bSelected As Boolean
        Dim yujinTable As String

        Dim sSql As String = ""
        Dim BaseChartYmd As String = ""
        Dim AcptBarNO As String = ""


        ' An empty grid returns False before any connection is opened.
        If sprOutLab.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then Return False
        If msConLoad(msCon, My.Settings.Gumsa_WunkyungServer, "KCL", "ixnenex", "<db-password>") = False Then
            wunkyungUpLoad = False
            Msg("운경병리과 서버에 연결할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Function
        End If

        bSelected = False
        With sprOutLab.ActiveSheet
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .Cells(i, 2).CellType Is Nothing OrElse .Cells(i, 2).CellType.ToString() = "CheckBoxCellType" Then
                    If .Cells(i, 2).Value = False Then
                    Else
                        bSelected = True

                        sLab = SpreadToType(i, False, True, True)

                        ' A new chart/date pair fetches a fresh number, and rows later in the same
                        ' run reuse AcptBarNO. The grouping follows grid order, not a sort.
                        If BaseChartYmd = "" Or BaseChartYmd <> sLab.Chart + sLab.Ymd Then
                            sLab.BarNO = OutLabMaxSeqSeek(sLab.Ymd)
                            AcptBarNO = sLab.BarNO
                            BaseChartYmd = sLab.Chart + sLab.Ymd
                        Else
                            sLab.BarNO = AcptBarNO
                        End If

                        If yujinExist(msCon, sLab) = False Then
                            ' This variable first holds the send time as yyyyMMddHHmmss for
                            ' ol_indate. It is later reused for the month table name.
                            yujinTable = Format(Now, "yyyyMMddHHmmss")
                            Try
                                sSql = " INSERT INTO t_ixnenex "
                                sSql += vbLf & " ( ol_hoscd, ol_hosnm, ol_date, ol_no, ol_acptno, ol_name, ol_jumin, ol_sex, ol_age, ol_chart, ol_department, ol_doctor, ol_etc, ol_indate, ol_testcd, ol_testname, "
                                sSql += vbLf & " update_check ) "
                                sSql += vbLf & " VALUES ( "
                                sSql += vbLf & " ?, ?, ?, ?, ?, ?, " ' 기관코드, 기관명, 발생일자, 키번호, 접수번호, 환자이름
                                sSql += vbLf & " ?, ?, " ' 주민번호, 성별
                                sSql += vbLf & " ?, ?, ?, ?, ?, " ' 나이, 차트번호, 진료과, 주치의, 처방순번
                                sSql += vbLf & " ?, ?, ?, '1' ) " ' 원내전송일자, 요양청구코드, 요양명칭
                                Dim msCmd As New Odbc.OdbcCommand
                                msCmd.CommandTimeout = 180
                                msCmd.Connection = msCon
                                msCmd.CommandText = sSql
                                ' ODBC binds by position, so these sixteen AddWithValue calls must
                                ' stay in the column order of the INSERT. update_check is fixed at
                                ' '1' in the SQL itself.
                                msCmd.Parameters.AddWithValue("?", sLab.yoyangKiho & "")
                                msCmd.Parameters.AddWithValue("?", sLab.hosName & "")
                                msCmd.Parameters.AddWithValue("?", sLab.Ymd & "")
                                msCmd.Parameters.AddWithValue("?", sLab.chAuto & "")
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.BarNO))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Suname))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Jumin))
                                msCmd.Parameters.AddWithValue("?", sLab.Sex & "")
                                msCmd.Parameters.AddWithValue("?", sLab.Nai & "")
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Chart))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Kwamok))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Doctor))
                                ' ol_etc gets the trimmed date followed by chAuto, the same key
                                ' form the other uploads use.
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Ymd) & sLab.chAuto)
                                msCmd.Parameters.AddWithValue("?", yujinTable)
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.ysCode))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.LabMyung))
                                msCmd.ExecuteNonQuery()
                            Catch ex As Exception
                                ErrLog2(sSql, False)
                                wunkyungUpLoad = False
                                msCon.Close()
                                msCon = Nothing
                                Return False
                            End Try
                        End If

                        ' The local flag is set even when the remote row already existed, so
                        ' resending a row only refreshes the flag.
                        yujinTable = "ch" & Strings.Left(sLab.Ymd, 6)
                        Try
                            SendUpdateEtc(sLab)
                            sSql = " UPDATE " + yujinTable + " SET "
                            sSql += vbLf + " ch_savechk = '1' "
                            sSql += vbLf + " WHERE ch_auto = " & sLab.chAuto & " "
                            sSql += vbLf + " AND ch_chart = '" & Trim(sLab.Chart) & "' "
                            sSql += vbLf + " AND ch_ymd = '" & sLab.Ymd & "' "
                            sSql += vbLf & " AND ch_dc <> '1' "
                            My_EXECUTE(myCon, sSql, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2(sSql, True)
                            If msCon.State = ConnectionState.Open Then msCon.Close()
                            msCon = Nothing
                            Return False
                        End Try
                    End If
                End If
            Next
        End With
        If msCon.State = ConnectionState.Open Then msCon.Close()
        msCon = Nothing
        Return bSelected
    End Function

    ''' <summary>
    ''' Looks for a t_ixnenex row matching institution code, date, chAuto, accept number and test
    ''' code. Both ODBC uploads use it to avoid duplicate inserts. A query error is logged and
    ''' returns False, which the caller treats as not existing.
    ''' </summary>
    Private Function yujinExist(msCon As Odbc.OdbcConnection, sLab As SendLab) As Boolean
        Dim pDset As DataTable = New DataTable

        Dim sSql As String = ""
        Try
            sSql = " SELECT 1 FROM t_ixnenex "
            sSql += " WHERE ol_hoscd = ? "
            sSql += " AND ol_date = ? "
            sSql += " AND ol_no = ? "
            sSql += " AND ol_acptno = ? "
            sSql += " AND ol_testcd = ? "

            Dim msCmd As New Odbc.OdbcCommand
            msCmd.CommandTimeout = 180
            msCmd.Connection = msCon
            msCmd.CommandText = sSql
            ' The five values are bound in the same order as the five ? markers in the WHERE
            ' clause.
            msCmd.Parameters.AddWithValue("?", Trim(sLab.yoyangKiho))
            msCmd.Parameters.AddWithValue("?", Trim(sLab.Ymd))
            msCmd.Parameters.AddWithValue("?", sLab.chAuto)
            msCmd.Parameters.AddWithValue("?", Trim(sLab.BarNO))
            msCmd.Parameters.AddWithValue("?", Trim(sLab.ysCode))
            Dim oAdapt As New Odbc.OdbcDataAdapter
            oAdapt.SelectCommand = msCmd
            oAdapt.Fill(pDset)
        Catch ex As Exception
            ErrLog2(sSql, True)
            Return False
        End Try
        If pDset.Rows.Count = 0 Then
            yujinExist = False
        Else
            yujinExist = True
        End If
        pDset = Nothing
    End Function

    ''' <summary>
    ''' Same flow as wunkyungUpLoad against a different server setting. It groups accept numbers,
    ''' checks for duplicates with yujinExist, inserts into t_ixnenex, then runs SendUpdateEtc and
    ''' sets the local sent flag. Returns whether any row was checked; a failed insert or local
    ''' update closes the connection and returns False.
    ''' </summary>
    Private Function yujinUpLoad(Ymd As String, uURL As String, uSite As String, uID As String, uPassword As String) As Boolean
        Dim msCon As Odbc.OdbcConnection = Nothing
        Dim i As Integer
        Dim sLab As SendLab = New SendLab

        Dim bSelected As Boolean
        Dim yujinTable As String

        Dim sSQL As String = ""
        Dim BaseChartYmd As String = ""
        Dim AcptBarNO As String = ""

        If sprOutLab.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then Return False

        If msConLoad(msCon, My.Settings.Gumsa_YujinServer, "", "ixnenex", "<db-password>") = False Then
            yujinUpLoad = False
            Msg("유진진단검사의학과 서버에 연결할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Function
        End If

        bSelected = False
        With sprOutLab.ActiveSheet
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .Cells(i, 2).CellType Is Nothing OrElse .Cells(i, 2).CellType.ToString() = "CheckBoxCellType" Then
                    If .Cells(i, 2).Value = False Then
                    Else
                        bSelected = True

                        sLab = SpreadToType(i, False, True, True)

                        ' Accept numbers are shared only by consecutive rows with the same chart
                        ' and date, exactly as in the other uploads.
                        If BaseChartYmd = "" Or BaseChartYmd <> sLab.Chart + sLab.Ymd Then
                            sLab.BarNO = OutLabMaxSeqSeek(sLab.Ymd)
                            AcptBarNO = sLab.BarNO
                            BaseChartYmd = sLab.Chart + sLab.Ymd
                        Else
                            sLab.BarNO = AcptBarNO
                        End If

                        If yujinExist(msCon, sLab) = False Then
                            yujinTable = Format(Now, "yyyyMMddHHmmss")
                            Try
                                sSQL = " INSERT INTO t_ixnenex "
                                sSQL += vbLf & " ( ol_hoscd, ol_hosnm, ol_date, ol_no, ol_acptno, ol_name, ol_jumin, ol_sex, ol_age, ol_chart, ol_department, ol_doctor, ol_etc, ol_indate, ol_testcd, ol_testname, "
                                sSQL += vbLf & " update_check ) "
                                sSQL += vbLf & " VALUES ( "
                                sSQL += vbLf & " ?, ?, ?, ?, ?, ?, " ' 기관코드, 기관명, 발생일자, 키번호, 접수번호, 환자이름
                                sSQL += vbLf & " ?, ?, " ' 주민번호, 성별
                                sSQL += vbLf & " ?, ?, ?, ?, ?, " ' 나이, 차트번호, 진료과, 주치의, 처방순번
                                sSQL += vbLf & " ?, ?, ?, '1' ) " ' 원내전송일자, 요양청구코드, 요양명칭
                                Dim msCmd As New Odbc.OdbcCommand
                                msCmd.CommandTimeout = 180
                                msCmd.Connection = msCon
                                msCmd.CommandText = sSQL
                                msCmd.Parameters.AddWithValue("?", sLab.yoyangKiho & "")
                                msCmd.Parameters.AddWithValue("?", sLab.hosName & "")
                                msCmd.Parameters.AddWithValue("?", sLab.Ymd & "")
                                msCmd.Parameters.AddWithValue("?", sLab.chAuto & "")
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.BarNO))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Suname))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Jumin))
                                msCmd.Parameters.AddWithValue("?", sLab.Sex & "")
                                msCmd.Parameters.AddWithValue("?", sLab.Nai & "")
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Chart))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Kwamok))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Doctor))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.Ymd) & sLab.chAuto)
                                msCmd.Parameters.AddWithValue("?", yujinTable)
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.ysCode))
                                msCmd.Parameters.AddWithValue("?", Trim(sLab.LabMyung))
                                msCmd.ExecuteNonQuery()
                            Catch ex As Exception
                                ErrLog2(sSQL, False)
                                yujinUpLoad = False
                                msCon.Close()
                                msCon = Nothing
                                Return False
                            End Try
                        End If

                        yujinTable = "ch" & Strings.Left(sLab.Ymd, 6)
                        Try
                            SendUpdateEtc(sLab)
                            sSQL = " UPDATE " + yujinTable + " SET "
                            sSQL += vbLf + " ch_savechk = '1' "
                            sSQL += vbLf + " WHERE ch_auto = " & sLab.chAuto & " "
                            sSQL += vbLf + " AND ch_chart = '" & Trim(sLab.Chart) & "' "
                            sSQL += vbLf + " AND ch_ymd = '" & sLab.Ymd & "' "
                            sSQL += vbLf & " AND ch_dc <> '1' "
                            My_EXECUTE(myCon, sSQL, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2(sSQL, True)
                            If msCon.State = ConnectionState.Open Then msCon.Close()
                            msCon = Nothing
                            Return False
                        End Try
                    End If
                End If
            Next
        End With
        If msCon.State = ConnectionState.Open Then msCon.Close()
        msCon = Nothing
        Return bSelected
    End Function

    Private Sub btnBiz_Click(sender As Object, e As EventArgs) Handles btnBiz.Click
        bizmentMappingShow()
    End Sub

    Private Sub cmbSutakKiho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSutakKiho.SelectedIndexChanged
        ' Ignored until loadChk is True, so combo changes made before that do not run
        ' sutakSetting.
        If loadChk = True Then sutakSetting()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        MyBase.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' Prints without a dialog; the setup button calls the same routine with the print dialog
        ' enabled.
        OutLabPrint(False)
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        listLoad()
    End Sub

    Private Sub cmdSetup_Click(sender As Object, e As EventArgs) Handles cmdSetup.Click
        OutLabPrint(True)
    End Sub

    Private Sub cmdUpload_Click(sender As Object, e As EventArgs) Handles cmdUpload.Click
        OutLabSending()
    End Sub

    Private Sub mnuCheck_Click(sender As Object, e As EventArgs) Handles mnuCheck.Click
        ' The context-menu items check or clear the selection through BlockSendCheck.
        BlockSendCheck(True)
    End Sub

    Private Sub mnuCheckCancel_Click(sender As Object, e As EventArgs) Handles mnuCheckCancel.Click
        BlockSendCheck(False)
    End Sub

    ''' <summary>
    ''' A left click on the S column header toggles every row through CheckAll_SpreadHeader, and
    ''' nothing happens on an empty sheet. Any other mouse button attaches the transfer context menu
    ''' to the grid.
    ''' </summary>
    Private Sub sprOutLab_CellClick(sender As Object, e As CellClickEventArgs) Handles sprOutLab.CellClick
        If e.Button = MouseButtons.Left Then
            With sprOutLab.ActiveSheet
                If .RowCount = 0 Then Exit Sub
                If e.Column = .Columns("S").Index And e.ColumnHeader = True Then
                    CheckAll_SpreadHeader(sprOutLab, e)
                End If
            End With
        Else
            MenuBar.SetContextMenuEx(sprOutLab, 위탁전송메뉴)
        End If
    End Sub
    'UPLOAD 처리
    Private Function SMLUpLoad(Ymd As String, uSite As String, uID As String, uPassword As String) As Boolean
        ' Sends checked rows to a SQL Server order table, with the row's remote status deciding
        ' the action. No row means insert; status S means delete that pending order and insert it
        ' again; status R means already received, which aborts the whole upload with a message.
        ' The local ch_savechk is then set to '1', and a failure there is only logged while the
        ' loop continues. Returns whether any row was checked.
        Dim msCon As SqlConnection = Nothing
        Dim i As Long
        Dim sLab As SendLab

        Dim bSelected As Boolean

        Dim sSQL As String = "", yujinTable As String = ""
        Dim smlExistCheck As String
        If sprOutLab.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Return False
        ' The server setting gets ",1486" appended, which is the SqlClient server,port form.
        If MSSQLConnection2(msCon, My.Settings.Gumsa_SmlOrderServer & ",1486", "ocs", "ocs", "<db-password>") = False Then
            SMLUpLoad = False
            MsgBox("삼광의료재단 서버에 연결할 수 없습니다.!!", MsgBoxStyle.Information, "에 이 씨 엠 (주)")
            Exit Function
        End If

        bSelected = False
        With sprOutLab.Sheets(0)
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .Cells(CInt(i), 2).CellType Is Nothing OrElse .Cells(CInt(i), 2).CellType.ToString() = "CheckBoxCellType" Then
                    If .Cells(CInt(i), 2).Value = False Then
                    Else
                        bSelected = True
                        ' BarNO is not assigned in this method, so the number sent is whatever
                        ' SpreadToType put in the record.
                        sLab = SpreadToType(CInt(i), True, True, True)

                        Try
                            ' A lookup error is logged, closes the connection and stops the upload
                            ' with False.
                            smlExistCheck = SMLExist(msCon, uSite, sLab)
                        Catch ex As Exception
                            ErrLog2("삼광의료재단 조회중 오류==" + ex.Message, True)
                            msCon.Close()
                            msCon = Nothing
                            Return False
                        End Try
                        ' Any status other than empty, S or R leaves the remote side unchanged,
                        ' yet the row still gets the local sent flag below.
                        If smlExistCheck.ToUpper = "" Then
                            If SMLInsert(msCon, sLab, uSite) = False Then
                                msCon.Close()
                                msCon = Nothing
                                Return False
                            End If
                        ElseIf smlExistCheck.ToUpper = "S" Then
                            Try
                                ' Only a row still in status S is deleted, so a resend never
                                ' removes an order that has moved on.
                                sSQL = " DELETE FROM SML_ORDER "
                                sSQL += vbLf & " WHERE cucd = @cucd "
                                sSQL += vbLf & " AND wdat = @wdat "
                                sSQL += vbLf & " AND sbno = @sbno "
                                sSQL += vbLf & " AND hgcd = @hgcd "
                                sSQL += vbLf & " AND stat = 'S' "
                                Using delCmd As New SqlCommand(sSQL, msCon)
                                    delCmd.Parameters.AddWithValue("@cucd", uSite & "")
                                    delCmd.Parameters.AddWithValue("@wdat", Trim(sLab.Ymd))
                                    delCmd.Parameters.AddWithValue("@sbno", Trim(sLab.BarNO))
                                    delCmd.Parameters.AddWithValue("@hgcd", Trim(sLab.ysCode))
                                    delCmd.ExecuteNonQuery()
                                End Using
                            Catch ex As Exception
                                MsgBox("검사 재전송시 오류가 있습니다." & vbLf & "삼광의료재단 담당자에게 연락하시기 바랍니다.")
                                msCon.Close()
                                msCon = Nothing
                                Return False
                            End Try
                            If SMLInsert(msCon, sLab, uSite) = False Then
                                msCon.Close()
                                msCon = Nothing
                                Return False
                            End If
                        ElseIf smlExistCheck.ToUpper = "R" Then
                            MsgBox("이미 검체접수가 완료되었습니다." & vbLf & "삼광의료재단 담당자에게 연락하시기 바랍니다.")
                            msCon.Close()
                            msCon = Nothing
                            Return False
                        End If

                        yujinTable = "ch" & Strings.Left(sLab.Ymd, 6)
                        Try
                            sSQL = " UPDATE " + yujinTable + " SET "
                            sSQL += vbLf + " ch_savechk = '1' "
                            sSQL += vbLf + " WHERE ch_auto = " & sLab.chAuto & " "
                            sSQL += vbLf + " AND ch_chart = '" & Trim(sLab.Chart) & "' "
                            sSQL += vbLf + " AND ch_ymd = '" & sLab.Ymd & "' "
                            sSQL += vbLf & " AND ch_dc <> '1' "
                            My_EXECUTE(myCon, sSQL, "")
                        Catch ex As Exception
                            ErrLog2("업데이트 오류===" + sSQL, True)
                        End Try
                    End If
                End If
            Next
        End With

        If msCon.State = ConnectionState.Open Then msCon.Close()
        msCon = Nothing
        Return bSelected
    End Function
    ''' <summary>
    ''' Inserts one order row with status 'S'. The current time is split into odat, the first eight
    ''' characters (yyyyMMdd), and otim, the remaining HHmmss. Returns False after logging when the
    ''' insert throws.
    ''' </summary>
    Private Function SMLInsert(msCon As System.Data.SqlClient.SqlConnection, slab As SendLab, uSite As String) As Boolean
        Dim sSQL As String = "", sYoil As String = ""
        ' The time is read once, so odat and otim always describe the same instant.
        Dim nowDate As String = Format(Now, "yyyyMMddHHmmss")

        ' The value BirthSeek leaves in sYoil is sent as bidt.
        BirthSeek(Trim(slab.Jumin), sYoil)

        Try
            sSQL = " INSERT INTO SML_ORDER "
            sSQL += vbLf & " ( cucd, wdat, sbno, hgcd, chno, ptnm, hgnm, hkcd, hknm,  bidt, sexx, agee, jnid, jknm, menm, ward, stat, odat, otim )"
            sSQL += vbLf & " VALUES ( "
            sSQL += vbLf & " @cucd, @wdat, @sbno, @hgcd, @chno, @ptnm, @hgnm, " ' 코드, 접수일자, 바코드번호, 검사항목코드, 환자ID, 환자명, 검사명
            sSQL += vbLf & " @hkcd, @hknm, @bidt, @sexx, @agee, @jnid, " ' 검체코드, 검체코드명, 생년월일, 성별, 나이, 주민번호
            sSQL += vbLf & " @jknm, @menm, @ward, 'S', @odat, @otim)" ' 진료과, 주치의, 병동, 상태, 오더일자, 오더시간

            Using insCmd As New SqlCommand(sSQL, msCon)
                insCmd.Parameters.AddWithValue("@cucd", uSite & "")
                insCmd.Parameters.AddWithValue("@wdat", slab.Ymd & "")
                insCmd.Parameters.AddWithValue("@sbno", Trim(slab.BarNO))
                insCmd.Parameters.AddWithValue("@hgcd", Trim(slab.ysCode))
                insCmd.Parameters.AddWithValue("@chno", Trim(slab.Chart))
                insCmd.Parameters.AddWithValue("@ptnm", Trim(slab.Suname))
                insCmd.Parameters.AddWithValue("@hgnm", Trim(slab.LabMyung))
                insCmd.Parameters.AddWithValue("@hkcd", Trim(slab.SampleNO))
                insCmd.Parameters.AddWithValue("@hknm", Trim(slab.SampleTypeName))
                insCmd.Parameters.AddWithValue("@bidt", sYoil & "")
                insCmd.Parameters.AddWithValue("@sexx", slab.Sex & "")
                insCmd.Parameters.AddWithValue("@agee", slab.Nai & "")
                ' jnid carries only the first seven characters of the resident number.
                insCmd.Parameters.AddWithValue("@jnid", Strings.Left(slab.Jumin, 7) & "")
                insCmd.Parameters.AddWithValue("@jknm", Trim(slab.Kwamok))
                insCmd.Parameters.AddWithValue("@menm", Trim(slab.Doctor))
                insCmd.Parameters.AddWithValue("@ward", Trim(slab.ByungSil))
                insCmd.Parameters.AddWithValue("@odat", Strings.Left(nowDate, 8))
                insCmd.Parameters.AddWithValue("@otim", Mid(nowDate, 9))
                insCmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ErrLog2("삼광의료재단 저장중 오류==" + sSQL, True)
            Return False
        End Try
        Return True
    End Function

    '오더 있는지 여부
    Private Function SMLExist(msCon As SqlConnection, uSite As String, slab As SendLab) As String
        ' Returns the trimmed stat of the first row matching site, date, barcode and test code, or
        ' an empty string when nothing matches. Exceptions are left to the caller, which catches
        ' them.
        Dim Rs As DataTable
        Dim Temp As String

        Temp = " SELECT * FROM SML_ORDER "
        Temp = Temp + vbLf + " WHERE cucd = @cucd "
        Temp = Temp + vbLf + " AND wdat = @wdat "
        Temp = Temp + vbLf + " AND sbno = @sbno "
        Temp = Temp + vbLf + " AND hgcd = @hgcd "
        Rs = New DataTable
        Using selCmd As New SqlCommand(Temp, msCon)
            selCmd.Parameters.AddWithValue("@cucd", uSite & "")
            selCmd.Parameters.AddWithValue("@wdat", Trim(slab.Ymd))
            selCmd.Parameters.AddWithValue("@sbno", Trim(slab.BarNO))
            selCmd.Parameters.AddWithValue("@hgcd", Trim(slab.ysCode))
            Using selAdapt As New SqlDataAdapter(selCmd)
                selAdapt.Fill(Rs)
            End Using
        End Using

        If Rs.Rows.Count > 0 Then SMLExist = Trim(Rs.Rows(0).Item("stat") & "") Else SMLExist = ""
    End Function

    Private Sub SettingLoad()
        ' Copies the saved print row height into the editor that SettingOnPrint later reads.
        iiPrintRowsHeight.Value = mySet.Gumsa_OutLabUpLoad_PrintRowsHeight
    End Sub

    Private Sub iiPrintRowsHeight_ValueChanged(sender As Object, e As EventArgs) Handles iiPrintRowsHeight.ValueChanged
        ' The value is written back and saved on every change, but only while loadChk is True.
        If loadChk = True Then
            mySet.Gumsa_OutLabUpLoad_PrintRowsHeight = iiPrintRowsHeight.Value
            mySet.Save()
        End If
    End Sub

    ''' <summary>
    ''' Builds SendLab records from the first sheet, taking a row only when its S cell has no
    ''' cell-level CellType and its value is True. Both flags are passed straight to SpreadToType.
    ''' </summary>
    Private Function GetSendLabList(Optional ysCodeSeparation As Boolean = True, Optional isChangedMyung As Boolean = True) As List(Of SendLab) Implements IOutLabUpload.GetSendLabList
        Dim result As New List(Of SendLab)
        With sprOutLab.Sheets(0)
            Dim lastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For i = 0 To lastRow
                Dim cell As Cell = .Cells(i, .Columns("S").Index)
                If cell.CellType IsNot Nothing OrElse (Not cell.Value) Then
                    Continue For
                End If
                Dim sLab = SpreadToType(i, False, ysCodeSeparation, isChangedMyung)
                result.Add(sLab)
            Next
        End With
        Return result
    End Function

    ''' <summary>
    ''' Converts exactly the given row indices in the given order, without looking at the selection
    ''' column.
    ''' </summary>
    Private Function GetSelectedSendLabList(cellList As List(Of Integer), Optional ysCodeSeparation As Boolean = True, Optional isChangedMyung As Boolean = True) As List(Of SendLab) Implements IOutLabUpload.GetSelectedSendLabList
        Dim result As New List(Of SendLab)
        With sprOutLab.Sheets(0)
            For Each cellIndex In cellList
                Dim sLab = SpreadToType(cellIndex, False, ysCodeSeparation, isChangedMyung)
                result.Add(sLab)
            Next
        End With
        Return result
    End Function

    ''' <summary>
    ''' Must be called before GetSendLabsFromSCL, which uses the stored controller for every
    ''' selected row.
    ''' </summary>
    Public Sub SetController(controller As OutLabUploadController) Implements IOutLabUpload.SetController
        _cont = controller
    End Sub

End Class
