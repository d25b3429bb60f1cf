Imports cspModCommon

Partial Public Class FrmBangJupsu
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' selectChartLabLoad fills these controls from the selected row. The sex and age labels come
    ''' from the row, the date input from the row's visit date, and the hour and minute boxes from
    ''' the current clock time.
    ''' </summary>
    Friend WithEvents lblSex As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNai As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpJYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents txtJMm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtJHh As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Finds t_hl_exam rows by placer_order_number and, if any exist, sets order_stat 'CA' and
    ''' rec_stat 'B' on every row with that number. PacsUpdateRAYPAX writes 'SC' to the same
    ''' columns. Errors from either query are logged through ErrLog2 and swallowed, so the caller
    ''' cannot tell whether the cancel took effect.
    ''' </summary>
    Private Shared Sub PacsCancelRAYPAX(ByVal AccessNumber As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""

        Try
            mySql = " SELECT * FROM t_hl_exam "
            mySql = mySql & " WHERE placer_order_number = " & "'" & AccessNumber & "' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        ' The update runs only when the select returned a row, so an unknown order number leaves
        ' the table untouched.
        If myTable.Rows.Count > 0 Then
            Try
                mySqlU = " UPDATE t_hl_exam SET "
                mySqlU = mySqlU & " order_stat = 'CA', "
                mySqlU = mySqlU & " rec_stat = 'B' "
                mySqlU = mySqlU & " WHERE placer_order_number = " & "'" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Cancels only when a row with status 0 exists for this reqinstitution value. The update then
    ''' sets status -1 and urgent 0 on every row with that value, whatever their status was.
    ''' PacsUpdateTECHHEIM looks for status 1 instead.
    ''' </summary>
    Private Shared Sub PacsCancelTECHHEIM(ByVal AccessNumber As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""

        Try
            mySql = " SELECT * FROM queuerecord "
            mySql = mySql & " WHERE reqinstitution = " & "'" & AccessNumber & "' "
            mySql = mySql & " AND status = 0 "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            Try
                mySqlU = " UPDATE queuerecord SET "
                mySqlU = mySqlU & " status = -1, "
                mySqlU = mySqlU & " urgent = 0 "
                mySqlU = mySqlU & " WHERE reqinstitution = " & "'" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Acts only when at least one mwl row for the accession number has replica_dttm other than
    ''' 'A'. It then restamps trigger_dttm with the current time and scheduled_dttm with the receipt
    ''' date and time on all rows for that number.
    ''' </summary>
    Private Sub PacsUpdateINFINITY(ByVal AccessNumber As String, ByVal Jupymd As String, ByVal JupTime As String, ByVal SebuGubun As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""

        Dim Pacstime As Date

        Try
            mySql = " SELECT * FROM mwl "
            mySql = mySql & " WHERE accession_no = " & "'" & AccessNumber & "' "
            mySql = mySql & " AND replica_dttm <> 'A' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            ' Jupymd is expected as yyyyMMdd and JupTime as HHmmss. Val drops leading zeros and
            ' Format puts them back. For example, "20240305" and "093000" give "2024-03-05
            ' 09:30:00", which CDate then parses. A value that does not form a valid date makes
            ' CDate throw here, outside the Try.
            Pacstime = CDate(Format(Val(Jupymd), "0000-00-00") & " " & Format(Val(JupTime), "00:00:00"))
            Try
                mySqlU = " UPDATE mwl SET "
                mySqlU = mySqlU & " trigger_dttm = '" & Format(Now, "yyyyMMddHHmmss") & "', "
                ' Setup19 "B" selects the compact form "20240305093000", and any other value gives
                ' "2024-03-05 09:30:00". trigger_dttm always uses the compact form.
                mySqlU = mySqlU & " scheduled_dttm = '" & Format(Pacstime, If(UCase(Trim(WSREC.Setup19)) = "B", "yyyyMMddHHmmss", "yyyy-MM-dd HH:mm:ss")) & "' "

                mySqlU = mySqlU & " WHERE accession_no = " & "'" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Reverses PacsCancelIView by setting iscancel back to '0' on every pacs row with this accno.
    ''' Nothing is written when no such row exists.
    ''' </summary>
    Private Sub PacsUpdateIView(ByVal AccessNumber As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""

        Try
            mySql = " SELECT * FROM pacs "
            mySql = mySql & " WHERE accno = " & "'" & AccessNumber & "' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            Try
                mySqlU = " UPDATE pacs SET "
                mySqlU = mySqlU & " iscancel = '0' "
                mySqlU = mySqlU & " WHERE accno = " & "'" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Uses the same 'NW' event test as PacsCancelMAROTECH. The update resets flag to 'N' and
    ''' writes the receipt date and time exactly as passed. It also writes the room name that
    ''' JinwonsilName returns for SebuGubun, on every row with this order id.
    ''' </summary>
    Private Sub PacsUpdateMAROTECH(ByVal AccessNumber As String, ByVal Jupymd As String, ByVal JupTime As String, ByVal SebuGubun As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""
        Try
            mySql = " SELECT * FROM orderqueue "
            mySql = mySql & " WHERE hisorderid = " & "'" & AccessNumber & "' "
            mySql = mySql & " AND eventtype = 'NW' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            Try
                mySqlU = " UPDATE orderqueue SET "
                mySqlU = mySqlU & " flag = 'N', "
                mySqlU = mySqlU & " examdate = '" & Jupymd & "', "
                mySqlU = mySqlU & " examtime = '" & JupTime & "', "
                mySqlU = mySqlU & " examroom = '" & JinwonsilName(SebuGubun) & "' "
                mySqlU = mySqlU & " WHERE hisorderid = " & "'" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' The chart number comes from gKey rather than a parameter, so gKey must already hold the
    ''' selected row, for example through SelectedGdKey. Only revymd is changed, and only on one
    ''' row, located by its INSERT_KEY.
    ''' </summary>
    Private Sub PacsUpdateMEDPAX(ByVal AccessNumber As String, ByVal Jupymd As String, ByVal JupTime As String, ByVal SebuGubun As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""

        Dim mInsertKey As String
        Try
            mySql = " SELECT * FROM rayinterface "
            mySql = mySql & " WHERE message_gu = 'ORM' "
            mySql = mySql & " AND event_gu = 'NEW' "
            mySql = mySql & " AND idno = '" & gKey.Chart & "' "
            mySql = mySql & " AND access_id = '" & AccessNumber & "' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            ' When several 'NEW' rows match, only the first row returned is updated. The select
            ' has no ORDER BY, so which one that is depends on the database.
            mInsertKey = Trim(myTable.Rows(0).Item("INSERT_KEY") & "")

            Try
                mySqlU = " UPDATE rayinterface SET "
                mySqlU = mySqlU & " revymd = '" & Jupymd & "' "
                mySqlU = mySqlU & " WHERE insert_key = '" & mInsertKey & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' The stamps join the two strings as passed, so "20240305" and "093000" give "20240305093000".
    ''' A fourteen-character value therefore needs a six-digit time. The update targets every row
    ''' for the patient and accession number, not only the 'NEW' rows the select looked for.
    ''' </summary>
    Private Sub PacsUpdatePACSPLUS(ByVal AccessNumber As String, ByVal Chart As String, ByVal Jupymd As String, ByVal JupTime As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""
        Try
            mySql = " SELECT * FROM resordertab "
            mySql = mySql & " WHERE patientid = '" & Chart & "' "
            mySql = mySql & " AND accessnumber = '" & AccessNumber & "' "
            mySql = mySql & " AND orderclass = 'NEW' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            Try
                mySqlU = " UPDATE resordertab SET "
                mySqlU = mySqlU & " resstatus = 'U', "
                mySqlU = mySqlU & " insertdate = '" & Jupymd & JupTime & "' , "
                mySqlU = mySqlU & " orderdate = '" & Jupymd & JupTime & "' , "
                mySqlU = mySqlU & " studydate = '" & Jupymd & JupTime & "' "
                mySqlU = mySqlU & " WHERE patientid = '" & Chart & "' "
                mySqlU = mySqlU & " AND accessnumber = '" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Same lookup as PacsCancelRAYPAX, but it sets order_stat to 'SC' where the cancel writes
    ''' 'CA'. Both set rec_stat to 'B'.
    ''' </summary>
    Private Sub PacsUpdateRAYPAX(ByVal AccessNumber As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""

        Try
            mySql = " SELECT * FROM t_hl_exam "
            mySql = mySql & " WHERE placer_order_number = " & "'" & AccessNumber & "' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            Try
                mySqlU = " UPDATE t_hl_exam SET "
                mySqlU = mySqlU & " order_stat = 'SC', "
                mySqlU = mySqlU & " rec_stat = 'B' "
                mySqlU = mySqlU & " WHERE placer_order_number = " & "'" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    Private Sub PacsUpdateTECHHEIM(ByVal AccessNumber As String, ByVal Jupymd As String, ByVal JupTime As String, ByVal SebuGubun As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""

        ' Built the same way as Pacstime in PacsUpdateINFINITY but kept as a string without CDate.
        ' For example, "20240305" and "93000" give "2024-03-05 09:30:00".
        Dim Pacstime As String = Format(Val(Jupymd), "0000-00-00") & " " & Format(Val(JupTime), "00:00:00")

        Try
            mySql = " SELECT * FROM queuerecord "
            mySql = mySql & " WHERE reqinstitution = " & "'" & AccessNumber & "' "
            ' Only rows already at status 1 trigger the update, yet timedate is then rewritten on
            ' every row with this reqinstitution value.
            mySql = mySql & " AND status = 1 "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            Try
                mySqlU = " UPDATE queuerecord SET "
                mySqlU = mySqlU & " timedate = '" & Pacstime & "' "
                mySqlU = mySqlU & " WHERE reqinstitution = " & "'" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Follows PacsUpdatePACSPLUS on histab: it tests for a 'NEW' row, then sets hisstatusflag 'U'
    ''' and three date-time stamps, each joined as Jupymd &amp; JupTime.
    ''' </summary>
    Private Sub PacsUpdateZEROPACS(ByVal AccessNumber As String, ByVal Chart As String, ByVal Jupymd As String, ByVal JupTime As String)
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""
        Dim mySqlU As String = ""

        Try
            mySql = " SELECT * FROM histab "
            mySql = mySql & " WHERE patid = '" & Chart & "' "
            mySql = mySql & " AND accessno = '" & AccessNumber & "' "
            mySql = mySql & " AND hisclass = 'NEW' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            Try
                mySqlU = " UPDATE histab SET "
                mySqlU = mySqlU & " hisstatusflag = 'U', "
                mySqlU = mySqlU & " insertdate = '" & Jupymd & JupTime & "', "
                mySqlU = mySqlU & " orderdate = '" & Jupymd & JupTime & "', "
                mySqlU = mySqlU & " studydate = '" & Jupymd & JupTime & "' "
                mySqlU = mySqlU & " WHERE patid = '" & Chart & "' "
                mySqlU = mySqlU & " AND accessno = '" & AccessNumber & "' "
                Call My_EXECUTE(myCon, mySqlU, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(mySqlU, True)
                Exit Sub
            End Try
        End If

        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Items take the form "code name", where code is characters 3 and 4 of a kt_code beginning
    ''' "19" under kt_kita '05'. selectChartLabLoad sets the combo text in the same shape so it can
    ''' match an item. With a single item the first entry is selected and the combo is disabled. An
    ''' empty result leaves the combo with no items.
    ''' </summary>
    Private Sub SebuGubunLoad()
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""

        cmbSebuGubun.Items.Clear()

        mySql = " SELECT mid(kt_code, 3, 2), kt_myung FROM kt "
        mySql = mySql & " WHERE LEFT(kt_code,  2) = '19' "
        mySql = mySql & " AND kt_kita = '05' "
        mySql = mySql & " ORDER BY kt_code ASC "

        myTable = My_SELECT(myCon, mySql, WSREC.DBDir)

        If myTable.Rows.Count > 0 Then
            For Each sRow As DataRow In myTable.Rows
                cmbSebuGubun.Items.Add(sRow(0) & " " & sRow(1) & "")
            Next
            cmbSebuGubun.SelectedIndex = 0
            If cmbSebuGubun.Items.Count < 2 Then
                cmbSebuGubun.Enabled = False
            End If
        End If

        myTable.Dispose()
        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Returns the name for a two-character department code under the given group, taken from the
    ''' first matching row. It returns an empty string when nothing matches or the query fails.
    ''' ListRead appends this name after the code in column 6.
    ''' </summary>
    Private Function SebuGubunMyungSeek(ByVal Gubun As String, ByVal SebuGubun As String) As String
        Dim myTable As DataTable = Nothing
        Dim mySql As String = ""

        Try
            mySql = " SELECT kt_myung FROM kt "
            mySql = mySql & " WHERE LEFT(kt_code, 2) =  '19' "
            mySql = mySql & " AND MID(kt_code, 3, 2) = '" & SebuGubun & "' "
            mySql = mySql & " AND kt_kita = '" & Gubun & "' "
            myTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mySql, True)
            Return ""
        End Try

        If myTable.Rows.Count = 0 Then
            SebuGubunMyungSeek = ""
        Else
            SebuGubunMyungSeek = Trim(myTable.Rows(0)("kt_myung") & "")
        End If

        myTable = Nothing
    End Function

    ''' <summary>
    ''' The key is read from the active sheet, not from the sheet named by Index. When that row's
    ''' column 0 is blank, the method exits and gKey is left cleared by SelectedGdKey.
    ''' </summary>
    Private Sub selectChartLabLoad(ByVal Index As Integer, ByVal Row As Long)

        If SelectedGdKey(sprList.ActiveSheetIndex, CInt(Row), gKey) = False Then
            Exit Sub
        End If

        Dim mySheet As FarPoint.Win.Spread.SheetView = sprList.Sheets(Index)

        With gKey
            Dim tempTime As String
            Dim nIsInpat As Boolean

            ' The inpatient flag passed to XrayLoad depends only on the sheet: index 0 counts as
            ' inpatient whatever the row's gd_weibgu is.
            If sprList.ActiveSheetIndex = 0 Then
                nIsInpat = True
            Else
                nIsInpat = False
            End If

            '검사결과 수령..
            Call XrayLoad(gKey, gKey.SebuGubun, nIsInpat)

            ' The receipt time defaults to the current clock. For example, "143005" fills the hour
            ' box with "14", the minute box with "30" and the seconds box with "05".
            tempTime = Format(Date.Now, "HHmmss")

            lblChart.Text = .Chart
            lblSuname.Text = .Suname
            lblSex.Text = .Sex
            lblNai.Text = .Nai
            ' The row's visit date, stored without separators, is shown in the date input. For
            ' example, "20240305" becomes 2024-03-05.
            dtpJYmd.Value = CDate(Format(Val(.Ymd), "0000-00-00"))
            txtJHh.Text = Strings.Left(tempTime, 2)
            txtJMm.Text = Mid(tempTime, 3, 2)
            txtJSs.Text = Mid(tempTime, 5, 2)

            ' Without a department code, or when the combo offers fewer than two choices, the
            ' first entry is used. Otherwise the text "code name" is built to match the item
            ' format from SebuGubunLoad.
            If Trim(gKey.SebuGubun) = "" Or cmbSebuGubun.Items.Count < 2 Then
                cmbSebuGubun.SelectedIndex = 0
            Else
                cmbSebuGubun.Text = gKey.SebuGubun & " " & SebuGubunMyungSeek(gKey.Gubun, gKey.SebuGubun)
            End If

            Dim ClientSetup As String = clientSetupRead("0002", "126")

            If UCase(WSREC.Setup153) = "Y" And UCase(ClientSetup) = "Y" And Trim(gKey.Weibgu) = "1" Then
            End If

        End With
    End Sub

    '현재 스프레드의 해당하는 행 gd key 변수에 보관..
    Private Function SelectedGdKey(ByVal tSheet As Integer, ByVal Row As Integer, ByRef SKey As GdStruct) As Boolean
        ' The key is cleared first, so a False return never leaves values from an earlier row in
        ' SKey.
        GKeyClear(SKey)

        Dim mySheet As FarPoint.Win.Spread.SheetView = sprList.Sheets(tSheet)
        With mySheet
            ' A blank chart cell marks a padding row from ListRead's 39-row fill, or an empty
            ' grid, so no key is produced.
            If Trim(.GetText(Row, 0)) = "" Then
                Return False
            Else
                SelectedGdKey = True
                SKey.Chart = Trim(.GetText(Row, 0))
                SKey.Yuhyung = Trim(.GetText(Row, 24))
                SKey.Suname = Trim(.GetText(Row, 2))
                SKey.Sex = Trim(.GetText(Row, 3))
                SKey.Nai = Trim(.GetText(Row, 4))

                ' Inverts ListRead's column 5 text. Only "입원" gives "1", and any other text,
                ' including blank, gives "2".
                If Trim(.GetText(Row, 5)) = "입원" Then
                    SKey.Weibgu = "1"
                Else
                    SKey.Weibgu = "2"
                End If

                ' Column 6 holds "code name", so the first two characters recover the department
                ' code.
                SKey.SebuGubun = Trim(Strings.Left(.GetText(Row, 6), 2))
                ' Column 25 holds the raw bscode for every row, but it is copied only for
                ' inpatient rows.
                If Trim(SKey.Weibgu) = "1" Then SKey.bsCode = Trim(.GetText(Row, 25))
                ' Column 9 shows only HH:mm, so "09:30" becomes "0930" and the seconds are lost.
                SKey.Time = Replace(Trim(.GetText(Row, 9)), ":", "")

                ' Each flag is normalised to "1" or "0", and any other cell text counts as "0".
                If Trim(.GetText(Row, 10)) = "1" Then
                    SKey.spChk = "1"
                Else
                    SKey.spChk = "0"
                End If

                If Trim(.GetText(Row, 11)) = "1" Then
                    SKey.ErChk = "1"
                Else
                    SKey.ErChk = "0"
                End If

                If Trim(.GetText(Row, 12)) = "1" Then
                    SKey.snChk = "1"
                Else
                    SKey.snChk = "0"
                End If

                If Trim(.GetText(Row, 13)) = "1" Then
                    SKey.TeChk = "1"
                Else
                    SKey.TeChk = "0"
                End If

                SKey.Chamgo = Trim(.GetText(Row, 15))
                SKey.Jinchal = Trim(.GetText(Row, 16))
                SKey.Saup = Trim(.GetText(Row, 17))
                ' Removing the dashes reverses ListRead's formatting, so "1980-01-02" becomes
                ' "19800102". The visit date below is handled the same way.
                SKey.birthDay = Replace(Trim(.GetText(Row, 18)), "-", "")
                SKey.Ymd = Replace(Trim(.GetText(Row, 19)), "-", "")

                ' Columns 20 and 21 hold gd_auto and gd_jrauto, and GDSave1 uses these two numbers
                ' as its row key. Blank or non-numeric text yields 0.
                If IsNumeric(.GetText(Row, 20)) Then
                    SKey.Auto = CDbl(.GetText(Row, 20))
                Else
                    SKey.Auto = 0
                End If

                If IsNumeric(.GetText(Row, 21)) Then
                    SKey.jrAuto = CDbl(.GetText(Row, 21))
                Else
                    SKey.jrAuto = 0
                End If

                ' The group is the form's gdGubun, the same value that names the gd table in
                ' ListRead. Jumin costs one more lookup through wjJuminSeek on every call.
                SKey.Gubun = gdGubun
                SKey.Jumin = wjJuminSeek(SKey.Chart, "")
                mySheet = Nothing
            End If
        End With
    End Function

    ''' <summary>
    ''' Scans sheet nSheet from row 0 to its last row with data and returns the first row whose
    ''' trimmed cell text in Col matches seekCode, ignoring case. Only the cell text is trimmed, not
    ''' seekCode. On an empty sheet the loop never runs.
    ''' </summary>
    Private Function spreadRowSeek(ByVal nTab As Integer, ByVal nSheet As Integer, ByVal Col As Integer, ByVal seekCode As String) As Long
        Dim myRow As Integer
        Dim LastRow As Integer: LastRow = 0
        Dim sp As FarPoint.Win.Spread.SheetView = sprList.Sheets(nSheet)

        With sp
            For myRow = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If UCase(Trim(.GetText(myRow, Col))) = UCase(seekCode) Then
                    LastRow = myRow
                    Exit For
                End If
            Next
        End With
        sp = Nothing
        ' The result is 0 both when the match is in the first row and when nothing matches.
        Return LastRow
    End Function

End Class
