' These handlers edit the settings of one piece of equipment and save them as a single row of the
' equipment table, keyed by the equipment number. Save reads every input control and checks the
' serial or network fields according to the selected type, builds one REPLACE INTO statement, and
' then calls Cancel and EquipRead. The type option buttons go through TypeSetting, which refills
' and relabels the port, speed and parity combos. In serial mode those combos hold baud rate and
' parity; in network mode they hold server/client and the IP address. A grid double-click, or
' Enter in the number box, loads a record through EquipDisp. Save and Delete are gated by the
' insert and delete flags on LUsrR.
Imports cspCalculateStructure
Imports cspModCommon.DbConnect
Imports cspModCommon.CommFunction
Imports cspModCommon.modCommon
Imports cspModComSpread.ModComSpread
Imports cspModComRecord
Imports cspModCommon.fnEncrypt.fnEncryDecrypr
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports cspModCommon.JsonFormat
Imports Newtonsoft.Json

Partial Public Class FrmEquipment
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Only type "0" (serial) gets the full field checks. Type "1" checks only that a client has an
    ''' IP. Types "2" and "3" skip both branches, so port and parity stay "" and speed, data bit and
    ''' stop bit stay 0. Each text value passes through SqlStr(..., 0) before it is joined into the
    ''' SQL.
    ''' </summary>
    Private Sub Save()

        Dim vNo As Integer
        Dim vName As String
        Dim vConCom1 As String
        Dim vConCom2 As String
        Dim vConCom3 As String
        Dim vEType As String
        Dim vPort As String = ""
        Dim vSpeed As Long
        Dim vParity As String = ""
        Dim vDataBit As Integer
        Dim vStopBit As Integer
        Dim vTextSize As Integer
        Dim vEndCode As String
        Dim vReturnMode As String
        Dim vRTSEnable As String
        Dim vCrLf As String
        Dim vChamgo As String
        Dim vHostSend As String
        Dim vAutoSend As String
        Dim vColumn As String
        Dim vSendChar As String
        Dim vSpChar As String
        Dim vOrderSend As String
        Dim vBarcode As String
        Dim vFormat As String
        Dim vBarJust As String
        Dim vBarLen As Integer
        Dim vCheckSum As String
        Dim vIntfFomula As String
        Dim vMidCode As String
        Dim vOrder As String
        Dim vUsed As String
        Dim vNumeric As String
        Dim vReChar As String
        Dim vUpDir As String
        Dim vDownDir As String
        Dim vLog As String
        Dim vStartCode As String
        Dim vSql As String = ""


        ' The number is the row key. Text that does not parse as an Integer stops the save before
        ' anything else is read.
        If Not Integer.TryParse(Trim(Me.txtEquipNO.Text), vNo) Then Msg("장비번호 입력이 잘 못 되었습니다.", MessageBoxButtons.OK, 1, "") : Exit Sub

        ' "0" is the fallback when none of optEquipType1..3 is checked, which is the state when
        ' optEquipType is selected.
        vEType = "0"
        If optEquipType1.Checked = True Then
            vEType = "1"
        ElseIf optEquipType2.Checked = True Then
            vEType = "2"
        ElseIf optEquipType3.Checked = True Then
            vEType = "3"
        End If

        vName = SqlStr(Trim(txtEquipName.Text), 0)
        vConCom1 = SqlStr(Trim(txtConCom.Text), 0)
        vConCom2 = SqlStr(Trim(txtConCom2.Text), 0)
        vConCom3 = SqlStr(Trim(txtConCom3.Text), 0)

        ' In network mode cmbSpeed holds "0 서버" or "1 클라이언트". Val of the first character gives 0
        ' or 1, and any other value collapses to 0 (server). For example, "1 클라이언트" gives 1, so
        ' the IP typed into cmbParity must not be blank.
        If Trim(vEType) = "1" Then              'EtherNet
            vPort = SqlStr(Strings.Left(cmbPort.Text, 4), 0)
            vSpeed = CLng(Val(Strings.Left(cmbSpeed.Text, 1)))
            If vSpeed <> 1 Then vSpeed = 0
            vParity = SqlStr(Trim(cmbParity.Text), 0)
            If vSpeed = 1 And Trim(vParity) = "" Then
                Msg("IP주소를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

        ElseIf Trim(vEType) = "0" Then         'Serial
            ' Serial mode keeps only the first two characters of the port text.
            vPort = SqlStr(Strings.Left(cmbPort.Text, 2), 0)

            ' The blank and IsNumeric tests run before the CLng and CInt conversions below. Each
            ' failure exits first, so the conversions never see non-numeric text. A value of zero
            ' is rejected as well.
            If Trim(cmbSpeed.Text) = "" Or IsNumeric(cmbSpeed.Text) = False Then
                Msg("전송속도 설정이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            End If
            If CLng(cmbSpeed.Text) = 0 Then Msg("전송속도 설정이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            vSpeed = CLng(cmbSpeed.Text)
            ' Only the first character of the parity text is stored.
            vParity = SqlStr(Strings.Left(Trim(cmbParity.Text), 1), 0)
            If Trim(vParity) = "" Then Msg("패러티 설정이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub

            If Trim(cmbDataBit.Text) = "" Or IsNumeric(cmbDataBit.Text) = False Then Msg("데이터비트 설정이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            If CInt(cmbDataBit.Text) = 0 Then Msg("데이터비트 설정이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            vDataBit = CInt(cmbDataBit.Text)

            If Trim(cmbStopBit.Text) = "" Or IsNumeric(cmbStopBit.Text) = False Then Msg("정지비트 설정이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            If CInt(cmbStopBit.Text) = 0 Then Msg("정지비트 설정이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            vStopBit = CInt(cmbStopBit.Text)

            ' Text size is only checked in serial mode. The parse just below runs for every type
            ' and leaves 0 when the text is not numeric.
            If Trim(txtTextSize.Text) = "" Or IsNumeric(txtTextSize.Text) = False Then Msg("텍스트크기 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            If CInt(txtTextSize.Text) = 0 Then Msg("텍스트크기 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        End If
        If IsNumeric(txtTextSize.Text) = True Then vTextSize = CInt(txtTextSize.Text)
        ' The end code is right-trimmed only, so leading spaces are kept. The start code is
        ' trimmed on both sides.
        vEndCode = SqlStr(RTrim(txtEndCode.Text), 0)
        vStartCode = SqlStr(Trim(txtStartCode.Text), 0)
        vChamgo = SqlStr(Trim(txtChamgo.Text), 0)

        vRTSEnable = "0"
        If chkRTSEnable.Checked = True Then vRTSEnable = "1"
        vReturnMode = SqlStr(Strings.Left(cmbReturnMode.Text, 1), 0)
        vCrLf = SqlStr(txtCrLf.Text, 0)
        vHostSend = SqlStr(Strings.Left(cmbHostSend.Text, 1), 0)
        ' Only "1" or "2" is kept; anything else, including an empty combo, is stored as "0".
        vAutoSend = Strings.Left(cmbAutoSend.Text, 1)
        Select Case Trim(vAutoSend)
            Case "1"
            Case "2"
            Case Else
                vAutoSend = "0"
        End Select
        vColumn = SqlStr(Trim(txtColumn.Text), 0)
        vSendChar = SqlStr(Trim(txtSendChar.Text), 0)
        vSpChar = SqlStr(Trim(txtSpChar.Text), 0)
        vOrderSend = "0"
        If chkOrderSend.Checked = True Then vOrderSend = "1"
        vBarcode = "0"
        If chkBarcode.Checked = True Then vBarcode = "1"
        vFormat = "0"
        If chkFormat.Checked = True Then vFormat = "1"
        vBarJust = Strings.Left(cmbBarJust.Text, 1)

        ' Anything other than R (compared case-insensitively) becomes "L". A lowercase "r" passes
        ' the test and is stored as "r" unchanged.
        If UCase(Trim(vBarJust)) <> "R" Then vBarJust = "L"
        vBarLen = 0
        ' A non-numeric bar length is saved as 0.
        If IsNumeric(txtBarLen.Text) = True Then vBarLen = CInt(txtBarLen.Text)

        vCheckSum = "0"
        If chkCheckSum.Checked = True Then vCheckSum = "1"
        vIntfFomula = SqlStr(Trim(txtIntfFormula.Text), 0)

        ' The first three characters of the combo text are the result mid code.
        vMidCode = SqlStr(Strings.Left(cmbMidCode.Text, 3), 0)             '결과중간코드
        ' As with auto send, only "1" or "2" survives, and everything else becomes "0".
        vOrder = Strings.Left(cmbOrders.Text, 1)
        Select Case Trim(vOrder)
            Case "1"
            Case "2"
            Case Else
                vOrder = "0"
        End Select

        vUsed = "0"
        If chkUsed.Checked = True Then vUsed = "1"

        vNumeric = "0"
        If chkNumeric.Checked = True Then vNumeric = "1"
        vReChar = SqlStr(Trim(txtReChar.Text), 0)

        vUpDir = SqlStr(Trim(txtUpDir.Text), 0)
        vDownDir = SqlStr(Trim(txtDownDir.Text), 0)
        vLog = "0"
        If chkLog.Checked = True Then vLog = "1"


        ' REPLACE INTO replaces any row with the same key, so one statement both creates and
        ' overwrites. The 41 values must stay in the same order as the 41 columns. Several fields
        ' use generic columns: eq_etc1 mid code, eq_etc2 order, eq_etc3 numeric, eq_etc4 re-char,
        ' eq_etc5 type, eq_etc6 log, eq_etc7/eq_etc8 the second and third computers, and eq_etc9
        ' start code. eq_onebyone holds auto send, eq_testsize holds text size and eq_username
        ' holds LUsrR.ID. In network mode eq_speed holds 0/1 and eq_parity holds the IP.
        Try
            vSql = " REPLACE INTO equipment "
            vSql = vSql & " ( eq_no, eq_name, eq_computer, eq_port, eq_speed, eq_parity, eq_databit, eq_stopbit, eq_endcode, eq_testsize, eq_rtsenable, eq_returnmode, eq_crlf, eq_chamgo, eq_hostsend, "
            vSql = vSql & " eq_onebyone, eq_column, eq_sendchar, eq_ordersend, eq_spchar, eq_barcode, eq_format, eq_barjust, eq_barlen, eq_checksum, eq_checkfomula, eq_intffomula, eq_username, eq_etc1, "
            vSql = vSql & " eq_etc2, eq_used, eq_etc3, eq_etc4, eq_etc5, eq_updir, eq_downdir, eq_etc6, eq_etc7, eq_etc8, eq_etc9, eq_etc10 ) "
            vSql = vSql & " VALUES ( "
            vSql = vSql & " " & vNo & ", '" & vName & "', '" & vConCom1 & "', '" & vPort & "', " & vSpeed & ", '" & vParity & "', " & vDataBit & ", " & vStopBit & ", "
            vSql = vSql & " '" & vEndCode & "', " & vTextSize & ", '" & vRTSEnable & "', '" & vReturnMode & "', '" & vCrLf & "', '" & vChamgo & "', '" & vHostSend & "', "
            vSql = vSql & " '" & vAutoSend & "', '" & vColumn & "', '" & vSendChar & "', '" & vOrderSend & "', '" & vSpChar & "', '" & vBarcode & "', "
            vSql = vSql & " '" & vFormat & "', '" & vBarJust & "', " & vBarLen & ", '" & vCheckSum & "', ' ', '" & vIntfFomula & "', '" & LUsrR.ID & "', '" & vMidCode & "', "
            vSql = vSql & " '" & vOrder & "', '" & vUsed & "', '" & vNumeric & "', '" & vReChar & "', '" & vEType & "', '" & vUpDir & "', '" & vDownDir & "', "
            vSql = vSql & " '" & vLog & "', '" & vConCom2 & "', '" & vConCom3 & "', '" & vStartCode & "', '' ) "
            My_EXECUTE(myCon, vSql, WSREC.DBDir)
        Catch ex As Exception
            ' On failure the SQL is logged and the sub exits before Cancel and EquipRead, so the
            ' entered values remain on the form.
            ErrLog2(vSql, True)
            Exit Sub
        End Try

        ' This runs only after the statement executed without an exception.
        Cancel()
        EquipRead()

    End Sub

    ''' <summary>
    ''' Fills the serial baud-rate list with fixed values, added as integers, and shows 9600 as the
    ''' default. Save reads the combo text, so a rate typed in by hand is accepted if it is numeric
    ''' and non-zero.
    ''' </summary>
    Private Sub SpeedLoad()

        Dim Obj As DevComponents.DotNetBar.Controls.ComboBoxEx
        Obj = cmbSpeed
        Obj.Items.Clear()
        Obj.Items.Add(110)
        Obj.Items.Add(300)
        Obj.Items.Add(600)
        Obj.Items.Add(1200)
        Obj.Items.Add(2400)
        Obj.Items.Add(9600)
        Obj.Items.Add(14400)
        Obj.Items.Add(19200)
        Obj.Items.Add(28800)
        Obj.Items.Add(38400)
        Obj.Items.Add(56000)
        Obj.Items.Add(128000)
        Obj.Items.Add(256000)
        Obj.Text = "9600"

    End Sub

    ''' <summary>
    ''' Index 0 gives the serial layout. Any other index (1, 2 or 3) gives the same network layout,
    ''' even though Save validates only type 1 as network. Clearing the items drops the previous
    ''' mode's choices from the list.
    ''' </summary>
    Private Sub TypeSetting(ByVal Index As Integer)

        If Index = 0 Then       'Serial
            PortLoad()              'Port ComboBox Loading
            LabelX6.Text = "전송속도"
            LabelX7.Text = "패러티"
            ' Reloading the speeds resets the text to 9600.
            SpeedLoad()             '전송속도 콤보상자 사전 로딩
            ParityLoad()
            cmbDataBit.Enabled = True
            cmbStopBit.Enabled = True
        Else                    'EtherNet
            cmbPort.Items.Clear()
            LabelX6.Text = "서버/클라이언트"
            LabelX7.Text = "IP"
            cmbSpeed.Items.Clear()
            ' Save reads only the leading digit of these entries.
            cmbSpeed.Items.Add("0 서버")
            cmbSpeed.Items.Add("1 클라이언트")
            cmbParity.Items.Clear()
            cmbDataBit.Enabled = False
            cmbStopBit.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The justification and length fields only matter when barcode is on. They are hidden
    ''' otherwise, but Save still reads them.
    ''' </summary>
    Private Sub chkBarcode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBarcode.CheckedChanged

        If chkBarcode.Checked = True Then
            cmbBarJust.Visible = True
            txtBarLen.Visible = True
        Else
            cmbBarJust.Visible = False
            txtBarLen.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The format and order fields are shown only while order sending is checked. Save still reads
    ''' both regardless.
    ''' </summary>
    Private Sub chkOrderSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOrderSend.CheckedChanged

        If chkOrderSend.Checked = True Then
            chkFormat.Visible = True
            cmbOrders.Visible = True
        Else
            chkFormat.Visible = False
            cmbOrders.Visible = False
        End If

    End Sub

    Private Sub cmbDataBit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDataBit.GotFocus

        cmbDataBit.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        ' A fixed length of 2 covers the widest data-bit value.
        cmbDataBit.SelectionLength = 2 '모두 선택된다
    End Sub

    Private Sub cmbDataBit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDataBit.TextChanged

        If IsNumeric(cmbDataBit.Text) = False Then
            ' A backspace undoes the last non-numeric keystroke; this assumes the caret sits just
            ' after the character typed. Empty text is not numeric either, so clearing the box
            ' also sends a backspace.
            SendKeys.Send("{BS}")
        End If

    End Sub

    Private Sub cmbParity_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbParity.GotFocus

        cmbParity.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        cmbParity.SelectionLength = Len(cmbParity.Text) '모두 선택된다
    End Sub

    Private Sub cmbPort_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPort.GotFocus

        cmbPort.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        cmbPort.SelectionLength = Len(cmbPort.Text) '모두 선택된다
    End Sub

    Private Sub cmbSpeed_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSpeed.GotFocus

        cmbSpeed.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        cmbSpeed.SelectionLength = Len(cmbSpeed.Text) '모두 선택된다
    End Sub

    Private Sub cmbSpeed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSpeed.TextChanged

        ' Filtering applies only in serial mode. The network entries contain text, and this test
        ' keeps them from being erased.
        If IsNumeric(cmbSpeed.Text) = False And Not (optEquipType1.Checked Or optEquipType2.Checked Or optEquipType3.Checked) Then
            SendKeys.Send("{BS}")
        End If

    End Sub

    Private Sub cmbStopBit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStopBit.GotFocus

        cmbStopBit.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        ' Stop bits are a single digit.
        cmbStopBit.SelectionLength = 1 '모두 선택된다
    End Sub

    Private Sub cmbStopBit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopBit.TextChanged

        If IsNumeric(cmbStopBit.Text) = False Then
            SendKeys.Send("{BS}")
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Cancel()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Deletion requires the delete flag to be exactly "1" after trimming.
        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Delete()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Disposing the base form closes the window.
        MyBase.Dispose()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' Saving requires the insert flag to be exactly "1" after trimming.
        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Save()

    End Sub

    ''' <summary>
    ''' optEquipType is the serial choice, so it passes 0. The other three buttons pass their own
    ''' index, and TypeSetting treats every non-zero index alike.
    ''' </summary>
    Private Sub optEquipType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEquipType.CheckedChanged
        TypeSetting(0)
    End Sub

    Private Sub optEquipType1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEquipType1.CheckedChanged
        TypeSetting(1)
    End Sub

    Private Sub optEquipType2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEquipType2.CheckedChanged
        TypeSetting(2)
    End Sub

    Private Sub optEquipType3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEquipType3.CheckedChanged
        TypeSetting(3)
    End Sub

    ''' <summary>
    ''' Column 0 of the grid holds the equipment number. An empty grid, or a blank or non-numeric
    ''' cell, is ignored.
    ''' </summary>
    Private Sub sprEquip_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprEquip.CellDoubleClick

        Dim vNo As Integer
        With sprEquip.ActiveSheet
            If .RowCount = 0 Then Exit Sub
            If Trim(.GetText(e.Row, 0)) = "" Or IsNumeric(.GetText(e.Row, 0)) = False Then Exit Sub
            vNo = CInt(.GetText(e.Row, 0))
            EquipDisp(vNo)
        End With

    End Sub

    Private Sub txtChamgo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChamgo.GotFocus

        txtChamgo.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        txtChamgo.SelectionLength = Len(txtChamgo.Text) '모두 선택된다
    End Sub

    Private Sub txtConCom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConCom.GotFocus

        txtConCom.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        txtConCom.SelectionLength = Len(txtConCom.Text) '모두 선택된다
    End Sub

    Private Sub txtEndCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndCode.GotFocus

        txtEndCode.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        ' A fixed length of 12 selects the end code up to that many characters.
        txtEndCode.SelectionLength = 12 '모두 선택된다
    End Sub

    Private Sub txtEquipName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEquipName.GotFocus

        txtEquipName.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        txtEquipName.SelectionLength = Len(txtEquipName.Text) '모두 선택된다
    End Sub

    Private Sub txtEquipNO_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEquipNO.GotFocus

        txtEquipNO.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        ' A fixed length of 4 selects an equipment number of up to four digits.
        txtEquipNO.SelectionLength = 4 '모두 선택된다
    End Sub

    Private Sub txtEquipNO_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEquipNO.KeyDown

        Dim vNo As Integer
        ' Enter loads the record only when the text parses as an Integer; otherwise nothing
        ' happens.
        If e.KeyCode = Windows.Forms.Keys.Return Then
            If Integer.TryParse(Trim(txtEquipNO.Text), vNo) Then
                EquipDisp(vNo)
            End If
        End If

    End Sub

    Private Sub txtEquipNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEquipNO.TextChanged

        ' Same backspace filter as the other numeric boxes. A non-numeric number box would also
        ' fail Save's parse.
        If IsNumeric(txtEquipNO.Text) = False Then
            SendKeys.Send("{BS}")
        End If

    End Sub

    Private Sub txtTextSize_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTextSize.GotFocus

        txtTextSize.SelectionStart = 0 '선택된 문자열의 처음 위치에서부터
        ' A fixed length of 6 covers the text size digits.
        txtTextSize.SelectionLength = 6 '모두 선택된다
    End Sub

    Private Sub txtTextSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextSize.TextChanged

        If IsNumeric(txtTextSize.Text) = False Then
            SendKeys.Send("{BS}")
        End If

    End Sub

End Class
