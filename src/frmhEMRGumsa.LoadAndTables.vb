' Runs the life cycle of a lab screen form and the database tables it needs. The constructor
' restores the layout, applies the default Weibgu setting, and makes sure the working tables
' exist. Load opens the connection if needed, sets today's date and runs ChogiLoad. After Load
' finishes, every date change checks for the month table, rebuilds the calendar, clears and
' reloads the lists, reruns the day queries, and finally rebinds the memo button. Closing disposes
' the timer, closes the loading window and writes a login-log entry. hgd03AddIndex and AlterTable
' apply schema changes with errors ignored.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmhEMRGumsa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Sends WM_CLOSE to the window whose handle is in LoadingHwnd, but only when that handle is
    ''' nonzero; a zero handle skips the call.
    ''' </summary>
    Public Sub callFormUnload()
        If LoadingHwnd <> 0 Then
            Call SendMessage(LoadingHwnd, WM_CLOSE, 0, 0)
        End If
    End Sub

    Private Sub frmhEMRGumsa_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The null-conditional call means a Timer1 that is Nothing is skipped instead of throwing.
        Timer1?.Dispose()
        callFormUnload()
        modCommon.LoginLogInsert_Out(LogAuto, hgUsrR, "한방검사실")
        Me.Dispose()
    End Sub

    Private Sub SetDefaultWeibgu()
        Dim sDefaultWeibgu As String = SettingUtils.HGumsaDefaultWeibgu

        ' The setting string goes straight to CheckedIndex, while Val turns it into a number for
        ' Weibgu; for example, "2" selects index 2 and sets Weibgu to 2.
        defaultWeibControl.CheckedIndex = sDefaultWeibgu
        PatientList1.Weibgu = Val(sDefaultWeibgu) '유틸리티에 등록된 값으로 화면 재설정

        ' This must come after Weibgu is set, because SetVisibleControls reads it.
        SetVisibleControls()
    End Sub

    Private Sub SetVisibleControls()
        ' When Weibgu is 2, both ltxtBsCode and sprPState are hidden; any other value shows them.
        ltxtBsCode.Visible = (PatientList1.Weibgu <> "2")
        sprPState.Visible = (PatientList1.Weibgu <> "2")
    End Sub

    Sub New()

        ' Set before InitializeComponent so that dtpTDBDate_ValueChanged ignores every date change
        ' raised while the form is built and loaded, including the date set in frmhEMRGumsa_Load.
        ' frmhEMRGumsa_Load sets it back to True as its last step.
        FormLoadChk = False

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        LoadLayout(Me, LAYOUT_KEY)
        SetDefaultWeibgu()

        ' 로드시에 Setup 값에 따라 스프레드의 비급여 행 Visible 설정
        If WSREC.UseCommonForm = False Then
            sprPState.Sheets(0).Rows(1).Visible = False
        End If


        Dim dbym As String
        ' dbym is six digits, year then month, so the hch table created below is named for the
        ' current month in the hsupport schema.
        dbym = Format(Date.Now, "yyyyMM")
        Call TableCreate(myCon, "", WSREC.DBDir, "hgd03")
        Call TableCreate(myCon, "hsupport", WSREC.DBDir, "hch" & dbym)
        Call TableCreate(myCon, "", WSREC.DBDir, "me")
        Call TableCreate(myCon, "", WSREC.DBDir, "kgs")
        Call TableCreate(myCon, "", WSREC.DBDir, "doctor")
        Call TableCreate(myCon, "", WSREC.DBDir, "labbase")
    End Sub

    Private Sub frmhEMRGumsa_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' DbConLoad(True) runs only when the connection is Closed, so an already open connection
        ' is reused.
        If myCon.State = ConnectionState.Closed Then Call DbConLoad(True)

        sprSk.Tag = "-f"
        CalendarSheet.Tag = "-f"
        HistorySheet.Tag = "-f"

        dtpTDBDate.Value = Date.Now
        Call ChogiLoad()

        Call SpreadSetCursor(Me)
        ' The viewer button is shown only when Setup153 is exactly "Y".
        btnViewer.Visible = WSREC.Setup153 = "Y"


        FormLoadChk = True
    End Sub

    Private Sub MemoDisplay()

        ' The button is bound to whatever chart, day and SebuGubun GdInfo holds at the time of the
        ' call, which is why ValueChanged calls this after its queries.
        BtnPastMemo1.Init("hgd03", GdInfo.Chart, GdInfo.Ymd, txtMemo, GdInfo.SebuGubun)

    End Sub

    Private Sub dtpTDBDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpTDBDate.ValueChanged
        ' Until frmhEMRGumsa_Load finishes, date changes run none of the queries below.
        If FormLoadChk = False Then Exit Sub

        Dim strChart As String
        Dim strYMD As String

        strChart = txtChartNum.Text
        ' Gives an eight-digit yyyyMMdd string; hTableChk uses its first six digits.
        strYMD = Format(dtpTDBDate.Value, "yyyyMMdd")

        ' The chosen date may fall in a month whose hch table was not created in New, so the table
        ' is ensured before anything queries it.
        Call hTableChk(strYMD)

        Call Makecal_Dic(CalendarSheet.Sheets(0), dtpTDBDate.Value)
        Call ChangeM(strYMD)
        Call JinryoChkQuery()

        Call SkQuery(sprSk, GdInfo, strYMD, True)  '당일검사조회
        ' strChart was read from txtChartNum before ChangeM ran, so the vitals query uses the
        ' chart number shown before the reload.
        Call Chquery(strChart, strYMD) '바이탈
        Call Dayjung()  ' 문진
        Call Jujung()

        Call MemoDisplay()  ' 메모

    End Sub

    ''' <summary>
    ''' The three clears run before ListLoad, so the list for the new date is loaded into emptied
    ''' controls.
    ''' </summary>
    Private Sub ChangeM(Value As String)
        '''<summary>
        ''' 다른 일자로 조회할 때 현재 폼 클리어
        ''' </summary>
        ''' <param name="value"></param>
        ''' <remarks></remarks>
        Call sprClear(sprSk)
        PatientList1.Clear() ' 환자 목록 클리어
        Call sprClear(HistorySheet)
        Call ListLoad(Value)
    End Sub


    Private Sub hgd03AddIndex()
        ' If the index already exists, the ALTER fails and Resume Next swallows the error, so this
        ' call can be repeated.
        On Error Resume Next
        Dim strSql As String

        strSql = " ALTER TABLE hgd03 "
        strSql = strSql & " ADD INDEX GdIndex3 ( gd_jupymd, gd_spchk, gd_techk, gd_bscode, gd_juptime ) "
        Call My_EXECUTE(myCon, strSql, WSREC.DBDir)

        On Error GoTo 0
    End Sub


    ''' <summary>
    ''' Widens three euipment columns, then migrates kgs only if gs_dup is missing. It adds columns,
    ''' copies gs_myung through gs_myung1 and renames it back, then rebuilds the primary key. Resume
    ''' Next lets each later statement run even when an earlier one fails.
    ''' </summary>
    Private Sub AlterTable()
        Dim strSql As String = ""
        Dim adoData As DataTable = Nothing
        On Error Resume Next
        strSql = " ALTER TABLE euipment "
        strSql = strSql & " CHANGE eq_crlf eq_crlf VARCHAR(10) DEFAULT ' ', "
        strSql = strSql & " CHANGE eq_column eq_column VARCHAR(10) DEFAULT ' ', "
        strSql = strSql & " CHANGE eq_spchar eq_spchar VARCHAR(10) DEFAULT ' ' "
        Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
        ' SHOW FIELDS returns one row per column, with the column name in Field, which the Select
        ' below filters on.
        strSql = " SHOW fields FROM kgs "
        adoData = My_SELECT(myCon, strSql, WSREC.DBDir)
        If adoData.Rows.Count > 0 Then
            Dim dr() As DataRow = adoData.Select(" Field = 'gs_dup' ")
            ' A missing gs_dup is the only test for whether the migration is still needed; once
            ' the column exists, this whole block is skipped.
            If dr.Length = 0 Then
                strSql = " ALTER TABLE kgs "
                strSql = strSql & " ADD gs_dup INTEGER NOT NULL AFTER gs_code, "
                strSql = strSql & " ADD gs_myung1 VARCHAR(80) DEFAULT ' ' AFTER gs_subcode, "
                strSql = strSql & " ADD gs_midcode CHAR(3) DEFAULT ' ' AFTER gs_subcode, "
                strSql = strSql & " ADD gs_link INTEGER DEFAULT 0 AFTER gs_submyung, "
                strSql = strSql & " ADD gs_chamgo VARCHAR(120) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_statcode VARCHAR(20) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_bartype VARCHAR(20) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_labs VARCHAR(20) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_sampletype VARCHAR(8) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_danwi VARCHAR(20) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_equipno INTEGER DEFAULT 0 AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_childlow VARCHAR(80) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_childhigh VARCHAR(80) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_femalelow VARCHAR(80) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_femalehigh VARCHAR(80) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_malelow VARCHAR(80) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_malehigh VARCHAR(80) DEFAULT ' ' AFTER gs_jungsang, "
                strSql = strSql & " ADD gs_etc1 VARCHAR(255) DEFAULT ' ', "
                strSql = strSql & " ADD gs_etc2 VARCHAR(255) DEFAULT ' ', "
                strSql = strSql & " ADD gs_etc3 VARCHAR(255) DEFAULT ' ', "
                strSql = strSql & " CHANGE gs_submyung gs_submyung VARCHAR(80) DEFAULT ' ', "
                strSql = strSql & " CHANGE gs_jungsang gs_jungsang VARCHAR(80) DEFAULT ' ' "
                Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
                ' Because errors are ignored, the big ALTER may have failed silently, so the copy,
                ' drop and rename run only if gs_myung1 really exists.
                Dim hasCopy As Boolean = clsMysql.ColumnExists(WSREC.DBDir, "kgs", "gs_myung1")
                If hasCopy Then
                    strSql = " UPDATE kgs SET "
                    strSql = strSql & " gs_myung1 = gs_myung "
                    Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
                    strSql = " ALTER TABLE kgs "
                    strSql = strSql & " DROP gs_myung "
                    Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
                    strSql = " ALTER TABLE kgs "
                    strSql = strSql & " CHANGE gs_myung1 gs_myung CHAR(80) DEFAULT ' ' "
                    Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
                End If
                ' The new key adds gs_dup, so rows that share gs_code and gs_subcode can coexist
                ' when their gs_dup values differ.
                strSql = " ALTER TABLE kgs "
                strSql = strSql & " DROP PRIMARY KEY "
                Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
                strSql = " ALTER TABLE kgs "
                strSql = strSql & " ADD PRIMARY KEY ( gs_code, gs_dup, gs_subcode )"
                Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
            End If
        End If
        On Error GoTo 0
    End Sub

    Private Sub hTableChk(Optional Tymd As String = "")
        ' Takes the year-month prefix of a yyyyMMdd string; with the default empty argument, Left
        ' returns "" and the table name is just hch.
        Dim strYm As String = Strings.Left(Tymd, 6)
        Call TableCreate(myCon, "hsupport", WSREC.DBDir, "hch" & strYm)
    End Sub


End Class
