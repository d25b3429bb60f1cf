Imports cspModCommon

Partial Public Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Saves the result grid for the current patient and day. It first checks the user's insert
    ''' permission, the patient status, the chart and a Yes/No confirmation. For each grid record it
    ''' then updates the month's ch and jy tables (and the ji table when set up), the la table and
    ''' the ls table. Next it derives overall completion through LabEndCheck and writes it to gd03.
    ''' Finally it updates jd or sends an end message. It returns False on any early stop or a
    ''' failed gd03 update, and True otherwise.
    ''' </summary>
    Private Function LabSave() As Boolean

        Dim sSql As String = String.Empty

        Dim rtn As String
        Dim rtn2 As String

        Dim Key As String
        Dim sChk As String

        Dim oruser As String

        Dim laRecs As List(Of modEMRLab.LaRec)
        Dim laRec As New modEMRLab.LaRec

        '사용자 권한 검사
        If Trim(LUsrR.aInsert) <> "1" Then
            ' Saving requires aInsert to be "1". Any other value shows the message and returns
            ' False before anything is written.
            Msg(LUsrR.Name + "님은 `입력`권한이 없습니다.!!" + ControlChars.CrLf + ControlChars.CrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' A non-empty message from ShowCheckMsg stops the save. An empty chart stops it as well.
        If PStatusData.ShowCheckMsg(LUsrR, gKey.Saup, gKey.Chart, gKey.Weibgu, gKey.Ymd) <> "" Then Return False
        If Trim(gKey.Chart) = "" Then Return False

        ' Answering No returns False before any table is touched.
        If Msg(gKey.Suname + "님의 " & modEMRLab.vbFormat(gKey.Ymd, "0000년 00월 00일") & " 검사결과를 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Return False

        ' chkList is emptied here and is refilled by InspDisp when the grid is loaded again.
        chkList.Clear()


        Dim iTest As Integer
        Dim sTester As String

        sTester = Trim(cmbTester.Text)
        iTest = LabSpread.ActiveSheetIndex

        ' The table names come from the first six characters of gKey.Ymd, the yyyyMM part. They
        ' are local, so this save does not depend on the shared CHTABLE or LATABLE fields.
        Dim ChTable As String = "ch" + Strings.Left(gKey.Ymd, 6)
        Dim LaTable As String = "la" + Strings.Left(gKey.Ymd, 6)
        Dim LsTable As String = "ls" + Strings.Left(gKey.Ymd, 6)

        ' The jy and ji table names carry the JinryoDir prefix and the site code in gKey.Saup.
        Dim jyTable = WSREC.JinryoDir + gKey.Saup + ".jy" + Strings.Left(gKey.Ymd, 6)
        Dim ojyTable = WSREC.JinryoDir + gKey.Saup + ".ji" + Strings.Left(gKey.Ymd, 6)

        ' Joins eight gKey fields with commas. Each la row later appends its own chDup1, so an
        ' order with dup1 3 gets Key followed by ",3".
        Key = Trim(gKey.Saup) + "," + Trim(gKey.Weibgu) + "," + Trim(gKey.Chart) + "," + Trim(gKey.Yuhyung) + "," + Trim(gKey.Jinchal) + "," + Trim(gKey.Ymd) + "," + Trim(gKey.Gubun) + "," + Trim(gKey.SebuGubun)

        '-------------------------------------------------------------------------------------
        calculateCheck(gKey)
        '-------------------------------------------------------------------------------------


        '-------------------------------------------------------------------------------------
        '지원정보의 검사실설정

        If BaseListR.지원실.검사실_저장시검자동체크 Then
            ' Runs before GetLaRecs, so whatever it changes in the grid is included in the records
            ' read next.
            SetSpreadGumChkAllRow()
        End If

        '검사결과 변경사유 입력
        laRecs = GetLaRecs()
        ' When reasons are required, a False from AddListToChangedReason returns False before any
        ' table write.
        If BaseListR.지원실.검사실_검사결과사유입력 Then
            If Not AddListToChangedReason(laRecs) Then
                Msg("변경사유를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If


        ' Each record is written straight away with My_EXECUTE, one statement at a time. A failure
        ' partway leaves earlier records already saved.
        For Each laRec In laRecs
            '-------------------------------------------------------------------------------------
            If (UCase(laRec.mCodeGubun) = "M" Or UCase(laRec.mCodeGubun) = "J" And Trim(laRec.chChk) = "1") AndAlso Trim(laRec.Gumymd) = "" Then
                laRec.Gumymd = Format(Date.Now, "yyyyMMdd")
            End If

            '정상범위
            laRec.normalRange = laRec.maleLow & "|" & laRec.maleHigh & "|" & laRec.femaleLow & "|" & laRec.femaleHigh & "|" & laRec.childLow & "|" & laRec.childHigh


            ' Only records with a non-empty Col2 update the ch and jy tables. Every non-M record
            ' still reaches the la update below.
            If Trim(laRec.Col2) <> String.Empty Then
                sSql = " UPDATE " & ChTable & " SET "

                ' When checked, opdate and opuser are filled only if blank, so existing values are
                ' kept. Unchecking clears all three fields.
                If Trim(laRec.chChk) = "1" Then
                    If Trim(laRec.opDate) = String.Empty Then
                        sSql &= " ch_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    End If

                    If Trim(laRec.opUser) = String.Empty Then
                        sSql &= " ch_opuser = '" + LUsrR.ID + "', "
                    End If

                    If Trim(laRec.Gumymd) <> String.Empty Then
                        sSql &= " ch_gumymd = '" & SqlText(laRec.Gumymd) & "', "
                    End If
                Else
                    sSql &= " ch_opdate = '', "
                    sSql &= " ch_opuser = '', "
                    sSql &= " ch_gumymd = '', "
                End If

                ' ch_chk always closes the SET list, which lets every optional fragment above end
                ' with a comma.
                sSql += " ch_chk = '" & SqlText(laRec.chChk) & "' "

                sSql += " WHERE ch_auto = " & laRec.chAuto & " "
                sSql += " AND ch_gdauto = " & gKey.gdAuto & " "
                sSql &= " AND ch_dc <> '1' "

                My_EXECUTE(myCon, sSql, WSREC.DBDir)
            End If


            ' rtn2 is "Y" only for checked records. When 채혈시검체크 is on, "Y" is written regardless
            ' of rtn2.
            rtn2 = String.Empty

            If Trim(laRec.chChk) = "1" Then
                rtn2 = "Y"
            End If

            If Trim(laRec.Col2) <> String.Empty Then
                sSql = " UPDATE " & jyTable & " SET "

                sSql += " jy_gschk = '" & If(BaseListR.채혈시검체크, "Y", rtn2) & "' "

                sSql += " WHERE jy_auto = " & laRec.jyAuto & " "
                sSql += " AND jy_chart = '" & gKey.Chart & "' "
                sSql += " AND jy_ymd = '" & gKey.Ymd & "' "

                My_EXECUTE(myCon, sSql, WSREC.DBDir)

                ' The second table is matched on jy_oauto rather than jy_auto. It is updated only
                ' for Weibgu "1" with Setup204 "Y".
                If UCase(WSREC.Setup204) = "Y" And Trim(gKey.Weibgu) = "1" Then
                    sSql = " UPDATE " & ojyTable & " SET "

                    sSql += " jy_gschk = '" & If(BaseListR.채혈시검체크, "Y", rtn2) & "' "

                    sSql += " WHERE jy_oauto = " & laRec.jyAuto & " "
                    sSql += " AND jy_chart = '" & gKey.Chart & "' "
                    sSql += " AND jy_ymd = '" & gKey.Ymd & "' "

                    My_EXECUTE(myCon, sSql, WSREC.DBDir)
                End If

            End If
            '--------------------------------------------------------------------------------------
            'mCode
            '--------------------------------------------------------------------------------------


            If UCase(laRec.mCodeGubun) <> "M" Then
                ' M records skip the la and ls writes and BlEndCheck entirely.
                laRec.Key = Key + "," + CStr(laRec.chDup1)

                '검사실생성에서 검사자를 보여주기 위함

                If Trim(laRec.Tester) = String.Empty Then laRec.Tester = sTester

                ' Etc10 becomes "1" only when a previous value existed and differs. Nothing here
                ' sets it back, so a "1" already held stays.
                If Get_laValueChange(laRec.prevValues, laRec.Values) Then
                    laRec.Etc10 = "1"
                End If


                sSql = " UPDATE " & LaTable & " SET "

                sSql += " la_key = '" & SqlText(laRec.Key) & "', "
                sSql += " la_chk = '" & SqlText(laRec.Chk) & "', "
                sSql += " la_values = '" & SqlText(laRec.Values) & "', "
                sSql += " la_abnormal = '" & SqlText(laRec.abNormal) & "', "
                ' acdate is written only when it differs from the value loaded (oacDate).
                If Trim(laRec.acDate) <> Trim(laRec.oacDate) Then sSql += " la_acdate = '" & SqlText(laRec.acDate) & "', "

                If Trim(laRec.Chk) = "1" Then
                    If Trim(laRec.Finishymd) = String.Empty Then
                        sSql &= " la_finishymd = '" + Format(Date.Now, "yyyyMMdd") + "', "
                    End If

                    ' A blank opdate gets the database's current time. An edited one, differing
                    ' from oopDate, is written as entered. An unchanged one is left alone.
                    If Trim(laRec.opDate) = String.Empty Then
                        sSql &= " la_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    ElseIf Trim(laRec.opDate) <> Trim(laRec.oopDate) Then
                        sSql &= " la_opdate = '" & SqlText(laRec.opDate) & "', "
                    End If

                    If Trim(laRec.opUser) = String.Empty Then
                        sSql &= " la_opuser = '" + LUsrR.ID + "', "
                    End If

                    If Trim(laRec.Tester) <> String.Empty Then
                        ' The tester name is escaped the same way SqlText does it.
                        sSql &= " la_etc3 = '" & Replace(Replace(laRec.Tester, "\", "\\"), "'", "''") & "', "
                    End If

                Else
                    ' Unchecking clears the finish date, operation time, operator and tester
                    ' together.
                    sSql &= " la_finishymd = '', "
                    sSql &= " la_opdate = '', "
                    sSql &= " la_opuser = '', "
                    sSql &= " la_etc3 = '', "
                End If

                '이전에 입력한 값과 변경된 값이 있는 경우
                If laRec.Etc10 = "1" Then
                    ' la_etc10 is written only when it is "1", so a stored value is never cleared
                    ' here.
                    sSql += " la_etc10 = '" & SqlText(laRec.Etc10) & "', "
                End If

                '정상범위변경 : 이후 모든 검사결과에 적용
                sSql += " la_etc5 = '" & SqlText(laRec.normalRange) & "' "

                sSql += " WHERE la_auto = " & laRec.Auto & String.Empty
                My_EXECUTE(myCon, sSql, WSREC.DBDir)

                ' A missing ls row is added with action "A". An existing one is rewritten with "U"
                ' only when IsDataChanged is True.
                Dim isExists As Boolean = LsRepository.Exists(LsTable, laRec.Auto)
                Dim action As String = If(isExists, "U", "A")
                If Not isExists OrElse (isExists AndAlso laRec.IsDataChanged) Then
                    LsRepository.Replace(LsTable, laRec, action)
                End If

                ' Runs once for each non-M record, with the shared Key and that record's bar
                ' number.
                BlEndCheck(gKey, LaTable, Key, laRec.BarNO)
            End If

        Next

        ' Evaluated after every record is saved. A result of "0" sets sChk to "0", and any other
        ' value sets it to "1". The raw result is stored in gd_okchk.
        rtn = modEMRLab.LabEndCheck(gKey, ChTable)

        If Trim(rtn) = "0" Then
            sChk = "0"
        Else
            sChk = "1"
        End If

        oruser = Trim(txtChamgo.Text)

        ' A failure here logs the statement and returns False. The ch, jy, la and ls updates made
        ' above remain.
        Try
            sSql = " UPDATE gd03 SET "

            If Trim(sChk) = "1" Then
                sSql &= " gd_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                sSql &= " gd_opuser = '" & LUsrR.ID & "', "
                sSql &= " gd_cusername = '" & LUsrR.ID & "', "
            Else
                sSql &= " gd_opdate = '', "
                sSql &= " gd_opuser = '', "
                sSql &= " gd_cusername = '', "
            End If

            sSql += " gd_chk = '" & sChk & "', "
            sSql += " gd_okchk = '" & rtn & "', "
            ' The note in txtChamgo is escaped the same way SqlText does it.
            sSql += " gd_chamgo = '" & Replace(Replace(oruser, "\", "\\"), "'", "''") & "' "

            sSql += " WHERE gd_auto = " & gKey.gdAuto & " "
            sSql &= " AND gd_ymd = '" & gKey.Ymd & "' "
            sSql &= " AND gd_dc <> '1' "

            My_EXECUTE(myCon, sSql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sSql, True)
            Return False
        End Try

        '외부의뢰는 검사완료 전송 않함
        If Trim(gKey.Weibgu) = "2" AndAlso Not BaseListR.지원실.검사실_검사완료전송X Then

            ' An empty time means no matching jd row was found. The update below is then not
            ' narrowed by jd_time.
            Dim sTime As String = Get_jdTime(gKey)

            Select Case Trim(rtn)
                Case "1", "2"
                    sSql = " UPDATE jd SET "
                    sSql &= " jd_check = '0', "
                    sSql &= " jd_boryu = '0', "
                    sSql &= " jd_etc7 = '1', "
                    ' Result "1" stores the text for partly complete, and "2" stores the text for
                    ' complete.
                    sSql &= " jd_sayu = '" & IIf(Trim(rtn) = "1", "검사일부완료", "검사완료") & " ' "
                    sSql &= " WHERE jd_saup = '" & gKey.Saup & "' "
                    sSql &= " AND jd_chart = '" & gKey.Chart & "' "
                    sSql &= " AND jd_jinchal = '" & gKey.Jinchal & "' "
                    sSql &= " AND jd_ymd = '" & gKey.Ymd & "' "
                    sSql &= " AND jd_yuhyung = '" & gKey.Yuhyung & "' "
                    sSql &= " AND jd_check <> '4' "
                    If Trim(sTime) <> String.Empty Then
                        sSql &= " AND jd_time = '" & sTime & "' "
                    End If

                    My_EXECUTE(myCon, sSql, WSREC.DBDir)
            End Select
        End If

        ' The end message is sent only for Weibgu "1" with result "1" or "2".
        If Trim(gKey.Weibgu) = "1" AndAlso (Trim(rtn) = "1" Or Trim(rtn) = "2") Then
            modEMRLab.EndMessageSending(gKey, rtn, "")
        End If

        Return True

    End Function


    ''' <summary>
    ''' Nothing gives an empty string. Otherwise backslashes and single quotes are doubled, so a\b'c
    ''' becomes a\\b''c.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return String.Empty
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function


    ''' <summary>
    ''' Reports a change only when a previous value exists. Previous "5.1" with new "5.3" gives
    ''' True, while previous "" with new "5.3" gives False.
    ''' </summary>
    Private Function Get_laValueChange(prevValues As String, Values As String) As Boolean

        If prevValues = String.Empty Then
            Get_laValueChange = False
        ElseIf prevValues <> Values Then
            Get_laValueChange = True
        Else
            Get_laValueChange = False
        End If

    End Function


    ''' <summary>
    ''' Returns jd_time from the first row returned, or an empty string when no row matches the same
    ''' filter that the jd update uses.
    ''' </summary>
    Private Function Get_jdTime(gKey As modEMRLab.GdKey) As String

        Dim sSql As String = String.Empty

        Dim DB As DataTable

        Dim returnValue As String = String.Empty


        sSql = " SELECT jd_time FROM jd "
        sSql &= " WHERE jd_saup = '" & gKey.Saup & "' "
        sSql &= " AND jd_chart = '" & gKey.Chart & "' "
        sSql &= " AND jd_jinchal = '" & gKey.Jinchal & "' "
        sSql &= " AND jd_ymd = '" & gKey.Ymd & "' "
        sSql &= " AND jd_yuhyung = '" & gKey.Yuhyung & "' "
        sSql &= " AND jd_check <> '4' "

        DB = My_SELECT(myCon, sSql, WSREC.DBDir)

        If DB.Rows.Count > 0 Then
            returnValue = DB.Rows(0)("jd_time")
        End If

        DB.Dispose()
        DB = Nothing

        Get_jdTime = returnValue

    End Function


    ''' <summary>
    ''' Adds one tab per labbase row with lb_index 'A', in code order. Unlike LabMenuSetting, it
    ''' neither filters on lb_enable nor skips blank codes. A query error is logged and no tabs are
    ''' added.
    ''' </summary>
    Private Sub LabTabSetting()

        Dim sSql As String = String.Empty

        Dim DB As DataTable = Nothing

        Try
            sSql = " SELECT lb_code, lb_myung FROM labbase "
            sSql &= " WHERE lb_index = 'A' "
            sSql &= " ORDER BY lb_code ASC "

            DB = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            Exit Sub
        End Try

        If DB.Rows.Count = 0 Then
            DB = Nothing
            Exit Sub
        End If

        With sTabLab

            Dim iDim As Integer = DB.Rows.Count + 1

            For Each dRow As DataRow In DB.Rows

                Dim sTabItem As New DevComponents.DotNetBar.SuperTabItem

                sTabItem.Text = Trim(dRow.Item("lb_myung") & String.Empty)
                ' The tag is "t" followed by the code, so code "01" gives "t01".
                sTabItem.Tag = "t" & Trim(dRow.Item("lb_code") & String.Empty)
                sTabItem.Symbol = "59525"
                sTabItem.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
                sTabItem.SymbolSize = 8

                .Tabs.Add(sTabItem)

            Next

        End With

        DB = Nothing

    End Sub

    ''' <summary>
    ''' Prompts for a time and writes it through oneTimeExchange. Mode 2 starts the prompt at the
    ''' current time, and every other mode starts at the active cell's value.
    ''' </summary>
    Private Sub LabTimeExchange(Col As Integer, Optional ByVal changeIndex As Integer = 0) '0 : 현재열, 1 : 전체열, 2 : 검사실전체
        Dim Row As Integer
        Dim sVal As String
        Dim sMsg As String

        Select Case changeIndex
            Case 2
                sVal = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")
            Case Else
                With sprResult.ActiveSheet
                    Row = .ActiveRowIndex
                    sVal = .Cells(Row, Col).Value
                End With
        End Select

        ' Column 28 holds the start time loaded by InspSubDisp. Any other column gets the end-time
        ' prompt.
        If Col = 28 Then
            sMsg = "검사시작시간을 입력하세요.!!" + ControlChars.CrLf + ControlChars.CrLf + "  입력형식 : YYYY-MM-DD HH:NN:SS"
        Else
            sMsg = "검사종료시간을 입력하세요.!!" + ControlChars.CrLf + ControlChars.CrLf + "  입력형식 : YYYY-MM-DD HH:NN:SS"
        End If

        ' Repeats until IsDate accepts the input. Blank input or Cancel leaves the method with
        ' nothing changed.
        Do While True
            sVal = InputBox(sMsg, "검사시간변경", sVal)
            If Trim(sVal) = String.Empty Then Exit Sub
            If IsDate(sVal) Then Exit Do
            Msg("입력형식이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "")
        Loop

        Select Case changeIndex
            Case 1 '전체열
                With sprResult.ActiveSheet
                    ' Only selected cells of the column, from row 0 to the last row with data, are
                    ' changed.
                    For Row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        If .IsSelected(Row, Col) Then
                            oneTimeExchange(Row, Col, sVal)
                        End If
                    Next
                End With
            Case 2 '화면전체
                For Row = 0 To sprResult.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    oneTimeExchange(Row, Col, sVal)
                Next
            Case Else '현재행
                oneTimeExchange(Row, Col, sVal)
        End Select

    End Sub

    ''' <summary>
    ''' Colours the result in column 7 and stores the flag in column 31. "1" uses GetLabResultColor
    ''' for oSign, and other values give black text and a stored "0".
    ''' </summary>
    Private Sub SetAbNormal(row As Integer, abNormal As String, oSign As String)

        With sprResult.ActiveSheet

            If abNormal = "1" Then
                .Cells(row, 7).ForeColor = modEMRLab.GetLabResultColor(oSign)
            Else
                .Cells(row, 7).ForeColor = Color.Black
            End If

            If Trim(abNormal) = "1" Then
                .Cells(row, 31).Value = "1"
            Else
                .Cells(row, 31).Value = "0"
            End If

        End With

    End Sub
End Class
