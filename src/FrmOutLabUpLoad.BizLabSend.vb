' Builds outside-lab orders from the checked rows of the sprOutLab sheet and sends them, and also
' fills that sheet from stored order data. bizLabSend groups checked rows with consecutive
' matching keys into bizListRecord entries, each holding bizCodeListRecord lines. It then passes
' each group to bizLabSendOne, which builds a request, sends it and calls SendUpdate only after
' the send succeeds. LabListLoad works the other way: it reads ChModel rows, filters them and
' writes sheet rows through SetSpread. The database helpers share myCon and WSREC.DBDir, and their
' string values go through EscapeSqlText before entering SQL.
Imports miteNo.modOutLab
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspControls.ControlUtils
Imports cspModComSpread.modComSpread
Imports cspModComRecord.modLarecords

Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False when no checked row had a mapped code, so nothing is sent. Otherwise it
    ''' returns True if at least one group was sent successfully.
    ''' </summary>
    Private Function bizLabSend(sutakKiho As String, sYoyangkiho As String, sutakMyung As String,
                                Ymd As String, Saup As String) As Boolean
        Dim BizRec() As bizListRecord
        Dim bllRec As New bizLabListRecord
        Dim bclRec As New bizCodeListRecord
        Dim saveKey As String
        Dim sKey As String = ""
        Dim sHosNo As String
        Dim nOrder As Integer
        Dim nCnt2 As Integer
        Dim sCode As String
        Dim sSCode As String
        Dim sOcsName As String
        Dim subMyung As String
        Dim BzCode As String
        Dim sBzCode As String = ""
        Dim chk As Boolean
        Dim nIdx As Integer
        Dim gdAuto As Double
        Dim Chauto As Double
        Dim laAuto As Double
        Dim nCnt As Integer

        Dim SameQNO As String = ""
        Dim SameKey As String = ""

        ' Slot 0 is left empty, so groups live at indexes 1 and up, matching the 1-based send loop
        ' at the end.
        BizRec = Nothing
        ReDim Preserve BizRec(0)

        nOrder = 0
        chk = False

        ' The same setup value is read in bizmentMappingShow for yoyangKiho, and it is stamped on
        ' every record as hosNum.
        sHosNo = ServerSetupRead(Saup, "001")

        With sprOutLab.ActiveSheet

            For nCnt = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' A row qualifies when the S column has no cell type of its own or when column 2
                ' uses a check-box cell type.
                If .Cells(nCnt, .Columns("S").Index).CellType Is Nothing OrElse .Cells(nCnt, 2).CellType.ToString() = "CheckBoxCellType" Then
                    ' The empty Then branch skips every row whose S value is not True, so only
                    ' checked rows are built into records.
                    If .Cells(nCnt, .Columns("S").Index).Value <> True Then
                    Else
                        ' bllRec is reused for every row and is cleared first, so no field from
                        ' the previous row leaks into this one.
                        Call bllRecordClear(bllRec)

                        bllRec.ChartId = sYoyangkiho
                        bllRec.hosNum = sHosNo
                        bllRec.emrCode = "ECL01400"
                        bllRec.ChartNumber = Trim(.GetText(nCnt, .Columns("차트번호").Index))
                        bllRec.pName = Trim(.GetText(nCnt, .Columns("수진자명").Index))
                        bllRec.Sex = Trim(.GetText(nCnt, .Columns("성").Index))
                        bllRec.Age = Val(.GetText(nCnt, .Columns("나이").Index))
                        ' Hyphens are removed and only the first 7 characters are kept; for
                        ' example, "123456-7890123" becomes "1234567".
                        bllRec.PatientId = Strings.Left(Replace(Trim(.GetText(nCnt, .Columns("주민번호").Index)), "-", ""), 7)

                        sCode = Trim(.GetText(nCnt, .Columns("검사코드").Index))
                        sOcsName = Trim(.GetText(nCnt, .Columns("검사명칭").Index))
                        sSCode = Trim(.GetText(nCnt, .Columns("서브코드").Index))
                        ' A sub code equal to the main code, ignoring case, is treated as no sub
                        ' code. bizCodeSeek then gets an empty sub code, and socsCode falls back
                        ' to sCode.
                        If UCase(sCode) = UCase(sSCode) Then
                            sSCode = ""
                        End If

                        ' A non-blank sub name replaces the test name sent as ocsName.
                        subMyung = Trim(.GetText(nCnt, .Columns("서브명칭").Index))
                        If Trim(subMyung) <> "" Then
                            sOcsName = subMyung
                        End If

                        ' Hyphens are stripped, so a "YYYY-MM-DD" cell becomes "YYYYMMDD".
                        ' WardNumber holds the treatment date taken from the sheet.
                        bllRec.jubsuDate = Replace(.GetText(nCnt, .Columns("접수일자").Index), "-", "")
                        bllRec.WardNumber = Replace(.GetText(nCnt, .Columns("진료일자").Index), "-", "")

                        Chauto = 0
                        ' The Auto, gdAuto and laAuto cells fall back to 0 when their text is not
                        ' numeric, so blank cells never raise a conversion error.
                        If IsNumeric(.GetText(nCnt, .Columns("Auto").Index)) Then
                            Chauto = CDbl(.GetText(nCnt, .Columns("Auto").Index))
                        End If

                        gdAuto = 0
                        If IsNumeric(.GetText(nCnt, .Columns("gdAuto").Index)) Then
                            gdAuto = CDbl(.GetText(nCnt, .Columns("gdAuto").Index))
                        End If

                        ' The sheet value "2" maps to "1"; any other value, including blank, maps
                        ' to "2".
                        bllRec.AdmissionOrOutpatient = "2"
                        If Trim(.GetText(nCnt, .Columns("외/입").Index)) = "2" Then
                            bllRec.AdmissionOrOutpatient = "1"
                        End If

                        laAuto = 0
                        If IsNumeric(.GetText(nCnt, .Columns("laAuto").Index)) Then
                            laAuto = CDbl(.GetText(nCnt, .Columns("laAuto").Index))
                        End If

                        bllRec.OrderNumber = OutLabMaxSeqSeek(bllRec.WardNumber)

                        ' Consecutive rows with the same chart and ward key share one order
                        ' number. For keys A, A, B, A, the first two rows share a number, while B
                        ' and the last A each get a fresh one from OutLabMaxSeqSeek.
                        If SameKey = "" Or SameKey <> bllRec.ChartNumber & bllRec.WardNumber Then
                            bllRec.OrderNumber = OutLabMaxSeqSeek(bllRec.WardNumber)
                            SameQNO = bllRec.OrderNumber
                            SameKey = bllRec.ChartNumber & bllRec.WardNumber
                        Else
                            bllRec.OrderNumber = SameQNO
                        End If

                        ' sBzCode is declared once outside the loop and passed here. Its value
                        ' after this call is stored as sbzCode on the line built below.
                        BzCode = bizCodeSeek(sHosNo, sCode, sSCode, sBzCode)
                        ' An unmapped code shows a message with the 1-based row number and skips
                        ' the row. chk is left unchanged, and the loop goes on to the next row.
                        If Trim(BzCode) = "" Then
                            Msg((nCnt + 1) & "줄의 코드(" & sCode & ")는 맵핑완료 되지 않았습니다.!!" & vbCrLf & vbCrLf &
                                "맵핑후 전송하세요.!!!", MessageBoxButtons.OK, 1, "")
                        Else
                            ' A new group starts only when this key differs from the previous
                            ' mapped row's key. Matching rows therefore join one group only when
                            ' they are consecutive.
                            saveKey = Trim(bllRec.ChartNumber) & bllRec.WardNumber & bllRec.OrderNumber

                            If Trim(sKey) <> Trim(saveKey) Then
                                nOrder = nOrder + 1
                                ' The group array grows by one with its contents kept. nCnt2 is
                                ' reset so this group's code lines also start at index 1.
                                ReDim Preserve BizRec(nOrder)
                                Call bzlRecordClear(BizRec(nOrder))
                                BizRec(nOrder).bllR = bllRec
                                sKey = saveKey
                                nCnt2 = 0
                            End If

                            Call bclRecordClear(bclRec)
                            ' Identity fields come from the group header rather than from bllRec,
                            ' so every line in a group carries the first row's chart, ward and
                            ' order values.
                            bclRec.ChartId = BizRec(nOrder).bllR.ChartId
                            bclRec.hosNum = BizRec(nOrder).bllR.hosNum
                            bclRec.ChartNumber = BizRec(nOrder).bllR.ChartNumber
                            bclRec.WardNumber = BizRec(nOrder).bllR.WardNumber
                            bclRec.OrderNumber = BizRec(nOrder).bllR.OrderNumber
                            bclRec.ocsCode = sCode
                            bclRec.socsCode = If(sSCode = "", sCode, sSCode)
                            bclRec.ocsName = sOcsName
                            bclRec.bzCode = BzCode
                            bclRec.sbzCode = sBzCode
                            ' The ward number is concatenated with laAuto as text; for example,
                            ' ward "W" and laAuto 15 give "W15".
                            bclRec.sCodeSeq = bclRec.WardNumber & laAuto
                            bclRec.gdAuto = gdAuto
                            bclRec.chAuto = Chauto
                            bclRec.laAuto = laAuto

                            nCnt2 = nCnt2 + 1
                            ' Each line array grows by one per mapped row, leaving index 0 unused
                            ' as with the group array.
                            ReDim Preserve BizRec(nOrder).bclR(nCnt2)
                            BizRec(nOrder).bclR(nCnt2) = bclRec

                            chk = True
                        End If
                    End If
                End If
            Next

        End With

        If chk = False Then Return False

        chk = False
        ' Because slot 0 is unused, UBound equals the number of groups built.
        nOrder = UBound(BizRec, 1)
        For nIdx = 1 To nOrder
            ' Each group is sent on its own, so a failed group does not stop the rest. The result
            ' is True if any group succeeded.
            If bizLabSendOne(BizRec(nIdx)) = True Then
                chk = True
            End If
        Next

        Return chk
    End Function


    ''' <summary>
    ''' Returns False without sending when the built request is blank. When HRequestServerSendParse
    ''' fails, SendUpdate is skipped, so that group is left unmarked.
    ''' </summary>
    Private Function bizLabSendOne(bizListR As bizListRecord) As Boolean
        Dim sResult As String


        sResult = bizLabRecordMaking(bizListR)
        If Trim(sResult) = "" Then Return False

        If HRequestServerSendParse(sResult) = False Then
            Return False
        End If

        Call SendUpdate(bizListR)

        Return True
    End Function

    Private Sub bizmentMappingShow()

        Dim frm As New FrmOutLabMapping

        Dim sSutakKiho As String
        Dim sSutakMyung As String
        Dim sSaupNo As String
        Dim sYoyangKiho As String
        Dim vSentence As String = ""

        ' The combo text holds an 8-character code followed by the name, which starts at character
        ' 9.
        sSutakKiho = Trim(Strings.Left(cmbSutakKiho.Text, 8))
        If Trim(sSutakKiho) = "" Then
            Msg("위탁검사의뢰기관을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Sub
        End If

        sSutakMyung = Mid(cmbSutakKiho.Text, 9)

        ' The parentheses pass a copy of sSutakKiho, so the callee cannot change the local value.
        ' vSentence is then checked for the registered number.
        If SutakKihoSeek((sSutakKiho), vSentence, "", "", "", "", "", "", "0") = False Then
            Msg(sSutakKiho & "-" & sSutakMyung & "은 등록되어있지 않습니다.!!" + vbCrLf +
                "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Sub
        End If

        ' A registered institution with a blank vSentence is rejected separately from one that is
        ' not registered at all.
        If Trim(vSentence) = "" Then
            Msg(sSutakKiho & "-" & sSutakMyung & "은(는) 의뢰기관기호가 등록되어있지 않습니다.!!" + vbCrLf +
                "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Sub
        End If

        ' The business number is the first two characters of the combo text. Val gives 0 for blank
        ' or non-numeric text, so those are rejected.
        sSaupNo = Strings.Left(cmbSaup.Text, 2)
        If Val(sSaupNo) < 1 Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sYoyangKiho = ServerSetupRead(sSaupNo, "001")

        ' When FormActing reports true for the mapping form's name, the freshly created instance
        ' is disposed and nothing else is opened.
        If FormActing("FrmOutLabMapping") = True Then frm.Dispose() : Exit Sub
        frm.Saup = sSaupNo
        frm.sutakKiho = sSutakKiho
        frm.sutakMyung = sSutakMyung
        frm.yoyangKiho = sYoyangKiho
        ' The form gets two different values: yoyangKiho comes from the server setup, and
        ' sYoyangkiho comes from the institution record.
        frm.sYoyangkiho = vSentence
        With frm
            ' All properties are set before firstSetting runs and before the form is shown.
            .firstSetting()
            .Show()
        End With

    End Sub

    Private Sub BlockSendCheck(nChecked As Boolean)
        Dim nCol As Integer
        Dim mRow As Integer
        Dim nRow As Integer
        Dim brange As FarPoint.Win.Spread.Model.CellRange
        ' Nothing happens unless IsBlockedSpread confirms that sprOutLab has a block selection.
        If IsBlockedSpread(sprOutLab, 0) = False Then Exit Sub

        With sprOutLab.ActiveSheet
            mRow = .ActiveRowIndex
            nCol = .ActiveColumnIndex
            brange = .GetSelection(Nothing)

            ' Applies the check state to each row of the selection, counting from its top row.
            For nRow = brange.Row To brange.Row + brange.RowCount - 1
                ' oneSendCheck is called for a row only when column 2 is a check-box column.
                If .Columns(2).CellType.ToString() = "CheckBoxCellType" Then
                    Call oneSendCheck(nRow, nChecked)
                End If
            Next

            ' The selection is cleared after the states are applied.
            Call .ClearSelection()
        End With
    End Sub

    ''' <summary>
    ''' Enables or disables the search, upload, print and setup buttons together as one set.
    ''' </summary>
    Private Sub buttonEnabled(nEnabled As Boolean)

        cmdSearch.Enabled = nEnabled
        cmdUpload.Enabled = nEnabled
        cmdPrint.Enabled = nEnabled
        cmdSetup.Enabled = nEnabled

    End Sub

    ''' <summary>
    ''' Returns the eq_computer value of the first matching row. It returns "" when no row matches
    ''' or the query throws, and the query error is logged through ErrLog2.
    ''' </summary>
    Private Function eqComputerSeek(equipNO As Integer) As String
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT eq_computer FROM equipment "
            SQL += " WHERE eq_no = " & equipNO & " "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Return ""
        End Try

        If dt.Rows.Count = 0 Then
            Return ""
        End If

        ' Appending "" turns a DBNull value into an empty string before Trim.
        Return Trim(dt.Rows(0).Item("eq_computer") & "")

    End Function


    ''' <summary>
    ''' Returns ev_link for the equipment, code and sub code. It returns 0 both when no row exists
    ''' and when the query fails.
    ''' </summary>
    Private Function eqValueSeek(equipNO As Integer, Code As String, subCode As String) As Integer
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT ev_link FROM eqvalue "
            SQL += " WHERE ev_equipno = " & equipNO & " "
            SQL += " AND ev_code= '" & EscapeSqlText(Code) & "' "
            SQL += " AND ev_subcode = '" & EscapeSqlText(subCode) & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Return 0
        End Try

        If dt.Rows.Count = 0 Then
            Return 0
        End If

        Return dt.Rows(0).Item("ev_link")

    End Function


    ''' <summary>
    ''' Looks up the active gd03 row that matches gKey's auto number, chart, date, gubun and
    ''' sebugubun, where gd_dc is not "1". It fills gKey's patient fields in place and returns True
    ''' only when such a row exists.
    ''' </summary>
    Private Function GdKeyRead(ByRef gKey As modEMRLab.GdKey) As Boolean

        Dim sSql As String = ""
        Dim dt As DataTable = Nothing

        Try
            sSql = " SELECT * FROM gd03 "
            sSql += " WHERE gd_auto = " & gKey.gdAuto & " "
            sSql += " AND gd_chart = '" & EscapeSqlText(gKey.Chart) & "' "
            sSql += " AND gd_ymd = '" & EscapeSqlText(gKey.Ymd) & "' "
            sSql += " AND gd_gubun = '" & EscapeSqlText(gKey.Gubun) & "' "
            sSql += " AND gd_sebugubun = '" & EscapeSqlText(gKey.SebuGubun) & "' "
            sSql += " AND gd_dc <> '1' "
            dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            Return False
        End If

        GdKeyRead = True

        gKey.Suname = Trim(dt.Rows(0).Item("gd_suname") & "")
        gKey.Sex = Trim(dt.Rows(0).Item("gd_sex") & "")
        gKey.Nai = Trim(dt.Rows(0).Item("gd_nai") & "")
        ' The resident number comes from wjJuminSeek by chart number rather than from gd03.
        gKey.Jumin = wjJuminSeek(gKey.Chart, "")
        gKey.Byungsil = Trim(dt.Rows(0).Item("gd_bscode") & "")
        gKey.ErChk = Trim(dt.Rows(0).Item("gd_erchk") & "")
        gKey.Chamgo = Trim(dt.Rows(0).Item("gd_chamgo") & "")
        gKey.JupYmd = Trim(dt.Rows(0).Item("gd_jupymd") & "")

    End Function

    ''' <summary>
    ''' Returns False only when no ChModel rows come back. Otherwise it returns True, even when
    ''' every record is filtered out before reaching the sheet.
    ''' </summary>
    Private Function LabListLoad(sutakKiho As String, Fymd As String, Lymd As String,
        chTbl As String, JyTbl As String, Ending As String, sYoyangkiho As String,
        Optional laTbl As String = "", Optional uIndex As String = "", Optional uMethod As String = "") As Boolean

        Dim yscode As String = ""
        Dim barNO As String = ""
        Dim xkey As String = ""
        Dim ysName As String
        Dim chRec As ChModel
        Dim gMyRow As Integer
        Dim gKey As modEMRLab.GdKey
        Dim chkYmd As String
        Dim LaRec As List(Of LaModel)


        Dim chDA As New ChRepository(chTbl)
        Dim chList As List(Of ChModel) = chDA.GetModelsOutlabUpload(Fymd, Lymd, Ending, sYoyangkiho)

        If chList.Count = 0 Then
            Return False
        End If

        ' Layout is suspended for the bulk writes and resumed after the loop.
        sprOutLab.SuspendLayout()
        gMyRow = sprOutLab.ActiveSheet.RowCount - 1

        For Each chRec In chList

            gKey = New modEMRLab.GdKey
            gKey.gdAuto = chRec.gdauto
            gKey.Saup = chRec.saup
            gKey.Weibgu = chRec.weibgu
            gKey.Chart = chRec.chart
            gKey.Yuhyung = chRec.yuhyung
            gKey.Jinchal = chRec.jinchal
            gKey.Ymd = chRec.ymd
            gKey.Gubun = chRec.gubun
            gKey.SebuGubun = chRec.sebugubun


            ' With the draw-blood filter checked, records that fail LaRepository.DrawBlood are
            ' skipped.
            If Me.chkSearchDrawBlood.Checked = True Then
                If LaRepository.DrawBlood(gKey.Chart, gKey.Ymd, gKey.gdAuto, chRec.auto) = False Then
                    GoTo nextChRec
                End If
            End If

            ' chamgo takes priority over yongbup as the date passed to LaCodeSave.
            If chRec.chamgo <> "" Then
                chkYmd = chRec.chamgo
            Else
                chkYmd = chRec.yongbup
            End If

            ' ##############################################################
            '#
            '#    sutakKiho
            '#
            '################################################################

            If OutLabSutakCheck(chRec.jrauto, chRec.jyauto, gKey, sutakKiho, JyTbl) = True And GdKeyRead(gKey) = True Then

                ' Only these two sYoyangkiho values require a barcode number; a failed BarNOSeek
                ' skips the record. For other values, BarNOSeek is not called.
                Select Case sYoyangkiho
                    Case "41303059"
                        If BarNOSeek(gKey, chRec.auto, laTbl, barNO) = False Then GoTo nextChRec
                    Case "36335347"
                        If BarNOSeek(gKey, chRec.auto, laTbl, barNO) = False Then GoTo nextChRec
                End Select

                ysName = Nothing
                Call GsSeek(chRec.yscode, ysName, "")

                ' LaCodeSave runs before the LaData read, so the read below sees the rows just
                ' saved.
                Call LaCodeSave(gKey, chRec.auto, gKey.gdAuto, chRec.jyauto, chRec.dup1, chRec.yscode,
                        ysName, laTbl, chRec.sutakchk, chkYmd, chRec.username)

                ' la_key is matched by position: characters 6 to 13 must equal the chart and
                ' characters 21 to 28 must equal the date. The row must also link to this record
                ' through la_chauto and not be discontinued.
                LaRec = cspModCommon.LaData.GetList(laTbl, "la_auto, la_subcode, la_submyung, la_sampletype, la_etc4, la_acdate", $"AND mid(la_key, 6, 8) = '{EscapeSqlText(chRec.chart)}' AND mid(la_key,21,8) = '{EscapeSqlText(chRec.ymd)}' AND la_chauto = {chRec.auto} AND la_dc <> '1' ")

                ' With uMethod "2", each la row gets its own sheet row. With an SCL code and the
                ' blood box checked, only la rows whose etc4 is "1" are kept.
                If uMethod = "2" AndAlso LaRec.Count > 0 Then
                    For Each row In LaRec
                        If YKihoUtils.IsSCL(sYoyangkiho) AndAlso Me.chkIsBlood.Checked AndAlso row.etc4 <> "1" Then
                            Continue For
                        End If

                        Call SetSpread(gMyRow, barNO, yscode, xkey, chRec, gKey, sYoyangkiho, JyTbl, laTbl, sutakKiho, row.auto, row.subcode, row.submyung, row.sampletype, If(row.etc4 = "1", row.acdate, ""))
                    Next

                Else

                    ' Otherwise one sheet row is written from chRec, and the blood flag, sample
                    ' type and blood date are taken from the first la row.
                    Dim isBlood As Boolean = (LaRec?.get(0).etc4 = "1")

                    ' The single row is skipped only when the code is SCL, the blood box is
                    ' checked and the first la row is not marked as blood.
                    If YKihoUtils.IsSCL(sYoyangkiho) = False OrElse Me.chkIsBlood.Checked = False OrElse isBlood Then
                        Dim bloodYmd As String = If(isBlood, LaRec?.get(0).acdate, "")
                        Call SetSpread(gMyRow, barNO, yscode, xkey, chRec, gKey, sYoyangkiho, JyTbl, laTbl, sutakKiho, 0, chRec.subcode, chRec.submyung, LaRec?.get(0).sampletype, bloodYmd)
                    End If

                End If

            End If

nextChRec:

        Next
        sprOutLab.ResumeLayout()

        Return True

    End Function

    ''' <summary>
    ''' Nothing becomes "". Other values go through MySqlHelper.EscapeString so quotes and similar
    ''' characters can sit inside the single-quoted SQL literals built above.
    ''' </summary>
    Private Shared Function EscapeSqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function


End Class
