' Helper methods for the FrmEMRBesik form: they build SQL strings, run them through My_SELECT or
' My_EXECUTE on myCon with WSREC.DBDir, and push results into spreads, combo boxes, labels and
' desktop alerts. ListLoad drives a refresh by choosing the newEAT path or the older
' BesikLoad/BesikAll/Inwon path, then runs NotBesikCheck in both cases. Room history in bsh is
' read by three methods: the four-argument bscodeSeek updates an fd row, GetStr_bshChanged
' compares the two latest rows, and the one-argument bscodeSeek formats a room code. Most query
' failures are logged with ErrLog2, after which the method leaves early with an empty result.
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports DevComponents.DotNetBar.SuperGrid
Imports miteNo.영양실.Model
Imports miteNo.영양실.Controller
Imports cspModels.서버_영양실
Imports cspModCommon
Imports Newtonsoft.Json

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Method"
    ''' <summary>
    ''' Looks up the name in yj, newest jk_ymd first, and keeps the first row. Only when that gives
    ''' "" and WSREC.HanbangYn is set does it repeat the lookup on hyj. No match returns "". A
    ''' failed query logs the SQL and exits; at either point YsMyung is still "".
    ''' </summary>
    Friend Shared Function YsMyung(ByVal Code As String) As String
        Dim SQL As String = ""
        Dim DT As DataTable = Nothing

        '[1]
        '서버 식이과 조회
        YsMyung = ""
        Try
            SQL = " SELECT jk_kormyung FROM yj "
            SQL = SQL & " WHERE ys_code = '" & SqlStr(Code, 0) & "' "
            SQL = SQL & " ORDER BY jk_ymd DESC "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Function
        End Try
        If DT.Rows.Count > 0 Then
            YsMyung = Trim(DT.Rows(0).Item("jk_kormyung") & "")
        End If
        DT = Nothing

        '[2]
        '한방서버 식이과
        If YsMyung = "" AndAlso WSREC.HanbangYn Then
            Try
                SQL = " SELECT jk_kormyung FROM hyj "
                SQL = SQL & " WHERE ys_code = '" & SqlStr(Code, 0) & "' "
                SQL = SQL & " ORDER BY jk_ymd DESC "
                DT = My_SELECT(myCon, SQL, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(SQL, True)
                Exit Function
            End Try
            If DT.Rows.Count > 0 Then
                YsMyung = Trim(DT.Rows(0).Item("jk_kormyung") & "")
            End If
            DT = Nothing
        End If
    End Function

    ''' <summary>
    ''' For each row up to the last data row, if column 1 is part of the selection, sets the
    ''' checkbox in column 0 to nCheck. Unselected rows keep their value. The selection is cleared
    ''' afterwards so the next block action starts empty.
    ''' </summary>
    Private Sub blockSelectCheck(ByVal nSheet As Integer, ByVal nCheck As Boolean)
        Dim ct As SheetView = sprFood.Sheets(nSheet)
        Dim i As Integer
        Dim TF As Boolean

        With ct
            For i = 0 To ct.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                TF = False
                If .IsSelected(i, 1) Then TF = True

                If TF Then
                    If nCheck Then
                        .Cells(i, 0).Value = True
                    Else
                        .Cells(i, 0).Value = False
                    End If
                End If
            Next
        End With
        ct.ClearSelection()
    End Sub

    ''' <summary>
    ''' ByRef lets the caller reuse the same record after every string field is reset to "".
    ''' </summary>
    Private Sub blRecordClear(ByRef tblR As blRecord)
        With tblR
            .Chk = ""
            .Gubun = ""
            .Name = ""
            .bGubun = ""
            .bName = ""
            .Calory = ""
            .User = ""
            .uDate = ""
            .Memo = ""
            .Changed = ""
            .prevChange = ""
            .prevChk = ""
        End With
    End Sub

    ''' <summary>
    ''' 등록된 병실코드 없으면 현재 제.고.병.실. 코드 리턴.
    ''' </summary>
    Private Function bscodeSeek(ByVal Chart As String, ByVal Ymd As String,
                                ByVal fdAuto As Double, ByVal bbsCode As String) As String
        Dim SQL As String = ""
        Dim sYmd As String = ""
        Dim sCode As String = ""
        Dim DT As DataTable = Nothing

        ' Takes the newest bsh row for the chart dated on or before Ymd, i.e. the room in effect
        ' on that day.
        Try
            SQL = " SELECT bsh_ymd, bsh_bscode FROM bsh "
            SQL = SQL & " WHERE bsh_chart = '" & SqlStr(Chart, 0) & "' "
            SQL = SQL & " AND bsh_ymd <= '" & SqlStr(Ymd, 0) & "' "
            SQL = SQL & " ORDER BY bsh_ymd DESC "
            SQL = SQL & " LIMIT 1 "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Return ""
        End Try
        ' With no history, the passed code is returned unchanged and fd is not touched.
        If DT.Rows.Count = 0 Then
            '-- 등록된 병실코드 없어서 리턴
            Return bbsCode
        Else
            sYmd = Trim(DT.Rows(0).Item("bsh_ymd") & "")
            sCode = Trim(DT.Rows(0).Item("bsh_bscode") & "")

            '-- 병실코드가 다르면 업데이트
            If Trim(bbsCode) <> Trim(sCode) Then
                ' The fd row identified by fdAuto is rewritten to the history code so later reads
                ' agree. Example: bbsCode "A", history "B" updates fd to "B" and returns "B". A
                ' failure here or in the select returns "", not bbsCode.
                Try
                    SQL = " UPDATE fd SET "
                    SQL = SQL & " fd_bscode = '" & SqlStr(sCode, 0) & "' "
                    SQL = SQL & " WHERE fd_auto = " & fdAuto & " "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(SQL, True)
                    Return ""
                End Try
            End If
            Return sCode
        End If

    End Function

    ''' <summary>
    ''' Fills WardComboBox with rows where bsb_index is '0', ordered by station. Each item shows
    ''' "code name" and carries the code as its value. There is no Try here, so a query error
    ''' reaches the caller.
    ''' </summary>
    Private Sub bsLoad()
        Dim DT As DataTable = Nothing
        Dim SQL As String = ""

        WardComboBox.Items.Clear()

        SQL = " SELECT bsb_station, bsb_stationname FROM bsbase "
        SQL += " WHERE bsb_index = '0' "
        SQL += " ORDER BY bsb_station ASC "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DT.Rows.Count > 0 Then
            For Each dr As DataRow In DT.Rows
                Dim Code As String = Trim(dr.Item("bsb_station") & "")
                Dim Name As String = Trim(dr.Item("bsb_stationname") & "")
                WardComboBox.Items.Add(Code & " " & Name, {Code})
            Next
        End If
        DT.Dispose()
        DT = Nothing

    End Sub

    ''' <summary>
    ''' Each bl_etcN holds a flag character followed by a "|"-joined list of computer names that
    ''' have already shown the alert. The query keeps rows for Ymd where any flag is '1' and at
    ''' least one of the four cancel fields is not '1'. Returns True if any alert was shown.
    ''' </summary>
    Private Function entryListRead(ByVal Ymd As String) As Boolean
        Dim SQL As String = ""
        Dim result As Boolean = False

        SQL = $"
                    AND bl_ymd = '{SqlStr(Ymd, 0)}'
                    AND (LEFT(bl_etc1, 1) = '1' OR LEFT(bl_etc2, 1) = '1' OR LEFT(bl_etc3, 1) = '1' OR LEFT(bl_etc4, 1) = '1')
                    AND (bl_b_cancel <> '1' OR bl_l_cancel <> '1' OR bl_d_cancel <> '1' OR bl_k_cancel <> '1')"

        Dim list As List(Of BesikListModel) = BesikListData.GetList("bl_auto, bl_chart, bl_suname, bl_bscode, bl_etc1, bl_etc2, bl_etc3, bl_etc4", SQL)

        Dim _UpdateSqlRun = Sub(Field As String, blAuto As Integer, comListString As String)
                                Dim updateSql As String = $"
UPDATE besiklist 
SET {Field} = '1{SqlStr(comListString, 0)}' 
WHERE bl_auto = {blAuto} "
                                My_EXECUTE(myCon, updateSql, WSREC.DBDir)
                            End Sub

        ' An empty result returns False before any message or update.
        If list.Count = 0 Then Return False

        result = False
        Dim lstMsg As New List(Of String)
        For Each item As BesikListModel In list
            lstMsg.Clear()
            Dim txtYmd = Format(Val(Ymd), "0000년 00월 00일")
            Dim txtBsCode = CodeUtility.GetBsCodeStr(item.bscode)
            Dim gubun() As String = {"아침", "점심", "저녁", "기타"}
            Dim Etc() As String = {item.etc1, item.etc2, item.etc3, item.etc4}

            ' Index i picks both the meal label gubun(i) and the column bl_etc{i+1}.
            For i As Integer = 0 To UBound(Etc)
                Dim tmp As String = Strings.Left(Etc(i), 1)
                ' Example: "1PC1|PC2" gives [PC1, PC2]. A bare "1" gives [""], so adding PC3
                ' writes back "1|PC3".
                Dim comListArr As List(Of String) = Split(Mid(Etc(i), 2), "|").ToList
                Dim idx As Integer = i + 1

                '--리스트에 등록되지 않는 사용자아이디가 NULL이 아닌 것을 찾아서
                If comListArr.Contains(My.Computer.Name) = False AndAlso tmp = "1" Then
                    comListArr.Add(My.Computer.Name)
                    lstMsg.Add($"{item.suname}({item.chart})님의 {txtYmd} {gubun(i)} 식이가 변경되었습니다.!!{vbCrLf}{vbCrLf} 병실 : {txtBsCode}")
                    _UpdateSqlRun($"bl_etc{idx}", item.auto, Join(comListArr.ToArray, "|"))
                End If
            Next

            ' All changed meals of one patient row are joined into a single alert.
            If lstMsg.Count > 0 Then
                result = True
                DeskTopMessage(Join(lstMsg.ToArray, vbCrLf))
            End If

        Next

        Return result
    End Function

    ''' <summary>
    ''' The alert does not close itself (AutoClose False, no timeout); it stays top-left until the
    ''' user closes it.
    ''' </summary>
    Private Sub DeskTopMessage(ByVal Str As String)
        Dim frm As New DevComponents.DotNetBar.Controls.DesktopAlertWindow With {
                .CloseButtonVisible = True}
        frm.Text = Str
        frm.Symbol = "58721"
        frm.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        frm.SymbolColor = Color.FromArgb(1, 1, 255)
        frm.AlertPosition = DevComponents.DotNetBar.Controls.eAlertPosition.TopLeft
        frm.AlertId = 0
        frm.AutoClose = False
        frm.AutoCloseTimeOut = 0
        frm.BackColor = Color.FromArgb(247, 224, 99)
        frm.Show()
    End Sub

    ''' <summary>
    ''' newEAT selects the path; nSheet is passed only to the older BesikAll path.
    ''' </summary>
    Private Sub foodCaculate(ByVal nSheet As Integer)
        Dim Jymd As String = Format(DatePicker.Value, "yyyyMMdd")

        If newEAT Then
            Display_NewFoodAll()
        Else
            BesikAll(nSheet)
        End If
    End Sub

    Private Sub FormsUnload(ByRef exceptionForm As String)
        ' The open forms are copied to a list first, because closing a form changes
        ' Application.OpenForms during the loop. Names are compared case-insensitively. This form
        ' also closes if it is not the excepted one.
        For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToList() ' 열려 있는 모든 폼을 순환함.
            If Not UCase(openForm.Name) = UCase(exceptionForm) Then '설정한 폼을 제외한는 모든창 닫음
                openForm.Close()
            End If
        Next

    End Sub

    Private Sub Inwon()
        Dim SQL As String = ""
        Dim DT As DataTable = Nothing
        Dim jYmd As String = ""
        Dim Chong As String
        Dim Bung As String = ""
        Dim dt1 As DataTable = Nothing
        Dim breakfast As Integer
        Dim lunch As Integer
        Dim dinner As Integer
        Dim other As Integer

        ' jYmd is filled by JupYmd from the date picker and used in both queries below.
        JupYmd(DatePicker, jYmd)

        Try
            Bung = " SELECT COUNT(DISTINCT(fd_chart)) AS ddd FROM fd "
            Bung = Bung & " WHERE fd_ymd = '" & SqlStr(jYmd, 0) & "' "
            dt1 = My_SELECT(myCon, Bung, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Bung, True)
            Exit Sub
        End Try

        ' lblChong gets the number of distinct charts with an fd row on jYmd.
        If dt1.Rows.Count > 0 Then
            Chong = dt1.Rows(0).Item("ddd")
            lblChong.Text = Chong
        End If
        dt1 = Nothing

        Try
            SQL = " SELECT fd_brcode FROM fd "
            SQL = SQL & " WHERE fd_ymd = '" & SqlStr(jYmd, 0) & "'"
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try
        If DT.Rows.Count > 0 Then
            For Each dr As DataRow In DT.Rows
                Dim str As String = Trim(dr.Item("fd_brcode") & "")
                ' Codes 1–3 count one meal each, 4 breakfast+lunch, 5 lunch+dinner, 6
                ' breakfast+dinner and 7 all three. Anything else, including blank, counts as
                ' other. Example: rows "04", "7", "" give breakfast 2, lunch 2, dinner 1, other 1.
                Select Case str
                    Case "1", "01"
                        breakfast += 1
                    Case "2", "02"
                        lunch += 1
                    Case "3", "03"
                        dinner += 1
                    Case "4", "04"
                        breakfast += 1
                        lunch += 1
                    Case "5", "05"
                        lunch += 1
                        dinner += 1
                    Case "6", "06"
                        breakfast += 1
                        dinner += 1
                    Case "7", "07"
                        breakfast += 1
                        lunch += 1
                        dinner += 1
                    Case Else
                        other += 1
                End Select
            Next
        End If

        ' The labels are set even when there are no rows, so they show 0. An early Exit Sub leaves
        ' the earlier values in place.
        BLabel.Text = breakfast
        LLabel.Text = lunch
        DLabel.Text = dinner
        KLabel.Text = other

        DT = Nothing
    End Sub

    ''' <summary>
    ''' SelectedSiki True keeps the current cchkSiki choice. Otherwise the first entry is cleared
    ''' before loading and SikiSelect is run again afterwards.
    ''' </summary>
    Private Sub ListLoad(Optional ByVal SelectedSiki As Boolean = False)
        Dim jYmd As String = Format(DatePicker.Value, "yyyyMMdd")
        Dim Idx As Integer = tabFood.SelectedTabIndex

        If newEAT Then
            cmbLabel.Visible = True
            lblLabel.Visible = True

            If Not SelectedSiki Then
                cchkSiki.SelectedArr(0) = False
            End If
            newBesikLoad(Idx, jYmd)
            newInwon(jYmd)
            If Not SelectedSiki Then
                SikiSelect()
            End If

            ' The spread font is set again after the reload.
            _besikController.SetSpreadFont()
        Else
            cmbLabel.Visible = False
            lblLabel.Visible = False
            BesikLoad()
            BesikAll(sprFoodAll.ActiveSheetIndex)
            Inwon()
        End If

        NotBesikCheck()
    End Sub

    ''' <summary>
    ''' True enables save, cancel, print, excel and the second exit sub-item, and disables the first
    ''' sub-item; False does the reverse.
    ''' </summary>
    Private Sub Logchk(ByVal Intrue As Boolean)
        cmdSave.Enabled = If(Intrue, True, False)
        cmdCancel.Enabled = If(Intrue, True, False)
        cmdPrint.Enabled = If(Intrue, True, False)
        cmdExcel.Enabled = If(Intrue, True, False)

        cmdExit.SubItems.Item(0).Enabled = If(Intrue, False, True)
        cmdExit.SubItems.Item(1).Enabled = If(Intrue, True, False)

    End Sub

    Private Function GetListChart_bsh(ByVal Ymd As String) As List(Of String)
        Dim lstChart As New List(Of String)
        Dim SQL As String = ""
        Dim DT As DataTable = Nothing

        ' GROUP BY removes duplicates, so each chart with a bsh row dated exactly Ymd appears
        ' once; no rows gives an empty list.
        SQL = " SELECT bsh_chart FROM bsh "
        SQL = SQL & " WHERE bsh_ymd = '" & SqlStr(Ymd, 0) & "' "
        SQL = SQL & " GROUP BY bsh_chart "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DT.Rows.Count > 0 Then
            For Each dr As DataRow In DT.Rows
                lstChart.Add(Trim(dr.Item("bsh_chart") & ""))
            Next
        End If
        DT.Dispose()
        DT = Nothing
        Return lstChart
    End Function

    Private Function GetStr_bshChanged(ByVal Chart As String, Ymd As String, ByVal ibymd As String) As String
        Dim tmp As String = ""
        Dim SQL As String = ""
        Dim DT As DataTable = Nothing

        ' Reads room codes for the chart and admission key ibymd up to Ymd, newest first. Only the
        ' two newest rows are compared.
        SQL = " SELECT bsh_bscode FROM bsh "
        SQL = SQL & " WHERE bsh_chart = '" & SqlStr(Chart, 0) & "' "
        SQL = SQL & " AND bsh_ibymd = '" & SqlStr(ibymd, 0) & "' "
        SQL = SQL & " AND bsh_ymd <= '" & SqlStr(Ymd, 0) & "' "
        SQL = SQL & " ORDER BY bsh_ymd DESC "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' Fewer than two rows means no change can be detected, so "" is returned.
        If DT.Rows.Count >= 2 Then
            Dim bsCode As String = Trim(DT.Rows(0).Item("bsh_bscode") & "")
            Dim bsCode_P As String = Trim(DT.Rows(1).Item("bsh_bscode") & "")

            ' The message lists both rooms formatted by the one-argument bscodeSeek; equal codes
            ' return "".
            If bsCode <> bsCode_P Then
                tmp = vbCrLf & "병실이 변경되었습니다."
                tmp = tmp & vbCrLf & " - 이전 병실: " & bscodeSeek(bsCode_P)
                tmp = tmp & vbCrLf & " - 현재 병실: " & bscodeSeek(bsCode)
            End If
        End If

        Return tmp
    End Function

    Private Function bscodeSeek(ByVal bsCode As String) As String
        '-- 제.고.병.실. 변환
        If Trim(bsCode) <> "" Then
            ' Splits the code as 3/4/2 characters, e.g. "123456789" gives "123/4567/89". A short
            ' "12345" gives "123/45/" because Mid returns "" past the end.
            Return Strings.Left(bsCode, 3) & "/" & Mid(bsCode, 4, 4) & "/" & Mid(bsCode, 8, 2)
        Else
            Return "미등록"
        End If
    End Function
#End Region
End Class
