' Copies matching detail rows into the table named by TblName and manages the list of codes that
' limits which detail rows are copied. GallevelCountAll reads header rows for the period and
' conditions in a JogunRecord and fetches each header's detail rows from the month table for its
' date. It normalises their quantities and writes at most one row per header with REPLACE INTO,
' updating two progress bars and checking for cancellation between rows. Codes in CodeGrid column
' 0 are added from sprYs by double-click or the 추가 menu through sprDataADD, and they become an IN
' filter on the detail query. YsCodeChk keeps each code unique there, ignoring case.
Imports FarPoint.Win.Spread
Imports cspModComRecord.modComRecord
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports DevComponents.DotNetBar

Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' 수가건수
    ''' </summary>
    Private Sub GallevelCountAll(joR As JogunRecord)
        Dim GDs As String
        Dim CHs As String = ""
        Dim SuSian As String = ""
        Dim SQL As String
        Dim DtGd As DataTable, DtCh As DataTable
        Dim g0 As Integer, g1 As Integer
        Dim c1 As New chRecord
        Dim GD As GdStruct = New GdStruct
        Dim DupY As String, Suname As String, Yuhyung As String, Jinchal As String, GdYmd As String
        Dim ChChart As String, ChMyname As String, ChkAis As String, ChAmt As String, ChHaesu As String, chOrder As String
        Dim ysCode As String, YsBs As String = "", ivSuga As String, ChBsCode As String, ChDc As String
        Dim BsCode As String = "", sBs As String, sWeib As String, Pre_Chart As String = "", Pre_Ymd As String = ""
        Dim ChMyong As String

        Dim I As Integer, K As Integer, LastRow As Integer

        ' The header table is gdSql & joR.Gubun and the detail table is CaSql & YYYYMM. Both names
        ' take an h prefix when UseYangBang is False, so Gubun 02 reads hgd02 instead of gd02.
        Dim CaSql As String = "ch", gdSql As String = "gd"

        If UseYangBang = False Then
            CaSql = "hch"
            gdSql = "hgd"
        End If

        ' Blank or whitespace-only cells are skipped. An empty list means the detail query gets no
        ' code filter.
        Dim sYsCode As New List(Of String)
        With CodeGrid.Sheets(0)
            For I = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim tmp As String = Trim(.Cells(I, 0).Value)
                If tmp = "" Then
                    Continue For
                End If
                sYsCode.Add(tmp)
            Next
        End With


        Try

            SQL = " SELECT DISTINCT gd_auto, gd_chart, gd_suname, gd_jinchal, gd_yuhyung, gd_ymd, gd_weibgu, "
            ' The subquery picks, for each header, the bsh_bscode with the latest bsh_ymd not
            ' after gd_ymd. Only rows with weibgu 1 use it.
            SQL = SQL & " (SELECT bsh_bscode FROM " & WSREC.DBDir & ".bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1) bscode "
            SQL = SQL & " FROM " & gdSql & joR.Gubun & " "
            SQL = SQL & " WHERE gd_saup = '" & SqlText(joR.Saup) & "'  "
            ' A Weibgu other than 1 or 2, or a Jinchal of 00, leaves that column unfiltered.
            ' Ascending date order lets the loop switch month tables only when the month changes.
            If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
                SQL = SQL & " AND gd_weibgu = '" & SqlText(joR.Weibgu) & "'  "
            End If
            If Trim(joR.Jinchal) <> "00" Then
                SQL = SQL & " AND gd_jinchal = '" & SqlText(joR.Jinchal) & "' "
            End If
            SQL = SQL & " AND gd_ymd >= '" & SqlText(joR.Symd) & "' "
            SQL = SQL & " AND gd_ymd <= '" & SqlText(joR.Eymd) & "' "
            SQL = SQL & " ORDER BY gd_ymd ASC "
            DtGd = My_SELECT(myCon, SQL, WSREC.DBDir)

            ' With no header rows the progress bars were never shown, so returning here leaves
            ' nothing visible.
            If DtGd.Rows.Count = 0 Then
                DtGd = Nothing '수가자료가 없음.
                Exit Sub
            End If

            Bar.Visible = True
            Bar1.Visible = True
            Bar.Value = 0

            g0 = DtGd.Rows.Count
            k = 0
            For Each DtGdRow As DataRow In DtGd.Rows
                ' DoEvents(50) returning False is handled as a cancel request: CancelEvent runs
                ' and the method returns.
                If DoEvents(50) = False Then
                    CancelEvent()
                    DtGd = Nothing
                    Exit Sub
                End If

                k += 1
                sWeib = Trim(DtGdRow("gd_weibgu") & "")

                GD.Chart = Trim(DtGdRow("gd_chart") & "")
                GD.Suname = Trim(DtGdRow("gd_suname") & "")
                GD.Yuhyung = Trim(DtGdRow("gd_yuhyung") & "")
                GD.Jinchal = Trim(DtGdRow("gd_jinchal") & "")
                GD.Ymd = Trim(DtGdRow("gd_ymd") & "")
                GD.Auto = DtGdRow("gd_auto")

                ' Pre_Ymd starts empty, so the first row always sets CHs. After that, CHs changes
                ' only when the YYYYMM prefix of the date differs from the previous row's.
                If Trim(Pre_Ymd) <> GD.Ymd Then
                    If Strings.Left(Pre_Ymd, 6) <> Strings.Left(GD.Ymd, 6) Then
                        CHs = CaSql & Strings.Left(GD.Ymd, 6)
                    End If
                    Pre_Ymd = GD.Ymd
                    Pre_Chart = ""
                End If

                ' Only weibgu 1 rows carry a BsCode. Unless SBs is 000, its first three characters
                ' must fall between SBs and EBs as strings; otherwise the header is skipped
                ' through NextGD. For example, with SBs 100 and EBs 199, a code beginning 150
                ' passes and one beginning 200 is skipped.
                If Trim(sWeib) = "1" Then
                    BsCode = Trim(DtGdRow("bscode") & "")
                    sBs = Strings.Left(BsCode, 3)
                    If Trim(joR.SBs) <> "000" Then
                        If Not (sBs >= Trim(joR.SBs) And sBs <= Trim(joR.EBs)) Then
                            GoTo NextGD
                        End If
                    End If
                Else
                    BsCode = ""
                End If

                If Trim(Pre_Chart) <> Trim(GD.Chart) Then
                    Pre_Chart = GD.Chart
                End If

                ' ChChart is cleared for each header, and every detail row gets c1.Chart =
                ' GD.Chart. So only the first detail row of a header passes the check below and is
                ' written.
                ChChart = ""
                Bar1.Value = 0

                SQL = " SELECT ch_auto,  ch_dup1, ch_dup, ch_yscode, ch_myung, "
                ' Under UseYangBang, with cmbGubun starting 02 and chkAmp checked, ch_ilto is
                ' rounded up, e.g. 2.3 becomes 3.
                If UseYangBang = True And Strings.Left(cmbGubun.Text, 2) = "02" And chkAmp.Checked = True Then
                    SQL = SQL & " CEILING(ch_ilto) AS ch_ilto, "
                Else
                    SQL = SQL & " ch_ilto , "
                End If
                SQL = SQL & " ch_haesu, ch_chk, ch_chongto, ch_orderchongto, ch_dc "
                SQL = SQL & " FROM " & CHs & " "
                SQL = SQL & " WHERE ch_gdauto = " & GD.Auto
                SQL = SQL & " AND ch_saup = '" & SqlText(joR.Saup) & "' "
                If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
                    SQL = SQL & " AND ch_weibgu = '" & SqlText(sWeib) & "' "
                End If
                SQL = SQL & " AND ch_chart = '" & SqlText(GD.Chart) & "' "
                SQL = SQL & " AND ch_yuhyung  = '" & SqlText(GD.Yuhyung) & "' "
                SQL = SQL & " AND ch_jinchal  ='" & SqlText(GD.Jinchal) & "' "
                SQL = SQL & " AND ch_ymd = '" & SqlText(GD.Ymd) & "' "
                SQL = SQL & " AND ch_gubun = '" & SqlText(joR.Gubun) & "' "
                ' Process 0 takes chk 0 or 2. Process 1 takes chk 1, or any chk other than 0 for
                ' Gubun 04 under UseYangBang. Any other Process value adds no chk filter.
                Select Case joR.Process
                    Case "0"
                        SQL = SQL & " AND ( ch_chk = '0' OR ch_chk = '2' ) "
                    Case "1"
                        If UseYangBang = True And Trim(joR.Gubun) = "04" Then
                            SQL = SQL & " AND ch_chk <> '0' "
                        Else
                            SQL = SQL & " AND ch_chk = '1' "
                        End If
                End Select
                If sYsCode.Count > 0 Then
                    ' Each code is escaped before joining, so codes A and B produce IN ('A','B').
                    SQL = SQL & " AND ch_yscode IN ('" & Join(sYsCode.ConvertAll(Function(s) SqlText(s)).ToArray(), "','") & "') "
                End If
                SQL = SQL & " ORDER BY ch_gubun ASC, ch_sebugubun ASC, ch_dup1 ASC, ch_dup ASC "
                DtCh = My_SELECT(myCon, SQL, WSREC.DBDir)

                If DtCh.Rows.Count > 0 Then
                    ' g1 is the detail count used as the denominator of Bar1. With no detail rows,
                    ' the inner loop and its bar updates are skipped.
                    g1 = DtCh.Rows.Count
                    LastRow = 0

                    For Each DtChRow As DataRow In DtCh.Rows

                        If DoEvents(50) = False Then
                            CancelEvent()
                            DtGd = Nothing
                            DtCh = Nothing
                            Exit Sub
                        End If

                        c1.Auto = DtChRow("ch_auto")
                        c1.Dup1 = DtChRow("ch_dup1")
                        c1.Dup = DtChRow("ch_dup")
                        c1.ysCode = Trim(DtChRow("ch_yscode") & "")
                        c1.Myung = Trim(DtChRow("ch_myung") & "")
                        c1.Ilto = Trim(DtChRow("ch_ilto") & "")
                        c1.Haesu = Trim(DtChRow("ch_haesu") & "")
                        c1.Chk = Trim(DtChRow("ch_chk") & "")
                        c1.Chongto = Trim(DtChRow("ch_chongto") & "")
                        c1.DC = Trim(DtChRow("ch_dc") & "")
                        c1.Chart = GD.Chart

                        Dim ChartKey As ValueProvider(Of String) = Function() c1.Chart

                        If ChChart <> ChartKey() Then

                            ChChart = ChartKey()


                            ysCode = c1.ysCode

                            ' ivSuga, the lookup result for this code on the header date, is
                            ' stored in rech_etc1. SuSian and YsBs are passed into the call and
                            ' read afterwards.
                            ivSuga = yCodeSeek(ysCode, GD.Ymd, SuSian, YsBs, "")


                            ' Non-numeric quantities fall back to Ilto 1, Haesu 0 and Chongto 1
                            ' before any arithmetic.
                            If IsNumeric(c1.Ilto) Then
                                c1.Ilto = CDbl(c1.Ilto)
                            Else
                                c1.Ilto = 1
                            End If
                            If IsNumeric(c1.Haesu) Then
                                c1.Haesu = CInt(c1.Haesu)
                            Else
                                c1.Haesu = 0
                            End If
                            If IsNumeric(c1.Chongto) Then
                                c1.Chongto = CInt(c1.Chongto)
                            Else
                                c1.Chongto = 1
                            End If

                            ' For Gubun 04 the remaining quantity, Ilto minus Haesu, is used.
                            ' Under process 0 this applies only to chk 2 rows, e.g. Ilto 5 and
                            ' Haesu 2 give 3. Under process 1 it always applies, and a result of
                            ' 0, e.g. 3 minus 3, skips the insert.
                            If Trim(joR.Gubun) = "04" Then
                                Select Case Trim(joR.Process)
                                    Case "0"
                                        If Trim(c1.Chk) = "2" And c1.Ilto <> c1.Haesu Then
                                            c1.Ilto = c1.Ilto - c1.Haesu
                                        End If
                                    Case "1"
                                        c1.Ilto = c1.Ilto - c1.Haesu
                                        If c1.Ilto = 0 Then
                                            GoTo NextJMs
                                        End If
                                End Select
                            End If

                            ' Under UseYangBang, SuSian is kept only as 03, 04 or 13 and is
                            ' blanked otherwise. A value of 04 paired with YsBs 30, 31 or 32
                            ' becomes 34, and the result is written as rech_hcode.
                            If UseYangBang = True Then
                                If Not (Trim(SuSian) = "03" Or Trim(SuSian) = "04" Or Trim(SuSian) = "13") Then
                                    SuSian = ""
                                End If
                                If Trim(SuSian) = "04" And (Trim(YsBs) = "30" Or Trim(YsBs) = "31" Or Trim(YsBs) = "32") Then '양군계산
                                    SuSian = "34"
                                End If
                            End If

                            ' In MySQL, REPLACE deletes a row that collides on a primary or unique
                            ' key and inserts the new one, instead of failing. Dup1, Ilto and
                            ' Chongto are inserted unquoted as numbers, rech_prn is always '0',
                            ' and the unused columns get a single space.
                            SQL = "  REPLACE INTO " & TblName & " ( "
                            SQL = SQL & " rech_saup  , rech_weibgu , rech_jinchal, rech_ymd   , rech_chart, "
                            SQL = SQL & " rech_suname, rech_yuhyung, rech_prn    , rech_yscode, rech_dup, "
                            SQL = SQL & " rech_bscode, rech_myung  , rech_chk    , rech_ilto  , rech_chongto, "
                            SQL = SQL & " rech_hcode , rech_yongbup, rech_chamgo , rech_dc    , rech_etc1, "
                            SQL = SQL & " rech_etc2  , rech_etc3   , rech_etc4   , rech_etc5  , rech_etc6, "
                            SQL = SQL & " rech_etc7  , rech_etc8 "
                            SQL = SQL & " ) VALUES ( "
                            SQL = SQL & " '" & SqlText(joR.Saup) & "', '" & SqlText(sWeib) & "', '" & SqlText(GD.Jinchal) & "', '" & SqlText(GD.Ymd) & "', '" & SqlText(GD.Chart) & "', "
                            SQL = SQL & " '" & SqlText(GD.Suname) & "', '" & SqlText(GD.Yuhyung) & "', '0', '" & SqlText(c1.ysCode) & "', " & c1.Dup1 & ", "
                            SQL = SQL & " '" & SqlText(BsCode) & "', '" & SqlText(c1.Myung) & "', '" & SqlText(c1.Chk) & "', " & c1.Ilto & ", " & c1.Chongto & ", "
                            SQL = SQL & " '" & SqlText(SuSian) & "', ' ', ' ',  '" & SqlText(c1.DC) & "', '" & SqlText(ivSuga) & "', "
                            SQL = SQL & " ' ', ' ', ' ', ' ', ' ', "
                            SQL = SQL & " ' ', ' ' ) "
                            My_EXECUTE(myCon, SQL, "test")
                        End If
' Rows skipped under process 1 still reach this label, so Bar1 reaches 100 after the last detail
' row.
NextJMs:
                        LastRow = LastRow + 1
                        Bar1.Value = (LastRow / g1) * 100

                    Next

                End If

                DtCh = Nothing
NextGD:
                ' A jump to NextGD bypasses the DtCh reset. The overall bar shows k over the
                ' header count, e.g. header 3 of 12 gives 25.
                Bar.Value = (k / g0) * 100


            Next

            DtGd = Nothing

        Catch ex As Exception
            ' Any exception in the queries or inserts ends the whole run and is logged through
            ' ErrLog2. Execution then falls through to hide both bars.
            DtGd = Nothing
            ErrLog2(ex.ToString, True)
        End Try

        Bar.Visible = False
        Bar1.Visible = False

    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string before escaping. Callers still add the surrounding quotes
    ''' themselves.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Copies the code, name and third column of a sprYs row, trimmed and uppercased, into the next
    ''' free CodeGrid row. An empty sprYs does nothing. When CodeChk is True, a code already in
    ''' CodeGrid shows the duplicate message and returns focus to CodeGrid.
    ''' </summary>
    Private Sub sprDataADD(ByVal Row As Integer, Optional ByVal CodeChk As Boolean = True)
        Dim YsCode As String, Myung As String, YuCode As String, IX1 As Integer

        With sprYs.Sheets(0)
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
                Exit Sub
            End If
            YsCode = UCase(Trim(.GetValue(Row, 0)))
            Myung = UCase(Trim(.GetValue(Row, 1)))
            YuCode = UCase(Trim(.GetValue(Row, 2)))
        End With

        If CodeChk = True Then
            If YsCodeChk(YsCode, False) = False Then
                CodeGrid.Focus()
                Exit Sub
            End If
        End If

        With CodeGrid.Sheets(0)
            ' New rows are appended after the last row with data, and the sheet grows by one when
            ' needed. For example, a last data row of 4 with RowCount 5 gives IX1 5 and RowCount
            ' 6.
            IX1 = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            If IX1 = .RowCount Then
                .RowCount += 1

            End If
            .Cells(IX1, 0).Value = YsCode
            .Cells(IX1, 1).Value = Myung
            .Cells(IX1, 2).Value = YuCode
            .SetActiveCell(IX1, 0)
        End With
    End Sub

    Private Sub sprYs_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYs.CellDoubleClick
        ' Double-clicks on the header are ignored. Data rows are added with the duplicate check.
        If e.ColumnHeader = True Then Exit Sub

        sprDataADD(e.Row)
    End Sub

    ''' <summary>
    ''' Returns True when Code is absent from CodeGrid column 0, comparing trimmed, uppercased
    ''' values. Returns False on the first match, showing a message unless NotMsg is True.
    ''' </summary>
    Private Function YsCodeChk(Code As String, NotMsg As Boolean) As Boolean
        Dim I As Integer

        YsCodeChk = True
        With CodeGrid.Sheets(0)
            For I = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If UCase(Trim(.GetValue(I, 0))) = UCase(Trim(Code)) Then
                    If NotMsg = False Then
                        Msg("이미 등록된 코드입니다.!!!", MessageBoxButtons.OK, 1, "")
                    End If
                    YsCodeChk = False
                    Exit For
                End If
            Next
        End With
    End Function

    Private Sub sprYs_CellClick(sender As Object, e As CellClickEventArgs) Handles sprYs.CellClick
        ' The context menu is detached on every click. It is reattached only for a right-click on
        ' a data cell of a non-empty sheet, after that cell is made active.
        ContextMenuBar1.SetContextMenuEx(sprYs, Nothing)
        Call SprSort(sender, e)

        If e.Button = MouseButtons.Right And e.ColumnHeader = False Then
            With sprYs.Sheets(0)
                If .RowCount = 0 Then Exit Sub
                .SetActiveCell(e.Row, e.Column)
            End With
            ContextMenuBar1.SetContextMenuEx(sprYs, btnSprYs)
        ElseIf e.Button = MouseButtons.Right And e.ColumnHeader = True Then
            ' Right-clicking header 0 or 1 passes txtCode or txtMyung to SprHeader_Ctrl, then
            ' clears, shows and focuses that box.
            Select Case e.Column
                Case 0
                    Call SprHeader_Ctrl(sprYs, 0, txtCode, 0, -1)
                    txtCode.Text = ""
                    txtCode.Visible = True
                    txtCode.Focus()
                Case 1
                    Call SprHeader_Ctrl(sprYs, 1, txtMyung, 0, -1)
                    txtMyung.Text = ""
                    txtMyung.Visible = True
                    txtMyung.Focus()
            End Select
        End If
    End Sub

    Private Sub 추가_Click(sender As Object, e As EventArgs) Handles 추가.Click
        With sprYs.Sheets(0)
            ' A multi-row selection is more than one range, or one range spanning more than one
            ' row. In that case each data row whose column 0 cell is selected is added in order;
            ' otherwise only the active row is added.
            If .SelectionCount <> 0 AndAlso (.SelectionCount > 1 Or .GetSelection(0).RowCount > 1) Then
                For Row As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    If .IsSelected(Row, 0) = True Then
                        sprDataADD(Row)
                    End If
                Next
            Else
                sprDataADD(.ActiveRowIndex)
            End If
        End With
    End Sub

End Class
