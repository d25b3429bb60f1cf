Partial Public Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "기타 버튼클릭"
    ''' <summary>
    ''' Sosearch fills strJumin through its last argument; the search goes on only when the value is
    ''' not blank after the call.
    ''' </summary>
    Private Sub btn_ReadingSeek_Click(sender As Object, e As EventArgs) Handles btn_ReadingSeek.Click
        Dim strJumin As String = ""
        '주민번호
        Dim CJnso As Object = CreateObject("prJjnso.clsJnso")
        ' The object is created from a ProgID as a late-bound COM object, so Jnleft, Jntop and
        ' Sosearch are resolved only at run time, and a misspelt member fails only when this line
        ' runs.
        CJnso.Jnleft = 2000
        CJnso.Jntop = 2500
        CJnso.Sosearch(WSREC, myCon, "1", strJumin)
        CJnso = Nothing
        '판독의소견
        If Trim(strJumin) = "" Then Exit Sub
        ' Mid from position 3 drops the first two characters of the returned value before
        ' trimming, so "01 ABC" becomes " ABC" and then "ABC".
        strJumin = Trim(Mid(strJumin, 3))
        JNSOResult(strJumin)
    End Sub
    Private Sub btn_ReadingSave_Click(sender As Object, e As EventArgs) Handles btn_ReadingSave.Click
        Dim strJumin As String = ""
        ' The trimmed text of txt_Reading is passed unchanged to Soapp as its key, together with
        ' 0.
        strJumin = Trim(txt_Reading.Text)
        ' DllReflection loads the class by DLL and type name; the result is typed Object, so Soapp
        ' is bound late.
        Dim CKico As Object = DllReflection("cspKicho.dll", "clsKicho")
        CKico.Soapp(WSREC, myCon, strJumin, 0)
    End Sub
    Private Sub btn_PanDokSend_Click(sender As Object, e As EventArgs) Handles btn_PanDokSend.Click
        pandokSend()
    End Sub
    Private Sub btn_Pacs_Click(sender As Object, e As EventArgs) Handles btn_Pacs.Click
        PACSViewer()
    End Sub

#End Region
#Region "메인 이벤트처리팀"

    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        ' _isLoaded stays False while combos and sheets are repopulated, so handlers that check it
        ' can skip their work; it is set back to True once the search returns.
        _isLoaded = False
        Dim strYmd As String = Format(dt_STymd.Value, "yyyyMMdd")
        ' This compares the tab by Name, while mSearch compares by Text; on the Bangsa tab the
        ' search calls GallevelResult with "05" and True instead of mSearch.
        If Tab_Main.SelectedTab.Name = TabItem_Bangsa.Name Then
            GallevelResult(strYmd, "05", True)
        Else
            mSearch()
        End If
        _isLoaded = True
    End Sub

    Private Sub btn_mExcel_Click(sender As Object, e As EventArgs) Handles btn_mExcel.Click
        excelSave()
    End Sub

    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        resultPrint()
    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub
#End Region

#Region "일자 콤보 check"

    ''' <summary>
    ''' Fills com_Ymd with the distinct gd_ymd values of table "gd"+Gubun for the chart, newest
    ''' first, adding "(*)" to dates that PandokChk confirms. Returns True when any date exists, or,
    ''' when none exists, when pandokResult finds gd09 rows for Ymd. Ymd is ByRef and is replaced by
    ''' the first entry when the caller's date is not in the list.
    ''' </summary>
    Public Function ChYmdAdd(Saup As String, Chart As String, Yuhyung As String, ByRef Ymd As String, ByVal Gubun As String) As Boolean
        Dim dt As New DataTable
        Dim strSql As String
        Dim beforeDate As String = ""
        Dim oldIn As Boolean

        Dim tabName = ""
        com_Ymd.Items.Clear()
        oldIn = False
        ' The table name comes from Gubun, so "03" queries gd03 and "05" queries gd05.
        tabName = "gd" & Gubun               '테이블

        strSql = ""
        strSql &= vbLf & "SELECT gd_ymd"
        strSql &= vbLf & "FROM " & tabName & ""
        strSql &= vbLf & "WHERE gd_chart = '" & Chart & "' "
        ' When Hanbang is True the saup condition is left out, so rows of every saup for the chart
        ' are listed.
        If Hanbang = False Then
            strSql &= vbLf & "  AND gd_saup = '" & Saup & "' "
        End If
        ' "03" matches exactly; "05" uses a string comparison with >=, so any gd_gubun sorting at
        ' or after "05" is included; any other Gubun adds no gubun condition.
        If Trim(Gubun) = "03" Then
            strSql &= vbLf & "  AND gd_gubun = '" & Gubun & "' "
        ElseIf Trim(Gubun) = "05" Then
            strSql &= vbLf & "  AND gd_gubun >= '" & Gubun & "' "
        End If
        strSql &= vbLf & "  AND gd_dc <> '1' "
        strSql &= vbLf & "ORDER BY gd_ymd DESC "
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)
        ' With no rows the result depends on the gd09 fallback; that call also clears and fills
        ' spr_PanDokResult, and on success the send button is hidden.
        If dt.Rows.Count = 0 Then
            ChYmdAdd = False
            If pandokResult(Ymd, "09") = True Then
                btn_PanDokSend.Visible = False
                ChYmdAdd = True
            End If
        Else
            ChYmdAdd = True
            For i = 0 To dt.Rows.Count - 1
                ' Rows are ordered by gd_ymd, so equal dates are adjacent, and comparing with
                ' beforeDate adds each date only once.
                If Trim(beforeDate) <> Trim(dt.Rows(i)("gd_ymd") & "") Then
                    ' oldIn records whether the caller's Ymd is one of the listed dates.
                    If Trim(Ymd) = Trim(dt.Rows(i)("gd_ymd") & "") Then oldIn = True
                    If PandokChk(Chart, Yuhyung, Trim(dt.Rows(i)("gd_ymd") & "")) = True Then
                        com_Ymd.Items.Add(Dtrim(dt.Rows(i)("gd_ymd")) & "(*)")
                    Else
                        com_Ymd.Items.Add(Dtrim(dt.Rows(i)("gd_ymd")))
                    End If

                    beforeDate = Trim(dt.Rows(i)("gd_ymd") & "")
                End If
            Next
            ' _isLoaded is cleared around SelectedIndex so a selection handler guarded by it does
            ' not react; the new Ymd is the first ten characters of the selected text with hyphens
            ' removed, which drops any "(*)" marker after them.
            If oldIn = False And com_Ymd.Items.Count > 0 Then
                _isLoaded = False
                com_Ymd.SelectedIndex = 0
                _isLoaded = True
                Ymd = Replace(Microsoft.VisualBasic.Left(com_Ymd.Text, 10), "-", "")
            End If
        End If
        dt = Nothing
    End Function

    ''' <summary>
    ''' Returns True when at least one gd09 row exists for the chart, yuhyung and date with gd_chk
    ''' '1' and gd_dc not '1'; unlike ChYmdAdd, no saup condition is applied.
    ''' </summary>
    Private Function PandokChk(Chart As String, Yuhyung As String, Ymd As String) As Boolean
        Dim dt As New DataTable

        Dim strSql As String = ""
        strSql &= vbLf & "SELECT gd_chart"
        strSql &= vbLf & "FROM gd09  "
        strSql &= vbLf & "WHERE gd_chart = '" & Chart & "'  "
        strSql &= vbLf & " AND gd_yuhyung = '" & Yuhyung & "'  "
        strSql &= vbLf & " AND gd_gubun =  '09'  "
        strSql &= vbLf & " AND gd_chk = '1'  "
        strSql &= vbLf & " AND gd_ymd = '" & Ymd & "' "
        strSql &= vbLf & " AND gd_dc <> '1' "
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)
        PandokChk = False
        If dt.Rows.Count > 0 Then
            PandokChk = True
        Else
            PandokChk = False
        End If
    End Function

    Public Sub BloodCombo(Saup As String, Chart As String)
        Dim dt As New DataTable
        com_Ymd.Items.Clear()
        ' outymd is the eight characters at position 21 of bo_key; saup must match its first two
        ' characters and chart the eight characters from position 6, and DISTINCT lists each date
        ' once.
        Dim strSql As String = String.Format("SELECT DISTINCT MID(bo_key, 21, 8 ) AS outymd
    FROM bloodout, bloodin
    WHERE bo_barno = bi_barno 
    AND Left(bo_key, 2) = '{0}' 
    AND Mid(bo_key, 6, 8) = '{1}' 
    ORDER BY outymd DESC 
", Saup, Chart)
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                ' The alias is outymd but the lookup uses "Outymd"; DataTable column lookup falls
                ' back to a case-insensitive match, so the value is still found.
                com_Ymd.Items.Add(Dtrim(dt.Rows(i)("Outymd")))
            Next
        End If
        dt = Nothing
    End Sub


#End Region

#Region "초기세팅"
    ''' <summary>
    ''' Fills the lab and part combos; each dictionary starts with key "00" for all, so index 0
    ''' means no filter. Dictionary.Add throws on a repeated key, so the query results must not
    ''' contain "00" or duplicates.
    ''' </summary>
    Public Sub Environment_Setting()
        Dim dt As New DataTable
        Dim strSql As String = ""

        strSql &= vbLf & "
    SELECT lb_code , lb_myung 
    FROM labbase 
    WHERE lb_index = 'E' 
    ORDER BY lb_code ASC "

        Dim queryList = DpQuery(Of cspModels.Cs2002.Labbase)(myCon, strSql, Nothing, "cs2002").ToList()
        If queryList.Count > 0 Then
            Dim CodeToName As New Dictionary(Of String, String)
            CodeToName.Add("00", "전    체")
            queryList.ForEach(Sub(lr)
                                  CodeToName.Add(lr.lb_code, lr.lb_myung)
                              End Sub)
            ' A BindingSource over a dictionary exposes KeyValuePair items; Value is shown and Key
            ' is what SelectedValue returns, which mSearch reads as LabKind.
            com_Labs.DataSource = New BindingSource(CodeToName, Nothing)
            com_Labs.DisplayMember = "Value"
            com_Labs.ValueMember = "Key"
            com_Labs.DropDownHeight = 250
            com_Labs.DropDownWidth = 200
            com_Labs.SelectedIndex = 0
        End If

        strSql = ""
        ' Code is characters 3–4 of kt_code, so "4301" gives "01"; "4300" is excluded because it
        ' would collide with the "00" all entry.
        strSql &= vbLf & "SELECT MID(kt_code, 3, 2) AS Code, kt_myung as Myung "
        strSql &= vbLf & "FROM kt "
        strSql &= vbLf & "WHERE LEFT(kt_code, 2) = '43' "
        strSql &= vbLf & "  and MID(kt_code, 3, 2) <> '00' "
        strSql &= vbLf & "ORDER BY kt_code ASC "
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim PartToName As New Dictionary(Of String, String)
            PartToName.Add("00", "전    체")
            For p = 0 To dt.Rows.Count - 1
                PartToName.Add(dt.Rows(p)("Code"), dt.Rows(p)("Myung"))
            Next
            com_Part.DataSource = New BindingSource(PartToName, Nothing)
            com_Part.DisplayMember = "Value"
            com_Part.ValueMember = "Key"
            com_Part.SelectedIndex = 0
        End If
        dt = Nothing

        ' The 재검여부 column on sheets 0 and 2 is shown or hidden from the same setting value.
        spr_GamsaResult.Sheets(0).Columns("재검여부").Visible = BaseListR.지원실.검사실_결과치자동저장X
        spr_GamsaResult.Sheets(2).Columns("재검여부").Visible = BaseListR.지원실.검사실_결과치자동저장X
    End Sub

#End Region

#Region "메인구성13"

    ''' <summary>
    ''' Dispatches on the selected tab's Text, and controls stay disabled while the loader runs.
    ''' </summary>
    Public Sub mSearch()
        EnabledControls(False)
        Dim Ymd As String = Format(dt_STymd.Value, "yyyyMMdd")
        Dim Symd, Eymd As String
        If Tab_Main.SelectedTab.Text = "검사결과" Then
            Symd = Format(dt_Gsymd.Value, "yyyyMMdd")
            Eymd = Format(dt_Geymd.Value, "yyyyMMdd")

            ' Both values are fixed-width yyyyMMdd digit strings, so string order matches date
            ' order.
            If Trim(Symd) > Trim(Eymd) Then
                Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
                dt_Gsymd.Focus()
            Else
                Dim LabKind As String
                ' A blank lab selection is treated as "00", all labs.
                If Trim(com_Labs.SelectedValue) = "" Then
                    LabKind = "00"
                Else
                    LabKind = com_Labs.SelectedValue
                End If
                ' selectedGubun records which result kind is loaded, for other routines of the
                ' form.
                selectedGubun = "03"
                ' When opt_List is checked the lab interface is queried with Eymd as the date and
                ' the full range; otherwise the chart's history in the range is loaded, filtered
                ' by LabKind.
                If opt_List.CheckState = CheckState.Checked Then
                    LabInterface(Eymd, "03", True, Symd, Eymd)
                Else
                    HistoryData(ExamInfo.Chart, Symd, Eymd, LabKind, _cmbLabKindList)
                End If
            End If

        ElseIf Tab_Main.SelectedTab.Text = "방사선결과" Then
            selectedGubun = "05"
            xrayResult(Ymd, "05")
        ElseIf Tab_Main.SelectedTab.Text = "방사선판독결과" Then
            Symd = Format(dt_BSymd.Value, "yyyyMMdd")
            Eymd = Format(dt_BEymd.Value, "yyyyMMdd")
            If Trim(Symd) > Trim(Eymd) Then
                Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
                dt_BSymd.Focus()
            Else
                selectedGubun = "09"
                pandokResult(Ymd, "09", True, Symd, Eymd)
            End If
        ElseIf Tab_Main.SelectedTab.Text = "혈액출고" Then
            ' The blood tab rebuilds the date combo from bloodout before loading the list for Ymd.
            BloodCombo(ExamInfo.Saup, ExamInfo.Chart)
            bloodList(Ymd, False)
        End If
        ' Controls are re-enabled after every branch, including a failed date check.
        EnabledControls(True)
    End Sub

    ''' <summary>
    ''' Builds an OR clause over bre_yscode from the mc codes of hmcode 05 or 09 whose mc_etc2
    ''' starts with Parts; codes A and B give " AND ( bre_yscode = 'A'  OR bre_yscode = 'B'  ) ". It
    ''' returns "" when no code matches.
    ''' </summary>
    Private Function PartsSeek(Parts As String) As String
        Dim strSql As String
        strSql = " SELECT DISTINCT mc_code FROM mc "
        strSql &= " WHERE ( mc_hmcode = '05' OR mc_hmcode = '09' ) "
        strSql &= " AND LEFT(mc_etc2, 2) = '" & Parts & "' "
        strSql &= " ORDER BY mc_code ASC "
        Dim dtList As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)
        If dtList.Rows.Count = 0 Then
            dtList = Nothing
            PartsSeek = ""
        Else
            Dim PartsCode As String = ""
            For Each dr As DataRow In dtList.Rows
                If Trim(PartsCode) = "" Then
                    PartsCode = " AND ( bre_yscode = '" & Trim(dr("mc_code") & "") & "' "
                Else
                    PartsCode &= " OR bre_yscode = '" & Trim(dr("mc_code") & "") & "' "
                End If
            Next
            dtList = Nothing
            If Trim(PartsCode) <> "" Then PartsCode &= " ) "
            PartsSeek = PartsCode
        End If
    End Function


#End Region

#Region "판독결과"

    ''' <summary>
    ''' For each distinct gd09 date and ward row, loads that date's breport rows into
    ''' spr_PanDokResult. Returns False when a parts filter finds no codes or no gd09 row matches,
    ''' and True otherwise, even if no breport row was found.
    ''' </summary>
    Private Function pandokResult(Ymd As String, Gubun As String,
                                         Optional ByVal TermTrue As Boolean = False,
                                         Optional ByVal Symd As String = "",
                                         Optional ByVal Eymd As String = "", Optional Parts As String = "") As Boolean


        Dim strSql As String
        Dim dt As New DataTable
        Dim Dt1 As DataTable
        Dim beforeYuhyung As String = "", Termquery As String = ""

        ' A blank Parts means "00", which adds no parts filter to breport.
        If Trim(Parts) = "" Then Parts = "00"
        If Trim(Parts) <> "00" Then
            Termquery = PartsSeek(Parts)
            If Trim(Termquery) = "" Then
                pandokResult = False
                Exit Function
            End If
        End If

        With spr_PanDokResult.Sheets(0)
            ' The sheet is cleared only after the parts check passes, so an early False leaves the
            ' previous contents in place.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With
        strSql = ""
        strSql &= vbLf & "SELECT DISTINCT gd_ymd, gd_gubun, gd_sebugubun"
        strSql &= vbLf & "     , (CASE WHEN gd_weibgu = '1' then '입원' else '외래' end) as WEIBGU"
        strSql &= vbLf & "FROM gd09 "
        strSql &= vbLf & "WHERE gd_chart = '" & ExamInfo.Chart & "' "
        If Hanbang = False Then
            strSql &= vbLf & "  AND gd_saup = '" & ExamInfo.Saup & "' "
        End If
        strSql &= vbLf & "  AND gd_gubun = '" & Gubun & "' "
        ' With TermTrue the Symd–Eymd range is used; otherwise, when chk_His is unchecked, only
        ' Ymd is queried and shown in com_Ymd, and when it is checked all dates are queried.
        If TermTrue = True Then
            strSql &= vbLf & "  AND gd_ymd >= '" & Symd & "'"
            strSql &= vbLf & "  AND gd_ymd <= '" & Eymd & "'"
        Else
            If chk_His.Checked = False Then
                strSql &= vbLf & "  AND gd_ymd = '" & Ymd & "'"
                com_Ymd.Text = Dtrim(Ymd)
            End If
        End If
        strSql &= vbLf & "  AND gd_dc <> '1' "
        strSql &= vbLf & "ORDER BY gd_ymd DESC, gd_weibgu ASC, gd_gubun ASC "
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)
        If dt.Rows.Count < 1 Then
            dt = Nothing
            pandokResult = False
            Exit Function
        Else
            Dim Ro As Integer = -1
            With spr_PanDokResult.Sheets(0)
                ' RowCount starts at one row per gd09 row; Ro is the row being written.
                .RowCount = dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    Ro = Ro + 1
                    Dim WithBlue As New FarPoint.Win.LineBorder(Color.Blue, 1, False, True, False, False)
                    .Rows(Ro).Border = WithBlue

                    .Cells(Ro, 0).Value = Trim(dr("gd_ymd") & "")
                    .Cells(Ro, 1).Value = Trim(dr("WEIBGU") & "")
                    strSql = ""
                    strSql &= vbLf & "SELECT * FROM breport "
                    strSql &= vbLf & "WHERE bre_chart = '" & ExamInfo.Chart & "' "
                    If Hanbang = False Then
                        strSql &= vbLf & "  AND bre_saup = '" & ExamInfo.Saup & "' "
                    End If
                    strSql &= vbLf & "  AND bre_ymd = '" & Trim(dr("gd_ymd") & "") & "' "
                    If Trim(Parts) <> "00" Then
                        strSql &= Termquery
                    End If
                    strSql &= vbLf & "  AND bre_dc <> '1' "
                    strSql &= vbLf & "ORDER BY bre_num ASC, bre_weibgu ASC, bre_yuhyung ASC, bre_jinchal ASC, bre_dup ASC "
                    Dt1 = My_SELECT(myCon, strSql, WSREC.DBDir)
                    If Dt1.Rows.Count > 0 Then
                        ' Ro steps back so the first breport row shares the row of its gd09
                        ' header, and RowCount grows by Dt1's count, which leaves spare rows: 1
                        ' header with 3 reports gives RowCount 4, fills rows 0–2 and leaves row 3
                        ' empty.
                        Ro = Ro - 1
                        .RowCount += Dt1.Rows.Count
                        For Each dr2 As DataRow In Dt1.Rows
                            Ro = Ro + 1
                            .Cells(Ro, 2).Value = Dtrim(Trim(dr2("bre_balhangymd") & ""))
                            ' beforeYuhyung is kept across all dates, so code and name are written
                            ' only when the code differs from the last row written, and repeats
                            ' stay blank.
                            If Trim(beforeYuhyung) <> Trim(dr2("bre_yscode") & "") Then
                                .Cells(Ro, 3).Value = Trim(dr2("bre_yscode") & "")
                                .Cells(Ro, 4).Value = Trim(dr2("bre_myung") & "")
                                beforeYuhyung = Trim(dr2("bre_yscode") & "")
                            End If
                            .Cells(Ro, 5).Value = Trim(dr2("bre_num") & "")
                            .Cells(Ro, 6).Value = Trim(dr2("bre_result") & "")
                            .Cells(Ro, 7).Value = Trim(dr2("bre_docname") & "")

                            ' Each row is made 10% taller than its preferred height.
                            .Rows(Ro).Height = .Rows(Ro).GetPreferredHeight * 1.1
                        Next
                    End If
                    Dt1 = Nothing
                Next

                ' Trailing rows left empty by the over-allocation are cut off, while header rows
                ' with no reports keep their date and ward.
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            End With

            dt = Nothing
            pandokResult = True
        End If
        dt = Nothing
    End Function


#End Region
End Class
