' The form saves a pharmacy prescription and then resets or advances the screen, keeping its
' shared state in ListGdData (the loaded patient), myCon and WSREC settings. Save and NextSave
' disable the buttons, run Ch1Save or InAllPrint, then refresh the totals with InwonCount and the
' list with ListLoad. PhamInsert writes a pham header row numbered by PhamNumSearch and returns
' its key. PhamRecordSet turns one order line into a PhamRecord, which PhamsubInsert writes to a
' per-year phamsub table and PhamChartInsert merges into phamchart. Init resets grids, patient
' fields and print options, and both NextSave and the Cancel button call it before reloading the
' list.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports FarPoint.Win.Spread

Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Init selects these three combos from WSREC.YakukPrint_Weibgu, HyPrint_Weibgu and
    ''' DrugPrint_Weibgu through Val(...).ToString, so a non-numeric setting selects the value "0".
    ''' </summary>
    Friend WithEvents cmbDPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbPPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx

#Region "약국처방 저장(약국처방)"
    ''' <summary>
    ''' Buttons stay disabled from before Ch1Save until the list has been reloaded, so a second
    ''' click cannot start another save while this one runs.
    ''' </summary>
    Private Sub Save()

        ButtonEnabled(False)

        '약국처방저장
        Ch1Save(False, False, False, 0)

        ' Totals are recounted for DateInput's date after the save, so the four total boxes
        ' include the record just written.
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd01", DateInput.Value, "")
        ListLoad("", False)
        ButtonEnabled(True)

    End Sub
#End Region

#Region "다음환자 처방(약국처방)"
    Private Sub NextSave()
        ButtonEnabled(False)

        ' Only the first character of each setting is tested, case-insensitively, so "y,..." in
        ' any of the three selects the print path. An empty setting gives "" from Mid and does not
        ' match.
        If UCase(Mid(WSREC.YakukPrt, 1, 1)) = "Y" Or UCase(Mid(WSREC.Setup165, 1, 1)) = "Y" Or UCase(Mid(WSREC.Setup233, 1, 1)) = "Y" Then
            InAllPrint(True, False, False, False, False)
        Else
            '약국처방저장
            Ch1Save(True, False, False, 0)
        End If

        ' The row index of the patient in ListGdData(0) is remembered because ListLoad rebuilds
        ' the sheet. After the reload, whatever record sits at that index is loaded. If the chart
        ' is not found, CurRecord stays 0 and the first row is used. ListGdData must hold a record
        ' here.
        Dim CurRecord As Integer = 0
        With sprList.ActiveSheet
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If TypeOf .Cells(i, 0).Tag Is gdRecord Then
                    Dim chR As gdRecord

                    chR = CType(.Cells(i, 0).Tag, gdRecord)

                    If chR.Chart = ListGdData(0).Chart Then
                        CurRecord = i
                        Exit For
                    End If
                End If
            Next

            ' ListGdData is emptied before Init and ListLoad so that only the record picked below
            ' is loaded.
            ListGdData.Clear()
            '약국처방 Form Init
            Init()

            '처방리스트
            ListLoad("", False)

            If .RowCount > 0 Then
                ' The reloaded list can be shorter than before, so the saved index is checked
                ' against RowCount. DataLoad still runs when that row's tag is not a gdRecord.
                If CurRecord < .RowCount Then
                    If TypeOf .Cells(CurRecord, 0).Tag Is gdRecord Then
                        ListGdData.Add(CType(.Cells(CurRecord, 0).Tag, gdRecord))
                    End If

                    DataLoad("")

                End If
            End If

            InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd01", DateInput.Value, "")
        End With

        ButtonEnabled(True)

    End Sub
#End Region

#Region " 데이터변경 체크 "

    ''' <summary>
    ''' Returns True at the first order line whose Check differs from MyCheck. An empty list returns
    ''' False. AllCheck is passed through to GetListChR to choose which lines are compared.
    ''' </summary>
    Private Function DataChangeCheck(Optional ByVal AllCheck As Boolean = False) As Boolean
        '처방리스트
        Dim CP As List(Of chYakgukRecord) = GetListChR(sprOrder.Sheets(0), AllCheck, False)

        For Each chR As chYakgukRecord In CP
            If chR.Check <> chR.MyCheck Then
                Return True
            End If
        Next

        Return False

    End Function
#End Region


#Region "약국처방 저장(약국처방)"
    ''' <summary>
    ''' Creates the pham header row. pham_auto is sent as Null so the database assigns it,
    ''' pham_indate comes from the server's now() as yyyyMMddHHmmss, and both count columns start at
    ''' 0.
    ''' </summary>
    Private Function PhamInsert() As Double

        Dim InSql As String

        Dim Key As String = ""
        ' Key is filled by reference and stored in pham_jogun.
        YakgukKey(Key)


        ' All three dates are formatted as eight-digit yyyyMMdd strings, matching the text
        ' compared in PhamNumSearch.
        Dim JoQuery As String = Format(dtiJoje.Value, "yyyyMMdd")
        Dim PhamNum As String = PhamNumSearch()
        Dim inQuery1 As String = Format(DateInput.Value, "yyyyMMdd")
        Dim inQuery2 As String = Format(dtiEymd.Value, "yyyyMMdd")

        InSql = " INSERT INTO Pham (pham_auto, pham_jojeymd, pham_symd, pham_eymd, pham_num, pham_indate, pham_inuser, pham_jogun, pham_personcnt, pham_phamcnt ) " &
                " VALUES ( Null,  '" & JoQuery & "', '" & inQuery1 & "', '" & inQuery2 & "', '" & PhamNum & "', " &
                " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & SqlText(yUsrR.ID) & "', '" & SqlText(Key) & "', 0,0) "

        My_EXECUTE(myCon, InSql, WSREC.DBDir)

        ' The returned key is the pham_auto that the sub-table and chart rows are linked to. It is
        ' the key this connection has just inserted.
        Return clsMysql.getInsertID()

    End Function

    Private Sub YakgukKey(ByRef Key As String)
        Key = "추후 생성 예정"

    End Sub

    Private Function PhamNumSearch() As String
        Dim PhamNum As String
        Dim SelQuery1 As String

        Dim dtb As DataTable
        Dim JoQuery As String = Format(dtiJoje.Value, "yyyyMMdd")

        ' ifnull turns "no row for this dispense date" into 0. The first number of a date is then
        ' the date followed by 00001, and each later number is the current MAX plus one. For
        ' example, a MAX ending in 00007 gives the next number ending in 00008.
        SelQuery1 = " SELECT ifnull(MAX(pham_num),0) as phamnum FROM pham"
        SelQuery1 = SelQuery1 & " WHERE pham_jojeymd = '" & JoQuery & "' "

        dtb = My_SELECT(myCon, SelQuery1, WSREC.DBDir)
        If dtb.Rows.Count > 0 Then
            If dtb.Rows(0)(0) = 0 Then
                PhamNum = JoQuery & "00001"
            Else
                PhamNum = dtb.Rows(0)(0) + 1
            End If
        Else
            ' In this branch the date prefix comes from the first eight characters of the server
            ' time instead of dtiJoje.
            JoQuery = Mid(ServerTimeSeek, 1, 8)

            PhamNum = JoQuery & "00001"
        End If

        dtb = Nothing

        Return PhamNum

    End Function

    ''' <summary>
    ''' Returns the largest pham_auto across the whole table, with no date or user filter, or 0 when
    ''' the query yields no row.
    ''' </summary>
    Public Function PhamAutoSearch() As Double

        Dim dtb As DataTable

        Dim SelQuery As String = " SELECT MAX(pham_auto) FROM pham "

        dtb = My_SELECT(myCon, SelQuery, WSREC.DBDir)
        If dtb.Rows.Count = 0 Then
            PhamAutoSearch = 0
        Else
            PhamAutoSearch = dtb.Rows(0)(0)
        End If

        dtb = Nothing

    End Function

    ''' <summary>
    ''' Copies one order line into a new PhamRecord tied to header phAuto. The resident number is
    ''' looked up by chart, and KwaSeek fills the three department fields from the visit type and
    ''' date.
    ''' </summary>
    Private Function PhamRecordSet(chR As chYakgukRecord, phAuto As Integer, SkCode As String, Skmyung As String) As PhamRecord

        PhamRecordSet = New PhamRecord

        '구분(0처방, 1보류, 2동의서)
        PhamRecordSet.Gubun = "0"

        'FK_Auto
        PhamRecordSet.PhAuto = phAuto
        PhamRecordSet.gdAuto = chR.gdAuto
        PhamRecordSet.chAuto = chR.Auto

        PhamRecordSet.Saup = chR.Saup
        PhamRecordSet.Weibgu = chR.WriteGroup
        'chart
        PhamRecordSet.Chart = chR.Chart
        PhamRecordSet.Suname = chR.GdSuname
        PhamRecordSet.Yuhyung = chR.InsuranceType
        PhamRecordSet.Jinchal = chR.Jinchal
        PhamRecordSet.bsCode = chR.GdBsCode

        'jumin
        PhamRecordSet.Jumin = wjJuminSeek(chR.Chart, "")

        '성별, 나이
        PhamRecordSet.Sex = chR.PatientSex
        PhamRecordSet.Nai = chR.PatientAge
        PhamRecordSet.Post = chR.wjPost
        PhamRecordSet.Juso = chR.wjJuso
        PhamRecordSet.SkCode = SkCode
        PhamRecordSet.SkMyung = Skmyung
        KwaSeek(chR.Jinchal, chR.Date, PhamRecordSet.Kwamok, PhamRecordSet.JinMyung, PhamRecordSet.Kwamyung)
        PhamRecordSet.Hyang = chR.psyMedi
        PhamRecordSet.Ymd = chR.Date
        PhamRecordSet.ysCode = chR.ysCode

        ' A discounted line gets a "[DC]" prefix on a name cut by HLeft to 80. dcGubun is "2" when
        ' Joje is 1 and "1" otherwise.
        If chR.Discount = "1" Then
            PhamRecordSet.YsMyung = "[DC]" & HLeft(GetStr(chR.Myung, 0), 80, True)
            PhamRecordSet.Dc = "1"
            PhamRecordSet.dcGubun = IIf(chR.Joje = 1, "2", "1")
        Else
            PhamRecordSet.YsMyung = HLeft(GetStr(chR.Myung, 0), 80, True)
            PhamRecordSet.Dc = "0"
            PhamRecordSet.dcGubun = ""
        End If

        PhamRecordSet.Ilto = chR.Ilto
        PhamRecordSet.Haesu = chR.Haesu
        PhamRecordSet.Chongto = chR.Chongto
        PhamRecordSet.oIlto = chR.oIlto
        PhamRecordSet.oHaesu = chR.OriginalDoseCount
        PhamRecordSet.oChongto = chR.oChongto
        PhamRecordSet.Yongbup = chR.Chamgo
        PhamRecordSet.hCode = chR.HCode
        PhamRecordSet.Amp = chR.AmountFlag
        PhamRecordSet.Somo = chR.Somo
        PhamRecordSet.Geasan = chR.Geasan
        PhamRecordSet.tewon = chR.PatientTeCheck

        PhamRecordSet.Chk = chR.Check
        PhamRecordSet.chEtc7 = chR.Extra7


        ' Mid(...,5) drops exactly the four "[DC]" characters. dcGubun is "2" only on discounted
        ' lines, so the prefix is present. For example, "[DC]name" is stored as "name" unless
        ' chEtc7 is "2".
        If PhamRecordSet.chEtc7 <> "2" And PhamRecordSet.dcGubun = "2" Then
            PhamRecordSet.YsMyung = Mid(PhamRecordSet.YsMyung, 5)
        End If

        ' These rules run in order and each sees the result of the one before. For example,
        ' Discount "1", Joje 1, Chk "1" and chEtc7 "0" lose the prefix above and then have dcGubun
        ' cleared here.
        If PhamRecordSet.Dc = "1" And PhamRecordSet.Chk = "1" Then
            PhamRecordSet.dcGubun = ""
        End If

        ' chEtc7 "2" overrides the earlier rules by forcing Chk "1" and dcGubun "1", and the
        ' "[DC]" prefix is kept.
        If PhamRecordSet.chEtc7 = "2" Then
            PhamRecordSet.Chk = "1"
            PhamRecordSet.dcGubun = "1"
        End If

        ' OutAge is read by PhamsubInsert, where the value 2 reverses the quantities.
        PhamRecordSet.OutAge = chR.OutAge

    End Function

    Private Sub PhamsubInsert(PhR As PhamRecord)

        Dim JyYmd As String
        ' For OutAge 2, the quantities are stored negated and Somo is zeroed. For example, Haesu 3
        ' is written as -3.
        If PhR.OutAge = 2 Then
            PhR.Haesu = -PhR.Haesu
            PhR.Ilto = -PhR.Ilto
            PhR.Chongto = -PhR.Chongto
            PhR.Somo = 0
        End If
        ' The table name takes the first four characters of Ymd, so each year's lines go to their
        ' own phamsub table. REPLACE INTO with a NULL pl_auto always adds a new auto key. The
        ' discount-user and related columns start as empty strings, and pl_jegogubun starts as
        ' '0'.
        JyYmd = " replace INTO phamsub" & Mid(PhR.Ymd, 1, 4) & "( "
        JyYmd = JyYmd & " pl_auto, pl_saup, pl_phamauto, pl_gdauto, pl_chauto, pl_ymd, pl_weibgu, "
        JyYmd = JyYmd & " pl_chart, pl_suname, pl_yuhyung, pl_jinchal, pl_bscode, pl_yscode, pl_ysmyung, "
        JyYmd = JyYmd & " pl_ilto, pl_haesu, pl_chongto, pl_oilto, pl_ohaesu, pl_ochongto,"
        JyYmd = JyYmd & " pl_danga, pl_yongbup, pl_tewon, pl_gubun, "
        JyYmd = JyYmd & " pl_jegogubun, pl_chk ,pl_hcode ,pl_amp ,pl_somo ,pl_geasan, pl_dc, "
        JyYmd = JyYmd & " pl_dcgubun, pl_chetc7, pl_dcuser, pl_dcsayucode, pl_dcsayu, pl_dcdate, pl_dcjojeymd, "
        JyYmd = JyYmd & " pl_gmcode, pl_gmmyung, pl_jegonum, pl_jegotrandte, pl_jegodcnum, pl_jegodctrandte, pl_del, pl_outage "
        JyYmd = JyYmd & " )  VALUES (  NULL, '" & SqlText(PhR.Saup) & "', " & PhR.PhAuto & ", " & PhR.gdAuto & ", " & PhR.chAuto & ", '" & SqlText(PhR.Ymd) & "', '" & SqlText(PhR.Weibgu) & "', "
        JyYmd = JyYmd & " '" & SqlText(PhR.Chart) & "', '" & SqlText(PhR.Suname) & "', '" & SqlText(PhR.Yuhyung) & "', '" & SqlText(PhR.Jinchal) & "', '" & SqlText(PhR.bsCode) & "', '" & SqlText(PhR.ysCode) & "', '" & SqlText(PhR.YsMyung) & "', "
        JyYmd = JyYmd & PhR.Ilto & ", " & PhR.Haesu & ", " & PhR.Chongto & ", " & PhR.oIlto & ", " & PhR.oHaesu & ", " & PhR.oChongto & ", "
        JyYmd = JyYmd & PhR.Danga & ", '" & SqlText(PhR.Yongbup) & "', '" & SqlText(PhR.tewon) & "', '" & SqlText(PhR.Gubun) & "', "
        JyYmd = JyYmd & " '0', '" & SqlText(PhR.Chk) & "', '" & SqlText(PhR.hCode) & "', '" & SqlText(PhR.Amp) & "', " & PhR.Somo & ", '" & SqlText(PhR.Geasan) & "', '" & SqlText(PhR.Dc) & "', "
        JyYmd = JyYmd & " '" & SqlText(PhR.dcGubun) & "' , '" & SqlText(PhR.chEtc7) & "', '', '', '', '', '', "
        JyYmd = JyYmd & " '', '', '', '', '' , '', '', '" & PhR.OutAge & "' ) "
        My_EXECUTE(myCon, JyYmd, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Keeps one phamchart row per header, site, group, chart, insurance type, visit type, drug
    ''' code, discount flag and print flag. A repeat only moves pc_eymd and adds to pc_somo. A new
    ''' row gets pc_symd and pc_eymd both set to Ymd, with pc_gdauto set to 0.
    ''' </summary>
    Private Sub PhamChartInsert(PhR As PhamRecord)

        Dim JyYmd As String

        JyYmd = " IF EXISTS ( SELECT 1 FROM phamchart " & _
                " WHERE pc_phamauto = " & PhR.PhAuto & " AND pc_saup = '" & SqlText(PhR.Saup) & "' " & _
                " AND pc_weibgu = '" & SqlText(PhR.Weibgu) & "' " & _
                " AND pc_chart = '" & SqlText(PhR.Chart) & "' " & _
                " AND pc_yuhyung = '" & SqlText(PhR.Yuhyung) & "' " & _
                " AND pc_jinchal = '" & SqlText(PhR.Jinchal) & "' " & _
                " AND pc_yscode = '" & SqlText(PhR.ysCode) & "' " & _
                " AND pc_dc = '" & SqlText(PhR.Dc) & "' " & _
                " AND pc_printgubun = '" & SqlText(PhR.Chk) & "') THEN "


        ' The UPDATE uses the same nine columns. It moves pc_eymd to this line's date and
        ' adds Somo to the running total.
        JyYmd = JyYmd & " UPDATE phamchart " & _
                " SET pc_eymd = '" & SqlText(PhR.Ymd) & "', " & _
                " pc_somo = pc_somo + " & PhR.Somo & " WHERE pc_phamauto = " & PhR.PhAuto & " AND pc_saup = '" & SqlText(PhR.Saup) & "' " & _
                " AND pc_weibgu = '" & SqlText(PhR.Weibgu) & "' " & _
                " AND pc_chart = '" & SqlText(PhR.Chart) & "' " & _
                " AND pc_yuhyung = '" & SqlText(PhR.Yuhyung) & "' " & _
                " AND pc_jinchal = '" & SqlText(PhR.Jinchal) & "' " & _
                " AND pc_yscode = '" & SqlText(PhR.ysCode) & "' " & _
                " AND pc_dc = '" & SqlText(PhR.Dc) & "' " & _
                " AND pc_printgubun = '" & SqlText(PhR.Chk) & "'; "

        JyYmd = JyYmd & " ELSE "
        ' pc_jumin is inserted as the expression returned by Encryptsql, without quotes, and
        ' pc_enctype records WSREC.Setup237.
        JyYmd = JyYmd & " INSERT INTO phamChart(" & _
                " pc_auto, pc_phamauto, pc_gdauto, pc_saup, pc_symd, pc_eymd, " & _
                " pc_weibgu, pc_chart, pc_suname, pc_yuhyung, pc_jinchal, pc_bscode, " & _
                " pc_jumin, pc_sex, pc_nai, pc_post, pc_juso, pc_skcode, " & _
                " pc_skmyung, pc_jinmyung, pc_kwamok, pc_kwamyung, pc_yscode, pc_ysmyung, " & _
                " pc_hyang, pc_dc, pc_dcymd, pc_somo, pc_printgubun, pc_gubun, pc_enctype)" & _
                " VALUES (" & _
                " NULL, " & PhR.PhAuto & ", 0, " &
                "'" & SqlText(PhR.Saup) & "', '" & SqlText(PhR.Ymd) & "', '" & SqlText(PhR.Ymd) & "', " &
                 " '" & SqlText(PhR.Weibgu) & "', '" & SqlText(PhR.Chart) & "', '" & SqlText(PhR.Suname) & "', '" & SqlText(PhR.Yuhyung) & "', '" & SqlText(PhR.Jinchal) & "', '" & SqlText(PhR.bsCode) & "', " &
                 Encryptsql(PhR.Jumin) & ", '" & SqlText(PhR.Sex) & "', '" & SqlText(PhR.Nai) & "', '" & SqlText(PhR.Post) & "', '" & SqlText(PhR.Juso) & "', '" & SqlText(PhR.SkCode) & "', " &
                 " '" & SqlText(PhR.SkMyung) & "', '" & SqlText(PhR.JinMyung) & "', '" & SqlText(PhR.Kwamok) & "', '" & SqlText(PhR.Kwamyung) & "', '" & SqlText(PhR.ysCode) & "', '" & SqlText(PhR.YsMyung) & "', " &
                 " '" & SqlText(PhR.Hyang) & "', '" & SqlText(PhR.Dc) & "','', " & PhR.Somo & ", '" & SqlText(PhR.Chk) & "', '', '" & SqlText(WSREC.Setup237) & "' ); "
        JyYmd = JyYmd & " END IF"
        My_EXECUTE(myCon, JyYmd, WSREC.DBDir)

    End Sub

#End Region

    ''' <summary>
    ''' Resets the order, side-sheet and Sk grids, re-enables the save buttons, and clears the
    ''' patient fields and the seven status cells. It then redraws the calendar and recounts the
    ''' totals for DateInput's date.
    ''' </summary>
    Private Sub Init()

        sprOrder.ActiveSheetIndex = 0

        sprOrder.Sheets(0).RowCount = 0
        sprOrder.Sheets(1).RowCount = 0
        sprSk.Sheets(0).RowCount = 0

        btnSave.Enabled = True
        btnNext.Enabled = True

        '환자 Clear
        TextClear(lblJumin, txtChartNum, txtSuname, txtNai, txtSex, txtTel, txtHpTel, txtJuso, txtMemo,
                       txtTki, txtJujung, txtDayJung, txtWardMemo, cmbYuhyung, cmbJinchal)

        txtChartNum.Tag = Nothing
        ltxtBsCode.Text = Nothing

        InfoSet(sprPState.Sheets(0), "환자정보") = ""
        InfoSet(sprPState.Sheets(0), "낙상") = ""
        InfoSet(sprPState.Sheets(0), "욕창") = ""
        InfoSet(sprPState.Sheets(0), "통증") = ""
        InfoSet(sprPState.Sheets(0), "MMSE") = ""
        InfoSet(sprPState.Sheets(0), "GDS") = ""
        InfoSet(sprPState.Sheets(0), "CDR") = ""

        chkTe.Checked = False

        BtnPastMemo1.Clear()

        UserCalendar1.Makecal(DateInput.Value)

        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd01", DateInput.Value, "")

        Dim Conts() As String

        ' Normalizes Setup165 to four fields by inserting "1" as the third field and saves the
        ' result to the ini file (section 0002, key 39). For example, "a,b" becomes "a,b,1" and
        ' "a,b,c" becomes "a,b,1,c". One field, or four or more, is left unchanged.
        Conts = Split(WSREC.Setup165, ",")
        If UBound(Conts) < 3 Then
            If UBound(Conts) = 1 Then
                WSREC.Setup165 = Conts(0) & "," & Conts(1) & ",1"
                IniFile_Write(BasePath & "\suClient.ini", "0002", "39", WSREC.Setup165)
            ElseIf UBound(Conts) = 2 Then
                WSREC.Setup165 = Conts(0) & "," & Conts(1) & ",1," & Conts(2)
                IniFile_Write(BasePath & "\suClient.ini", "0002", "39", WSREC.Setup165)
            End If

        End If

        ' A setting digit of 1 to 4 selects index 0 to 3, and anything else selects 0. For
        ' example, "3" gives index 2. After the normalization above, "Y,N" becomes "Y,N,1", so the
        ' fifth character of Setup165 is "1" and cmbPMaesu gets index 0.
        cmbMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup109, 1, 1)) <= 0 Or Val(Mid(WSREC.Setup109, 1, 1)) >= 5, 0, Val(Mid(WSREC.Setup109, 1, 1)) - 1)
        cmbPMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup165, 5, 1)) <= 0 Or Val(Mid(WSREC.Setup165, 5, 1)) >= 5, 0, Val(Mid(WSREC.Setup165, 5, 1)) - 1)
        cmbDMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup233, 5, 1)) <= 0 Or Val(Mid(WSREC.Setup233, 5, 1)) >= 5, 0, Val(Mid(WSREC.Setup233, 5, 1)) - 1)

        ' The printer names and group values are restored from WSREC each time the form is reset.
        csCombo.SelectedValue(cmbWonnae, 0) = Trim(WSREC.YakukPrint_Printer)
        csCombo.SelectedValue(cmbHangJeong, 0) = Trim(WSREC.HyPrint_Printer)
        csCombo.SelectedValue(cmbMayag, 0) = Trim(WSREC.DrugPrint_Printer)
        csCombo.SelectedValue(cmbPrintWeibgu, 0) = Val(WSREC.YakukPrint_Weibgu).ToString
        csCombo.SelectedValue(cmbPPrintWeibgu, 0) = Val(WSREC.HyPrint_Weibgu).ToString
        csCombo.SelectedValue(cmbDPrintWeibgu, 0) = Val(WSREC.DrugPrint_Weibgu).ToString

        '약제번호
        Call UpdateJinryoChk_0(Format(DateInput.Value, "yyyyMMdd"))

        PatientInfoFormClose()

    End Sub

    ''' <summary>
    ''' Discards the loaded patient without saving anything, then resets the form and reloads the
    ''' list.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ListGdData.Clear()
        '약국처방 Form Init
        Init()

        '처방리스트
        ListLoad("", False)

    End Sub

End Class
