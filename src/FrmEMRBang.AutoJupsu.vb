' Runs this form's tab menus, its auto-closing slide panel, patient loading and a timer-driven
' pass that marks waiting gd05 rows as received. On each TimerAutoJupsu tick, Bang_AutuJupsu gets
' the allowed sebugubun codes from GetList_AutoJupsu and selects the unmarked gd05 rows for the
' picker date. It sends each row through AutoJupsu to AutoJupsuSave, which updates the monthly ch
' table, may call the PACS save and then marks the gd05 row or merges it into an already-marked
' one. The mouse handlers and myTick share the mEnter flag to decide whether the slide panel stays
' open. The weibgu radio buttons are saved to and restored from user settings, and LoadChart fills
' ChartData from gd05 or, failing that, from the wj, bh and doctor lookups.
Option Strict Off
Option Explicit On

Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModCommon.modFunction

Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "화면크기 저장관련"
#End Region

    Private Sub stiForm_Click(sender As Object, e As EventArgs) Handles stiForm.Click
        ' Hands the current user and the selected patient's ChartData keys to the context menu, so
        ' a patient should be loaded first.
        EmrFormContextMenuStrip1.Show(bUsrR, ChartData.Saup, ChartData.Chart, ChartData.Ymd, ChartData.Weibgu, ChartData.Yuhyung, ChartData.Jinchal, EMRSignAuto)
    End Sub

    ''' <summary>
    ''' One handler serves three tab items: it opens the panel, then filters the panel items by the
    ''' selected tab's trimmed Tag.
    ''' </summary>
    Private Sub stiSearch_Click(sender As Object, e As EventArgs) Handles stiSearch.Click, stiMsg.Click, stiEtc.Click
        SlidePanel1.IsOpen = True
        Dim strTag As String = Trim(CType(sTabMenu.SelectedTab, DevComponents.DotNetBar.BaseItem).Tag)

        MenuBtnDisplay(iPnlMenu, strTag)
    End Sub

    ''' <summary>
    ''' A numeric Tag shows only items whose trimmed tag equals it. A non-numeric Tag hides
    ''' numeric-tagged items and shows the rest. For example, Tag "2" shows items tagged "2" and
    ''' hides "1" and "". Tag "A" hides "1" and shows "" and "X".
    ''' </summary>
    Friend Sub MenuBtnDisplay(ByVal ItemPnl As DevComponents.DotNetBar.ItemPanel, ByVal [Tag] As String)
        Dim bTag As String
        For Each itm In ItemPnl.Items
            bTag = Trim(itm.Tag)
            If IsNumeric([Tag]) Then
                If bTag = [Tag] Then
                    itm.Visible = True
                Else
                    itm.Visible = False
                End If
            ElseIf IsNumeric(bTag) Then
                itm.Visible = False
            Else
                itm.Visible = True
            End If
        Next

        ' Repaints the panel so the visibility changes appear at once.
        ItemPnl.Invalidate()
    End Sub


    Private Sub PatientList1_SelectedTabChanged_GetWeibgu(weibgu As String) Handles PatientList1.SelectedTabChanged_GetWeibgu
        ' Applies only when BangChk is set: the two controls are hidden for weibgu "2" and shown
        ' for any other value.
        If BangChk = True Then
            ltxtBsCode.Visible = weibgu <> "2"
            sprPState.Visible = weibgu <> "2"
        End If
    End Sub

#Region "SLIDE PANEL 마우스포지션"
    Private Sub MouseEnte() Handles sTabMenu.MouseEnter, iPnlMenu.MouseEnter
        mEnter = True
    End Sub

    ''' <summary>
    ''' Leaving starts the timer instead of closing at once. Moving from the tab strip to the item
    ''' panel fires leave then enter, so mEnter is True again by the tick and the panel stays open.
    ''' </summary>
    Private Sub MouseLeaves() Handles sTabMenu.MouseLeave, iPnlMenu.MouseLeave
        mEnter = False
        myTimer.Start()
    End Sub
    Private Sub myTick() Handles myTimer.Tick
        ' Fires once per leave because the timer stops itself, and it only closes the panel, never
        ' opens it.
        If SlidePanel1.IsOpen Then SlidePanel1.IsOpen = mEnter
        myTimer.Stop()
    End Sub

#End Region

    Private Sub TimerAutoJupsu_Tick(sender As Object, e As EventArgs) Handles TimerAutoJupsu.Tick
        Bang_AutuJupsu()
    End Sub

    ''' <summary>
    ''' Does nothing unless bUsrR.aInsert is "1". It selects gd05 rows for the picker date that are
    ''' not checked, not yet received, not dc'd, in an allowed sebugubun and with gd_etc9 empty, "0"
    ''' or null.
    ''' </summary>
    Private Sub Bang_AutuJupsu()
        Dim SQL As String
        Dim JuDt As DataTable
        Dim sDate As String
        Dim AutoList As List(Of String)
        If Trim(bUsrR.aInsert) = "1" Then
            sDate = Format(dtpTDBDate.Value, "yyyyMMdd")
            AutoList = GetList_AutoJupsu()

            ' With no allowed codes the IN list would be empty, so the query is skipped.
            If AutoList.Count = 0 Then Exit Sub

            SQL = " SELECT * FROM gd05 "
            SQL = SQL & " WHERE gd_ymd = '" & sDate & "' "
            SQL = SQL & " AND gd_chk = '0' "
            SQL = SQL & " AND gd_jupchk IN ('', '0') "
            SQL = SQL & " AND gd_dc <> '1' "
            ' Each code is escaped before joining. For example, the list {"01","03"} becomes IN
            ' ('01','03').
            SQL = SQL & " AND gd_sebugubun IN ('" & Join(AutoList.ConvertAll(AddressOf EscSql).ToArray, "','") & "') "
            SQL = SQL & " AND (gd_etc9 = '' OR gd_etc9 = '0' OR gd_etc9 is null) "

            'gd_etc1 -> 병원별 예외사항
            If UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                ' When both setup values match, rows with weibgu "1" and gd_etc1 "0" are excluded.
                SQL = SQL & " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
            End If

            ' Rows are processed grouped by weibgu, and within each group rows with gd_spchk "1"
            ' come first.
            SQL = SQL & " ORDER BY gd_weibgu, gd_spchk DESC"


            JuDt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If JuDt.Rows.Count > 0 Then
                Dim Gd As GdStruct
                ' Each row is copied into a fresh GdStruct and saved, then every open FrmBangJupsu
                ' reloads that chart and date before the next row.
                For Each JuDr As DataRow In JuDt.Rows
                    Gd = New GdStruct
                    Gd.Chart = Trim(JuDr("gd_chart") & "")
                    Gd.Suname = Trim(JuDr("gd_suname") & "")
                    Gd.Yuhyung = Trim(JuDr("gd_yuhyung") & "")
                    Gd.Sex = Trim(JuDr("gd_sex") & "")
                    Gd.Nai = Trim(JuDr("gd_nai") & "")
                    Gd.Weibgu = Trim(JuDr("gd_weibgu") & "")
                    Gd.SebuGubun = Trim(JuDr("gd_sebugubun") & "")
                    Gd.bsCode = Trim(JuDr("gd_bscode") & "")
                    Gd.Time = Trim(JuDr("gd_time") & "")
                    Gd.Chamgo = Trim(JuDr("gd_chamgo") & "")
                    Gd.Jinchal = Trim(JuDr("gd_jinchal") & "")
                    Gd.Saup = Trim(JuDr("gd_saup") & "")
                    Gd.birthDay = Trim(JuDr("gd_birthday") & "")
                    Gd.Ymd = Trim(JuDr("gd_ymd") & "")
                    ' Auto and jrAuto are taken untrimmed. They are later written unquoted into
                    ' SQL as numeric keys.
                    Gd.Auto = JuDr("gd_auto")
                    Gd.jrAuto = JuDr("gd_jrauto")
                    ' Gubun is fixed at "05" and must match ch_gubun and gd_gubun in the save
                    ' queries.
                    Gd.Gubun = "05"

                    Gd.Jumin = modCommon.wjJuminSeek(Gd.Chart, "")
                    ' The four flags are normalised so anything other than "1", including null,
                    ' becomes "0".
                    Gd.spChk = If(Trim(JuDr("gd_spchk") & "") = "1", "1", "0")
                    Gd.ErChk = If(Trim(JuDr("gd_erchk") & "") = "1", "1", "0")
                    Gd.snChk = If(Trim(JuDr("gd_snchk") & "") = "1", "1", "0")
                    Gd.TeChk = If(Trim(JuDr("gd_techk") & "") = "1", "1", "0")

                    AutoJupsu(Gd)
                    For Each frm As Form In Application.OpenForms
                        ' A failure in one form's reload is swallowed, so the other forms and the
                        ' remaining rows still run.
                        Try
                            If TypeOf (frm) Is FrmBangJupsu Then
                                DirectCast(frm, FrmBangJupsu).AutoJupsuReLoading(Gd.Chart, Gd.Ymd)
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                Next
            End If
            JuDt.Dispose()
            JuDt = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Reads kt codes starting with "19" under kita "05". It keeps a code when the first
    ''' comma-separated field of kt_username is "1" and returns the code's 3rd and 4th characters.
    ''' For example, code "1903" with username "1,x" yields "03". Username "0,x" or an empty
    ''' username is skipped.
    ''' </summary>
    Private Function GetList_AutoJupsu() As List(Of String)
        Dim SQL As String, DbTemp As DataTable, sValue As List(Of String)
        Dim SebuGubun As String
        sValue = New List(Of String)             '종전에 있던거 리스트 만들어서 다시 담는다
        SQL = " SELECT kt_code, kt_username FROM kt "
        SQL = SQL & " WHERE LEFT(kt_code, 2) = '19' "
        SQL = SQL & " AND kt_kita = '05' "

        DbTemp = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DbTemp.Rows.Count > 0 Then
            For Each DbTempDr As DataRow In DbTemp.Rows
                If Split(Trim(DbTempDr("kt_username") & ""), ",")(0) = "1" Then
                    SebuGubun = DbTempDr("kt_code")
                    sValue.Add(Mid(SebuGubun, 3, 2))
                End If
            Next
        End If
        DbTemp.Dispose()
        DbTemp = Nothing
        Return sValue
    End Function

    Private Shared Function EscSql(value As String) As String
        ' Null becomes an empty string before MySqlHelper escaping, so callers can pass unset
        ' fields.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Blank charts are ignored. Both dates are yyyyMMdd strings, so the string comparison orders
    ''' them correctly and a row dated after today waits for a later tick.
    ''' </summary>
    Private Sub AutoJupsu(gKey As GdStruct)
        If Trim(gKey.Chart) = "" Then Exit Sub
        Dim JupYmd As String = Format(Date.Now, "yyyyMMdd")
        Dim Jutime As String = Format(Date.Now, "HHmmss")

        If Trim(JupYmd) >= Trim(gKey.Ymd) Then
            AutoJupsuSave(JupYmd, Jutime, gKey)
        End If
    End Sub

    Private Sub AutoJupsuSave(JupYmd As String, JupTime As String, gKey As GdStruct)
        If Trim(gKey.Chart) = "" Then Exit Sub
        Dim ChartTable As String
        Dim chAuto As Double
        Dim chJrAuto As Double
        Dim chJyAuto As Double
        Dim chDup As Integer
        Dim chMcodegubun As String
        Dim sSql As String
        Dim chDt, GdDt As DataTable
        Dim gdAuto As Integer
        Dim jupChk As String
        ' Chart rows live in a monthly table named "ch" plus the yyyyMM part of the row date. If
        ' that table is missing, nothing is changed and the gd05 row stays unmarked.
        ChartTable = "ch" & Strings.Left(gKey.Ymd, 6)
        If TableExists(WSREC.DBDir, ChartTable) = False Then Exit Sub

        sSql = ""
        chDt = Nothing
        gdAuto = 0
        jupChk = "0"

        ' Finds the chart rows linked to this gd05 row through ch_gdauto, excluding sutakchk and
        ' dc'd rows.
        sSql = " SELECT ch_auto, ch_jrauto, ch_jyauto, ch_dup1, ch_mcodegubun FROM " & ChartTable & " "
        sSql = sSql + " WHERE ch_gdauto = " & gKey.Auto & " "
        sSql = sSql + " AND ch_gubun = '" & EscSql(gKey.Gubun) & "' "
        sSql = sSql + " AND ch_ymd = '" & EscSql(gKey.Ymd) & "' "
        sSql = sSql + " AND ch_chart = '" & EscSql(gKey.Chart) & "' "
        sSql = sSql + " AND ch_sutakchk <> '1' "
        sSql = sSql + " AND ch_dc <> '1' "

        chDt = My_SELECT(myCon, sSql, WSREC.DBDir)

        If chDt.Rows.Count > 0 Then
            For Each chDr As DataRow In chDt.Rows
                chMcodegubun = Trim(chDr("ch_mcodegubun") & "")
                chDup = chDr("ch_dup1")
                chAuto = chDr("ch_auto")
                chJrAuto = chDr("ch_jrauto")
                chJyAuto = chDr("ch_jyauto")
                ' A failed update exits the whole method. Earlier chart rows stay updated, but
                ' gd05 is not marked, so the row is picked up again on a later tick.
                If CHUpdateSQL1(gKey, ChartTable, gKey.SebuGubun, JupYmd, chAuto, gKey.Auto, chJrAuto, chJyAuto, "자동접수") = False Then Exit Sub

                '###################PACS호출######################
                If WSREC.Jaboyn And UCase(chMcodegubun) = "M" Then
                    Dim clsbsData = New clsBangSave(gKey)

                    If clsbsData.PACSSave(JupYmd, JupTime, gKey.SebuGubun, chJrAuto, chJyAuto, chAuto, gKey.Auto) = False Then
                        Exit Sub
                    End If
                End If
            Next
        End If

        chDt.Dispose()
        chDt = Nothing

        'GD접수=========================================
        '-----GD05-------------------
        sSql = " SELECT * FROM gd05 "
        sSql = sSql + " WHERE gd_jrauto = " & gKey.jrAuto & " "
        sSql = sSql + " AND gd_saup = '" & EscSql(gKey.Saup) & "' "
        sSql = sSql + " AND gd_weibgu = '" & EscSql(gKey.Weibgu) & "' "
        sSql = sSql + " AND gd_chart = '" & EscSql(gKey.Chart) & "' "
        sSql = sSql + " AND gd_yuhyung = '" & EscSql(gKey.Yuhyung) & "'  "
        sSql = sSql + " AND gd_jinchal = '" & EscSql(gKey.Jinchal) & "'  "
        sSql = sSql + " AND gd_ymd = '" & EscSql(gKey.Ymd) & "'  "
        sSql = sSql + " AND gd_gubun = '" & EscSql(gKey.Gubun) & "' "
        sSql = sSql + " AND gd_sebugubun = '" & EscSql(gKey.SebuGubun) & "' "
        sSql = sSql + " AND gd_jupchk = '1' "
        sSql = sSql + " AND gd_dc <> '1' "

        GdDt = My_SELECT(myCon, sSql, WSREC.DBDir)

        ' If none exists, this row itself is marked. The jupchk guard leaves a row alone if it was
        ' marked after it was selected.
        If GdDt.Rows.Count = 0 Then
            sSql = " UPDATE gd05 SET  "
            sSql = sSql + " gd_jupchk = '1', "
            sSql = sSql + " gd_juptime = '" & EscSql(JupTime) & "', "
            sSql = sSql + " gd_sebugubun = '" & EscSql(gKey.SebuGubun) & "', "
            sSql = sSql + " gd_jupymd = '" & EscSql(JupYmd) & "', "
            ' The acdate stamp comes from the database server clock as yyyyMMddHHmmss, not from
            ' the local JupYmd and JupTime.
            sSql = sSql + " gd_acdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
            sSql = sSql + " gd_acuser = '" & EscSql(bUsrR.ID) & "' "
            sSql = sSql + " WHERE gd_auto = " & gKey.Auto & " "
            sSql = sSql + " AND gd_jrauto = " & gKey.jrAuto & " "
            sSql = sSql + " AND gd_jupchk IN ('', '0') "
            sSql = sSql + " AND gd_dc <> '1' "

            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Else

            ' Only the first matching row is used. Its own reception date and time replace the
            ' current ones, so the earlier reception is kept.
            With GdDt.Rows(0)
                gdAuto = .Item("gd_auto")
                jupChk = Trim(.Item("gd_jupchk") & "")
                If jupChk <> "1" Then
                    jupChk = "1"
                End If
                JupYmd = Trim(.Item("gd_jupymd") & "")
                JupTime = Trim(.Item("gd_juptime") & "")

                ' Repoints all matching non-dc'd chart rows to the kept gd05 row, merging this
                ' order under it.
                sSql = " UPDATE " & ChartTable & " SET "
                sSql = sSql + " ch_gdauto = " & gdAuto & " "
                sSql = sSql + " WHERE ch_jrauto = " & gKey.jrAuto & " "
                sSql = sSql + " AND ch_saup = '" & EscSql(gKey.Saup) & "' "
                sSql = sSql + " AND ch_weibgu = '" & EscSql(gKey.Weibgu) & "'  "
                sSql = sSql + " AND ch_chart = '" & EscSql(gKey.Chart) & "'  "
                sSql = sSql + " AND ch_yuhyung = '" & EscSql(gKey.Yuhyung) & "' "
                sSql = sSql + " AND ch_jinchal = '" & EscSql(gKey.Jinchal) & "' "
                sSql = sSql + " AND ch_ymd = '" & EscSql(gKey.Ymd) & "' "
                sSql = sSql + " AND ch_gubun = '" & EscSql(gKey.Gubun) & "' "
                sSql = sSql + " AND ch_sebugubun = '" & EscSql(gKey.SebuGubun) & "' "
                sSql = sSql + " AND ch_dc <> '1' "
                My_EXECUTE(myCon, sSql, WSREC.DBDir)


                ' Rewrites the kept row with gd_chk reset to "0" and its original reception date
                ' and time.
                sSql = " UPDATE gd05 SET  "
                sSql = sSql + " gd_chk = '0', "
                sSql = sSql + " gd_jupchk = '" & EscSql(jupChk) & "', "
                sSql = sSql + " gd_jupymd = '" & EscSql(JupYmd) & "', "
                sSql = sSql + " gd_juptime = '" & EscSql(JupTime) & "' "
                sSql = sSql + " WHERE gd_auto = " & gdAuto & " "
                My_EXECUTE(myCon, sSql, WSREC.DBDir)


                ' Unless Setup183 is "Y", the row being processed is deleted when it differs from
                ' the kept one.
                If UCase(WSREC.Setup183) <> "Y" Then
                    If gdAuto <> gKey.Auto Then
                        sSql = " DELETE FROM gd05 "
                        sSql = sSql + " WHERE gd_auto = " & gKey.Auto & " "
                        My_EXECUTE(myCon, sSql, WSREC.DBDir)
                    End If
                End If

            End With
        End If
        GdDt.Dispose()
        GdDt = Nothing
    End Sub

    Private Sub optSetting_CheckedChanged(sender As Object, e As EventArgs) Handles optAll.CheckedChanged, optWe.CheckedChanged, optIb.CheckedChanged
        ' Skipped before load finishes, so WeibguSettingLoad setting Checked does not rewrite the
        ' setting. optWe saves "2", optIb saves "1" and anything else saves "0".
        If FormLoadChk = True Then
            Dim mysetting As My.MySettings = New My.MySettings()
            Dim cases As Boolean = True
            ' Comparing True with Checked is the same as testing Checked. The handler runs for
            ' both the unchecked and checked radio, and both calls save the same current state.
            If cases = (optWe.Checked) Then
                mysetting.Bang_Weibgu = "2"
            ElseIf cases = (optIb.Checked) Then
                mysetting.Bang_Weibgu = "1"
            Else
                mysetting.Bang_Weibgu = "0"
            End If
            mysetting.Save()
        End If
    End Sub

    Private Sub WeibguSettingLoad()
        Dim mysetting As My.MySettings = New My.MySettings()
        ' Any stored value other than "1" or "2" selects optAll, but the raw value is still passed
        ' to PatientList1.
        Select Case mysetting.Bang_Weibgu
            Case "2"
                optWe.Checked = True
            Case "1"
                optIb.Checked = True
            Case Else
                optAll.Checked = True
        End Select
        PatientList1.Weibgu = mysetting.Bang_Weibgu
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        cls열람.EMRViewerLoad(bUsrR, ChartData.Chart, Nothing, False, Nothing, ChartData.Ymd, Nothing, ChartData.Weibgu)
    End Sub

    Private Sub txtChartNum_Set_ChartLoaded(Chart As String) Handles txtChartNum.Set_ChartLoaded
        LoadChart(Chart)
    End Sub

    Private Sub LoadChart(chart As String)
        Dim jubsuYmd As String = String.Format("{0:yyyyMMdd}", dtpTDBDate.Value)
        Dim weibgu As String = PatientList1.Weibgu
        ' Only weibgu "1" or "2" adds a weibgu filter. Any other value searches across both.
        Dim noWeibgu As Boolean = weibgu <> "1" AndAlso weibgu <> "2"
        ' The chart is escaped. The date is digits from Format, so it is inserted as is.
        Dim safeChart As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(chart, ""))

        Dim model As GdModel = GdData.GetModel("gd05", "*", $"
AND gd_chart = '{safeChart}'
AND gd_ymd = '{jubsuYmd}'
AND gd_dc <> '1' 
{If(noWeibgu,
"",
$"AND gd_weibgu = '{weibgu}'"
)}
")

        ' A positive auto means a gd05 row exists for that day, so its fields are copied and
        ' Gumymd takes model.cymd.
        If model.auto > 0 Then
            Me.ChartData = CsConvert.StructToStruct(Of GdStruct)(model)
            Me.ChartData.Gumymd = model.cymd

        Else
            ' Otherwise ChartData is built from the patient record and the latest bh record up to
            ' that date.
            Dim wjmodel As WjModel = WjData.GetModel(chart, " * ", Nothing, False)
            Dim bhmodel As BhModel = BhData.GetModel_LastYmd(chart, jubsuYmd, " * ")

            Me.ChartData = CsConvert.StructToStruct(Of GdStruct)(wjmodel)
            Me.ChartData.Ymd = jubsuYmd
            Me.ChartData.Yuhyung = bhmodel.yuhyung
            Me.ChartData.Gubun = "05"
            ' Without a weibgu filter, a new ChartData defaults to weibgu "2".
            Me.ChartData.Weibgu = If(noWeibgu, "2", weibgu)
            ' The saup is looked up from the chart's jinchal as of that date.
            Me.ChartData.Saup = DoctorData.GetSaup(wjmodel.jinchal, jubsuYmd)
        End If
        ' Runs after either branch, so it always sees the freshly set ChartData.
        GumsaWJCHQuery()
    End Sub

    Private Sub cmdMeditong_Click(sender As Object, e As EventArgs) Handles cmdMeditong.Click

        ' Stops with a message when no patient is loaded, since the call below needs ChartData.
        If ChartData.Chart = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Only the admission date from this lookup is passed on.
        Dim ib As CodeUtility.Itch = CodeUtility.GetIbwonData(ChartData.Chart, ChartData.Ymd, "it_ibymd, it_teymd")

        Dim mSkStr As String = ""
        mSkStr = GetJooSkMyung(sprSk.Sheets(0))

        MediTongNavi.Create(bUsrR).Qpis(ChartData.Chart, ChartData.Suname, ChartData.Ymd, ChartData.birthDay, ChartData.Sex, ChartData.Jinchal, ib.ibYmd, mSkStr)

    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' Saves the current layout under LAYOUT_KEY. The reset button below clears the same key.
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub sprCal_Resize(sender As Object, e As EventArgs) Handles sprCal.Resize
        ' Re-lays out the calendar grid with the same fixed arguments on every resize.
        CalendarResize(sprCal, 65, 35)
    End Sub
End Class
