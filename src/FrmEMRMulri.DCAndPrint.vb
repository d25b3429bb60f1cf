Imports miteNo.modEMRGallevel
Imports cspControls
Imports System.Drawing.Printing
Imports System.Net.Http
Imports Newtonsoft.Json
Imports CefSharp
Imports CefSharp.JavascriptBinding
Imports cspModCommon
Imports cspModels


Imports cspCalculateStructure


Imports cspVarSetup
Imports System.Net.Mime.MediaTypeNames
Imports System.Drawing.Imaging

Imports cspModComSpread.clsMAIN
Imports GrapeCity.Win.PluginInputMan
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Loads a patient's day notes, discontinued orders and calendar marks for the form, deletes a
    ''' day's records, drives paging for printing, and reads or updates the patient's gd04 row. Most
    ''' queries take their filters from CurrentRecord (Saup, Weibgu, Yuhyung, Jinchal, SebuGubun,
    ''' Ymd), so those fields must hold the patient and day being shown before these methods run.
    ''' Order tables are split by month: the name is built from the first six characters of the
    ''' date, and TableChk is called beforehand. SaveCheckState updates the gd04 row named by
    ''' CurrentRecord.Auto, which GdAutoSearch can fill from chart and date. GdInit clears every
    ''' CurrentRecord field back to empty.
    ''' </summary>
    Private Sub Dayjung()
        Dim mySql As String = ""
        Dim myData As DataTable = Nothing
        Dim MyJaeJ As String
        Dim myTable As String

        ' A blank chart number returns before the box is cleared, so txtDayJung keeps its old
        ' text; the filters below use CurrentRecord.Chart, not this box.
        If Trim(txtChartNum.Text) = "" Then Exit Sub
        txtDayJung.Text = ""

        Try
            ' Setup60 chooses the source: "J" reads jy rows whose jy_myung holds the text, and any
            ' other value reads jc_chamgo. Both are aliased to jcchamgo so the loop below reads
            ' one column name.
            If Trim(WSREC.Setup60) = "J" Then
                ' The table name is JinryoDir, then Saup, then ".jy" and yyyyMM; for example, Saup
                ' "1" in month 202403 gives "...1.jy202403".
                myTable = WSREC.JinryoDir & CurrentRecord.Saup & ".jy" & Microsoft.VisualBasic.Left(CurrentRecord.Ymd, 6)
                mySql = " SELECT jy_myung as jcchamgo FROM " & myTable & " "
                mySql = mySql & " WHERE jy_saup = '" & CurrentRecord.Saup & "' "
                mySql = mySql & " AND jy_weibgu = '" & CurrentRecord.Weibgu & "' "
                mySql = mySql & " AND jy_chart = '" & CurrentRecord.Chart & "' "
                mySql = mySql & " AND jy_yuhyung = '" & CurrentRecord.Yuhyung & "' "
                ' WKSREC is indexed by the numeric Saup, so Saup must convert with CInt. The room
                ' filter is added only when kSetup10 is "M" or kSetup28 is "Y".
                If Trim(UCase(WKSREC(CInt(CurrentRecord.Saup)).kSetup10)) = "M" Or Trim(UCase(WKSREC(CInt(CurrentRecord.Saup)).kSetup28)) = "Y" Then
                    mySql = mySql & " And jy_jinchal = '" & CurrentRecord.Jinchal & "' "
                End If
                mySql = mySql & " AND jy_ymd = '" & CurrentRecord.Ymd & "' "
                ' Only rows with no code and a non-empty name are taken, so just the free-text
                ' lines of that day are read.
                mySql = mySql & " AND jy_yscode = '' AND jy_myung <> '' "
                mySql = mySql & " AND jy_dc <> '1'"
                mySql = mySql & " ORDER BY jy_dup ASC "
            Else
                myTable = WSREC.JinryoDir & CurrentRecord.Saup & ".jc" & Microsoft.VisualBasic.Left(CurrentRecord.Ymd, 6)
                mySql = " SELECT jc_chamgo as jcchamgo FROM " & myTable & " "
                mySql = mySql & " WHERE jc_saup = '" & CurrentRecord.Saup & "' "
                mySql = mySql & " AND jc_weibgu = '" & CurrentRecord.Weibgu & "' "
                mySql = mySql & " AND jc_chart = '" & CurrentRecord.Chart & "' "
                mySql = mySql & " AND jc_yuhyung = '" & CurrentRecord.Yuhyung & "' "
                If Trim(UCase(WKSREC(CInt(CurrentRecord.Saup)).kSetup10)) = "M" Or Trim(UCase(WKSREC(CInt(CurrentRecord.Saup)).kSetup28)) = "Y" Then
                    mySql = mySql & " And jc_jinchal = '" & CurrentRecord.Jinchal & "' "
                End If
                mySql = mySql & " AND jc_ymd = '" & CurrentRecord.Ymd & "' "
                ' In the jc branch, only chgubun '3' rows supply the text.
                mySql = mySql & " AND jc_chgubun = '3' "
                mySql = mySql & " ORDER BY jc_dup ASC "
            End If
            myData = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myData.Rows.Count = 0 Then
            myData = Nothing
            Exit Sub
        End If

        MyJaeJ = ""
        ' Values are joined with CrLf in jc_dup or jy_dup order. While the text built so far is
        ' still blank, the next value replaces it instead of being appended, so leading blank rows
        ' add no empty lines.
        For Each row As DataRow In myData.Rows
            If Trim(MyJaeJ) = "" Then
                MyJaeJ = Trim(row.Item("jcchamgo") & "")
            Else
                MyJaeJ = MyJaeJ & ControlChars.CrLf & Trim(row.Item("jcchamgo") & "")
            End If
        Next row
        myData = Nothing

        txtDayJung.Text = MyJaeJ
    End Sub


    Private Sub DCQuery(ByVal Chart As String, ByVal Ymd As String)

        Dim mySql As String = ""
        Dim myData As DataTable = Nothing
        Dim I As Integer = Nothing
        Dim mMCod As String = ""

        ' Sheet 2 is emptied first, so a day with no discontinued rows shows an empty sheet.
        sprhis.Sheets(2).RowCount = 0

        If Ymd = "" Then
            Call JupYmd(dtpTDBDate, Ymd)
        End If

        Call TableChk(Ymd)
        If Chart = "" Then Chart = txtChartNum.Text

        lblJumin.Text = "(" & Format(Val(CurrentRecord.birthDay), "0000-00-00") & ")"
        Try
            '폐쇄시에...
            mySql = " SELECT * FROM ch" & Microsoft.VisualBasic.Left(Ymd, 6) & ""
            ' Only ch_chart goes through MySqlHelper.EscapeString; the other filters are joined in
            ' as they stand.
            mySql = mySql & " WHERE ch_saup = '" & CurrentRecord.Saup & "' "
            mySql = mySql & " AND ch_weibgu = '" & CurrentRecord.Weibgu & "' "
            mySql = mySql & " AND ch_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
            mySql = mySql & " AND ch_yuhyung = '" & CurrentRecord.Yuhyung & "' "
            mySql = mySql & " AND ch_jinchal = '" & CurrentRecord.Jinchal & "' "
            mySql = mySql & " AND ch_ymd = '" & Ymd & "' "
            mySql = mySql & " AND ch_gubun = '04' "
            mySql = mySql & " AND ch_sebugubun = '" & CurrentRecord.SebuGubun & "' "
            ' ch_dc '1' picks only the discontinued rows.
            mySql = mySql & " AND ch_dc = '1' "
            ' Rows are sorted by ch_dup1 and then ch_dup, and they are written in that order,
            ' starting at row 0.
            mySql = mySql & " ORDER BY ch_dup1 ASC, ch_dup ASC "

            myData = My_SELECT(myCon, mySql, WSREC.DBDir)
            If myData.Rows.Count = 0 Then
                myData = Nothing
                Exit Sub
            End If

            With sprhis.Sheets(2)
                ' The sheet is sized to the result before filling, and I (declared as Nothing,
                ' which is 0) moves forward one row per record.
                .RowCount = myData.Rows.Count

                For Each row As DataRow In myData.Rows
                    .Cells(I, 0).Value = Trim(row.Item("ch_yscode") & "")
                    .Cells(I, 1).Value = Trim(row.Item("ch_yongbup") & "")
                    .Cells(I, 2).Value = Trim(row.Item("ch_myung") & "")
                    If CStr(row.Item("ch_ilto") & "") <> "" Then
                        .Cells(I, 3).Value = row.Item("ch_ilto") & ""
                    End If
                    If CStr(row.Item("ch_haesu") & "") <> "" Then
                        .Cells(I, 4).Value = row.Item("ch_haesu") & ""
                    End If
                    If CStr(row.Item("ch_chamgo") & "") <> "" Then
                        .Cells(I, 5).Value = Trim(row.Item("ch_chamgo") & "")
                    End If
                    If CStr(row.Item("ch_username") & "") <> "" Then
                        .Cells(I, 6).Value = row.Item("ch_username") & ""
                    End If
                    If CStr(row.Item("ch_dup1")) <> "" Then
                        .Cells(I, 7).Value = row.Item("ch_dup1")
                    End If
                    If CStr(row.Item("ch_auto")) <> "" Then
                        .Cells(I, 8).Value = Trim(row.Item("ch_auto"))
                    End If
                    If CStr(row.Item("ch_jyauto")) <> "" Then
                        .Cells(I, 9).Value = Trim(row.Item("ch_jyauto"))
                    End If
                    ' A blank ch_mcodegubun skips colouring. "M" and "J" are passed through as
                    ' they are, and any other non-blank value is passed as "G".
                    If CStr(row.Item("ch_mcodegubun") & "") <> "" Then
                        mMCod = CStr(row.Item("ch_mcodegubun") & "")
                        If UCase(mMCod) = "M" Then
                            Call ColorFont(I, "M")
                        ElseIf UCase(mMCod) = "J" Then
                            Call ColorFont(I, "J")
                        Else
                            Call ColorFont(I, "G")
                        End If

                    End If
                    I += 1
                Next row

            End With

        Catch e As Exception
            ErrLog2(e.Message, True)
            Exit Sub
        End Try

        myData = Nothing

    End Sub

    Private Sub MarkCalendarDates(ByVal DateYmd As Date)
        Dim Chrt As String

        Chrt = txtChartNum.Text
        If Chrt = "" Then Exit Sub
        Dim mySql As String
        Dim myData As DataTable = Nothing
        Dim MaxDt As Date
        Dim MinDt As Date

        mySql = ""

        ' ssMinDt is the first day of the month that holds DateYmd.
        Dim ssMinDt As Date = CDate(Format(DateYmd, "yyyy-MM-01"))

        ' Weekday with vbSunday gives 1 for Sunday, so the start moves back to the Sunday on or
        ' before the 1st. For example, a 1st that falls on a Wednesday (4) moves back 3 days.
        MinDt = ssMinDt.AddDays(0 - Weekday(ssMinDt, vbSunday) + 1)
        ' Adding 41 days gives a 42-day window, six weeks of seven days, which covers the whole
        ' calendar grid.
        MaxDt = MinDt.AddDays(41)

        Dim dicPosition(1) As Integer
        modEMRYakGuk.Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
        Dim sv As FarPoint.Win.Spread.SheetView = sprCal.ActiveSheet
        ' The sheet Tag is expected to hold the Dictionary built by Makecal_Dic, mapping yyyyMMdd
        ' to a row and column pair. TryGetValue overwrites dicPosition for each date looked up.
        Dim dic As Dictionary(Of String, Integer()) = sprCal.Sheets(0).Tag

        mySql = " SELECT gd_ymd, gd_chk FROM gd04 WHERE gd_chart = '" & MySqlHelper.EscapeString(Chrt) & "' "
        mySql = mySql & " AND gd_gubun = '04' "
        If CurrentRecord.SebuGubun <> "" Then
            mySql = mySql & " AND gd_sebugubun = '" & CurrentRecord.SebuGubun & "' "
        End If
        mySql = mySql & " AND gd_ymd >= '" & Format(MinDt, "yyyyMMdd") & "' "
        mySql = mySql & " AND gd_ymd <= '" & Format(MaxDt, "yyyyMMdd") & "' "
        mySql = mySql & " AND gd_dc <> '1' "     ' 폐쇄는 포함치 않음(임시보관만 진료에 반영됨)
        mySql = mySql & " ORDER BY gd_ymd ASC"
        myData = My_SELECT(myCon, mySql, WSREC.DBDir)
        If myData.Rows.Count > 0 Then
            For Each row As DataRow In myData.Rows
                Dim ymd As String = Trim(row.Item(0) & "")
                If dic.TryGetValue(ymd, dicPosition) Then
                    ' Dates in DateYmd's month get strong shades (green when gd_chk is "1", grey
                    ' otherwise), while spill-over days from the months on either side get paler
                    ' versions of the same colours.
                    If Format(DateYmd, "MM") = Mid(ymd, 5, 2) Then
                        sv.Cells(dicPosition(0), dicPosition(1)).BackColor = IIf(Trim(row.Item(1) & "") = "1", Color.FromArgb(192, 255, 192), Color.FromArgb(192, 192, 192))
                    Else
                        sv.Cells(dicPosition(0), dicPosition(1)).BackColor = IIf(Trim(row.Item(1) & "") = "1", Color.FromArgb(220, 255, 220), Color.FromArgb(220, 220, 220))
                    End If
                End If
            Next
        End If
        myData = Nothing
        ' The picker's day is painted pink last, so it overrides any green or grey given above.
        If dic.TryGetValue(Format(dtpTDBDate.Value, "yyyyMMdd"), dicPosition) Then
            sv.Cells(dicPosition(0), dicPosition(1)).BackColor = Color.FromArgb(255, 192, 255)
        End If
        sv = Nothing

    End Sub

    Private Sub DeleteQuery()

        Dim mySql As String = ""
        Dim mySql3 As String = ""
        Dim mYmd As String = ""
        Dim MyChart As String
        Dim MyYuhyung As String

        MyChart = txtChartNum.Text
        MyYuhyung = Microsoft.VisualBasic.Left(cmbYuhyung.Text, 2)

        ' Nothing is read or deleted until the user confirms.
        If (Msg("삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")) = vbCancel Then
            Exit Sub
        End If

        ' The room number is the first two characters of cmbJinchal formatted as two digits; for
        ' example, "3 " becomes "03".
        CurrentRecord.Jinchal = Format(Val(Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)), "00")

        If Trim(CurrentRecord.Jinchal) = "" Then
            Call Msg("진료실을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            cmbJinchal.Focus()
            Exit Sub
        End If

        Call JupYmd(dtpTDBDate, mYmd)
        Try
            '폐쇄시에...
            mySql3 = " DELETE FROM ch" & Microsoft.VisualBasic.Left(mYmd, 6) & " WHERE ch_ymd = '" & mYmd & "' AND ch_saup = '" & CurrentRecord.Saup & "' "
            ' The ch delete uses the picker's date (mYmd), while the gd04 delete below uses
            ' CurrentRecord.Ymd, so both should name the same day.
            mySql3 = mySql3 & " AND ch_chart = '" & MySqlHelper.EscapeString(MyChart) & "'    "
            mySql3 = mySql3 & " AND ch_yuhyung = '" & MyYuhyung & "' "
            mySql3 = mySql3 & " AND ch_gubun = '04'"
            If CurrentRecord.SebuGubun <> "" Then
                mySql3 = mySql3 & " AND ch_sebugubun = '" & CurrentRecord.SebuGubun & "' "
            End If
            mySql3 = mySql3 & " AND ch_jinchal = '" & CurrentRecord.Jinchal & "' "

            ' If this delete fails, the method exits before the gd04 delete and Init run.
            My_EXECUTE(myCon, mySql3, WSREC.DBDir)
        Catch e As Exception
            ErrLog2(mySql3, True)
            Exit Sub
        End Try

        Try
            ' Unlike the ch delete, this one has no date-table prefix: gd04 is one table across
            ' all months.
            mySql = " DELETE FROM gd04"
            mySql = mySql & " WHERE gd_saup = '" & CurrentRecord.Saup & "' "
            mySql = mySql & " AND gd_chart = '" & MySqlHelper.EscapeString(MyChart) & "' "
            mySql = mySql & " AND gd_yuhyung = '" & MyYuhyung & "' "
            mySql = mySql & " AND gd_jinchal = '" & CurrentRecord.Jinchal & "' "
            mySql = mySql & " AND gd_gubun = '04' "
            If CurrentRecord.SebuGubun <> "" Then
                mySql = mySql & " AND gd_sebugubun = '" & CurrentRecord.SebuGubun & "' "
            End If
            mySql = mySql & " AND gd_ymd = '" & CurrentRecord.Ymd & "'  "

            My_EXECUTE(myCon, mySql, WSREC.DBDir)
        Catch e As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try
        ' Init runs only when both deletes succeed.
        Call Init()

    End Sub

    Private Sub DirectPrint(ByVal MinData As Integer, ByVal CurPage As Integer)
    End Sub

    Private Sub DirectPrint2(ByVal MinData As Integer, ByVal CurPage As Integer)
    End Sub

    Public Sub DPrint()


        Dim TPage As Integer
        Dim cnt As Integer

        ' Page 1 starts at row 1, and page n starts at (n - 1) * 12 + n; for example, page 2
        ' starts at 14 and page 3 at 27.
        Dim RowsPerPage As Integer = 12

        Call PageCount(TPage)
        If TPage > 1 Then
            Call DirectPrint(1, 1)
            For cnt = 2 To TPage
                Call DirectPrint(((cnt - 1) * RowsPerPage) + cnt, cnt)
            Next
        Else
            Call DirectPrint(1, 1)
        End If

    End Sub

    Public Sub DPrint2()

        Dim TPage As Integer
        Dim cnt As Integer

        ' Same paging as DPrint with 15 per page; for example, page 2 starts at 17 and page 3 at
        ' 33.
        Dim RowsPerPage As Integer = 15

        Call PageCount2(TPage)
        If TPage > 1 Then
            Call DirectPrint2(1, 1)
            For cnt = 2 To TPage
                Call DirectPrint2(((cnt - 1) * RowsPerPage) + cnt, cnt)
            Next
        Else
            Call DirectPrint2(1, 1)
        End If

    End Sub

    Private Sub GdAutoSearch(ByVal Chart As String, ByVal Ymd As String)

        Dim mySql As String = ""
        Dim myData As DataTable = Nothing

        ' A blank chart or date leaves CurrentRecord.Auto unchanged.
        If Chart = "" Or Ymd = "" Then Exit Sub
        Try
            mySql = " SELECT gd_auto FROM gd04 "
            mySql = mySql & " WHERE gd_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
            mySql = mySql & " AND gd_ymd = '" & MySqlHelper.EscapeString(Ymd) & "' "
            If CurrentRecord.SebuGubun <> "" Then
                mySql = mySql & " AND gd_sebugubun = '" & CurrentRecord.SebuGubun & "' "
            End If
            mySql = mySql & " AND gd_dc <> '1' "

            myData = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch e As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try
        ' With no ORDER BY, the query does not decide which row comes first when several match.
        ' When none match, Auto keeps its previous value.
        If myData.Rows.Count > 0 Then
            With myData.Rows(0)
                CurrentRecord.Auto = Trim(.Item("gd_auto"))
            End With
        End If
        myData = Nothing

    End Sub

    Public Sub SaveCheckState(ByVal Ymd As String, ByVal Chk As String, Optional ByVal NowSheet As Integer = 0, Optional ByVal Sign As String = "")

        Dim mySql As String = ""
        Dim MyChamgo As String
        Dim ctime As String

        ' The date is stored in CurrentRecord as a side effect. Both branches select the row
        ' through CurrentRecord.Auto, so that must already point at the right gd04 row.
        CurrentRecord.Ymd = Ymd
        ctime = Format(Date.Now, "HHmmss")

        ' The memo is escaped here, before it is placed inside the quoted gd_chamgo value.
        MyChamgo = MySqlHelper.EscapeString(Trim(txtMemo.Text))

        Try
            ' Checking ("1") records completion: gd_okchk becomes '2', along with the check date
            ' and time, the checking user, and the operator stamp.
            If Chk = "1" Then
                mySql = " UPDATE gd04 SET "
                mySql = mySql & " gd_chk =  '" & Chk & "', "
                mySql = mySql & " gd_okchk =  '2', "
                mySql = mySql & " gd_cymd = '" & CurrentRecord.Gumymd & "', "

                mySql = mySql & " gd_ctime = '" & ctime & "', "
                mySql = mySql & " gd_chamgo = '" & MyChamgo & "', "
                mySql = mySql & " gd_cusername = '" & mUsrR.ID & "', "
                mySql = mySql & " gd_jinryochk = '0', "
                mySql = mySql & " gd_opuser = '" & mUsrR.ID & "', "
                ' gd_opdate uses the database server's clock as yyyyMMddHHmmss, while gd_ctime
                ' above uses the client's clock.
                mySql = mySql & " gd_opdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'),  "
                mySql = mySql & " gd_opsign = '" & EMRSignAuto & "', "
                mySql = mySql & " gd_opcert = ' ' "

                mySql = mySql & " WHERE gd_auto = '" & CurrentRecord.Auto & "' "
                My_EXECUTE(myCon, mySql, WSREC.DBDir)
            Else
                mySql = " UPDATE gd04 SET "
                mySql = mySql & " gd_chk =  '" & Chk & "', "
                ' With Setup167 "Y", saving from sheet 0 always writes gd_okchk '1', while other
                ' sheets write '1' only for Chk "2" or "5". Without Setup167, gd_okchk is reset to
                ' '0'.
                If WSREC.Setup167 = "Y" Then
                    If NowSheet = 0 Then
                        Chk = "2"
                        If Chk = "2" Or Chk = "5" Then
                            mySql = mySql & " gd_okchk = '1', "
                        End If
                    Else
                        If Chk = "2" Or Chk = "5" Then
                            mySql = mySql & " gd_okchk = '1', "
                        Else
                            mySql = mySql & " gd_okchk = '0', "
                        End If
                    End If
                Else
                    mySql = mySql & " gd_okchk =  '0', "
                End If
                mySql = mySql & " gd_chamgo = '" & MyChamgo & "', "
                mySql = mySql & " gd_jinryochk = '0' "

                mySql = mySql & " WHERE gd_auto = '" & CurrentRecord.Auto & "' "
                My_EXECUTE(myCon, mySql, WSREC.DBDir)
            End If
        Catch e As Exception
            ErrLog2(e.Message, True)
            Exit Sub
        End Try


    End Sub

    Private Sub GdInit()

        ' Auto goes back to 0 and every text field to empty, so GdAutoSearch or a new load must
        ' run before SaveCheckState targets a row again.
        With CurrentRecord
            .Auto = 0
            .birthDay = ""
            .bsCode = ""

            .Chamgo = ""
            .Chart = ""
            .ErChk = ""
            .Gubun = ""
            .Gumymd = ""
            .Jinchal = ""
            .Jumin = ""
            .JupTime = ""
            .Jupymd = ""
            .Juso = ""
            .Nai = ""
            .Post = ""
            .Saup = ""
            .SebuGubun = ""
            .Sex = ""
            .snChk = ""
            .spChk = ""
            .Suname = ""
            .TeChk = ""
            .Tel = ""
            .Time = ""
            .Weibgu = ""
            .Ymd = ""
            .Yuhyung = ""

        End With
    End Sub

    Private Function GetJinchalText(ByVal Jinchal As String, Ymd As String) As String
        ' The doctor's code and name for that room and date come back from GetDoctorInfo and are
        ' joined with one space for the combo text.
        Dim ai = cspModCommon.clsKicho.GetDoctorInfo(Jinchal, Ymd, "doctor_code", "doctor_myung")
        Return ai.code & " " & ai.myung
    End Function

    Private Sub JuJinchalSet(Chart As String, Ymd As String)
        ' The label and combo appear only when Weibgu is "1". In other cases the combo is hidden
        ' and its text is left unchanged.
        Dim JinChart As Boolean = CurrentRecord.Weibgu = "1"
        lblJuJinchal.Visible = JinChart
        cmbJuJinchal.Visible = JinChart
        If CurrentRecord.Weibgu = "1" Then
            ' The room comes from the bsh_jinchal value that getBshData returns for this chart and
            ' date.
            Dim jinChal = CodeUtility.getBshData(Chart, Ymd, "bsh_jinchal", "")
            cmbJuJinchal.Text = GetJinchalText(jinChal, Ymd)
        End If
    End Sub

End Class
