Imports cspModCommon

Partial Module modEMRYakGuk
    ''' <summary>
    ''' Rebuilds the temporary table chPrtTbl, fills it with one row per checked record, then
    ''' offsets ch_outage = 1 rows by the summed quantities of ch_outage = 2 rows on the same order
    ''' number and gdAuto. Returns False when nothing is checked and True after the offsets are
    ''' applied.
    ''' </summary>
    Friend Function TempInsert(ListChR As List(Of chYakgukRecord), ByRef chPrtTbl As String, Optional msgShow As Boolean = True) As Boolean
        ' The table is dropped and then created, so rows from an earlier call on the same
        ' connection never carry over. A temporary table is visible only to its own connection, so
        ' each session has its own copy.
        Dim SQL As String = " DROP TEMPORARY TABLE IF EXISTS " + chPrtTbl
        My_EXECUTE(myCon, SQL, "test")

        SQL = " CREATE TEMPORARY TABLE IF NOT EXISTS " + chPrtTbl + "("
        SQL += " auto BIGINT(20) NOT NULL AUTO_INCREMENT, "
        SQL += " ch_auto BIGINT(20) NOT NULL DEFAULT 0, "
        SQL += " ch_gdauto BIGINT(20) NOT NULL DEFAULT 0, "
        SQL += " ch_jrauto BIGINT(20) NOT NULL DEFAULT 0, "
        SQL += " ch_jyauto BIGINT(20) NOT NULL DEFAULT 0, "

        SQL += " ch_saup VARCHAR(2) NOT NULL DEFAULT '', "
        SQL += " ch_weibgu VARCHAR(1) NOT NULL DEFAULT '', "
        SQL += " ch_chart VARCHAR(8) NOT NULL DEFAULT '', "
        SQL += " ch_yuhyung VARCHAR(2) NOT NULL DEFAULT '', "
        SQL += " ch_jinchal VARCHAR(2) NOT NULL DEFAULT '', "
        SQL += " ch_ymd VARCHAR(8) NOT NULL DEFAULT '', "
        SQL += " ch_gubun VARCHAR(2) NOT NULL DEFAULT '', "
        SQL += " ch_sebugubun VARCHAR(2) NOT NULL DEFAULT '', "
        SQL += " ch_yscode VARCHAR(20) NOT NULL DEFAULT '', "
        SQL += " ch_chk VARCHAR(1) NOT NULL DEFAULT '', "
        SQL += " ch_myung VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_chamgo VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_username VARCHAR(20) NOT NULL DEFAULT '', "
        SQL += " ch_dc VARCHAR(1) NOT NULL DEFAULT '', "
        SQL += " ch_orderday VARCHAR(8) NOT NULL DEFAULT '', "
        SQL += " ch_orderchongto INT NOT NULL DEFAULT 0, "
        SQL += " ch_mcodegubun VARCHAR(1) NOT NULL DEFAULT '', "
        SQL += " ch_yongbup VARCHAR(100) NOT NULL DEFAULT '', "
        SQL += " ch_subcode VARCHAR(8) NOT NULL DEFAULT '', "
        ' ch_ilto, ch_chongto and ch_haesu are text columns, so the SUM and the subtraction later
        ' in this function depend on the server converting their contents to numbers.
        SQL += " ch_ilto VARCHAR(8) NOT NULL DEFAULT '', "
        SQL += " ch_chongto VARCHAR(3) NOT NULL DEFAULT '', "
        SQL += " ch_haesu VARCHAR(3) NOT NULL DEFAULT '', "
        SQL += " ch_oilto VARCHAR(8) NOT NULL DEFAULT '', "
        SQL += " ch_ochongto VARCHAR(3) NOT NULL DEFAULT '', "
        SQL += " ch_ohaesu VARCHAR(3) NOT NULL DEFAULT '', "
        SQL += " ch_indate VARCHAR(20) NOT NULL DEFAULT '', "
        SQL += " ch_etc1 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc2 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc3 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc4 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc5 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc6 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc7 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc8 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc9 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc10 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " ch_etc16 VARCHAR(1) NOT NULL DEFAULT '', "
        SQL += " ch_pulv CHAR(1) NOT NULL DEFAULT '0', "
        SQL += " ch_addorder CHAR(1) NOT NULL DEFAULT '', "
        SQL += " ch_ordernumber VARCHAR(30) NOT NULL DEFAULT '', "
        SQL += " ch_hcode VARCHAR(2) NOT NULL DEFAULT '', "
        SQL += " ch_outage INT(1) NOT NULL DEFAULT 0, "
        SQL += " ch_joje INT(1) NOT NULL DEFAULT 0, "

        SQL += " gd_suname VARCHAR(20) NOT NULL DEFAULT '', "
        SQL += " gd_bscode VARCHAR(9) NOT NULL DEFAULT '', "
        SQL += " gd_sex VARCHAR(2) NOT NULL DEFAULT '', "
        SQL += " gd_nai VARCHAR(10) NOT NULL DEFAULT '', "
        SQL += " gd_techk VARCHAR(1) NOT NULL DEFAULT '', "
        SQL += " gd_time VARCHAR(8) NOT NULL DEFAULT '', "
        SQL += " gd_birthday VARCHAR(8) NOT NULL DEFAULT '', "

        SQL += " wj_juso VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " wj_post VARCHAR(6) NOT NULL DEFAULT '', "

        SQL += " ys_hmcode VARCHAR(4) NOT NULL DEFAULT '', "
        SQL += " ys_amp CHAR(1) NOT NULL DEFAULT '', "
        SQL += " ys_etc2 VARCHAR(255) NOT NULL DEFAULT '', "

        SQL += " jy_etc12 VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " yf_formula VARCHAR(255) NOT NULL DEFAULT '', "

        SQL += " somo VARCHAR(255) NOT NULL DEFAULT '', "

        SQL += " mdtime VARCHAR(8) NOT NULL DEFAULT '', "
        SQL += " mduser VARCHAR(50) NOT NULL DEFAULT '', "
        SQL += " outageupdated VARCHAR(1) NOT NULL DEFAULT '0', "
        ' chartindex has no default, so every INSERT must supply it. The values list below always
        ' ends with it.
        SQL += " chartindex INT NOT NULL, "


        SQL += " PRIMARY KEY (auto), "
        SQL += " INDEX chidx1(ch_chart), "
        SQL += " INDEX chidx2(ch_gdauto), "
        SQL += " INDEX chidx3(ch_jrauto), "
        SQL += " INDEX chidx4(ch_jyauto), "
        SQL += " INDEX chidx5(ch_dc), "
        SQL += " INDEX chidx6(ch_yscode), "
        SQL += " INDEX chidx7(ch_outage), "
        SQL += " INDEX chidx8(ch_ordernumber), "
        SQL += " INDEX chidx9(ys_etc2) "
        SQL += " ) "
        ' The table uses the Aria engine, which belongs to MariaDB, with page rows and no
        ' transaction support. Rows written before a failed statement therefore stay in the table.
        SQL += " ENGINE=Aria, Row_Format=Page, Transactional=0 "
        My_EXECUTE(myCon, SQL, "test")

        ' The table already exists at this point, so a False return leaves it created but empty.
        Dim isChk As Boolean = False
        Dim i As Integer = 0

        If (ListChR.Count > 0) Then
            For i = 0 To ListChR.Count - 1
                If (ListChR(i).MyCheck = "1") Then isChk = True
            Next
        End If

        ' Stopping here also avoids running the INSERT with an empty VALUES list, which would not
        ' match its column list and would fail.
        If (isChk = False) Then
            If (msgShow = True) Then
                Msg("출력하실 약을 체크해주세요.!!!", MessageBoxButtons.OK, 1, "")
            End If


            Return False
        End If

        ' The column order here must match the value order built for each record below. Several
        ' properties map to differently named columns: WriteGroup goes to ch_weibgu, pojang to
        ' ch_etc16, psyMedi to ys_etc2 and Geasan to yf_formula.
        SQL = " INSERT INTO " + chPrtTbl + "("
        SQL += " ch_auto, ch_gdauto, ch_jrauto, ch_jyauto ,ch_saup, ch_weibgu, "
        SQL += " ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, "
        SQL += " ch_yscode, ch_chk, ch_myung, ch_chamgo, ch_username, ch_dc, "
        SQL += " ch_orderday, ch_orderchongto, ch_mcodegubun, ch_yongbup, ch_subcode, ch_ilto, "
        SQL += " ch_chongto, ch_haesu, ch_oilto, ch_ochongto, ch_ohaesu, ch_indate, "
        SQL += " ch_etc1, ch_etc2, ch_etc3, ch_etc4, ch_etc5, ch_etc6, "
        SQL += " ch_etc7, ch_etc8, ch_etc9, ch_etc10, ch_etc16, ch_pulv, ch_addorder, ch_hcode, "
        SQL += " ch_outage, ch_joje, gd_suname, gd_bscode, gd_sex, gd_nai, "
        SQL += " gd_techk, wj_juso, wj_post, ys_hmcode, ys_amp, "
        SQL += " ys_etc2, jy_etc12, yf_formula, somo, mdtime, mduser, gd_time, "
        SQL += " gd_birthday, ch_ordernumber, chartindex "
        SQL += " ) VALUES ("

        ' lstChart collects each distinct chart in the order it is first met. Its position becomes
        ' chartindex, so charts A, B, A get the indexes 0, 1 and 0.
        Dim lstChart = New List(Of String)
        Dim lstRecord = New List(Of String)

        For i = 0 To ListChR.Count - 1
            With ListChR(i)
                If (.MyCheck = "1") Then
                    If Not lstChart.Contains(.Chart) Then lstChart.Add(.Chart)

                    Dim vals As String = ""
                    ' Numeric members such as Auto, orderChongto, OutAge and Joje go in unquoted.
                    ' Every text member passes through SqlText and is wrapped in single quotes.
                    vals = " " & .Auto & ", " & .gdAuto & ", " & .jrAuto & ", " & .jyAuto & ", '" & SqlText(.Saup) & "', '" & SqlText(.WriteGroup) & "', "
                    vals += " '" + SqlText(.Chart) + "', '" + SqlText(.InsuranceType) + "', '" + SqlText(.Jinchal) + "', '" + SqlText(.Date) + "', '" + SqlText(.Gubun) + "', '" + SqlText(.SebuGubun) + "', "
                    vals += " '" + SqlText(.ysCode) + "', '" + SqlText(.Check) + "', '" + SqlText(.Myung) + "', '" + SqlText(.Chamgo) + "', '" + SqlText(.Username) + "', '" + SqlText(.Discount) + "', "
                    vals += " '" & SqlText(.orderDay) & "', " & .orderChongto & ", '" & SqlText(.mCodeGubun) & "', '" & SqlText(.Yongbup) & "', '" & SqlText(.subCode) & "', '" & SqlText(.Ilto) & "', "
                    vals += " '" & SqlText(.Chongto) & "', '" & SqlText(.Haesu) & "', '" & SqlText(.oIlto) & "', '" & SqlText(.oChongto) & "', '" & SqlText(.OriginalDoseCount) & "', '" & SqlText(.inDate) & "', "
                    vals += " '" + SqlText(.Extra1) + "', '" + SqlText(.Extra2) + "', '" + SqlText(.Extra3) + "', '" + SqlText(.Extra4) + "', '" + SqlText(.Extra5) + "', '" + SqlText(.Extra6) + "', "
                    vals += " '" + SqlText(.Extra7) + "', '" + SqlText(.Extra8) + "', '" + SqlText(.Extra9) + "', '" + SqlText(.Extra10) + "', '" + SqlText(.pojang) + "', '" + SqlText(.Pulv) + "', '" + SqlText(.AddOrder) + "', '" + SqlText(.HCode) + "', "
                    vals += " " & .OutAge & ", " & .Joje & ", '" & SqlText(.GdSuname) & "', '" & SqlText(.GdBsCode) & "', '" & SqlText(.PatientSex) & "', '" & SqlText(.PatientAge) & "', "
                    ' ys_hmcode is the concatenation of HCode and MCode, so "03" and "12" become
                    ' "0312", which fills the column's four characters.
                    vals += " '" + SqlText(.PatientTeCheck) + "', '" + SqlText(.wjJuso) + "', '" + SqlText(.wjPost) + "', '" + SqlText(.HCode + .MCode) + "', '" + SqlText(.AmountFlag) + "', "
                    vals += " '" & SqlText(.psyMedi) & "', '" & SqlText(.JyExtra12) & "', '" & SqlText(.Geasan) & "', '" & SqlText(.Somo) & "', '" & SqlText(.mdTime) & "', '" & SqlText(.mduser) & "', '" & SqlText(.GdTime) & "', "
                    vals += " '" & SqlText(.GdBirthDay) & "', '" & SqlText(.orderNumber) & "', " & lstChart.IndexOf(.Chart)

                    lstRecord.Add(vals)
                End If
            End With
        Next

        ' Joining the groups with "), (" turns all the checked records into a single multi-row
        ' INSERT: "VALUES (r1), (r2) )".
        SQL += Join(lstRecord.ToArray, "), (")
        SQL += " ) "
        My_EXECUTE(myCon, SQL, "test")

        ' Rows with ch_outage = 2 are grouped per order number and gdAuto. GROUP_CONCAT keeps the
        ' auto keys of each group's rows so they can be flagged afterwards.
        SQL = " SELECT ch_ordernumber, SUM(ch_ilto), SUM(ch_haesu), SUM(ch_chongto), ch_gdauto, GROUP_CONCAT(auto) autostrs FROM " + chPrtTbl
        SQL += " WHERE ch_outage = 2 "
        SQL += " GROUP BY ch_ordernumber, ch_gdauto "
        Dim dt = My_SELECT(myCon, SQL, "test")
        If (dt.Rows.Count > 0) Then
            For Each dr As DataRow In dt.Rows
                ' The order number is escaped again because it is placed inside the literals of
                ' the next two statements.
                Dim ordernumber = SqlText(Trim(dr(0) & ""))
                ' Val turns a NULL or blank sum into 0. ilto stays 0.0 unless the sum is numeric.
                Dim Haesu As Integer = CInt(Val(dr(2) & ""))
                Dim ChongTo As Integer = CInt(Val(dr(3) & ""))
                Dim ilto = 0.0
                If (IsNumeric(dr(1))) Then
                    ilto = CDec(dr(1))
                End If
                Dim gdAuto As Integer = CInt(dr(4))
                Dim auto As String = CStr(dr(5))

                ' The offset is applied only when the same order and gdAuto also have a ch_outage
                ' = 1 row. Groups without one stay unchanged, and their outageupdated stays '0'.
                SQL = $"
SELECT 1 FROM {chPrtTbl}
WHERE ch_ordernumber = '{ordernumber}' 
AND ch_outage = 1 
AND ch_gdauto = {gdAuto}"
                Dim dt2 = My_SELECT(myCon, SQL, "test")
                If (dt2.Rows.Count > 0) Then
                    ' Every matching ch_outage = 1 row receives the full totals. For example, a
                    ' row with ilto 3, haesu 3 and chongto 9, against sums of 1, 1 and 3, becomes
                    ' 2, 2 and 6.
                    SQL = $"
UPDATE {chPrtTbl} SET 
ch_ilto = ch_ilto - {ilto}, 
ch_haesu = ch_haesu - {Haesu}, 
ch_chongto = ch_chongto - {ChongTo} 
WHERE ch_ordernumber = '{ordernumber}' 
AND ch_outage = 1 
AND ch_gdauto = {gdAuto} "
                    My_EXECUTE(myCon, SQL, "test")

                    ' The outage = 2 rows whose totals were subtracted are marked with
                    ' outageupdated '1'.
                    SQL = $"
UPDATE {chPrtTbl} SET
  outageupdated = '1' 
WHERE auto IN ({auto})"
                    My_EXECUTE(myCon, SQL, "test")
                End If
                dt2.Dispose()
            Next
        End If


        Return True
    End Function

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string before escaping. The caller must
    ''' add the surrounding quotes itself.
    ''' </summary>
    Private Function SqlText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value & "")
    End Function

    ''' <summary>
    ''' Returns the next cj_num for this date among gmgubun '2' rows. The table is chosen by the
    ''' first four characters of Ymd. A current maximum of 7 gives "008".
    ''' </summary>
    Public Function CjNumSearch(Ymd As String) As String
        Dim Cj As String = "cj" + Microsoft.VisualBasic.Left(Ymd, 4)
        Dim Num As Integer = 1
        ' IFNULL turns "no rows" into 0, so the first number for a date is "001".
        Dim SQL As String = " SELECT IFNULL(MAX(cj_num), 0) AS num FROM " & Cj & " "
        SQL += " WHERE cj_ymd = '" & SqlText(Ymd) & "' "
        SQL += " AND cj_gmgubun = '2' "

        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If (dt.Rows.Count > 0) Then
            ' The alias is num while the lookup uses "Num". This works because DataTable column
            ' lookup by name falls back to a case-insensitive match.
            If IsNumeric(dt.Rows(0).Item("Num")) Then
                Num = CInt(dt.Rows(0).Item("Num")) + 1
            Else
                Num = 1
            End If
        End If

        ' The "000" format pads to three digits. Numbers above 999 simply come out longer.
        Return Microsoft.VisualBasic.Format(Num, "000")
    End Function

    ''' <summary>
    ''' 재고전송
    ''' </summary>
    ''' <param name="JojeYmd">조제일</param>
    ''' <param name="Job">0:일반,2:DC카드,4:건보,6: 마약,7:산재 / sbcode+item</param>
    Public Sub JegoInterface(JojeYmd As String, Job As String, Symd As String, Eymd As String)
        Dim SQL As String
        Dim dt As DataTable

        Dim sCjNum As String, sCreditCode As String
        Dim newRec = New PhamRecord

        ' The number is fetched once, before any write, so every cj line, the phamsub stamps and
        ' the cp header all share it.
        sCjNum = CjNumSearch(JojeYmd)

        TableExist(myCon, "jego", WSREC.DBDir, "cj" + Mid(JojeYmd, 1, 4), True)
        TableExist(myCon, "jego", WSREC.DBDir, "cp" + Mid(JojeYmd, 1, 4), True)

        Dim plTbls = New List(Of String)
        Dim tmpBld As New Text.StringBuilder
        ' One SELECT is added per year in the range, joined by UNION ALL. Each is an inner join to
        ' sm on the drug code, so rows whose code has no sm entry are left out.
        For z As Integer = CInt(Mid(Symd, 1, 4)) To CInt(Mid(Eymd, 1, 4))
            plTbls.Add(z.ToString)

            Dim melString = $"phamsub{z}"
            If tmpBld.ToString <> "" Then tmpBld.AppendLine("UNION ALL")
            tmpBld.AppendLine($"
                SELECT pl_gubun, pl_ymd, pl_saup,  pl_yscode, pl_hcode, 
                       pl_amp, pl_ysmyung, pl_dcdate, pl_somo, pl_danga, 
                       pl_jegotrandte, pl_jegodctrandte, pl_gmcode, pl_gmmyung
                FROM {melString}, sm
                WHERE pl_yscode = sm_code ")

            ' The value '99999' in pl_jegonum (Job "0") or in pl_jegodcnum (any other Job) marks
            ' rows not yet sent. The UPDATE further down replaces it, so a later run does not pick
            ' the same rows again.
            If Job <> "0" Then
                tmpBld.AppendLine($"
                AND pl_gubun = '{Job}'
                AND pl_jegodcnum ='99999'")
            Else
                tmpBld.AppendLine($"
                AND pl_gubun = '{Job}'
                AND pl_jegonum ='99999'")
            End If
        Next
        ' Grouping by code and unit price means one drug with two prices yields two lines. ymd is
        ' the earliest date and somo the summed quantity. The other selected columns come from
        ' some row of the group.
        SQL = $"SELECT *, MIN(pl_ymd) as ymd, SUM(pl_somo) as somo FROM (
                {tmpBld} 
                ) tbl
                GROUP BY pl_yscode, pl_danga
                ORDER BY pl_yscode, pl_ymd"

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim k As Integer = 1

            For Each dr As DataRow In dt.Rows
                ' DoEvents lets the window keep handling messages while the lines are written one
                ' at a time.
                Application.DoEvents()

                newRec = New PhamRecord
                newRec.Saup = Trim(dr.Item("pl_saup") & "")
                newRec.ysCode = Trim(dr.Item("pl_yscode") & "")
                newRec.Ymd = Trim(dr.Item("Ymd") & "")
                newRec.Somo = CDbl(Trim(dr.Item("Somo") & ""))
                newRec.hCode = Trim(dr.Item("pl_hcode") & "")
                newRec.Danga = CInt(Trim(dr.Item("pl_danga") & ""))
                newRec.YsMyung = Trim(dr.Item("pl_ysmyung") & "")
                newRec.GmCode = Trim(dr.Item("pl_gmcode") & "")
                newRec.GmMyung = Trim(dr.Item("pl_gmmyung") & "")

                ' hCode "03" maps to credit code "01" and "04" maps to "02". Every other value,
                ' blank included, maps to "03".
                Select Case newRec.hCode
                    Case "03"
                        sCreditCode = "01"
                    Case "04"
                        sCreditCode = "02"
                    Case Else
                        sCreditCode = "03"
                End Select

                Dim sGubun As String = "0"
                ' Gubun is "1" only for Job "2" or "4".
                If Job = "2" Or Job = "4" Then sGubun = "1"
                Dim rCj As New CjModel With {
                    .Ymd = JojeYmd,
                    .Num = sCjNum,
                    .Gmgubun = "2",
                    .Gmcode = newRec.GmCode,
                    .Dup = k,
                    .Smcode = newRec.ysCode,
                    .Smmyung = newRec.YsMyung,
                    .Gubun = sGubun,
                    .Danwigubun = "0",
                    .Su = newRec.Somo,
                    .Danga = newRec.Danga,
                    .Kumak = newRec.Somo * newRec.Danga,
                    .Etc1 = sCreditCode
                }
                CjRepository.Replace(yUsrR, rCj)

                k += 1
            Next

            ' Each year table is stamped without the sm join. Every pending row of this gubun is
            ' therefore marked, including rows the SELECT left out. Job = 0 compares numerically,
            ' which matches Job "0".
            For i As Integer = 0 To plTbls.Count - 1
                SQL = " UPDATE phamsub" + plTbls.Item(i)
                If Job = 0 Then
                    SQL += " SET pl_jegonum   = '" + sCjNum + "', pl_jegotrandte   = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "

                Else
                    SQL += " SET pl_jegodcnum = '" + sCjNum + "', pl_jegodctrandte = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                End If
                SQL += " pl_jegogubun ='1' "
                SQL += " WHERE pl_gubun =  '" + SqlText(Job) + "' "

                If Job = 0 Then
                    SQL += " AND pl_jegonum   = '99999' "
                Else
                    SQL += " AND pl_jegodcnum = '99999' "
                End If

                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next

            If Job <> "6" Then
                ' newRec still holds the last group processed, so the header takes that row's
                ' GmCode and GmMyung.
                Dim rCp As New CpModel With {
                    .Ymd = JojeYmd,
                    .Ibgubun = "1",
                    .Num = sCjNum,
                    .Gmgubun = "2",
                    .Gmcode = newRec.GmCode,
                    .Gmmyung = newRec.GmMyung
                }
                CpRepository.Replace(yUsrR, rCp)
            End If
        End If
        dt.Dispose()

        ' The message is shown even when no pending rows were found. Only Job 6 skips it.
        If Job <> 6 Then Msg("재고 전송이 완료되었습니다!", MessageBoxButtons.OK, 1, "")
    End Sub

    '''<summary>
    ''' 약국
    ''' 의약품, 검색리스트 Spread Tree Node 생성
    '''</summary>
    '''<param name="Sv">대상 SpreadView</param>
    '''<param name="Row">생성행</param>
    '''<param name="Col">생성열</param>
    '''<param name="NodeKey">키, Col_Row 권장</param>
    '''<param name="TruePicture">True 이미지</param>
    '''<param name="FalsePicture">False 이미지</param>
    '''<param name="PicSize">이미지 사이즈</param>
    Friend Sub CreateNode(ByVal Sv As FarPoint.Win.Spread.SheetView _
                                , ByVal Row As Integer _
                                , ByVal Col As Integer _
                                , ByVal NodeKey As String _
                                , Optional ByVal NodeCaption As String = "" _
                                , Optional ByVal TruePicture As System.Drawing.Bitmap = Nothing _
                                , Optional ByVal FalsePicture As System.Drawing.Bitmap = Nothing _
                                , Optional ByVal PicSize As Size = Nothing _
                                )


        ' A checkbox cell acts as the expand toggle. The checked picture stands for the True state
        ' and the unchecked picture for the False state.
        Dim NodeExpand As New FarPoint.Win.Spread.CellType.CheckBoxCellType

        NodeExpand.Caption = NodeCaption
        ' Size is a structure, so comparing it to Nothing tests for the empty 0 by 0 size, which
        ' is replaced with 16 by 16.
        If PicSize = Nothing Then
            PicSize = New Size(16, 16)
        End If
        ' Each given picture is copied at PicSize. A missing picture leaves that state without an
        ' image.
        Dim ExpandTrue = If(TruePicture Is Nothing, Nothing, New Drawing.Bitmap(TruePicture, PicSize))
        Dim ExpandFalse = If(FalsePicture Is Nothing, Nothing, New Drawing.Bitmap(FalsePicture, PicSize))

        With Sv
            NodeExpand.Picture(FarPoint.Win.CheckBoxPictureIndex.Checked) = ExpandTrue
            NodeExpand.Picture(FarPoint.Win.CheckBoxPictureIndex.CheckedDisabled) = ExpandTrue
            NodeExpand.Picture(FarPoint.Win.CheckBoxPictureIndex.Unchecked) = ExpandFalse
            NodeExpand.Picture(FarPoint.Win.CheckBoxPictureIndex.UncheckedDisabled) = ExpandFalse

            .Cells(Row, Col).CellType = NodeExpand
            ' The "Node_" tag with the key marks this cell as the node. ADDSubNode gives its child
            ' cells the same tag.
            .Cells(Row, Col).Tag = "Node_" & NodeKey
        End With
    End Sub

    '''<summary>
    ''' 약국
    ''' 의약품, 검색리스트 Spread 행 추가
    '''</summary>
    '''<param name="Sv">대상 SpreadView</param>
    '''<param name="Row">추가행</param>
    '''<param name="Col">추가열</param>
    '''<param name="NodeKey">키값</param>
    '''<param name="CellText">입력값</param>
    '''<param name="RowsVisible">visible 상태, 기본값 false</param>
    Friend Sub ADDSubNode(ByVal Sv As FarPoint.Win.Spread.SheetView _
                                , ByVal Row As Integer _
                                , ByVal Col As Integer _
                                , ByVal NodeKey As String _
                                , Optional ByVal CellText As String = "" _
                                , Optional ByVal RowsVisible As Boolean = False _
                                )
        With Sv
            .Cells(Row, Col).Tag = "Node_" & NodeKey
            .Cells(Row, Col).Value = CellText
            .Rows(Row).Visible = RowsVisible
            ' The row tag holds the key, the column and a visibility flag, so key "3_5", column 2
            ' and a hidden row give "Node_3_5_2_0".
            .Rows(Row).Tag = "Node_" & NodeKey & "_" & Col & "_" & IIf(Not RowsVisible, "0", "1")
            .Cells(Row, Col).ForeColor = Color.Silver
        End With
    End Sub

End Module
