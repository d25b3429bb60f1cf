Imports cspModCommon

Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Builds gdpR in three steps: the phamchart rows for phR give the keys and the date range, the
    ''' gd01 row for the start date gives the patient fields, and the item rows from one phamsub
    ''' table per year are split into chp04R and chp03R. It returns False with gdpR partly filled
    ''' when either of the first two queries finds nothing. It returns True only when the item query
    ''' returns rows, even if NotInject then skips every row.
    ''' </summary>
    Friend Function Pham_gdRecordRead(phR As PhamRecord, ByRef gdpR As gdPrtRecord, ihGubun As String, Optional DcOutPrint As Integer = 0, Optional NotInject As Boolean = False,
                                      Optional ActingInject As Boolean = False) As Boolean
        Dim SQL As String
        Dim dTable As DataTable

        ' gdpR is ByRef and replaced here, so the caller's record always comes back as a new one,
        ' whatever the result.
        gdpR = New gdPrtRecord
        Pham_gdRecordRead = False

        ' Grouping by pc_chart collapses every matching non-DC row into one, so symd is the
        ' earliest start and eymd the latest end across them.
        SQL = " SELECT wj_juso, pc_saup, pc_chart, pc_yuhyung, pc_weibgu, pc_jinchal, MIN(pc_symd) symd, MAX(pc_eymd) eymd "
        SQL = SQL & " FROM phamchart INNER JOIN wj ON pc_chart = wj_chart "
        SQL = SQL & " WHERE pc_phamauto = " & phR.PhAuto
        SQL = SQL & " AND pc_saup = '" & phR.Saup & "' "
        SQL = SQL & " AND pc_weibgu = '" & phR.Weibgu & "' "
        SQL = SQL & " AND pc_chart = '" & phR.Chart & "' "
        SQL = SQL & " AND pc_yuhyung = '" & phR.Yuhyung & "' "
        SQL = SQL & " AND pc_jinchal = '" & phR.Jinchal & "' "
        SQL = SQL & " AND pc_dc <> '1' "
        SQL = SQL & " GROUP BY pc_chart "
        dTable = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            With gdpR
                .Saup = Trim(dTable.Rows(0)("pc_saup") & "")
                .Weibgu = Trim(dTable.Rows(0)("pc_weibgu") & "")
                .Chart = Trim(dTable.Rows(0)("pc_chart") & "")
                .Yuhyung = Trim(dTable.Rows(0)("pc_yuhyung") & "")
                .Jinchal = Trim(dTable.Rows(0)("pc_jinchal") & "")
                ' Ymd and sYmd both take the earliest start date; Ymd is the date used for the
                ' gd01 lookup and for KwaSeek and GetSKcodeMyung.
                .Ymd = Trim(dTable.Rows(0)("symd") & "")
                .sYmd = Trim(dTable.Rows(0)("symd") & "")
                .eYmd = Trim(dTable.Rows(0)("eymd") & "")
                .Juso = Trim(dTable.Rows(0)("wj_juso") & "")
            End With
        Else
            dTable = Nothing
            Exit Function
        End If

        ' Matches on the keys read above plus that start date; only the first returned row is
        ' used.
        SQL = " SELECT * FROM gd01 "
        SQL = SQL & " WHERE gd_saup = '" & gdpR.Saup & "' "
        SQL = SQL & " AND gd_chart = '" & gdpR.Chart & "' "
        SQL = SQL & " AND gd_ymd = '" & gdpR.Ymd & "' "
        SQL = SQL & " AND gd_weibgu = '" & gdpR.Weibgu & "' "
        SQL = SQL & " AND gd_yuhyung = '" & gdpR.Yuhyung & "' "
        SQL = SQL & " AND gd_jinchal = '" & gdpR.Jinchal & "' "
        SQL = SQL & " AND gd_dc <> '1' "
        dTable = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            dTable = Nothing
            Exit Function
        End If

        gdpR.Sebugubun = "07"
        gdpR.Time = Trim(dTable.Rows(0)("gd_time") & "")
        gdpR.Suname = Trim(dTable.Rows(0)("gd_suname") & "")
        ' Jumin comes from wjJuminSeek on the chart rather than from gd01.
        gdpR.Jumin = wjJuminSeek(gdpR.Chart, "")
        gdpR.Sex = Trim(dTable.Rows(0)("gd_sex") & "")
        gdpR.Nai = Trim(dTable.Rows(0)("gd_nai") & "")
        gdpR.Birthday = Trim(dTable.Rows(0)("gd_birthday") & "")
        gdpR.Bscode = Trim(dTable.Rows(0)("gd_bscode") & "")
        gdpR.erChk = Trim(dTable.Rows(0)("gd_erchk") & "")
        gdpR.Chk = Trim(dTable.Rows(0)("gd_chk") & "")
        gdpR.teChk = Trim(dTable.Rows(0)("gd_techk") & "")
        gdpR.DC = Trim(dTable.Rows(0)("gd_dc") & "")
        gdpR.UserName = Trim(dTable.Rows(0)("gd_username") & "")
        KwaSeek(gdpR.Jinchal, gdpR.Ymd, gdpR.Kwamok, gdpR.JinMyung, gdpR.KwaMyung)
        '진찰의 주진단이 있는가?
        GetSKcodeMyung(gdpR.Saup, gdpR.Ymd, gdpR.Chart, gdpR.Yuhyung, gdpR.Weibgu, gdpR.SkCode, gdpR.SkMyung)

        Dim cYear As String
        Dim fselFst As Boolean = True

        ' Each year is queried from its own phamsub table, joined by UNION ALL. Example: sYmd
        ' 20231220 and eYmd 20240105 give phamsub2023 and phamsub2024.
        cYear = Strings.Left(gdpR.sYmd, 4)
        ' Rows with pl_outage > 0 get summed ilto and haesu, and other rows keep their own values;
        ' chongto is always summed over the group formed below.
        SQL = " SELECT *, CASE WHEN pl_outage > 0 THEN SUM(pl_ilto) ELSE pl_ilto END AS ilto, " &
              " CASE WHEN pl_outage > 0 THEN SUM(pl_haesu) ELSE pl_haesu END AS haesu, " &
              " SUM(pl_chongto) AS chongto FROM ("
        ' The four-digit years compare correctly as strings.
        Do While cYear <= Strings.Left(gdpR.eYmd, 4)
            If fselFst = False Then SQL = SQL & vbCrLf & " UNION ALL " & vbCrLf
            SQL = SQL & " SELECT pl_ilto, pl_haesu, pl_chongto, pl_yscode, pl_ysmyung, "
            SQL = SQL & " pl_ymd, pl_dc, pl_yongbup, pl_hcode, pl_tewon, pl_outage, ys_etc2 "
            SQL = SQL & " FROM phamsub" & cYear
            SQL = SQL & " LEFT JOIN ys "
            SQL = SQL & " ON pl_yscode = ys_code AND ys_yakgu = '3' "
            SQL = SQL & " WHERE pl_phamauto = " & phR.PhAuto
            SQL = SQL & " AND pl_saup = '" & phR.Saup & "' "
            SQL = SQL & " AND pl_weibgu = '" & phR.Weibgu & "' "
            SQL = SQL & " AND pl_chart = '" & phR.Chart & "' "
            SQL = SQL & " AND pl_yuhyung = '" & phR.Yuhyung & "' "
            SQL = SQL & " AND pl_jinchal = '" & phR.Jinchal & "' "
            fselFst = False
            ' Val adds one numerically, and Trim turns the number back into the year string.
            cYear = Trim(Val(cYear) + 1)
        Loop
        ' fselFst is still True only when the loop never ran, that is when the start year is after
        ' the end year, so no query is sent.
        If fselFst Then Exit Function

        SQL = SQL & ") tbl WHERE 1=1 "
        ' With DcOutPrint 0, which is the default and what PrintData passes, DC rows are dropped.
        ' Otherwise they are kept and marked "DC" below.
        If DcOutPrint = "0" Then
            SQL = SQL & " AND pl_dc <> '1' "
        End If
        ' ihGubun "0" applies no ys_etc2 filter. Any other value keeps only items whose ys entry
        ' has that ys_etc2, so items with no ys match drop out.
        If ihGubun <> "0" Then SQL = SQL & " AND ys_etc2 = '" & ihGubun & "' "
        ' Rows with pl_outage = 0 stay split by their own ilto, haesu and yongbup. Rows with
        ' pl_outage > 0 for the same tewon and yscode merge into one row.
        SQL = SQL & " GROUP BY pl_tewon, pl_yscode, CASE WHEN pl_outage = 0 THEN pl_ilto END, CASE WHEN pl_outage = 0 THEN pl_haesu END, CASE WHEN pl_outage = 0 THEN pl_yongbup END "
        SQL = SQL & " ORDER BY pl_hcode, pl_tewon, pl_yscode, pl_ymd"

        dTable = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        Dim chpR As chPrtRecord
        Dim inx04 As Integer, inx03 As Integer
        If dTable.Rows.Count > 0 Then
            Pham_gdRecordRead = True
            For Each targetRow As DataRow In dTable.Rows
                chpR = New chPrtRecord
                With chpR
                    .PsyMedi = Trim(targetRow("ys_etc2") & "")
                    ' Only the first two characters of pl_hcode are kept; the "04" tests below
                    ' depend on that.
                    .hCode = Mid(Trim(targetRow("pl_hcode") & ""), 1, 2)
                    ' With NotInject set, rows with hCode "04" are skipped unless ys_etc2 is "1"
                    ' or "2". Skipped rows advance neither index.
                    If (NotInject = True) AndAlso (.PsyMedi <> "1" And .PsyMedi <> "2") AndAlso (.hCode = "04") Then Continue For
                    .ysCode = Trim(targetRow("pl_yscode") & "")
                    .ysMyung = Trim(targetRow("pl_ysmyung") & "")
                    .Ilto = targetRow("ilto")
                    .Haesu = CType(targetRow("haesu"), Integer)
                    .Chongto = targetRow("chongto")
                    .Ymd = Trim(targetRow("pl_ymd") & "")
                    .Yongbup = Trim(targetRow("pl_yongbup") & "")
                    .Chamgo = Trim(targetRow("pl_yongbup") & "")
                    ' Toyak is the per-dose amount rounded to two places, for example Ilto 3 and
                    ' Haesu 2 give 1.5. It is left unset when Haesu is 0, which avoids dividing by
                    ' zero.
                    If .Haesu > 0 Then
                        .Toyak = Round((.Ilto / .Haesu), 2)
                    End If
                    If Trim(targetRow("pl_dc") & "") = "1" Then
                        .Dc = "DC"
                    Else
                        .Dc = ""
                    End If
                    ' The prescriber is looked up per item only in filtered runs.
                    If ihGubun <> "0" Then
                        .jyDocUser = DocIDSearch(gdpR, chpR, gdpR.Saup)
                    End If
                    ' Only in the unfiltered run do hCode "04" rows go to chp04R. Every other row,
                    ' and every row of a filtered run, goes to chp03R, and each array grows by one
                    ' per row.
                    If (Trim(.hCode) = "04") And (Trim(ihGubun) = "0") Then
                        ReDim Preserve gdpR.chp04R(inx04)
                        gdpR.chp04R(inx04) = chpR
                        inx04 = inx04 + 1
                    Else
                        ReDim Preserve gdpR.chp03R(inx03)
                        gdpR.chp03R(inx03) = chpR
                        inx03 = inx03 + 1
                    End If
                End With
            Next
        End If

        dTable = Nothing
    End Function

    ''' <summary>
    ''' Reads from a per-month table named from JinryoDir, Saup, ".jy" and the first six characters
    ''' of the item date, so an item dated 20240315 uses the table ending ".jy202403". Returns
    ''' jy_docuser from the first non-DC match, or "" when there is none.
    ''' </summary>
    Friend Function DocIDSearch(gdR As gdPrtRecord, chpR As chPrtRecord, Saup As String) As String
        Dim SQL As String
        Dim dTable As DataTable

        DocIDSearch = ""

        SQL = " SELECT jy_docuser FROM " & WSREC.JinryoDir & Saup & ".jy" & Strings.Left(chpR.Ymd, 6)
        SQL = SQL & " WHERE jy_chart = '" & gdR.Chart & "' "
        SQL = SQL & " AND jy_weibgu = '" & gdR.Weibgu & "' "
        SQL = SQL & " AND jy_yuhyung = '" & gdR.Yuhyung & "' "
        SQL = SQL & " AND jy_yscode = '" & chpR.ysCode & "' "
        SQL = SQL & " AND jy_jinchal = '" & gdR.Jinchal & "' "
        SQL = SQL & " AND jy_dc <> '1' "
        dTable = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            DocIDSearch = Trim(dTable.Rows(0)("jy_docuser") & "")
        End If
        dTable = Nothing
    End Function

    ''' <summary>
    ''' Sets up three print options, index 0 unfiltered and indexes 1 and 2 for ys_etc2 "1" and "2",
    ''' all filled from the same YakgukForm controls. Each enabled group is read once for phR and
    ''' then printed.
    ''' </summary>
    Private Sub PrintData(phR As PhamRecord)

        Dim PR(2) As PrintOptionRecord
        Dim inTrue As Boolean
        Dim HyTrue As Boolean
        Dim DrugTrue As Boolean
        Dim idx As Integer
        Dim JejuSheet As FarPoint.Win.Spread.SheetView
        Dim gdR As gdPrtRecord

        For idx = 0 To 2
            ' Each option starts from YakPrintOption and then takes the form's copy counts and
            ' checkbox flags, so all three carry the same values.
            PR(idx) = YakPrintOption("", "", "")
            With PR(idx)
                .User = yUsrR.ID
                .UName = yUsrR.Name

                .DcOutPrint = 0

                .inMaesu = CType(Val(YakgukForm.cmbMaesu.Text), Integer)
                .HyMaesu = CType(Val(YakgukForm.cmbPMaesu.Text), Integer)
                .DrugMaesu = CType(Val(YakgukForm.cmbDMaesu.Text), Integer)

                .inPrint = IIf(YakgukForm.chkInPrint.Checked = True, 1, 0)
                .HyangPrint = IIf(YakgukForm.chkHyangjung.Checked = True, 1, 0)
                .DrugPrint = IIf(YakgukForm.chkDrug.Checked = True, 1, 0)
                .ChartPrint = IIf(YakgukForm.chkChartPrint.Checked = True, 1, 0)
                .YakPrint = IIf(YakgukForm.chkYakPrint.Checked = True, 1, 0)
            End With
        Next
        '   23.0630 인쇄용지 선택여부로 번들출력....
        inTrue = IIf(UCase(PR(0).inTrue) = "Y" And PR(0).inPrint = 1, True, False)
        ' A group is enabled only when its option flag is "Y" in either case and the matching
        ' checkbox is ticked. Both this group and the next one read the HyTrue flag of their own
        ' option.
        HyTrue = IIf(UCase(PR(1).HyTrue) = "Y" And CDbl(Trim(PR(1).HyangPrint)) = 1, True, False)
        DrugTrue = IIf(UCase(PR(2).HyTrue) = "Y" And CDbl(Trim(PR(2).DrugPrint)) = 1, True, False)
        JejuSheet = sprJoje.Sheets(0)
        Application.DoEvents()
        gdR = New gdPrtRecord

        If inTrue Then
            If Pham_gdRecordRead(phR, gdR, "0", PR(0).DcOutPrint, YakgukForm.chkNotInj.Checked) Then
                ' The group's gdpR array grows by one entry, with Inx counting the entries; a
                ' failed read adds nothing.
                ReDim Preserve PR(0).gdpR(PR(0).Inx)
                PR(0).gdpR(PR(0).Inx) = gdR
                PR(0).Inx += 1
            End If
        End If
        gdR = New gdPrtRecord
        If HyTrue = True Then
            If Pham_gdRecordRead(phR, gdR, "1", PR(1).DcOutPrint, YakgukForm.chkNotInj.Checked) Then
                ReDim Preserve PR(1).gdpR(PR(1).Inx)
                PR(1).gdpR(PR(1).Inx) = gdR
                PR(1).Inx += 1
            End If
        End If
        gdR = New gdPrtRecord
        If DrugTrue Then
            If Pham_gdRecordRead(phR, gdR, "2", PR(2).DcOutPrint, YakgukForm.chkNotInj.Checked) Then
                ReDim Preserve PR(2).gdpR(PR(2).Inx)
                PR(2).gdpR(PR(2).Inx) = gdR
                PR(2).Inx += 1
            End If
        End If

        ' Inx goes back to 0 before the printing calls receive the options.
        For idx = 0 To 2
            PR(idx).Inx = 0
        Next

        If inTrue Then
            ' A group whose gdpR array is Nothing is not printed.
            If PR(0).gdpR IsNot Nothing Then
                ' Each group catches its own print errors and shows them in a message box, so a
                ' failure doesn't stop the remaining groups.
                Try
                    inPrinting(PR(0), CType(Val(YakgukForm.cmbMaesu.Text), Integer))
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
        End If

        If HyTrue = True Then
            If PR(1).gdpR IsNot Nothing Then
                Try
                    hyPrinting(PR(1), "향정")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
        End If
        If DrugTrue = True Then
            If PR(2).gdpR IsNot Nothing Then
                Try
                    hyPrinting(PR(2), "마약")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reprints the record stored in the button's Tag; nothing prints when its PhAuto is 0 or less.
    ''' </summary>
    Private Sub 재출력_Click(sender As Object, e As EventArgs) Handles 재출력.Click
        Dim phR As PhamRecord = CType(재출력.Tag, PhamRecord)

        If phR.PhAuto > 0 Then
            PrintData(phR)
        End If
    End Sub

    ''' <summary>
    ''' Fills GmComboBox with a "0000" placeholder plus five-character gm codes that start with '2'
    ''' and have gm_yanghan 'Y'.
    ''' </summary>
    Private Sub GmComboSet()
        Dim SQL As String
        Dim dTable As DataTable
        Dim gmList As New Dictionary(Of String, String)

        GmComboBox.DataSource = Nothing
        gmList.Add("0000", "0000   선택안함")

        SQL = " SELECT gm_code, gm_myung FROM gm "
        SQL = SQL & " WHERE LEFT(gm_code,1) = '2' "
        SQL = SQL & " AND LENGTH(gm_code) = 5 "
        SQL = SQL & " AND gm_yanghan = 'Y' "
        SQL = SQL & " ORDER BY gm_code ASC "
        dTable = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            For Each targetRow As DataRow In dTable.Rows
                Dim gmCode As String, gmMyung As String
                ' The key drops the leading character, so "21234" becomes "1234". When two codes
                ' reduce to the same key, the first in code order is kept.
                gmCode = Mid(Trim(targetRow("gm_code") & ""), 2)
                gmMyung = Trim(targetRow("gm_myung") & "")
                If gmList.Keys.Contains(gmCode) = False Then gmList.Add(gmCode, (gmCode & "   " & gmMyung))
            Next
        End If
        dTable = Nothing

        With GmComboBox
            .ValueMember = "Key"
            .DisplayMember = "Value"
            .DataSource = New BindingSource(gmList, Nothing)
            ' When at least one code was loaded, the first loaded code is selected instead of the
            ' placeholder.
            If .Items.Count > 1 Then .SelectedIndex = 1
        End With
    End Sub

    ''' <summary>
    ''' True when any row of sheet 0 outside a span has "True" as the text of column C. It returns
    ''' at the first such row.
    ''' </summary>
    Private Function IsJojeSelected() As Boolean
        Dim JejuSheet As FarPoint.Win.Spread.SheetView
        Dim idx As Integer
        Dim IsT As Boolean = False

        JejuSheet = sprJoje.Sheets(0)
        For idx = 0 To JejuSheet.RowCount - 1
            ' GetSpanCell is not Nothing for cells that belong to a span, so those rows are
            ' skipped.
            If JejuSheet.GetSpanCell(idx, JejuSheet.Columns("C").Index) IsNot Nothing Then
            Else
                If JejuSheet.Cells(idx, JejuSheet.Columns("C").Index).Text = "True" Then
                    IsT = True
                    Return True
                End If
            End If
        Next
        Return IsT
    End Function

End Class
