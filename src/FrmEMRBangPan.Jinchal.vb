Imports System.IO.File
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModels.cspModels
Imports cspRefInterface.cspRefInterface
Imports miteNo.modEMRGallevel
Imports DevComponents.DotNetBar
Imports GrapeCity.Win
Imports Newtonsoft.Json
Imports DevExpress.XtraBars

Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns True unless the patient's latest admission on or before CurrentPatient.Ymd already
    ''' has a discharge date earlier than that day. In that case it returns False and hands the
    ''' discharge date back through TeYmd. A patient with no such admission counts as True, while a
    ''' failed query is logged and gives False with TeYmd untouched.
    ''' </summary>
    Public Function CheckInsurancePeriod(ByRef TeYmd As String) As Boolean
        Dim Rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim ChkYmd As String

        Try
            ' Dates are compared as text, so the column and CurrentPatient.Ymd must share one
            ' zero-padded format. Descending order puts the most recent admission in row 0.
            SQL = " SELECT it_ibymd FROM it "
            SQL += " WHERE it_chart  = '" & QuoteSqlText(CurrentPatient.Chart) & "' "
            SQL += " AND it_ibymd <= '" & QuoteSqlText(CurrentPatient.Ymd) & "' "
            SQL += " ORDER BY it_ibymd DESC "

            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
            If Rs.Rows.Count > 0 Then
                ChkYmd = Rs.Rows(0)("it_ibymd") & ""
                Rs = Nothing

                SQL = " SELECT it_teymd FROM it "
                SQL += " WHERE it_chart  = '" & QuoteSqlText(CurrentPatient.Chart) & "' "
                SQL += " AND it_ibymd = '" & QuoteSqlText(ChkYmd) & "' "
                ' Only rows of that same admission are checked. An empty it_teymd means not yet
                ' discharged and never matches.
                SQL += " AND it_teymd <> '' AND it_teymd < '" & QuoteSqlText(CurrentPatient.Ymd) & "' "
                Rs = My_SELECT(myCon, SQL, WSREC.DBDir)

                If Rs.Rows.Count > 0 Then
                    CheckInsurancePeriod = False
                    TeYmd = Trim(Rs.Rows(0)("it_teymd") & "")
                Else
                    CheckInsurancePeriod = True
                End If

                Rs = Nothing

            Else
                CheckInsurancePeriod = True
            End If
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            CheckInsurancePeriod = False
            Exit Function
        End Try

        Rs = Nothing
    End Function
    ''' <summary>
    ''' Resets the form to a blank state for the logged-in desk. The order matters: InwonCount fills
    ''' CurrentPatient.Ymd from dtpTDBDate when it is empty, and the UPDATE further down relies on
    ''' that date.
    ''' </summary>
    Private Sub Init()

        GdInit()

        cmdSave.Enabled = True
        BR.Num = ""
        ' The next report number is split into its six-character prefix and four-digit sequence,
        ' the same split btnMGumsaJo_Click uses.
        txtNum1.Text = Strings.Left(MaxYearNo(), 6)
        txtNum2.Text = Mid(MaxYearNo, 7, 4)
        lblJumin.Text = ""
        txtChartNum.Text = ""
        txtSuname.Text = ""
        txtNai.Text = ""
        txtSex.Text = ""
        txtTel.Text = ""
        txtJuso.Text = ""
        RemarksTextBox.Text = ""
        txtJujung.Text = ""
        txtDayjung.Text = ""
        txtXray.Text = ""
        txtSo.Text = ""
        panReport.Visible = False
        ActionButton.Enabled = False
        InsuranceCombo.Items.Clear()

        HosJungbo()
        InwonCount()
        CalClear()
        Call Makecal(CalendarSpread, dtpTDBDate, "", CalendarCells)

        With RecordSpread.ActiveSheet
            ' Existing rows are removed before the count is reset, so no text from the previous
            ' record survives the resize.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)

            .RowCount = 200
            .SetActiveCell(0, 0)
        End With

        Dim nRow As Integer
        For nRow = 0 To 1
            With HistorySpread.Sheets(nRow)
                If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            End With
        Next
        ' Sheet 0 gets 200 blank rows and sheet 1 gets 500.
        HistorySpread.Sheets(0).RowCount = 200
        HistorySpread.Sheets(1).RowCount = 500

        PatientList1.Clear()
        ' The timer handler is called directly so the patient list refreshes at once rather than
        ' on the next tick.
        Call Timer1_Tick(Timer1, New EventArgs)

        Dim SQL As String = ""
        ' Gubun is forced to "09", so the update below always targets table gd09.
        CurrentPatient.Gubun = "09"

        Try
            ' Every entry for the day still flagged gd_jinryochk '1' is reset to '0', except
            ' cancelled ones (gd_dc '1'). If this fails the method returns early and the doctor
            ' combos are not refilled.
            SQL = " UPDATE gd" & CurrentPatient.Gubun & " SET "
            SQL += " gd_jinryochk = '0' "
            SQL += " WHERE gd_gubun = '" & CurrentPatient.Gubun & "' "
            SQL += " AND gd_ymd = '" & CurrentPatient.Ymd & "' "
            SQL += " AND gd_jinryochk = '1' "
            SQL += " AND gd_dc <> '1' "
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        Call JinchalComboSet()

    End Sub
    Private Sub InputData()
        ' YearNum joins the two report-number boxes back into one key, prefix first.
        So.YearNum = txtNum1.Text & txtNum2.Text
        So.Chart = Trim(txtChartNum.Text)
        So.Suname = txtSuname.Text
        So.Jumin = wjJuminSeek(So.Chart, "")
        ' The age gets a space and the unit 세 appended, so "45" becomes "45 세".
        So.Nai = txtNai.Text & Space(1) & "세"
        So.Sex = Trim(txtSex.Text)
        So.Juso = Trim(txtJuso.Text)
        So.BalYmd = Format(dtpYmd.Value, "yyyy년MM월dd일")
        So.Byungname = Trim(txtHosName.Text)
        So.ByungJuso = Trim(txtHosJuso.Text)
        So.ByungTel = Trim(txtHosPhone.Text)
        So.ByungFax = Trim(txtHosFax.Text)
        So.Meonheo = Trim(txtMeonheo.Text)
        So.DocName = Trim(txtDoctorName.Text)

    End Sub
    ''' <summary>
    ''' Counts the checked, non-cancelled gd09 entries per gd_weibgu, first for the day and then for
    ''' the month, reading only the groups "1" and "2". An empty CurrentPatient.Ymd is first filled
    ''' from dtpTDBDate, and later steps of Init depend on that.
    ''' </summary>
    Public Sub InwonCount()
        Dim Rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim Inwon As Long

        If CurrentPatient.Ymd = "" Then
            CurrentPatient.Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
        End If

        Try
            SQL = " SELECT gd_weibgu, COUNT(*) FROM gd" & "09" & " WHERE gd_ymd = '" & CurrentPatient.Ymd & "' "
            SQL += " AND gd_gubun = '09' "
            SQL += " AND gd_chk = '1' "
            SQL += " AND gd_dc <> '1' "
            SQL += " GROUP BY gd_weibgu "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If Rs.Rows.Count > 0 Then
            For Each Rows As DataRow In Rs.Rows()
                If Rows(0) = "2" Then
                    Inwon = CLng(Rows(1))
                ElseIf Rows(0) = "1" Then
                    Inwon = CLng(Rows(1))
                End If
            Next
        End If

        Rs = Nothing

        Try
            SQL = " SELECT gd_weibgu, COUNT(*) FROM gd" & "09"
            ' The month count matches on the first six characters of gd_jupymd against those of
            ' CurrentPatient.Ymd.
            SQL = SQL & " WHERE LEFT(gd_jupymd, 6) = '" & Strings.Left(CurrentPatient.Ymd, 6) & "' "
            SQL += " AND gd_gubun = '09' "
            SQL += " AND gd_chk = '1' "
            SQL += " AND gd_dc <> '1' "
            SQL = SQL & " GROUP BY gd_weibgu "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If Rs.Rows.Count > 0 Then
            For Each Rows As DataRow In Rs.Rows()
                If Rows(0) = "2" Then
                    Inwon = CLng(Rows(1))
                ElseIf Rows(0) = "1" Then
                    Inwon = CLng(Rows(1))
                End If
            Next
        End If

        Rs = Nothing

    End Sub
    ''' <summary>
    ''' Finds the admission and claim period that cover Ymd for the chart and insurance type. The
    ''' three ByRef outputs are cleared first, so on False they are empty strings. A failed query is
    ''' logged and also gives False.
    ''' </summary>
    Public Function Itread(ByVal Chart As String, Yuhyung As String, ByVal Ymd As String, ByRef Ibymd As String, ByRef Chungymd As String, ByRef TeYmd As String) As Boolean

        'IT 입원기본 테이블 읽기
        Dim SQL As String = ""
        Dim RsIt As DataTable = Nothing

        Ibymd = ""
        Chungymd = ""
        TeYmd = ""

        Try
            SQL = " SELECT it.*, ich.* FROM it, ich "
            SQL += " WHERE it_chart = ch_chart "
            SQL += " AND it_ibymd = ch_ibymd "
            SQL = SQL & " AND it_chart = '" & QuoteSqlText(Chart) & "' "
            SQL = SQL & " AND it_ibymd <= '" & QuoteSqlText(Ymd) & "' "
            SQL = SQL & " AND ch_yuhyung = '" & QuoteSqlText(Yuhyung) & "'  "
            ' A claim row matches if its ch_gubun is '0' and it started on or before Ymd, whatever
            ' its end date. It also matches if Ymd lies between its start and end dates. Rows with
            ' ch_jabo '2' are left out.
            SQL = SQL & " AND ((ch_gubun = '0' AND ch_startymd <= '" & QuoteSqlText(Ymd) & "' ) "
            SQL = SQL & " OR (ch_startymd <= '" & QuoteSqlText(Ymd) & "' "
            SQL = SQL & " AND ch_endymd >= '" & QuoteSqlText(Ymd) & "' ))  "
            SQL += " AND ch_jabo <> '2' "

            ' The most recent start date comes first, and only row 0 fills the outputs.
            SQL += " ORDER BY ch_startymd DESC "
            RsIt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Itread = False
            Exit Function
        End Try

        If RsIt.Rows.Count = 0 Then
            Itread = False
            RsIt = Nothing
            Exit Function
        Else
            Itread = True
            Ibymd = Trim(RsIt.Rows(0)("it_ibymd") & "")
            Chungymd = Trim(RsIt.Rows(0)("ch_startymd") & "")
            TeYmd = Trim(RsIt.Rows(0)("ch_endymd") & "")    '퇴원처리일
        End If


        RsIt = Nothing

    End Function
    ''' <summary>
    ''' cmbBang must be filled before pandokJinchalLoad runs, because that method takes the doctor
    ''' code from the first two characters of cmbBang.Text.
    ''' </summary>
    Private Sub JinchalComboSet()

        '진료과 코드
        Call JinchalLoad(cmbJinchal)

        Call JinchalLoad(cmbBang, "16")

        Call pandokJinchalLoad()


    End Sub
    ''' <summary>
    ''' Fills a combo with "code name" for each doctor active on the date of dtpTDBDate, optionally
    ''' limited to one doctor_kwamok. cmbObj is late-bound, so any control with Items, Text and
    ''' Enabled works.
    ''' </summary>
    Private Sub JinchalLoad(ByVal cmbObj As Object, Optional ByVal Kwamok As String = "")
        Dim SQL As String = ""
        Dim Rs As DataTable = Nothing
        Dim Code As String
        Dim Myung As String
        Dim Jungji As String
        Dim CChk As String = ""
        Dim Ymd As String = ""

        Call JupYmd(dtpTDBDate, Ymd)


        ' The list is cleared before the query, so a failed query leaves the combo empty.
        cmbObj.Items.Clear()
        Try
            SQL = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
            SQL = SQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "' ) "
            SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "' )) "
            If Trim(Kwamok) <> "" Then
                SQL = SQL & " AND doctor_kwamok = '" & Kwamok & "' "
            End If
            ' Sorting by code and then by newest start date lets the loop keep only the first row
            ' per code. CChk holds the previous code, so rows 01 (newer), 01 (older) and 02 add
            ' just one entry for 01 and one for 02.
            SQL = SQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try


        If Rs.Rows.Count > 0 Then
            For Each Rows As DataRow In Rs.Rows()
                Code = Trim(Rows("doctor_code") & "")
                If Trim(CChk) = Trim(Code) Then
                    GoTo Con1
                End If
                Myung = Trim(Rows("doctor_myung") & "")
                Jungji = Trim(Rows("doctor_jungji") & "")
                With cmbObj
                    ' The text is set only while it is empty, so the first added entry becomes the
                    ' shown choice and an existing text is kept.
                    If Trim(.Text) = "" Then
                        .Text = Code & " " & Myung
                    End If
                    .Items.Add(Code & " " & Myung)
                End With
                CChk = Trim(Code)

Con1:
            Next
        End If


        Rs = Nothing

        ' A list with zero or one entry disables the combo, and nothing here enables it again.
        If cmbObj.Items.Count < 2 Then
            cmbObj.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Shows the newest active doctor record for Code on Ymd in cmbJinchal. When none matches, the
    ''' combo text stays as it was.
    ''' </summary>
    Public Sub JinchalQuery(ByVal Code As String, ByVal Ymd As String)

        Dim SQL As String = ""
        Dim Rs As DataTable = Nothing
        Dim Myung As String
        Dim Jinchal As String

        Try
            SQL = " SELECT doctor_code, doctor_myung FROM doctor "
            SQL = SQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & QuoteSqlText(Ymd) & "' ) "
            SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & QuoteSqlText(Ymd) & "' AND doctor_jungji >= '" & QuoteSqlText(Ymd) & "' ))"
            SQL = SQL & " AND doctor_code = '" & QuoteSqlText(Code) & "' "
            SQL = SQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try


        If Rs.Rows.Count > 0 Then
            Jinchal = Trim(Rs.Rows(0)("doctor_code") & "")
            Myung = Trim(Rs.Rows(0)("doctor_myung") & "")
            cmbJinchal.Text = Jinchal & " " & Myung
        End If

        Rs = Nothing

    End Sub
    Private Sub JNSOResult()

        Dim Rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim RECODE2 As String = "1"

        ' An empty code means the search returned nothing, so focus goes to txtSo instead.
        If RECODE = "" Then
            txtSo.Focus()
            Exit Sub
        End If

        ' The first two characters of the code are dropped before the lookup, so "XY1234" looks up
        ' "1234".
        RECODE = Trim(Mid(modEMRGallevel.RECODE, 3))

        Try
            SQL = "SELECT so_code, so_myung FROM so " & "WHERE so_code = '" & RECODE & "' AND so_gubun = '" & RECODE2 & "' "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If Rs.Rows.Count > 0 Then

            If Not String.IsNullOrEmpty(Rs.Rows(0)("so_myung") & "") Then
                ' The phrase is appended after two line breaks: to the report box when panReport
                ' is shown, otherwise to txtSo.
                If panReport.Visible = True Then
                    txtChReport.Text = txtChReport.Text & vbCrLf & vbCrLf & Trim(Rs.Rows(0)("so_myung")) & ""
                Else
                    txtSo.Text = txtSo.Text & vbCrLf & vbCrLf & Trim(Rs.Rows(0)("so_myung")) & ""
                End If

            End If

            Rs = Nothing
            RECODE = ""

        Else
            Rs = Nothing
            txtChReport.Focus()
            RECODE = ""
        End If

    End Sub
    Private Sub Jujung()
        Dim SQL As String = ""
        Dim Rs As DataTable = Nothing
        Dim Chart As String

        ' Copies the first sjc_jc value for the chart into txtJujung. An empty chart or no row
        ' leaves the box unchanged.
        Chart = txtChartNum.Text

        If Chart = "" Then Exit Sub

        Try
            SQL = " SELECT sjc_jc FROM sjc WHERE sjc_chart = '" & QuoteSqlText(Chart) & "'"
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If Rs.Rows.Count = 0 Then
            Rs = Nothing
            Exit Sub
        End If

        txtJujung.Text = Trim(Rs.Rows(0)("sjc_jc")) & ""

        Rs = Nothing

    End Sub
    '진료과 코드 네임 읽기
    Private Sub KwamokQuery(ByVal Jinchal As String, ByRef Myung As String, ByVal Ymd As String)
        ' The doctor is looked up by CurrentPatient.Jinchal, and the newest active record supplies
        ' its doctor_kwamok. The name comes from the kt code whose first two characters are "16"
        ' and whose last two equal that value, excluding "00". With no match, Myung keeps its
        ' value.
        Dim Rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim Rs2 As DataTable = Nothing
        Dim SQL2 As String = ""

        Try
            SQL = " SELECT doctor_kwamok FROM doctor "
            SQL = SQL & " WHERE doctor_code = '" & CurrentPatient.Jinchal & "' "
            SQL = SQL & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "' ) "
            SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "' ))"

            SQL = SQL & " ORDER BY doctor_ymd DESC "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If Rs.Rows.Count > 0 Then

            Try
                SQL2 = " SELECT kt_myung FROM kt "
                SQL2 = SQL2 & " WHERE RIGHT(kt_code, 2) = '" & Rs.Rows(0)("doctor_kwamok") & "' "
                SQL2 = SQL2 & " AND LEFT(kt_code, 2) = '16' "
                SQL2 = SQL2 & " AND RIGHT(kt_code,2) <> '00' "

                Rs2 = My_SELECT(myCon, SQL2, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(SQL2, True)
                Exit Sub
            End Try

            If Rs2.Rows.Count > 0 Then
                Myung = Trim(Rs2.Rows(0)("kt_myung"))
            End If

            Rs2 = Nothing
        End If

        Rs = Nothing

    End Sub
    ''' <summary>
    ''' Enables the save, cancel and print buttons and the two groups when Intrue is True, and
    ''' disables them otherwise. The two cmdExit sub-items always take opposite states.
    ''' </summary>
    Private Sub Logchk(ByVal Intrue As Boolean)

        If Intrue Then
            cmdSave.Enabled = True
            cmdCancel.Enabled = True
            cmdPrint.Enabled = True
            grpJo.Enabled = True
            grpDemon.Enabled = True
        Else
            cmdSave.Enabled = False
            cmdCancel.Enabled = False
            cmdPrint.Enabled = False
            grpJo.Enabled = False
            grpDemon.Enabled = False
        End If


        If Intrue Then
            cmdExit.SubItems(0).Enabled = False
            cmdExit.SubItems(1).Enabled = True
        Else
            cmdExit.SubItems(0).Enabled = True
            cmdExit.SubItems(1).Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the next report number. The prefix is yyyyMM from dtpYmd, or from today when its text
    ''' is empty. The sequence is four digits, one past the highest non-cancelled bre_num with that
    ''' prefix.
    ''' </summary>
    Private Function MaxYearNo() As String

        Dim MMax As Long
        Dim StrKey As String
        Dim RsMax As DataTable = Nothing
        Dim SQL As String = ""
        Dim Ymd As String

        If dtpYmd.Text <> "" Then
            Ymd = Format(dtpYmd.Value, "yyyyMM")
        Else
            Ymd = Format(Date.Now, "yyyyMM")
        End If

        Try
            SQL = " SELECT IFNULL(MAX(bre_num), '') as brenum FROM breport "
            SQL = SQL & " WHERE LEFT(bre_num ,  6) = '" & Ymd & "' "
            SQL += " AND bre_dc <> '1' "

            RsMax = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            ' A failed query still returns a usable number, with sequence "0001".
            MaxYearNo = Ymd & "0001"
            Exit Function
        End Try

        If RsMax.Rows.Count = 0 Then
            MaxYearNo = Ymd & "0001"
            RsMax = Nothing
            Exit Function
        End If

        ' No previous number gives sequence 1. Otherwise the characters from the seventh on are
        ' incremented, so a highest number ending in "0012" gives 13, formatted "0013". Past 9999
        ' the sequence formats with five digits.
        If String.IsNullOrEmpty(RsMax.Rows(0)("brenum") & "") Or Trim(RsMax.Rows(0)("brenum") & "") = "" Then
            MMax = "0001"
        Else
            MMax = Mid(RsMax.Rows(0)("brenum") & "", 7) + 1
        End If
        StrKey = Format(Val(MMax), "0000")
        MaxYearNo = Ymd & StrKey
        RsMax = Nothing
    End Function
    ''' <summary>
    ''' Doubles each backslash and single quote for use inside a single-quoted SQL literal, so a'b
    ''' becomes a''b. Nothing gives "".
    ''' </summary>
    Private Function QuoteSqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Sets MPage to the number of pages needed for the lines in view. A page holds 35 lines when
    ''' WSREC.PandokPrt starts with "2", otherwise 23. It works from UBound(view), so with UBound 50
    ''' and 23 lines, 50 \ 23 = 2 plus a remainder of 4 gives 3 pages.
    ''' </summary>
    Private Sub PageCount()
        Dim Line As Integer

        If Strings.Left(WSREC.PandokPrt, 1) = "2" Then
            Line = 35
        Else
            Line = 23
        End If

        MPage = UBound(view) \ Line

        If UBound(view) Mod Line > 0 Then
            MPage = MPage + 1
        End If

    End Sub
End Class
