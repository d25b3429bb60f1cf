' Loads and resets the test-room form, fills its history sheets and flags result values outside
' stored reference limits. ChogiLoad sets up controls and calls Init, which clears the patient
' fields, assigns Nothing to GdInfo and sets its Gubun to "03" before the queries run. DCQuery and
' ChHisQuery read the monthly hch tables, whose names are built from the first six characters of a
' date, and write into sheets 2 and 1 of HistorySheet. For each history row ChHisQuery calls
' kgsJungsangSeek to fetch the limits from kgs and abNormalCheck to choose a colour. Every query
' goes through myCon, WSREC.DBDir and the shared GdInfo and hgUsrR records.
Imports cspCalculateStructure
Imports cspDrawPrint
Imports cspModCommon
Imports cspModComRecord.modComRecord
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread

Partial Public Class frmhEMRGumsa
    Inherits OfficeForm

    Private Sub ChogiLoad()

        PatientList1.ActiveSheetIndex = 0
        HistorySheet.ActiveSheetIndex = 0

        ' A logged-in user whose Jinchal is anything other than blank, "99" or "01" gets Save and
        ' Next disabled here.
        If Trim(hgUsrR.ID) <> "" Then
            Dim USEYN = (hgUsrR.Jinchal = "" Or hgUsrR.Jinchal = "99" Or hgUsrR.Jinchal = "01")
            If Not USEYN Then
                cmdSave.Enabled = False
                cmdNext.Enabled = False
            End If
        End If
        ' The hgd03 index and table changes run before Init, which issues queries against these
        ' tables.
        hgd03AddIndex()
        AlterTable()
        dtpTDBDate.Value = Date.Now
        Init()
        If WSREC.PassYn Then
            Me.Text = "한방검사실[" & hgUsrR.ID & "-" & hgUsrR.Name & "]"
        End If

        ' Either setup flag set to "Y", in any letter case, shows btnForm.
        btnForm.Visible = UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y"

        hTableChk("")

        ' The beep choices are rebuilt each load and index 0, the first entry, is selected by
        ' default; the selected item is later handed to BEEPCHECK on every timer tick.
        With cmbBeep.Items
            .Clear()
            .Add(" 해당없음")
            .Add("0 추가시마다")
            .Add("1 명대기시")
            .Add("2 명대기시")
            .Add("3 명대기시")
            .Add("4 명대기시")
            .Add("5 명이상 대기시")
            .Add("7 추가(입원)시메세지")
            .Add("8 추가(외래)시메세지")
            .Add("9 추가(전체)시메세지")
        End With
        cmbBeep.SelectedIndex = 0
        ' JupYmd is given the date picker and the empty Jupdate, and the resulting value is passed
        ' on to Jinryochk0.
        Dim Jupdate As String = ""
        JupYmd(dtpTDBDate, Jupdate)
        Jinryochk0(Jupdate)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped while BEEPCHECK runs so no further tick starts during the check. It
        ' is restarted after any error, and a direct call from Init also leaves Timer1 enabled.
        Timer1.Enabled = False
        Try
            BEEPCHECK(Me, cmbBeep, dtpTDBDate, PatientList1.Sv.FpSpread, hgUsrR, "hgd", "03")
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Without = True keeps GdInfo, the patient list and the beep check untouched and only clears
    ''' the fields, labels and sheets.
    ''' </summary>
    Private Sub Init(Optional Without As Boolean = False)
        If Without = False Then GdInfo = Nothing

        cmdSave.Enabled = True
        cmdNext.Enabled = True

        lblJumin.Text = ""
        lblChkChk.Text = "Y"
        txtChartNum.Text = ""
        txtSuname.Text = ""
        txtNai.Text = ""
        txtSex.Text = ""
        txtTel.Text = ""
        txtHpTel.Text = ""
        txtJuso.Text = ""
        txtMemo.Text = ""
        txtTki.Text = ""
        txtJujung.Text = ""
        txtDayJung.Text = ""
        txtWardMemo.Text = ""
        ltxtBsCode.Text = ""
        cmbJinchal.Text = ""
        cmbJinchal.Items.Clear()
        cmbYuhyung.Text = ""
        cmbYuhyung.Items.Clear()
        BtnPastMemo1.Clear()

        ' Each status cell on sprPState is blanked through InfoSet by its label, so a new patient
        ' shows no stale status.
        InfoSet(sprPState.Sheets(0), "환자정보") = ""
        InfoSet(sprPState.Sheets(0), "낙상") = ""
        InfoSet(sprPState.Sheets(0), "욕창") = ""
        InfoSet(sprPState.Sheets(0), "통증") = ""
        InfoSet(sprPState.Sheets(0), "MMSE") = ""
        InfoSet(sprPState.Sheets(0), "GDS") = ""
        InfoSet(sprPState.Sheets(0), "CDR") = ""

        HistorySheet.ActiveSheetIndex = 0

        ' DoEvents lets pending UI messages run before the count and calendar queries.
        Application.DoEvents()
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd03", dtpTDBDate.Value, "")
        Makecal_Dic(CalendarSheet.Sheets(0), dtpTDBDate.Value)

        ' Setting RowCount to 0 and then to 200 discards all old cell contents and leaves 200
        ' empty rows.
        sprSk.Sheets(0).RowCount = 0
        sprSk.Sheets(0).RowCount = 200

        For II As Integer = 0 To 2
            HistorySheet.Sheets(II).RowCount = 0
            HistorySheet.Sheets(II).RowCount = 200
        Next

        ' Gubun "03" matches the hgd03 table and the ch_gubun = '03' filter used by the queries
        ' below.
        GdInfo.Gubun = "03"

        If Without = False Then
            PatientList1.Clear()
            ' The beep check is run once right away instead of waiting for the next tick.
            Timer1_Tick(Nothing, Nothing)
        End If

        Jinryochk0("")
    End Sub

    Public Sub ListLoad(Optional ymd As String = Nothing)
        PatientList1.ListLoad(ymd, "00", Nothing)
    End Sub

    ''' <summary>
    ''' Returns True when VAlues falls outside the limits for the patient's group: child limits when
    ''' Nai is below 8, otherwise male limits for Sex "M" and female limits for anything else. With
    ''' high 10 and low 5, a value of 12 or 3 gives True and 7 gives False. With only a low limit of
    ''' 5, a value of 100 gives False.
    ''' </summary>
    Private Function abNormalCheck(Sex As String, Nai As Integer, VAlues As Single, kgsR As kgsRecord) As Boolean
        Dim pLH As Single = 0
        Dim pLL As Single = 0

        If Nai < 8 Then     '소아일경우
            ' The limits arrive as strings and are converted only when IsNumeric accepts them.
            If IsNumeric(kgsR.ChildHigh) Then pLH = kgsR.ChildHigh
            If IsNumeric(kgsR.ChildLow) Then pLL = kgsR.ChildLow
        Else
            If Trim(Sex) = "M" Then
                If IsNumeric(kgsR.MaleHigh) Then pLH = kgsR.MaleHigh
                If IsNumeric(kgsR.MaleLow) Then pLL = kgsR.MaleLow
            Else
                If IsNumeric(kgsR.FemaleHigh) Then pLH = kgsR.FemaleHigh
                If IsNumeric(kgsR.FemaleLow) Then pLL = kgsR.FemaleLow
            End If
        End If
        ' Missing or non-numeric limits stay 0. When both are 0 the result is never assigned, so
        ' the function returns False and nothing is flagged. A missing high
        ' limit leaves the top of the range open.
        If (pLH = 0 And pLL = 0) = False Then
            If (pLH <> 0 And VAlues > pLH) Or VAlues < pLL Then    '비정상
                abNormalCheck = True
            Else
                abNormalCheck = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Fills sheet 2 with the patient's rows marked ch_dc = '1' for one date. The filters come from
    ''' GdInfo, not from the Chart argument.
    ''' </summary>
    Private Sub DCQuery(Chart As String, Ymd As String)
        Dim Gumsa As String
        Dim iRow As Integer
        Dim Mydg As DataTable = Nothing

        TableCreate(myCon, "hsupport", WSREC.DBDir, "hgd03")
        ' When Ymd is blank, JupYmd is called with the date picker to supply it.
        If Trim(Ymd) = "" Then JupYmd(dtpTDBDate, Ymd)

        If Trim(txtChartNum.Text) = "" Then Exit Sub

        ' The eight-digit birthDay is shown with dashes, so 12345678 becomes "( 1234-56-78 )".
        lblJumin.Text = "( " & Format(Val(GdInfo.birthDay), "0000-00-00") & " )"

        Try
            ' The table is chosen per month from the first six characters of Ymd, so Ymd must be
            ' at least six characters long.
            Gumsa = " SELECT * FROM hch" & Microsoft.VisualBasic.Left(Ymd, 6) & ""
            Gumsa &= " WHERE ch_saup = '" & SqlText(GdInfo.Saup) & "' "
            Gumsa &= " AND ch_weibgu = '" & SqlText(GdInfo.Weibgu) & "' "
            Gumsa &= " AND ch_chart = '" & SqlText(GdInfo.Chart) & "' "
            Gumsa &= " AND ch_yuhyung = '" & SqlText(GdInfo.Yuhyung) & "' "
            Gumsa &= " AND ch_jinchal = '" & SqlText(GdInfo.Jinchal) & "' "
            Gumsa &= " AND ch_ymd = '" & SqlText(Ymd) & "' "
            Gumsa &= " AND ch_gubun = '03' "
            Gumsa &= " AND ch_sebugubun = '" & SqlText(GdInfo.SebuGubun) & "' "
            Gumsa &= " AND ch_dc = '1' "
            Gumsa &= " ORDER BY ch_dup1 ASC, ch_dup ASC "

            Mydg = My_SELECT(myCon, Gumsa, WSREC.DBDir)
            If Mydg.Rows.Count = 0 Then
                Mydg = Nothing
                Exit Sub
            End If
            With HistorySheet.Sheets(2)
                .SetActiveCell(0, 0)
                For Each DR As DataRow In Mydg.Rows
                    ' iRow starts at 0 and rows are written from the top of the sheet without
                    ' clearing it first; Init provides the 200 empty rows.
                    Dim ChR As chRecord : ChR = Nothing

                    ChR.Auto = DR.Item("ch_auto")
                    ChR.Dup1 = DR.Item("ch_dup1")
                    ChR.jyAuto = DR.Item("ch_jyauto")
                    ChR.Myung = Trim(DR.Item("ch_myung") & "")
                    ChR.ysCode = Trim(DR.Item("ch_yscode") & "")
                    ChR.Chamgo = Trim(DR.Item("ch_chamgo") & "")
                    ChR.Jinchal = Trim(DR.Item("ch_jinchal") & "")
                    ChR.subCode = Trim(DR.Item("ch_subcode") & "")
                    ChR.subMyung = Trim(DR.Item("ch_submyung") & "")
                    ChR.Yongbup = Trim(DR.Item("ch_yongbup") & "")
                    ChR.sutakChk = Trim(DR.Item("ch_sutakchk") & "")
                    ChR.Username = Trim(DR.Item("ch_username") & "")
                    ChR.mCodeGubun = Trim(DR.Item("ch_mcodegubun") & "")

                    ' Any kind other than "M", or "J" in either case, is stored as "G". Only M and
                    ' J rows then get the code, usage and name columns.
                    If Trim(ChR.mCodeGubun) <> "M" And UCase((ChR.mCodeGubun)) <> "J" Then
                        ChR.mCodeGubun = "G"
                    End If

                    If UCase(ChR.mCodeGubun) = "M" Or UCase(ChR.mCodeGubun) = "J" Then
                        .Cells(iRow, 0).Value = ChR.ysCode
                        .Cells(iRow, 1).Value = ChR.Yongbup
                        .Cells(iRow, 2).Value = ChR.Myung
                    End If
                    .Cells(iRow, 3).Value = ChR.subCode
                    .Cells(iRow, 4).Value = ChR.subMyung
                    If Trim(ChR.sutakChk) = "1" Then
                        .Cells(iRow, 5).Value = "√"
                    Else
                        .Cells(iRow, 5).Value = ""
                    End If
                    .Cells(iRow, 6).Value = ChR.Chamgo
                    ' Column 7 shows the current GdInfo.Jinchal, not the row's own ch_jinchal.
                    .Cells(iRow, 7).Value = Trim(GdInfo.Jinchal)
                    .Cells(iRow, 8).Value = ChR.Username
                    ' Columns 9 to 12 hold the sequence, kind and the two auto keys for the row.
                    .Cells(iRow, 9).Value = ChR.Dup1
                    .Cells(iRow, 10).Value = ChR.mCodeGubun
                    .Cells(iRow, 11).Value = ChR.Auto
                    .Cells(iRow, 12).Value = ChR.jyAuto
                    iRow += 1
                Next
            End With

            Mydg = Nothing

        Catch ex As Exception
            Mydg = Nothing
            ErrLog2(ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the six reference limits of the first matching kgs row into kgsR as strings, with
    ''' nulls turned into "". No match sets all six to "". An exception is logged and leaves kgsR as
    ''' the caller passed it.
    ''' </summary>
    Private Sub kgsJungsangSeek(ysCode As String, subCode As String, ByRef kgsR As kgsRecord)
        Dim Gumsa As String
        Dim Mydg As DataTable : Mydg = Nothing
        Try
            Gumsa = " SELECT gs_malehigh, gs_malelow, gs_femalehigh, gs_femalelow, gs_childhigh, gs_childlow FROM kgs "
            Gumsa &= " WHERE  gs_code = '" & SqlText(ysCode) & "' "
            Gumsa &= " AND gs_subcode = '" & SqlText(subCode) & "' "

            Mydg = My_SELECT(myCon, Gumsa, WSREC.DBDir)
            If Mydg.Rows.Count = 0 Then
                kgsR.MaleHigh = ""
                kgsR.MaleLow = ""
                kgsR.FemaleHigh = ""
                kgsR.FemaleLow = ""
                kgsR.ChildHigh = ""
                kgsR.ChildLow = ""
            Else
                kgsR.MaleHigh = Mydg.Rows(0)("gs_malehigh") & ""
                kgsR.MaleLow = Mydg.Rows(0)("gs_malelow") & ""
                kgsR.FemaleHigh = Mydg.Rows(0)("gs_femalehigh") & ""
                kgsR.FemaleLow = Mydg.Rows(0)("gs_femalelow") & ""
                kgsR.ChildHigh = Mydg.Rows(0)("gs_childhigh") & ""
                kgsR.ChildLow = Mydg.Rows(0)("gs_childlow") & ""
            End If
            Mydg = Nothing

        Catch ex As Exception
            Mydg = Nothing
            ErrLog2(ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Fills sheet 1 with all past visits for the chart, newest date first. Each visit date from
    ''' hgd03 leads to a second query on that month's hch table.
    ''' </summary>
    Private Sub ChHisQuery()
        Dim Mydg As DataTable : Mydg = Nothing
        Dim Chart As String
        Dim iRow As Integer
        Dim curYmd As String = ""
        Dim curYsCode As String = ""

        Dim PastQuery As String
        Dim CheckYmd As String
        Dim Username As String

        Chart = txtChartNum.Text
        If Chart = "" Then Exit Sub
        ' The chart is escaped by doubling backslashes and single quotes before it goes into both
        ' queries.
        Dim SqlChart As String = Replace(Replace(Chart, "\", "\\"), "'", "''")
        Try
            PastQuery = " SELECT gd_ymd, gd_cusername FROM hgd03 "
            PastQuery &= " WHERE gd_chk  <> '0' "
            PastQuery &= " AND gd_chart = '" & SqlChart & "' "
            PastQuery &= " AND gd_weibgu = '" & SqlText(GdInfo.Weibgu) & "' "
            PastQuery &= " AND gd_dc <> '1' "
            ' cls열람.MakeQuery appends a further condition built from the user, chart and Weibgu
            ' before the ORDER BY.
            PastQuery &= cls열람.MakeQuery("gd_ymd", hgUsrR, Chart, GdInfo.Weibgu)
            PastQuery &= " ORDER BY gd_ymd DESC "

            Mydg = My_SELECT(myCon, PastQuery, WSREC.DBDir)
            With HistorySheet.Sheets(1)
                ' The sheet is emptied and resized before the empty check, so a patient without
                ' visits is left with a blank sheet.
                .RowCount = 0
                .RowCount = 99999
                If Mydg.Rows.Count = 0 Then
                    Mydg = Nothing
                    Exit Sub
                End If

                For Each DR2 As DataRow In Mydg.Rows
                    CheckYmd = Trim(DR2.Item("gd_ymd"))
                    Username = Trim(DR2.Item("gd_cusername") & "")

                    PastQuery = " SELECT * FROM hch" & Microsoft.VisualBasic.Left(CheckYmd, 6) & " "
                    PastQuery &= " WHERE  ch_ymd = '" & SqlText(CheckYmd) & "' AND ch_chart = '" & SqlChart & "' "
                    PastQuery &= " AND ch_gubun = '03' "
                    PastQuery &= " AND ch_weibgu = '" & SqlText(GdInfo.Weibgu) & "' "
                    PastQuery &= " AND ch_dc <> '1' "
                    PastQuery &= " ORDER BY ch_dup1 ASC, ch_dup ASC "

                    Dim MydgHis As DataTable
                    MydgHis = My_SELECT(myCon, PastQuery, WSREC.DBDir)
                    If MydgHis.Rows.Count = 0 Then
                        MydgHis = Nothing
                        ' A date with no hch rows adds no line to the sheet.
                        Continue For
                    End If

                    For Each DR3 As DataRow In MydgHis.Rows
                        Dim ChR As chRecord = Nothing
                        ChR.Ymd = DR3.Item("ch_ymd")
                        ChR.Gumymd = DR3.Item("ch_gumymd")
                        ChR.Chk = Trim(DR3.Item("ch_chk") & "")
                        ChR.Myung = Trim(DR3.Item("ch_myung") & "")
                        ChR.ysCode = Trim(DR3.Item("ch_yscode") & "")
                        ChR.Values = Trim(DR3.Item("ch_values") & "")
                        ChR.Chamgo = Trim(DR3.Item("ch_chamgo") & "")
                        ChR.Jinchal = Trim(DR3.Item("ch_jinchal") & "")
                        ChR.subCode = Trim(DR3.Item("ch_subcode") & "")
                        ChR.subMyung = Trim(DR3.Item("ch_submyung") & "")
                        ChR.Yongbup = Trim(DR3.Item("ch_yongbup") & "")
                        ChR.sutakChk = Trim(DR3.Item("ch_sutakchk") & "")
                        ChR.Jungsang = Trim(DR3.Item("ch_jungsang") & "")
                        ChR.Username = Trim(DR3.Item("ch_username") & "")
                        ChR.mCodeGubun = Trim(DR3.Item("ch_mcodegubun") & "")

                        ' The date columns are written only on the first row of each date, and
                        ' curYsCode is reset then so the first code of a new date is always shown.
                        ' For dates A, A, B with codes X, X, X, the code appears on rows 1 and 3.
                        If curYmd <> ChR.Ymd Then
                            If Len(ChR.Ymd) = 8 Then
                                .Cells(iRow, 0).Value = Format(Val(ChR.Ymd), "0000-00-00")
                            End If
                            If Len(ChR.Gumymd) = 8 Then
                                .Cells(iRow, 1).Value = Format(Val(ChR.Gumymd), "0000-00-00")
                            End If
                            curYmd = ChR.Ymd
                            curYsCode = ""
                        End If

                        ' Within one date, a repeated code leaves columns 2 to 4 blank, which
                        ' groups its sub-items visually.
                        If curYsCode <> ChR.ysCode Then
                            .Cells(iRow, 2).Value = ChR.ysCode
                            .Cells(iRow, 3).Value = ChR.Yongbup
                            .Cells(iRow, 4).Value = ChR.Myung
                            curYsCode = ChR.ysCode
                        End If
                        .Cells(iRow, 5).Value = ChR.subCode
                        .Cells(iRow, 6).Value = ChR.subMyung
                        If ChR.sutakChk = "1" Then
                            .Cells(iRow, 7).Value = "√"
                        Else
                            .Cells(iRow, 7).Value = ""
                        End If
                        .Cells(iRow, 8).Value = ChR.Values
                        .Cells(iRow, 9).Value = ChR.Jungsang
                        .Cells(iRow, 10).Value = ChR.Chamgo
                        .Cells(iRow, 11).Value = ChR.Username
                        .Cells(iRow, 12).Value = ChR.Jinchal

                        .Cells(iRow, 13).Value = Username
                        .Cells(iRow, 14).Value = ChR.mCodeGubun
                        Dim kgsR As kgsRecord = Nothing
                        ' One kgs lookup runs for every history row. The raw limit strings are
                        ' kept in columns 15 to 20.
                        kgsJungsangSeek(ChR.ysCode, ChR.subCode, kgsR)
                        .Cells(iRow, 15).Value = kgsR.MaleHigh
                        .Cells(iRow, 16).Value = kgsR.MaleLow
                        .Cells(iRow, 17).Value = kgsR.FemaleHigh
                        .Cells(iRow, 18).Value = kgsR.FemaleLow
                        .Cells(iRow, 19).Value = kgsR.ChildHigh
                        .Cells(iRow, 20).Value = kgsR.ChildLow

                        If UCase(ChR.mCodeGubun) = "M" Then
                            ColorFont(1, iRow, "M", 2)
                        ElseIf UCase(ChR.mCodeGubun) = "J" Then
                            ColorFont(1, iRow, "J", 2)
                        Else
                            ColorFont(1, iRow, "G", 2)
                        End If

                        ' Only numeric values are checked. Out-of-range values turn column 7 red,
                        ' J rows in range turn blue, others black; non-numeric values keep their
                        ' colour. Nai is converted with Val, so a blank age counts as 0 and the
                        ' child limits are used.
                        If IsNumeric(ChR.Values) Then
                            If abNormalCheck(GdInfo.Sex, CInt(Val(GdInfo.Nai)), CDec(ChR.Values), kgsR) = True Then .Cells(iRow, 7).ForeColor = Color.Red Else If UCase(ChR.mCodeGubun) = "J" Then .Cells(iRow, 7).ForeColor = Color.Blue Else .Cells(iRow, 7).ForeColor = Color.Black
                        End If

                        iRow += 1
                    Next
                Next
            End With
            Mydg = Nothing

        Catch ex As Exception
            Mydg = Nothing
            ' The full exception text, including the stack, is logged here, while the other
            ' methods log only the message.
            ErrLog2(ex.ToString, True)
        End Try

    End Sub

End Class
