' Reads one chart's prescription rows from a MySQL print table named by the caller and drives
' their print output. gdRecordRead builds the patient header with GetGdpR and, for surgery prints,
' may fill the doctor through TryGetValue_OpDoctorName. It takes a copy count from
' GetPrintPageCount and then runs one grouped query. Each result row becomes a chPrtRecord on a
' new DrugPrintWriter; all writers share one PrintBatch and PrintContext, and each row is printed
' through the writer's delegate hooks once per copy. Quoted SQL values go through EscapeSqlValue.
' GetChongtoAndDays formats a days/total text, and ColorFont tints part of a sheet row.
Option Strict Off
Option Explicit On

Imports System.Linq
Imports cspControls.extSpread
Imports cspControls.extDr
Imports cspModComSpread

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord

Imports MySql.Data.MySqlClient


Partial Module modEMRYakGuk


    ''' <summary>
    ''' Nothing becomes an empty string before escaping, so every caller can place the result
    ''' straight inside a single-quoted SQL literal.
    ''' </summary>
    Private Function EscapeSqlValue(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Builds the header record for one chart; gdRecordRead treats Auto = 0 on the result as "no
    ''' such patient" and stops there.
    ''' </summary>
    Private Function GetGdpR(chPrtTbl As String, chart As String) As gdPrtRecord
        Dim gdpR As gdPrtRecord = New gdPrtRecord()
        Dim chkSQL As String = " SELECT ch_gdauto, ch_gubun, ch_saup, ch_weibgu, ch_chart, ch_yuhyung, gd_suname, "
        chkSQL &= " ch_jinchal, ch_ymd, gd_time, gd_sex, gd_nai, gd_birthday, "
        chkSQL &= " gd_bscode, gd_techk, ch_username, "
        ' MIN/MAX over ch_ymd with no GROUP BY makes MySQL return a single row; symd and eymd span
        ' every date of the chart, while the plain columns come from one of its rows.
        chkSQL &= " MIN(ch_ymd) AS symd, MAX(ch_ymd) AS eymd, wj_juso FROM " & chPrtTbl
        chkSQL &= " WHERE ch_chart = '" & EscapeSqlValue(chart) & "' "
        chkSQL &= " ORDER BY ch_ymd "

        ' 약욱전일경우 해당 차트에 Symd, Eymd 범위가 넓다 그러므로 해당 차트의 운영일 갯수가 제대로 나온다 
        Dim myTestTbl = My_SELECT(myCon, chkSQL, "test")

        With myTestTbl
            If .Rows.Count = 0 Then
                .Dispose()
                Return gdpR
            End If

            ' An aggregate query without GROUP BY still returns one row when nothing matches, with
            ' NULL in the plain columns, so a null ch_gdauto, not the row count, is the real
            ' not-found case.
            If .Rows(0).IsNull("ch_gdauto") Then
                .Dispose()
                Return gdpR
            End If

            gdpR.Auto = CInt(.Rows(0)("ch_gdauto"))
            gdpR.Saup = Trim(.Rows(0)("ch_saup") & "")
            gdpR.Weibgu = Trim(.Rows(0)("ch_weibgu") & "")
            gdpR.Chart = Trim(.Rows(0)("ch_chart") & "")
            gdpR.Yuhyung = Trim(.Rows(0)("ch_yuhyung") & "")
            gdpR.Jinchal = Trim(.Rows(0)("ch_jinchal") & "")
            gdpR.Ymd = Trim(.Rows(0)("ch_ymd") & "")
            gdpR.Time = Trim(.Rows(0)("gd_time") & "")
            gdpR.Suname = Trim(.Rows(0)("gd_suname") & "")
            ' The Jumin field is looked up separately by chart, not read from this query.
            gdpR.Jumin = wjJuminSeek(gdpR.Chart)
            gdpR.Sex = Trim(.Rows(0)("gd_sex") & "")
            gdpR.Nai = Trim(.Rows(0)("gd_nai") & "")
            gdpR.Birthday = Trim(.Rows(0)("gd_birthday") & "")
            gdpR.Bscode = Trim(.Rows(0)("gd_bscode") & "")
            gdpR.teChk = Trim(.Rows(0)("gd_techk") & "")
            gdpR.UserName = Trim(.Rows(0)("ch_username") & "")
            gdpR.Juso = Trim(.Rows(0)("wj_juso") & "")
            ' The aliases are symd/eymd in lower case; DataRow lookup by name falls back to a
            ' case-insensitive match, so "Symd" and "Eymd" still resolve.
            gdpR.sYmd = Trim(.Rows(0)("Symd") & "")
            gdpR.eYmd = Trim(.Rows(0)("Eymd") & "")

            ' 환자 진단명 찾기
            Call KwaSeek(gdpR.Jinchal, gdpR.Ymd, gdpR.Kwamok, gdpR.JinMyung, gdpR.KwaMyung)

            ' 사업장 사업자 번호 찾기
            Call GetSKcodeMyung(gdpR.Saup, gdpR.Ymd, gdpR.Chart, gdpR.Yuhyung, gdpR.Weibgu, gdpR.SkCode, gdpR.SkMyung)

            ' The table is disposed on each exit path before returning.
            .Dispose()
        End With

        Return gdpR
    End Function

    ''' <summary>
    ''' Finds the chart's operation row for gdpR.Ymd and fills docName and meonheo from its doctor;
    ''' rows with op_dc '1' are skipped. gdRecordRead ignores the returned value.
    ''' </summary>
    Private Function TryGetValue_OpDoctorName(gdpR As gdPrtRecord, ByRef docName As String, ByRef meonheo As String) As String
        Dim chkSQL As String = String.Format("
                    SELECT op_m_gubun, op_m_doctor FROM operation 
                    WHERE op_chart = '{0}'
                    AND ((op_y_symd >= '{1}' AND op_y_eymd <= '{2}')
                         OR (op_symd >= '{3}' AND op_eymd <= '{4}')
                         OR (op_h_symd >= '{5}' AND op_h_symd <= '{6}')
                    ) 
                    AND op_weibgu = '{7}'
                    AND op_dc <> '1' ",
                        EscapeSqlValue(gdpR.Chart), EscapeSqlValue(gdpR.Ymd), EscapeSqlValue(gdpR.Ymd), EscapeSqlValue(gdpR.Ymd),
                        EscapeSqlValue(gdpR.Ymd), EscapeSqlValue(gdpR.Ymd), EscapeSqlValue(gdpR.Ymd), EscapeSqlValue(gdpR.Weibgu))
        ' Every date placeholder gets the same gdpR.Ymd, so the third branch reduces to op_h_symd
        ' equal to that date. The first two match only when the start is on or after it and the
        ' end on or before it.
        Dim myTestTbl = My_SELECT(myCon, chkSQL, WSREC.DBDir)
        With myTestTbl
            Dim hasRows As Boolean = .Rows.Count > 0
            If hasRows Then
                ' op_m_gubun "0" sends the code to doctorMeonheoSeek, which also takes the date.
                ' Any other value uses ChobingMeonheoSeek. Only the first returned row is used.
                Dim is주치의 As String = .Rows(0)("op_m_gubun") = "0"
                Dim dNameOrCharCode As String = Trim(.Rows(0)("op_m_doctor") & "")

                ' A blank doctor code leaves docName and meonheo as the caller passed them, so the
                ' per-row doctor lookup in gdRecordRead still runs.
                If dNameOrCharCode <> "" Then
                    If is주치의 Then
                        docName = doctorMeonheoSeek(dNameOrCharCode, gdpR.Ymd, meonheo)
                    Else
                        docName = ChobingMeonheoSeek(dNameOrCharCode, meonheo)
                    End If
                End If
            End If

            .Dispose()
            Return hasRows
        End With
    End Function

    ''' <summary>
    ''' Copies per printed row. A count is taken only when YakPrint = 1 and YakPrint_Sort is set:
    ''' ihGubun "1" uses HyMaesu and "2" uses DrugMaesu. Anything else, including counts of zero or
    ''' below, gives 1. Example: ihGubun "2" with DrugMaesu 3 gives 3, and ihGubun "0" gives 1.
    ''' </summary>
    Private Function GetPrintPageCount(prtR As PrintOptionRecord,
                                    ihGubun As String) As Integer
        Dim PageCount As Integer

        If prtR.YakPrint = 1 AndAlso prtR.YakPrint_Sort = True Then
            Select Case ihGubun
                Case "1"
                    PageCount = prtR.HyMaesu
                Case "2"
                    PageCount = prtR.DrugMaesu
            End Select
        End If
        If PageCount < 1 Then PageCount = 1

        Return PageCount
    End Function

    ''' <summary>
    ''' Fills gdpR and prints the chart's rows. Returns False when no header is found, otherwise
    ''' whether the grouped drug query returned any rows, even if every row was then skipped.
    ''' </summary>
    Friend Function gdRecordRead(chPrtTbl As String, Chart As String, ByRef gdpR As gdPrtRecord,
                                 ihGubun As String, Optional DcOutPrint As Integer = Nothing,
                                 Optional NotInject As Boolean = Nothing, Optional ActingInject As Boolean = False,
                                 Optional OutDataShow As Boolean = Nothing, Optional prtR As PrintOptionRecord = Nothing,
                                 Optional isSusul As Boolean = False) As Boolean

        ' Writers read the state filter, print mode and options from this context through the
        ' shared batch.
        Dim context As PrintContext = New PrintContext(Nothing)
        context.ChkState = ihGubun
        context.PrintMode = DcOutPrint
        context.Options = prtR

        gdpR = GetGdpR(chPrtTbl, Chart)
        If gdpR.Auto = 0 Then Return False

        Dim PageCount = GetPrintPageCount(context.Options, context.ChkState)
        ' 담당의 이름, 면허번호 찾기
        Dim Docname As String = ""
        Dim meoheo As String = ""

        ' Only surgery prints take the doctor from the operation table up front. A name found
        ' there makes the per-row doctor lookup below skip entirely.
        If isSusul Then TryGetValue_OpDoctorName(gdpR, Docname, meoheo)

        Dim chkSQL As String = String.Format("SELECT * From {0}", chPrtTbl)
        ' 성분이 부여되지 않은 동일 약품 DATA 선정 
        chkSQL = " " & vbCrLf
        ' Rows of one drug with the same pack, daily dose, times, usage and notes collapse into
        ' one line. ch_chongto is summed, every date goes into ymdlist, and the earliest date
        ' becomes minchymd.
        chkSQL &= "SELECT ch_gdauto, ch_jrauto, ch_jyauto, ch_ilto AS ilto, ch_haesu AS haesu, SUM(ch_chongto) AS chongto," & vbCrLf
        chkSQL &= "       GROUP_CONCAT(ch_ymd) ymdlist, " & vbCrLf
        chkSQL &= "       ch_gubun, ch_yscode, ch_myung, ch_ymd, MIN(ch_ymd) minchymd, ch_dc, ch_yongbup, ch_jinchal," & vbCrLf
        chkSQL &= "       ch_chamgo, ch_joje, ch_jyauto, ch_outage, ch_etc6, ch_etc16, ch_indate, ys_amp, ys_hmcode, ys_etc2, ch_orderday  "
        If ActingInject Then chkSQL &= " , mdtime, mduser "
        chkSQL &= " FROM " & chPrtTbl
        chkSQL &= " WHERE ch_chart = '" & EscapeSqlValue(Chart) & "' "
        ' Rows whose ch_mcodegubun is 'M' are left out of the print.
        chkSQL &= " AND ch_mcodegubun <> 'M' "
        ' ChkState "0" means no ys_etc2 filter; any other value keeps only rows of that class.
        If context.ChkState <> "0" Then chkSQL &= " AND ys_etc2 = '" & EscapeSqlValue(context.ChkState) & "' "
        ' PrintMode 1 keeps rows that are DC or have ch_outage 1. Every other mode drops DC rows
        ' and ch_outage 2 rows.
        Select Case context.PrintMode
            Case 1              '    DC 또는 퇴원시 출력일 Case
                chkSQL &= " AND (ch_dc = '1' OR ch_outage = 1) "
            Case Else
                chkSQL &= " AND (ch_dc <> '1' AND ch_outage <> 2)  "
        End Select
        ' The ch_chongto = 1 term splits groups with a total of exactly 1 from the rest. Unless
        ' 처방일구분제거 is set, ch_ordernumber keeps separate orders on separate lines.
        chkSQL &= " GROUP BY ch_etc16, ch_pulv, ch_etc6, ch_yscode, ch_ilto, ch_haesu, ch_yongbup, ch_chongto = 1 " & If(context.Options.처방일구분제거, "", ", ch_ordernumber")
        ' With ActingInject, each date and administration time becomes its own line, sorted by
        ' time.
        If ActingInject Then chkSQL &= " ,ch_ymd, mdtime "
        chkSQL &= " ORDER BY minchymd, ch_ymd, ch_outage DESC, LEFT(ys_hmcode, 2), ch_etc6, ch_addorder, ch_yuhyung, ch_jinchal, ch_ordernumber "
        If ActingInject Then chkSQL &= " , mdtime "

        Dim myTestTbl = My_SELECT(myCon, chkSQL, "test")
        With myTestTbl
            Dim hasRows As Boolean = .Rows.Count > 0
            If hasRows Then
                ' One batch serves every writer of this call.
                Dim batch As PrintBatch = New PrintBatch(Nothing)
                batch.Context = context

                Dim writer As DrugPrintWriter = Nothing
                For Each chRow As DataRow In .Rows
                    ' Each row gets a new writer constructed from the previous one; the first gets
                    ' Nothing.
                    writer = New DrugPrintWriter(writer)
                    writer.Indexes = batch
                    writer.Record = New chPrtRecord

                    Dim jyymd As String = Trim(chRow("ch_ymd") & "")
                    writer.Record.jyAuto = chRow("ch_jyauto")
                    writer.Record.PsyMedi = Trim(chRow("ys_etc2") & "") ' 향정 여부
                    ' hCode keeps the first two characters of ys_hmcode. With NotInject, rows with
                    ' hCode "04" whose PsyMedi is neither "1" nor "2" are dropped before the other
                    ' fields are filled.
                    writer.Record.hCode = Mid(Trim(chRow("ys_hmcode") & ""), 1, 2)
                    ' 비향정 주사 제외
                    If NotInject AndAlso Not (writer.Record.PsyMedi = "1" Or writer.Record.PsyMedi = "2") And writer.Record.hCode = "04" Then Continue For
                    writer.Record.ymdList = Trim(chRow("ymdlist") & "")
                    ' inYmd keeps only the first eight characters of ch_indate.
                    writer.Record.inYmd = Left(Trim(chRow("ch_indate") & ""), 8)
                    writer.Record.ysCode = Trim(chRow("ch_yscode") & "")
                    writer.Record.ysMyung = Trim(chRow("ch_myung") & "")
                    writer.Record.Ilto = chRow("ilto")
                    writer.Record.amp = Trim(chRow("ys_amp") & "")
                    writer.Record.Haesu = chRow("haesu")
                    writer.Record.Chongto = chRow("chongto")
                    ' Record Ymd is the group's earliest date. jyymd keeps this row's own ch_ymd
                    ' for the doctor-user lookups.
                    writer.Record.Ymd = Trim(chRow("minchymd") & "")
                    writer.Record.Yongbup = Trim(chRow("ch_yongbup") & "")
                    writer.Record.Chamgo = Trim(chRow("ch_chamgo") & "")
                    writer.Record.OutAge = chRow("ch_outage")
                    writer.Record.TewonYak = Trim(chRow("ch_etc6") & "")
                    writer.Record.pojang = Trim(chRow("ch_etc16") & "")
                    writer.Record.OrderDay = Trim(chRow("ch_orderday") & "")
                    If ActingInject Then
                        writer.Record.MdTime = Trim(chRow("mdtime") & "")
                        writer.Record.mduser = Trim(chRow("mduser") & "")
                    End If
                    ' Toyak is the amount per dose. Ilto 3 with Haesu 3 gives 1, and Ilto 1 with
                    ' Haesu 3 gives 0.33. A Haesu of 0 leaves Toyak unset.
                    If writer.Record.Haesu > 0 Then writer.Record.Toyak = Round(writer.Record.Ilto / writer.Record.Haesu, 2)
                    If Trim(chRow("ch_dc") & "") = "1" Then
                        writer.Record.Dc = "DC"
                    Else
                        writer.Record.Dc = ""
                    End If
                    ' Doctor data is resolved only when a state filter is set, or with form "9"
                    ' and no filter. That second case also writes the doctor into the header.
                    Dim is미라클Dose As Boolean = context.Options.inForm = "9" AndAlso context.ChkState = "0"
                    Dim useingGdpR As Boolean = context.ChkState <> "0" OrElse is미라클Dose
                    If useingGdpR Then
                        ' Docname lives outside the row loop, so once a name is found every later
                        ' row reuses it and no further queries run.
                        If Docname = "" Then
                            ' With DC유저기준, DC rows take the user from DocDCIDSearch and others
                            ' from DocIDSearch. Without it, DocIDSearch is always used.
                            If context.Options.DC유저기준 Then
                                If Trim(chRow("ch_dc") & "") = "1" Then
                                    writer.Record.jyDocUser = DocDCIDSearch(writer.Record.jyAuto, jyymd, gdpR.Saup)
                                Else
                                    writer.Record.jyDocUser = DocIDSearch(writer.Record.jyAuto, jyymd, gdpR.Saup)
                                End If
                            Else
                                writer.Record.jyDocUser = DocIDSearch(writer.Record.jyAuto, jyymd, gdpR.Saup)
                            End If

                            ' ch_jinchal is copied for form "9". For the given print state it is
                            ' also copied on ch_weibgu "2" headers when no doctor user was found
                            ' and the record has no jinchal yet.
                            If is미라클Dose OrElse (context.Options.PrintState = "마약/향정출력" AndAlso gdpR.Weibgu = "2" AndAlso writer.Record.jyDocUser = "" AndAlso writer.Record.Jinchal = "") Then
                                writer.Record.Jinchal = Trim(chRow("ch_jinchal") & "")
                            End If

                            ' With Setup153 "Y", an empty jinchal is derived from the doctor user.
                            ' 의사명진료기준 then picks the record's Ymd over its inYmd as the lookup
                            ' date. Otherwise the record's jinchal is used with the header's
                            ' earliest date.
                            If WSREC.Setup153 = "Y" Then
                                Dim JinChalVal = writer.Record.Jinchal
                                If JinChalVal = "" Then DoctorUserQuery(writer.Record.jyDocUser, writer.Record.Ymd, JinChalVal)

                                DoctorNameQuery(JinChalVal, If(context.Options.의사명진료기준, writer.Record.Ymd, writer.Record.inYmd), Docname, meoheo)
                            Else
                                DoctorNameQuery(writer.Record.Jinchal, gdpR.sYmd, Docname, meoheo)
                            End If

                            ' For form "9", the header gets the doctor name, licence and sign
                            ' image.
                            If is미라클Dose Then
                                gdpR.doctorName = Docname
                                gdpR.doctorMeoheo = meoheo
                                gdpR.doctorSignImage = DoctorSignImg(writer.Record.jyDocUser, writer.Record.Ymd, writer.Record.jyAuto, gdpR.Saup)
                            End If
                        End If
                        If Docname <> "" Then
                            writer.Record.DocName = Docname
                            writer.Record.MeonHeo = meoheo
                        End If
                    End If

                    ' The hooks are bound to this writer's own methods, so each row prints through
                    ' its own writer.
                    writer.OnOtherPrint = New RefAction(Of gdPrtRecord)(AddressOf writer.AppendToChp03)
                    writer.OnFirstPrint = New RefAction(Of gdPrtRecord)(AddressOf writer.AppendToChp04)
                    writer.OnJusaPrint = New RefAction(Of gdPrtRecord)(AddressOf writer.PrintDuplicateYmds)
                    writer.OnDisposalPrint = New RefYmdAction(Of gdPrtRecord, Boolean)(AddressOf writer.PrintByHCodeAndState)

                    ' Each row is emitted PageCount times.
                    For PrintCount As Integer = 1 To PageCount
                        ' OnMeasure is bound only on the first copy and reused for the later ones.
                        If writer.OnMeasure Is Nothing Then
                            writer.OnMeasure = New RefIltoAction(Of gdPrtRecord, Double, Double)(AddressOf writer.PrintNarcoticDisposal)
                        End If
                        Dim measure As RefIltoAction(Of gdPrtRecord, Double, Double) = writer.OnMeasure

                        ' 약국용으로 처방 처리한 것도 출력 처리한다.

                        If ((OutDataShow AndAlso writer.Record.OutAge = 1) And context.PrintMode = 0) Or (writer.Record.OutAge = 1 And context.PrintMode = 1) Then
                            ' An outage-1 row (with OutDataShow in mode 0, or any such row in mode
                            ' 1) sums the matching ch_outage 2 rows by the same gdauto, jrauto and
                            ' jyauto.
                            Dim ygauto As Integer = chRow("ch_gdauto")
                            Dim jragto As Integer = chRow("ch_jrauto")
                            Dim jyauto As Integer = chRow("ch_jyauto")
                            chkSQL = " SELECT SUM(ch_ilto) ch_ilto, SUM(ch_haesu) ch_haesu, SUM(ch_chongto) ch_chongto FROM " & chPrtTbl
                            chkSQL &= " WHERE ch_gdauto = " & ygauto
                            chkSQL &= " AND ch_jrauto = " & jragto
                            chkSQL &= " AND ch_jyauto = " & jyauto
                            chkSQL &= " AND ch_outage = 2 "
                            chkSQL &= " GROUP BY ch_gdauto, ch_jrauto, ch_jyauto, ch_outage "

                            Dim myOutTbl = My_SELECT(myCon, chkSQL, "test")

                            With myOutTbl

                                If .Rows.Count > 0 Then
                                    Select Case context.PrintMode

                                        ' Mode 0 prints twice. The first print uses merged totals;
                                        ' the second uses the original amounts with OutData set,
                                        ' and measure also gets the originals. Example: Ilto 2
                                        ' plus a summed 1 prints 3, then 2.
                                        Case 0
                                            Dim OldIlto As Double = writer.Record.Ilto
                                            Dim oldHaesu As Integer = writer.Record.Haesu
                                            Dim oldChongto As Integer = writer.Record.Chongto
                                            writer.Record.Ilto += Val(.Rows(0)("ch_ilto") & "")
                                            writer.Record.Haesu += Val(.Rows(0)("ch_haesu") & "")
                                            writer.Record.Chongto += Val(.Rows(0)("ch_chongto") & "")
                                            Call writer.OnDisposalPrint(gdpR, False)
                                            writer.Record.Ilto = OldIlto
                                            writer.Record.Haesu = oldHaesu
                                            writer.Record.Chongto = oldChongto
                                            writer.Record.OutData = True
                                            Call writer.OnDisposalPrint(gdpR, False)
                                            Call measure(gdpR, OldIlto, oldHaesu)
                                            writer.Record.OutData = False

                                        ' Mode 1 prints the ch_outage 2 amounts in their place. A
                                        ' summed total of 0 keeps the row's own Chongto.
                                        Case 1
                                            writer.Record.Ilto = Val(.Rows(0)("ch_ilto") & "")
                                            writer.Record.Haesu = Val(.Rows(0)("ch_haesu") & "")
                                            Dim Chongto As Integer = Val(.Rows(0)("ch_chongto") & "")
                                            writer.Record.Chongto = If(Chongto = 0, writer.Record.Chongto, Chongto)
                                            Call writer.OnDisposalPrint(gdpR, False)
                                    End Select

                                    ' Continue For here moves to the next copy of the PrintCount
                                    ' loop, which skips the normal print below.
                                    Continue For

                                End If
                            End With

                            ' When no ch_outage 2 rows exist, modes other than 0 print nothing for
                            ' this copy; mode 0 falls through to the normal print.
                            If context.PrintMode <> 0 Then Continue For

                        End If

                        ' 주사제일자표시 decides the flag passed to the disposal print.
                        Call writer.OnDisposalPrint(gdpR, context.Options.주사제일자표시)

                        Call measure(gdpR, writer.Record.Ilto, writer.Record.Haesu)

                    Next

                Next chRow
            End If

            .Dispose()
            Return hasRows
        End With
    End Function

    ''' <summary>
    ''' Builds the days/total text. Date and orderDay are read as numbers and shown as dashed
    ''' eight-digit dates. If either fails IsDate, the result is empty.
    ''' </summary>
    Private Function GetChongtoAndDays(chR As chYakgukRecord, Chongto As Integer) As String
        Dim CowDate As Date
        Dim orderDate As Date
        Dim joje As String = ""

        CowDate = If(IsDate(Strings.Format(Val(chR.Date), "0000-00-00")), Strings.Format(Val(chR.Date), "0000-00-00"), Nothing)
        orderDate = If(IsDate(Strings.Format(Val(chR.orderDay), "0000-00-00")), Strings.Format(Val(chR.orderDay), "0000-00-00"), Nothing)

        ' For a Date, Nothing is the default value, so this detects either failed parse.
        If CowDate = Nothing Or orderDate = Nothing Then
            joje = ""
        Else
            ' For WriteGroup "1" with a total of 1, days is ordercount, or the inclusive span when
            ' ordercount is 0. The total is capped at 31. A span of 4 days and an orderChongto of
            ' 40 give "5/31". Otherwise the plain total is returned as text.
            If chR.WriteGroup = "1" And Chongto = 1 Then
                Dim Days As Integer = If(chR.ordercount = 0, (CowDate - orderDate).Days + 1, chR.ordercount)
                Dim limitedChongto As Integer = If(chR.orderChongto > 31, 31, chR.orderChongto)

                joje = String.Format("{0}/{1}", Days, limitedChongto)
            Else
                joje = Chongto
            End If
        End If

        Return joje

    End Function

    ''' <summary>
    ''' Only "M" changes anything: Col1 to Col2 of that row get dark red text on a light orange
    ''' background. Any other value leaves the cells as they are.
    ''' </summary>
    Friend Sub ColorFont(Sv As SheetView, Row As Integer, Col1 As Integer, Col2 As Integer, FColor As String)
        With Sv
            If FColor = "M" Then
                .Cells(Row, Col1, Row, Col2).ForeColor = Color.FromArgb(192, 0, 0)
                .Cells(Row, Col1, Row, Col2).BackColor = Color.FromArgb(255, 224, 192)
            End If
        End With
    End Sub

End Module
