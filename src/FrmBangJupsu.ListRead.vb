' Loads rows from a table named "gd" plus gdGubun into one sheet of sprList, and records receipt
' and cancellation changes for those rows. ListRead picks a filter and sort order by sheet index,
' runs the query, and fills and colours each row. For each row it calls BubunCheck, which runs a
' second query against gd05. After reloading, it reselects the row with the previous chart number.
' GDSave1 marks the row keyed by gKey as received, and the PacsCancel helpers flag an order as
' cancelled in one interface table each. All of them use the shared myCon and WSREC.DBDir, and
' they embed string values in the SQL through SqlEsc.
Option Explicit On
Option Strict Off

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.FunctionInfos
Imports FarPoint.Win.Spread.DrawingSpace
Imports FarPoint.Win
Imports cspModCommon

Partial Public Class FrmBangJupsu
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Nothing becomes "" so the concatenated SQL never fails on a missing value. Anything else
    ''' goes through MySqlHelper.EscapeString so it can sit inside a single-quoted literal.
    ''' </summary>
    Private Shared Function SqlEsc(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' oCount receives the number of data rows shown before the reload, and rCount the number
    ''' loaded. rCount stays 0 when the query fails or returns nothing.
    ''' </summary>
    Private Sub ListRead(ByVal tSheet As Integer, ByVal Ymd As String, ByVal sWeibgu As String,
                         Optional ByRef oCount As Long = 0, Optional ByRef rCount As Long = 0)
        Dim RS As DataTable = Nothing
        Dim SQL As String = ""
        Dim JinMyung As String = ""
        Dim Sensu As String = ""
        Dim SebuGubun As String

        Dim Jinchal As String

        Dim SNChk As String
        Dim GDAuto As Double
        Dim JRAuto As Double
        Dim Weibgu As String

        Dim sGrid As Long

        ' The old row count and active row are read before RowCount = 0 clears the sheet, so sGrid
        ' can restore the selection afterwards.
        With sprList.Sheets(tSheet)
            oCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            sGrid = .ActiveRowIndex
            .RowCount = 0
        End With

        Dim gdTbl As String = "gd" & gdGubun
        ' The chart number currently shown is kept so the same chart can be reselected after the
        ' reload.
        Dim PrevChart As String = Trim(lblChart.Text)

        rCount = 0&
        Try
            ' The session variable @bshdata is set per row from usf_bsh_latestdata and converted
            ' into the bscode column, which fills columns 7 and 25.
            SQL = vbCrLf & "SELECT *," &
                  vbCrLf & "  @bshdata:= usf_bsh_latestdata( gd_chart, gd_ymd, null)," &
                  vbCrLf & vbTab & "usf_bsh_conv('bscode', @bshdata) bscode " &
                  vbCrLf & "FROM " & gdTbl & " "

            ' Sheet 1 lists received rows (gd_jupchk '1') by receipt or visit date. Sheet 2 lists
            ' rows with gd_chk '1' by gd_cymd. Any other sheet lists rows not yet received on
            ' gd_ymd.
            Select Case tSheet
                Case 1
                    SQL &= " WHERE (gd_jupymd = '" & SqlEsc(Ymd) & "' OR gd_ymd = '" & SqlEsc(Ymd) & "') "
                    SQL &= " AND gd_chk = '0' "
                    SQL &= " AND gd_jupchk = '1' "
                    ' An sWeibgu of "0" means no filter on gd_weibgu.
                    If Trim(sWeibgu) <> "0" Then
                        SQL &= " AND gd_weibgu = '" & SqlEsc(sWeibgu) & "' "
                    End If
                    ' When Setup206 is "Y" and Setup177 is "P", rows with gd_weibgu '1' and
                    ' gd_etc1 '0' are left out. BubunCheck applies the same condition.
                    If UCase(WSREC.Setup206) = "Y" And
                       Trim(WSREC.Setup177) = "P" Then
                        SQL &= " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
                    End If
                    SQL &= " AND gd_dc <> '1' "
                    SQL &= " ORDER BY gd_juptime ASC "
                Case 2
                    SQL &= " WHERE gd_cymd = '" & SqlEsc(Ymd) & "' "
                    SQL &= " AND gd_chk = '1' "
                    If Trim(sWeibgu) <> "0" Then
                        SQL &= " AND gd_weibgu = '" & SqlEsc(sWeibgu) & "' "
                    End If
                    If UCase(WSREC.Setup206) = "Y" And
                       Trim(WSREC.Setup177) = "P" Then
                        SQL &= " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
                    End If
                    SQL &= " AND gd_dc <> '1' "
                    SQL &= " ORDER BY gd_ctime ASC "
                Case Else
                    SQL &= " WHERE gd_ymd = '" & SqlEsc(Ymd) & "' "
                    SQL &= " AND gd_chk = '0' "
                    SQL &= " AND gd_jupchk IN ('', '0') "
                    If UCase(WSREC.Setup206) = "Y" And
                       Trim(WSREC.Setup177) = "P" Then
                        SQL &= " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
                    End If
                    SQL &= " AND gd_dc <> '1' "
                    ' The sort depends on the gd_weibgu filter: '1' sorts by gd_techk and
                    ' gd_bscode, other single values by gd_erchk, gd_snchk and time, and no filter
                    ' by all of them combined.
                    If Trim(sWeibgu) <> "0" Then
                        SQL &= " AND gd_weibgu = '" & SqlEsc(sWeibgu) & "' "
                        If Trim(sWeibgu) = "1" Then
                            SQL &= " ORDER BY gd_spchk DESC, gd_techk DESC, gd_bscode ASC "
                        Else
                            SQL &= " ORDER BY gd_spchk DESC, gd_erchk DESC, gd_snchk DESC, gd_time ASC "
                        End If
                    Else
                        SQL &= " ORDER BY gd_spchk DESC, gd_erchk DESC, gd_techk DESC, gd_snchk DESC, gd_time ASC, gd_bscode ASC "
                    End If
            End Select

            RS = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Exit Sub
        End Try

        With sprList.Sheets(tSheet)
            ' An empty result pads the sheet to 39 blank rows. Only an earlier active row above 0
            ' is reselected here.
            If RS.Rows.Count = 0 Then
                .RowCount = 39
                If sGrid > 0 Then
                    .SetActiveCell(sGrid, 0)
                End If
                RS = Nothing
                Exit Sub
            End If

            Dim intRow As Long = -1

            ' RowCount is set to the exact result size so rows can be written by index. It is
            ' padded again after the loop.
            .RowCount = RS.Rows.Count

            Dim arrCNT As Integer = -1

            For Each RCD As DataRow In RS.Rows
                arrCNT += 1

                Sensu = Trim(RCD("gd_techk") & "")

                ' When several rows match the previous chart, the last match wins.
                If Trim(PrevChart) <> "" And
                   Trim(PrevChart) = Trim(RCD("gd_chart") & "") Then
                    intRow = arrCNT
                End If

                Jinchal = Trim(RCD("gd_jinchal") & "")
                SebuGubun = Trim(RCD("gd_sebugubun") & "")
                ' JinMyung is not cleared between rows, and the value it holds after this call is
                ' what column 8 shows.
                JinchalMyung(myCon, Jinchal, JinMyung, Ymd)
                SNChk = Trim(RCD("gd_snchk") & "")
                GDAuto = RCD("gd_auto")
                JRAuto = RCD("gd_jrauto")
                Weibgu = Trim(RCD("gd_weibgu") & "")

                ' This runs one extra query per row. Columns 0 to 9 turn blue when gd05 has a
                ' received row for this chart, Ymd and sWeibgu.
                If BubunCheck(Trim(RCD("gd_chart") & ""), Ymd, sWeibgu) Then .Cells(arrCNT, 0, arrCNT, 9).ForeColor = Color.Blue

                .Cells(arrCNT,  0).Value = Trim(RCD("gd_chart") & "")
                .Cells(arrCNT,  1).Value = CodeMyungSeek("유형", Trim(RCD("gd_yuhyung") & ""), False)
                .Cells(arrCNT,  2).Value = Trim(RCD("gd_suname") & "")
                .Cells(arrCNT,  3).Value = Trim(RCD("gd_sex") & "")
                .Cells(arrCNT,  4).Value = Trim(RCD("gd_nai") & "")
                If Trim(RCD("gd_weibgu") & "") = "1" Then
                    .Cells(arrCNT, 5).Value = "입원"
                Else
                    .Cells(arrCNT, 5).Value = "외래"
                End If
                .Cells(arrCNT, 6).Value = SebuGubun & " " & SebuGubunMyungSeek(gdGubun, SebuGubun)
                If Trim(RCD("gd_weibgu") & "") = "1" Then
                    .Cells(arrCNT, 7).Value = ""
                    If Trim(RCD("bscode") & "") <> "" Then
                        ' Val reads the leading digits of bscode, and the pattern splits them 3
                        ' and 4. For example, "1010203" becomes "101동 0203호", while a non-numeric
                        ' start gives 0 and "000동 0000호".
                        .Cells(arrCNT, 7).Value = Format(Val(Strings.Left(Trim(RCD("bscode") & ""), 7)), "000동 0000호")
                    End If
                Else
                    ' For rows that are not gd_weibgu '1', column 7 shows the receipt state from
                    ' gd_snchk instead of a room.
                    If Trim(SNChk) = "1" Then
                        .Cells(arrCNT, 7).Value = "수납처리완료"
                    Else
                        .Cells(arrCNT, 7).Value = "미수납"
                    End If
                End If
                Dim Times As String = Trim(RCD("gd_time") & "")
                .Cells(arrCNT,  8).Value = JinMyung
                .Cells(arrCNT,  9).Value = If(Times = "", "", getDate(Times).ToString("HH:mm"))

                ' Columns 10 onward hold raw flags and keys for later lookups. Columns 14 and 22
                ' carry no data from the row.
                .Cells(arrCNT, 10).Value = Trim(RCD("gd_spchk") & "")
                .Cells(arrCNT, 11).Value = Trim(RCD("gd_erchk") & "")
                .Cells(arrCNT, 12).Value = Trim(RCD("gd_snchk") & "")
                .Cells(arrCNT, 13).Value = Sensu
                .Cells(arrCNT, 15).Value = Trim(RCD("gd_chamgo") & "")
                .Cells(arrCNT, 16).Value = Trim(Jinchal)
                .Cells(arrCNT, 17).Value = Trim(RCD("gd_saup") & "")
                .Cells(arrCNT, 18).Value = ""
                If Trim(RCD("gd_birthday") & "") <> "" Then
                ' An eight-digit value such as "19800115" is shown as "1980-01-15".
                .Cells(arrCNT, 18).Value = Format(Val(Trim(RCD("gd_birthday") & "")), "0000-00-00")
                End If
                .Cells(arrCNT, 19).Value = ""
                If Trim(RCD("gd_ymd") & "") <> "" Then
                    .Cells(arrCNT, 19).Value = Format(Val(Trim(RCD("gd_ymd") & "")), "0000-00-00")
                End If
                .Cells(arrCNT, 20).Value = GDAuto
                .Cells(arrCNT, 21).Value = JRAuto
                .Cells(arrCNT, 22).Value = ""
                .Cells(arrCNT, 23).Value = Trim(RCD("gd_etc9") & "")
                .Cells(arrCNT, 24).Value = Trim(RCD("gd_yuhyung") & "")
                .Cells(arrCNT, 25).Value = Trim(RCD("bscode") & "")
                ' Background colours are applied in order, and later ones win. The grey for
                ' gd_etc9 '1' is overridden by the gd_techk colours (for gd_weibgu '1') or by
                ' orange for gd_spchk, and then column 0 and column 5 get their own colours.
                If Trim(RCD("gd_etc9") & "") = "1" Then
                    .Cells(arrCNT, 0, arrCNT, .ColumnCount - 1).BackColor = Color.FromArgb(240, 240, 240)
                End If
                If Trim(RCD("gd_weibgu") & "") = "1" Then
                    Select Case Trim(Sensu)
                        Case "2"
                            .Cells(arrCNT, 0, arrCNT, .ColumnCount - 1).BackColor = Color.FromArgb(135, 214, 153)
                        Case "3"
                            .Cells(arrCNT, 0, arrCNT, .ColumnCount - 1).BackColor = Color.FromArgb(223, 202, 145)
                    End Select
                Else
                    If Trim(RCD("gd_spchk") & "") = "1" Then
                        .Cells(arrCNT, 0, arrCNT, .ColumnCount - 1).BackColor = Color.FromArgb(255, 128, 0)
                    End If
                End If

                If Trim(baseSebu) <> "" And Trim(SebuGubun) <> "" Then
                    .Cells(arrCNT, 0, arrCNT, 0).BackColor = ColorFromArgb_Str(KtColorSeek(SebuGubun))
                End If

                ' Column 5 is marked only in the unfiltered view, so gd_weibgu '2' rows stand out
                ' among the others.
                If Trim(sWeibgu) = "0" And Trim(Weibgu) = "2" Then
                    .Cells(arrCNT, 5, arrCNT, 5).BackColor = Color.FromArgb(192, 192, 255)
                End If
            Next

            ' arrCNT is the last row index, so a short result is padded to 39 rows. For example, 5
            ' rows give arrCNT 4 and a RowCount of 39.
            If arrCNT < 38 Then .RowCount = 39

            ' The row with the previous chart takes priority. Otherwise the previously active
            ' index is reused.
            If intRow > -1& And Trim(PrevChart) <> "" Then
                .SetActiveCell(intRow, 0)
            ElseIf sGrid > -1& Then
                .SetActiveCell(sGrid, 0)
            End If

            rCount = arrCNT + 1
        End With

        RS.Dispose()
        RS = Nothing
    End Sub

    ''' <summary>
    ''' Returns True when gd05 has at least one matching received row, so the ORDER BY does not
    ''' affect the result. Unlike in ListRead, a Weibgu of "0" is matched literally here.
    ''' </summary>
    Private Function BubunCheck(ByVal Chart As String, ByVal Ymd As String, ByVal Weibgu As String) As Boolean
        Dim RS As DataTable
        Dim SQL As String

        SQL = " SELECT 1 FROM gd05 "
        SQL &= " WHERE gd_chart = '" & SqlEsc(Chart) & "' "
        SQL &= " AND gd_jupymd = '" & SqlEsc(Ymd) & "' "
        SQL &= " AND gd_chk = '0' "
        SQL &= " AND gd_jupchk = '1' "
        SQL &= " AND gd_weibgu = '" & SqlEsc(Weibgu) & "' "
        If UCase(WSREC.Setup206) = "Y" And
           Trim(WSREC.Setup177) = "P" Then
            SQL &= " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
        End If
        SQL &= " AND gd_dc <> '1' "
        SQL &= " ORDER BY gd_juptime ASC "

        RS = My_SELECT(myCon, SQL, WSREC.DBDir)
        If RS.Rows.Count > 0 Then
            BubunCheck = True
        Else
            BubunCheck = False
        End If
    End Function

    ''' <summary>
    ''' Sets the receipt flag, date, time and sub-category for the row identified by gKey.Auto and
    ''' gKey.jrAuto. gd_acdate is stamped from the server clock as yyyyMMddHHmmss.
    ''' </summary>
    Private Function GDSave1(ByVal gdTbl As String,
                             ByVal JupYmd As String, ByVal JupTime As String, ByVal SebuGubun As String) As Boolean
        Dim SQL As String = ""

        Try
            SQL = " UPDATE " & gdTbl & " SET  "
            SQL &= vbLf & " gd_jupchk = '1', "
            SQL &= vbLf & " gd_jupymd = '" & SqlEsc(JupYmd) & "', "
            SQL &= vbLf & " gd_juptime = '" & SqlEsc(JupTime) & "', "
            SQL &= vbLf & " gd_sebugubun = '" & SqlEsc(SebuGubun) & "', "
            SQL &= vbLf & " gd_acdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
            SQL &= vbLf & " gd_acuser = '" & SqlEsc(bUsrR.ID) & "' "
            SQL &= vbLf & " WHERE gd_auto = " & gKey.Auto & " "
            SQL &= vbLf & " AND gd_jrauto = " & gKey.jrAuto & " "
            ' Only rows not yet received and not flagged by gd_dc are touched, so a repeated call
            ' changes nothing. It still returns True, because False is returned only when the
            ' execute throws.
            SQL &= vbLf & " AND gd_jupchk IN ('', '0') "
            SQL &= vbLf & " AND gd_dc <> '1' "

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            GDSave1 = False
            Exit Function
        End Try

        GDSave1 = True
    End Function

    ''' <summary>
    ''' Returns the number of days in the month: it takes the first of the month, adds one month and
    ''' steps back one day. For example, a Cmm of "04" gives 30. Cmm needs two digits, or the
    ''' eight-digit date pattern no longer lines up.
    ''' </summary>
    Private Function nalsuGaesan(ByVal Cyy As String, ByVal Cmm As String) As String
        Dim dtToday As String
        dtToday = CDate(Format(Val(Cyy & Cmm & "01"), "0000-00-00"))

        nalsuGaesan = DateAndTime.Day(CDate(CStr(DateAdd("d", -1, DateAdd("m", 1, Year(CDate(dtToday)) & "-" & Month(CDate(dtToday)) & "-1")))))
    End Function

    Private Shared Sub PacsCancelINFINITY(ByVal AccessNumber As String, ByVal PacsGubun As String)
        Dim RS As DataTable
        Dim SQL As String
        Dim MEnable As String
        ' A PacsGubun of "L" looks for a pending row marked 'NEW', and any other value looks for
        ' 'A'.
        MEnable = If(PacsGubun = "L", "NEW", "A")
        SQL = " SELECT 1 FROM mwl "
        SQL &= " WHERE accession_no = '" & SqlEsc(AccessNumber) & "' "
        SQL &= " AND replica_dttm = '" & MEnable & "' "

        RS = My_SELECT(myCon, SQL, WSREC.DBDir)

        If RS.Rows.Count > 0 Then
            ' The update covers every row with this accession number, whatever its replica_dttm.
            ' For "J" it also resets REPLICA_DTTM to 'A'. This routine has no error handling, so a
            ' failed query reaches the caller.
            SQL = " UPDATE mwl SET "
            SQL &= " scheduled_proc_status = '0' "
            If PacsGubun = "J" Then
                SQL &= " , REPLICA_DTTM = 'A' "
            End If
            SQL &= " WHERE accession_no = '" & SqlEsc(AccessNumber) & "' "

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If
        RS.Dispose()
    End Sub

    ''' <summary>
    ''' Marks every pacs row with this accession number as cancelled. Errors in either statement are
    ''' logged and swallowed.
    ''' </summary>
    Private Shared Sub PacsCancelIView(ByVal AccessNumber As String)
        Dim RS As DataTable = Nothing
        Dim SQL As String = ""
        Dim SQL2 As String = ""

        Try
            SQL = " SELECT * FROM pacs "
            SQL &= " WHERE accno = '" & SqlEsc(AccessNumber) & "' "

            RS = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Exit Sub
        End Try

        If RS.Rows.Count > 0 Then
            Try
                SQL2 = " UPDATE pacs SET "
                SQL2 &= " iscancel = '1' "
                SQL2 &= " WHERE accno = '" & SqlEsc(AccessNumber) & "' "

                My_EXECUTE(myCon, SQL2, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(SQL2)
                Exit Sub
            End Try
        End If

        RS = Nothing
    End Sub

    ''' <summary>
    ''' Acts only when a 'NW' event exists. Then every orderqueue row for the order gets flag 'N'
    ''' and event 'CA'. This routine has no error handling, so failures reach the caller.
    ''' </summary>
    Private Shared Sub PacsCancelMAROTECH(ByVal AccessNumber As String)
        Dim RS As DataTable
        Dim SQL As String
        Dim SQL2 As String
        'Marotech Interface
        SQL = ""
        SQL = " SELECT * FROM orderqueue "
        SQL &= " WHERE hisorderid = '" & SqlEsc(AccessNumber) & "' "
        SQL &= " AND eventtype = 'NW' "

        RS = My_SELECT(myCon, SQL, WSREC.DBDir)

        SQL2 = ""
        If RS.Rows.Count > 0 Then
            SQL2 = " UPDATE orderqueue SET "
            SQL2 &= " flag = 'N', "
            SQL2 &= " eventtype = 'CA' "
            SQL2 &= " WHERE hisorderid = '" & SqlEsc(AccessNumber) & "' "
            My_EXECUTE(myCon, SQL2, WSREC.DBDir)
        End If
        RS.Dispose()
    End Sub

    ''' <summary>
    ''' Instead of editing the original order, writes a new 'CAN' message for the chart and
    ''' accession id when a 'NEW' ORM message exists for them.
    ''' </summary>
    Private Shared Sub PacsCancelMEDPAX(ByVal AccessNumber As String, ByVal chart As String)
        'medpax INTERFACE
        Dim SQL As String
        Dim SQL2 As String
        Dim RS As DataTable
        SQL = ""
        SQL = " SELECT * FROM rayinterface "
        SQL &= " WHERE message_gu = 'ORM' "
        SQL &= " AND event_gu = 'NEW' "
        SQL &= " AND idno = '" & SqlEsc(chart) & "' "
        SQL &= " AND access_id = '" & SqlEsc(AccessNumber) & "' "

        Dim RH As MEDPAXRecord

        RS = My_SELECT(myCon, SQL, WSREC.DBDir)

        If RS.Rows.Count > 0 Then
            ' The key is the local time to the second plus three digits of milliseconds, 17 digits
            ' in all. REPLACE INTO overwrites any existing row with the same key.
            RH.INSERT_KEY = Format(Now, "yyyyMMddHHmmss") & Format(Date.Now.Millisecond, "000")
            RH.MESSAGE_GU = "ORM"
            RH.EVENT_GU = "CAN"
            RH.ACCESS_ID = Trim(AccessNumber)
            RH.IDNO = Trim(chart)
            RH.DELETE_FLAG = 1
            SQL2 = " REPLACE INTO rayinterface "
            SQL2 &= " ( INSERT_KEY, MESSAGE_GU, EVENT_GU, IDNO, ACCESS_ID, DELETE_FLAG ) "
            SQL2 &= " VALUES ( "
            SQL2 &= " '" & RH.INSERT_KEY & "', '" & RH.MESSAGE_GU & "', '" & RH.EVENT_GU & "', "
            SQL2 &= " '" & SqlEsc(RH.IDNO) & "', '" & SqlEsc(RH.ACCESS_ID) & "', " & RH.DELETE_FLAG & " ) "
            My_EXECUTE(myCon, SQL2, WSREC.DBDir)
            ' The 100 ms pause makes sure a following call in the same thread builds a different
            ' INSERT_KEY.
            Threading.Thread.Sleep(100)
        End If
    End Sub
End Class
