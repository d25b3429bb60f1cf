' Fills the form's combo boxes and the drug lookup sheet from database queries or fixed lists,
' checks one drug code against the controlled-drug filter, and builds a scratch table. The
' UseYangBang flag steers most paths: it picks the doctor subject range, the department items,
' which drug table (yj or hyj) is searched and which filter controls appear. Picking a department
' stores its two-character prefix in Grid.Gubun, after which GubunCtrlDisplay rebuilds the
' dependent combos and YsRead reloads sprYs using that same value. Queries run through My_SELECT
' or My_EXECUTE on the shared myCon connection, and caught errors go to ErrLog2 instead of being
' rethrown.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports Newtonsoft.Json
Imports cspModCommon.modCommon
Imports cspModels
Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Clears the combo, then fills it by matching its Name against known controls. Returns True,
    ''' or False once an exception has been logged. A combo whose name matches no case is left
    ''' empty.
    ''' </summary>
    Private Function ComboSet(ByVal CmbObj As ComboBox) As Object
        ComboSet = True
        Dim Dt As DataTable = Nothing
        Dim Sql As String = Nothing

        Try
            With CmbObj
                .Items.Clear()
                Select Case CmbObj.Name
                    Case cmbSaup.Name
                        ' The fixed-width yyyyMMdd digits make plain string comparison follow
                        ' calendar order, so the date filters below compare text directly.
                        Dim SysDate As String = Format(DateTime.Now, "yyyyMMdd")
                        Sql = " SELECT doctor_saup FROM doctor "
                        ' A doctor counts when the start date has passed and either no stop date
                        ' is set or the stop date is today or later.
                        Sql = Sql & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & SysDate & "' ) "
                        Sql = Sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SysDate & "' AND doctor_jungji >= '" & SysDate & "' ))"
                        ' Subject codes are compared as strings, so the split at '80' assumes
                        ' two-digit codes.
                        If UseYangBang Then
                            Sql = Sql & " AND doctor_kwamok < '80' "
                        Else
                            Sql = Sql & " AND doctor_kwamok >= '80' "
                        End If

                        Sql = Sql & " GROUP BY doctor_saup "
                        Sql = Sql & " ORDER BY doctor_saup "

                        Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
                        If Dt.Rows.Count > 0 Then
                            For Each row As DataRow In Dt.Rows
                                .Items.Add(row("doctor_saup") & "  " & "사업자")
                            Next
                        End If
                        Dt = Nothing
                        ' With one business or none there is nothing to choose, so the combo is
                        ' locked. With none, no index is selected either.
                        If .Items.Count < 2 Then
                            .Enabled = False
                        End If
                        If .Items.Count > 0 Then .SelectedIndex = 0
                    ' The two-digit prefix of each item is read back as Grid.Gubun and mapped to
                    ' ys_hcode filters in YsRead, so these codes must stay in step with that
                    ' method. Setting SelectedIndex here raises SelectedIndexChanged, which
                    ' reloads only once FormLoadChk is True.
                    Case cmbGubun.Name
                        If UseYangBang Then
                            .Items.Add("01 약      국")
                            .Items.Add("02 주  사  실")
                            .Items.Add("03 검  사  실")
                            .Items.Add("04 물리치료실")
                            .Items.Add("05 방 사 선 실")
                            .Items.Add("20 투  석  실")
                        Else
                            .Items.Add("01 탕  제  실")
                            .Items.Add("02 물리치료실")
                            .Items.Add("03 검  사  실")
                        End If
                        .SelectedIndex = 0

                    ' The leading digit of each item in these lists is the value other code reads
                    ' back with Strings.Left. For example, HyangCheck takes the first character of
                    ' cmbHyang.
                    Case WardTypeCombo.Name
                        .Items.Add("0  전    체")
                        .Items.Add("1  입    원")
                        .Items.Add("2  외    래")

                    Case cmbJogun.Name
                        .Items.Add("0  전    체")
                        .Items.Add("1  투    약")
                        .Items.Add("2  주    사")
                        .Items.Add("3  수    액")
                        .Items.Add("4  주사+수액")

                    Case cmbHyang.Name
                        .Items.Add("0 전 체")
                        .Items.Add("1 향 정")
                        .Items.Add("2 마 약")
                        .Items.Add("3 향정+마약")

                    ' No index is chosen here; GubunCtrlDisplay sets SelectedIndex for cmbPRN and
                    ' cmbHyang right after filling them.
                    Case cmbPRN.Name
                        .Items.Add("0 전  체")
                        .Items.Add("1 출  력")
                        .Items.Add("2 출력안함")
                    Case StartWardCombo.Name, EndWardCombo.Name
                        ' The current text is kept and put back after refilling, so a ward already
                        ' chosen survives the reload. Items read "station name", after a leading
                        ' all-wards entry.
                        Dim TmpText As String = .Text
                        .Items.Clear()
                        .Items.Add("    전체")
                        .Text = TmpText

                        Sql = " SELECT bsb_station, bsb_stationname FROM bsbase "
                        Sql = Sql & " WHERE bsb_index = '0' "
                        Sql = Sql & " ORDER BY bsb_station ASC "

                        Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
                        If Dt.Rows.Count > 0 Then
                            For Each row As DataRow In Dt.Rows
                                .Items.Add(Trim(CStr(row("bsb_station") & "")) & " " & Trim(CStr(row("bsb_stationname") & "")))
                            Next
                        End If
                        Dt = Nothing
                End Select
            End With
        Catch ex As Exception
            ErrLog2(ex.ToString, True)
            ComboSet = False
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the drug passes the cmbHyang filter. It also returns True without querying
    ''' when UseYangBang is off, the label is hidden, or the choice is "0". The ByRef hCode receives
    ''' the first two characters of ys_hmcode, or "03" when the code is not found.
    ''' </summary>
    Private Function HyangCheck(ByVal YsCode As String, Optional ByRef hCode As String = "") As Boolean
        Dim Dt As DataTable = Nothing
        Dim Sql As String
        Dim Ys_etc2 As String = "0"
        Dim Choice As String = Strings.Left(cmbHyang.Text, 1)

        HyangCheck = True

        Try
            If UseYangBang = False Then Exit Function
            If lblHyang.Visible = True And Strings.Left(cmbHyang.Text, 1) <> "0" Then
                Sql = " SELECT LEFT(ys_hmcode, 2) AS hcode, ys_etc2 FROM ys "
                ' Backslashes and single quotes are doubled so the code stays inside the SQL
                ' string literal.
                Sql = Sql & " WHERE ys_code = '" & Replace(Replace(YsCode, "\", "\\"), "'", "''") & "' "
                Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
                If Dt.Rows.Count = 0 Then
                    hCode = "03"
                Else
                    hCode = Trim(CStr(Dt.Rows(0)("hCode") & ""))
                    ' Only "0", "1" and "2" are taken; any other value, or a missing row, leaves
                    ' Ys_etc2 at "0".
                    Dim Etc2Value As String = Trim(CStr(Dt.Rows(0)("ys_etc2") & ""))
                    If Etc2Value = "0" Then
                        Ys_etc2 = "0"
                    ElseIf Etc2Value = "1" Then
                        Ys_etc2 = "1"
                    ElseIf Etc2Value = "2" Then
                        Ys_etc2 = "2"
                    End If
                End If
                ' Choice "3" accepts either "1" or "2"; any other choice needs an exact match. For
                ' example, choice "1" with etc2 "2" fails, choice "3" with etc2 "2" passes, and
                ' choice "1" for an unknown code fails because Ys_etc2 stays "0".
                If Choice = "3" Then
                    If Ys_etc2 <> "1" And Ys_etc2 <> "2" Then
                        HyangCheck = False
                    End If
                Else
                    If Choice <> Ys_etc2 Then
                        HyangCheck = False
                    End If
                End If
                Dt = Nothing
            End If
        Catch ex As Exception
            Dt = Nothing
            ErrLog2(ex.ToString, True)
            HyangCheck = False
        End Try
    End Function
    ''' <summary>
    ''' The Gubun parameter picks the search mode, while Grid.Gubun picks the hcode filter; the two
    ''' are separate values.
    ''' </summary>
    Private Sub YsRead(ByVal Gubun As String, ByVal Code As String)

        Dim Sql As String
        Dim Dt As DataTable = Nothing
        If UseYangBang Then
            Sql = " SELECT ys_code, jk_kormyung, ys_hcode, ys_mcode FROM yj WHERE 1=1 "
            ' A Grid.Gubun with no matching case adds no filter, so every row of yj is searched.
            Select Case Grid.Gubun
                Case "01"
                    Sql = Sql & " AND ( ys_hcode = '03' OR ys_hcode = '04' OR ys_hcode = '13'  ) "
                Case "02"
                    Sql = Sql & " AND (ys_hcode =  '04' OR ys_hcode = '13')   "
                Case "03"
                    Sql = Sql & " AND ys_hcode =  '09'   "
                Case "04"
                    Sql = Sql & " AND ys_hcode =  '06'   "
                Case "05"
                    Sql = Sql & " AND ys_hcode =  '10'   "
                Case "20"
                    Sql = Sql & " AND EXISTS(SELECT 1 FROM ys WHERE ys.ys_code = yj.ys_code AND ys.ys_bucode = '20')"
            End Select

            ' Rows with ys_yakgu '1' are left out for departments 01 and 02 only.
            If Grid.Gubun = "01" Or Grid.Gubun = "02" Then Sql = Sql & "  AND  ys_yakgu <> '1'  "
        Else
            Sql = " SELECT ys_code, jk_kormyung, ys_hcode, ys_mcode FROM hyj WHERE 1=1 "

            Select Case Grid.Gubun
                Case "01"
                    Sql = Sql & " AND ys_hcode = '03' "
                    Sql = Sql & " AND ys_yakgu <> '1' "
                Case "02"
                    Sql = Sql & " AND ys_hcode = '06' "
                Case "03"
                    Sql = Sql & " AND ys_hcode = '05' "
            End Select
        End If

        Dim SafeCode As String = Replace(Replace(Code, "\", "\\"), "'", "''")
        ' Code mode lists codes at or after the typed one, so an empty code lists all rows. Name
        ' mode matches a substring and adds no ORDER BY. Any other mode lists everything sorted by
        ' hcode, then code.
        If Gubun = "코드" Then
            Sql = Sql & "  AND ys_Code >= '" & SafeCode & "'  "
            Sql = Sql & "  ORDER  BY  ys_code ASC   "
        ElseIf Gubun = "명칭" Then
            Sql = Sql & "  AND jk_kormyung LIKE '%" & SafeCode & "%' "
        Else
            Sql = Sql & "  ORDER BY ys_hcode ASC, ys_code ASC "
        End If

        Try
            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
            With Me.sprYs.Sheets(0)
                ' Resetting to zero rows and then sizing to the result lets the next-row lookup
                ' below fill the sheet from the top.
                .RowCount = 0
                If Dt.Rows.Count > 0 Then
                    .RowCount = Dt.Rows.Count
                    For Each row As DataRow In Dt.Rows
                        ' Each row goes just after the last row holding data, so rows land in
                        ' result order.
                        Dim I As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        .Cells(I, 0).Value = row("ys_code") & ""
                        .Cells(I, 1).Value = row("jk_kormyung") & ""
                        ' Column 2 shows hcode and mcode joined with no separator.
                        .Cells(I, 2).Value = row("ys_hcode") & row("ys_mcode") & ""

                    Next
                End If
            End With
            Dt = Nothing
        Catch ex As Exception
            Dt = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Drops and then recreates the table, so each call starts with an empty table. The DROP runs
    ''' outside the Try, so a failure there reaches the caller, while a failing CREATE is only
    ''' logged.
    ''' </summary>
    Private Sub TempTableCreate(ByVal TbName As String)
        Dim Sql As String = "DROP TABLE IF EXISTS " & TbName
        My_EXECUTE(myCon, Sql, "test")
        Sql = "CREATE TABLE " & TbName & " ( "
        Sql = Sql & "rech_auto INTEGER NOT NULL AUTO_INCREMENT, "
        Sql = Sql & "rech_saup VARCHAR(2) NOT NULL, "
        Sql = Sql & "rech_weibgu VARCHAR(1) NOT NULL, "
        Sql = Sql & "rech_jinchal VARCHAR(2) NOT NULL, "
        Sql = Sql & "rech_ymd VARCHAR(8) NOT NULL, "
        Sql = Sql & "rech_chart VARCHAR(8) NOT NULL, "
        Sql = Sql & "rech_suname VARCHAR(50) NOT NULL, "
        Sql = Sql & "rech_yuhyung VARCHAR(2) NOT NULL, "
        Sql = Sql & "rech_prn VARCHAR(1) NOT NULL,  "
        Sql = Sql & "rech_yscode VARCHAR(20) NOT NULL, "
        Sql = Sql & "rech_dup INTEGER NOT NULL, "
        Sql = Sql & "rech_bscode VARCHAR(9) DEFAULT '', "
        Sql = Sql & "rech_myung TEXT DEFAULT '', "
        Sql = Sql & "rech_chk VARCHAR(1) DEFAULT '', "
        Sql = Sql & "rech_ilto DOUBLE DEFAULT 0, "
        Sql = Sql & "rech_chongto DOUBLE DEFAULT 0, "
        Sql = Sql & "rech_hcode VARCHAR(2) DEFAULT '', "
        Sql = Sql & "rech_yongbup VARCHAR(100) DEFAULT '', "
        Sql = Sql & "rech_chamgo VARCHAR(255) DEFAULT '', "
        Sql = Sql & "rech_dc CHAR(1) DEFAULT '0' NOT NULL, "
        Sql = Sql & "rech_etc1 VARCHAR(100) DEFAULT '', "
        Sql = Sql & "rech_etc2 VARCHAR(100) DEFAULT '', "
        Sql = Sql & "rech_etc3 VARCHAR(100) DEFAULT '', "
        Sql = Sql & "rech_etc4 VARCHAR(255) DEFAULT ' ', "
        Sql = Sql & "rech_etc5 VARCHAR(255) DEFAULT ' ', "
        Sql = Sql & "rech_etc6 VARCHAR(255) DEFAULT ' ', "
        Sql = Sql & "rech_etc7 VARCHAR(255) DEFAULT ' ', "
        Sql = Sql & "rech_etc8 VARCHAR(255) DEFAULT ' ', "
        ' The auto-increment key keeps duplicate rows distinct, and idx_t covers the columns the
        ' table is looked up by, ending with rech_dup and rech_dc.
        Sql = Sql & "PRIMARY KEY (rech_auto), "
        Sql = Sql & "KEY idx_t (rech_saup, rech_weibgu, rech_jinchal, rech_ymd, rech_chart, rech_yuhyung, rech_yscode, rech_dup, rech_dc) "
        ' The table uses the MariaDB Aria engine with Transactional=0, so writes to it are not
        ' transactional.
        Sql = Sql & ") ENGINE=Aria, Row_Format=Page, Transactional=0 "
        Try
            My_EXECUTE(myCon, Sql, "test")
        Catch ex As Exception
            ErrLog2(ex.ToString, True)
        End Try
    End Sub


    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged

        ' Changes raised while the form is still loading are ignored.
        If FormLoadChk = False Then Exit Sub

        ' Grid.Gubun must be set first because both GubunCtrlDisplay and YsRead read it.
        Grid.Gubun = Strings.Left(cmbGubun.Text, 2)
        GubunCtrlDisplay()
        YsRead("", "")

        With CodeGrid.Sheets(0)
            ' The code grid is cleared over its whole range, so entries made for the previous
            ' department do not carry over.
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
        End With
    End Sub


    ''' <summary>
    ''' In YangBang mode, departments 01 and 02 show the drug filter controls and every other
    ''' department hides them. In the other mode, all of them stay hidden.
    ''' </summary>
    Private Sub GubunCtrlDisplay()
        If UseYangBang Then
            Select Case Grid.Gubun
                Case "01", "02"
                    ComboSet(cmbPRN)
                    ' ComboSet selects no item for these lists, so index 0 is set right after each
                    ' refill.
                    cmbPRN.SelectedIndex = 0

                    ComboSet(cmbHyang)
                    cmbHyang.SelectedIndex = 0
                    lblJogun.Visible = True
                    cmbJogun.Visible = True
                    pnlHyang.Visible = True
                    chkDC.Visible = True
                    chkList.Visible = True
                    chkTong.Visible = True
                    chkJoje.Visible = False
                    If Grid.Gubun = "01" Then
                        chkOrderDay.Visible = True
                        pnlPrn.Visible = True

                        ' chkJoje is shown only for department 01, and only when Setup153 is "Y"
                        ' and Setup133 starts with "Y", in any letter case.
                        If UCase(WSREC.Setup153) = "Y" And UCase(Strings.Left(WSREC.Setup133, 1)) = "Y" Then chkJoje.Visible = True
                    Else
                        chkOrderDay.Visible = False
                        pnlPrn.Visible = False

                    End If
                Case Else
                    pnlPrn.Visible = False
                    lblJogun.Visible = False
                    cmbJogun.Visible = False
                    pnlHyang.Visible = False
                    chkDC.Visible = False
                    chkJoje.Visible = False
                    chkTong.Visible = False
                    chkOrderDay.Visible = False
                    chkAmp.Visible = False
            End Select
        Else
            pnlPrn.Visible = False
            lblJogun.Visible = False
            cmbJogun.Visible = False
            pnlHyang.Visible = False
            chkDC.Visible = False
            chkJoje.Visible = False
            chkTong.Visible = False
            chkOrderDay.Visible = False
            chkAmp.Visible = False
        End If
    End Sub

End Class
