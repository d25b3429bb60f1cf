' Saves and loads the outgoing blood records behind this form, using the bloodin, bloodout,
' bloodbase and member tables and a monthly lab table. BloodSave writes each row of sprBloodOut
' back to bloodin and bloodout, then copies the barcode lists into the lab table. ListLoad and
' ListRead fill the waiting list for the picked date. CalSet paints the days that have records on
' sprCal, and the Combo methods build the drop-down lists the grid rows use. Every bloodout query
' reads bo_key either whole, as comma-split fields, or at fixed character positions.
Imports cspCalculateStructure.modBlood
Imports cspModCommon
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient

Partial Public Class FrmBloodOut
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Asks the user to confirm, then runs three passes: each grid row updates its bloodin unit and
    ''' its bloodout row, and then every active bloodout row under this key rewrites its lab entry.
    ''' Any failed statement is logged through ErrLog2 and ends the method at once. Statements
    ''' already run are not rolled back here.
    ''' </summary>
    Private Sub BloodSave(BKey As BoGdKey)

        Dim Sql As String = ""
        Dim Bo_Yscode As String
        Dim I As Integer
        Dim Outymd As String
        Dim BarNO As String = ""
        Dim Bo_tester As String
        Dim BoTester2 As String
        Dim Bo_tester3 As String
        Dim Bo_abotype As String
        Dim Bo_accepter As String
        Dim Bo_EtcGubun1 As String
        Dim Dty As DataTable = Nothing
        Dim GYmd As String = ""
        Dim Gubun As String = ""
        Dim OldYscode As String
        Dim OldBoKeys As String = ""
        Dim Chk As String
        Dim Bo_chk As String
        Dim Bo_DupSu As Integer
        Dim TheckDate As String
        Dim Bo_BunDap As Double
        Dim speBarNO As String
        Dim Bo_autos As Double
        Dim Bo_auto As Double
        Dim Bo_DokCheck As String
        Dim QRY As String = ""
        Dim BoKey As String
        Dim ary() As String
        Dim lbKey As String
        Dim labTable As String
        Dim ysBarNO As String
        Dim sAboType As String


        Dim msg1 As String = Msg(BKey.Suname & "님의 " & vbFormat(BKey.Ymd, "0000년 00월 00일") & "의 자료를 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "")
        If msg1 = vbNo Then Exit Sub

        ' BoKey joins the six key fields with commas and matches the start of bo_key in the LIKE
        ' query below, so the field order must follow the stored keys.
        BoKey = Trim(BKey.Saup) & "," & Trim(BKey.Weibgu) & "," & Trim(BKey.Chart) & "," & Trim(BKey.Yuhyung) & "," & Trim(BKey.Jinchal) & "," & Trim(BKey.Ymd)

        ' The lab table is chosen by month: a Ymd in yyyyMMdd form gives "la" followed by its
        ' first six characters, yyyyMM.
        labTable = "la" & Strings.Left(BKey.Ymd, 6)

        lbKey = BoKey & ",03,01"

        With sprBloodOut.ActiveSheet

            For i = 0 To .RowCount - 1

                ' Column 0 is the row's check box, and it becomes bo_chk as "1" or "0".
                If .Cells(i, 0).Value = True Then
                    Chk = "1"
                Else
                    Chk = "0"
                End If

                speBarNO = Trim(.GetText(i, 1))
                Bo_Yscode = Trim(.GetText(i, 2))

                ' A column 3 text of ONCALL in any letter case stores "1" in bo_etc2; any other
                ' text stores "0".
                If UCase(.GetText(i, 3)) = "ONCALL" Then
                    Bo_DokCheck = "1"
                Else
                    Bo_DokCheck = "0"
                End If

                ' Column 4 holds the text picked from the combo that ComboBloodID builds, in the
                ' form "barno | abotype". GetComboValue is called with the "|" separator, and
                ' BarNO is read after the call.
                ysBarNO = Trim(.Cells(i, 4).Value)
                sAboType = ""
                Call GetComboValue(ysBarNO, BarNO, sAboType, "|")


                Bo_tester = Trim(.GetText(i, 5))
                BoTester2 = Trim(.GetText(i, 6))
                Bo_tester3 = Trim(.GetText(i, 7))
                Bo_abotype = Trim(.GetText(i, 8))

                ' Dashes, colons and spaces are removed, so a text such as "yyyy-MM-dd HH:mm" is
                ' stored as "yyyyMMddHHmm".
                TheckDate = Replace(Replace(Replace(.GetText(i, 13), "-", ""), ":", ""), " ", "")
                Outymd = Replace(Replace(Replace(.GetText(i, 14), "-", ""), ":", ""), " ", "")

                Bo_accepter = Trim(.GetText(i, 15))
                Bo_EtcGubun1 = Trim(.GetText(i, 16))

                If IsNumeric(.GetText(i, 17)) Then Bo_DupSu = CInt(.GetText(i, 17))
                If IsNumeric(.GetText(i, 18)) Then Bo_BunDap = .GetText(i, 18)
                If IsNumeric(.GetText(i, 19)) Then Bo_autos = .GetText(i, 19)

                ' Bo_auto is reset for each row, so a row whose column 20 is not numeric updates
                ' WHERE bo_auto = 0.
                Bo_auto = 0
                If IsNumeric(.GetText(i, 20)) Then Bo_auto = .GetText(i, 20)

                ' A row with no release date gets today's date in yyyyMMdd form.
                If Trim(Outymd) = "" Then
                    Outymd = Format(Date.Now, "yyyyMMdd")
                End If
                Try
                    ' Marks the chosen bloodin unit as used (bi_used = '1'). After that, the
                    ' bi_used <> '1' filter in ComboBloodID no longer offers it.
                    Sql = " UPDATE bloodin SET "
                    Sql = Sql & " bi_outymd = '" & MySqlHelper.EscapeString(Outymd) & "', "
                    Sql = Sql & " bi_etc1 = '" & MySqlHelper.EscapeString(BoTester2) & "', "
                    Sql = Sql & " bi_testymd = '" & MySqlHelper.EscapeString(TheckDate) & "', "
                    Sql = Sql & " bi_tester = '" & MySqlHelper.EscapeString(Bo_tester) & "', "
                    Sql = Sql & " bi_used = '1' "
                    Sql = Sql & " WHERE bi_barno = '" & MySqlHelper.EscapeString(BarNO) & "' "

                    Call My_Execute(myCon, Sql, WSREC.DBDir)

                Catch ex As Exception
                    ErrLog2(Sql, True)
                    Exit Sub
                End Try

                Try
                    ' The bloodout row is found by its bo_auto value from column 20. bo_opdate is
                    ' filled by the database clock as yyyyMMddHHmmss, and bo_opuser is filled from
                    ' the logged-in user's ID.
                    Sql = " UPDATE bloodout SET "
                    Sql = Sql & " bo_chk = '" & Chk & "', "
                    Sql = Sql & " bo_outymd = '" & MySqlHelper.EscapeString(Outymd) & "', "
                    Sql = Sql & " bo_barno = '" & MySqlHelper.EscapeString(BarNO) & "', "
                    Sql = Sql & " bo_abotype = '" & MySqlHelper.EscapeString(Bo_abotype) & "', "
                    Sql = Sql & " bo_tester = '" & MySqlHelper.EscapeString(Bo_tester) & "', "
                    Sql = Sql & " bo_accepter = '" & MySqlHelper.EscapeString(Bo_tester3) & "', "
                    Sql = Sql & " bo_etc1 = '" & MySqlHelper.EscapeString(BoTester2) & "', "
                    Sql = Sql & " bo_etc2 = '" & Bo_DokCheck & "', "
                    Sql = Sql & " bo_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    Sql = Sql & " bo_opuser = '" & MySqlHelper.EscapeString(LUsrR.ID & "") & "' "
                    Sql = Sql & " WHERE bo_auto = " & Bo_auto & " "

                    Call My_Execute(myCon, Sql, WSREC.DBDir)

                Catch ex As Exception
                    ErrLog2(Sql, True)
                    Exit Sub
                End Try


            Next

        End With

        Try
            ' Re-reads every bloodout row under this key whose bo_dc is not '1'. They are sorted
            ' by bo_key and bo_dup, so rows sharing a full bo_key come one after another.
            QRY = " SELECT bo_key, bo_yscode, bo_barno FROM bloodout "
            QRY = QRY & " WHERE bo_key LIKE '" & MySqlHelper.EscapeString(BoKey) & "%' "
            QRY = QRY & " AND bo_dc <> '1' "
            QRY = QRY & " ORDER BY bo_key ASC, bo_dup ASC "

            Dty = My_SELECT(myCon, QRY, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(QRY, True)
            Exit Sub
        End Try

        If Dty.Rows.Count > 0 Then
            For Each DRow As DataRow In Dty.Rows

                OldBoKeys = Trim(DRow("bo_key") & "")

                ary = Split(OldBoKeys, ",")

                OldYscode = Trim(DRow("bo_yscode") & "")

                BarNO = Trim(DRow("bo_barno") & "")

                ' Gubun collects the barcodes of one full bo_key, one per line, and is reset
                ' whenever bo_key changes. Each row rewrites the same lab entry, so the last row
                ' of a group leaves the whole list. With barcodes A then B under one key,
                ' la_values is first "A" and then "A" CRLF "B".
                If Trim(OldBoKeys) <> Trim(GYmd) Then
                    GYmd = OldBoKeys
                    Gubun = ""
                End If

                If Trim(Gubun) = "" Then
                    Gubun = Trim(BarNO)
                Else
                    Gubun = Gubun & vbCrLf & Trim(BarNO)
                End If

                ' The lab key is BoKey plus ",03,01," plus the seventh comma field of the stored
                ' bo_key. A bo_key with fewer than seven fields would make ary(6) throw.
                lbKey = BoKey & ",03,01," & Trim(ary(6))

                ' la_chk is "0" only while the collected list is still blank, for example when a
                ' group's first barcode is empty.
                If Trim(Gubun) = "" Then
                    Bo_chk = "0"
                Else
                    Bo_chk = "1"
                End If

                Try
                    Sql = " UPDATE " & labTable & " SET "
                    Sql = Sql & " la_values = '" & MySqlHelper.EscapeString(Gubun) & "', "
                    Sql = Sql & " la_chk = '" & Bo_chk & "' "
                    Sql = Sql & " WHERE la_key = '" & MySqlHelper.EscapeString(lbKey) & "' "

                    Call My_Execute(myCon, Sql, WSREC.DBDir)

                Catch ex As Exception
                    ErrLog2(Sql, True)
                    Exit Sub
                End Try

            Next
        End If

        Dty = Nothing

    End Sub

    ''' <summary>
    ''' Moves sprCal's active cell to the cell that CalendarDays gives for the day part of the date
    ''' from JupYmd. It then paints the whole calendar white, which clears the green marks CalSet
    ''' left.
    ''' </summary>
    Private Sub CalClear()

        Dim Yoil As String
        Dim wkDate As String = ""

        Call JupYmd(Me.dtpTDBDate, wkDate)
        ' Characters 7 and 8 of wkDate are the day, when wkDate is in yyyyMMdd form.
        Yoil = Mid(wkDate, 7, 2)

        With Me.sprCal.ActiveSheet

            .SetActiveCell(CalendarDays(Yoil).GHRow, CalendarDays(Yoil).GHCol)
            .Cells(0, 0, .RowCount - 1, .ColumnCount - 1).BackColor = Color.White

        End With

    End Sub

    ''' <summary>
    ''' Marks in green each calendar day of the picked month that has a bloodout record for the
    ''' current chart. wkDay comes from NalsuGaesan2 for that year and month.
    ''' </summary>
    Private Sub CalSet()

        Dim Sql As String = ""
        Dim Dtb As DataTable = Nothing
        Dim wkDate As String = Format(dtpTDBDate.Value, "yyyyMMdd")
        Dim Days As String
        Dim wkDay As String = CStr(NalsuGaesan2(CInt(Strings.Left(wkDate, 4)), CInt(Mid(wkDate, 5, 2))))

        Try
            ' The day is read from characters 27-28 of bo_key, the chart from characters 6-13, and
            ' the year-month from characters 21-26. This only works if every field before them has
            ' a fixed width.
            Sql = " SELECT DISTINCT MID(bo_key, 27, 2) AS calday FROM bloodout "
            Sql = Sql & " WHERE MID(bo_key, 6, 8) = '" & MySqlHelper.EscapeString(GKey.Chart & "") & "' "
            Sql = Sql & " AND MID(bo_key, 21, 6) = '" & Strings.Left(wkDate, 6) & "' "
            Sql = Sql & " ORDER BY calday ASC "

            Dtb = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try

        If Dtb.Rows.Count > 0 Then
            For Each DRow As DataRow In Dtb.Rows
                With Me.sprCal.ActiveSheet
                    Days = Trim(DRow("calday") & "")
                    If IsNumeric(Days) = True Then
                        ' Only numeric days of 1 or more are painted, and the day must also pass a
                        ' text comparison with wkDay, since both sides are strings.
                        If CInt(Days) >= 1 And Trim(Days) <= Trim(wkDay) Then
                            .Cells(CalendarDays(CInt(Days)).GHRow, CalendarDays(CInt(Days)).GHCol).BackColor = Color.FromArgb(0, 192, 0)
                        End If
                    End If
                End With
            Next
        End If
        Dtb = Nothing
    End Sub

    ''' <summary>
    ''' Turns column 4 of the given row into an editable combo of blood units that match the type of
    ''' ysCode. Items read "barno | abotype" after one blank entry. If either lookup returns
    ''' nothing, the method leaves early and the cell keeps its old type. There is no Try block
    ''' here, so a query error reaches the caller.
    ''' </summary>
    Private Sub ComboBloodID(ysCode As String, Row As Integer)

        Dim Sql As String = ""
        Dim Dtb As DataTable = Nothing
        Dim myList As New List(Of String)
        Dim bbType As String

        myList.Add("")

        Sql = " SELECT bb_type FROM bloodbase "
        Sql = Sql & " WHERE bb_code = '" & MySqlHelper.EscapeString(ysCode & "") & "' "

        Dtb = My_SELECT(myCon, Sql, WSREC.DBDir)

        If Dtb.Rows.Count = 0 Then
            Dtb = Nothing
            Exit Sub
        End If

        bbType = Trim(Dtb.Rows(0).Item("bb_type") & "")

        Dtb = Nothing

        ' Lists only units that are neither used nor disused, whose type matches, and whose
        ' validity date is on or after the picked date. The dates are compared as yyyyMMdd text.
        Sql = " SELECT bi_barno, bi_abotype FROM bloodin "
        Sql = Sql & " WHERE bi_used <> '1' "
        Sql = Sql & " AND bi_disused <> '1' "
        Sql = Sql & " AND bi_type = '" & MySqlHelper.EscapeString(bbType) & "' "
        Sql = Sql & " AND bi_validymd >= '" & Format(dtpTDBDate.Value, "yyyyMMdd") & "' "
        Sql = Sql & " ORDER BY bi_barno ASC "

        Dtb = My_SELECT(myCon, Sql, WSREC.DBDir)

        If Dtb.Rows.Count = 0 Then
            Dtb = Nothing
            Exit Sub
        End If

        For Each DRow As DataRow In Dtb.Rows
            System.Windows.Forms.Application.DoEvents()

            myList.Add(Trim(DRow("bi_barno") & "") & " | " & Trim(DRow("bi_abotype") & ""))
        Next

        Dtb = Nothing

        Dim arrcombo As New FarPoint.Win.Spread.CellType.ComboBoxCellType

        arrcombo.Editable = True
        arrcombo.Items = myList.ToArray

        sprBloodOut.ActiveSheet.Cells(Row, 4).CellType = arrcombo


    End Sub

    ''' <summary>
    ''' Refills cmbABORhTyping with the bb_code values of bloodbase rows whose bb_index is 'D'. The
    ''' list is cleared first, so repeated calls do not add duplicates.
    ''' </summary>
    Private Sub ComboSet()

        Dim Dty As DataTable = Nothing
        Dim Sql As String = ""
        Dim BccBot As String

        cmbABORhTyping.Items.Clear()

        Try
            Sql = " SELECT bb_code, bb_myung FROM bloodbase "
            Sql = Sql & " WHERE bb_index = 'D' "

            Dty = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try

        If Dty.Rows.Count > 0 Then
            For Each DRow As DataRow In Dty.Rows
                BccBot = Trim(DRow("bb_code") & "")
                Me.cmbABORhTyping.Items.Add(Trim(BccBot))
            Next
        End If

        Dty = Nothing

    End Sub

    ''' <summary>
    ''' Gives columns 5 and 6 of sprBloodOut editable combos of member names where user_bu is '03',
    ''' sorted by name. The same query runs once for each column. The cell types cover only the rows
    ''' that exist at call time.
    ''' </summary>
    Private Sub ComboTester()

        Dim Sql As String = ""
        Dim Dty As DataTable = Nothing
        Dim Seq As Integer

        Dim arrCombo As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim arrayOpCombo() As String

        Dim arrCombo2 As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim arrayOpCombo2() As String
        Dim Seq2 As Integer

        Try
            Sql = " SELECT user_name FROM member "
            Sql = Sql & " WHERE user_bu = '03' "
            Sql = Sql & " ORDER BY user_name ASC "

            Dty = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try


        arrayOpCombo = Nothing
        ' The array starts with one slot, so when no member rows come back, the combo gets a
        ' single unset item.
        ReDim Preserve arrayOpCombo(0)

        If Dty.Rows.Count > 0 Then
            Seq = 0

            For Each DRow As DataRow In Dty.Rows
                System.Windows.Forms.Application.DoEvents()

                ReDim Preserve arrayOpCombo(Seq)
                arrayOpCombo(Seq) = Trim(DRow("user_name") & "")
                Seq = Seq + 1
            Next
        End If

        Dty = Nothing


        arrCombo.Editable = True
        arrCombo.Items = arrayOpCombo

        sprBloodOut.ActiveSheet.Cells(0, 5, sprBloodOut.ActiveSheet.RowCount - 1, 5).CellType = arrCombo

        ''''''''''''''''''' 검사자 '''''''''''''''''''


        Try
            Sql = " SELECT user_name FROM member "
            Sql = Sql & " WHERE user_bu = '03' "
            Sql = Sql & " ORDER BY user_name ASC "

            Dty = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try

        arrayOpCombo2 = Nothing
        ReDim Preserve arrayOpCombo2(0)

        If Dty.Rows.Count > 0 Then
            Seq2 = 0

            For Each DRow As DataRow In Dty.Rows
                System.Windows.Forms.Application.DoEvents()

                ReDim Preserve arrayOpCombo2(Seq2)
                arrayOpCombo2(Seq2) = Trim(DRow("user_name") & "")
                Seq2 = Seq2 + 1
            Next
        End If

        Dty = Nothing

        arrCombo2.Editable = True
        arrCombo2.Items = arrayOpCombo2

        sprBloodOut.ActiveSheet.Cells(0, 6, sprBloodOut.ActiveSheet.RowCount - 1, 6).CellType = arrCombo2


    End Sub

    ''' <summary>
    ''' Does nothing when no chart is selected. Otherwise it runs BoInjukDisp, then BloodDisp, then
    ''' CalSet for the current GKey.
    ''' </summary>
    Private Sub DataLoad()

        If Trim(GKey.Chart) = "" Then Exit Sub

        Call BoInjukDisp(Me, GKey)
        '2020-07-03 추가
        Call BloodDisp(GKey)
        Call CalSet()

    End Sub

    ''' <summary>
    ''' Rebuilds sprBloodWait with one row per distinct 28-character bo_key prefix for the given
    ''' date. With UnProcess True it lists rows whose bo_chk is '1', otherwise all the others, and
    ''' rows with bo_dc '1' are left out either way.
    ''' </summary>
    Private Sub ListLoad(Ymd As String, Optional UnProcess As Boolean = False)

        Dim Sql As String = ""
        Dim Dty As DataTable = Nothing

        Dim Saup As String
        Dim BoMain As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Suname As String
        Dim Sex As String
        Dim Nai As String
        Dim wkBirth As String
        Dim BoByungsil As String
        Dim Row As Integer
        Dim BoKey As String

        With sprBloodWait.ActiveSheet

            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If

            ' The sheet is grown to 9999 rows while rows are filled, then cut to the number
            ' actually written.
            .RowCount = 9999

        End With

        Try
            Sql = " SELECT DISTINCT LEFT(bo_key, 28) AS bokey, bo_suname, bo_sex, bo_nai, bo_byungsil FROM bloodout "
            Sql = Sql & " WHERE MID(bo_key, 21, 8) = '" & Ymd & "' "
            If UnProcess = True Then
                Sql = Sql & " AND bo_chk = '1' "
            Else
                Sql = Sql & " AND bo_chk <> '1' "
            End If

            Sql = Sql & " AND bo_dc <> '1' "
            Sql = Sql & " ORDER BY bokey ASC "

            Dty = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try


        ' With no matches the list is emptied and the method returns.
        If Dty.Rows.Count = 0 Then
            sprBloodWait.ActiveSheet.RowCount = 0
            Dty = Nothing
            Exit Sub
        End If

        Row = -1
        With sprBloodWait.ActiveSheet
            For Each DRow As DataRow In Dty.Rows

                ' The query aliases the key as bokey. DataRow lookup by column name falls back to
                ' a case-insensitive match, so "BoKey" finds it.
                BoKey = Trim(DRow("BoKey") & "")

                If Trim(BoKey) <> "" Then
                    Dim ary() As String = Split(BoKey, ",")
                    Saup = ary(0)
                    BoMain = ary(1)
                    Chart = ary(2)
                    Yuhyung = ary(3)
                    Jinchal = ary(4)

                    Suname = Trim(DRow("bo_suname") & "")
                    Sex = Trim(DRow("bo_sex") & "")
                    Nai = Trim(DRow("bo_nai") & "")
                    wkBirth = wjBirthSeek(Chart, "", "")
                    BoByungsil = Trim(DRow("bo_byungsil") & "")

                    Row = Row + 1

                    .Cells(Row, 0).Value = Trim(Chart)
                    .Cells(Row, 1).Value = Trim(Yuhyung)
                    .Cells(Row, 2).Value = Trim(Suname)
                    .Cells(Row, 3).Value = Trim(Sex)
                    .Cells(Row, 4).Value = Val(Nai)
                    .Cells(Row, 5).Value = vbFormat(wkBirth, "0000-00-00")
                    .Cells(Row, 6).Value = vbFormat(BoByungsil, "000/0000/00")

                    ' A second key field of "1" shows 입원, and any other value shows 외래.
                    If Trim(BoMain) = "1" Then
                        .Cells(Row, 7).Value = "입원"
                    Else
                        .Cells(Row, 7).Value = "외래"
                    End If

                    .Cells(Row, 8).Value = Trim(Jinchal)
                    .Cells(Row, 9).Value = Trim(Saup)
                    .Cells(Row, 10).Value = Trim(Ymd)

                End If
            Next

            .RowCount = Row + 1

        End With

        Dty = Nothing

    End Sub

    ''' <summary>
    ''' Loads the list for the picker date. Tab 0 shows rows whose bo_chk is not '1', and any other
    ''' tab shows rows whose bo_chk is '1'.
    ''' </summary>
    Private Sub ListRead()

        Dim wkYmd As String = Format(dtpTDBDate.Value, "yyyyMMdd")

        Dim tif As Boolean

        If sTabBloodOut.SelectedTabIndex = 0 Then
            tif = False

        Else
            tif = True
        End If

        Call ListLoad(wkYmd, tif)

    End Sub

    ''' <summary>
    ''' Sets every check box in column 0 of sprBloodOut: a Chk of "1" ticks all of them, and any
    ''' other value clears all of them.
    ''' </summary>
    Private Sub SpreadCheck(Chk As String)

        Dim RowS As Integer


        With sprBloodOut.ActiveSheet
            For RowS = 0 To .RowCount - 1

                If Trim(Chk) = "1" Then
                    If .Cells(RowS, 0).Value = False Then
                        .Cells(RowS, 0).Value = True
                    End If
                Else
                    If .Cells(RowS, 0).Value = True Then
                        .Cells(RowS, 0).Value = False
                    End If
                End If
            Next
        End With

    End Sub

End Class
