' Loads, saves, deletes and clears one blood-bag record of the bloodin table on the blood receipt
' form, keyed by the bag barcode in bi_barno. BloodIDLoad splits the stored fields across the
' form's date-part text boxes and combos. BloodInSave joins those controls back into digit strings
' and writes the whole row with REPLACE INTO, and BloodInDelete removes the row. BloodTypeSeek
' fills the type, unit and danwi defaults from bloodbase when a type barcode is scanned. Save and
' delete refresh sprBloodList1 through BloodInLoad for the selected blood type and then call
' Clear, which a successful load also calls first.
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Runtime.Caching
Imports cspCalculateStructure
Imports miteNo.cspEMR
Imports cspModCommon.modCommon
Imports cspModComRecord.ComRecord
Imports cspVarSetup.VarSetup
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Partial Public Class FrmBloodIn
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills the form from the bloodin row whose barcode equals BloodID; when the query fails or
    ''' finds no row, the current form contents are left as they are.
    ''' </summary>
    Private Sub BloodIDLoad(ByVal BloodID As String)
        Dim SQL_ As String = ""
        Dim dt As DataTable = Nothing
        Dim BloodType As String
        Dim ABORhTyping As String
        Dim Unit As String
        Dim Danwi As String
        Dim InYmd As String
        Dim ValidYmd As String
        Dim TestYmd As String
        Dim Tester As String
        Dim Used As String = ""
        Dim DisusedCause As String = ""
        Dim Outer As String
        Dim OutYmd As String
        Dim DuYmd As String
        Dim Disuser As String

        '/
        '/ 혈액번호로 해당 자료 검색
        '/

        Try
            ' The row is read partly by column name and partly by position below, so the flag and
            ' cause values depend on the table's physical column order.
            SQL_ = " SELECT * FROM bloodin "
            SQL_ += " WHERE bi_barno = '" & MySqlHelper.EscapeString(BloodID & "") & "' "
            dt = My_SELECT(myCon, SQL_, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL_, True)
            Exit Sub
        End Try

        ' No match exits before Clear, so a barcode that is not in the table does not wipe what is
        ' already on screen.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' Clear also empties txtBloodID and cmbDisused, which is why the barcode is written back
        ' right after this call.
        Call Clear()

        txtBloodID.Text = BloodID
        With dt.Rows(0)
            BloodType = Trim(.Item("bi_type") & "")
            ABORhTyping = Trim(.Item("bi_abotype") & "")
            Unit = Trim(.Item("bi_unit") & "")
            Danwi = Trim(.Item("bi_danwi") & "")
            InYmd = Trim(.Item("bi_inymd") & "")
            ValidYmd = Trim(.Item("bi_validymd") & "")
            TestYmd = Trim(.Item("bi_testymd") & "")
            OutYmd = Trim(.Item("bi_outymd") & "")
            Tester = Trim(.Item("bi_tester") & "")
            ' The disposed flag and cause sit at positions 12 and 13, matching BloodInSave's VALUES order.
            Used = Trim(.Item(12) & "")
            DisusedCause = Trim(.Item(13) & "")
            Outer = Trim(.Item("bi_etc1") & "")
            DuYmd = Trim(.Item("bi_etc2") & "")
            Disuser = Trim(.Item("bi_etc3") & "")
        End With

        ' Dates are stored as digit strings in yyyyMMddHHmmss order and cut back into parts by
        ' position; for example 12345678901234 gives year 1234, month 56, day 78, hour 90, minute
        ' 12 and second 34. A short or empty string leaves the later boxes empty, since Mid
        ' returns an empty string when the start is past the end.
        With txtInYy
            .Text = Microsoft.VisualBasic.Left(InYmd, 4)
        End With
        With txtInMm
            .Text = Mid(InYmd, 5, 2)
        End With
        With txtInDd
            .Text = Mid(InYmd, 7, 2)
        End With
        With txtInHh
            .Text = Mid(InYmd, 9, 2)
        End With
        With txtInMin
            .Text = Mid(InYmd, 11, 2)
        End With
        With txtInSs
            .Text = Mid(InYmd, 13, 2)
        End With

        With txtBloodID
            .Text = Trim(BloodID)
        End With

        ' The combo text is rebuilt as code, bar, name, the same shape BloodTypeSeek writes, so
        ' GetComboValue can split the code back out on save or delete.
        With cmbBloodType
            .Text = BloodType & " | " & BloodBaseNameSeek("A", Trim(BloodType))
        End With
        With cmbABORhTyping
            .Text = Trim(ABORhTyping)
        End With

        With cmbUnit
            .Text = Trim(Unit)
        End With

        With cmbDanwi
            .Text = Trim(Danwi)
        End With

        ' The expiry date holds only year, month and day, eight digits.
        With txtValYy
            .Text = Microsoft.VisualBasic.Left(ValidYmd, 4)
        End With
        With txtValMm
            .Text = Mid(ValidYmd, 5, 2)
        End With
        With txtValDd
            .Text = Mid(ValidYmd, 7, 2)
        End With

        With txtTsYy
            .Text = Microsoft.VisualBasic.Left(TestYmd, 4)
        End With
        With txtTsMm
            .Text = Mid(TestYmd, 5, 2)
        End With
        With txtTsDd
            .Text = Mid(TestYmd, 7, 2)
        End With
        With txtTsHh
            .Text = Mid(TestYmd, 9, 2)
        End With
        With txtTsMin
            .Text = Mid(TestYmd, 11, 2)
        End With
        With txtTsSs
            .Text = Mid(TestYmd, 13, 2)
        End With
        With cmbTester
            .Text = Trim(Tester)
        End With
        ' Only the value 1 selects the disposed entry; any other flag leaves the combo blank from
        ' Clear, which BloodInSave turns back into 0.
        If Trim(Used) = "1" Then
            cmbDisused.Text = "1 폐기"
        End If
        With txtDisusedCause
            .Text = Trim(DisusedCause)
        End With

        With cmbOuter
            .Text = Trim(Outer)
        End With
        ' The release stamp is split like the receipt stamp, while the disposal date in DuYmd
        ' holds only eight digits.
        With txtOutYy
            .Text = Microsoft.VisualBasic.Left(OutYmd, 4)
        End With
        With txtOutMm
            .Text = Mid(OutYmd, 5, 2)
        End With
        With txtOutDd
            .Text = Mid(OutYmd, 7, 2)
        End With
        With txtOutHh
            .Text = Mid(OutYmd, 9, 2)
        End With
        With txtOutMin
            .Text = Mid(OutYmd, 11, 2)
        End With
        With txtOutSs
            .Text = Mid(OutYmd, 13, 2)
        End With
        With txtDuYy
            .Text = Microsoft.VisualBasic.Left(DuYmd, 4)
        End With
        With txtDuMm
            .Text = Mid(DuYmd, 5, 2)
        End With
        With txtDuDd
            .Text = Mid(DuYmd, 7, 2)
        End With

        With cmbDisuser
            .Text = Trim(Disuser)
        End With

        dt = Nothing

        cmdSave.Focus()
    End Sub

    ''' <summary>
    ''' Deletes the bloodin row for the barcode in txtBloodID after a yes/no prompt, then refreshes
    ''' the list for the chosen blood type and clears the form.
    ''' </summary>
    Private Sub BloodInDelete()
        Dim BloodID As String = Trim(txtBloodID.Text)
        Dim KeyCode As String = ""

        If Trim(BloodID) = "" Then
            Call Msg("삭제할 혈액번호를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("혈액번호=> " & BloodID & " 을(를) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
            Exit Sub
        End If

        ' The blood-type code is taken from the combo so the list can be reloaded for that type;
        ' an empty combo gives an empty code and the reload is skipped.
        Call GetComboValue(cmbBloodType.Text, KeyCode, "", "|")

        Try
            Dim SQL_ As String = ""
            SQL_ = " DELETE FROM bloodin "
            SQL_ += " WHERE bi_barno = '" & MySqlHelper.EscapeString(BloodID) & "' "
            My_EXECUTE(myCon, SQL_, WSREC.DBDir)

            If Trim(KeyCode) <> "" Then
                Call BloodInLoad(KeyCode, sprBloodList1)
            End If

        Catch ex As Exception
            ' A failure in the delete or the reload exits here, so Clear is skipped and the record
            ' stays on screen.
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try

        Call Clear()

    End Sub

    ''' <summary>
    ''' Validates the form, rebuilds each date from its parts, and writes the whole bloodin row for
    ''' the barcode in txtBloodID, inserting a new row or overwriting an existing one.
    ''' </summary>
    Private Sub BloodInSave()
        Dim BloodID As String
        Dim SQL_ As String = ""
        Dim KeyCode As String = ""
        Dim BloodType As String
        Dim ABORhTyping As String
        Dim Unit As String
        Dim Danwi As String
        Dim InYmd As String = ""
        Dim ValidYmd As String = ""
        Dim TestYmd As String = ""
        Dim Tester As String
        Dim Outer As String
        Dim Disused As String
        Dim DisusedCause As String
        Dim Used As String = ""
        Dim Conformed As String = ""
        Dim dt As DataTable = Nothing
        Dim SelSQL As String = ""
        Dim OutYmd As String = ""
        Dim DuYmd As String = ""
        Dim Disuser As String

        '/
        '/ 필드 확인 및 제거
        '/
        BloodID = Trim(txtBloodID.Text)

        If Trim(BloodID) = "" Then
            Call Msg("저장할 혈액번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("혈액번호=> " & BloodID & " 을(를) 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        ' A date is built only when all of its checked parts are filled; otherwise the stamp stays
        ' empty and is saved as an empty string with no error.
        If Trim(txtInYy.Text) <> "" AndAlso Trim(txtInMm.Text) <> "" AndAlso Trim(txtInDd.Text) <> "" AndAlso Trim(txtInHh.Text) <> "" AndAlso
           Trim(txtInMin.Text) <> "" AndAlso Trim(txtInSs.Text) <> "" Then
            ' Each part goes through vbFormat with a fixed-width pattern so the pieces line up in
            ' the layout BloodIDLoad slices by position; the joined digits are then reshaped into
            ' a dash-and-colon date string for IsDate, which rejects values such as month 13.
            InYmd = vbFormat(txtInYy.Text, "0000") & vbFormat(txtInMm.Text, "00") & vbFormat(txtInDd.Text, "00") & vbFormat(txtInHh.Text, "00") & vbFormat(txtInMin.Text, "00") & vbFormat(txtInSs.Text, "00")
            If Not IsDate(vbFormat(InYmd, "0000-00-00 00:00:00")) Then
                Call Msg("입고일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
                txtInYy.Focus()
                Exit Sub
            End If
        End If

        ' KeyCode is the blood-type code split from the combo's code and name text; it is written
        ' into the row and used to reload the list afterwards.
        Call GetComboValue(cmbBloodType.Text, KeyCode, "", "|")

        ABORhTyping = Trim(cmbABORhTyping.Text)

        Unit = Trim(cmbUnit.Text)
        Danwi = Trim(cmbDanwi.Text)

        If Trim(txtValYy.Text) <> "" AndAlso Trim(txtValMm.Text) <> "" AndAlso Trim(txtValDd.Text) <> "" Then
            ValidYmd = vbFormat(txtValYy.Text, "0000") & vbFormat(txtValMm.Text, "00") & vbFormat(txtValDd.Text, "00")
            If Not IsDate(vbFormat(ValidYmd, "0000-00-00")) Then
                Call Msg("유효기간 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
                txtValYy.Focus()
                Exit Sub
            End If
        End If

        If Trim(txtTsYy.Text) <> "" AndAlso Trim(txtTsMm.Text) <> "" AndAlso Trim(txtTsDd.Text) <> "" AndAlso Trim(txtTsHh.Text) <> "" AndAlso
           Trim(txtTsMin.Text) <> "" AndAlso Trim(txtTsSs.Text) <> "" Then
            TestYmd = vbFormat(txtTsYy.Text, "0000") & vbFormat(txtTsMm.Text, "00") & vbFormat(txtTsDd.Text, "00") & vbFormat(txtTsHh.Text, "00") & vbFormat(txtTsMin.Text, "00") & vbFormat(txtTsSs.Text, "00")
            If Trim(TestYmd) <> "" And Not IsDate(vbFormat(TestYmd, "0000-00-00 00:00:00")) Then
                Call Msg("검사일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
                txtTsYy.Focus()
                Exit Sub
            End If
        End If

        ' Only the leading character of the disposal combo counts: text starting with 1 marks the
        ' bag disposed, and anything else, blank included, is stored as 0.
        Disused = Microsoft.VisualBasic.Left(cmbDisused.Text, 1)
        If Trim(Disused) <> "1" Then
            Disused = "0"
        End If
        DisusedCause = Trim(txtDisusedCause.Text)

        Tester = Trim(cmbTester.Text)
        Outer = Trim(cmbOuter.Text)

        ' Only year, month and day are checked for blank here, yet the hour, minute and second
        ' boxes are also joined into the release stamp.
        If Trim(txtOutYy.Text) <> "" AndAlso Trim(txtOutMm.Text) <> "" AndAlso Trim(txtOutDd.Text) <> "" Then
            OutYmd = vbFormat(txtOutYy.Text, "0000") & vbFormat(txtOutMm.Text, "00") & vbFormat(txtOutDd.Text, "00") & vbFormat(txtOutHh.Text, "00") & vbFormat(txtOutMin.Text, "00") & vbFormat(txtOutSs.Text, "00")
            If Trim(OutYmd) <> "" And Not IsDate(vbFormat(OutYmd, "0000-00-00 00:00:00")) Then
                Call Msg("출고일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
                txtOutYy.Focus()
                Exit Sub
            End If
        End If

        ' The disposal date, like the expiry date, is eight digits with no time part.
        If Trim(txtDuYy.Text) <> "" AndAlso Trim(txtDuMm.Text) <> "" AndAlso Trim(txtDuDd.Text) <> "" Then
            DuYmd = vbFormat(txtDuYy.Text, "0000") & vbFormat(txtDuMm.Text, "00") & vbFormat(txtDuDd.Text, "00")
            If Trim(DuYmd) <> "" And Not IsDate(vbFormat(DuYmd, "0000-00-00")) Then
                Call Msg("폐기일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
                txtDuYy.Focus()
                Exit Sub
            End If
        End If

        Disuser = Trim(cmbDisuser.Text)

        ' The current bi_used and bi_conformed values are read first because REPLACE INTO rewrites
        ' the entire row and these two flags are not taken from the form; without this step every
        ' save would reset them.
        Try
            SelSQL = " SELECT bi_used, bi_conformed, bi_outymd FROM bloodin "
            SelSQL += " WHERE bi_barno = '" & MySqlHelper.EscapeString(BloodID) & "' "
            dt = My_SELECT(myCon, SelSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SelSQL, True)
            Exit Sub
        End Try

        ' A barcode not yet in the table finds no row, so both flags fall to 0 below.
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                Used = Trim(.Item("bi_used") & "")
                Conformed = Trim(.Item("bi_conformed") & "")
            End With
        End If
        dt = Nothing

        ' Any stored value other than 1, including blank or null, is written back as 0.
        If Trim(Used) <> "1" Then
            Used = "0"
        End If
        If Trim(Conformed) <> "1" Then
            Conformed = "0"
        End If

        Try
            ' The VALUES list is positional, so its eighteen entries must follow the table's
            ' column order exactly. The sixth entry is always written as a single space.
            SQL_ = " REPLACE INTO bloodin VALUES ( "
            SQL_ += " '" & MySqlHelper.EscapeString(BloodID) & "', '" & Used & "', '" & Conformed & "', '" & MySqlHelper.EscapeString(Trim(KeyCode)) & "', "
            SQL_ += " '" & MySqlHelper.EscapeString(ABORhTyping) & "', ' ', '" & MySqlHelper.EscapeString(Unit) & "', '" & MySqlHelper.EscapeString(Danwi) & "', '" & MySqlHelper.EscapeString(InYmd) & "', "
            SQL_ += " '" & MySqlHelper.EscapeString(ValidYmd) & "', '" & MySqlHelper.EscapeString(OutYmd) & "', '" & MySqlHelper.EscapeString(TestYmd) & "', '" & Disused & "', "
            SQL_ += " '" & MySqlHelper.EscapeString(DisusedCause) & "', '" & MySqlHelper.EscapeString(Tester) & "', '" & MySqlHelper.EscapeString(Outer) & "', '" & MySqlHelper.EscapeString(DuYmd) & "', '" & MySqlHelper.EscapeString(Disuser) & "' ) "
            My_EXECUTE(myCon, SQL_, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL_, True)
            Exit Sub
        End Try

        ' The list reloads for the saved blood type and the form is cleared only after the write
        ' succeeds; a failed write exits above with the input still in place.
        Call BloodInLoad(KeyCode, sprBloodList1)
        Call Clear()
    End Sub

    ''' <summary>
    ''' Looks up a scanned blood-type barcode in bloodbase under the A index and, when found, fills
    ''' the type combo in code, bar, name form along with that type's unit and danwi.
    ''' </summary>
    Private Sub BloodTypeSeek(ByVal TypeBarcode As String)
        Dim SQL_ As String = ""
        Dim dt As DataTable = Nothing
        Dim Code As String
        Dim Myung As String
        Dim Unit As String
        Dim Danwi As String

        Try
            SQL_ = " SELECT * FROM bloodbase "
            SQL_ += " WHERE bb_index = 'A' "
            SQL_ += " AND bb_type = '" & MySqlHelper.EscapeString(TypeBarcode & "") & "' "
            dt = My_SELECT(myCon, SQL_, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL_, True)
            Exit Sub
        End Try

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                Code = Trim(.Item("bb_code") & "")
                Myung = Trim(.Item("bb_myung") & "")
                Unit = Trim(.Item("bb_unit") & "")
                Danwi = Trim(.Item("bb_danwi") & "")
            End With
            With cmbBloodType
                .Text = Code & " | " & Myung
            End With
            With cmbUnit
                .Text = Trim(Unit)
            End With
            With cmbDanwi
                .Text = Trim(Danwi)
            End With

            ' A Tab keystroke is sent to move focus on once the fields are filled; when nothing
            ' matches, the fields and focus stay as they were.
            SendKeys.Send("{TAB}")
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Empties every input on the form, including the barcode and the disposal combo; sprBloodList1
    ''' is not touched.
    ''' </summary>
    Private Sub Clear()

        With txtInYy
            .Text = ""
        End With
        With txtInMm
            .Text = ""
        End With
        With txtInDd
            .Text = ""
        End With
        With txtInHh
            .Text = ""
        End With
        With txtInMin
            .Text = ""
        End With
        With txtInSs
            .Text = ""
        End With

        With txtBloodID
            .Text = ""
        End With
        With cmbBloodType
            .Text = ""
        End With
        With cmbABORhTyping
            .Text = ""
        End With
        With cmbUnit
            .Text = ""
        End With

        With cmbDanwi
            .Text = ""
        End With

        With txtValYy
            .Text = ""
        End With
        With txtValMm
            .Text = ""
        End With
        With txtValDd
            .Text = ""
        End With
        With txtTsYy
            .Text = ""
        End With
        With txtTsMm
            .Text = ""
        End With
        With txtTsDd
            .Text = ""
        End With
        With txtTsHh
            .Text = ""
        End With
        With txtTsMin
            .Text = ""
        End With
        With txtTsSs
            .Text = ""
        End With

        With cmbTester
            .Text = ""
        End With

        With cmbOuter
            .Text = ""
        End With
        With txtOutYy
            .Text = ""
        End With
        With txtOutMm
            .Text = ""
        End With
        With txtOutDd
            .Text = ""
        End With
        With txtOutHh
            .Text = ""
        End With
        With txtOutMin
            .Text = ""
        End With
        With txtOutSs
            .Text = ""
        End With

        With txtDuYy
            .Text = ""
        End With
        With txtDuMm
            .Text = ""
        End With
        With txtDuDd
            .Text = ""
        End With

        With cmbDisused
            .Text = ""
        End With
        With txtDisusedCause
            .Text = ""
        End With

        With cmbDisuser
            .Text = ""
        End With
    End Sub

End Class
