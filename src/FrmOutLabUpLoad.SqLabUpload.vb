' Part of the outside-lab upload form that sends checked lab orders to an external lab.
' SetSpreadHeaderSCL shapes the sprSCL grid's columns to suit the lab code. SProUpLoad and
' sqLabUpload both read the sprOutLab grid and stop at once when it holds no data. SProUpLoad
' records each send item and numbers it. sqLabUpload posts each checked row with a sequence number
' per order group. subCodeInsert expands one test code into its sub-code rows in a lab table.
' sutakSetting checks the requesting institution typed in cmbSutakKiho, whose first 8 characters
' are the code, and switches the matching controls and columns on or off.
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports MySql.Data.MySqlClient

Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOutLabUpload

    ''' <summary>
    ''' Handed to ChromiumWebBrowserGallevel.InitWebBrowser at the end of sutakSetting, each time an
    ''' institution is set.
    ''' </summary>
    Private cWeb As CefSharp.WinForms.ChromiumWebBrowser

#Region "IOutLabUpload 구현해야함."
    ''' <summary>
    ''' Sets the column count and extra header titles for the given lab code, then copies every
    ''' header title into the single data row.
    ''' </summary>
    Private Sub SetSpreadHeaderSCL(yoyangkiho As String, Optional juminAdd As String = "0") Implements IOutLabUpload.SetSpreadHeaderSCL
        With sprSCL.ActiveSheet
            Dim SetHeaderTitle = Sub(index As Integer, colName As String)
                                     .ColumnHeader.Cells(0, index).Value = colName
                                 End Sub
            ' Only row 0 is kept, because it is filled below with the header titles.
            .RowCount = 1
            Select Case Trim(yoyangkiho)
                Case "11366036", "41349890"
                    .ColumnCount = 11
                    SetHeaderTitle(9, "생년월일")
                    SetHeaderTitle(10, "채취일자")
                Case "12320871", "31379010", "41355709"
                    .ColumnCount = 10
                    SetHeaderTitle(9, "생년월일")
                Case "41303059", "36335347"
                    .ColumnCount = 9
                    ' This group adds no column, so column 4's existing header is retitled
                    ' instead.
                    .ColumnHeader.Cells(0, 4).Value = "주민번호"
                Case "11357541", "41341473", "34354301"
                    .ColumnCount = 11
                    SetHeaderTitle(9, "진료과")
                    SetHeaderTitle(10, "의사명")
                    ' With juminAdd "1" a twelfth column is added, so the sheet has 12 columns
                    ' rather than 11.
                    If Trim(juminAdd) = "1" Then        '주민번호 9자리 추가
                        .ColumnCount = 12
                        SetHeaderTitle(11, "주민번호")
                    End If
                Case Else
                    ' For a 씨젠 code the birthday option wins over juminAdd, and both give a 10th
                    ' column with different titles.
                    If YKihoUtils.Is씨젠(yoyangkiho) AndAlso BaseListData.검사실.OutlabSendBirthday Then
                        .ColumnCount = 10
                        SetHeaderTitle(9, "생년월일")
                    ElseIf YKihoUtils.Is씨젠(yoyangkiho) AndAlso juminAdd = "1" Then
                        .ColumnCount = 10
                        SetHeaderTitle(9, "주민번호")
                    ElseIf Trim(juminAdd) = "1" Then        '주민번호 9자리 추가
                        .ColumnCount = 10
                        SetHeaderTitle(9, "주민번호")
                    Else
                        .ColumnCount = 9
                    End If
            End Select
            ' Example: for "11366036" there are 11 columns, and row 0 ends with 생년월일 at index 9
            ' and 채취일자 at index 10.
            For i As Integer = 0 To .ColumnCount - 1
                Dim strTitle As String = Trim(CStr(.ColumnHeader.Cells(0, i).Value))
                .Cells(0, i).Value = Trim(strTitle)
            Next
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Returns False when the grid is empty or there is nothing to send, and otherwise True once
    ''' every item is written.
    ''' </summary>
    Private Function SProUpLoad(Optional YoyangKiho As String = "") As Boolean
        With sprOutLab.ActiveSheet
            Dim LastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If LastRow = -1 Then Return False
        End With
        Dim SendLabs As List(Of SendLab) = GetSendLabList(False, True)

        If SendLabs.Count = 0 Then Return False
        '-검사일자,요양기관기호,검사명 기준으로 검사번호 Sequence 관리
        '-SCL인 경우 Auto로 관리하지 않고 sequence로 관리
        '----------------------------------------------------------------

        For Each pSendLab As SendLab In SendLabs
            ' Any number already in BarNO is replaced by the next value from OutLabMaxSeqSeek for
            ' that item's Ymd.
            pSendLab.BarNO = OutLabMaxSeqSeek(pSendLab.Ymd)

            ' An existing row for this lab code gets its cancel value set back to 0 instead of
            ' being written a second time.
            If OutLabListRepository.DataExists(YoyangKiho, pSendLab) Then
                OutLabListRepository.UpdateCancelValueTo0(pSendLab)
            Else
                OutLabListRepository.Replace(pSendLab)
            End If

            ' The ch table is picked by the first six characters of Ymd, so a yyyyMMdd value maps
            ' to "ch" plus yyyyMM.
            Dim jName As String = "ch" & Strings.Left(pSendLab.Ymd, 6)
            ' Writes the new BarNO back to the ch row named by chAuto, then marks that row as
            ' saved.
            Call New ChRepository(jName).UpdateDurNumber(CLng(pSendLab.chAuto), pSendLab.BarNO)
            Call New ChRepository(jName).UpdateSaveChk(CLng(pSendLab.chAuto))
        Next

        Return True
    End Function

    ''' <summary>
    ''' Ymd and uURL are taken as parameters but not read here. Returns True only if at least one
    ''' row was checked.
    ''' </summary>
    Private Function sqLabUpload(ByVal Ymd As String, ByVal uURL As String, ByVal uSite As String, ByVal uID As String, ByVal uPassword As String) As Boolean
        Dim blnDataExist As Boolean = False

        With sprOutLab.ActiveSheet
            Dim lastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If lastRow = -1 Then Return False
        End With

        Dim sSeq As Long = 0
        Dim sSort As String = ""

        Dim vsp As SheetView

        vsp = sprOutLab.ActiveSheet

        For i As Integer = 0 To vsp.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            ' Only rows whose column 2 has no cell type or a checkbox type are looked at, and of
            ' those only rows not set to False.
            If vsp.Cells(i, 2).CellType Is Nothing OrElse vsp.Cells(i, 2).CellType.ToString() = "CheckBoxCellType" Then
                If Not vsp.Cells(i, 2).Value = False Then
                    blnDataExist = True
                    Dim uMstObject As New SendLab
                    With uMstObject
                        .Chart = Trim(vsp.GetText(i, vsp.Columns("차트번호").Index))
                        .Suname = Trim(vsp.GetText(i, vsp.Columns("수진자명").Index))
                        .Sex = Trim(vsp.GetText(i, vsp.Columns("성").Index))
                        .Nai = Val(vsp.GetText(i, vsp.Columns("나이").Index))
                        ' The resident number comes from the cell's Tag, not its shown text.
                        .Jumin = Trim(CStr(vsp.Cells(i, vsp.Columns("주민번호").Index).Tag))
                        .ByungSil = Replace(Trim(vsp.GetText(i, vsp.Columns("병실").Index)), "/", "")
                        .Kwamok = Trim(vsp.GetText(i, vsp.Columns("진료과목").Index))
                        .ysCode = Trim(vsp.GetText(i, vsp.Columns("검사코드").Index))
                        .LabMyung = Trim(vsp.GetText(i, vsp.Columns("검사명칭").Index))
                        .sampleType = ""
                        .SampleTypeName = ""
                        .JupYmd = Replace(Trim(vsp.GetText(i, vsp.Columns("접수일자").Index)), "-", "")
                        .Ymd = Trim(vsp.GetText(i, vsp.Columns("진료일자").Index))
                        .chAuto = 0
                        ' chAuto stays 0 when the Auto cell is not numeric; gdAuto is handled the
                        ' same way below.
                        If IsNumeric(vsp.GetText(i, vsp.Columns("Auto").Index)) Then .chAuto = CDbl(vsp.GetText(i, vsp.Columns("Auto").Index))
                        .BarNO = Trim(vsp.GetText(i, vsp.Columns("검사번호").Index))
                        .yoyangKiho = Trim(vsp.GetText(i, vsp.Columns("요양기호").Index))
                        .Doctor = Trim(vsp.GetText(i, vsp.Columns("의사명").Index))
                        Dim MstAuto As Double = 0
                        If IsNumeric(vsp.GetText(i, vsp.Columns("gdAuto").Index)) Then MstAuto = CDbl(vsp.GetText(i, vsp.Columns("gdAuto").Index))
                        ' The group key joins chart, Ymd, gdAuto and test code.
                        Dim KeSort As String = Trim(.Chart) & Trim(.Ymd) & MstAuto & Trim(.ysCode)
                        ' The count restarts only when the key differs from the previous checked
                        ' row. Keys A, A, B, A therefore get 1, 2, 1, 1.
                        If Not Trim(sSort) = Trim(KeSort) Then
                            sSort = Trim(KeSort)
                            sSeq = 0
                        End If
                        sSeq += 1
                        ' A new repository is made with uID and uPassword for each row, and the
                        ' row is sent with uSite and its sequence.
                        UploadMstRepository.Create(uID, uPassword).Insert(uMstObject, uSite, sSeq)
                    End With
                End If
            End If
        Next

        vsp = Nothing

        Return blnDataExist
    End Function


    ''' <summary>
    ''' Writes lab rows into laTbl for one test code. It writes one row per kgs sub-code entry, or a
    ''' single placeholder row when kgs has no entry.
    ''' </summary>
    Private Sub subCodeInsert(eKey As modEMRLab.GdKey, chAuto As Double, gdAuto As Double, jyAuto As Double, Dup1 As Long, ysCode As String, ysMyung As String, laTbl As String, Sutak As String, Chamgo As String, Optional User As String = "")
        Dim SQL As String = ""
        Dim cnRs As DataTable = Nothing

        ' Eight fields of eKey plus Dup1, joined by commas, form the la_key value stored on every
        ' row written here.
        Dim LaKey As String = Trim(eKey.Saup) & "," & Trim(eKey.Weibgu) & "," & Trim(eKey.Chart) & "," & Trim(eKey.Yuhyung) & "," & Trim(eKey.Jinchal) & "," & Trim(eKey.Ymd) & "," & Trim(eKey.Gubun) & "," & Trim(eKey.SebuGubun) & "," & Dup1
        Dim LaChk As String
        Dim LaSampleType As String
        Dim LaLabs As String
        Dim LaBarType As String
        Dim gsEtc2 As String

        Dim MaleLow As String, MaleHigh As String, FemaleLow As String, FemaleHigh As String, childLow As String, childHigh As String
        Dim gsJungsang As String

        Dim Equipno As Integer, Liveno As Integer
        Dim ComputerIP As String
        Dim MidCode As String
        Dim gsDc As String

        Dim Dup As Integer
        Dim SubCode As String, SubMyung As String, Danwi As String

        Dim vc As String = ""
        ' Escapes values for MySQL, treating Nothing as an empty string.
        Dim SqlText = Function(value As String) MySqlHelper.EscapeString(If(value, ""))

        Try
            SQL = " SELECT * FROM kgs "
            SQL = SQL & " WHERE gs_code = '" & SqlText(ysCode) & "' "
            SQL += " ORDER BY gs_dup ASC "
            ' Rows come back in gs_dup order, so sub-codes are written in that order.
            cnRs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ' On a failed query the SQL is logged and nothing is written.
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' When no kgs entry exists, one row is written using the test code as its own sub-code and
        ' ysMyung as its name. It gets la_dup 1, la_labs '미등록', and Chamgo is not stored.
        If cnRs.Rows.Count = 0 Then
            LaBarType = ""
            ' A Sutak value of "1" gives bar type "bar99"; any other value leaves it empty.
            If Trim(Sutak) = "1" Then LaBarType = "bar99"
            Try
                vc = " REPLACE INTO " & laTbl & " "
                vc += vbLf & " ( la_auto, la_gdauto, la_chauto, la_jyauto, la_key, la_dup, la_barno, la_yscode, la_subcode, la_submyung, la_chk, la_beginymd, la_finishymd, la_values, la_jungsang, "
                vc += vbLf & " la_chamgo, la_abnormal, la_danwi, la_equipno, la_equipcomputer, la_equiplink, la_midcode, la_sampletype, la_labs, la_linkno, la_bartype, la_username, la_etc1, la_etc2, "
                vc += vbLf & " la_etc3, la_etc4, la_etc5, la_dc, la_indate, la_acdate, la_opdate, la_acuser, la_opuser, la_acsign, la_opsign, la_accert, la_opcert, la_etc6, la_etc7, la_etc8, la_etc9, "
                vc += vbLf & " la_etc10 ) "
                vc += vbLf & " VALUES ( "
                ' la_auto is NULL so MySQL assigns it. REPLACE overwrites any row that clashes on
                ' a unique key instead of adding a second one.
                vc += vbLf & " NULL, " & gdAuto & ", " & chAuto & ", " & jyAuto & ", '" & SqlText(LaKey) & "', 1, 0, '" & SqlText(ysCode) & "', '" & SqlText(ysCode) & "', "
                vc += vbLf & " '" & SqlText(ysMyung) & "', '0', '" & SqlText(eKey.Ymd) & "', '', '', '', '', '0', '', 0, ' ', ' ', ' ', ' ', '미등록', "
                vc += vbLf & " '', '" & SqlText(LaBarType) & "', '" & SqlText(User) & "', '', '" & SqlText(Sutak) & "', '', '', '', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                vc += vbLf & " '', '', '', '', NULL, NULL, '', '', '', '', '', '', '' ) "
                My_EXECUTE(myCon, vc, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(vc, True)
                Exit Sub
            End Try
            cnRs = Nothing
            Exit Sub
        End If

        ' Each kgs row becomes one lab row that carries its own gs_dup, units, reference values,
        ' sample type and equipment data.
        For Each row As DataRow In cnRs.Rows
            Dup = CType(row("gs_dup"), Integer)
            SubCode = Trim(CStr(row("gs_subcode") & ""))
            SubMyung = Trim(CStr(row("gs_submyung") & ""))
            Danwi = Trim(CStr(row("gs_danwi") & ""))
            gsJungsang = GetStr(Trim(CStr(row("gs_jungsang") & "")), 0)
            MaleHigh = Trim(CStr(row("gs_malehigh") & ""))
            MaleLow = Trim(CStr(row("gs_malelow") & ""))
            FemaleHigh = Trim(CStr(row("gs_femalehigh") & ""))
            FemaleLow = Trim(CStr(row("gs_femalelow") & ""))
            childHigh = Trim(CStr(row("gs_childhigh") & ""))
            childLow = Trim(CStr(row("gs_childlow") & ""))
            LaSampleType = Trim(CStr(row("gs_sampletype") & ""))
            LaLabs = Trim(CStr(row("gs_labs") & ""))
            LaBarType = Trim(CStr(row("gs_bartype") & ""))
            LaChk = Trim(CStr(row("gs_statcode") & ""))
            gsEtc2 = Trim(CStr(row("gs_etc2") & ""))

            Equipno = CType(row("gs_equipno"), Integer)
            ' eqValueSeek's result is stored in la_equiplink.
            Liveno = eqValueSeek(Equipno, ysCode, SubCode)
            ComputerIP = ""
            ' The computer lookup runs only for equipment numbers above 0; otherwise
            ' la_equipcomputer is empty.
            If Equipno > 0 Then
                ComputerIP = eqComputerSeek(Equipno)
            End If
            MidCode = Trim(CStr(row("gs_midcode") & ""))

            ' The six range limits are joined with pipes, so male 13–17, female 12–16 and no child
            ' limits give "13|17|12|16||" in la_etc5.
            gsDc = MaleLow & "|" & MaleHigh & "|" & FemaleLow & "|" & FemaleHigh & "|" & childLow & "|" & childHigh

            Try
                vc = " REPLACE INTO " & laTbl & " "
                vc += vbLf & " ( la_auto, la_gdauto, la_chauto, la_jyauto, la_key, la_dup, la_barno, la_yscode, la_subcode, la_submyung, la_chk, la_beginymd, la_finishymd, la_values, la_jungsang, "
                vc += vbLf & " la_chamgo, la_abnormal, la_danwi, la_equipno, la_equipcomputer, la_equiplink, la_midcode, la_sampletype, la_labs, la_linkno, la_bartype, la_username, la_etc1, la_etc2, "
                vc += vbLf & " la_etc3, la_etc4, la_etc5, la_dc, la_indate, la_acdate, la_opdate, la_acuser, la_opuser, la_acsign, la_opsign, la_accert, la_opcert, la_etc6, la_etc7, la_etc8, la_etc9, "
                vc += vbLf & " la_etc10 ) "
                vc += vbLf & " VALUES ( "
                vc += vbLf & " NULL, " & gdAuto & ", " & chAuto & ", " & jyAuto & ", '" & SqlText(LaKey) & "', " & Dup & ", '0', '" & SqlText(ysCode) & "', '" & SqlText(SubCode) & "', "
                vc += vbLf & " '" & SqlText(SubMyung) & "', '0', '" & SqlText(eKey.Ymd) & "', '', '', '" & SqlText(gsJungsang) & "', '" & SqlText(Chamgo) & "', '0', '" & SqlText(Danwi) & "', " & Equipno & ", "
                vc += vbLf & " '" & SqlText(ComputerIP) & "', '" & Liveno & "', '" & SqlText(MidCode) & "', '" & SqlText(LaSampleType) & "', '" & SqlText(LaLabs) & "', '0', '" & SqlText(LaBarType) & "', "
                ' gs_statcode goes to la_etc1 and Sutak to la_etc2, while la_chk stays '0'.
                vc += vbLf & " '" & SqlText(User) & "', '" & SqlText(LaChk) & "', '" & SqlText(Sutak) & "', '', '', '" & SqlText(gsDc) & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                vc += vbLf & " '', '', '', '', NULL, NULL, '', '', '" & SqlText(gsEtc2) & "', '', '', '', '' ) "
                My_EXECUTE(myCon, vc, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(vc, True)
                ' A failed insert logs its SQL and ends the method, so rows written earlier in
                ' this loop stay in the table.
                Exit Sub
            End Try
        Next
        cnRs = Nothing
    End Sub

    ''' <summary>
    ''' Reads and checks the institution chosen in cmbSutakKiho, then shows or hides controls and
    ''' grid columns for that lab.
    ''' </summary>
    Private Sub sutakSetting()
        Dim hospcd As String
        Dim hospnm As String
        Dim vsp = sprOutLab.ActiveSheet
        Dim LaSaupGbn As String = ""
        Dim LaGbn As String = ""
        Dim strYoyangKiho = ""

        ' The first 8 characters are the institution code, and the name starts at character 9.
        hospcd = Trim(Strings.Left(cmbSutakKiho.Text, 8))
        If Trim(hospcd) = "" Then
            Msg("위탁검사의뢰기관을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Sub
        End If
        hospnm = Mid(cmbSutakKiho.Text, 9)

        ' SutakKihoSeek must find the institution and fill strYoyangKiho, LaGbn and LaSaupGbn.
        ' Each failed check shows a message, returns focus to the combo and leaves the UI
        ' unchanged.
        If Not SutakKihoSeek(hospcd, strYoyangKiho, , , , , LaGbn, LaSaupGbn) Then
            Msg(hospcd & "" & "-" & hospnm & "" & "은 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Sub
        End If
        If Trim(strYoyangKiho) = "" Then
            Msg(hospcd & "" & "-" & hospnm & "" & "은(는) 의뢰기관기호가 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Sub
        End If

        pnlOutlabSendBirth.Visible = YKihoUtils.Is씨젠(strYoyangKiho)
        '씨젠이면 채혈일자는 보이지않게
        vsp.Columns(vsp.Columns("채혈일자").Index).Visible = YKihoUtils.IsSCL(strYoyangKiho)
        ' The 채혈일자 column and chkIsBlood are shown only for SCL codes.
        chkIsBlood.Visible = YKihoUtils.IsSCL(strYoyangKiho)
        LaSaupGbn = Trim(LaSaupGbn)
        ' Business type "3" shows the business selector, the cmdBizment button and both sub-code
        ' columns.
        If LaSaupGbn = "3" Then
            lblSaup.Visible = True
            cmbSaup.Visible = True
            cmdBizment.Visible = True
            vsp.Columns(vsp.Columns("서브코드").Index).Visible = True
            vsp.Columns(vsp.Columns("서브명칭").Index).Visible = True
        Else
            lblSaup.Visible = False
            cmbSaup.Visible = False
            cmdBizment.Visible = False
            ' Outside type "3", the sub-code columns show only when LaGbn is "2".
            vsp.Columns(vsp.Columns("서브코드").Index).Visible = (LaGbn = "2") '--> 서브label의 상태로 따라 숨기냐, 보이기냐를 구분.
            vsp.Columns(vsp.Columns("서브명칭").Index).Visible = (LaGbn = "2")  '--> 서브label의 상태로 따라 숨기냐, 보이기냐를 구분.
        End If

        ' The browser is set up last with the combo's selected value from column 1, and only after
        ' all the checks above have passed.
        ChromiumWebBrowserGallevel.InitWebBrowser(cWeb, Me, CStr(csCombo.SelectedValue(cmbSutakKiho, 1)))
    End Sub

End Class
