' Loads one day's charge rows for a chart into the first history sheet, resets the form between
' patients, and fetches the day's notes. ChQuery builds its query from the shared ChartData record
' and WSREC settings against a monthly table named from the date. It then fills grid rows in query
' order and calls ColorFont to tint each row by its code type. Clear empties the fields, resizes
' the grids and resets gd05 progress flags for ChartData.Ymd. Dayjung reads either the jy or the
' jc table, chosen by Setup60. Every quoted literal in the generated SQL passes through SqlValue
' first.
Option Strict Off
Option Explicit On

Imports miteNo.modEMRGallevel
Imports miteNo.modEMRYakGuk
Imports cspModCommon.modCommon

Partial Public Class FrmEMRBang
	Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Always returns True, whether rows are found or not. The first six characters of Ymd are
    ''' appended to "ch" to name the table, so the table name depends on the leading digits of Ymd.
    ''' </summary>
    Private Function ChQuery(ByVal Chart As String, ByVal Ymd As String) As Boolean
        Dim SQL As String = ""          'SQL문 담는 변수
        Dim dRow As DataTable = Nothing         'Db Row로 사용
        Dim iRowCnt As Integer
        Dim strBangi As String

        Dim strSelChk As String
        Dim strDayjaejin As String
        Dim strYbIllsu As String
        Dim strYbGubun As String
        Dim strSelIljaFrom As String
        Dim strSelIljaTo As String

        ' An empty Ymd is handed to JupYmd along with the date picker so it can be derived from
        ' there. TableChk then runs for that value before any query is built on it.
        If Ymd = "" Then JupYmd(dtpTDBDate, Ymd)

        Call TableChk(Ymd)
        If Chart = "" Then Chart = txtChartNum.Text

        lblJumin.Text = ""
        ' birthDay goes through Val and is then formatted, so "19800102" shows as "( 1980-01-02
        ' )". An empty birthDay leaves the label blank.
        If Not ChartData.birthDay = "" Then lblJumin.Text = "( " & Format(Val(ChartData.birthDay), "0000-00-00") & " )"

        SQL = " SELECT * FROM ch" & Strings.Left(Ymd, 6)
        SQL = SQL & " WHERE ch_saup = '" & SqlValue(ChartData.Saup) & "' "
        SQL = SQL & " AND ch_weibgu = '" & SqlValue(ChartData.Weibgu) & "' "
        SQL = SQL & " AND ch_chart = '" & SqlValue(Chart) & "' "
        SQL = SQL & " AND ch_yuhyung = '" & SqlValue(ChartData.Yuhyung) & "' "
        SQL = SQL & " AND ch_jinchal = '" & SqlValue(ChartData.Jinchal) & "' "
        SQL = SQL & " AND ch_ymd = '" & SqlValue(Ymd) & "' "
        SQL = SQL & " AND ch_gubun = '05' "
        SQL = SQL & " AND ch_sebugubun = '" & SqlValue(ChartData.SebuGubun) & "' "

        '방사선실 특수처리 데이터만 보기 기능추가(2006.06.05)
        If (BaseListR.지원실.방사선실_처리데이터만보기) = True Then
            ' With the processed-only option on, sheet index 1 of the patient list shows only rows
            ' with ch_chk '1'. Every other sheet shows the rest.
            Select Case PatientList1.ActiveSheetIndex
                Case 1
                    SQL = SQL & " AND ch_chk = '1' "
                Case Else
                    SQL = SQL & " AND ch_chk <> '1' "
            End Select
        End If

        If WSREC.SanjaeYn = True Then
            SQL = SQL & " AND ch_sutakchk = '1' "
        End If

        ' The same three-part condition is tested again further down. Here it drops rows whose
        ' ch_etc3 is '2'; there it greys the check cell of rows whose ch_etc3 is '0'.
        If Trim(ChartData.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
            SQL = SQL & " AND ch_etc3 <> '2' "
        End If

        ' 180425 중복접수자 목록에 추가되지 않도록 dc = 1 은 제거
        SQL = SQL & " AND ch_dc <> '1' "
        ' Grid rows are filled in this order, so ch_dup1 and then ch_dup decide which record lands
        ' in row 0, row 1 and so on.
        SQL = SQL & " ORDER BY ch_dup1 ASC, ch_dup ASC "

        dRow = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' The grid is not touched when nothing matches, so any rows from an earlier fill stay
        ' unless Clear ran first.
        If dRow.Rows.Count = 0 Then
            dRow.Dispose()
            ChQuery = True
            Exit Function
        End If

        ' Rows are written from index 0 upward without resizing the sheet. Clear gives this sheet
        ' 200 rows.
        With sprHis.Sheets(0)
            iRowCnt = -1
            For Each dTemp As DataRow In dRow.Rows
                iRowCnt = iRowCnt + 1

                strBangi = Trim(dTemp("ch_mcodegubun") & "")
                strYbIllsu = Trim(dTemp("ch_etc3") & "")
                strSelIljaFrom = Trim(dTemp("ch_indate") & "")
                strSelIljaTo = Trim(dTemp("ch_opdate") & "")
                strYbGubun = Trim(dTemp("ch_etc4") & "")
                strDayjaejin = Trim(dTemp("ch_etc5") & "")


                ' 입원 퇴원 날짜 오류 방지
                If strYbGubun = "" Then strYbGubun = Strings.Left(strSelIljaFrom, 12)
                If strDayjaejin = "" Then strDayjaejin = Strings.Left(strSelIljaTo, 12)
                ' A ch_chk of '0' or '2' shows the row unchecked. Any other value shows it
                ' checked. The cell Tag keeps the same state as "0" or "1".
                If ((dTemp("ch_chk") = "0" Or dTemp("ch_chk") = "2")) Then
                    strSelChk = "0"
                Else
                    strSelChk = "1"
                End If


                If strSelChk = "0" Then
                    .Cells(iRowCnt, 0).Value = False
                    .Cells(iRowCnt, 0).Tag = "0"
                Else
                    .Cells(iRowCnt, 0).Value = True
                    .Cells(iRowCnt, 0).Tag = "1"
                End If

                .Cells(iRowCnt, 1).Value = Trim(dTemp("ch_yscode") & "")
                .Cells(iRowCnt, 2).Value = Trim(dTemp("ch_yongbup") & "")
                .Cells(iRowCnt, 3).Value = Trim(dTemp("ch_myung") & "")
                .Cells(iRowCnt, 5).Value = Trim(dTemp("ch_ilto") & "")
                .Cells(iRowCnt, 6).Value = Trim(dTemp("ch_haesu") & "")
                .Cells(iRowCnt, 7).Value = Trim(dTemp("ch_chongto") & "")
                .Cells(iRowCnt, 8).Value = Trim(dTemp("ch_chamgo") & "")
                ' For example, "202401150930" becomes "2024-01-15" and "09:30". An empty stamp
                ' gives Val 0, which formats to "0000-00-00"; that fails IsDate, so the date cell
                ' is set to Nothing.
                Dim rIlja1 As String = Format(Val(Strings.Left(strYbGubun, 8)), "0000-00-00")
                Dim rTime1 As String = Format(Val(Mid(strYbGubun, 9, 4)), "00:00")
                Dim rIlja2 As String = Format(Val(Strings.Left(strDayjaejin, 8)), "0000-00-00")
                Dim rTime2 As String = Format(Val(Mid(strDayjaejin, 9, 4)), "00:00")
                .Cells(iRowCnt, 9).Value = IIf(IsDate(rIlja1) = True, rIlja1, Nothing)
                .Cells(iRowCnt, 10).Value = IIf(IsDate(rTime1) = True, rTime1, Nothing)
                .Cells(iRowCnt, 11).Value = IIf(IsDate(rIlja2) = True, rIlja2, Nothing)
                .Cells(iRowCnt, 12).Value = IIf(IsDate(rTime2) = True, rTime2, Nothing)
                .Cells(iRowCnt, 13).Value = Trim(dTemp("ch_username") & "")
                .Cells(iRowCnt, 14).Value = dTemp("ch_dup1")
                .Cells(iRowCnt, 15).Value = dTemp("ch_auto")
                .Cells(iRowCnt, 16).Value = dTemp("ch_jyauto")
                .Cells(iRowCnt, 17).Value = Trim(dTemp("ch_oyongbup") & "")
                .Cells(iRowCnt, 18).Value = dTemp("ch_oilto")
                .Cells(iRowCnt, 19).Value = dTemp("ch_ohaesu")
                .Cells(iRowCnt, 20).Value = strYbIllsu

                If Trim(ChartData.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                    Select Case Trim(strYbIllsu)
                        Case "0"
                            ' Only column 0 is greyed here. ColorFont colours from column 1
                            ' onward, so this background survives it.
                            .Cells(iRowCnt, 0, iRowCnt, 0).BackColor = Color.FromArgb(192, 192, 192)
                    End Select
                End If

                .Cells(iRowCnt, 21).Value = strBangi
                ' Only "M" gets its own look in ColorFont (dark red text on a peach background).
                ' "J" and every other code, passed as "J" or "G", both end up black.
                If UCase(strBangi) = "M" Then
                    Call ColorFont(iRowCnt, "M")
                ElseIf UCase(strBangi) = "J" Then
                    Call ColorFont(iRowCnt, "J")
                Else
                    Call ColorFont(iRowCnt, "G")
                End If

                ' And binds tighter than Or, so each current/original pair is tested separately.
                ' For example, ch_oilto "2" with ch_ilto "3" turns the row purple, while ch_oilto
                ' "0" skips that pair. Because this runs after ColorFont, the purple overrides its
                ' text colour across every column from 0.
                If Trim(dTemp("ch_oilto") & "") <> "0" And Trim(dTemp("ch_ilto") & "") <> Trim(dTemp("ch_oilto") & "") Or
                   Trim(dTemp("ch_ohaesu") & "") <> "0" And Trim(dTemp("ch_haesu") & "") <> Trim(dTemp("ch_ohaesu") & "") Or
                   Trim(dTemp("ch_oyongbup") & "") <> "" And Trim(dTemp("ch_yongbup") & "") <> Trim(dTemp("ch_oyongbup") & "") Then
                    .Cells(iRowCnt, 0, iRowCnt, .ColumnCount - 1).ForeColor = Color.FromArgb(128, 0, 128)
                End If
            Next
        End With
        dRow.Dispose()
        ChQuery = True

    End Function

    Private Shared Function SqlValue(ByVal value As Object) As String
        ' Concatenating with "" turns Nothing or DBNull into an empty string. EscapeString then
        ' escapes quote and backslash characters so the value can sit inside single quotes.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value & "")
    End Function

    Public Sub CHshow(ByVal GLeft As Long, ByVal GTop As Long)
    End Sub


    ''' <summary>
    ''' Resets the patient fields and grids for the next chart. It recounts totals for the date and
    ''' time band shown, then clears today's in-progress flags in gd05.
    ''' </summary>
    Private Sub Clear()
        Dim strSijakSiGan As String
        Dim SQL As String
    lblJumin.Text = ""
        txtChartNum.Text = ""
        txtJuso.Text = ""
        txtSuname.Text = ""
        txtNai.Text = ""
        txtSex.Text = ""
        txtTel.Text = ""
    txtHpTel.Text = ""
    txtXray.Text = ""
        txtMemo.Text = ""
        txtTki.Text = ""
        txtDayJung.Text = ""
        txtJujung.Text = ""
        cmbYuhyung.Items.Clear()
    ' The first two characters of the cmbGubun text are passed to InwonCount as the start time
    ' together with the gd05 table.
    strSijakSiGan = Strings.Left(cmbGubun.Text, 2)
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd05", dtpTDBDate.Value, strSijakSiGan)

        Call Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
        With sprSk.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 200
            .SetActiveCell(0, 0)
        End With
        ' All three history sheets are emptied first and then given 200, 1000 and 500 rows.
        ' ChQuery relies on sheet 0 having rows to write into.
        For i As Integer = 0 To 2
            With sprHis.Sheets(i)
                If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            End With
        Next
        sprHis.Sheets(0).RowCount = 200
        sprHis.Sheets(1).RowCount = 1000
        sprHis.Sheets(2).RowCount = 500

        If WSREC.Setup20 = "2" Then chkPan.Visible = True : chkPan.Checked = False
        SQL = ""

        ' Gubun is set to "05" before the table name is built, so the update targets gd05. It
        ' resets gd_jinryochk from '1' to '0' for ChartData.Ymd, skipping rows with gd_dc '1'.
        ChartData.Gubun = "05"
        Try
            SQL = " UPDATE gd" & ChartData.Gubun & " SET "
            SQL = SQL & " gd_jinryochk = '0' "
            SQL = SQL & " WHERE gd_gubun = '" & SqlValue(ChartData.Gubun) & "' "
            SQL = SQL & " AND gd_ymd = '" & SqlValue(ChartData.Ymd) & "' "
            SQL = SQL & " AND gd_jinryochk = '1' "
            ' 180425 접수테이블 추가
            SQL = SQL & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ' On a failed update the error is logged and the sub exits, so clientSetupRead and
            ' PatientInfoFormClose are skipped.
            Call ErrLog2(SQL, True)
            Exit Sub
        End Try
        Call clientSetupRead("0002", "126")
        PatientInfoFormClose()
    End Sub

    ''' <summary>
    ''' Colours one row of sheet 0 from column 1 to the last column, leaving the check column alone.
    ''' Only "M" selects dark red text with a peach background; any other code gives black text and
    ''' leaves the background unchanged.
    ''' </summary>
    Private Sub ColorFont(ByVal Rowcnt As Integer, ByVal FColor As String)
        Dim MColor As System.Drawing.Color '글씨색

        If UCase(FColor) = "M" Then
            MColor = Color.FromArgb(192, 0, 0) '입원
        Else
            MColor = Color.Black
        End If

        With sprHis.Sheets(0)
            .Cells(Rowcnt, 1, Rowcnt, .ColumnCount - 1).ForeColor = MColor
            If MColor = Color.FromArgb(192, 0, 0) Then
                .Cells(Rowcnt, 1, Rowcnt, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same colouring as ColorFont, but on sheet 1 and starting at column 2.
    ''' </summary>
    Private Sub ColorFont1(ByVal Rowcnt As Integer, ByVal FColor As String)
        Dim MColor As System.Drawing.Color '글씨색

        If UCase(FColor) = "M" Then
            MColor = Color.FromArgb(192, 0, 0) '입원
        Else
            MColor = Color.Black
        End If

        With sprHis.Sheets(1)
            .Cells(Rowcnt, 2, Rowcnt, .ColumnCount - 1).ForeColor = MColor
            If MColor = Color.FromArgb(192, 0, 0) Then
                .Cells(Rowcnt, 2, Rowcnt, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills txtDayJung with the day's notes for the current chart. With Setup60 "J" it reads
    ''' jy_myung from rows with an empty jy_yscode; otherwise it reads jc_chamgo from rows with
    ''' jc_chgubun '3'. The jinchal filter is added only when the site's kSetup10 is "M" or its
    ''' kSetup28 is "Y".
    ''' </summary>
    Private Sub Dayjung()
        Dim strChamgo As String
        Dim SQL As String = ""
        Dim dRow As DataTable = Nothing
        Dim strJcDB As String
        Dim strJyDB As String

        txtDayJung.Text = ""

        ' The text box is cleared before error handling starts, so any failure, including an empty
        ' chart number, leaves it empty.
        On Error GoTo E_dayJung
        If Trim(txtChartNum.Text) = "" Then Exit Sub
        If Trim(WSREC.Setup60) = "J" Then
            strJyDB = WSREC.JinryoDir & ChartData.Saup & ".jy" & Strings.Left(ChartData.Ymd, 6)
            SQL = " SELECT jy_myung AS jcchamgo FROM " & strJyDB & " "
            SQL = SQL & " WHERE jy_saup = '" & SqlValue(ChartData.Saup) & "' "
            SQL = SQL & " AND jy_weibgu = '" & SqlValue(ChartData.Weibgu) & "' "
            SQL = SQL & " AND jy_chart = '" & SqlValue(ChartData.Chart) & "' "
            SQL = SQL & " AND jy_yuhyung = '" & SqlValue(ChartData.Yuhyung) & "' "
            If UCase(Trim(WKSREC.Item(ChartData.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC.Item(ChartData.Saup).kSetup28)) = "Y" Then
                SQL = SQL & " And jy_jinchal = '" & SqlValue(ChartData.Jinchal) & "' "
            End If

            SQL = SQL & " AND jy_ymd = '" & SqlValue(ChartData.Ymd) & "' "
            SQL = SQL & " AND jy_yscode = '' AND jy_myung <> '' "
            SQL = SQL & " AND jy_dc <> '1'"
            SQL = SQL & " ORDER BY jy_dup ASC "
        Else
            strJcDB = WSREC.JinryoDir & ChartData.Saup & ".jc" & Strings.Left(ChartData.Ymd, 6)
            SQL = " SELECT jc_chamgo AS jcchamgo FROM " & strJcDB & " "
            SQL = SQL & " WHERE jc_saup = '" & SqlValue(ChartData.Saup) & "' "
            SQL = SQL & " AND jc_weibgu = '" & SqlValue(ChartData.Weibgu) & "' "
            SQL = SQL & " AND jc_chart = '" & SqlValue(ChartData.Chart) & "' "
            SQL = SQL & " AND jc_yuhyung = '" & SqlValue(ChartData.Yuhyung) & "' "
            If UCase(Trim(WKSREC.Item(ChartData.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC.Item(ChartData.Saup).kSetup28)) = "Y" Then
                SQL = SQL & " And jc_jinchal = '" & SqlValue(ChartData.Jinchal) & "' "
            End If

            SQL = SQL & " AND jc_ymd = '" & SqlValue(ChartData.Ymd) & "' "
            SQL = SQL & " AND jc_chgubun = '3' "
            SQL = SQL & " ORDER BY jc_dup ASC "
        End If

        dRow = My_SELECT(myCon, SQL, WSREC.JinryoDir & ChartData.Saup)  'Db검색
        If dRow.Rows.Count = 0 Then
            dRow = Nothing
            Exit Sub
        End If

        strChamgo = ""
        For Each dTemp As DataRow In dRow.Rows
            ' Lines are joined with CRLF, and a line replaces the text while the text is still
            ' blank. So notes "", "A" give "A", and "A", "", "B" give "A", a blank line, then "B".
            If Trim(strChamgo) = "" Then
                strChamgo = Trim(dTemp("jcchamgo") & "")
            Else
                strChamgo = strChamgo & vbCrLf & Trim(dTemp("jcchamgo") & "")
            End If
        Next
        dRow.Dispose()
        dRow = Nothing

        txtDayJung.Text = strChamgo
        On Error GoTo 0
        Exit Sub
E_dayJung:
        On Error GoTo 0
    End Sub

End Class
